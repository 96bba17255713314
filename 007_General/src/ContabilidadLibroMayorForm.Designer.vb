Imports Recursos
Imports Recursos.Comun

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContabilidadLibroMayorForm
    Inherits ControlUX.GalvaraFormBusqueda20

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContabilidadLibroMayorForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxgrdParaInformes = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCodigoCuentaNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxColumnIdAsientoLinea = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdSociedad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdCuentaContable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumeroAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDescripcionAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumeroOrden = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDebe = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnHaber = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxgbxImporte = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.uxtxtSaldo = New Recursos.LabelText
        Me.uxtxtHaber = New Recursos.LabelText
        Me.uxtxtDebe = New Recursos.LabelText
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltImporte = New Recursos.FiltroNumeric
        Me.uxfltFechaHasta = New Recursos.FiltroDate
        Me.uxfltCuentaContable = New Recursos.FiltroBuscar
        Me.uxfltEjercicio = New Recursos.FiltroCombo
        Me.uxfltSociedad = New General.FiltroComboSociedad
        Me.uxbtnBuscar = New System.Windows.Forms.Button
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
        Me.uxToolStripOtros = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonModificarAsiento = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        CType(Me.uxgrdParaInformes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxImporte.SuspendLayout()
        Me.uxgbxFiltros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.uxToolStripOtros.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxToolStripContainer
        '
        Me.uxToolStripContainer.BottomToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.uxToolStripContainer.BottomToolStripPanel.Controls.Add(Me.uxStatusStrip)
        Me.uxToolStripContainer.BottomToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        '
        'uxToolStripContainer.ContentPanel
        '
        Me.uxToolStripContainer.ContentPanel.BackColor = System.Drawing.SystemColors.Control
        Me.uxToolStripContainer.ContentPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgrdParaInformes)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgbxImporte)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgrd)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgbxFiltros)
        Me.uxToolStripContainer.ContentPanel.Size = New System.Drawing.Size(1016, 683)
        Me.uxToolStripContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxToolStripContainer.LeftToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.uxToolStripContainer.LeftToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripContainer.LeftToolStripPanelVisible = False
        Me.uxToolStripContainer.Location = New System.Drawing.Point(0, 0)
        Me.uxToolStripContainer.Name = "uxToolStripContainer"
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
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripOtros)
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
        'uxgrdParaInformes
        '
        Me.uxgrdParaInformes.AllowUserToAddRows = False
        Me.uxgrdParaInformes.AllowUserToDeleteRows = False
        Me.uxgrdParaInformes.AllowUserToResizeRows = False
        Me.uxgrdParaInformes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdParaInformes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdParaInformes.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdParaInformes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdParaInformes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.uxColumnCodigoCuentaNombre})
        Me.uxgrdParaInformes.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdParaInformes.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdParaInformes.Location = New System.Drawing.Point(119, 245)
        Me.uxgrdParaInformes.Name = "uxgrdParaInformes"
        Me.uxgrdParaInformes.ReadOnly = True
        Me.uxgrdParaInformes.Size = New System.Drawing.Size(296, 225)
        Me.uxgrdParaInformes.TabIndex = 2
        Me.uxgrdParaInformes.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "IdCuentaContable"
        Me.DataGridViewTextBoxColumn4.HeaderText = "IdCuentaContable"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'uxColumnCodigoCuentaNombre
        '
        Me.uxColumnCodigoCuentaNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCodigoCuentaNombre.DataPropertyName = "CodigoCuentaNombre"
        Me.uxColumnCodigoCuentaNombre.HeaderText = "Cuenta contable"
        Me.uxColumnCodigoCuentaNombre.Name = "uxColumnCodigoCuentaNombre"
        Me.uxColumnCodigoCuentaNombre.ReadOnly = True
        Me.uxColumnCodigoCuentaNombre.Width = 250
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Me.uxgrd
        Me.uxMenuGrid.IntegrarMenuAcciones = True
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxgrd
        '
        Me.uxgrd.AllowUserToAddRows = False
        Me.uxgrd.AllowUserToDeleteRows = False
        Me.uxgrd.AllowUserToResizeRows = False
        Me.uxgrd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrd.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdAsientoLinea, Me.uxColumnIdAsiento, Me.uxColumnIdSociedad, Me.uxColumnIdCuentaContable, Me.uxColumnNumeroAsiento, Me.uxColumnFechaAsiento, Me.uxColumnDescripcionAsiento, Me.uxColumnNumeroOrden, Me.uxColumnDescripcion, Me.uxColumnDebe, Me.uxColumnHaber, Me.uxColumnSaldo})
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 148)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 475)
        Me.uxgrd.TabIndex = 1
        '
        'uxColumnIdAsientoLinea
        '
        Me.uxColumnIdAsientoLinea.DataPropertyName = "IdAsientoLinea"
        Me.uxColumnIdAsientoLinea.HeaderText = "IdAsientoLinea"
        Me.uxColumnIdAsientoLinea.Name = "uxColumnIdAsientoLinea"
        Me.uxColumnIdAsientoLinea.ReadOnly = True
        Me.uxColumnIdAsientoLinea.Visible = False
        '
        'uxColumnIdAsiento
        '
        Me.uxColumnIdAsiento.DataPropertyName = "IdAsiento"
        Me.uxColumnIdAsiento.HeaderText = "IdAsiento"
        Me.uxColumnIdAsiento.Name = "uxColumnIdAsiento"
        Me.uxColumnIdAsiento.ReadOnly = True
        Me.uxColumnIdAsiento.Visible = False
        '
        'uxColumnIdSociedad
        '
        Me.uxColumnIdSociedad.DataPropertyName = "IdSociedad"
        Me.uxColumnIdSociedad.HeaderText = "IdSociedad"
        Me.uxColumnIdSociedad.Name = "uxColumnIdSociedad"
        Me.uxColumnIdSociedad.ReadOnly = True
        Me.uxColumnIdSociedad.Visible = False
        '
        'uxColumnIdCuentaContable
        '
        Me.uxColumnIdCuentaContable.DataPropertyName = "IdCuentaContable"
        Me.uxColumnIdCuentaContable.HeaderText = "IdCuentaContable"
        Me.uxColumnIdCuentaContable.Name = "uxColumnIdCuentaContable"
        Me.uxColumnIdCuentaContable.ReadOnly = True
        Me.uxColumnIdCuentaContable.Visible = False
        '
        'uxColumnNumeroAsiento
        '
        Me.uxColumnNumeroAsiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNumeroAsiento.DataPropertyName = "NumeroAsiento"
        Me.uxColumnNumeroAsiento.HeaderText = "Nº asiento"
        Me.uxColumnNumeroAsiento.Name = "uxColumnNumeroAsiento"
        Me.uxColumnNumeroAsiento.ReadOnly = True
        Me.uxColumnNumeroAsiento.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnNumeroAsiento.Width = 80
        '
        'uxColumnFechaAsiento
        '
        Me.uxColumnFechaAsiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaAsiento.DataPropertyName = "FechaAsiento"
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.uxColumnFechaAsiento.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnFechaAsiento.HeaderText = "Fecha"
        Me.uxColumnFechaAsiento.Name = "uxColumnFechaAsiento"
        Me.uxColumnFechaAsiento.ReadOnly = True
        Me.uxColumnFechaAsiento.Width = 65
        '
        'uxColumnDescripcionAsiento
        '
        Me.uxColumnDescripcionAsiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDescripcionAsiento.DataPropertyName = "DescripcionAsiento"
        Me.uxColumnDescripcionAsiento.HeaderText = "Descripción"
        Me.uxColumnDescripcionAsiento.Name = "uxColumnDescripcionAsiento"
        Me.uxColumnDescripcionAsiento.ReadOnly = True
        Me.uxColumnDescripcionAsiento.Width = 250
        '
        'uxColumnNumeroOrden
        '
        Me.uxColumnNumeroOrden.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNumeroOrden.DataPropertyName = "NumeroOrden"
        Me.uxColumnNumeroOrden.HeaderText = "Apunte"
        Me.uxColumnNumeroOrden.Name = "uxColumnNumeroOrden"
        Me.uxColumnNumeroOrden.ReadOnly = True
        Me.uxColumnNumeroOrden.Width = 55
        '
        'uxColumnDescripcion
        '
        Me.uxColumnDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnDescripcion.HeaderText = "Concepto"
        Me.uxColumnDescripcion.Name = "uxColumnDescripcion"
        Me.uxColumnDescripcion.ReadOnly = True
        Me.uxColumnDescripcion.Width = 250
        '
        'uxColumnDebe
        '
        Me.uxColumnDebe.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDebe.DataPropertyName = "Debe"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.uxColumnDebe.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnDebe.HeaderText = "Debe €"
        Me.uxColumnDebe.Name = "uxColumnDebe"
        Me.uxColumnDebe.ReadOnly = True
        Me.uxColumnDebe.Width = 80
        '
        'uxColumnHaber
        '
        Me.uxColumnHaber.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnHaber.DataPropertyName = "Haber"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.uxColumnHaber.DefaultCellStyle = DataGridViewCellStyle3
        Me.uxColumnHaber.HeaderText = "Haber €"
        Me.uxColumnHaber.Name = "uxColumnHaber"
        Me.uxColumnHaber.ReadOnly = True
        Me.uxColumnHaber.Width = 80
        '
        'uxColumnSaldo
        '
        Me.uxColumnSaldo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnSaldo.DataPropertyName = "Saldo"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.uxColumnSaldo.DefaultCellStyle = DataGridViewCellStyle4
        Me.uxColumnSaldo.HeaderText = "Saldo €"
        Me.uxColumnSaldo.Name = "uxColumnSaldo"
        Me.uxColumnSaldo.ReadOnly = True
        Me.uxColumnSaldo.Width = 80
        '
        'uxgbxImporte
        '
        Me.uxgbxImporte.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxImporte.Controls.Add(Me.Label5)
        Me.uxgbxImporte.Controls.Add(Me.Label3)
        Me.uxgbxImporte.Controls.Add(Me.Label1)
        Me.uxgbxImporte.Controls.Add(Me.uxtxtSaldo)
        Me.uxgbxImporte.Controls.Add(Me.uxtxtHaber)
        Me.uxgbxImporte.Controls.Add(Me.uxtxtDebe)
        Me.uxgbxImporte.Location = New System.Drawing.Point(461, 628)
        Me.uxgbxImporte.Name = "uxgbxImporte"
        Me.uxgbxImporte.Size = New System.Drawing.Size(548, 48)
        Me.uxgbxImporte.TabIndex = 12
        Me.uxgbxImporte.TabStop = False
        Me.uxgbxImporte.Text = "Total"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(162, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "€"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(342, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "€"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(522, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "€"
        '
        'uxtxtSaldo
        '
        Me.uxtxtSaldo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtSaldo.Bloqueado = True
        Me.uxtxtSaldo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtSaldo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtSaldo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtSaldo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtSaldo.Formato = Nothing
        Me.uxtxtSaldo.ForzarCero = True
        Me.uxtxtSaldo.Label.AutoSize = True
        Me.uxtxtSaldo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtSaldo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtSaldo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtSaldo.Label.Name = "uxlblEtiqueta"
        Me.uxtxtSaldo.Label.Size = New System.Drawing.Size(34, 13)
        Me.uxtxtSaldo.Label.TabIndex = 0
        Me.uxtxtSaldo.Label.Text = "Saldo"
        Me.uxtxtSaldo.Location = New System.Drawing.Point(368, 17)
        Me.uxtxtSaldo.MargenPanelControles = -70
        Me.uxtxtSaldo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtSaldo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtSaldo.Name = "uxtxtSaldo"
        Me.uxtxtSaldo.NombreCampo = Nothing
        Me.uxtxtSaldo.NombreParametro = Nothing
        Me.uxtxtSaldo.Size = New System.Drawing.Size(153, 24)
        Me.uxtxtSaldo.TabIndex = 2
        Me.uxtxtSaldo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtSaldo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Decimal
        '
        'uxtxtHaber
        '
        Me.uxtxtHaber.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtHaber.Bloqueado = True
        Me.uxtxtHaber.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtHaber.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtHaber.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtHaber.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtHaber.Formato = Nothing
        Me.uxtxtHaber.ForzarCero = True
        Me.uxtxtHaber.Label.AutoSize = True
        Me.uxtxtHaber.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtHaber.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtHaber.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtHaber.Label.Name = "uxlblEtiqueta"
        Me.uxtxtHaber.Label.Size = New System.Drawing.Size(36, 13)
        Me.uxtxtHaber.Label.TabIndex = 0
        Me.uxtxtHaber.Label.Text = "Haber"
        Me.uxtxtHaber.Location = New System.Drawing.Point(188, 17)
        Me.uxtxtHaber.MargenPanelControles = -70
        Me.uxtxtHaber.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtHaber.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtHaber.Name = "uxtxtHaber"
        Me.uxtxtHaber.NombreCampo = Nothing
        Me.uxtxtHaber.NombreParametro = Nothing
        Me.uxtxtHaber.Size = New System.Drawing.Size(153, 24)
        Me.uxtxtHaber.TabIndex = 1
        Me.uxtxtHaber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtHaber.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Decimal
        '
        'uxtxtDebe
        '
        Me.uxtxtDebe.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDebe.Bloqueado = True
        Me.uxtxtDebe.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDebe.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDebe.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtDebe.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDebe.Formato = Nothing
        Me.uxtxtDebe.ForzarCero = True
        Me.uxtxtDebe.Label.AutoSize = True
        Me.uxtxtDebe.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDebe.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDebe.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDebe.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDebe.Label.Size = New System.Drawing.Size(33, 13)
        Me.uxtxtDebe.Label.TabIndex = 0
        Me.uxtxtDebe.Label.Text = "Debe"
        Me.uxtxtDebe.Location = New System.Drawing.Point(8, 17)
        Me.uxtxtDebe.MargenPanelControles = -70
        Me.uxtxtDebe.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDebe.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDebe.Name = "uxtxtDebe"
        Me.uxtxtDebe.NombreCampo = Nothing
        Me.uxtxtDebe.NombreParametro = Nothing
        Me.uxtxtDebe.Size = New System.Drawing.Size(153, 24)
        Me.uxtxtDebe.TabIndex = 0
        Me.uxtxtDebe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtDebe.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Decimal
        '
        'uxgbxFiltros
        '
        Me.uxgbxFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.uxgbxFiltros.Controls.Add(Me.uxfltImporte)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFechaHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCuentaContable)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltEjercicio)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltSociedad)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 139)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltImporte
        '
        Me.uxfltImporte.BackColor = System.Drawing.Color.Transparent
        Me.uxfltImporte.CheckBox.AutoSize = True
        Me.uxfltImporte.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltImporte.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltImporte.CheckBox.Name = "uxchkFiltro"
        Me.uxfltImporte.CheckBox.Size = New System.Drawing.Size(64, 17)
        Me.uxfltImporte.CheckBox.TabIndex = 0
        Me.uxfltImporte.CheckBox.Text = "Importe"
        Me.uxfltImporte.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltImporte.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltImporte.DecimalPlaces = 2
        Me.uxfltImporte.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltImporte.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltImporte.Location = New System.Drawing.Point(6, 111)
        Me.uxfltImporte.MargenPanelControles = -8
        Me.uxfltImporte.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltImporte.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.uxfltImporte.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxfltImporte.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltImporte.Name = "uxfltImporte"
        Me.uxfltImporte.NombreParametro = "@Importe"
        Me.uxfltImporte.Size = New System.Drawing.Size(224, 24)
        Me.uxfltImporte.TabIndex = 12
        Me.uxfltImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltImporte.ThousandsSeparator = False
        Me.uxfltImporte.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Igual
        Me.uxfltImporte.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltFechaHasta
        '
        Me.uxfltFechaHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaHasta.CheckBox.AutoSize = True
        Me.uxfltFechaHasta.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaHasta.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltFechaHasta.CheckBox.Name = "uxchkFiltro"
        Me.uxfltFechaHasta.CheckBox.Size = New System.Drawing.Size(85, 17)
        Me.uxfltFechaHasta.CheckBox.TabIndex = 0
        Me.uxfltFechaHasta.CheckBox.Text = "Fecha hasta"
        Me.uxfltFechaHasta.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltFechaHasta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltFechaHasta.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Hoy
        Me.uxfltFechaHasta.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltFechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaHasta.Location = New System.Drawing.Point(6, 87)
        Me.uxfltFechaHasta.MargenPanelControles = -8
        Me.uxfltFechaHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFechaHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFechaHasta.Name = "uxfltFechaHasta"
        Me.uxfltFechaHasta.NombreParametro = "@FechaAsientoHasta"
        Me.uxfltFechaHasta.Size = New System.Drawing.Size(224, 24)
        Me.uxfltFechaHasta.TabIndex = 3
        '
        'uxfltCuentaContable
        '
        Me.uxfltCuentaContable.AnchoListBox = 0
        Me.uxfltCuentaContable.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltCuentaContable.AutoCargarDatos = True
        Me.uxfltCuentaContable.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContable.Buscador = True
        Me.uxfltCuentaContable.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.SelectEstandar
        Me.uxfltCuentaContable.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCuentaContable.CheckBox.AutoSize = True
        Me.uxfltCuentaContable.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContable.CheckBox.Checked = True
        Me.uxfltCuentaContable.CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxfltCuentaContable.CheckBox.Enabled = False
        Me.uxfltCuentaContable.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCuentaContable.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCuentaContable.CheckBox.Size = New System.Drawing.Size(105, 17)
        Me.uxfltCuentaContable.CheckBox.TabIndex = 0
        Me.uxfltCuentaContable.CheckBox.Text = "Cuenta contable"
        Me.uxfltCuentaContable.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCuentaContable.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCuentaContable.ControlEnlazado = Nothing
        Me.uxfltCuentaContable.DataTable = Nothing
        Me.uxfltCuentaContable.EscrituraLibre = True
        Me.uxfltCuentaContable.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltCuentaContable.Location = New System.Drawing.Point(6, 63)
        Me.uxfltCuentaContable.MargenPanelControles = -8
        Me.uxfltCuentaContable.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCuentaContable.MiembroMostrar = "CodigoCuentaNombre"
        Me.uxfltCuentaContable.MiembroValor = "IdCuentaContable"
        Me.uxfltCuentaContable.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCuentaContable.Name = "uxfltCuentaContable"
        Me.uxfltCuentaContable.NombreParametro = "@IdCuentaContable"
        Me.uxfltCuentaContable.NombreParametroFiltrado = "@CodigoCuentaNombre"
        Me.uxfltCuentaContable.ProcSelect = "up_cb_CuentasContables_Select"
        Me.uxfltCuentaContable.Size = New System.Drawing.Size(463, 24)
        Me.uxfltCuentaContable.TabIndex = 2
        Me.uxfltCuentaContable.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCuentaContable.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Caracter
        '
        'uxfltEjercicio
        '
        Me.uxfltEjercicio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltEjercicio.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEjercicio.CheckBox.AutoSize = True
        Me.uxfltEjercicio.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEjercicio.CheckBox.Checked = True
        Me.uxfltEjercicio.CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxfltEjercicio.CheckBox.Enabled = False
        Me.uxfltEjercicio.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltEjercicio.CheckBox.Name = "uxchkFiltro"
        Me.uxfltEjercicio.CheckBox.Size = New System.Drawing.Size(65, 17)
        Me.uxfltEjercicio.CheckBox.TabIndex = 0
        Me.uxfltEjercicio.CheckBox.Text = "Ejercicio"
        Me.uxfltEjercicio.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltEjercicio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltEjercicio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltEjercicio.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltEjercicio.Location = New System.Drawing.Point(6, 39)
        Me.uxfltEjercicio.MargenPanelControles = -8
        Me.uxfltEjercicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltEjercicio.MiembroMostrar = "DescripcionEjercicio"
        Me.uxfltEjercicio.MiembroValor = "IdEjercicio"
        Me.uxfltEjercicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltEjercicio.Name = "uxfltEjercicio"
        Me.uxfltEjercicio.NombreParametro = "@IdEjercicio"
        Me.uxfltEjercicio.ProcSelect = "up_cb_Ejercicios_Select"
        Me.uxfltEjercicio.SeleccionarSiempre = True
        Me.uxfltEjercicio.Size = New System.Drawing.Size(463, 24)
        Me.uxfltEjercicio.TabIndex = 1
        Me.uxfltEjercicio.UsarComboEscribe = True
        '
        'uxfltSociedad
        '
        Me.uxfltSociedad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltSociedad.BackColor = System.Drawing.Color.Transparent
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
        Me.uxfltSociedad.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltSociedad.Location = New System.Drawing.Point(6, 15)
        Me.uxfltSociedad.MargenPanelControles = -8
        Me.uxfltSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltSociedad.MiembroMostrar = Nothing
        Me.uxfltSociedad.MiembroValor = Nothing
        Me.uxfltSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltSociedad.Name = "uxfltSociedad"
        Me.uxfltSociedad.NombreParametro = "@IdSociedad"
        Me.uxfltSociedad.ProcSelect = Nothing
        Me.uxfltSociedad.SeleccionarSiempre = True
        Me.uxfltSociedad.Size = New System.Drawing.Size(463, 24)
        Me.uxfltSociedad.TabIndex = 0
        Me.uxfltSociedad.UsarComboEscribe = True
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 78)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscar.TabIndex = 4
        Me.uxbtnBuscar.Tag = "Buscar"
        Me.uxbtnBuscar.Text = "Buscar"
        Me.uxbtnBuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxbtnBuscar.UseVisualStyleBackColor = True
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
        'uxToolStripOtros
        '
        Me.uxToolStripOtros.BackgroundImage = CType(resources.GetObject("uxToolStripOtros.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripOtros.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripOtros.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripOtros.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripOtros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonModificarAsiento})
        Me.uxToolStripOtros.Location = New System.Drawing.Point(459, 0)
        Me.uxToolStripOtros.Name = "uxToolStripOtros"
        Me.uxToolStripOtros.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripOtros.Size = New System.Drawing.Size(27, 27)
        Me.uxToolStripOtros.TabIndex = 3
        Me.uxToolStripOtros.Text = "Otros"
        '
        'uxToolStripButtonModificarAsiento
        '
        Me.uxToolStripButtonModificarAsiento.AutoSize = False
        Me.uxToolStripButtonModificarAsiento.AutoToolTip = False
        Me.uxToolStripButtonModificarAsiento.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonModificarAsiento.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonModificarAsiento.Name = "uxToolStripButtonModificarAsiento"
        Me.uxToolStripButtonModificarAsiento.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonModificarAsiento.Text = "Agenda16"
        Me.uxToolStripButtonModificarAsiento.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonModificarAsiento.ToolTipText = "Modificar asiento"
        '
        'ContabilidadLibroMayorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DarFormatoAlGrid = False
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridModoSeleccion = Me.uxgrd
        Me.GridPrincipal = Me.uxgrd
        Me.GroupBoxFiltros = Me.uxgbxFiltros
        Me.InformacionArchivos.AltoGrids = 0
        Me.InformacionArchivos.Delegado = Nothing
        Me.InformacionArchivos.ListaPropiedadesArchivoForm = Nothing
        Me.InformacionArchivos.NombreMostrarModuloArchivos = Nothing
        Me.InformacionArchivos.NombreValorModuloArchivos = Nothing
        Me.InformacionArchivos.ProcSelectArbolConsulta = Nothing
        Me.InformacionAvisos.CampoCadenaParaAñadirATitulo = Nothing
        Me.InformacionAvisos.CampoEmail = Nothing
        Me.InformacionAvisos.CampoIdPropietario = Nothing
        Me.InformacionAvisos.CampoSms = Nothing
        Me.InformacionAvisos.NombreOrigenEnvio = Nothing
        Me.InformacionCriterios.CadenaValoresFiltro = Nothing
        Me.InformacionCriterios.CampoID = Nothing
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Me.uxfltSociedad
        Me.InformacionInformes.IdOrigenImpresion = 64
        Me.InformacionInformes.ModuloInformesActivo = True
        Me.InformacionPunteos.CadenaValoresFiltro = Nothing
        Me.InformacionPunteos.CampoID = Nothing
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "ContabilidadLibroMayorForm"
        Me.NombreId = "@CadenaIdsAsiento"
        Me.NombreIdRegistro = "IdAsiento"
        Me.NombreValorModoSeleccion = "IdAsientoLinea"
        Me.ProcDelete = ""
        Me.ProcInsert = ""
        Me.ProcSelect = "up_cb_AsientosLineas_Select_LibroMayor"
        Me.ProcUpdate = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Libros16"
        Me.Text = "Libro mayor"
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
        CType(Me.uxgrdParaInformes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxImporte.ResumeLayout(False)
        Me.uxgbxImporte.PerformLayout()
        Me.uxgbxFiltros.ResumeLayout(False)
        Me.uxToolStripGeneral.ResumeLayout(False)
        Me.uxToolStripGeneral.PerformLayout()
        Me.uxToolStripDatos.ResumeLayout(False)
        Me.uxToolStripDatos.PerformLayout()
        Me.uxToolStripOtros.ResumeLayout(False)
        Me.uxToolStripOtros.PerformLayout()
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
    Friend WithEvents uxfltEjercicio As Recursos.FiltroCombo
    Friend WithEvents uxfltSociedad As General.FiltroComboSociedad
    Protected WithEvents uxfltCuentaContable As Recursos.FiltroBuscar
    Friend WithEvents uxfltFechaHasta As Recursos.FiltroDate
    Friend WithEvents uxgbxImporte As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents uxtxtSaldo As Recursos.LabelText
    Friend WithEvents uxtxtHaber As Recursos.LabelText
    Friend WithEvents uxtxtDebe As Recursos.LabelText
    Friend WithEvents uxColumnIdAsientoLinea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdSociedad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdCuentaContable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcionAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroOrden As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDebe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHaber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSaldo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxgrdParaInformes As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigoCuentaNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxfltImporte As Recursos.FiltroNumeric
    Friend WithEvents uxToolStripOtros As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonModificarAsiento As System.Windows.Forms.ToolStripButton


End Class
