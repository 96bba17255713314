<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CentrosTrabajoForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CentrosTrabajoForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltPropietario = New Recursos.FiltroBuscar
        Me.uxfltTipoPropietario = New Recursos.FiltroCombo
        Me.uxfltCodigoPostal = New Recursos.FiltroText
        Me.uxfltProvincia = New Recursos.FiltroCombo
        Me.uxfltPais = New Recursos.FiltroCombo
        Me.uxfltPoblacion = New Recursos.FiltroText
        Me.uxfltNombre = New Recursos.FiltroText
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
        Me.uxToolStripButtonAsignarPropietario = New System.Windows.Forms.ToolStripButton
        Me.uxColumnIdCentroTrabajo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPais = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDireccion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnProvincia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPoblacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTelefono = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEmail = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPersonaContacto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnObservaciones = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdCentroTrabajo, Me.uxColumnIdPropietario, Me.uxColumnNombre, Me.uxColumnPropietario, Me.uxColumnPais, Me.uxColumnDireccion, Me.uxColumnProvincia, Me.uxColumnPoblacion, Me.uxColumnCP, Me.uxColumnTelefono, Me.uxColumnFax, Me.uxColumnEmail, Me.uxColumnPersonaContacto, Me.uxColumnObservaciones})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 130)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 546)
        Me.uxgrd.TabIndex = 1
        '
        'uxMenuGrid
        '
        CType(Me.uxMenuGrid, System.Windows.Forms.ToolStrip).AllowMerge = False
        Me.uxMenuGrid.DataTableTodo = Nothing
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
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPropietario)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTipoPropietario)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCodigoPostal)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltProvincia)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPais)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPoblacion)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNombre)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 121)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltPropietario
        '
        Me.uxfltPropietario.AnchoListBox = 0
        Me.uxfltPropietario.AutoCargarDatos = True
        Me.uxfltPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario.Buscador = True
        Me.uxfltPropietario.Caracteres = 2
        Me.uxfltPropietario.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.Bajo_demanda
        Me.uxfltPropietario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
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
        Me.uxfltPropietario.Estilo = Recursos.FiltroBase.EstiloControl.TodosControles
        Me.uxfltPropietario.IgnorarAcentos = False
        Me.uxfltPropietario.LanzarClickBotonF4 = False
        Me.uxfltPropietario.Location = New System.Drawing.Point(16, 44)
        Me.uxfltPropietario.MargenPanelControles = 20
        Me.uxfltPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPropietario.MiembroFiltrar = Nothing
        Me.uxfltPropietario.MiembroMostrar = Nothing
        Me.uxfltPropietario.MiembroValor = Nothing
        Me.uxfltPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPropietario.Name = "uxfltPropietario"
        Me.uxfltPropietario.NombreParametro = "@IdPropietario"
        Me.uxfltPropietario.NombreParametroFiltrado = Nothing
        Me.uxfltPropietario.ProcSelect = Nothing
        Me.uxfltPropietario.Size = New System.Drawing.Size(499, 24)
        Me.uxfltPropietario.TabIndex = 13
        Me.uxfltPropietario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltPropietario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxfltTipoPropietario
        '
        Me.uxfltTipoPropietario.AutoCargarDatos = True
        Me.uxfltTipoPropietario.BackColor = System.Drawing.Color.Transparent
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
        Me.uxfltTipoPropietario.Estilo = Recursos.FiltroBase.EstiloControl.TodosControles
        Me.uxfltTipoPropietario.Location = New System.Drawing.Point(16, 20)
        Me.uxfltTipoPropietario.MargenPanelControles = 20
        Me.uxfltTipoPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTipoPropietario.MiembroMostrar = "Nombre"
        Me.uxfltTipoPropietario.MiembroValor = "IdTipoPropietario"
        Me.uxfltTipoPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTipoPropietario.Name = "uxfltTipoPropietario"
        Me.uxfltTipoPropietario.NombreParametro = "@IdTipoPropietario"
        Me.uxfltTipoPropietario.ProcSelect = "up_CentrosTrabajoTiposPropietarios_Select"
        Me.uxfltTipoPropietario.SeleccionarSiempre = True
        Me.uxfltTipoPropietario.Size = New System.Drawing.Size(499, 24)
        Me.uxfltTipoPropietario.TabIndex = 12
        Me.uxfltTipoPropietario.UsarComboEscribe = True
        '
        'uxfltCodigoPostal
        '
        Me.uxfltCodigoPostal.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCodigoPostal.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCodigoPostal.CheckBox.AutoSize = True
        Me.uxfltCodigoPostal.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCodigoPostal.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCodigoPostal.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCodigoPostal.CheckBox.Size = New System.Drawing.Size(91, 17)
        Me.uxfltCodigoPostal.CheckBox.TabIndex = 0
        Me.uxfltCodigoPostal.CheckBox.Text = "Código postal"
        Me.uxfltCodigoPostal.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCodigoPostal.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCodigoPostal.Estilo = Recursos.FiltroBase.EstiloControl.TodosControles
        Me.uxfltCodigoPostal.Location = New System.Drawing.Point(528, 68)
        Me.uxfltCodigoPostal.MargenPanelControles = 0
        Me.uxfltCodigoPostal.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCodigoPostal.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCodigoPostal.Name = "uxfltCodigoPostal"
        Me.uxfltCodigoPostal.NombreParametro = "@CP"
        Me.uxfltCodigoPostal.Size = New System.Drawing.Size(400, 24)
        Me.uxfltCodigoPostal.TabIndex = 9
        Me.uxfltCodigoPostal.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCodigoPostal.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Empieza
        Me.uxfltCodigoPostal.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxfltProvincia
        '
        Me.uxfltProvincia.AutoCargarDatos = True
        Me.uxfltProvincia.BackColor = System.Drawing.Color.Transparent
        Me.uxfltProvincia.CheckBox.AutoSize = True
        Me.uxfltProvincia.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltProvincia.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltProvincia.CheckBox.Name = "uxchkFiltro"
        Me.uxfltProvincia.CheckBox.Size = New System.Drawing.Size(69, 17)
        Me.uxfltProvincia.CheckBox.TabIndex = 0
        Me.uxfltProvincia.CheckBox.Text = "Provincia"
        Me.uxfltProvincia.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltProvincia.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltProvincia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltProvincia.Estilo = Recursos.FiltroBase.EstiloControl.TodosControles
        Me.uxfltProvincia.Location = New System.Drawing.Point(528, 20)
        Me.uxfltProvincia.MargenPanelControles = 0
        Me.uxfltProvincia.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltProvincia.MiembroMostrar = "Nombre"
        Me.uxfltProvincia.MiembroValor = "IdProvincia"
        Me.uxfltProvincia.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltProvincia.Name = "uxfltProvincia"
        Me.uxfltProvincia.NombreParametro = "@IdProvincia"
        Me.uxfltProvincia.ProcSelect = "up_Provincias_Select"
        Me.uxfltProvincia.Size = New System.Drawing.Size(400, 24)
        Me.uxfltProvincia.TabIndex = 8
        Me.uxfltProvincia.UsarComboEscribe = True
        '
        'uxfltPais
        '
        Me.uxfltPais.AutoCargarDatos = True
        Me.uxfltPais.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPais.CheckBox.AutoSize = True
        Me.uxfltPais.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPais.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPais.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPais.CheckBox.Size = New System.Drawing.Size(45, 17)
        Me.uxfltPais.CheckBox.TabIndex = 0
        Me.uxfltPais.CheckBox.Text = "País"
        Me.uxfltPais.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPais.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltPais.Estilo = Recursos.FiltroBase.EstiloControl.TodosControles
        Me.uxfltPais.Location = New System.Drawing.Point(16, 92)
        Me.uxfltPais.MargenPanelControles = -40
        Me.uxfltPais.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPais.MiembroMostrar = "Nombre"
        Me.uxfltPais.MiembroValor = "IdPais"
        Me.uxfltPais.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPais.Name = "uxfltPais"
        Me.uxfltPais.NombreParametro = "@IdPais"
        Me.uxfltPais.ProcSelect = "up_Paises_Select"
        Me.uxfltPais.Size = New System.Drawing.Size(499, 24)
        Me.uxfltPais.TabIndex = 7
        Me.uxfltPais.UsarComboEscribe = True
        '
        'uxfltPoblacion
        '
        Me.uxfltPoblacion.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPoblacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltPoblacion.CheckBox.AutoSize = True
        Me.uxfltPoblacion.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPoblacion.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPoblacion.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPoblacion.CheckBox.Size = New System.Drawing.Size(71, 17)
        Me.uxfltPoblacion.CheckBox.TabIndex = 0
        Me.uxfltPoblacion.CheckBox.Text = "Población"
        Me.uxfltPoblacion.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPoblacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPoblacion.Estilo = Recursos.FiltroBase.EstiloControl.TodosControles
        Me.uxfltPoblacion.Location = New System.Drawing.Point(528, 44)
        Me.uxfltPoblacion.MargenPanelControles = 0
        Me.uxfltPoblacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPoblacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPoblacion.Name = "uxfltPoblacion"
        Me.uxfltPoblacion.NombreParametro = "@Poblacion"
        Me.uxfltPoblacion.Size = New System.Drawing.Size(400, 24)
        Me.uxfltPoblacion.TabIndex = 5
        Me.uxfltPoblacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltPoblacion.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Empieza
        Me.uxfltPoblacion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxfltNombre
        '
        Me.uxfltNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltNombre.CheckBox.AutoSize = True
        Me.uxfltNombre.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombre.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNombre.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNombre.CheckBox.Size = New System.Drawing.Size(63, 17)
        Me.uxfltNombre.CheckBox.TabIndex = 0
        Me.uxfltNombre.CheckBox.Text = "Nombre"
        Me.uxfltNombre.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNombre.Estilo = Recursos.FiltroBase.EstiloControl.TodosControles
        Me.uxfltNombre.Location = New System.Drawing.Point(16, 68)
        Me.uxfltNombre.MargenPanelControles = -40
        Me.uxfltNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNombre.Name = "uxfltNombre"
        Me.uxfltNombre.NombreParametro = "@Nombre"
        Me.uxfltNombre.Size = New System.Drawing.Size(499, 24)
        Me.uxfltNombre.TabIndex = 4
        Me.uxfltNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNombre.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Empieza
        Me.uxfltNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 60)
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
        Me.uxToolStripOtros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonAsignarPropietario})
        Me.uxToolStripOtros.Location = New System.Drawing.Point(471, 0)
        Me.uxToolStripOtros.Name = "uxToolStripOtros"
        Me.uxToolStripOtros.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripOtros.Size = New System.Drawing.Size(27, 27)
        Me.uxToolStripOtros.TabIndex = 7
        Me.uxToolStripOtros.Text = "Otros"
        '
        'uxToolStripButtonAsignarPropietario
        '
        Me.uxToolStripButtonAsignarPropietario.AutoSize = False
        Me.uxToolStripButtonAsignarPropietario.AutoToolTip = False
        Me.uxToolStripButtonAsignarPropietario.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonAsignarPropietario.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonAsignarPropietario.Name = "uxToolStripButtonAsignarPropietario"
        Me.uxToolStripButtonAsignarPropietario.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonAsignarPropietario.Text = "Grupos16"
        Me.uxToolStripButtonAsignarPropietario.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonAsignarPropietario.ToolTipText = "Asignar registro a la persona de contacto"
        '
        'uxColumnIdCentroTrabajo
        '
        Me.uxColumnIdCentroTrabajo.DataPropertyName = "IdCentroTrabajo"
        Me.uxColumnIdCentroTrabajo.HeaderText = "IdCentroTrabajo"
        Me.uxColumnIdCentroTrabajo.Name = "uxColumnIdCentroTrabajo"
        Me.uxColumnIdCentroTrabajo.ReadOnly = True
        Me.uxColumnIdCentroTrabajo.Visible = False
        '
        'uxColumnIdPropietario
        '
        Me.uxColumnIdPropietario.DataPropertyName = "IdPropietario"
        Me.uxColumnIdPropietario.HeaderText = "IdPropietario"
        Me.uxColumnIdPropietario.Name = "uxColumnIdPropietario"
        Me.uxColumnIdPropietario.ReadOnly = True
        Me.uxColumnIdPropietario.Visible = False
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.Width = 96
        '
        'uxColumnPropietario
        '
        Me.uxColumnPropietario.DataPropertyName = "Propietario"
        Me.uxColumnPropietario.HeaderText = "Sociedad"
        Me.uxColumnPropietario.Name = "uxColumnPropietario"
        Me.uxColumnPropietario.ReadOnly = True
        Me.uxColumnPropietario.Width = 97
        '
        'uxColumnPais
        '
        Me.uxColumnPais.DataPropertyName = "Pais"
        Me.uxColumnPais.HeaderText = "País"
        Me.uxColumnPais.Name = "uxColumnPais"
        Me.uxColumnPais.ReadOnly = True
        Me.uxColumnPais.Width = 96
        '
        'uxColumnDireccion
        '
        Me.uxColumnDireccion.DataPropertyName = "Direccion"
        Me.uxColumnDireccion.HeaderText = "Dirección"
        Me.uxColumnDireccion.Name = "uxColumnDireccion"
        Me.uxColumnDireccion.ReadOnly = True
        Me.uxColumnDireccion.Width = 96
        '
        'uxColumnProvincia
        '
        Me.uxColumnProvincia.DataPropertyName = "Provincia"
        Me.uxColumnProvincia.HeaderText = "Provincia"
        Me.uxColumnProvincia.Name = "uxColumnProvincia"
        Me.uxColumnProvincia.ReadOnly = True
        Me.uxColumnProvincia.Width = 97
        '
        'uxColumnPoblacion
        '
        Me.uxColumnPoblacion.DataPropertyName = "Poblacion"
        Me.uxColumnPoblacion.HeaderText = "Población"
        Me.uxColumnPoblacion.Name = "uxColumnPoblacion"
        Me.uxColumnPoblacion.ReadOnly = True
        Me.uxColumnPoblacion.Width = 96
        '
        'uxColumnCP
        '
        Me.uxColumnCP.DataPropertyName = "CP"
        Me.uxColumnCP.HeaderText = "Código postal"
        Me.uxColumnCP.Name = "uxColumnCP"
        Me.uxColumnCP.ReadOnly = True
        Me.uxColumnCP.Width = 96
        '
        'uxColumnTelefono
        '
        Me.uxColumnTelefono.DataPropertyName = "Telefono"
        Me.uxColumnTelefono.HeaderText = "Teléfono"
        Me.uxColumnTelefono.Name = "uxColumnTelefono"
        Me.uxColumnTelefono.ReadOnly = True
        Me.uxColumnTelefono.Width = 96
        '
        'uxColumnFax
        '
        Me.uxColumnFax.DataPropertyName = "Fax"
        Me.uxColumnFax.HeaderText = "Fax"
        Me.uxColumnFax.Name = "uxColumnFax"
        Me.uxColumnFax.ReadOnly = True
        Me.uxColumnFax.Width = 97
        '
        'uxColumnEmail
        '
        Me.uxColumnEmail.DataPropertyName = "Email"
        Me.uxColumnEmail.HeaderText = "E-mail"
        Me.uxColumnEmail.Name = "uxColumnEmail"
        Me.uxColumnEmail.ReadOnly = True
        Me.uxColumnEmail.Width = 96
        '
        'uxColumnPersonaContacto
        '
        Me.uxColumnPersonaContacto.DataPropertyName = "PersonaContacto"
        Me.uxColumnPersonaContacto.HeaderText = "Contacto"
        Me.uxColumnPersonaContacto.Name = "uxColumnPersonaContacto"
        Me.uxColumnPersonaContacto.ReadOnly = True
        '
        'uxColumnObservaciones
        '
        Me.uxColumnObservaciones.DataPropertyName = "Observaciones"
        Me.uxColumnObservaciones.HeaderText = "Observaciones"
        Me.uxColumnObservaciones.Name = "uxColumnObservaciones"
        Me.uxColumnObservaciones.ReadOnly = True
        '
        'CentrosTrabajoForm
        '
        Me.Alto = 300
        Me.AltoGrid = 545
        Me.Ancho = 300
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridModoSeleccion = Me.uxgrd
        Me.GridPrincipal = Me.uxgrd
        Me.GroupBoxFiltros = Me.uxgbxFiltros
        Me.InformacionNotificaciones.CampoDescripcionRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdIdentidad = Nothing
        Me.InformacionNotificaciones.CampoIdRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdSociedad = Nothing
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "CentrosTrabajoForm"
        Me.NombreId = "@IdCentroTrabajo"
        Me.NombreIdRegistro = "IdCentroTrabajo"
        Me.NombreMostrarModoSeleccion = "Nombre"
        Me.NombreValorModoSeleccion = "IdCentroTrabajo"
        Me.Posicion = New System.Drawing.Point(15, 15)
        Me.ProcDelete = "up_CentrosTrabajo_Delete"
        Me.ProcInsert = "up_CentrosTrabajo_Insert"
        Me.ProcSelect = "up_CentrosTrabajo_Select"
        Me.ProcUpdate = "up_CentrosTrabajo_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Empresa16"
        Me.Text = "Gestión de centros de trabajo"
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
    Friend WithEvents uxfltProvincia As Recursos.FiltroCombo
    Friend WithEvents uxfltPais As Recursos.FiltroCombo
    Friend WithEvents uxfltPoblacion As Recursos.FiltroText
    Friend WithEvents uxfltNombre As Recursos.FiltroText
    Friend WithEvents uxfltCodigoPostal As Recursos.FiltroText
    Protected WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxToolStripOtros As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonAsignarPropietario As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxfltPropietario As Recursos.FiltroBuscar
    Friend WithEvents uxfltTipoPropietario As Recursos.FiltroCombo
    Friend WithEvents uxColumnIdCentroTrabajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPais As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDireccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnProvincia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPoblacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTelefono As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEmail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPersonaContacto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnObservaciones As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
