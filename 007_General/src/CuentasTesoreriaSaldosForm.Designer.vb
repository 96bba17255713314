<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CuentasTesoreriaSaldosForm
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CuentasTesoreriaSaldosForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer()
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.uxgbxImporte = New System.Windows.Forms.GroupBox()
        Me.uxtxtSaldo = New Recursos.LabelText()
        Me.uxtxtGastos = New Recursos.LabelText()
        Me.uxtxtIngresos = New Recursos.LabelText()
        Me.uxgbxLeyenda = New System.Windows.Forms.GroupBox()
        Me.uxlblConSaldoColor = New System.Windows.Forms.Label()
        Me.uxlblConSaldo = New System.Windows.Forms.Label()
        Me.uxlblSinSaldoColor = New System.Windows.Forms.Label()
        Me.uxlblSinSaldo = New System.Windows.Forms.Label()
        Me.uxgrd = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdSociedad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTesoreria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTesoreria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIngresos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnGastos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaHasta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox()
        Me.uxfltConSaldo = New Recursos.FiltroCombo()
        Me.uxfltMesHasta = New Recursos.FiltroDate()
        Me.uxfltTesoreria = New Recursos.FiltroBuscar()
        Me.uxfltTrimestreHasta = New Recursos.FiltroNumeric()
        Me.uxfltFechaHasta = New Recursos.FiltroDate()
        Me.uxfltAño = New Recursos.FiltroNumeric()
        Me.uxfltSociedad = New FiltroComboSociedad()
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
        Me.uxfltVerificado = New Recursos.FiltroCombo()
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        Me.uxgbxImporte.SuspendLayout()
        Me.uxgbxLeyenda.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFiltros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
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
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgbxImporte)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgbxLeyenda)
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
        'uxgbxImporte
        '
        Me.uxgbxImporte.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxImporte.Controls.Add(Me.uxtxtSaldo)
        Me.uxgbxImporte.Controls.Add(Me.uxtxtGastos)
        Me.uxgbxImporte.Controls.Add(Me.uxtxtIngresos)
        Me.uxgbxImporte.Location = New System.Drawing.Point(695, 623)
        Me.uxgbxImporte.Name = "uxgbxImporte"
        Me.uxgbxImporte.Size = New System.Drawing.Size(314, 55)
        Me.uxgbxImporte.TabIndex = 18
        Me.uxgbxImporte.TabStop = False
        Me.uxgbxImporte.Text = "Total"
        '
        'uxtxtSaldo
        '
        Me.uxtxtSaldo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtSaldo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtSaldo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtSaldo.Estilo = Recursos.LabelBase.EstiloControl.EstiloCondensado
        Me.uxtxtSaldo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.izquierda
        Me.uxtxtSaldo.Formato = Nothing
        Me.uxtxtSaldo.ForzarCero = True
        Me.uxtxtSaldo.Label.AutoSize = True
        Me.uxtxtSaldo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtSaldo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtSaldo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtSaldo.Label.Name = "uxlblEtiqueta"
        Me.uxtxtSaldo.Label.Size = New System.Drawing.Size(43, 13)
        Me.uxtxtSaldo.Label.TabIndex = 0
        Me.uxtxtSaldo.Label.Text = "Saldo €"
        Me.uxtxtSaldo.Location = New System.Drawing.Point(210, 7)
        Me.uxtxtSaldo.MargenPanelControles = -30
        Me.uxtxtSaldo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtSaldo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtSaldo.Name = "uxtxtSaldo"
        Me.uxtxtSaldo.NombreCampo = Nothing
        Me.uxtxtSaldo.NombreParametro = Nothing
        Me.uxtxtSaldo.Size = New System.Drawing.Size(90, 45)
        Me.uxtxtSaldo.TabIndex = 14
        Me.uxtxtSaldo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtSaldo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Decimal
        '
        'uxtxtGastos
        '
        Me.uxtxtGastos.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtGastos.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtGastos.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtGastos.Estilo = Recursos.LabelBase.EstiloControl.EstiloCondensado
        Me.uxtxtGastos.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.izquierda
        Me.uxtxtGastos.Formato = Nothing
        Me.uxtxtGastos.ForzarCero = True
        Me.uxtxtGastos.Label.AutoSize = True
        Me.uxtxtGastos.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtGastos.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtGastos.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtGastos.Label.Name = "uxlblEtiqueta"
        Me.uxtxtGastos.Label.Size = New System.Drawing.Size(49, 13)
        Me.uxtxtGastos.Label.TabIndex = 0
        Me.uxtxtGastos.Label.Text = "Gastos €"
        Me.uxtxtGastos.Location = New System.Drawing.Point(108, 7)
        Me.uxtxtGastos.MargenPanelControles = -35
        Me.uxtxtGastos.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtGastos.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtGastos.Name = "uxtxtGastos"
        Me.uxtxtGastos.NombreCampo = Nothing
        Me.uxtxtGastos.NombreParametro = Nothing
        Me.uxtxtGastos.Size = New System.Drawing.Size(90, 45)
        Me.uxtxtGastos.TabIndex = 3
        Me.uxtxtGastos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtGastos.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Decimal
        '
        'uxtxtIngresos
        '
        Me.uxtxtIngresos.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtIngresos.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtIngresos.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtIngresos.Estilo = Recursos.LabelBase.EstiloControl.EstiloCondensado
        Me.uxtxtIngresos.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.izquierda
        Me.uxtxtIngresos.Formato = Nothing
        Me.uxtxtIngresos.ForzarCero = True
        Me.uxtxtIngresos.Label.AutoSize = True
        Me.uxtxtIngresos.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtIngresos.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtIngresos.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtIngresos.Label.Name = "uxlblEtiqueta"
        Me.uxtxtIngresos.Label.Size = New System.Drawing.Size(56, 13)
        Me.uxtxtIngresos.Label.TabIndex = 0
        Me.uxtxtIngresos.Label.Text = "Ingresos €"
        Me.uxtxtIngresos.Location = New System.Drawing.Point(8, 7)
        Me.uxtxtIngresos.MargenPanelControles = -30
        Me.uxtxtIngresos.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtIngresos.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtIngresos.Name = "uxtxtIngresos"
        Me.uxtxtIngresos.NombreCampo = Nothing
        Me.uxtxtIngresos.NombreParametro = Nothing
        Me.uxtxtIngresos.Size = New System.Drawing.Size(90, 45)
        Me.uxtxtIngresos.TabIndex = 2
        Me.uxtxtIngresos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtIngresos.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Decimal
        '
        'uxgbxLeyenda
        '
        Me.uxgbxLeyenda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxgbxLeyenda.Controls.Add(Me.uxlblConSaldoColor)
        Me.uxgbxLeyenda.Controls.Add(Me.uxlblConSaldo)
        Me.uxgbxLeyenda.Controls.Add(Me.uxlblSinSaldoColor)
        Me.uxgbxLeyenda.Controls.Add(Me.uxlblSinSaldo)
        Me.uxgbxLeyenda.Location = New System.Drawing.Point(3, 621)
        Me.uxgbxLeyenda.Name = "uxgbxLeyenda"
        Me.uxgbxLeyenda.Size = New System.Drawing.Size(221, 57)
        Me.uxgbxLeyenda.TabIndex = 17
        Me.uxgbxLeyenda.TabStop = False
        Me.uxgbxLeyenda.Text = "Leyenda"
        '
        'uxlblConSaldoColor
        '
        Me.uxlblConSaldoColor.AutoSize = True
        Me.uxlblConSaldoColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.uxlblConSaldoColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxlblConSaldoColor.Location = New System.Drawing.Point(118, 27)
        Me.uxlblConSaldoColor.Name = "uxlblConSaldoColor"
        Me.uxlblConSaldoColor.Size = New System.Drawing.Size(15, 15)
        Me.uxlblConSaldoColor.TabIndex = 1
        Me.uxlblConSaldoColor.Text = "  "
        '
        'uxlblConSaldo
        '
        Me.uxlblConSaldo.AutoSize = True
        Me.uxlblConSaldo.Location = New System.Drawing.Point(139, 27)
        Me.uxlblConSaldo.Name = "uxlblConSaldo"
        Me.uxlblConSaldo.Size = New System.Drawing.Size(54, 13)
        Me.uxlblConSaldo.TabIndex = 3
        Me.uxlblConSaldo.Text = "Con saldo"
        '
        'uxlblSinSaldoColor
        '
        Me.uxlblSinSaldoColor.AutoSize = True
        Me.uxlblSinSaldoColor.BackColor = System.Drawing.Color.White
        Me.uxlblSinSaldoColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxlblSinSaldoColor.Location = New System.Drawing.Point(23, 27)
        Me.uxlblSinSaldoColor.Name = "uxlblSinSaldoColor"
        Me.uxlblSinSaldoColor.Size = New System.Drawing.Size(15, 15)
        Me.uxlblSinSaldoColor.TabIndex = 0
        Me.uxlblSinSaldoColor.Text = "  "
        '
        'uxlblSinSaldo
        '
        Me.uxlblSinSaldo.AutoSize = True
        Me.uxlblSinSaldo.Location = New System.Drawing.Point(44, 27)
        Me.uxlblSinSaldo.Name = "uxlblSinSaldo"
        Me.uxlblSinSaldo.Size = New System.Drawing.Size(49, 13)
        Me.uxlblSinSaldo.TabIndex = 2
        Me.uxlblSinSaldo.Text = "Sin saldo"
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdSociedad, Me.uxColumnIdTesoreria, Me.uxColumnTesoreria, Me.uxColumnIngresos, Me.uxColumnGastos, Me.uxColumnSaldo, Me.uxColumnFechaHasta})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 110)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 507)
        Me.uxgrd.TabIndex = 1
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
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        Me.uxColumnIdTesoreria.DefaultCellStyle = DataGridViewCellStyle5
        Me.uxColumnIdTesoreria.HeaderText = "IdTesoreria"
        Me.uxColumnIdTesoreria.Name = "uxColumnIdTesoreria"
        Me.uxColumnIdTesoreria.ReadOnly = True
        Me.uxColumnIdTesoreria.Visible = False
        '
        'uxColumnTesoreria
        '
        Me.uxColumnTesoreria.DataPropertyName = "Tesoreria"
        Me.uxColumnTesoreria.HeaderText = "Tesorería"
        Me.uxColumnTesoreria.Name = "uxColumnTesoreria"
        Me.uxColumnTesoreria.ReadOnly = True
        Me.uxColumnTesoreria.Width = 550
        '
        'uxColumnIngresos
        '
        Me.uxColumnIngresos.DataPropertyName = "Ingresos"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        Me.uxColumnIngresos.DefaultCellStyle = DataGridViewCellStyle6
        Me.uxColumnIngresos.HeaderText = "Ingresos €"
        Me.uxColumnIngresos.Name = "uxColumnIngresos"
        Me.uxColumnIngresos.ReadOnly = True
        '
        'uxColumnGastos
        '
        Me.uxColumnGastos.DataPropertyName = "Gastos"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        Me.uxColumnGastos.DefaultCellStyle = DataGridViewCellStyle7
        Me.uxColumnGastos.HeaderText = "Gastos €"
        Me.uxColumnGastos.Name = "uxColumnGastos"
        Me.uxColumnGastos.ReadOnly = True
        '
        'uxColumnSaldo
        '
        Me.uxColumnSaldo.DataPropertyName = "Saldo"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N2"
        Me.uxColumnSaldo.DefaultCellStyle = DataGridViewCellStyle8
        Me.uxColumnSaldo.HeaderText = "Saldo €"
        Me.uxColumnSaldo.Name = "uxColumnSaldo"
        Me.uxColumnSaldo.ReadOnly = True
        '
        'uxColumnFechaHasta
        '
        Me.uxColumnFechaHasta.DataPropertyName = "FechaHasta"
        Me.uxColumnFechaHasta.HeaderText = "Fecha hasta"
        Me.uxColumnFechaHasta.Name = "uxColumnFechaHasta"
        Me.uxColumnFechaHasta.ReadOnly = True
        Me.uxColumnFechaHasta.Visible = False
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
        Me.uxgbxFiltros.Controls.Add(Me.uxfltVerificado)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltConSaldo)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltMesHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTesoreria)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTrimestreHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFechaHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltAño)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltSociedad)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 101)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltConSaldo
        '
        Me.uxfltConSaldo.BackColor = System.Drawing.Color.Transparent
        Me.uxfltConSaldo.CargarConSiNo = True
        Me.uxfltConSaldo.CheckBox.AutoSize = True
        Me.uxfltConSaldo.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltConSaldo.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltConSaldo.CheckBox.Name = "uxchkFiltro"
        Me.uxfltConSaldo.CheckBox.Size = New System.Drawing.Size(73, 17)
        Me.uxfltConSaldo.CheckBox.TabIndex = 0
        Me.uxfltConSaldo.CheckBox.Text = "Con saldo"
        Me.uxfltConSaldo.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltConSaldo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltConSaldo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltConSaldo.Estilo = Recursos.FiltroBase.EstiloControl.estiloLargo
        Me.uxfltConSaldo.Location = New System.Drawing.Point(13, 65)
        Me.uxfltConSaldo.MargenPanelControles = -35
        Me.uxfltConSaldo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltConSaldo.MiembroMostrar = Nothing
        Me.uxfltConSaldo.MiembroValor = Nothing
        Me.uxfltConSaldo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltConSaldo.Name = "uxfltConSaldo"
        Me.uxfltConSaldo.NombreParametro = "@ConSaldo"
        Me.uxfltConSaldo.ProcSelect = Nothing
        Me.uxfltConSaldo.Size = New System.Drawing.Size(129, 24)
        Me.uxfltConSaldo.TabIndex = 11
        '
        'uxfltMesHasta
        '
        Me.uxfltMesHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxfltMesHasta.CheckBox.AutoSize = True
        Me.uxfltMesHasta.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltMesHasta.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltMesHasta.CheckBox.Name = "uxchkFiltro"
        Me.uxfltMesHasta.CheckBox.Size = New System.Drawing.Size(75, 17)
        Me.uxfltMesHasta.CheckBox.TabIndex = 0
        Me.uxfltMesHasta.CheckBox.Text = "Mes hasta"
        Me.uxfltMesHasta.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltMesHasta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltMesHasta.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxfltMesHasta.Estilo = Recursos.FiltroBase.EstiloControl.estiloLargo
        Me.uxfltMesHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.uxfltMesHasta.Location = New System.Drawing.Point(612, 40)
        Me.uxfltMesHasta.MargenPanelControles = -10
        Me.uxfltMesHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltMesHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltMesHasta.Name = "uxfltMesHasta"
        Me.uxfltMesHasta.NombreParametro = "@MesHasta"
        Me.uxfltMesHasta.ShowCheckBox = False
        Me.uxfltMesHasta.Size = New System.Drawing.Size(189, 24)
        Me.uxfltMesHasta.TabIndex = 10
        '
        'uxfltTesoreria
        '
        Me.uxfltTesoreria.AnchoListBox = 0
        Me.uxfltTesoreria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltTesoreria.AutoCargarDatos = True
        Me.uxfltTesoreria.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTesoreria.Buscador = True
        Me.uxfltTesoreria.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.clienteProveedor
        Me.uxfltTesoreria.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltTesoreria.CheckBox.AutoSize = True
        Me.uxfltTesoreria.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTesoreria.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTesoreria.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTesoreria.CheckBox.Size = New System.Drawing.Size(71, 17)
        Me.uxfltTesoreria.CheckBox.TabIndex = 0
        Me.uxfltTesoreria.CheckBox.Text = "Tesorería"
        Me.uxfltTesoreria.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTesoreria.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTesoreria.ControlEnlazado = Nothing
        Me.uxfltTesoreria.DataTable = Nothing
        Me.uxfltTesoreria.EscrituraLibre = True
        Me.uxfltTesoreria.Estilo = Recursos.FiltroBase.EstiloControl.estiloLargo
        Me.uxfltTesoreria.Location = New System.Drawing.Point(13, 41)
        Me.uxfltTesoreria.MargenPanelControles = -35
        Me.uxfltTesoreria.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTesoreria.MiembroMostrar = "Nombre"
        Me.uxfltTesoreria.MiembroValor = "IdTesoreria"
        Me.uxfltTesoreria.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTesoreria.Name = "uxfltTesoreria"
        Me.uxfltTesoreria.NombreParametro = "@IdTesoreria"
        Me.uxfltTesoreria.NombreParametroFiltrado = "@Nombre"
        Me.uxfltTesoreria.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdSociedad", System.Data.SqlDbType.Int))
        Me.uxfltTesoreria.ProcSelect = "up_CuentasTesoreria_Select_Corto"
        Me.uxfltTesoreria.Size = New System.Drawing.Size(584, 24)
        Me.uxfltTesoreria.TabIndex = 9
        Me.uxfltTesoreria.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltTesoreria.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
        '
        'uxfltTrimestreHasta
        '
        Me.uxfltTrimestreHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTrimestreHasta.CheckBox.AutoSize = True
        Me.uxfltTrimestreHasta.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTrimestreHasta.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTrimestreHasta.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTrimestreHasta.CheckBox.Size = New System.Drawing.Size(101, 17)
        Me.uxfltTrimestreHasta.CheckBox.TabIndex = 0
        Me.uxfltTrimestreHasta.CheckBox.Text = "Trimestre hasta"
        Me.uxfltTrimestreHasta.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTrimestreHasta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTrimestreHasta.DecimalPlaces = 0
        Me.uxfltTrimestreHasta.Estilo = Recursos.FiltroBase.EstiloControl.estiloLargo
        Me.uxfltTrimestreHasta.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltTrimestreHasta.Location = New System.Drawing.Point(612, 65)
        Me.uxfltTrimestreHasta.MargenPanelControles = -10
        Me.uxfltTrimestreHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTrimestreHasta.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.uxfltTrimestreHasta.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltTrimestreHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTrimestreHasta.Name = "uxfltTrimestreHasta"
        Me.uxfltTrimestreHasta.NombreParametro = "@TrimestreHasta"
        Me.uxfltTrimestreHasta.Size = New System.Drawing.Size(189, 24)
        Me.uxfltTrimestreHasta.TabIndex = 8
        Me.uxfltTrimestreHasta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltTrimestreHasta.ThousandsSeparator = False
        Me.uxfltTrimestreHasta.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Igual
        Me.uxfltTrimestreHasta.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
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
        Me.uxfltFechaHasta.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxfltFechaHasta.Estilo = Recursos.FiltroBase.EstiloControl.estiloLargo
        Me.uxfltFechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaHasta.Location = New System.Drawing.Point(612, 16)
        Me.uxfltFechaHasta.MargenPanelControles = -10
        Me.uxfltFechaHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFechaHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFechaHasta.Name = "uxfltFechaHasta"
        Me.uxfltFechaHasta.NombreParametro = "@FechaHasta"
        Me.uxfltFechaHasta.ShowCheckBox = False
        Me.uxfltFechaHasta.Size = New System.Drawing.Size(189, 24)
        Me.uxfltFechaHasta.TabIndex = 7
        '
        'uxfltAño
        '
        Me.uxfltAño.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAño.CheckBox.AutoSize = True
        Me.uxfltAño.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAño.CheckBox.Enabled = False
        Me.uxfltAño.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltAño.CheckBox.Name = "uxchkFiltro"
        Me.uxfltAño.CheckBox.Size = New System.Drawing.Size(45, 17)
        Me.uxfltAño.CheckBox.TabIndex = 0
        Me.uxfltAño.CheckBox.Text = "Año"
        Me.uxfltAño.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltAño.CheckBox.Visible = False
        Me.uxfltAño.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltAño.DecimalPlaces = 0
        Me.uxfltAño.Estilo = Recursos.FiltroBase.EstiloControl.estiloLargo
        Me.uxfltAño.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltAño.Location = New System.Drawing.Point(818, 65)
        Me.uxfltAño.MargenPanelControles = -65
        Me.uxfltAño.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltAño.Maximum = New Decimal(New Integer() {2999, 0, 0, 0})
        Me.uxfltAño.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.uxfltAño.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltAño.Name = "uxfltAño"
        Me.uxfltAño.NombreParametro = "@Año"
        Me.uxfltAño.Size = New System.Drawing.Size(99, 24)
        Me.uxfltAño.TabIndex = 6
        Me.uxfltAño.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltAño.ThousandsSeparator = False
        Me.uxfltAño.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Igual
        Me.uxfltAño.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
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
        Me.uxfltSociedad.Estilo = Recursos.FiltroBase.EstiloControl.estiloLargo
        Me.uxfltSociedad.Location = New System.Drawing.Point(13, 17)
        Me.uxfltSociedad.MargenPanelControles = -35
        Me.uxfltSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltSociedad.MiembroMostrar = Nothing
        Me.uxfltSociedad.MiembroValor = Nothing
        Me.uxfltSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltSociedad.Name = "uxfltSociedad"
        Me.uxfltSociedad.NombreParametro = Nothing
        Me.uxfltSociedad.ProcSelect = Nothing
        Me.uxfltSociedad.SeleccionarSiempre = True
        Me.uxfltSociedad.Size = New System.Drawing.Size(584, 24)
        Me.uxfltSociedad.TabIndex = 4
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 40)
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
        'uxfltVerificado
        '
        Me.uxfltVerificado.BackColor = System.Drawing.Color.Transparent
        Me.uxfltVerificado.CargarConSiNo = True
        Me.uxfltVerificado.CheckBox.AutoSize = True
        Me.uxfltVerificado.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltVerificado.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltVerificado.CheckBox.Name = "uxchkFiltro"
        Me.uxfltVerificado.CheckBox.Size = New System.Drawing.Size(73, 17)
        Me.uxfltVerificado.CheckBox.TabIndex = 0
        Me.uxfltVerificado.CheckBox.Text = "Verificado"
        Me.uxfltVerificado.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltVerificado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltVerificado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltVerificado.Estilo = Recursos.FiltroBase.EstiloControl.estiloLargo
        Me.uxfltVerificado.Location = New System.Drawing.Point(155, 65)
        Me.uxfltVerificado.MargenPanelControles = -35
        Me.uxfltVerificado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltVerificado.MiembroMostrar = Nothing
        Me.uxfltVerificado.MiembroValor = Nothing
        Me.uxfltVerificado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltVerificado.Name = "uxfltVerificado"
        Me.uxfltVerificado.NombreParametro = "@Verificado"
        Me.uxfltVerificado.ProcSelect = Nothing
        Me.uxfltVerificado.Size = New System.Drawing.Size(129, 24)
        Me.uxfltVerificado.TabIndex = 12
        '
        'CuentasTesoreriaSaldosForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DarFormatoAlGrid = False
        Me.DoubleBuffered = True
        Me.EliminarRegistrosConTeclaDelete = False
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridPrincipal = Me.uxgrd
        Me.GroupBoxFiltros = Me.uxgbxFiltros
        Me.InformacionArchivos.AltoGrids = 0
        Me.InformacionArchivos.Delegado = Nothing
        Me.InformacionArchivos.ListaPropiedadesArchivoForm = Nothing
        Me.InformacionArchivos.NombreMostrarModuloArchivos = Nothing
        Me.InformacionArchivos.NombreValorModuloArchivos = Nothing
        Me.InformacionAvisos.CampoCadenaParaAñadirATitulo = Nothing
        Me.InformacionAvisos.CampoEmail = Nothing
        Me.InformacionAvisos.CampoIdPropietario = Nothing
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
        Me.Name = "CuentasTesoreriaSaldosForm"
        Me.NombreId = "@IdTesoreria"
        Me.NombreIdRegistro = "IdTesoreria"
        Me.ProcDelete = ""
        Me.ProcInsert = ""
        Me.ProcSelect = "up_Tesorerias_Saldos_Select"
        Me.ProcUpdate = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Dinero16"
        Me.Text = "Saldos de tesorerías"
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
        Me.uxgbxImporte.ResumeLayout(False)
        Me.uxgbxLeyenda.ResumeLayout(False)
        Me.uxgbxLeyenda.PerformLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxFiltros.ResumeLayout(False)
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
    Friend WithEvents uxfltTrimestreHasta As Recursos.FiltroNumeric
    Friend WithEvents uxfltFechaHasta As Recursos.FiltroDate
    Friend WithEvents uxfltAño As Recursos.FiltroNumeric
    Friend WithEvents uxfltTesoreria As Recursos.FiltroBuscar
    Friend WithEvents uxfltMesHasta As Recursos.FiltroDate
    Friend WithEvents uxfltConSaldo As Recursos.FiltroCombo
    Friend WithEvents uxgbxLeyenda As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblConSaldoColor As System.Windows.Forms.Label
    Friend WithEvents uxlblConSaldo As System.Windows.Forms.Label
    Friend WithEvents uxlblSinSaldoColor As System.Windows.Forms.Label
    Friend WithEvents uxlblSinSaldo As System.Windows.Forms.Label
    Friend WithEvents uxgbxImporte As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtSaldo As Recursos.LabelText
    Friend WithEvents uxtxtGastos As Recursos.LabelText
    Friend WithEvents uxtxtIngresos As Recursos.LabelText
    Friend WithEvents uxColumnIdSociedad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTesoreria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTesoreria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIngresos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnGastos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSaldo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaHasta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxfltVerificado As Recursos.FiltroCombo
End Class
