<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OcupacionesProfesionalesForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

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
        Dim CustomTableRow9 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow10 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OcupacionesProfesionalesForm))
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxDataGridView = New System.Windows.Forms.DataGridView
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxGroupBoxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltNombreCP = New Recursos.FiltroText
        Me.uxfltTieneCP = New Recursos.FiltroCombo
        Me.uxfltMostrarPaginaWeb = New Recursos.FiltroCombo
        Me.uxfltEntidadImpartidora = New Recursos.FiltroBuscar
        Me.uxfltTipoModalidad = New Recursos.FiltroCombo
        Me.uxfltMostrarEnServicioWeb = New Recursos.FiltroCombo
        Me.uxComboBoxIHomologacionTelrivel = New Recursos.ComboBoxI
        Me.uxTextBoxCodigo = New System.Windows.Forms.TextBox
        Me.uxCheckBoxCodigo = New System.Windows.Forms.CheckBox
        Me.uxButtonBuscar = New System.Windows.Forms.Button
        Me.uxCheckBoxHomologacionTelrivel = New System.Windows.Forms.CheckBox
        Me.uxDateTimePickerFechaHomologacionTelrivelHasta = New System.Windows.Forms.DateTimePicker
        Me.uxLabelFechaHasta = New System.Windows.Forms.Label
        Me.uxDateTimePickerFechaHomologacionTelrivelDesde = New System.Windows.Forms.DateTimePicker
        Me.uxCheckBoxFechaHomologacionTelrivel = New System.Windows.Forms.CheckBox
        Me.uxTextBoxNombre = New System.Windows.Forms.TextBox
        Me.uxCheckBoxNombre = New System.Windows.Forms.CheckBox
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
        Me.uxColumnIdOcupacionProfesional = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombreOcupacionEntidadImpartidora = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnModalidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCentroFormacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDuracion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnHorasPresenciales = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnHorasDistancia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnHorasTeleformacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnHomologacionTelrivelDesc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaHomologacionTelrivel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnMostrarEnServicioWebTexto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnMostrarEnPaginaWeb = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCodigoCertificadoCertificado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombreCertificado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        CType(Me.uxDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxGroupBoxFiltros.SuspendLayout()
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
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxDataGridView)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxGroupBoxFiltros)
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
        'uxDataGridView
        '
        Me.uxDataGridView.AllowUserToAddRows = False
        Me.uxDataGridView.AllowUserToDeleteRows = False
        Me.uxDataGridView.AllowUserToResizeRows = False
        Me.uxDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxDataGridView.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdOcupacionProfesional, Me.uxColumnNombreOcupacionEntidadImpartidora, Me.uxColumnNombre, Me.uxColumnCodigo, Me.uxColumnModalidad, Me.uxColumnCentroFormacion, Me.uxColumnDuracion, Me.uxColumnHorasPresenciales, Me.uxColumnHorasDistancia, Me.uxColumnHorasTeleformacion, Me.uxColumnHomologacionTelrivelDesc, Me.uxColumnFechaHomologacionTelrivel, Me.uxColumnMostrarEnServicioWebTexto, Me.uxColumnMostrarEnPaginaWeb, Me.uxColumnCodigoCertificadoCertificado, Me.uxColumnNombreCertificado})
        Me.uxDataGridView.ContextMenuStrip = Me.uxMenuGrid
        Me.uxDataGridView.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxDataGridView.Location = New System.Drawing.Point(3, 187)
        Me.uxDataGridView.Name = "uxDataGridView"
        Me.uxDataGridView.ReadOnly = True
        Me.uxDataGridView.Size = New System.Drawing.Size(1006, 477)
        Me.uxDataGridView.TabIndex = 1
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Me.uxDataGridView
        Me.uxMenuGrid.IntegrarMenuAcciones = True
        Me.uxMenuGrid.ModificandoDataSource = False
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(186, 230)
        '
        'uxGroupBoxFiltros
        '
        Me.uxGroupBoxFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBoxFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltNombreCP)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltTieneCP)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltMostrarPaginaWeb)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltEntidadImpartidora)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltTipoModalidad)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxfltMostrarEnServicioWeb)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxComboBoxIHomologacionTelrivel)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxTextBoxCodigo)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxCheckBoxCodigo)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxButtonBuscar)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxCheckBoxHomologacionTelrivel)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxDateTimePickerFechaHomologacionTelrivelHasta)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxLabelFechaHasta)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxDateTimePickerFechaHomologacionTelrivelDesde)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxCheckBoxFechaHomologacionTelrivel)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxTextBoxNombre)
        Me.uxGroupBoxFiltros.Controls.Add(Me.uxCheckBoxNombre)
        Me.uxGroupBoxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxGroupBoxFiltros.Name = "uxGroupBoxFiltros"
        Me.uxGroupBoxFiltros.Size = New System.Drawing.Size(1006, 178)
        Me.uxGroupBoxFiltros.TabIndex = 0
        Me.uxGroupBoxFiltros.TabStop = False
        '
        'uxfltNombreCP
        '
        Me.uxfltNombreCP.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombreCP.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltNombreCP.CheckBox.AutoSize = True
        Me.uxfltNombreCP.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombreCP.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNombreCP.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNombreCP.CheckBox.Size = New System.Drawing.Size(87, 17)
        Me.uxfltNombreCP.CheckBox.TabIndex = 0
        Me.uxfltNombreCP.CheckBox.Text = "Nombre C.P."
        Me.uxfltNombreCP.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNombreCP.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNombreCP.Estilo = Recursos.FiltroBase.EstiloControl.Fila
        Me.uxfltNombreCP.Location = New System.Drawing.Point(447, 140)
        Me.uxfltNombreCP.MargenPanelControles = 0
        Me.uxfltNombreCP.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNombreCP.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNombreCP.Name = "uxfltNombreCP"
        Me.uxfltNombreCP.NombreParametro = "@NombreCertificado"
        Me.uxfltNombreCP.Size = New System.Drawing.Size(467, 24)
        Me.uxfltNombreCP.TabIndex = 83
        Me.uxfltNombreCP.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNombreCP.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contiene
        Me.uxfltNombreCP.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nombre
        '
        'uxfltTieneCP
        '
        Me.uxfltTieneCP.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTieneCP.CargarConSiNo = True
        Me.uxfltTieneCP.CheckBox.AutoSize = True
        Me.uxfltTieneCP.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTieneCP.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTieneCP.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTieneCP.CheckBox.Size = New System.Drawing.Size(76, 17)
        Me.uxfltTieneCP.CheckBox.TabIndex = 0
        Me.uxfltTieneCP.CheckBox.Text = "Tiene C.P."
        Me.uxfltTieneCP.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTieneCP.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTieneCP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltTieneCP.Estilo = Recursos.FiltroBase.EstiloControl.Fila
        Me.uxfltTieneCP.Location = New System.Drawing.Point(9, 140)
        Me.uxfltTieneCP.MargenPanelControles = 0
        Me.uxfltTieneCP.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTieneCP.MiembroMostrar = Nothing
        Me.uxfltTieneCP.MiembroValor = Nothing
        Me.uxfltTieneCP.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTieneCP.Name = "uxfltTieneCP"
        Me.uxfltTieneCP.NombreParametro = "@TieneCP"
        Me.uxfltTieneCP.ProcSelect = Nothing
        Me.uxfltTieneCP.Size = New System.Drawing.Size(250, 24)
        Me.uxfltTieneCP.TabIndex = 82
        '
        'uxfltMostrarPaginaWeb
        '
        Me.uxfltMostrarPaginaWeb.BackColor = System.Drawing.Color.Transparent
        Me.uxfltMostrarPaginaWeb.CargarConSiNo = True
        Me.uxfltMostrarPaginaWeb.CheckBox.AutoSize = True
        Me.uxfltMostrarPaginaWeb.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltMostrarPaginaWeb.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltMostrarPaginaWeb.CheckBox.Name = "uxchkFiltro"
        Me.uxfltMostrarPaginaWeb.CheckBox.Size = New System.Drawing.Size(136, 17)
        Me.uxfltMostrarPaginaWeb.CheckBox.TabIndex = 0
        Me.uxfltMostrarPaginaWeb.CheckBox.Text = "Mostrar en página web"
        Me.uxfltMostrarPaginaWeb.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltMostrarPaginaWeb.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltMostrarPaginaWeb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltMostrarPaginaWeb.Estilo = Recursos.FiltroBase.EstiloControl.Fila
        Me.uxfltMostrarPaginaWeb.Location = New System.Drawing.Point(447, 75)
        Me.uxfltMostrarPaginaWeb.MargenPanelControles = 28
        Me.uxfltMostrarPaginaWeb.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltMostrarPaginaWeb.MiembroMostrar = Nothing
        Me.uxfltMostrarPaginaWeb.MiembroValor = Nothing
        Me.uxfltMostrarPaginaWeb.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltMostrarPaginaWeb.Name = "uxfltMostrarPaginaWeb"
        Me.uxfltMostrarPaginaWeb.NombreParametro = "@MostrarEnPaginaWeb"
        Me.uxfltMostrarPaginaWeb.ProcSelect = Nothing
        Me.uxfltMostrarPaginaWeb.Size = New System.Drawing.Size(181, 24)
        Me.uxfltMostrarPaginaWeb.TabIndex = 81
        '
        'uxfltEntidadImpartidora
        '
        Me.uxfltEntidadImpartidora.AnchoListBox = 0
        Me.uxfltEntidadImpartidora.AutoCargarDatos = True
        Me.uxfltEntidadImpartidora.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEntidadImpartidora.Buscador = True
        Me.uxfltEntidadImpartidora.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.AlDarFoco
        Me.uxfltEntidadImpartidora.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltEntidadImpartidora.CheckBox.AutoSize = True
        Me.uxfltEntidadImpartidora.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEntidadImpartidora.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltEntidadImpartidora.CheckBox.Name = "uxchkFiltro"
        Me.uxfltEntidadImpartidora.CheckBox.Size = New System.Drawing.Size(109, 17)
        Me.uxfltEntidadImpartidora.CheckBox.TabIndex = 0
        Me.uxfltEntidadImpartidora.CheckBox.Text = "Centro formación"
        Me.uxfltEntidadImpartidora.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltEntidadImpartidora.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltEntidadImpartidora.ControlEnlazado = Nothing
        Me.uxfltEntidadImpartidora.DataTable = Nothing
        Me.uxfltEntidadImpartidora.Estilo = Recursos.FiltroBase.EstiloControl.Fila
        Me.uxfltEntidadImpartidora.IgnorarAcentos = False
        Me.uxfltEntidadImpartidora.LanzarClickBotonF4 = False
        Me.uxfltEntidadImpartidora.Location = New System.Drawing.Point(447, 98)
        Me.uxfltEntidadImpartidora.MargenPanelControles = 10
        Me.uxfltEntidadImpartidora.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltEntidadImpartidora.MiembroFiltrar = Nothing
        Me.uxfltEntidadImpartidora.MiembroMostrar = "NombreComercial"
        Me.uxfltEntidadImpartidora.MiembroValor = "IdEntidad"
        Me.uxfltEntidadImpartidora.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltEntidadImpartidora.Name = "uxfltEntidadImpartidora"
        Me.uxfltEntidadImpartidora.NombreParametro = "@IdEntidadImpartidora"
        Me.uxfltEntidadImpartidora.NombreParametroFiltrado = "@RazonSocial"
        Me.uxfltEntidadImpartidora.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicionEntidad", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "21"))
        Me.uxfltEntidadImpartidora.ProcSelect = "up_cf_Entidades_Select"
        Me.uxfltEntidadImpartidora.Size = New System.Drawing.Size(433, 24)
        Me.uxfltEntidadImpartidora.TabIndex = 80
        Me.uxfltEntidadImpartidora.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltEntidadImpartidora.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nombre
        '
        'uxfltTipoModalidad
        '
        Me.uxfltTipoModalidad.AutoCargarDatos = True
        Me.uxfltTipoModalidad.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoModalidad.CheckBox.AutoSize = True
        Me.uxfltTipoModalidad.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoModalidad.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTipoModalidad.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTipoModalidad.CheckBox.Size = New System.Drawing.Size(74, 17)
        Me.uxfltTipoModalidad.CheckBox.TabIndex = 0
        Me.uxfltTipoModalidad.CheckBox.Text = "Modalidad"
        Me.uxfltTipoModalidad.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTipoModalidad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTipoModalidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTipoModalidad.Estilo = Recursos.FiltroBase.EstiloControl.Fila
        Me.uxfltTipoModalidad.Location = New System.Drawing.Point(9, 106)
        Me.uxfltTipoModalidad.MargenPanelControles = 15
        Me.uxfltTipoModalidad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTipoModalidad.MiembroMostrar = "Nombre"
        Me.uxfltTipoModalidad.MiembroValor = "IdTipo"
        Me.uxfltTipoModalidad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTipoModalidad.Name = "uxfltTipoModalidad"
        Me.uxfltTipoModalidad.NombreParametro = "@IdTipoModalidad"
        Me.uxfltTipoModalidad.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "30"))
        Me.uxfltTipoModalidad.ProcSelect = "up_cf_Tipos_Select"
        Me.uxfltTipoModalidad.Size = New System.Drawing.Size(284, 24)
        Me.uxfltTipoModalidad.TabIndex = 78
        Me.uxfltTipoModalidad.UsarComboEscribe = True
        '
        'uxfltMostrarEnServicioWeb
        '
        Me.uxfltMostrarEnServicioWeb.BackColor = System.Drawing.Color.Transparent
        Me.uxfltMostrarEnServicioWeb.CargarConSiNo = True
        Me.uxfltMostrarEnServicioWeb.CheckBox.AutoSize = True
        Me.uxfltMostrarEnServicioWeb.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltMostrarEnServicioWeb.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltMostrarEnServicioWeb.CheckBox.Name = "uxchkFiltro"
        Me.uxfltMostrarEnServicioWeb.CheckBox.Size = New System.Drawing.Size(140, 17)
        Me.uxfltMostrarEnServicioWeb.CheckBox.TabIndex = 0
        Me.uxfltMostrarEnServicioWeb.CheckBox.Text = "Mostrar en servicio web"
        Me.uxfltMostrarEnServicioWeb.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltMostrarEnServicioWeb.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltMostrarEnServicioWeb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltMostrarEnServicioWeb.Estilo = Recursos.FiltroBase.EstiloControl.Fila
        Me.uxfltMostrarEnServicioWeb.Location = New System.Drawing.Point(447, 51)
        Me.uxfltMostrarEnServicioWeb.MargenPanelControles = 28
        Me.uxfltMostrarEnServicioWeb.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltMostrarEnServicioWeb.MiembroMostrar = Nothing
        Me.uxfltMostrarEnServicioWeb.MiembroValor = Nothing
        Me.uxfltMostrarEnServicioWeb.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltMostrarEnServicioWeb.Name = "uxfltMostrarEnServicioWeb"
        Me.uxfltMostrarEnServicioWeb.NombreParametro = "@MostrarEnServicioWeb"
        Me.uxfltMostrarEnServicioWeb.ProcSelect = Nothing
        Me.uxfltMostrarEnServicioWeb.Size = New System.Drawing.Size(181, 24)
        Me.uxfltMostrarEnServicioWeb.TabIndex = 6
        '
        'uxComboBoxIHomologacionTelrivel
        '
        Me.uxComboBoxIHomologacionTelrivel.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow9.Nombre = "No"
        CustomTableRow9.Valor = 0
        CustomTableRow10.Nombre = "Sí"
        CustomTableRow10.Valor = 1
        Me.uxComboBoxIHomologacionTelrivel.CustomTable.Add(CustomTableRow9)
        Me.uxComboBoxIHomologacionTelrivel.CustomTable.Add(CustomTableRow10)
        Me.uxComboBoxIHomologacionTelrivel.DisplayMember = "Nombre"
        Me.uxComboBoxIHomologacionTelrivel.FormattingEnabled = True
        Me.uxComboBoxIHomologacionTelrivel.Location = New System.Drawing.Point(134, 75)
        Me.uxComboBoxIHomologacionTelrivel.MiembroMostrar = Nothing
        Me.uxComboBoxIHomologacionTelrivel.MiembroValor = Nothing
        Me.uxComboBoxIHomologacionTelrivel.Name = "uxComboBoxIHomologacionTelrivel"
        Me.uxComboBoxIHomologacionTelrivel.ProcSelect = Nothing
        Me.uxComboBoxIHomologacionTelrivel.Size = New System.Drawing.Size(121, 21)
        Me.uxComboBoxIHomologacionTelrivel.TabIndex = 5
        Me.uxComboBoxIHomologacionTelrivel.UsarCustomTable = True
        Me.uxComboBoxIHomologacionTelrivel.ValueMember = "Valor"
        Me.uxComboBoxIHomologacionTelrivel.Visible = False
        '
        'uxTextBoxCodigo
        '
        Me.uxTextBoxCodigo.Location = New System.Drawing.Point(134, 48)
        Me.uxTextBoxCodigo.MaxLength = 200
        Me.uxTextBoxCodigo.Name = "uxTextBoxCodigo"
        Me.uxTextBoxCodigo.Size = New System.Drawing.Size(293, 21)
        Me.uxTextBoxCodigo.TabIndex = 3
        Me.uxTextBoxCodigo.Visible = False
        '
        'uxCheckBoxCodigo
        '
        Me.uxCheckBoxCodigo.AutoSize = True
        Me.uxCheckBoxCodigo.Location = New System.Drawing.Point(9, 50)
        Me.uxCheckBoxCodigo.Name = "uxCheckBoxCodigo"
        Me.uxCheckBoxCodigo.Size = New System.Drawing.Size(59, 17)
        Me.uxCheckBoxCodigo.TabIndex = 2
        Me.uxCheckBoxCodigo.Text = "Código"
        Me.uxCheckBoxCodigo.UseVisualStyleBackColor = True
        '
        'uxButtonBuscar
        '
        Me.uxButtonBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxButtonBuscar.Location = New System.Drawing.Point(939, 78)
        Me.uxButtonBuscar.Name = "uxButtonBuscar"
        Me.uxButtonBuscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxButtonBuscar.Size = New System.Drawing.Size(60, 55)
        Me.uxButtonBuscar.TabIndex = 11
        Me.uxButtonBuscar.Tag = "Buscar"
        Me.uxButtonBuscar.Text = "Buscar"
        Me.uxButtonBuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxButtonBuscar.UseVisualStyleBackColor = True
        '
        'uxCheckBoxHomologacionTelrivel
        '
        Me.uxCheckBoxHomologacionTelrivel.AutoSize = True
        Me.uxCheckBoxHomologacionTelrivel.Location = New System.Drawing.Point(9, 80)
        Me.uxCheckBoxHomologacionTelrivel.Name = "uxCheckBoxHomologacionTelrivel"
        Me.uxCheckBoxHomologacionTelrivel.Size = New System.Drawing.Size(127, 17)
        Me.uxCheckBoxHomologacionTelrivel.TabIndex = 4
        Me.uxCheckBoxHomologacionTelrivel.Text = "Homologación Telrivel"
        Me.uxCheckBoxHomologacionTelrivel.UseVisualStyleBackColor = True
        '
        'uxDateTimePickerFechaHomologacionTelrivelHasta
        '
        Me.uxDateTimePickerFechaHomologacionTelrivelHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxDateTimePickerFechaHomologacionTelrivelHasta.Location = New System.Drawing.Point(701, 20)
        Me.uxDateTimePickerFechaHomologacionTelrivelHasta.Name = "uxDateTimePickerFechaHomologacionTelrivelHasta"
        Me.uxDateTimePickerFechaHomologacionTelrivelHasta.Size = New System.Drawing.Size(80, 21)
        Me.uxDateTimePickerFechaHomologacionTelrivelHasta.TabIndex = 10
        Me.uxDateTimePickerFechaHomologacionTelrivelHasta.Visible = False
        '
        'uxLabelFechaHasta
        '
        Me.uxLabelFechaHasta.AutoSize = True
        Me.uxLabelFechaHasta.Location = New System.Drawing.Point(664, 24)
        Me.uxLabelFechaHasta.Name = "uxLabelFechaHasta"
        Me.uxLabelFechaHasta.Size = New System.Drawing.Size(34, 13)
        Me.uxLabelFechaHasta.TabIndex = 9
        Me.uxLabelFechaHasta.Text = "hasta"
        Me.uxLabelFechaHasta.Visible = False
        '
        'uxDateTimePickerFechaHomologacionTelrivelDesde
        '
        Me.uxDateTimePickerFechaHomologacionTelrivelDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxDateTimePickerFechaHomologacionTelrivelDesde.Location = New System.Drawing.Point(583, 21)
        Me.uxDateTimePickerFechaHomologacionTelrivelDesde.Name = "uxDateTimePickerFechaHomologacionTelrivelDesde"
        Me.uxDateTimePickerFechaHomologacionTelrivelDesde.Size = New System.Drawing.Size(80, 21)
        Me.uxDateTimePickerFechaHomologacionTelrivelDesde.TabIndex = 8
        Me.uxDateTimePickerFechaHomologacionTelrivelDesde.Visible = False
        '
        'uxCheckBoxFechaHomologacionTelrivel
        '
        Me.uxCheckBoxFechaHomologacionTelrivel.Location = New System.Drawing.Point(447, 8)
        Me.uxCheckBoxFechaHomologacionTelrivel.Name = "uxCheckBoxFechaHomologacionTelrivel"
        Me.uxCheckBoxFechaHomologacionTelrivel.Size = New System.Drawing.Size(130, 51)
        Me.uxCheckBoxFechaHomologacionTelrivel.TabIndex = 7
        Me.uxCheckBoxFechaHomologacionTelrivel.Text = "Fecha homologación Telrivel de"
        Me.uxCheckBoxFechaHomologacionTelrivel.UseVisualStyleBackColor = True
        '
        'uxTextBoxNombre
        '
        Me.uxTextBoxNombre.Location = New System.Drawing.Point(134, 20)
        Me.uxTextBoxNombre.MaxLength = 200
        Me.uxTextBoxNombre.Name = "uxTextBoxNombre"
        Me.uxTextBoxNombre.Size = New System.Drawing.Size(293, 21)
        Me.uxTextBoxNombre.TabIndex = 1
        Me.uxTextBoxNombre.Visible = False
        '
        'uxCheckBoxNombre
        '
        Me.uxCheckBoxNombre.AutoSize = True
        Me.uxCheckBoxNombre.Location = New System.Drawing.Point(9, 22)
        Me.uxCheckBoxNombre.Name = "uxCheckBoxNombre"
        Me.uxCheckBoxNombre.Size = New System.Drawing.Size(63, 17)
        Me.uxCheckBoxNombre.TabIndex = 0
        Me.uxCheckBoxNombre.Text = "Nombre"
        Me.uxCheckBoxNombre.UseVisualStyleBackColor = True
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
        'uxColumnIdOcupacionProfesional
        '
        Me.uxColumnIdOcupacionProfesional.DataPropertyName = "IdOcupacionProfesional"
        Me.uxColumnIdOcupacionProfesional.HeaderText = "IdOcupacionProfesional"
        Me.uxColumnIdOcupacionProfesional.Name = "uxColumnIdOcupacionProfesional"
        Me.uxColumnIdOcupacionProfesional.ReadOnly = True
        Me.uxColumnIdOcupacionProfesional.Visible = False
        '
        'uxColumnNombreOcupacionEntidadImpartidora
        '
        Me.uxColumnNombreOcupacionEntidadImpartidora.DataPropertyName = "NombreOcupacionEntidadImpartidora"
        Me.uxColumnNombreOcupacionEntidadImpartidora.HeaderText = "NombreOcupacionEntidadImpartidora"
        Me.uxColumnNombreOcupacionEntidadImpartidora.Name = "uxColumnNombreOcupacionEntidadImpartidora"
        Me.uxColumnNombreOcupacionEntidadImpartidora.ReadOnly = True
        Me.uxColumnNombreOcupacionEntidadImpartidora.Visible = False
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.Width = 200
        '
        'uxColumnCodigo
        '
        Me.uxColumnCodigo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCodigo.DataPropertyName = "Codigo"
        Me.uxColumnCodigo.HeaderText = "Código"
        Me.uxColumnCodigo.Name = "uxColumnCodigo"
        Me.uxColumnCodigo.ReadOnly = True
        Me.uxColumnCodigo.Width = 90
        '
        'uxColumnModalidad
        '
        Me.uxColumnModalidad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnModalidad.DataPropertyName = "Modalidad"
        Me.uxColumnModalidad.HeaderText = "Modalidad"
        Me.uxColumnModalidad.Name = "uxColumnModalidad"
        Me.uxColumnModalidad.ReadOnly = True
        Me.uxColumnModalidad.Width = 90
        '
        'uxColumnCentroFormacion
        '
        Me.uxColumnCentroFormacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCentroFormacion.DataPropertyName = "RazonSocialEntidadImpartidora"
        Me.uxColumnCentroFormacion.HeaderText = "Centro formación"
        Me.uxColumnCentroFormacion.Name = "uxColumnCentroFormacion"
        Me.uxColumnCentroFormacion.ReadOnly = True
        Me.uxColumnCentroFormacion.Width = 150
        '
        'uxColumnDuracion
        '
        Me.uxColumnDuracion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDuracion.DataPropertyName = "Duracion"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "N0"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.uxColumnDuracion.DefaultCellStyle = DataGridViewCellStyle15
        Me.uxColumnDuracion.HeaderText = "Duración"
        Me.uxColumnDuracion.Name = "uxColumnDuracion"
        Me.uxColumnDuracion.ReadOnly = True
        Me.uxColumnDuracion.Width = 70
        '
        'uxColumnHorasPresenciales
        '
        Me.uxColumnHorasPresenciales.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnHorasPresenciales.DataPropertyName = "HorasPresenciales"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "N0"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.uxColumnHorasPresenciales.DefaultCellStyle = DataGridViewCellStyle12
        Me.uxColumnHorasPresenciales.HeaderText = "H. presenc."
        Me.uxColumnHorasPresenciales.Name = "uxColumnHorasPresenciales"
        Me.uxColumnHorasPresenciales.ReadOnly = True
        Me.uxColumnHorasPresenciales.Width = 70
        '
        'uxColumnHorasDistancia
        '
        Me.uxColumnHorasDistancia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnHorasDistancia.DataPropertyName = "HorasDistancia"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Format = "N0"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.uxColumnHorasDistancia.DefaultCellStyle = DataGridViewCellStyle13
        Me.uxColumnHorasDistancia.HeaderText = "H. dist."
        Me.uxColumnHorasDistancia.Name = "uxColumnHorasDistancia"
        Me.uxColumnHorasDistancia.ReadOnly = True
        Me.uxColumnHorasDistancia.Width = 70
        '
        'uxColumnHorasTeleformacion
        '
        Me.uxColumnHorasTeleformacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnHorasTeleformacion.DataPropertyName = "HorasTeleformacion"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "N0"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.uxColumnHorasTeleformacion.DefaultCellStyle = DataGridViewCellStyle14
        Me.uxColumnHorasTeleformacion.HeaderText = "H. telef."
        Me.uxColumnHorasTeleformacion.Name = "uxColumnHorasTeleformacion"
        Me.uxColumnHorasTeleformacion.ReadOnly = True
        Me.uxColumnHorasTeleformacion.Width = 70
        '
        'uxColumnHomologacionTelrivelDesc
        '
        Me.uxColumnHomologacionTelrivelDesc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnHomologacionTelrivelDesc.DataPropertyName = "HomologacionTelrivelDesc"
        Me.uxColumnHomologacionTelrivelDesc.HeaderText = "Hom. Telrivel"
        Me.uxColumnHomologacionTelrivelDesc.Name = "uxColumnHomologacionTelrivelDesc"
        Me.uxColumnHomologacionTelrivelDesc.ReadOnly = True
        Me.uxColumnHomologacionTelrivelDesc.Width = 70
        '
        'uxColumnFechaHomologacionTelrivel
        '
        Me.uxColumnFechaHomologacionTelrivel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaHomologacionTelrivel.DataPropertyName = "FechaHomologacionTelrivel"
        Me.uxColumnFechaHomologacionTelrivel.HeaderText = "F. Hom. Telrivel"
        Me.uxColumnFechaHomologacionTelrivel.Name = "uxColumnFechaHomologacionTelrivel"
        Me.uxColumnFechaHomologacionTelrivel.ReadOnly = True
        Me.uxColumnFechaHomologacionTelrivel.Width = 90
        '
        'uxColumnMostrarEnServicioWebTexto
        '
        Me.uxColumnMostrarEnServicioWebTexto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnMostrarEnServicioWebTexto.DataPropertyName = "MostrarEnServicioWebTexto"
        Me.uxColumnMostrarEnServicioWebTexto.HeaderText = "Mostrar en servicio web"
        Me.uxColumnMostrarEnServicioWebTexto.Name = "uxColumnMostrarEnServicioWebTexto"
        Me.uxColumnMostrarEnServicioWebTexto.ReadOnly = True
        Me.uxColumnMostrarEnServicioWebTexto.Width = 90
        '
        'uxColumnMostrarEnPaginaWeb
        '
        Me.uxColumnMostrarEnPaginaWeb.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnMostrarEnPaginaWeb.DataPropertyName = "MostrarEnPaginaWebTexto"
        Me.uxColumnMostrarEnPaginaWeb.HeaderText = "Mostrar en pág. web"
        Me.uxColumnMostrarEnPaginaWeb.Name = "uxColumnMostrarEnPaginaWeb"
        Me.uxColumnMostrarEnPaginaWeb.ReadOnly = True
        Me.uxColumnMostrarEnPaginaWeb.Width = 85
        '
        'uxColumnCodigoCertificadoCertificado
        '
        Me.uxColumnCodigoCertificadoCertificado.DataPropertyName = "CodigoCertificado"
        Me.uxColumnCodigoCertificadoCertificado.HeaderText = "Codigo C.P."
        Me.uxColumnCodigoCertificadoCertificado.MinimumWidth = 150
        Me.uxColumnCodigoCertificadoCertificado.Name = "uxColumnCodigoCertificadoCertificado"
        Me.uxColumnCodigoCertificadoCertificado.ReadOnly = True
        '
        'uxColumnNombreCertificado
        '
        Me.uxColumnNombreCertificado.DataPropertyName = "NombreCertificado"
        Me.uxColumnNombreCertificado.HeaderText = "Nombre C.P."
        Me.uxColumnNombreCertificado.MinimumWidth = 250
        Me.uxColumnNombreCertificado.Name = "uxColumnNombreCertificado"
        Me.uxColumnNombreCertificado.ReadOnly = True
        '
        'OcupacionesProfesionalesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridModoSeleccion = Me.uxDataGridView
        Me.GroupBoxFiltros = Me.uxGroupBoxFiltros
        Me.InformacionNotificaciones.CampoDescripcionRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdIdentidad = Nothing
        Me.InformacionNotificaciones.CampoIdRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdSociedad = Nothing
        Me.InformacionObservaciones.IconosLLamativos = False
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 768)
        Me.Name = "OcupacionesProfesionalesForm"
        Me.NombreId = "@IdOcupacionProfesional"
        Me.NombreIdRegistro = "IdOcupacionProfesional"
        Me.NombreMostrarModoSeleccion = "NombreOcupacionEntidadImpartidora"
        Me.NombreValorModoSeleccion = "IdOcupacionProfesional"
        Me.ProcDelete = "up_cf_OcupacionesProfesionales_Delete"
        Me.ProcInsert = "up_cf_OcupacionesProfesionales_Insert"
        Me.ProcSelect = "up_cf_OcupacionesProfesionales_Select"
        Me.ProcUpdate = "up_cf_OcupacionesProfesionales_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Grupos16"
        Me.Text = "Ocupaciones profesionales"
        Me.ToolStripContainer = Me.uxToolStripContainer
        Me.uxToolStripContainer.BottomToolStripPanel.ResumeLayout(False)
        Me.uxToolStripContainer.BottomToolStripPanel.PerformLayout()
        Me.uxToolStripContainer.ContentPanel.ResumeLayout(False)
        Me.uxToolStripContainer.TopToolStripPanel.ResumeLayout(False)
        Me.uxToolStripContainer.TopToolStripPanel.PerformLayout()
        Me.uxToolStripContainer.ResumeLayout(False)
        Me.uxToolStripContainer.PerformLayout()
        Me.uxStatusStrip.ResumeLayout(False)
        Me.uxStatusStrip.PerformLayout()
        CType(Me.uxDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxGroupBoxFiltros.ResumeLayout(False)
        Me.uxGroupBoxFiltros.PerformLayout()
        Me.uxToolStripGeneral.ResumeLayout(False)
        Me.uxToolStripGeneral.PerformLayout()
        Me.uxToolStripDatos.ResumeLayout(False)
        Me.uxToolStripDatos.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxToolStripContainer As System.Windows.Forms.ToolStripContainer
    Friend WithEvents uxStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents uxToolStripStatusLabelFiltro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripStatusLabelRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents uxDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents uxGroupBoxFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents uxCheckBoxHomologacionTelrivel As System.Windows.Forms.CheckBox
    Friend WithEvents uxDateTimePickerFechaHomologacionTelrivelHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxLabelFechaHasta As System.Windows.Forms.Label
    Friend WithEvents uxDateTimePickerFechaHomologacionTelrivelDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxCheckBoxFechaHomologacionTelrivel As System.Windows.Forms.CheckBox
    Friend WithEvents uxTextBoxNombre As System.Windows.Forms.TextBox
    Friend WithEvents uxCheckBoxNombre As System.Windows.Forms.CheckBox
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
    Friend WithEvents uxButtonBuscar As System.Windows.Forms.Button
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxTextBoxCodigo As System.Windows.Forms.TextBox
    Friend WithEvents uxCheckBoxCodigo As System.Windows.Forms.CheckBox
    Friend WithEvents uxComboBoxIHomologacionTelrivel As Recursos.ComboBoxI
    Friend WithEvents uxfltMostrarEnServicioWeb As Recursos.FiltroCombo
    Friend WithEvents uxfltMostrarPaginaWeb As Recursos.FiltroCombo
    Friend WithEvents uxfltEntidadImpartidora As Recursos.FiltroBuscar
    Friend WithEvents uxfltTipoModalidad As Recursos.FiltroCombo
    Friend WithEvents uxfltTieneCP As Recursos.FiltroCombo
    Friend WithEvents uxfltNombreCP As Recursos.FiltroText
    Friend WithEvents uxColumnIdOcupacionProfesional As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreOcupacionEntidadImpartidora As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnModalidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCentroFormacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDuracion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHorasPresenciales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHorasDistancia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHorasTeleformacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHomologacionTelrivelDesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaHomologacionTelrivel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnMostrarEnServicioWebTexto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnMostrarEnPaginaWeb As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigoCertificadoCertificado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreCertificado As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
