<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MatrizArchivosForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MatrizArchivosForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer()
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.uxgrd = New System.Windows.Forms.DataGridView()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox()
        Me.uxfltTipoPropietario = New Recursos.FiltroCombo()
        Me.uxfltPropietario = New Recursos.FiltroBuscar()
        Me.uxfltNombre = New Recursos.FiltroText()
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
        Me.uxToolStripIntegrantes = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonAnadirIntegrantes = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonVerEstadoDocumentacion = New System.Windows.Forms.ToolStripButton()
        Me.uxfltActivo = New Recursos.FiltroCombo()
        Me.uxColumnIdMatrizArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIntegrantes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNumeroArchivos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnActivo = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFiltros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.uxToolStripIntegrantes.SuspendLayout()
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
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripIntegrantes)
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdMatrizArchivo, Me.uxColumnNombre, Me.uxColumnTipoPropietario, Me.uxColumnIntegrantes, Me.uxColumnNumeroArchivos, Me.uxColumnActivo})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 148)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 528)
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(186, 230)
        '
        'uxgbxFiltros
        '
        Me.uxgbxFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.uxgbxFiltros.Controls.Add(Me.uxfltActivo)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTipoPropietario)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPropietario)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNombre)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 139)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltTipoPropietario
        '
        Me.uxfltTipoPropietario.AutoCargarDatos = True
        Me.uxfltTipoPropietario.BackColor = System.Drawing.Color.Transparent
        '
        'uxfltTipoPropietario.CheckBox
        '
        Me.uxfltTipoPropietario.CheckBox.AutoSize = True
        Me.uxfltTipoPropietario.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoPropietario.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTipoPropietario.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTipoPropietario.CheckBox.Size = New System.Drawing.Size(115, 17)
        Me.uxfltTipoPropietario.CheckBox.TabIndex = 0
        Me.uxfltTipoPropietario.CheckBox.Text = "Pertenece al menú"
        Me.uxfltTipoPropietario.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTipoPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTipoPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTipoPropietario.Estilo = Recursos.FiltroBase.EstiloControl.Text
        Me.uxfltTipoPropietario.Location = New System.Drawing.Point(7, 41)
        Me.uxfltTipoPropietario.MargenPanelControles = 15
        Me.uxfltTipoPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTipoPropietario.MiembroMostrar = "Nombre"
        Me.uxfltTipoPropietario.MiembroValor = "IdTipoPropietario"
        Me.uxfltTipoPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTipoPropietario.Name = "uxfltTipoPropietario"
        Me.uxfltTipoPropietario.NombreParametro = "@IdTipoPropietario"
        Me.uxfltTipoPropietario.ProcSelect = "up_TiposPropietarios_Select"
        Me.uxfltTipoPropietario.Size = New System.Drawing.Size(397, 24)
        Me.uxfltTipoPropietario.TabIndex = 1
        '
        'uxfltPropietario
        '
        Me.uxfltPropietario.AnchoListBox = 0
        Me.uxfltPropietario.AutoCargarDatos = True
        Me.uxfltPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario.Buscador = True
        Me.uxfltPropietario.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.Buscando
        Me.uxfltPropietario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        '
        'uxfltPropietario.CheckBox
        '
        Me.uxfltPropietario.CheckBox.AutoSize = True
        Me.uxfltPropietario.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPropietario.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPropietario.CheckBox.Size = New System.Drawing.Size(126, 17)
        Me.uxfltPropietario.CheckBox.TabIndex = 0
        Me.uxfltPropietario.CheckBox.Text = "Pertenece al registro"
        Me.uxfltPropietario.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPropietario.ControlEnlazado = Nothing
        Me.uxfltPropietario.DataTable = Nothing
        Me.uxfltPropietario.Enabled = False
        Me.uxfltPropietario.Estilo = Recursos.FiltroBase.EstiloControl.Text
        Me.uxfltPropietario.IgnorarAcentos = False
        Me.uxfltPropietario.LanzarClickBotonF4 = False
        Me.uxfltPropietario.Location = New System.Drawing.Point(7, 65)
        Me.uxfltPropietario.MargenPanelControles = 15
        Me.uxfltPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPropietario.MiembroFiltrar = Nothing
        Me.uxfltPropietario.MiembroMostrar = "ApellidosNombre"
        Me.uxfltPropietario.MiembroValor = "Id"
        Me.uxfltPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPropietario.Name = "uxfltPropietario"
        Me.uxfltPropietario.NombreParametro = "@IdPropietario"
        Me.uxfltPropietario.NombreParametroFiltrado = "@ApellidosNombre"
        Me.uxfltPropietario.ProcSelect = "up_fx_Autores_Select"
        Me.uxfltPropietario.Size = New System.Drawing.Size(397, 24)
        Me.uxfltPropietario.TabIndex = 2
        Me.uxfltPropietario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltPropietario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxfltNombre
        '
        Me.uxfltNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        '
        'uxfltNombre.CheckBox
        '
        Me.uxfltNombre.CheckBox.AutoSize = True
        Me.uxfltNombre.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombre.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNombre.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNombre.CheckBox.Size = New System.Drawing.Size(63, 17)
        Me.uxfltNombre.CheckBox.TabIndex = 0
        Me.uxfltNombre.CheckBox.Text = "Nombre"
        Me.uxfltNombre.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNombre.Estilo = Recursos.FiltroBase.EstiloControl.Text
        Me.uxfltNombre.Location = New System.Drawing.Point(7, 17)
        Me.uxfltNombre.MargenPanelControles = -40
        Me.uxfltNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNombre.Name = "uxfltNombre"
        Me.uxfltNombre.NombreParametro = "@Nombre"
        Me.uxfltNombre.Size = New System.Drawing.Size(463, 24)
        Me.uxfltNombre.TabIndex = 0
        Me.uxfltNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNombre.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contiene
        Me.uxfltNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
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
        'uxToolStripIntegrantes
        '
        Me.uxToolStripIntegrantes.BackgroundImage = CType(resources.GetObject("uxToolStripIntegrantes.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripIntegrantes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripIntegrantes.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripIntegrantes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripIntegrantes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonAnadirIntegrantes, Me.uxToolStripButtonVerEstadoDocumentacion})
        Me.uxToolStripIntegrantes.Location = New System.Drawing.Point(203, 0)
        Me.uxToolStripIntegrantes.Name = "uxToolStripIntegrantes"
        Me.uxToolStripIntegrantes.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripIntegrantes.Size = New System.Drawing.Size(51, 27)
        Me.uxToolStripIntegrantes.TabIndex = 2
        Me.uxToolStripIntegrantes.Text = "Integrantes"
        '
        'uxToolStripButtonAnadirIntegrantes
        '
        Me.uxToolStripButtonAnadirIntegrantes.AutoSize = False
        Me.uxToolStripButtonAnadirIntegrantes.AutoToolTip = False
        Me.uxToolStripButtonAnadirIntegrantes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonAnadirIntegrantes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonAnadirIntegrantes.Name = "uxToolStripButtonAnadirIntegrantes"
        Me.uxToolStripButtonAnadirIntegrantes.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonAnadirIntegrantes.Text = "Grupos16"
        Me.uxToolStripButtonAnadirIntegrantes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonAnadirIntegrantes.ToolTipText = "Añadir integrantes"
        '
        'uxToolStripButtonVerEstadoDocumentacion
        '
        Me.uxToolStripButtonVerEstadoDocumentacion.AutoSize = False
        Me.uxToolStripButtonVerEstadoDocumentacion.AutoToolTip = False
        Me.uxToolStripButtonVerEstadoDocumentacion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVerEstadoDocumentacion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVerEstadoDocumentacion.Name = "uxToolStripButtonVerEstadoDocumentacion"
        Me.uxToolStripButtonVerEstadoDocumentacion.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonVerEstadoDocumentacion.Text = "CarpetaRoja16"
        Me.uxToolStripButtonVerEstadoDocumentacion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonVerEstadoDocumentacion.ToolTipText = "Ver estado documentación"
        '
        'uxfltActivo
        '
        Me.uxfltActivo.BackColor = System.Drawing.Color.Transparent
        Me.uxfltActivo.CargarConSiNo = True
        '
        'uxfltActivo.CheckBox
        '
        Me.uxfltActivo.CheckBox.AutoSize = True
        Me.uxfltActivo.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltActivo.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltActivo.CheckBox.Name = "uxchkFiltro"
        Me.uxfltActivo.CheckBox.Size = New System.Drawing.Size(56, 17)
        Me.uxfltActivo.CheckBox.TabIndex = 0
        Me.uxfltActivo.CheckBox.Text = "Activo"
        Me.uxfltActivo.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltActivo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltActivo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltActivo.Estilo = Recursos.FiltroBase.EstiloControl.Text
        Me.uxfltActivo.Location = New System.Drawing.Point(7, 89)
        Me.uxfltActivo.MargenPanelControles = 0
        Me.uxfltActivo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltActivo.MiembroMostrar = Nothing
        Me.uxfltActivo.MiembroValor = Nothing
        Me.uxfltActivo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltActivo.Name = "uxfltActivo"
        Me.uxfltActivo.NombreParametro = "@Activo"
        Me.uxfltActivo.ProcSelect = Nothing
        Me.uxfltActivo.Size = New System.Drawing.Size(250, 24)
        Me.uxfltActivo.TabIndex = 4
        '
        'uxColumnIdMatrizArchivo
        '
        Me.uxColumnIdMatrizArchivo.DataPropertyName = "IdMatrizArchivo"
        Me.uxColumnIdMatrizArchivo.HeaderText = "IdMatrizArchivo"
        Me.uxColumnIdMatrizArchivo.Name = "uxColumnIdMatrizArchivo"
        Me.uxColumnIdMatrizArchivo.ReadOnly = True
        Me.uxColumnIdMatrizArchivo.Visible = False
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnNombre.Width = 200
        '
        'uxColumnTipoPropietario
        '
        Me.uxColumnTipoPropietario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoPropietario.DataPropertyName = "TipoPropietario"
        Me.uxColumnTipoPropietario.HeaderText = "Asociado a"
        Me.uxColumnTipoPropietario.Name = "uxColumnTipoPropietario"
        Me.uxColumnTipoPropietario.ReadOnly = True
        Me.uxColumnTipoPropietario.Width = 200
        '
        'uxColumnIntegrantes
        '
        Me.uxColumnIntegrantes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIntegrantes.DataPropertyName = "Integrantes"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnIntegrantes.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnIntegrantes.HeaderText = "Integrantes"
        Me.uxColumnIntegrantes.Name = "uxColumnIntegrantes"
        Me.uxColumnIntegrantes.ReadOnly = True
        '
        'uxColumnNumeroArchivos
        '
        Me.uxColumnNumeroArchivos.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNumeroArchivos.DataPropertyName = "ContadorTipoArchivos"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnNumeroArchivos.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnNumeroArchivos.HeaderText = "N. archivos"
        Me.uxColumnNumeroArchivos.Name = "uxColumnNumeroArchivos"
        Me.uxColumnNumeroArchivos.ReadOnly = True
        '
        'uxColumnActivo
        '
        Me.uxColumnActivo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnActivo.DataPropertyName = "Activo"
        Me.uxColumnActivo.HeaderText = "Activo"
        Me.uxColumnActivo.Name = "uxColumnActivo"
        Me.uxColumnActivo.ReadOnly = True
        Me.uxColumnActivo.ThreeState = True
        Me.uxColumnActivo.Width = 45
        '
        'MatrizArchivosForm
        '
        Me.Alto = 300
        Me.AltoGrid = 528
        Me.Ancho = 300
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridPrincipal = Me.uxgrd
        Me.GroupBoxFiltros = Me.uxgbxFiltros
        Me.InformacionNotificaciones.CampoDescripcionRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdIdentidad = Nothing
        Me.InformacionNotificaciones.CampoIdRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdSociedad = Nothing
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "MatrizArchivosForm"
        Me.NombreId = "@IdMatrizArchivo"
        Me.NombreIdRegistro = "IdMatrizArchivo"
        Me.NombreMostrarModoSeleccion = "Nombre"
        Me.NombreValorModoSeleccion = "IdMatrizArchivo"
        Me.Posicion = New System.Drawing.Point(15, 15)
        Me.ProcDelete = "up_MatrizArchivos_Delete"
        Me.ProcInsert = "up_MatrizArchivos_Insert"
        Me.ProcSelect = "up_MatrizArchivos_Select"
        Me.ProcUpdate = "up_MatrizArchivos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Albaran16"
        Me.Text = "Matriz de archivos"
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
        Me.uxToolStripIntegrantes.ResumeLayout(False)
        Me.uxToolStripIntegrantes.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents uxStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents uxToolStripStatusLabelFiltro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripStatusLabelRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents uxfltNombre As Recursos.FiltroText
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
    Friend WithEvents uxfltTipoPropietario As Recursos.FiltroCombo
    Friend WithEvents uxfltPropietario As Recursos.FiltroBuscar
    Friend WithEvents uxToolStripIntegrantes As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonAnadirIntegrantes As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonVerEstadoDocumentacion As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxfltActivo As Recursos.FiltroCombo
    Friend WithEvents uxColumnIdMatrizArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIntegrantes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroArchivos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnActivo As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
