<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CodigosPostalesForm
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CodigosPostalesForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltPais = New Recursos.FiltroBuscar
        Me.uxfltComunidad = New Recursos.FiltroBuscar
        Me.uxfltProvincia = New Recursos.FiltroBuscar
        Me.uxfltCodigo = New Recursos.FiltroText
        Me.uxfltLocalidad = New Recursos.FiltroBuscar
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
        Me.uxColumnIdCodigoPostal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCodigo = New System.Windows.Forms.DataGridViewLinkColumn
        Me.uxColumnLocalidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnProvincia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnComunidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPais = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.uxgrd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdCodigoPostal, Me.uxColumnCodigo, Me.uxColumnLocalidad, Me.uxColumnProvincia, Me.uxColumnComunidad, Me.uxColumnPais})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 99)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 579)
        Me.uxgrd.TabIndex = 9
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Nothing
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
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPais)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltComunidad)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltProvincia)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCodigo)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltLocalidad)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 90)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltPais
        '
        Me.uxfltPais.AnchoListBox = 0
        Me.uxfltPais.AutoCargarDatos = True
        Me.uxfltPais.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPais.Buscador = True
        Me.uxfltPais.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.soloCarga
        Me.uxfltPais.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        '
        'uxfltPais.CheckBox
        '
        Me.uxfltPais.CheckBox.AutoSize = True
        Me.uxfltPais.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPais.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPais.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPais.CheckBox.Size = New System.Drawing.Size(45, 17)
        Me.uxfltPais.CheckBox.TabIndex = 0
        Me.uxfltPais.CheckBox.Text = "País"
        Me.uxfltPais.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPais.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPais.ControlEnlazado = Nothing
        Me.uxfltPais.DataTable = Nothing
        Me.uxfltPais.EscrituraLibre = True
        Me.uxfltPais.Estilo = Recursos.FiltroBase.EstiloControl.FiltroYDato
        Me.uxfltPais.IgnorarAcentos = False
        Me.uxfltPais.LanzarClickBotonF4 = False
        Me.uxfltPais.Location = New System.Drawing.Point(490, 14)
        Me.uxfltPais.MargenPanelControles = 20
        Me.uxfltPais.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPais.MiembroFiltrar = Nothing
        Me.uxfltPais.MiembroMostrar = "Nombre"
        Me.uxfltPais.MiembroValor = "IdPais"
        Me.uxfltPais.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPais.Name = "uxfltPais"
        Me.uxfltPais.NombreParametro = "@IdPais"
        Me.uxfltPais.NombreParametroFiltrado = "@Nombre"
        Me.uxfltPais.ProcSelect = "up_Paises_Select"
        Me.uxfltPais.Size = New System.Drawing.Size(433, 24)
        Me.uxfltPais.TabIndex = 3
        Me.uxfltPais.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltPais.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TEXTO
        '
        'uxfltComunidad
        '
        Me.uxfltComunidad.AnchoListBox = 0
        Me.uxfltComunidad.AutoCargarDatos = True
        Me.uxfltComunidad.BackColor = System.Drawing.Color.Transparent
        Me.uxfltComunidad.Buscador = True
        Me.uxfltComunidad.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.soloCarga
        Me.uxfltComunidad.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        '
        'uxfltComunidad.CheckBox
        '
        Me.uxfltComunidad.CheckBox.AutoSize = True
        Me.uxfltComunidad.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltComunidad.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltComunidad.CheckBox.Name = "uxchkFiltro"
        Me.uxfltComunidad.CheckBox.Size = New System.Drawing.Size(130, 17)
        Me.uxfltComunidad.CheckBox.TabIndex = 0
        Me.uxfltComunidad.CheckBox.Text = "Comunidad autónoma"
        Me.uxfltComunidad.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltComunidad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltComunidad.ControlEnlazado = Nothing
        Me.uxfltComunidad.DataTable = Nothing
        Me.uxfltComunidad.EscrituraLibre = True
        Me.uxfltComunidad.Estilo = Recursos.FiltroBase.EstiloControl.FiltroYDato
        Me.uxfltComunidad.IgnorarAcentos = False
        Me.uxfltComunidad.LanzarClickBotonF4 = False
        Me.uxfltComunidad.Location = New System.Drawing.Point(490, 37)
        Me.uxfltComunidad.MargenPanelControles = 20
        Me.uxfltComunidad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltComunidad.MiembroFiltrar = Nothing
        Me.uxfltComunidad.MiembroMostrar = "Nombre"
        Me.uxfltComunidad.MiembroValor = "IdComunidad"
        Me.uxfltComunidad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltComunidad.Name = "uxfltComunidad"
        Me.uxfltComunidad.NombreParametro = "@IdComunidad"
        Me.uxfltComunidad.NombreParametroFiltrado = "@Nombre"
        Me.uxfltComunidad.ProcSelect = "up_Comunidades_Select"
        Me.uxfltComunidad.Size = New System.Drawing.Size(433, 24)
        Me.uxfltComunidad.TabIndex = 4
        Me.uxfltComunidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltComunidad.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TEXTO
        '
        'uxfltProvincia
        '
        Me.uxfltProvincia.AnchoListBox = 0
        Me.uxfltProvincia.AutoCargarDatos = True
        Me.uxfltProvincia.BackColor = System.Drawing.Color.Transparent
        Me.uxfltProvincia.Buscador = True
        Me.uxfltProvincia.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.soloCarga
        Me.uxfltProvincia.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        '
        'uxfltProvincia.CheckBox
        '
        Me.uxfltProvincia.CheckBox.AutoSize = True
        Me.uxfltProvincia.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltProvincia.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltProvincia.CheckBox.Name = "uxchkFiltro"
        Me.uxfltProvincia.CheckBox.Size = New System.Drawing.Size(69, 17)
        Me.uxfltProvincia.CheckBox.TabIndex = 0
        Me.uxfltProvincia.CheckBox.Text = "Provincia"
        Me.uxfltProvincia.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltProvincia.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltProvincia.ControlEnlazado = Nothing
        Me.uxfltProvincia.DataTable = Nothing
        Me.uxfltProvincia.Estilo = Recursos.FiltroBase.EstiloControl.FiltroYDato
        Me.uxfltProvincia.IgnorarAcentos = False
        Me.uxfltProvincia.LanzarClickBotonF4 = False
        Me.uxfltProvincia.Location = New System.Drawing.Point(16, 62)
        Me.uxfltProvincia.MargenPanelControles = -30
        Me.uxfltProvincia.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltProvincia.MiembroFiltrar = Nothing
        Me.uxfltProvincia.MiembroMostrar = "Nombre"
        Me.uxfltProvincia.MiembroValor = "IdProvincia"
        Me.uxfltProvincia.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltProvincia.Name = "uxfltProvincia"
        Me.uxfltProvincia.NombreParametro = "@IdProvincia"
        Me.uxfltProvincia.NombreParametroFiltrado = "@Nombre"
        Me.uxfltProvincia.ProcSelect = "up_Provincias_Select"
        Me.uxfltProvincia.Size = New System.Drawing.Size(452, 24)
        Me.uxfltProvincia.TabIndex = 2
        Me.uxfltProvincia.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltProvincia.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TEXTO
        '
        'uxfltCodigo
        '
        Me.uxfltCodigo.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        '
        'uxfltCodigo.CheckBox
        '
        Me.uxfltCodigo.CheckBox.AutoSize = True
        Me.uxfltCodigo.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCodigo.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCodigo.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCodigo.CheckBox.Size = New System.Drawing.Size(69, 17)
        Me.uxfltCodigo.CheckBox.TabIndex = 0
        Me.uxfltCodigo.CheckBox.Text = "C. postal"
        Me.uxfltCodigo.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCodigo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCodigo.Estilo = Recursos.FiltroBase.EstiloControl.FiltroYDato
        Me.uxfltCodigo.Location = New System.Drawing.Point(16, 14)
        Me.uxfltCodigo.MargenPanelControles = -30
        Me.uxfltCodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCodigo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCodigo.Name = "uxfltCodigo"
        Me.uxfltCodigo.NombreParametro = "@Codigo"
        Me.uxfltCodigo.Size = New System.Drawing.Size(452, 24)
        Me.uxfltCodigo.TabIndex = 0
        Me.uxfltCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCodigo.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.PorComienzo
        Me.uxfltCodigo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TEXTO
        '
        'uxfltLocalidad
        '
        Me.uxfltLocalidad.AnchoListBox = 0
        Me.uxfltLocalidad.AutoCargarDatos = True
        Me.uxfltLocalidad.BackColor = System.Drawing.Color.Transparent
        Me.uxfltLocalidad.Buscador = True
        Me.uxfltLocalidad.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.soloCarga
        Me.uxfltLocalidad.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        '
        'uxfltLocalidad.CheckBox
        '
        Me.uxfltLocalidad.CheckBox.AutoSize = True
        Me.uxfltLocalidad.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltLocalidad.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltLocalidad.CheckBox.Name = "uxchkFiltro"
        Me.uxfltLocalidad.CheckBox.Size = New System.Drawing.Size(70, 17)
        Me.uxfltLocalidad.CheckBox.TabIndex = 0
        Me.uxfltLocalidad.CheckBox.Text = "Localidad"
        Me.uxfltLocalidad.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltLocalidad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltLocalidad.ControlEnlazado = Nothing
        Me.uxfltLocalidad.DataTable = Nothing
        Me.uxfltLocalidad.Estilo = Recursos.FiltroBase.EstiloControl.FiltroYDato
        Me.uxfltLocalidad.IgnorarAcentos = False
        Me.uxfltLocalidad.LanzarClickBotonF4 = False
        Me.uxfltLocalidad.Location = New System.Drawing.Point(16, 38)
        Me.uxfltLocalidad.MargenPanelControles = -30
        Me.uxfltLocalidad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltLocalidad.MiembroFiltrar = Nothing
        Me.uxfltLocalidad.MiembroMostrar = "Nombre"
        Me.uxfltLocalidad.MiembroValor = "IdLocalidad"
        Me.uxfltLocalidad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltLocalidad.Name = "uxfltLocalidad"
        Me.uxfltLocalidad.NombreParametro = "@IdLocalidad"
        Me.uxfltLocalidad.NombreParametroFiltrado = "@Nombre"
        Me.uxfltLocalidad.ProcSelect = "up_Localidades_Select"
        Me.uxfltLocalidad.Size = New System.Drawing.Size(452, 24)
        Me.uxfltLocalidad.TabIndex = 1
        Me.uxfltLocalidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltLocalidad.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TEXTO
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 29)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscar.TabIndex = 5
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
        'uxColumnIdCodigoPostal
        '
        Me.uxColumnIdCodigoPostal.DataPropertyName = "IdCodigoPostal"
        Me.uxColumnIdCodigoPostal.HeaderText = "IdCodigoPostal"
        Me.uxColumnIdCodigoPostal.Name = "uxColumnIdCodigoPostal"
        Me.uxColumnIdCodigoPostal.ReadOnly = True
        Me.uxColumnIdCodigoPostal.Visible = False
        '
        'uxColumnCodigo
        '
        Me.uxColumnCodigo.ActiveLinkColor = System.Drawing.Color.Blue
        Me.uxColumnCodigo.DataPropertyName = "Codigo"
        Me.uxColumnCodigo.FillWeight = 228.4264!
        Me.uxColumnCodigo.HeaderText = "Código postal"
        Me.uxColumnCodigo.Name = "uxColumnCodigo"
        Me.uxColumnCodigo.ReadOnly = True
        Me.uxColumnCodigo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnCodigo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxColumnCodigo.VisitedLinkColor = System.Drawing.Color.Blue
        Me.uxColumnCodigo.Width = 120
        '
        'uxColumnLocalidad
        '
        Me.uxColumnLocalidad.DataPropertyName = "NombreLocalidad"
        Me.uxColumnLocalidad.HeaderText = "Localidad"
        Me.uxColumnLocalidad.Name = "uxColumnLocalidad"
        Me.uxColumnLocalidad.ReadOnly = True
        Me.uxColumnLocalidad.Width = 250
        '
        'uxColumnProvincia
        '
        Me.uxColumnProvincia.DataPropertyName = "NombreProvincia"
        Me.uxColumnProvincia.FillWeight = 31.65337!
        Me.uxColumnProvincia.HeaderText = "Provincia"
        Me.uxColumnProvincia.Name = "uxColumnProvincia"
        Me.uxColumnProvincia.ReadOnly = True
        Me.uxColumnProvincia.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnProvincia.Width = 200
        '
        'uxColumnComunidad
        '
        Me.uxColumnComunidad.DataPropertyName = "NombreComunidad"
        Me.uxColumnComunidad.FillWeight = 63.30674!
        Me.uxColumnComunidad.HeaderText = "Comunidad"
        Me.uxColumnComunidad.Name = "uxColumnComunidad"
        Me.uxColumnComunidad.ReadOnly = True
        Me.uxColumnComunidad.Width = 200
        '
        'uxColumnPais
        '
        Me.uxColumnPais.DataPropertyName = "NombrePais"
        Me.uxColumnPais.FillWeight = 63.30674!
        Me.uxColumnPais.HeaderText = "País"
        Me.uxColumnPais.Name = "uxColumnPais"
        Me.uxColumnPais.ReadOnly = True
        Me.uxColumnPais.Width = 200
        '
        'CodigosPostalesForm
        '
        Me.Alto = 300
        Me.Ancho = 300
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridModoSeleccion = Me.uxgrd
        Me.GroupBoxFiltros = Me.uxgbxFiltros
        Me.InformacionNotificaciones.CampoDescripcionRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdIdentidad = Nothing
        Me.InformacionNotificaciones.CampoIdRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdSociedad = Nothing
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "CodigosPostalesForm"
        Me.NombreId = "@IdCodigoPostal"
        Me.NombreIdRegistro = "IdCodigoPostal"
        Me.NombreMostrarModoSeleccion = "Codigo"
        Me.NombreValorModoSeleccion = "IdCodigoPostal"
        Me.Posicion = New System.Drawing.Point(15, 15)
        Me.ProcDelete = "up_CodigosPostales_Delete"
        Me.ProcInsert = "up_CodigosPostales_Insert"
        Me.ProcSelect = "up_CodigosPostales_Select"
        Me.ProcUpdate = "up_CodigosPostales_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Lugar16"
        Me.Text = "Códigos postales"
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
    Friend WithEvents uxToolStripContainer As System.Windows.Forms.ToolStripContainer
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Protected WithEvents uxgbxFiltros As System.Windows.Forms.GroupBox
    Protected WithEvents uxbtnBuscar As System.Windows.Forms.Button
    Protected WithEvents uxfltCodigo As Recursos.FiltroText
    Protected WithEvents uxfltLocalidad As Recursos.FiltroBuscar
    Protected WithEvents uxgrd As System.Windows.Forms.DataGridView
    Protected WithEvents uxfltProvincia As Recursos.FiltroBuscar
    Protected WithEvents uxfltPais As Recursos.FiltroBuscar
    Protected WithEvents uxfltComunidad As Recursos.FiltroBuscar
    Friend WithEvents uxColumnIdCodigoPostal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigo As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents uxColumnLocalidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnProvincia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnComunidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPais As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
