<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CuentasTesoreriaExtractosVencimientosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CuentasTesoreriaExtractosVencimientosForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxgbxLeyenda = New System.Windows.Forms.GroupBox
        Me.uxlblNoPagadoColor = New System.Windows.Forms.Label
        Me.uxlblNoPagado = New System.Windows.Forms.Label
        Me.uxlblPagadoColor = New System.Windows.Forms.Label
        Me.uxlblPagado = New System.Windows.Forms.Label
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxColumnIdTesoreriaExtractoTarjetaVencimiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTesoreriaExtractoTarjeta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaPago = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnImporte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnImportePagado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnImportePendiente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTesoreriaPago = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombreTesoreriaPago = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdSociedad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdEjercicioAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumeroAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDescripcionAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltAño = New Recursos.FiltroNumeric
        Me.uxfltMes = New Recursos.FiltroNumeric
        Me.uxfltExtractos = New Recursos.FiltroBuscar
        Me.uxfltSociedad = New General.FiltroComboSociedad
        Me.uxfltTarjetas = New Recursos.FiltroCombo
        Me.uxbtnBuscar = New System.Windows.Forms.Button
        Me.uxToolStripContabilidad = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonVerAsiento = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonGenerarAsiento = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonEliminarAsiento = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripGeneral = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonNuevo = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonVer = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonModificar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonEliminar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.uxToolStripButtonSalir = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripDatos = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonFiltrar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonBuscar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        Me.uxgbxLeyenda.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFiltros.SuspendLayout()
        Me.uxToolStripContabilidad.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxToolStripContainer
        '
        '
        'uxToolStripContainer.BottomToolStripPanel
        '
        Me.uxToolStripContainer.BottomToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.uxToolStripContainer.BottomToolStripPanel.Controls.Add(Me.uxStatusStrip)
        Me.uxToolStripContainer.BottomToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        '
        'uxToolStripContainer.ContentPanel
        '
        Me.uxToolStripContainer.ContentPanel.BackColor = System.Drawing.SystemColors.Control
        Me.uxToolStripContainer.ContentPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgbxLeyenda)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgrd)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgbxFiltros)
        Me.uxToolStripContainer.ContentPanel.Size = New System.Drawing.Size(1016, 683)
        Me.uxToolStripContainer.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'uxToolStripContainer.LeftToolStripPanel
        '
        Me.uxToolStripContainer.LeftToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.uxToolStripContainer.LeftToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripContainer.LeftToolStripPanelVisible = False
        Me.uxToolStripContainer.Location = New System.Drawing.Point(0, 0)
        Me.uxToolStripContainer.Name = "uxToolStripContainer"
        '
        'uxToolStripContainer.RightToolStripPanel
        '
        Me.uxToolStripContainer.RightToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.uxToolStripContainer.RightToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripContainer.RightToolStripPanelVisible = False
        Me.uxToolStripContainer.Size = New System.Drawing.Size(1016, 734)
        Me.uxToolStripContainer.TabIndex = 0
        Me.uxToolStripContainer.Text = "ToolStripContainer1"
        '
        'uxToolStripContainer.TopToolStripPanel
        '
        Me.uxToolStripContainer.TopToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.uxToolStripContainer.TopToolStripPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripGeneral)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripDatos)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripContabilidad)
        Me.uxToolStripContainer.TopToolStripPanel.MaximumSize = New System.Drawing.Size(0, 55)
        Me.uxToolStripContainer.TopToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        '
        'uxStatusStrip
        '
        Me.uxStatusStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.uxStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripStatusLabelFiltro, Me.uxToolStripStatusLabelRegistros, Me.uxToolStripProgressBar})
        Me.uxStatusStrip.Location = New System.Drawing.Point(0, 0)
        Me.uxStatusStrip.Name = "uxStatusStrip"
        Me.uxStatusStrip.ShowItemToolTips = True
        Me.uxStatusStrip.Size = New System.Drawing.Size(1016, 24)
        Me.uxStatusStrip.TabIndex = 0
        '
        'uxToolStripStatusLabelFiltro
        '
        Me.uxToolStripStatusLabelFiltro.AutoToolTip = True
        Me.uxToolStripStatusLabelFiltro.BackColor = System.Drawing.SystemColors.Control
        Me.uxToolStripStatusLabelFiltro.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.uxToolStripStatusLabelFiltro.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.uxToolStripStatusLabelFiltro.Name = "uxToolStripStatusLabelFiltro"
        Me.uxToolStripStatusLabelFiltro.Size = New System.Drawing.Size(719, 19)
        Me.uxToolStripStatusLabelFiltro.Spring = True
        Me.uxToolStripStatusLabelFiltro.Text = "Sin filtro"
        Me.uxToolStripStatusLabelFiltro.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'uxToolStripStatusLabelRegistros
        '
        Me.uxToolStripStatusLabelRegistros.AutoSize = False
        Me.uxToolStripStatusLabelRegistros.BackColor = System.Drawing.SystemColors.Control
        Me.uxToolStripStatusLabelRegistros.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.uxToolStripStatusLabelRegistros.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.uxToolStripStatusLabelRegistros.Name = "uxToolStripStatusLabelRegistros"
        Me.uxToolStripStatusLabelRegistros.Size = New System.Drawing.Size(180, 19)
        Me.uxToolStripStatusLabelRegistros.Text = "Mostrando 0 registro(s)"
        Me.uxToolStripStatusLabelRegistros.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'uxToolStripProgressBar
        '
        Me.uxToolStripProgressBar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.uxToolStripProgressBar.AutoSize = False
        Me.uxToolStripProgressBar.Name = "uxToolStripProgressBar"
        Me.uxToolStripProgressBar.Size = New System.Drawing.Size(100, 18)
        '
        'uxgbxLeyenda
        '
        Me.uxgbxLeyenda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxgbxLeyenda.Controls.Add(Me.uxlblNoPagadoColor)
        Me.uxgbxLeyenda.Controls.Add(Me.uxlblNoPagado)
        Me.uxgbxLeyenda.Controls.Add(Me.uxlblPagadoColor)
        Me.uxgbxLeyenda.Controls.Add(Me.uxlblPagado)
        Me.uxgbxLeyenda.Location = New System.Drawing.Point(3, 640)
        Me.uxgbxLeyenda.Name = "uxgbxLeyenda"
        Me.uxgbxLeyenda.Size = New System.Drawing.Size(149, 38)
        Me.uxgbxLeyenda.TabIndex = 6
        Me.uxgbxLeyenda.TabStop = False
        Me.uxgbxLeyenda.Text = "Leyenda"
        '
        'uxlblNoPagadoColor
        '
        Me.uxlblNoPagadoColor.AutoSize = True
        Me.uxlblNoPagadoColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.uxlblNoPagadoColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxlblNoPagadoColor.Location = New System.Drawing.Point(69, 16)
        Me.uxlblNoPagadoColor.Name = "uxlblNoPagadoColor"
        Me.uxlblNoPagadoColor.Size = New System.Drawing.Size(15, 15)
        Me.uxlblNoPagadoColor.TabIndex = 1
        Me.uxlblNoPagadoColor.Text = "  "
        '
        'uxlblNoPagado
        '
        Me.uxlblNoPagado.AutoSize = True
        Me.uxlblNoPagado.Location = New System.Drawing.Point(85, 17)
        Me.uxlblNoPagado.Name = "uxlblNoPagado"
        Me.uxlblNoPagado.Size = New System.Drawing.Size(59, 13)
        Me.uxlblNoPagado.TabIndex = 3
        Me.uxlblNoPagado.Text = "No pagado"
        '
        'uxlblPagadoColor
        '
        Me.uxlblPagadoColor.AutoSize = True
        Me.uxlblPagadoColor.BackColor = System.Drawing.Color.White
        Me.uxlblPagadoColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxlblPagadoColor.Location = New System.Drawing.Point(7, 16)
        Me.uxlblPagadoColor.Name = "uxlblPagadoColor"
        Me.uxlblPagadoColor.Size = New System.Drawing.Size(15, 15)
        Me.uxlblPagadoColor.TabIndex = 0
        Me.uxlblPagadoColor.Text = "  "
        '
        'uxlblPagado
        '
        Me.uxlblPagado.AutoSize = True
        Me.uxlblPagado.Location = New System.Drawing.Point(23, 17)
        Me.uxlblPagado.Name = "uxlblPagado"
        Me.uxlblPagado.Size = New System.Drawing.Size(43, 13)
        Me.uxlblPagado.TabIndex = 2
        Me.uxlblPagado.Text = "Pagado"
        '
        'uxgrd
        '
        Me.uxgrd.AllowUserToAddRows = False
        Me.uxgrd.AllowUserToDeleteRows = False
        Me.uxgrd.AllowUserToResizeRows = False
        Me.uxgrd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdTesoreriaExtractoTarjetaVencimiento, Me.uxColumnIdTesoreriaExtractoTarjeta, Me.uxColumnDescripcion, Me.uxColumnFecha, Me.uxColumnFechaPago, Me.uxColumnImporte, Me.uxColumnImportePagado, Me.uxColumnImportePendiente, Me.uxColumnIdTesoreriaPago, Me.uxColumnNombreTesoreriaPago, Me.uxColumnIdSociedad, Me.uxColumnIdAsiento, Me.uxColumnIdEjercicioAsiento, Me.uxColumnNumeroAsiento, Me.uxColumnFechaAsiento, Me.uxColumnDescripcionAsiento})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 148)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 492)
        Me.uxgrd.TabIndex = 1
        '
        'uxColumnIdTesoreriaExtractoTarjetaVencimiento
        '
        Me.uxColumnIdTesoreriaExtractoTarjetaVencimiento.DataPropertyName = "IdTesoreriaExtractoTarjetaVencimiento"
        Me.uxColumnIdTesoreriaExtractoTarjetaVencimiento.HeaderText = "IdTesoreriaExtractoTarjetaVencimiento"
        Me.uxColumnIdTesoreriaExtractoTarjetaVencimiento.Name = "uxColumnIdTesoreriaExtractoTarjetaVencimiento"
        Me.uxColumnIdTesoreriaExtractoTarjetaVencimiento.ReadOnly = True
        Me.uxColumnIdTesoreriaExtractoTarjetaVencimiento.Visible = False
        '
        'uxColumnIdTesoreriaExtractoTarjeta
        '
        Me.uxColumnIdTesoreriaExtractoTarjeta.DataPropertyName = "IdTesoreriaExtractoTarjeta"
        Me.uxColumnIdTesoreriaExtractoTarjeta.HeaderText = "IdTesoreriaExtractoTarjeta"
        Me.uxColumnIdTesoreriaExtractoTarjeta.Name = "uxColumnIdTesoreriaExtractoTarjeta"
        Me.uxColumnIdTesoreriaExtractoTarjeta.ReadOnly = True
        Me.uxColumnIdTesoreriaExtractoTarjeta.Visible = False
        '
        'uxColumnDescripcion
        '
        Me.uxColumnDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnDescripcion.HeaderText = "Descripcion"
        Me.uxColumnDescripcion.Name = "uxColumnDescripcion"
        Me.uxColumnDescripcion.ReadOnly = True
        Me.uxColumnDescripcion.Width = 250
        '
        'uxColumnFecha
        '
        Me.uxColumnFecha.DataPropertyName = "Fecha"
        DataGridViewCellStyle1.Format = "d"
        Me.uxColumnFecha.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnFecha.HeaderText = "Fecha"
        Me.uxColumnFecha.Name = "uxColumnFecha"
        Me.uxColumnFecha.ReadOnly = True
        Me.uxColumnFecha.Width = 80
        '
        'uxColumnFechaPago
        '
        Me.uxColumnFechaPago.DataPropertyName = "FechaPagado"
        DataGridViewCellStyle2.Format = "d"
        Me.uxColumnFechaPago.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnFechaPago.HeaderText = "Fecha pago"
        Me.uxColumnFechaPago.Name = "uxColumnFechaPago"
        Me.uxColumnFechaPago.ReadOnly = True
        Me.uxColumnFechaPago.Width = 90
        '
        'uxColumnImporte
        '
        Me.uxColumnImporte.DataPropertyName = "Importe"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        Me.uxColumnImporte.DefaultCellStyle = DataGridViewCellStyle3
        Me.uxColumnImporte.HeaderText = "Importe €"
        Me.uxColumnImporte.Name = "uxColumnImporte"
        Me.uxColumnImporte.ReadOnly = True
        Me.uxColumnImporte.Width = 90
        '
        'uxColumnImportePagado
        '
        Me.uxColumnImportePagado.DataPropertyName = "ImportePagado"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        Me.uxColumnImportePagado.DefaultCellStyle = DataGridViewCellStyle4
        Me.uxColumnImportePagado.HeaderText = "Importe pagado €"
        Me.uxColumnImportePagado.Name = "uxColumnImportePagado"
        Me.uxColumnImportePagado.ReadOnly = True
        Me.uxColumnImportePagado.Width = 120
        '
        'uxColumnImportePendiente
        '
        Me.uxColumnImportePendiente.DataPropertyName = "ImportePendiente"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        Me.uxColumnImportePendiente.DefaultCellStyle = DataGridViewCellStyle5
        Me.uxColumnImportePendiente.HeaderText = "Importe pendiente €"
        Me.uxColumnImportePendiente.Name = "uxColumnImportePendiente"
        Me.uxColumnImportePendiente.ReadOnly = True
        Me.uxColumnImportePendiente.Visible = False
        '
        'uxColumnIdTesoreriaPago
        '
        Me.uxColumnIdTesoreriaPago.DataPropertyName = "IdTesoreriaPago"
        Me.uxColumnIdTesoreriaPago.HeaderText = "IdTesoreriaPago"
        Me.uxColumnIdTesoreriaPago.Name = "uxColumnIdTesoreriaPago"
        Me.uxColumnIdTesoreriaPago.ReadOnly = True
        Me.uxColumnIdTesoreriaPago.Visible = False
        '
        'uxColumnNombreTesoreriaPago
        '
        Me.uxColumnNombreTesoreriaPago.DataPropertyName = "NombreTesoreriaPago"
        Me.uxColumnNombreTesoreriaPago.HeaderText = "Tesoreria"
        Me.uxColumnNombreTesoreriaPago.Name = "uxColumnNombreTesoreriaPago"
        Me.uxColumnNombreTesoreriaPago.ReadOnly = True
        Me.uxColumnNombreTesoreriaPago.Width = 180
        '
        'uxColumnIdSociedad
        '
        Me.uxColumnIdSociedad.DataPropertyName = "IdSociedad"
        Me.uxColumnIdSociedad.HeaderText = "IdSociedad"
        Me.uxColumnIdSociedad.Name = "uxColumnIdSociedad"
        Me.uxColumnIdSociedad.ReadOnly = True
        Me.uxColumnIdSociedad.Visible = False
        '
        'uxColumnIdAsiento
        '
        Me.uxColumnIdAsiento.DataPropertyName = "IdAsiento"
        Me.uxColumnIdAsiento.HeaderText = "IdAsiento"
        Me.uxColumnIdAsiento.Name = "uxColumnIdAsiento"
        Me.uxColumnIdAsiento.ReadOnly = True
        Me.uxColumnIdAsiento.Visible = False
        '
        'uxColumnIdEjercicioAsiento
        '
        Me.uxColumnIdEjercicioAsiento.DataPropertyName = "IdEjercicioAsiento"
        Me.uxColumnIdEjercicioAsiento.HeaderText = "IdEjercicioAsiento"
        Me.uxColumnIdEjercicioAsiento.Name = "uxColumnIdEjercicioAsiento"
        Me.uxColumnIdEjercicioAsiento.ReadOnly = True
        Me.uxColumnIdEjercicioAsiento.Visible = False
        '
        'uxColumnNumeroAsiento
        '
        Me.uxColumnNumeroAsiento.DataPropertyName = "NumeroAsiento"
        Me.uxColumnNumeroAsiento.HeaderText = "Asiento"
        Me.uxColumnNumeroAsiento.Name = "uxColumnNumeroAsiento"
        Me.uxColumnNumeroAsiento.ReadOnly = True
        Me.uxColumnNumeroAsiento.Width = 90
        '
        'uxColumnFechaAsiento
        '
        Me.uxColumnFechaAsiento.DataPropertyName = "FechaAsiento"
        DataGridViewCellStyle6.Format = "d"
        Me.uxColumnFechaAsiento.DefaultCellStyle = DataGridViewCellStyle6
        Me.uxColumnFechaAsiento.HeaderText = "Fecha asiento"
        Me.uxColumnFechaAsiento.Name = "uxColumnFechaAsiento"
        Me.uxColumnFechaAsiento.ReadOnly = True
        '
        'uxColumnDescripcionAsiento
        '
        Me.uxColumnDescripcionAsiento.DataPropertyName = "DescripcionAsiento"
        Me.uxColumnDescripcionAsiento.HeaderText = "Descripción asiento"
        Me.uxColumnDescripcionAsiento.Name = "uxColumnDescripcionAsiento"
        Me.uxColumnDescripcionAsiento.ReadOnly = True
        Me.uxColumnDescripcionAsiento.Width = 150
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Me.uxgrd
        Me.uxMenuGrid.IntegrarMenuAcciones = True
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxgbxFiltros
        '
        Me.uxgbxFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.uxgbxFiltros.Controls.Add(Me.uxfltAño)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltMes)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltExtractos)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltSociedad)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTarjetas)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 139)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltAño
        '
        Me.uxfltAño.BackColor = System.Drawing.Color.Transparent
        '
        'uxfltAño.CheckBox
        '
        Me.uxfltAño.CheckBox.AutoSize = True
        Me.uxfltAño.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAño.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltAño.CheckBox.Name = "uxchkFiltro"
        Me.uxfltAño.CheckBox.Size = New System.Drawing.Size(45, 17)
        Me.uxfltAño.CheckBox.TabIndex = 0
        Me.uxfltAño.CheckBox.Text = "Año"
        Me.uxfltAño.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltAño.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltAño.DecimalPlaces = 0
        Me.uxfltAño.Estilo = Recursos.FiltroBase.EstiloControl.Todos
        Me.uxfltAño.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltAño.Location = New System.Drawing.Point(187, 89)
        Me.uxfltAño.MargenPanelControles = -40
        Me.uxfltAño.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltAño.Maximum = New Decimal(New Integer() {2078, 0, 0, 0})
        Me.uxfltAño.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.uxfltAño.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltAño.Name = "uxfltAño"
        Me.uxfltAño.NombreParametro = "@Año"
        Me.uxfltAño.Size = New System.Drawing.Size(138, 24)
        Me.uxfltAño.TabIndex = 14
        Me.uxfltAño.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltAño.ThousandsSeparator = False
        Me.uxfltAño.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Igual
        Me.uxfltAño.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltMes
        '
        Me.uxfltMes.BackColor = System.Drawing.Color.Transparent
        '
        'uxfltMes.CheckBox
        '
        Me.uxfltMes.CheckBox.AutoSize = True
        Me.uxfltMes.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltMes.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltMes.CheckBox.Name = "uxchkFiltro"
        Me.uxfltMes.CheckBox.Size = New System.Drawing.Size(45, 17)
        Me.uxfltMes.CheckBox.TabIndex = 0
        Me.uxfltMes.CheckBox.Text = "Mes"
        Me.uxfltMes.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltMes.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltMes.DecimalPlaces = 0
        Me.uxfltMes.Estilo = Recursos.FiltroBase.EstiloControl.Todos
        Me.uxfltMes.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltMes.Location = New System.Drawing.Point(13, 89)
        Me.uxfltMes.MargenPanelControles = -40
        Me.uxfltMes.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltMes.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.uxfltMes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltMes.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltMes.Name = "uxfltMes"
        Me.uxfltMes.NombreParametro = "@Mes"
        Me.uxfltMes.Size = New System.Drawing.Size(135, 24)
        Me.uxfltMes.TabIndex = 13
        Me.uxfltMes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltMes.ThousandsSeparator = False
        Me.uxfltMes.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Igual
        Me.uxfltMes.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltExtractos
        '
        Me.uxfltExtractos.AutoCargarDatos = True
        Me.uxfltExtractos.BackColor = System.Drawing.Color.Transparent
        Me.uxfltExtractos.Buscador = True
        Me.uxfltExtractos.Caracteres = 2
        Me.uxfltExtractos.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.Ninguna
        Me.uxfltExtractos.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        '
        'uxfltExtractos.CheckBox
        '
        Me.uxfltExtractos.CheckBox.AutoSize = True
        Me.uxfltExtractos.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltExtractos.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltExtractos.CheckBox.Name = "uxchkFiltro"
        Me.uxfltExtractos.CheckBox.Size = New System.Drawing.Size(67, 17)
        Me.uxfltExtractos.CheckBox.TabIndex = 0
        Me.uxfltExtractos.CheckBox.Text = "Extracto"
        Me.uxfltExtractos.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltExtractos.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltExtractos.ControlEnlazado = Nothing
        Me.uxfltExtractos.DataTable = Nothing
        Me.uxfltExtractos.Estilo = Recursos.FiltroBase.EstiloControl.Todos
        Me.uxfltExtractos.Location = New System.Drawing.Point(13, 41)
        Me.uxfltExtractos.MargenPanelControles = -40
        Me.uxfltExtractos.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltExtractos.MiembroMostrar = "Descripcion"
        Me.uxfltExtractos.MiembroValor = "IdTesoreriaExtractoTarjeta"
        Me.uxfltExtractos.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltExtractos.Name = "uxfltExtractos"
        Me.uxfltExtractos.NombreParametro = "@IdTesoreriaExtractoTarjeta"
        Me.uxfltExtractos.NombreParametroFiltrado = "@Descripcion"
        Me.uxfltExtractos.ProcSelect = "up_Tesorerias_ExtractosTarjetas_Select"
        Me.uxfltExtractos.Size = New System.Drawing.Size(477, 24)
        Me.uxfltExtractos.TabIndex = 12
        Me.uxfltExtractos.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltExtractos.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Caracteres
        '
        'uxfltSociedad
        '
        Me.uxfltSociedad.BackColor = System.Drawing.Color.Transparent
        '
        'uxfltSociedad.CheckBox
        '
        Me.uxfltSociedad.CheckBox.AutoSize = True
        Me.uxfltSociedad.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltSociedad.CheckBox.Checked = True
        Me.uxfltSociedad.CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxfltSociedad.CheckBox.Enabled = False
        Me.uxfltSociedad.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltSociedad.CheckBox.Name = "uxchkFiltro"
        Me.uxfltSociedad.CheckBox.Size = New System.Drawing.Size(69, 17)
        Me.uxfltSociedad.CheckBox.TabIndex = 0
        Me.uxfltSociedad.CheckBox.Text = "Sociedad"
        Me.uxfltSociedad.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltSociedad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltSociedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltSociedad.Estilo = Recursos.FiltroBase.EstiloControl.Todos
        Me.uxfltSociedad.Location = New System.Drawing.Point(13, 17)
        Me.uxfltSociedad.MargenPanelControles = -40
        Me.uxfltSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltSociedad.MiembroMostrar = Nothing
        Me.uxfltSociedad.MiembroValor = Nothing
        Me.uxfltSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltSociedad.Name = "uxfltSociedad"
        Me.uxfltSociedad.NombreParametro = Nothing
        Me.uxfltSociedad.ProcSelect = Nothing
        Me.uxfltSociedad.SeleccionarSiempre = True
        Me.uxfltSociedad.Size = New System.Drawing.Size(477, 24)
        Me.uxfltSociedad.TabIndex = 9
        '
        'uxfltTarjetas
        '
        Me.uxfltTarjetas.AutoCargarDatos = True
        Me.uxfltTarjetas.BackColor = System.Drawing.Color.Transparent
        '
        'uxfltTarjetas.CheckBox
        '
        Me.uxfltTarjetas.CheckBox.AutoSize = True
        Me.uxfltTarjetas.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTarjetas.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTarjetas.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTarjetas.CheckBox.Size = New System.Drawing.Size(61, 17)
        Me.uxfltTarjetas.CheckBox.TabIndex = 0
        Me.uxfltTarjetas.CheckBox.Text = "Tarjeta"
        Me.uxfltTarjetas.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTarjetas.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTarjetas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTarjetas.Estilo = Recursos.FiltroBase.EstiloControl.Todos
        Me.uxfltTarjetas.Location = New System.Drawing.Point(13, 65)
        Me.uxfltTarjetas.MargenPanelControles = -40
        Me.uxfltTarjetas.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTarjetas.MiembroMostrar = "Nombre"
        Me.uxfltTarjetas.MiembroValor = "IdTesoreria"
        Me.uxfltTarjetas.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTarjetas.Name = "uxfltTarjetas"
        Me.uxfltTarjetas.NombreParametro = "@IdTesoreria"
        Me.uxfltTarjetas.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@Tarjeta", System.Data.SqlDbType.TinyInt, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxfltTarjetas.ProcSelect = "up_CuentasTesoreria_Select_Corto"
        Me.uxfltTarjetas.SeleccionarSiempre = True
        Me.uxfltTarjetas.Size = New System.Drawing.Size(477, 24)
        Me.uxfltTarjetas.TabIndex = 8
        Me.uxfltTarjetas.UsarComboEscribe = True
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 78)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscar.TabIndex = 3
        Me.uxbtnBuscar.Tag = "Buscar"
        Me.uxbtnBuscar.Text = "Buscar"
        Me.uxbtnBuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxbtnBuscar.UseVisualStyleBackColor = True
        '
        'uxToolStripContabilidad
        '
        Me.uxToolStripContabilidad.BackgroundImage = CType(resources.GetObject("uxToolStripContabilidad.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripContabilidad.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripContabilidad.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripContabilidad.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripContabilidad.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonVerAsiento, Me.uxToolStripButtonGenerarAsiento, Me.uxToolStripButtonEliminarAsiento})
        Me.uxToolStripContabilidad.Location = New System.Drawing.Point(471, 0)
        Me.uxToolStripContabilidad.Name = "uxToolStripContabilidad"
        Me.uxToolStripContabilidad.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripContabilidad.Size = New System.Drawing.Size(74, 27)
        Me.uxToolStripContabilidad.TabIndex = 16
        Me.uxToolStripContabilidad.Text = "Contabilidad"
        '
        'uxToolStripButtonVerAsiento
        '
        Me.uxToolStripButtonVerAsiento.AutoSize = False
        Me.uxToolStripButtonVerAsiento.AutoToolTip = False
        Me.uxToolStripButtonVerAsiento.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVerAsiento.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVerAsiento.Name = "uxToolStripButtonVerAsiento"
        Me.uxToolStripButtonVerAsiento.Size = New System.Drawing.Size(23, 22)
        Me.uxToolStripButtonVerAsiento.Text = "HojaLupa16"
        Me.uxToolStripButtonVerAsiento.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.uxToolStripButtonVerAsiento.ToolTipText = "Ver asiento"
        '
        'uxToolStripButtonGenerarAsiento
        '
        Me.uxToolStripButtonGenerarAsiento.AutoSize = False
        Me.uxToolStripButtonGenerarAsiento.AutoToolTip = False
        Me.uxToolStripButtonGenerarAsiento.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonGenerarAsiento.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonGenerarAsiento.Name = "uxToolStripButtonGenerarAsiento"
        Me.uxToolStripButtonGenerarAsiento.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonGenerarAsiento.Text = "HojaNuevo16"
        Me.uxToolStripButtonGenerarAsiento.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonGenerarAsiento.ToolTipText = "Generar / Modificar  asiento"
        '
        'uxToolStripButtonEliminarAsiento
        '
        Me.uxToolStripButtonEliminarAsiento.AutoSize = False
        Me.uxToolStripButtonEliminarAsiento.AutoToolTip = False
        Me.uxToolStripButtonEliminarAsiento.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonEliminarAsiento.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonEliminarAsiento.Name = "uxToolStripButtonEliminarAsiento"
        Me.uxToolStripButtonEliminarAsiento.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonEliminarAsiento.Text = "HojaEliminar16"
        Me.uxToolStripButtonEliminarAsiento.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonEliminarAsiento.ToolTipText = "Eliminar asiento"
        '
        'uxToolStripGeneral
        '
        Me.uxToolStripGeneral.BackgroundImage = CType(resources.GetObject("uxToolStripGeneral.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripGeneral.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripGeneral.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripGeneral.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripGeneral.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonNuevo, Me.uxToolStripButtonVer, Me.uxToolStripButtonModificar, Me.uxToolStripButtonEliminar, Me.uxToolStripSeparator, Me.uxToolStripButtonSalir})
        Me.uxToolStripGeneral.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.uxToolStripGeneral.Location = New System.Drawing.Point(3, 0)
        Me.uxToolStripGeneral.Name = "uxToolStripGeneral"
        Me.uxToolStripGeneral.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripGeneral.Size = New System.Drawing.Size(128, 27)
        Me.uxToolStripGeneral.TabIndex = 0
        Me.uxToolStripGeneral.Text = "General"
        '
        'uxToolStripButtonNuevo
        '
        Me.uxToolStripButtonNuevo.AutoSize = False
        Me.uxToolStripButtonNuevo.AutoToolTip = False
        Me.uxToolStripButtonNuevo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonNuevo.Name = "uxToolStripButtonNuevo"
        Me.uxToolStripButtonNuevo.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonNuevo.Text = "Nuevo16"
        Me.uxToolStripButtonNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonNuevo.ToolTipText = "Nuevo"
        '
        'uxToolStripButtonVer
        '
        Me.uxToolStripButtonVer.AutoSize = False
        Me.uxToolStripButtonVer.AutoToolTip = False
        Me.uxToolStripButtonVer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVer.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.uxToolStripButtonVer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVer.Name = "uxToolStripButtonVer"
        Me.uxToolStripButtonVer.Size = New System.Drawing.Size(23, 24)
        Me.uxToolStripButtonVer.Text = "Ver16"
        Me.uxToolStripButtonVer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonVer.ToolTipText = "Ver"
        '
        'uxToolStripButtonModificar
        '
        Me.uxToolStripButtonModificar.AutoSize = False
        Me.uxToolStripButtonModificar.AutoToolTip = False
        Me.uxToolStripButtonModificar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonModificar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonModificar.Name = "uxToolStripButtonModificar"
        Me.uxToolStripButtonModificar.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonModificar.Text = "Modificar16"
        Me.uxToolStripButtonModificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonModificar.ToolTipText = "Modificar"
        '
        'uxToolStripButtonEliminar
        '
        Me.uxToolStripButtonEliminar.AutoSize = False
        Me.uxToolStripButtonEliminar.AutoToolTip = False
        Me.uxToolStripButtonEliminar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonEliminar.Name = "uxToolStripButtonEliminar"
        Me.uxToolStripButtonEliminar.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonEliminar.Text = "CheckNo16"
        Me.uxToolStripButtonEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonEliminar.ToolTipText = "Eliminar"
        '
        'uxToolStripSeparator
        '
        Me.uxToolStripSeparator.AutoSize = False
        Me.uxToolStripSeparator.Name = "uxToolStripSeparator"
        Me.uxToolStripSeparator.Size = New System.Drawing.Size(6, 24)
        '
        'uxToolStripButtonSalir
        '
        Me.uxToolStripButtonSalir.AutoSize = False
        Me.uxToolStripButtonSalir.AutoToolTip = False
        Me.uxToolStripButtonSalir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonSalir.Name = "uxToolStripButtonSalir"
        Me.uxToolStripButtonSalir.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonSalir.Text = "Salir16"
        Me.uxToolStripButtonSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonSalir.ToolTipText = "Salir"
        '
        'uxToolStripDatos
        '
        Me.uxToolStripDatos.BackgroundImage = CType(resources.GetObject("uxToolStripDatos.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripDatos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripDatos.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripDatos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripDatos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonFiltrar, Me.uxToolStripButtonBuscar})
        Me.uxToolStripDatos.Location = New System.Drawing.Point(131, 0)
        Me.uxToolStripDatos.Name = "uxToolStripDatos"
        Me.uxToolStripDatos.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripDatos.Size = New System.Drawing.Size(51, 27)
        Me.uxToolStripDatos.TabIndex = 1
        Me.uxToolStripDatos.Text = "Datos"
        '
        'uxToolStripButtonFiltrar
        '
        Me.uxToolStripButtonFiltrar.AutoSize = False
        Me.uxToolStripButtonFiltrar.AutoToolTip = False
        Me.uxToolStripButtonFiltrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonFiltrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonFiltrar.Name = "uxToolStripButtonFiltrar"
        Me.uxToolStripButtonFiltrar.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonFiltrar.Text = "CheckSi16"
        Me.uxToolStripButtonFiltrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonFiltrar.ToolTipText = "Mostrar/Ocultar Filtros"
        '
        'uxToolStripButtonBuscar
        '
        Me.uxToolStripButtonBuscar.AutoSize = False
        Me.uxToolStripButtonBuscar.AutoToolTip = False
        Me.uxToolStripButtonBuscar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonBuscar.Name = "uxToolStripButtonBuscar"
        Me.uxToolStripButtonBuscar.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonBuscar.Text = "Buscar16"
        Me.uxToolStripButtonBuscar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonBuscar.ToolTipText = "Buscar"
        '
        'CuentasTesoreriaExtractosVencimientosForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.CampoFechaBloqueo = "FechaPagado"
        Me.CampoIdSociedadBloqueo = "IdSociedad"
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.ComprobarBloqueoRegistros = True
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DarFormatoAlGrid = False
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridPrincipal = Me.uxgrd
        Me.GroupBoxFiltros = Me.uxgbxFiltros
        Me.InformacionArchivos.NombreMostrarModuloArchivos = Nothing
        Me.InformacionArchivos.NombreValorModuloArchivos = Nothing
        Me.InformacionAvisos.CampoCadenaParaAñadirATitulo = Nothing
        Me.InformacionAvisos.CampoEmail = Nothing
        Me.InformacionAvisos.CampoSms = Nothing
        Me.InformacionAvisos.NombreOrigenEnvio = Nothing
        Me.InformacionCriterios.CadenaValoresFiltro = Nothing
        Me.InformacionCriterios.CampoID = Nothing
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.InformacionPunteos.CadenaValoresFiltro = Nothing
        Me.InformacionPunteos.CampoID = Nothing
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "CuentasTesoreriaExtractosVencimientosForm"
        Me.NombreId = "@IdTesoreriaExtractoTarjetaVencimiento"
        Me.NombreIdRegistro = "IdTesoreriaExtractoTarjetaVencimiento"
        Me.ProcDelete = "up_Tesorerias_ExtractosTarjetas_Vencimientos_Delete"
        Me.ProcInsert = "up_Tesorerias_ExtractosTarjetas_Vencimientos_Insert"
        Me.ProcSelect = "up_Tesorerias_ExtractosTarjetas_Vencimientos_Select"
        Me.ProcUpdate = "up_Tesorerias_ExtractosTarjetas_Vencimientos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "DineroRojo16"
        Me.Text = "Vencimientos de extractos de tarjetas"
        Me.ToolStripContainer = Me.uxToolStripContainer
        Me.ToolStripProgressBar = Me.uxToolStripProgressBar
        Me.ToolStripStatusLabelFiltro = Me.uxToolStripStatusLabelFiltro
        Me.ToolStripStatusLabelRegistros = Me.uxToolStripStatusLabelRegistros
        Me.uxToolStripContainer.BottomToolStripPanel.ResumeLayout(False)
        Me.uxToolStripContainer.BottomToolStripPanel.PerformLayout()
        Me.uxToolStripContainer.ContentPanel.ResumeLayout(False)
        Me.uxToolStripContainer.TopToolStripPanel.ResumeLayout(False)
        Me.uxToolStripContainer.TopToolStripPanel.PerformLayout()
        Me.uxToolStripContainer.ResumeLayout(False)
        Me.uxToolStripContainer.PerformLayout()
        Me.uxStatusStrip.ResumeLayout(False)
        Me.uxStatusStrip.PerformLayout()
        Me.uxgbxLeyenda.ResumeLayout(False)
        Me.uxgbxLeyenda.PerformLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxFiltros.ResumeLayout(False)
        Me.uxToolStripContabilidad.ResumeLayout(False)
        Me.uxToolStripContabilidad.PerformLayout()
        Me.uxToolStripGeneral.ResumeLayout(False)
        Me.uxToolStripGeneral.PerformLayout()
        Me.uxToolStripDatos.ResumeLayout(False)
        Me.uxToolStripDatos.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents uxToolStripStatusLabelFiltro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripStatusLabelRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents uxgbxFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents uxToolStripGeneral As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents uxToolStripButtonSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripDatos As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonFiltrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonVer As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxbtnBuscar As System.Windows.Forms.Button
    Friend WithEvents uxToolStripContainer As System.Windows.Forms.ToolStripContainer
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxfltSociedad As FiltroComboSociedad
    Friend WithEvents uxfltTarjetas As Recursos.FiltroCombo
    Friend WithEvents uxfltExtractos As Recursos.FiltroBuscar
    Friend WithEvents uxgbxLeyenda As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblNoPagadoColor As System.Windows.Forms.Label
    Friend WithEvents uxlblNoPagado As System.Windows.Forms.Label
    Friend WithEvents uxlblPagadoColor As System.Windows.Forms.Label
    Friend WithEvents uxlblPagado As System.Windows.Forms.Label
    Friend WithEvents uxfltAño As Recursos.FiltroNumeric
    Friend WithEvents uxfltMes As Recursos.FiltroNumeric
    Friend WithEvents uxColumnIdTesoreriaExtractoTarjetaVencimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTesoreriaExtractoTarjeta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaPago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnImportePagado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnImportePendiente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTesoreriaPago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreTesoreriaPago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdSociedad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdEjercicioAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcionAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxToolStripContabilidad As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonVerAsiento As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonGenerarAsiento As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonEliminarAsiento As System.Windows.Forms.ToolStripButton

End Class
