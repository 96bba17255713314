<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CuentasTesoreriaExtractosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CuentasTesoreriaExtractosForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer()
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.uxgbxLeyenda = New System.Windows.Forms.GroupBox()
        Me.uxlblNoPagadoColor = New System.Windows.Forms.Label()
        Me.uxlblNoPagado = New System.Windows.Forms.Label()
        Me.uxlblPagadoColor = New System.Windows.Forms.Label()
        Me.uxlblPagado = New System.Windows.Forms.Label()
        Me.uxgrd = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdTesoreriaExtractoTarjeta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdSociedad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTesoreria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombreTesoreria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnMes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnMesNumero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnAño = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNumMovimientos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTotalPagado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPendientePago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox()
        Me.uxfltDescripcion = New Recursos.FiltroText()
        Me.uxfltAño = New Recursos.FiltroNumeric()
        Me.uxfltMes = New Recursos.FiltroNumeric()
        Me.uxfltSociedad = New General.FiltroComboSociedad()
        Me.uxfltTesoreria = New Recursos.FiltroCombo()
        Me.uxbtnBuscar = New System.Windows.Forms.Button()
        Me.uxToolStripGeneral = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonNuevo = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonVer = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonModificar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonEliminar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.uxToolStripButtonSalir = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripDatos = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonFiltrar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonBuscar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripOtros = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonMovimientosTesoreria = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonVencimientos = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        Me.uxgbxLeyenda.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFiltros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.uxToolStripOtros.SuspendLayout()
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
        Me.uxToolStripStatusLabelFiltro.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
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
        Me.uxToolStripStatusLabelRegistros.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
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
        Me.uxgbxLeyenda.TabIndex = 5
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdTesoreriaExtractoTarjeta, Me.uxColumnIdSociedad, Me.uxColumnIdTesoreria, Me.uxColumnNombreTesoreria, Me.uxColumnDescripcion, Me.uxColumnMes, Me.uxColumnMesNumero, Me.uxColumnAño, Me.uxColumnNumMovimientos, Me.uxColumnTotal, Me.uxColumnTotalPagado, Me.uxColumnPendientePago})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 148)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 492)
        Me.uxgrd.TabIndex = 1
        '
        'uxColumnIdTesoreriaExtractoTarjeta
        '
        Me.uxColumnIdTesoreriaExtractoTarjeta.DataPropertyName = "IdTesoreriaExtractoTarjeta"
        Me.uxColumnIdTesoreriaExtractoTarjeta.HeaderText = "IdTesoreriaExtractoTarjeta"
        Me.uxColumnIdTesoreriaExtractoTarjeta.Name = "uxColumnIdTesoreriaExtractoTarjeta"
        Me.uxColumnIdTesoreriaExtractoTarjeta.ReadOnly = True
        Me.uxColumnIdTesoreriaExtractoTarjeta.Visible = False
        '
        'uxColumnIdSociedad
        '
        Me.uxColumnIdSociedad.DataPropertyName = "IdSociedad"
        Me.uxColumnIdSociedad.HeaderText = "IdSociedad"
        Me.uxColumnIdSociedad.Name = "uxColumnIdSociedad"
        Me.uxColumnIdSociedad.ReadOnly = True
        Me.uxColumnIdSociedad.Visible = False
        '
        'uxColumnIdTesoreria
        '
        Me.uxColumnIdTesoreria.DataPropertyName = "IdTesoreria"
        Me.uxColumnIdTesoreria.HeaderText = "IdTesoreria"
        Me.uxColumnIdTesoreria.Name = "uxColumnIdTesoreria"
        Me.uxColumnIdTesoreria.ReadOnly = True
        Me.uxColumnIdTesoreria.Visible = False
        '
        'uxColumnNombreTesoreria
        '
        Me.uxColumnNombreTesoreria.DataPropertyName = "NombreTesoreria"
        Me.uxColumnNombreTesoreria.HeaderText = "Tarjeta"
        Me.uxColumnNombreTesoreria.Name = "uxColumnNombreTesoreria"
        Me.uxColumnNombreTesoreria.ReadOnly = True
        Me.uxColumnNombreTesoreria.Width = 150
        '
        'uxColumnDescripcion
        '
        Me.uxColumnDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnDescripcion.HeaderText = "Descripcion"
        Me.uxColumnDescripcion.Name = "uxColumnDescripcion"
        Me.uxColumnDescripcion.ReadOnly = True
        Me.uxColumnDescripcion.Width = 280
        '
        'uxColumnMes
        '
        Me.uxColumnMes.DataPropertyName = "NombreMes"
        Me.uxColumnMes.HeaderText = "Mes"
        Me.uxColumnMes.Name = "uxColumnMes"
        Me.uxColumnMes.ReadOnly = True
        Me.uxColumnMes.Width = 70
        '
        'uxColumnMesNumero
        '
        Me.uxColumnMesNumero.DataPropertyName = "Mes"
        Me.uxColumnMesNumero.HeaderText = "Número mes"
        Me.uxColumnMesNumero.Name = "uxColumnMesNumero"
        Me.uxColumnMesNumero.ReadOnly = True
        Me.uxColumnMesNumero.Visible = False
        '
        'uxColumnAño
        '
        Me.uxColumnAño.DataPropertyName = "Año"
        Me.uxColumnAño.HeaderText = "Año"
        Me.uxColumnAño.Name = "uxColumnAño"
        Me.uxColumnAño.ReadOnly = True
        Me.uxColumnAño.Width = 70
        '
        'uxColumnNumMovimientos
        '
        Me.uxColumnNumMovimientos.DataPropertyName = "NumMovimientos"
        Me.uxColumnNumMovimientos.HeaderText = "Num. movimientos"
        Me.uxColumnNumMovimientos.Name = "uxColumnNumMovimientos"
        Me.uxColumnNumMovimientos.ReadOnly = True
        Me.uxColumnNumMovimientos.Width = 120
        '
        'uxColumnTotal
        '
        Me.uxColumnTotal.DataPropertyName = "Total"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N2"
        Me.uxColumnTotal.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnTotal.HeaderText = "Total €"
        Me.uxColumnTotal.Name = "uxColumnTotal"
        Me.uxColumnTotal.ReadOnly = True
        Me.uxColumnTotal.Width = 90
        '
        'uxColumnTotalPagado
        '
        Me.uxColumnTotalPagado.DataPropertyName = "TotalPagado"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        Me.uxColumnTotalPagado.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnTotalPagado.HeaderText = "Pagado €"
        Me.uxColumnTotalPagado.Name = "uxColumnTotalPagado"
        Me.uxColumnTotalPagado.ReadOnly = True
        Me.uxColumnTotalPagado.Width = 90
        '
        'uxColumnPendientePago
        '
        Me.uxColumnPendientePago.DataPropertyName = "PendientePago"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        Me.uxColumnPendientePago.DefaultCellStyle = DataGridViewCellStyle3
        Me.uxColumnPendientePago.HeaderText = "Pendiente €"
        Me.uxColumnPendientePago.Name = "uxColumnPendientePago"
        Me.uxColumnPendientePago.ReadOnly = True
        Me.uxColumnPendientePago.Width = 90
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
        Me.uxgbxFiltros.Controls.Add(Me.uxfltDescripcion)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltAño)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltMes)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltSociedad)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTesoreria)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 139)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltDescripcion
        '
        Me.uxfltDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltDescripcion.CheckBox.AutoSize = True
        Me.uxfltDescripcion.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDescripcion.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltDescripcion.CheckBox.Name = "uxchkFiltro"
        Me.uxfltDescripcion.CheckBox.Size = New System.Drawing.Size(80, 17)
        Me.uxfltDescripcion.CheckBox.TabIndex = 0
        Me.uxfltDescripcion.CheckBox.Text = "Descripcion"
        Me.uxfltDescripcion.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltDescripcion.Estilo = Recursos.FiltroBase.EstiloControl.I
        Me.uxfltDescripcion.Location = New System.Drawing.Point(14, 65)
        Me.uxfltDescripcion.MargenPanelControles = -30
        Me.uxfltDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltDescripcion.Name = "uxfltDescripcion"
        Me.uxfltDescripcion.NombreParametro = "@Descripcion"
        Me.uxfltDescripcion.Size = New System.Drawing.Size(477, 24)
        Me.uxfltDescripcion.TabIndex = 8
        Me.uxfltDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltDescripcion.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contiene
        Me.uxfltDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxfltAño
        '
        Me.uxfltAño.BackColor = System.Drawing.Color.Transparent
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
        Me.uxfltAño.Estilo = Recursos.FiltroBase.EstiloControl.I
        Me.uxfltAño.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltAño.Location = New System.Drawing.Point(188, 89)
        Me.uxfltAño.MargenPanelControles = -40
        Me.uxfltAño.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltAño.Maximum = New Decimal(New Integer() {2078, 0, 0, 0})
        Me.uxfltAño.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.uxfltAño.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltAño.Name = "uxfltAño"
        Me.uxfltAño.NombreParametro = "@Año"
        Me.uxfltAño.Size = New System.Drawing.Size(138, 24)
        Me.uxfltAño.TabIndex = 7
        Me.uxfltAño.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltAño.ThousandsSeparator = False
        Me.uxfltAño.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Igual
        Me.uxfltAño.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltMes
        '
        Me.uxfltMes.BackColor = System.Drawing.Color.Transparent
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
        Me.uxfltMes.Estilo = Recursos.FiltroBase.EstiloControl.I
        Me.uxfltMes.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltMes.Location = New System.Drawing.Point(14, 89)
        Me.uxfltMes.MargenPanelControles = -30
        Me.uxfltMes.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltMes.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.uxfltMes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltMes.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltMes.Name = "uxfltMes"
        Me.uxfltMes.NombreParametro = "@Mes"
        Me.uxfltMes.Size = New System.Drawing.Size(148, 24)
        Me.uxfltMes.TabIndex = 6
        Me.uxfltMes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltMes.ThousandsSeparator = False
        Me.uxfltMes.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Igual
        Me.uxfltMes.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltSociedad
        '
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
        Me.uxfltSociedad.Estilo = Recursos.FiltroBase.EstiloControl.I
        Me.uxfltSociedad.Location = New System.Drawing.Point(14, 17)
        Me.uxfltSociedad.MargenPanelControles = -30
        Me.uxfltSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltSociedad.MiembroMostrar = Nothing
        Me.uxfltSociedad.MiembroValor = Nothing
        Me.uxfltSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltSociedad.Name = "uxfltSociedad"
        Me.uxfltSociedad.NombreParametro = Nothing
        Me.uxfltSociedad.ProcSelect = Nothing
        Me.uxfltSociedad.SeleccionarSiempre = True
        Me.uxfltSociedad.Size = New System.Drawing.Size(477, 24)
        Me.uxfltSociedad.TabIndex = 5
        '
        'uxfltTesoreria
        '
        Me.uxfltTesoreria.AutoCargarDatos = True
        Me.uxfltTesoreria.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTesoreria.CheckBox.AutoSize = True
        Me.uxfltTesoreria.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTesoreria.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTesoreria.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTesoreria.CheckBox.Size = New System.Drawing.Size(61, 17)
        Me.uxfltTesoreria.CheckBox.TabIndex = 0
        Me.uxfltTesoreria.CheckBox.Text = "Tarjeta"
        Me.uxfltTesoreria.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTesoreria.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTesoreria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTesoreria.Estilo = Recursos.FiltroBase.EstiloControl.I
        Me.uxfltTesoreria.Location = New System.Drawing.Point(14, 41)
        Me.uxfltTesoreria.MargenPanelControles = -30
        Me.uxfltTesoreria.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTesoreria.MiembroMostrar = "Nombre"
        Me.uxfltTesoreria.MiembroValor = "IdTesoreria"
        Me.uxfltTesoreria.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTesoreria.Name = "uxfltTesoreria"
        Me.uxfltTesoreria.NombreParametro = "@IdTesoreria"
        Me.uxfltTesoreria.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@Tarjeta", System.Data.SqlDbType.TinyInt, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxfltTesoreria.ProcSelect = "up_CuentasTesoreria_Select_Corto"
        Me.uxfltTesoreria.SeleccionarSiempre = True
        Me.uxfltTesoreria.Size = New System.Drawing.Size(477, 24)
        Me.uxfltTesoreria.TabIndex = 4
        Me.uxfltTesoreria.UsarComboEscribe = True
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
        Me.uxToolStripOtros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonMovimientosTesoreria, Me.uxToolStripButtonVencimientos})
        Me.uxToolStripOtros.Location = New System.Drawing.Point(182, 0)
        Me.uxToolStripOtros.Name = "uxToolStripOtros"
        Me.uxToolStripOtros.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripOtros.Size = New System.Drawing.Size(51, 27)
        Me.uxToolStripOtros.TabIndex = 3
        Me.uxToolStripOtros.Text = "Otros"
        '
        'uxToolStripButtonMovimientosTesoreria
        '
        Me.uxToolStripButtonMovimientosTesoreria.AutoSize = False
        Me.uxToolStripButtonMovimientosTesoreria.AutoToolTip = False
        Me.uxToolStripButtonMovimientosTesoreria.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonMovimientosTesoreria.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonMovimientosTesoreria.Name = "uxToolStripButtonMovimientosTesoreria"
        Me.uxToolStripButtonMovimientosTesoreria.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonMovimientosTesoreria.Text = "MonedasPequeñas16"
        Me.uxToolStripButtonMovimientosTesoreria.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonMovimientosTesoreria.ToolTipText = "Ver movimientos de tesorería"
        '
        'uxToolStripButtonVencimientos
        '
        Me.uxToolStripButtonVencimientos.AutoSize = False
        Me.uxToolStripButtonVencimientos.AutoToolTip = False
        Me.uxToolStripButtonVencimientos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVencimientos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVencimientos.Name = "uxToolStripButtonVencimientos"
        Me.uxToolStripButtonVencimientos.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonVencimientos.Tag = ""
        Me.uxToolStripButtonVencimientos.Text = "DineroRojo16"
        Me.uxToolStripButtonVencimientos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonVencimientos.ToolTipText = "Vencimientos"
        '
        'CuentasTesoreriaExtractosForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DarFormatoAlGrid = False
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridPrincipal = Me.uxgrd
        Me.GroupBoxFiltros = Me.uxgbxFiltros
        Me.InformacionArchivos.IdCampoEspecificoTipoPropietarioArchivosTipos = 6
        Me.InformacionArchivos.IdTipoPropietario = 62
        Me.InformacionArchivos.ModuloArchivosActivo = True
        Me.InformacionArchivos.NombreMostrarModuloArchivos = "Descripcion"
        Me.InformacionArchivos.NombreValorModuloArchivos = "IdTesoreriaExtractoTarjeta"
        Me.InformacionArchivos.UsarPanel = True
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
        Me.InformacionPunteos.CampoID = "IdTesoreriaExtractoTarjeta"
        Me.InformacionPunteos.IdTipoPropietario = 5
        Me.InformacionPunteos.ModuloActivo = True
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "CuentasTesoreriaExtractosForm"
        Me.NombreId = "@IdTesoreriaExtractoTarjeta"
        Me.NombreIdRegistro = "IdTesoreriaExtractoTarjeta"
        Me.NombreMostrarModoSeleccion = "Descripcion"
        Me.NombreValorModoSeleccion = "IdTesoreriaExtractoTarjeta"
        Me.ProcDelete = "up_Tesorerias_ExtractosTarjetas_Delete"
        Me.ProcInsert = "up_Tesorerias_ExtractosTarjetas_Insert"
        Me.ProcSelect = "up_Tesorerias_ExtractosTarjetas_Select"
        Me.ProcUpdate = "up_Tesorerias_ExtractosTarjetas_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "CheckSiRojo16"
        Me.Text = "Extractos de tarjetas"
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
    Friend WithEvents uxfltSociedad As General.FiltroComboSociedad
    Friend WithEvents uxfltTesoreria As Recursos.FiltroCombo
    Friend WithEvents uxgbxLeyenda As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblNoPagadoColor As System.Windows.Forms.Label
    Friend WithEvents uxlblNoPagado As System.Windows.Forms.Label
    Friend WithEvents uxlblPagadoColor As System.Windows.Forms.Label
    Friend WithEvents uxlblPagado As System.Windows.Forms.Label
    Friend WithEvents uxToolStripOtros As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonVencimientos As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxfltAño As Recursos.FiltroNumeric
    Friend WithEvents uxfltMes As Recursos.FiltroNumeric
    Friend WithEvents uxfltDescripcion As Recursos.FiltroText
    Friend WithEvents uxToolStripButtonMovimientosTesoreria As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxColumnIdTesoreriaExtractoTarjeta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdSociedad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTesoreria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreTesoreria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnMes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnMesNumero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAño As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumMovimientos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTotalPagado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPendientePago As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
