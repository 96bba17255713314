<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SociedadesForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SociedadesForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltProvincia = New Recursos.FiltroCombo
        Me.uxfltPais = New Recursos.FiltroCombo
        Me.uxfltGrupo = New Recursos.FiltroCombo
        Me.uxfltNombreArchivo = New Recursos.FiltroText
        Me.uxfltNombreComercial = New Recursos.FiltroText
        Me.uxfltRazonSocial = New Recursos.FiltroText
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
        Me.uxToolStripContabilidad = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonCuentasContablesSeleccionado = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripArchivos = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonVerArchivos = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonVerArchivosMiniaturas = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonAsignarArchivo = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripCampos = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonCamposEspecificosSociedadSeleccionada = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonCamposEspecificosDatosSociedadSeleccionada = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripOtros = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonCuentasTesoreria = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonAlmacenes = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonConfiguracion = New System.Windows.Forms.ToolStripButton
        Me.uxColumnIdSociedad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombreFiscal = New System.Windows.Forms.DataGridViewLinkColumn
        Me.uxColumnNombreComercial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCIF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPais = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDireccion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnProvincia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPoblacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTelefono = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEmail = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnExentaIva = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombreArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumeroAlmacenes = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFiltros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.uxToolStripContabilidad.SuspendLayout()
        Me.uxToolStripArchivos.SuspendLayout()
        Me.uxToolStripCampos.SuspendLayout()
        Me.uxToolStripOtros.SuspendLayout()
        Me.SuspendLayout()
        '
        'ModuloArchivos
        '
        Me.myInformacionArchivos.IdCampoEspecificoTipoPropietarioArchivosTipos = 6
        Me.myInformacionArchivos.IdTipoPropietario = 11
        Me.myInformacionArchivos.ModuloArchivosActivo = True
        Me.myInformacionArchivos.NombreMostrarModuloArchivos = "NombreComercial"
        Me.myInformacionArchivos.NombreValorModuloArchivos = "IdSociedad"
        Me.myInformacionArchivos.UsarPanel = True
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
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripContabilidad)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripArchivos)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripCampos)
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdSociedad, Me.uxColumnNombreFiscal, Me.uxColumnNombreComercial, Me.uxColumnCIF, Me.uxColumnPais, Me.uxColumnDireccion, Me.uxColumnProvincia, Me.uxColumnPoblacion, Me.uxColumnCP, Me.uxColumnTelefono, Me.uxColumnFax, Me.uxColumnEmail, Me.uxColumnExentaIva, Me.uxColumnNombreArchivo, Me.uxColumnNumeroAlmacenes})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 111)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 565)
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
        Me.uxgbxFiltros.Controls.Add(Me.uxfltProvincia)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPais)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltGrupo)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNombreArchivo)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNombreComercial)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltRazonSocial)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 102)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltProvincia
        '
        Me.uxfltProvincia.AutoCargarDatos = True
        Me.uxfltProvincia.BackColor = System.Drawing.Color.Transparent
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
        Me.uxfltProvincia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltProvincia.Estilo = Recursos.FiltroBase.EstiloControl.CheckBox
        Me.uxfltProvincia.Location = New System.Drawing.Point(462, 45)
        Me.uxfltProvincia.MargenPanelControles = 0
        Me.uxfltProvincia.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltProvincia.MiembroMostrar = "Nombre"
        Me.uxfltProvincia.MiembroValor = "IdProvincia"
        Me.uxfltProvincia.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltProvincia.Name = "uxfltProvincia"
        Me.uxfltProvincia.NombreParametro = "@IdProvincia"
        Me.uxfltProvincia.ProcSelect = "up_Provincias_Select"
        Me.uxfltProvincia.Size = New System.Drawing.Size(454, 24)
        Me.uxfltProvincia.TabIndex = 8
        Me.uxfltProvincia.UsarComboEscribe = True
        '
        'uxfltPais
        '
        Me.uxfltPais.AutoCargarDatos = True
        Me.uxfltPais.BackColor = System.Drawing.Color.Transparent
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
        Me.uxfltPais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltPais.Estilo = Recursos.FiltroBase.EstiloControl.CheckBox
        Me.uxfltPais.Location = New System.Drawing.Point(462, 17)
        Me.uxfltPais.MargenPanelControles = 0
        Me.uxfltPais.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPais.MiembroMostrar = "Nombre"
        Me.uxfltPais.MiembroValor = "IdPais"
        Me.uxfltPais.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPais.Name = "uxfltPais"
        Me.uxfltPais.NombreParametro = "@IdPais"
        Me.uxfltPais.ProcSelect = "up_Paises_Select"
        Me.uxfltPais.Size = New System.Drawing.Size(454, 24)
        Me.uxfltPais.TabIndex = 7
        Me.uxfltPais.UsarComboEscribe = True
        '
        'uxfltGrupo
        '
        Me.uxfltGrupo.AutoCargarDatos = True
        Me.uxfltGrupo.BackColor = System.Drawing.Color.Transparent
        '
        'uxfltGrupo.CheckBox
        '
        Me.uxfltGrupo.CheckBox.AutoSize = True
        Me.uxfltGrupo.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltGrupo.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltGrupo.CheckBox.Name = "uxchkFiltro"
        Me.uxfltGrupo.CheckBox.Size = New System.Drawing.Size(55, 17)
        Me.uxfltGrupo.CheckBox.TabIndex = 0
        Me.uxfltGrupo.CheckBox.Text = "Grupo"
        Me.uxfltGrupo.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltGrupo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltGrupo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltGrupo.Estilo = Recursos.FiltroBase.EstiloControl.CheckBox
        Me.uxfltGrupo.Location = New System.Drawing.Point(8, 73)
        Me.uxfltGrupo.MargenPanelControles = 0
        Me.uxfltGrupo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltGrupo.MiembroMostrar = "RazonSocial"
        Me.uxfltGrupo.MiembroValor = "IdSociedad"
        Me.uxfltGrupo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltGrupo.Name = "uxfltGrupo"
        Me.uxfltGrupo.NombreParametro = "@IdSociedadGrupo"
        Me.uxfltGrupo.ProcSelect = "up_Sociedades_Select"
        Me.uxfltGrupo.Size = New System.Drawing.Size(431, 24)
        Me.uxfltGrupo.TabIndex = 6
        Me.uxfltGrupo.UsarComboEscribe = True
        '
        'uxfltNombreArchivo
        '
        Me.uxfltNombreArchivo.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombreArchivo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        '
        'uxfltNombreArchivo.CheckBox
        '
        Me.uxfltNombreArchivo.CheckBox.AutoSize = True
        Me.uxfltNombreArchivo.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombreArchivo.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNombreArchivo.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNombreArchivo.CheckBox.Size = New System.Drawing.Size(101, 17)
        Me.uxfltNombreArchivo.CheckBox.TabIndex = 0
        Me.uxfltNombreArchivo.CheckBox.Text = "Nombre archivo"
        Me.uxfltNombreArchivo.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNombreArchivo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNombreArchivo.Estilo = Recursos.FiltroBase.EstiloControl.CheckBox
        Me.uxfltNombreArchivo.Location = New System.Drawing.Point(462, 72)
        Me.uxfltNombreArchivo.MargenPanelControles = 0
        Me.uxfltNombreArchivo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNombreArchivo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNombreArchivo.Name = "uxfltNombreArchivo"
        Me.uxfltNombreArchivo.NombreParametro = "@NombreArchivo"
        Me.uxfltNombreArchivo.Size = New System.Drawing.Size(454, 24)
        Me.uxfltNombreArchivo.TabIndex = 5
        Me.uxfltNombreArchivo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNombreArchivo.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Todo
        Me.uxfltNombreArchivo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfltNombreComercial
        '
        Me.uxfltNombreComercial.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombreComercial.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        '
        'uxfltNombreComercial.CheckBox
        '
        Me.uxfltNombreComercial.CheckBox.AutoSize = True
        Me.uxfltNombreComercial.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombreComercial.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNombreComercial.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNombreComercial.CheckBox.Size = New System.Drawing.Size(110, 17)
        Me.uxfltNombreComercial.CheckBox.TabIndex = 0
        Me.uxfltNombreComercial.CheckBox.Text = "Nombre comercial"
        Me.uxfltNombreComercial.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNombreComercial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNombreComercial.Estilo = Recursos.FiltroBase.EstiloControl.CheckBox
        Me.uxfltNombreComercial.Location = New System.Drawing.Point(8, 45)
        Me.uxfltNombreComercial.MargenPanelControles = 0
        Me.uxfltNombreComercial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNombreComercial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNombreComercial.Name = "uxfltNombreComercial"
        Me.uxfltNombreComercial.NombreParametro = "@NombreComercial"
        Me.uxfltNombreComercial.Size = New System.Drawing.Size(431, 24)
        Me.uxfltNombreComercial.TabIndex = 4
        Me.uxfltNombreComercial.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNombreComercial.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Todo
        Me.uxfltNombreComercial.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfltRazonSocial
        '
        Me.uxfltRazonSocial.BackColor = System.Drawing.Color.Transparent
        Me.uxfltRazonSocial.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        '
        'uxfltRazonSocial.CheckBox
        '
        Me.uxfltRazonSocial.CheckBox.AutoSize = True
        Me.uxfltRazonSocial.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltRazonSocial.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltRazonSocial.CheckBox.Name = "uxchkFiltro"
        Me.uxfltRazonSocial.CheckBox.Size = New System.Drawing.Size(85, 17)
        Me.uxfltRazonSocial.CheckBox.TabIndex = 0
        Me.uxfltRazonSocial.CheckBox.Text = "Razón social"
        Me.uxfltRazonSocial.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltRazonSocial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltRazonSocial.Estilo = Recursos.FiltroBase.EstiloControl.CheckBox
        Me.uxfltRazonSocial.Location = New System.Drawing.Point(8, 17)
        Me.uxfltRazonSocial.MargenPanelControles = 0
        Me.uxfltRazonSocial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltRazonSocial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltRazonSocial.Name = "uxfltRazonSocial"
        Me.uxfltRazonSocial.NombreParametro = "@RazonSocial"
        Me.uxfltRazonSocial.Size = New System.Drawing.Size(431, 24)
        Me.uxfltRazonSocial.TabIndex = 0
        Me.uxfltRazonSocial.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltRazonSocial.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Todo
        Me.uxfltRazonSocial.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 41)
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
        Me.uxToolStripDatos.Location = New System.Drawing.Point(162, 0)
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
        'uxToolStripContabilidad
        '
        Me.uxToolStripContabilidad.BackgroundImage = CType(resources.GetObject("uxToolStripContabilidad.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripContabilidad.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripContabilidad.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripContabilidad.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripContabilidad.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonCuentasContablesSeleccionado})
        Me.uxToolStripContabilidad.Location = New System.Drawing.Point(452, 0)
        Me.uxToolStripContabilidad.Name = "uxToolStripContabilidad"
        Me.uxToolStripContabilidad.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripContabilidad.Size = New System.Drawing.Size(26, 25)
        Me.uxToolStripContabilidad.TabIndex = 13
        Me.uxToolStripContabilidad.Text = "Contabilidad"
        '
        'uxToolStripButtonCuentasContablesSeleccionado
        '
        Me.uxToolStripButtonCuentasContablesSeleccionado.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonCuentasContablesSeleccionado.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonCuentasContablesSeleccionado.Name = "uxToolStripButtonCuentasContablesSeleccionado"
        Me.uxToolStripButtonCuentasContablesSeleccionado.Size = New System.Drawing.Size(23, 22)
        Me.uxToolStripButtonCuentasContablesSeleccionado.Text = "BlocLapizAsignar16"
        Me.uxToolStripButtonCuentasContablesSeleccionado.ToolTipText = "Cuentas contables de la sociedad seleccionada"
        '
        'uxToolStripArchivos
        '
        Me.uxToolStripArchivos.BackgroundImage = CType(resources.GetObject("uxToolStripArchivos.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripArchivos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripArchivos.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripArchivos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripArchivos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonVerArchivos, Me.uxToolStripButtonVerArchivosMiniaturas, Me.uxToolStripButtonAsignarArchivo})
        Me.uxToolStripArchivos.Location = New System.Drawing.Point(540, 0)
        Me.uxToolStripArchivos.Name = "uxToolStripArchivos"
        Me.uxToolStripArchivos.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripArchivos.Size = New System.Drawing.Size(72, 25)
        Me.uxToolStripArchivos.TabIndex = 8
        Me.uxToolStripArchivos.Text = "Archivos"
        '
        'uxToolStripButtonVerArchivos
        '
        Me.uxToolStripButtonVerArchivos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVerArchivos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVerArchivos.Name = "uxToolStripButtonVerArchivos"
        Me.uxToolStripButtonVerArchivos.Size = New System.Drawing.Size(23, 22)
        Me.uxToolStripButtonVerArchivos.Text = "Presupuesto16"
        Me.uxToolStripButtonVerArchivos.ToolTipText = "Ver archivos"
        '
        'uxToolStripButtonVerArchivosMiniaturas
        '
        Me.uxToolStripButtonVerArchivosMiniaturas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVerArchivosMiniaturas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVerArchivosMiniaturas.Name = "uxToolStripButtonVerArchivosMiniaturas"
        Me.uxToolStripButtonVerArchivosMiniaturas.Size = New System.Drawing.Size(23, 22)
        Me.uxToolStripButtonVerArchivosMiniaturas.Text = "PresupuestoLupa16"
        Me.uxToolStripButtonVerArchivosMiniaturas.ToolTipText = "Ver archivos en miniatura"
        '
        'uxToolStripButtonAsignarArchivo
        '
        Me.uxToolStripButtonAsignarArchivo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonAsignarArchivo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonAsignarArchivo.Name = "uxToolStripButtonAsignarArchivo"
        Me.uxToolStripButtonAsignarArchivo.Size = New System.Drawing.Size(23, 22)
        Me.uxToolStripButtonAsignarArchivo.Text = "PresupuestoNuevo16"
        Me.uxToolStripButtonAsignarArchivo.ToolTipText = "Nuevo archivo"
        '
        'uxToolStripCampos
        '
        Me.uxToolStripCampos.BackgroundImage = CType(resources.GetObject("uxToolStripCampos.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripCampos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripCampos.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripCampos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripCampos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonCamposEspecificosSociedadSeleccionada, Me.uxToolStripButtonCamposEspecificosDatosSociedadSeleccionada})
        Me.uxToolStripCampos.Location = New System.Drawing.Point(643, 0)
        Me.uxToolStripCampos.Name = "uxToolStripCampos"
        Me.uxToolStripCampos.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripCampos.Size = New System.Drawing.Size(50, 27)
        Me.uxToolStripCampos.TabIndex = 7
        Me.uxToolStripCampos.Text = "Campos"
        '
        'uxToolStripButtonCamposEspecificosSociedadSeleccionada
        '
        Me.uxToolStripButtonCamposEspecificosSociedadSeleccionada.AutoSize = False
        Me.uxToolStripButtonCamposEspecificosSociedadSeleccionada.AutoToolTip = False
        Me.uxToolStripButtonCamposEspecificosSociedadSeleccionada.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonCamposEspecificosSociedadSeleccionada.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonCamposEspecificosSociedadSeleccionada.Name = "uxToolStripButtonCamposEspecificosSociedadSeleccionada"
        Me.uxToolStripButtonCamposEspecificosSociedadSeleccionada.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonCamposEspecificosSociedadSeleccionada.Text = "Portapapeles16"
        Me.uxToolStripButtonCamposEspecificosSociedadSeleccionada.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonCamposEspecificosSociedadSeleccionada.ToolTipText = "Configurar campos específicos para la sociedad seleccionada"
        '
        'uxToolStripButtonCamposEspecificosDatosSociedadSeleccionada
        '
        Me.uxToolStripButtonCamposEspecificosDatosSociedadSeleccionada.AutoSize = False
        Me.uxToolStripButtonCamposEspecificosDatosSociedadSeleccionada.AutoToolTip = False
        Me.uxToolStripButtonCamposEspecificosDatosSociedadSeleccionada.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripButtonCamposEspecificosDatosSociedadSeleccionada.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonCamposEspecificosDatosSociedadSeleccionada.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonCamposEspecificosDatosSociedadSeleccionada.Name = "uxToolStripButtonCamposEspecificosDatosSociedadSeleccionada"
        Me.uxToolStripButtonCamposEspecificosDatosSociedadSeleccionada.Size = New System.Drawing.Size(23, 22)
        Me.uxToolStripButtonCamposEspecificosDatosSociedadSeleccionada.Text = "PortapapelesModificar16"
        Me.uxToolStripButtonCamposEspecificosDatosSociedadSeleccionada.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.uxToolStripButtonCamposEspecificosDatosSociedadSeleccionada.ToolTipText = "Asignar datos específicos para la sociedad seleccionada"
        '
        'uxToolStripOtros
        '
        Me.uxToolStripOtros.BackgroundImage = CType(resources.GetObject("uxToolStripOtros.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripOtros.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripOtros.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripOtros.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripOtros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonCuentasTesoreria, Me.uxToolStripButtonAlmacenes, Me.uxToolStripButtonConfiguracion})
        Me.uxToolStripOtros.Location = New System.Drawing.Point(724, 0)
        Me.uxToolStripOtros.Name = "uxToolStripOtros"
        Me.uxToolStripOtros.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripOtros.Size = New System.Drawing.Size(72, 25)
        Me.uxToolStripOtros.TabIndex = 4
        Me.uxToolStripOtros.Text = "Otros"
        '
        'uxToolStripButtonCuentasTesoreria
        '
        Me.uxToolStripButtonCuentasTesoreria.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonCuentasTesoreria.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonCuentasTesoreria.Name = "uxToolStripButtonCuentasTesoreria"
        Me.uxToolStripButtonCuentasTesoreria.Size = New System.Drawing.Size(23, 22)
        Me.uxToolStripButtonCuentasTesoreria.Text = "Dinero16"
        Me.uxToolStripButtonCuentasTesoreria.ToolTipText = "Cuentas de tesorería"
        '
        'uxToolStripButtonAlmacenes
        '
        Me.uxToolStripButtonAlmacenes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonAlmacenes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonAlmacenes.Name = "uxToolStripButtonAlmacenes"
        Me.uxToolStripButtonAlmacenes.Size = New System.Drawing.Size(23, 22)
        Me.uxToolStripButtonAlmacenes.Text = "Almacen16"
        Me.uxToolStripButtonAlmacenes.ToolTipText = "Almacenes"
        '
        'uxToolStripButtonConfiguracion
        '
        Me.uxToolStripButtonConfiguracion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonConfiguracion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonConfiguracion.Name = "uxToolStripButtonConfiguracion"
        Me.uxToolStripButtonConfiguracion.Size = New System.Drawing.Size(23, 22)
        Me.uxToolStripButtonConfiguracion.Tag = ""
        Me.uxToolStripButtonConfiguracion.Text = "Configurar16"
        Me.uxToolStripButtonConfiguracion.ToolTipText = "Configuración de la sociedad"
        '
        'uxColumnIdSociedad
        '
        Me.uxColumnIdSociedad.DataPropertyName = "IdSociedad"
        Me.uxColumnIdSociedad.HeaderText = "IdSociedad"
        Me.uxColumnIdSociedad.Name = "uxColumnIdSociedad"
        Me.uxColumnIdSociedad.ReadOnly = True
        Me.uxColumnIdSociedad.Visible = False
        '
        'uxColumnNombreFiscal
        '
        Me.uxColumnNombreFiscal.ActiveLinkColor = System.Drawing.Color.Blue
        Me.uxColumnNombreFiscal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombreFiscal.DataPropertyName = "RazonSocial"
        Me.uxColumnNombreFiscal.HeaderText = "Razón social"
        Me.uxColumnNombreFiscal.Name = "uxColumnNombreFiscal"
        Me.uxColumnNombreFiscal.ReadOnly = True
        Me.uxColumnNombreFiscal.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnNombreFiscal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxColumnNombreFiscal.VisitedLinkColor = System.Drawing.Color.Blue
        Me.uxColumnNombreFiscal.Width = 200
        '
        'uxColumnNombreComercial
        '
        Me.uxColumnNombreComercial.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombreComercial.DataPropertyName = "NombreComercial"
        Me.uxColumnNombreComercial.HeaderText = "Nombre comercial"
        Me.uxColumnNombreComercial.Name = "uxColumnNombreComercial"
        Me.uxColumnNombreComercial.ReadOnly = True
        Me.uxColumnNombreComercial.Width = 200
        '
        'uxColumnCIF
        '
        Me.uxColumnCIF.DataPropertyName = "Documento"
        Me.uxColumnCIF.HeaderText = "CIF"
        Me.uxColumnCIF.Name = "uxColumnCIF"
        Me.uxColumnCIF.ReadOnly = True
        '
        'uxColumnPais
        '
        Me.uxColumnPais.DataPropertyName = "Pais"
        Me.uxColumnPais.HeaderText = "País"
        Me.uxColumnPais.Name = "uxColumnPais"
        Me.uxColumnPais.ReadOnly = True
        '
        'uxColumnDireccion
        '
        Me.uxColumnDireccion.DataPropertyName = "Direccion"
        Me.uxColumnDireccion.HeaderText = "Dirección"
        Me.uxColumnDireccion.Name = "uxColumnDireccion"
        Me.uxColumnDireccion.ReadOnly = True
        '
        'uxColumnProvincia
        '
        Me.uxColumnProvincia.DataPropertyName = "Provincia"
        Me.uxColumnProvincia.HeaderText = "Provincia"
        Me.uxColumnProvincia.Name = "uxColumnProvincia"
        Me.uxColumnProvincia.ReadOnly = True
        '
        'uxColumnPoblacion
        '
        Me.uxColumnPoblacion.DataPropertyName = "Poblacion"
        Me.uxColumnPoblacion.HeaderText = "Población"
        Me.uxColumnPoblacion.Name = "uxColumnPoblacion"
        Me.uxColumnPoblacion.ReadOnly = True
        '
        'uxColumnCP
        '
        Me.uxColumnCP.DataPropertyName = "CP"
        Me.uxColumnCP.HeaderText = "Código postal"
        Me.uxColumnCP.Name = "uxColumnCP"
        Me.uxColumnCP.ReadOnly = True
        '
        'uxColumnTelefono
        '
        Me.uxColumnTelefono.DataPropertyName = "Telefono"
        Me.uxColumnTelefono.HeaderText = "Teléfono"
        Me.uxColumnTelefono.Name = "uxColumnTelefono"
        Me.uxColumnTelefono.ReadOnly = True
        '
        'uxColumnFax
        '
        Me.uxColumnFax.DataPropertyName = "Fax"
        Me.uxColumnFax.HeaderText = "Fax"
        Me.uxColumnFax.Name = "uxColumnFax"
        Me.uxColumnFax.ReadOnly = True
        '
        'uxColumnEmail
        '
        Me.uxColumnEmail.DataPropertyName = "Email"
        Me.uxColumnEmail.HeaderText = "Email"
        Me.uxColumnEmail.Name = "uxColumnEmail"
        Me.uxColumnEmail.ReadOnly = True
        '
        'uxColumnExentaIva
        '
        Me.uxColumnExentaIva.DataPropertyName = "ExentaIvaSN"
        Me.uxColumnExentaIva.HeaderText = "ExentaIva"
        Me.uxColumnExentaIva.Name = "uxColumnExentaIva"
        Me.uxColumnExentaIva.ReadOnly = True
        '
        'uxColumnNombreArchivo
        '
        Me.uxColumnNombreArchivo.DataPropertyName = "NombreArchivoAsientos"
        Me.uxColumnNombreArchivo.HeaderText = "Nombre de archivo"
        Me.uxColumnNombreArchivo.Name = "uxColumnNombreArchivo"
        Me.uxColumnNombreArchivo.ReadOnly = True
        '
        'uxColumnNumeroAlmacenes
        '
        Me.uxColumnNumeroAlmacenes.DataPropertyName = "NumeroAlmacenes"
        Me.uxColumnNumeroAlmacenes.HeaderText = "Nº Almacenes"
        Me.uxColumnNumeroAlmacenes.Name = "uxColumnNumeroAlmacenes"
        Me.uxColumnNumeroAlmacenes.ReadOnly = True
        '
        'SociedadesForm
        '
        Me.Alto = 300
        Me.AltoGrid = 565
        Me.Ancho = 300
        Me.AnclarArchivosForm = Recursos.Comun.ControlUX.AnclarArchivosForm.Left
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
        Me.Name = "SociedadesForm"
        Me.NombreId = "@IdSociedad"
        Me.NombreIdRegistro = "IdSociedad"
        Me.Posicion = New System.Drawing.Point(15, 15)
        Me.ProcDelete = "up_Sociedades_Delete"
        Me.ProcInsert = "up_Sociedades_Insert"
        Me.ProcSelect = "up_Sociedades_Select"
        Me.ProcUpdate = "up_Sociedades_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Empresa16"
        Me.TamañoArchivosForm = 500
        Me.Text = "Sociedades"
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
        Me.uxToolStripContabilidad.ResumeLayout(False)
        Me.uxToolStripContabilidad.PerformLayout()
        Me.uxToolStripArchivos.ResumeLayout(False)
        Me.uxToolStripArchivos.PerformLayout()
        Me.uxToolStripCampos.ResumeLayout(False)
        Me.uxToolStripCampos.PerformLayout()
        Me.uxToolStripOtros.ResumeLayout(False)
        Me.uxToolStripOtros.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents uxToolStripStatusLabelFiltro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripStatusLabelRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents uxfltRazonSocial As Recursos.FiltroText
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
    Friend WithEvents uxfltProvincia As Recursos.FiltroCombo
    Friend WithEvents uxfltPais As Recursos.FiltroCombo
    Friend WithEvents uxfltNombreArchivo As Recursos.FiltroText
    Friend WithEvents uxfltNombreComercial As Recursos.FiltroText
    Friend WithEvents uxToolStripButtonAlmacenes As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripCampos As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonCamposEspecificosSociedadSeleccionada As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonCamposEspecificosDatosSociedadSeleccionada As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripArchivos As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonVerArchivos As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonVerArchivosMiniaturas As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonAsignarArchivo As System.Windows.Forms.ToolStripButton
    Protected WithEvents uxToolStripOtros As System.Windows.Forms.ToolStrip
    Protected WithEvents uxToolStripButtonCuentasTesoreria As System.Windows.Forms.ToolStripButton
    Protected WithEvents uxToolStripButtonConfiguracion As System.Windows.Forms.ToolStripButton
    Protected WithEvents uxfltGrupo As Recursos.FiltroCombo
    Protected WithEvents uxToolStripContabilidad As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonCuentasContablesSeleccionado As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxColumnIdSociedad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreFiscal As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents uxColumnNombreComercial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCIF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPais As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDireccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnProvincia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPoblacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTelefono As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEmail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnExentaIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroAlmacenes As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
