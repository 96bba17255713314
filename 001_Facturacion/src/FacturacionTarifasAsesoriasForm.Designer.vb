<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FacturacionTarifasAsesoriasForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FacturacionTarifasAsesoriasForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltFechaHasta = New Recursos.FiltroDate
        Me.uxfltFechaDesde = New Recursos.FiltroDate
        Me.uxfltAsesorias = New Recursos.FiltroBuscar
        Me.uxfltAño = New Recursos.FiltroNumeric
        Me.uxfltTarifaGeneral = New Recursos.FiltroCombo
        Me.uxfltTipoTarifa = New Recursos.FiltroCombo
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
        Me.uxColumnIdFacturacionTarifaAsesoria = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnGeneral = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaInicio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaFin = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdEntidadAsesoria = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEntidadAsesoria = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFiltros.SuspendLayout()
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdFacturacionTarifaAsesoria, Me.uxColumnIdTipoTarifa, Me.uxColumnTipoTarifa, Me.uxColumnGeneral, Me.uxColumnFechaInicio, Me.uxColumnFechaFin, Me.uxColumnDescripcion, Me.uxColumnIdEntidadAsesoria, Me.uxColumnEntidadAsesoria})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 99)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.RowHeadersWidth = 22
        Me.uxgrd.Size = New System.Drawing.Size(1006, 577)
        Me.uxgrd.TabIndex = 1
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Me.uxgrd
        Me.uxMenuGrid.IntegrarMenuAcciones = True
        Me.uxMenuGrid.ModificandoDataSource = False
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxgbxFiltros
        '
        Me.uxgbxFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFechaHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFechaDesde)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltAsesorias)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltAño)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTarifaGeneral)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTipoTarifa)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 90)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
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
        Me.uxfltFechaHasta.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
        Me.uxfltFechaHasta.Estilo = Recursos.FiltroBase.EstiloControl.CheckManual
        Me.uxfltFechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaHasta.Location = New System.Drawing.Point(475, 45)
        Me.uxfltFechaHasta.MargenPanelControles = -20
        Me.uxfltFechaHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFechaHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFechaHasta.Name = "uxfltFechaHasta"
        Me.uxfltFechaHasta.NombreParametro = "@FechaHasta"
        Me.uxfltFechaHasta.Size = New System.Drawing.Size(209, 24)
        Me.uxfltFechaHasta.TabIndex = 11
        '
        'uxfltFechaDesde
        '
        Me.uxfltFechaDesde.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaDesde.CheckBox.AutoSize = True
        Me.uxfltFechaDesde.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaDesde.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltFechaDesde.CheckBox.Name = "uxchkFiltro"
        Me.uxfltFechaDesde.CheckBox.Size = New System.Drawing.Size(87, 17)
        Me.uxfltFechaDesde.CheckBox.TabIndex = 0
        Me.uxfltFechaDesde.CheckBox.Text = "Fecha desde"
        Me.uxfltFechaDesde.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltFechaDesde.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltFechaDesde.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
        Me.uxfltFechaDesde.Estilo = Recursos.FiltroBase.EstiloControl.CheckManual
        Me.uxfltFechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaDesde.Location = New System.Drawing.Point(246, 45)
        Me.uxfltFechaDesde.MargenPanelControles = -20
        Me.uxfltFechaDesde.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFechaDesde.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFechaDesde.Name = "uxfltFechaDesde"
        Me.uxfltFechaDesde.NombreParametro = "@FechaDesde"
        Me.uxfltFechaDesde.Size = New System.Drawing.Size(209, 24)
        Me.uxfltFechaDesde.TabIndex = 10
        '
        'uxfltAsesorias
        '
        Me.uxfltAsesorias.AnchoListBox = 0
        Me.uxfltAsesorias.AutoCargarDatos = True
        Me.uxfltAsesorias.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAsesorias.Buscador = True
        Me.uxfltAsesorias.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.Manual
        Me.uxfltAsesorias.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltAsesorias.CheckBox.AutoSize = True
        Me.uxfltAsesorias.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAsesorias.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltAsesorias.CheckBox.Name = "uxchkFiltro"
        Me.uxfltAsesorias.CheckBox.Size = New System.Drawing.Size(67, 17)
        Me.uxfltAsesorias.CheckBox.TabIndex = 0
        Me.uxfltAsesorias.CheckBox.Text = "Asesoría"
        Me.uxfltAsesorias.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltAsesorias.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltAsesorias.ControlEnlazado = Nothing
        Me.uxfltAsesorias.DataTable = Nothing
        Me.uxfltAsesorias.Estilo = Recursos.FiltroBase.EstiloControl.CheckManual
        Me.uxfltAsesorias.IgnorarAcentos = False
        Me.uxfltAsesorias.LanzarClickBotonF4 = False
        Me.uxfltAsesorias.Location = New System.Drawing.Point(475, 17)
        Me.uxfltAsesorias.MargenPanelControles = -20
        Me.uxfltAsesorias.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltAsesorias.MiembroFiltrar = Nothing
        Me.uxfltAsesorias.MiembroMostrar = "NombreComercial"
        Me.uxfltAsesorias.MiembroValor = "IdEntidad"
        Me.uxfltAsesorias.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltAsesorias.Name = "uxfltAsesorias"
        Me.uxfltAsesorias.NombreParametro = "@IdEntidadAsesoria"
        Me.uxfltAsesorias.NombreParametroFiltrado = "@NombreComercial"
        Me.uxfltAsesorias.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoEntidad", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "41"))
        Me.uxfltAsesorias.ProcSelect = "up_cf_Entidades_Select"
        Me.uxfltAsesorias.Size = New System.Drawing.Size(452, 24)
        Me.uxfltAsesorias.TabIndex = 9
        Me.uxfltAsesorias.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltAsesorias.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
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
        Me.uxfltAño.Estilo = Recursos.FiltroBase.EstiloControl.CheckManual
        Me.uxfltAño.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltAño.Location = New System.Drawing.Point(7, 45)
        Me.uxfltAño.MargenPanelControles = -20
        Me.uxfltAño.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltAño.Maximum = New Decimal(New Integer() {2500, 0, 0, 0})
        Me.uxfltAño.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxfltAño.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltAño.Name = "uxfltAño"
        Me.uxfltAño.NombreParametro = "@Año"
        Me.uxfltAño.Size = New System.Drawing.Size(217, 24)
        Me.uxfltAño.TabIndex = 8
        Me.uxfltAño.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltAño.ThousandsSeparator = False
        Me.uxfltAño.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Igual
        Me.uxfltAño.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltTarifaGeneral
        '
        Me.uxfltTarifaGeneral.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTarifaGeneral.CargarConSiNo = True
        Me.uxfltTarifaGeneral.CheckBox.AutoSize = True
        Me.uxfltTarifaGeneral.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTarifaGeneral.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTarifaGeneral.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTarifaGeneral.CheckBox.Size = New System.Drawing.Size(93, 17)
        Me.uxfltTarifaGeneral.CheckBox.TabIndex = 0
        Me.uxfltTarifaGeneral.CheckBox.Text = "Tarifa general"
        Me.uxfltTarifaGeneral.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTarifaGeneral.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTarifaGeneral.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltTarifaGeneral.Estilo = Recursos.FiltroBase.EstiloControl.CheckManual
        Me.uxfltTarifaGeneral.Location = New System.Drawing.Point(246, 17)
        Me.uxfltTarifaGeneral.MargenPanelControles = -20
        Me.uxfltTarifaGeneral.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTarifaGeneral.MiembroMostrar = ""
        Me.uxfltTarifaGeneral.MiembroValor = ""
        Me.uxfltTarifaGeneral.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTarifaGeneral.Name = "uxfltTarifaGeneral"
        Me.uxfltTarifaGeneral.NombreParametro = "@esTarifaGeneral"
        Me.uxfltTarifaGeneral.ProcSelect = ""
        Me.uxfltTarifaGeneral.Size = New System.Drawing.Size(150, 24)
        Me.uxfltTarifaGeneral.TabIndex = 7
        '
        'uxfltTipoTarifa
        '
        Me.uxfltTipoTarifa.AutoCargarDatos = True
        Me.uxfltTipoTarifa.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoTarifa.CheckBox.AutoSize = True
        Me.uxfltTipoTarifa.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoTarifa.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTipoTarifa.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTipoTarifa.CheckBox.Size = New System.Drawing.Size(75, 17)
        Me.uxfltTipoTarifa.CheckBox.TabIndex = 0
        Me.uxfltTipoTarifa.CheckBox.Text = "Tipo tarifa"
        Me.uxfltTipoTarifa.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTipoTarifa.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTipoTarifa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTipoTarifa.Estilo = Recursos.FiltroBase.EstiloControl.CheckManual
        Me.uxfltTipoTarifa.Location = New System.Drawing.Point(7, 17)
        Me.uxfltTipoTarifa.MargenPanelControles = -20
        Me.uxfltTipoTarifa.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTipoTarifa.MiembroMostrar = "Nombre"
        Me.uxfltTipoTarifa.MiembroValor = "IdTipo"
        Me.uxfltTipoTarifa.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTipoTarifa.Name = "uxfltTipoTarifa"
        Me.uxfltTipoTarifa.NombreParametro = "@IdTipoTarifa"
        Me.uxfltTipoTarifa.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "27"))
        Me.uxfltTipoTarifa.ProcSelect = "up_cf_Tipos_Select"
        Me.uxfltTipoTarifa.Size = New System.Drawing.Size(217, 24)
        Me.uxfltTipoTarifa.TabIndex = 6
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 29)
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
        'uxColumnIdFacturacionTarifaAsesoria
        '
        Me.uxColumnIdFacturacionTarifaAsesoria.DataPropertyName = "IdFacturacionTarifaAsesoria"
        Me.uxColumnIdFacturacionTarifaAsesoria.HeaderText = "IdFacturacionTarifaAsesoria"
        Me.uxColumnIdFacturacionTarifaAsesoria.Name = "uxColumnIdFacturacionTarifaAsesoria"
        Me.uxColumnIdFacturacionTarifaAsesoria.ReadOnly = True
        Me.uxColumnIdFacturacionTarifaAsesoria.Visible = False
        '
        'uxColumnIdTipoTarifa
        '
        Me.uxColumnIdTipoTarifa.DataPropertyName = "IdTipoTarifa"
        Me.uxColumnIdTipoTarifa.HeaderText = "IdTipoTarifa"
        Me.uxColumnIdTipoTarifa.Name = "uxColumnIdTipoTarifa"
        Me.uxColumnIdTipoTarifa.ReadOnly = True
        Me.uxColumnIdTipoTarifa.Visible = False
        '
        'uxColumnTipoTarifa
        '
        Me.uxColumnTipoTarifa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoTarifa.DataPropertyName = "TipoTarifa"
        Me.uxColumnTipoTarifa.HeaderText = "Tipo de tarifa"
        Me.uxColumnTipoTarifa.Name = "uxColumnTipoTarifa"
        Me.uxColumnTipoTarifa.ReadOnly = True
        '
        'uxColumnGeneral
        '
        Me.uxColumnGeneral.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnGeneral.DataPropertyName = "esTarifaGeneralNombre"
        Me.uxColumnGeneral.HeaderText = "General"
        Me.uxColumnGeneral.Name = "uxColumnGeneral"
        Me.uxColumnGeneral.ReadOnly = True
        Me.uxColumnGeneral.Width = 60
        '
        'uxColumnFechaInicio
        '
        Me.uxColumnFechaInicio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaInicio.DataPropertyName = "FechaInicio"
        DataGridViewCellStyle1.Format = "d"
        Me.uxColumnFechaInicio.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnFechaInicio.HeaderText = "F. Inicio"
        Me.uxColumnFechaInicio.Name = "uxColumnFechaInicio"
        Me.uxColumnFechaInicio.ReadOnly = True
        Me.uxColumnFechaInicio.Width = 70
        '
        'uxColumnFechaFin
        '
        Me.uxColumnFechaFin.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaFin.DataPropertyName = "FechaFin"
        DataGridViewCellStyle2.Format = "d"
        Me.uxColumnFechaFin.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnFechaFin.HeaderText = "F. Fin"
        Me.uxColumnFechaFin.Name = "uxColumnFechaFin"
        Me.uxColumnFechaFin.ReadOnly = True
        Me.uxColumnFechaFin.Width = 70
        '
        'uxColumnDescripcion
        '
        Me.uxColumnDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnDescripcion.HeaderText = "Descripción"
        Me.uxColumnDescripcion.Name = "uxColumnDescripcion"
        Me.uxColumnDescripcion.ReadOnly = True
        Me.uxColumnDescripcion.Width = 400
        '
        'uxColumnIdEntidadAsesoria
        '
        Me.uxColumnIdEntidadAsesoria.DataPropertyName = "IdEntidadAsesoria"
        Me.uxColumnIdEntidadAsesoria.HeaderText = "IdEntidadAsesoria"
        Me.uxColumnIdEntidadAsesoria.Name = "uxColumnIdEntidadAsesoria"
        Me.uxColumnIdEntidadAsesoria.ReadOnly = True
        Me.uxColumnIdEntidadAsesoria.Visible = False
        '
        'uxColumnEntidadAsesoria
        '
        Me.uxColumnEntidadAsesoria.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnEntidadAsesoria.DataPropertyName = "EntidadAsesoria"
        Me.uxColumnEntidadAsesoria.HeaderText = "Asesoría"
        Me.uxColumnEntidadAsesoria.Name = "uxColumnEntidadAsesoria"
        Me.uxColumnEntidadAsesoria.ReadOnly = True
        Me.uxColumnEntidadAsesoria.Width = 300
        '
        'FacturacionTarifasAsesoriasForm
        '
        Me.Alto = 300
        Me.AltoGrid = 577
        Me.Ancho = 300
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
        Me.InformacionNotificaciones.CampoDescripcionRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdIdentidad = Nothing
        Me.InformacionNotificaciones.CampoIdRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdSociedad = Nothing
        Me.InformacionObservaciones.IconosLLamativos = False
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "FacturacionTarifasAsesoriasForm"
        Me.NombreId = "@IdFacturacionTarifaAsesoria"
        Me.NombreIdRegistro = "IdFacturacionTarifaAsesoria"
        Me.Posicion = New System.Drawing.Point(15, 15)
        Me.ProcDelete = "up_cf_FacturacionTarifasAsesorias_Delete"
        Me.ProcInsert = "up_cf_FacturacionTarifasAsesorias_Insert"
        Me.ProcSelect = "up_cf_FacturacionTarifasAsesorias_Select"
        Me.ProcUpdate = "up_cf_FacturacionTarifasAsesorias_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "DineroVerde16"
        Me.Text = "Tarifas de asesorías"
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
    Friend WithEvents uxfltTipoTarifa As Recursos.FiltroCombo
    Friend WithEvents uxfltAño As Recursos.FiltroNumeric
    Friend WithEvents uxfltTarifaGeneral As Recursos.FiltroCombo
    Friend WithEvents uxfltAsesorias As Recursos.FiltroBuscar
    Friend WithEvents uxfltFechaHasta As Recursos.FiltroDate
    Friend WithEvents uxfltFechaDesde As Recursos.FiltroDate
    Friend WithEvents uxColumnIdFacturacionTarifaAsesoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnGeneral As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaInicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaFin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdEntidadAsesoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEntidadAsesoria As System.Windows.Forms.DataGridViewTextBoxColumn


End Class
