<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AulasForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AulasForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxgrdDetallesPropietarios = New System.Windows.Forms.DataGridView
        Me.uxColumnDPTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDPPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxColumnIdAula = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnArchivos = New System.Windows.Forms.DataGridViewImageColumn
        Me.uxColumnVerDetallePropietarios = New System.Windows.Forms.DataGridViewImageColumn
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnSuperficie = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCapacidadAlumnos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCodigoPostal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPoblacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnProvincia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltCodigo = New Recursos.FiltroText
        Me.uxfltProvincia = New Recursos.FiltroCombo
        Me.uxfltPoblacion = New Recursos.FiltroText
        Me.uxfltSuperficieDesde = New Recursos.FiltroNumeric
        Me.uxfltSuperficieHasta = New Recursos.LabelNumeric
        Me.uxfltNumeroAlumnosDesde = New Recursos.FiltroNumeric
        Me.uxfltNumeroAlumnosHasta = New Recursos.LabelNumeric
        Me.uxfltPropietario_Combo = New Recursos.FiltroCombo
        Me.uxfltCIF_Propietario = New Recursos.FiltroText
        Me.uxfltPropietario = New Recursos.FiltroBuscar
        Me.uxfltTipoPropietario = New Recursos.FiltroCombo
        Me.uxfltNombre = New Recursos.FiltroText
        Me.uxbtnBuscar = New System.Windows.Forms.Button
        Me.uxToolStripGeneral = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonNuevo = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonVer = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonModificar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonEliminar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.uxToolStripButtonSalir = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripOtros = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonOcupacion = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonOtrasOcupaciones = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonContratosAlquiler = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripDatos = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonFiltrar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonBuscar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonEspecialidades = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        CType(Me.uxgrdDetallesPropietarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFiltros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripOtros.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.SuspendLayout()
        '
        'myInformacionArchivos
        '
        Me.myInformacionArchivos.IdCampoEspecificoTipoPropietarioArchivosTipos = 2
        Me.myInformacionArchivos.IdTipoPropietario = 80
        Me.myInformacionArchivos.ModuloArchivosActivo = True
        Me.myInformacionArchivos.NombreMostrarModuloArchivos = "Nombre"
        Me.myInformacionArchivos.NombreValorModuloArchivos = "IdAula"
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
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgrdDetallesPropietarios)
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
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripOtros)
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
        'uxgrdDetallesPropietarios
        '
        Me.uxgrdDetallesPropietarios.AllowUserToAddRows = False
        Me.uxgrdDetallesPropietarios.AllowUserToDeleteRows = False
        Me.uxgrdDetallesPropietarios.AllowUserToResizeRows = False
        Me.uxgrdDetallesPropietarios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdDetallesPropietarios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnDPTipoPropietario, Me.uxColumnDPPropietario})
        Me.uxgrdDetallesPropietarios.Location = New System.Drawing.Point(148, 315)
        Me.uxgrdDetallesPropietarios.MultiSelect = False
        Me.uxgrdDetallesPropietarios.Name = "uxgrdDetallesPropietarios"
        Me.uxgrdDetallesPropietarios.ReadOnly = True
        Me.uxgrdDetallesPropietarios.RowHeadersWidth = 21
        Me.uxgrdDetallesPropietarios.Size = New System.Drawing.Size(539, 91)
        Me.uxgrdDetallesPropietarios.TabIndex = 3
        Me.uxgrdDetallesPropietarios.Visible = False
        '
        'uxColumnDPTipoPropietario
        '
        Me.uxColumnDPTipoPropietario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.uxColumnDPTipoPropietario.DataPropertyName = "TipoPropietario"
        Me.uxColumnDPTipoPropietario.HeaderText = "Tipo prop."
        Me.uxColumnDPTipoPropietario.Name = "uxColumnDPTipoPropietario"
        Me.uxColumnDPTipoPropietario.ReadOnly = True
        Me.uxColumnDPTipoPropietario.Width = 81
        '
        'uxColumnDPPropietario
        '
        Me.uxColumnDPPropietario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnDPPropietario.DataPropertyName = "Propietario"
        Me.uxColumnDPPropietario.HeaderText = "Propietario"
        Me.uxColumnDPPropietario.Name = "uxColumnDPPropietario"
        Me.uxColumnDPPropietario.ReadOnly = True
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdAula, Me.uxColumnArchivos, Me.uxColumnVerDetallePropietarios, Me.uxColumnNombre, Me.uxColumnSuperficie, Me.uxColumnCapacidadAlumnos, Me.uxColumnCodigoPostal, Me.uxColumnPoblacion, Me.uxColumnProvincia, Me.uxColumnDescripcion})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 131)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.RowHeadersWidth = 22
        Me.uxgrd.Size = New System.Drawing.Size(1006, 545)
        Me.uxgrd.TabIndex = 1
        '
        'uxColumnIdAula
        '
        Me.uxColumnIdAula.DataPropertyName = "IdAula"
        Me.uxColumnIdAula.HeaderText = "IdAula"
        Me.uxColumnIdAula.Name = "uxColumnIdAula"
        Me.uxColumnIdAula.ReadOnly = True
        Me.uxColumnIdAula.Visible = False
        '
        'uxColumnArchivos
        '
        Me.uxColumnArchivos.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnArchivos.Description = "Archivos"
        Me.uxColumnArchivos.HeaderText = ""
        Me.uxColumnArchivos.Name = "uxColumnArchivos"
        Me.uxColumnArchivos.ReadOnly = True
        Me.uxColumnArchivos.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnArchivos.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxColumnArchivos.Visible = False
        Me.uxColumnArchivos.Width = 23
        '
        'uxColumnVerDetallePropietarios
        '
        Me.uxColumnVerDetallePropietarios.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnVerDetallePropietarios.HeaderText = "Propietarios"
        Me.uxColumnVerDetallePropietarios.Name = "uxColumnVerDetallePropietarios"
        Me.uxColumnVerDetallePropietarios.ReadOnly = True
        Me.uxColumnVerDetallePropietarios.Width = 65
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnNombre.Width = 220
        '
        'uxColumnSuperficie
        '
        Me.uxColumnSuperficie.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnSuperficie.DataPropertyName = "Superficie"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N2"
        Me.uxColumnSuperficie.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnSuperficie.HeaderText = "Superficie"
        Me.uxColumnSuperficie.Name = "uxColumnSuperficie"
        Me.uxColumnSuperficie.ReadOnly = True
        Me.uxColumnSuperficie.Width = 60
        '
        'uxColumnCapacidadAlumnos
        '
        Me.uxColumnCapacidadAlumnos.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCapacidadAlumnos.DataPropertyName = "CapacidadAlumnos"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N0"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.uxColumnCapacidadAlumnos.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnCapacidadAlumnos.HeaderText = "Capac. Alumnos"
        Me.uxColumnCapacidadAlumnos.Name = "uxColumnCapacidadAlumnos"
        Me.uxColumnCapacidadAlumnos.ReadOnly = True
        Me.uxColumnCapacidadAlumnos.Width = 50
        '
        'uxColumnCodigoPostal
        '
        Me.uxColumnCodigoPostal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCodigoPostal.DataPropertyName = "Cp"
        Me.uxColumnCodigoPostal.HeaderText = "C.P."
        Me.uxColumnCodigoPostal.Name = "uxColumnCodigoPostal"
        Me.uxColumnCodigoPostal.ReadOnly = True
        Me.uxColumnCodigoPostal.Width = 65
        '
        'uxColumnPoblacion
        '
        Me.uxColumnPoblacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnPoblacion.DataPropertyName = "Poblacion"
        Me.uxColumnPoblacion.HeaderText = "Población"
        Me.uxColumnPoblacion.Name = "uxColumnPoblacion"
        Me.uxColumnPoblacion.ReadOnly = True
        Me.uxColumnPoblacion.Width = 90
        '
        'uxColumnProvincia
        '
        Me.uxColumnProvincia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnProvincia.DataPropertyName = "Provincia"
        Me.uxColumnProvincia.HeaderText = "Provincia"
        Me.uxColumnProvincia.Name = "uxColumnProvincia"
        Me.uxColumnProvincia.ReadOnly = True
        Me.uxColumnProvincia.Width = 90
        '
        'uxColumnDescripcion
        '
        Me.uxColumnDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnDescripcion.HeaderText = "Descripción"
        Me.uxColumnDescripcion.Name = "uxColumnDescripcion"
        Me.uxColumnDescripcion.ReadOnly = True
        '
        'uxMenuGrid
        '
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
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCodigo)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltProvincia)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPoblacion)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltSuperficieDesde)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltSuperficieHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNumeroAlumnosDesde)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNumeroAlumnosHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPropietario_Combo)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCIF_Propietario)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPropietario)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTipoPropietario)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNombre)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 122)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltCodigo
        '
        Me.uxfltCodigo.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCodigo.CheckBox.AutoSize = True
        Me.uxfltCodigo.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCodigo.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCodigo.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCodigo.CheckBox.Size = New System.Drawing.Size(47, 17)
        Me.uxfltCodigo.CheckBox.TabIndex = 0
        Me.uxfltCodigo.CheckBox.Text = "C.P."
        Me.uxfltCodigo.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCodigo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCodigo.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltCodigo.Location = New System.Drawing.Point(5, 39)
        Me.uxfltCodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCodigo.MargenPanelControles = -25
        Me.uxfltCodigo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCodigo.Name = "uxfltCodigo"
        Me.uxfltCodigo.NombreParametro = "@Cp"
        Me.uxfltCodigo.Size = New System.Drawing.Size(172, 24)
        Me.uxfltCodigo.TabIndex = 4
        Me.uxfltCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCodigo.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Normal
        Me.uxfltCodigo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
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
        Me.uxfltProvincia.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltProvincia.Location = New System.Drawing.Point(5, 63)
        Me.uxfltProvincia.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltProvincia.MargenPanelControles = -50
        Me.uxfltProvincia.MiembroMostrar = "Nombre"
        Me.uxfltProvincia.MiembroValor = "IdProvincia"
        Me.uxfltProvincia.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltProvincia.Name = "uxfltProvincia"
        Me.uxfltProvincia.NombreParametro = "@IdProvincia"
        Me.uxfltProvincia.ProcSelect = "up_Provincias_Select"
        Me.uxfltProvincia.SeleccionarSiempre = True
        Me.uxfltProvincia.Size = New System.Drawing.Size(172, 24)
        Me.uxfltProvincia.TabIndex = 7
        Me.uxfltProvincia.UsarComboEscribe = True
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
        Me.uxfltPoblacion.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltPoblacion.Location = New System.Drawing.Point(190, 39)
        Me.uxfltPoblacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPoblacion.MargenPanelControles = -25
        Me.uxfltPoblacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPoblacion.Name = "uxfltPoblacion"
        Me.uxfltPoblacion.NombreParametro = "@Poblacion"
        Me.uxfltPoblacion.Size = New System.Drawing.Size(225, 24)
        Me.uxfltPoblacion.TabIndex = 5
        Me.uxfltPoblacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltPoblacion.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Normal
        Me.uxfltPoblacion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfltSuperficieDesde
        '
        Me.uxfltSuperficieDesde.BackColor = System.Drawing.Color.Transparent
        Me.uxfltSuperficieDesde.CheckBox.AutoSize = True
        Me.uxfltSuperficieDesde.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltSuperficieDesde.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltSuperficieDesde.CheckBox.Name = "uxchkFiltro"
        Me.uxfltSuperficieDesde.CheckBox.Size = New System.Drawing.Size(90, 17)
        Me.uxfltSuperficieDesde.CheckBox.TabIndex = 0
        Me.uxfltSuperficieDesde.CheckBox.Text = "Superficie m2"
        Me.uxfltSuperficieDesde.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltSuperficieDesde.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltSuperficieDesde.DecimalPlaces = 0
        Me.uxfltSuperficieDesde.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltSuperficieDesde.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltSuperficieDesde.Location = New System.Drawing.Point(190, 87)
        Me.uxfltSuperficieDesde.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltSuperficieDesde.MargenPanelControles = -25
        Me.uxfltSuperficieDesde.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.uxfltSuperficieDesde.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxfltSuperficieDesde.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltSuperficieDesde.Name = "uxfltSuperficieDesde"
        Me.uxfltSuperficieDesde.NombreParametro = "@SuperficieDesde"
        Me.uxfltSuperficieDesde.Size = New System.Drawing.Size(151, 24)
        Me.uxfltSuperficieDesde.TabIndex = 11
        Me.uxfltSuperficieDesde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltSuperficieDesde.ThousandsSeparator = False
        Me.uxfltSuperficieDesde.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Mayor
        Me.uxfltSuperficieDesde.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltSuperficieHasta
        '
        Me.uxfltSuperficieHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxfltSuperficieHasta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltSuperficieHasta.DecimalPlaces = 0
        Me.uxfltSuperficieHasta.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfltSuperficieHasta.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfltSuperficieHasta.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltSuperficieHasta.Label.AutoSize = True
        Me.uxfltSuperficieHasta.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfltSuperficieHasta.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxfltSuperficieHasta.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfltSuperficieHasta.Label.Name = "uxlblEtiqueta"
        Me.uxfltSuperficieHasta.Label.Size = New System.Drawing.Size(13, 13)
        Me.uxfltSuperficieHasta.Label.TabIndex = 0
        Me.uxfltSuperficieHasta.Label.Text = "a"
        Me.uxfltSuperficieHasta.Location = New System.Drawing.Point(346, 87)
        Me.uxfltSuperficieHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltSuperficieHasta.MargenPanelControles = -100
        Me.uxfltSuperficieHasta.Maximum = New Decimal(New Integer() {2147483646, 0, 0, 0})
        Me.uxfltSuperficieHasta.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxfltSuperficieHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltSuperficieHasta.Name = "uxfltSuperficieHasta"
        Me.uxfltSuperficieHasta.NombreCampo = Nothing
        Me.uxfltSuperficieHasta.NombreParametro = Nothing
        Me.uxfltSuperficieHasta.Size = New System.Drawing.Size(69, 24)
        Me.uxfltSuperficieHasta.TabIndex = 12
        Me.uxfltSuperficieHasta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltSuperficieHasta.ThousandsSeparator = False
        Me.uxfltSuperficieHasta.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.uxfltSuperficieHasta.Visible = False
        '
        'uxfltNumeroAlumnosDesde
        '
        Me.uxfltNumeroAlumnosDesde.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNumeroAlumnosDesde.CheckBox.AutoSize = True
        Me.uxfltNumeroAlumnosDesde.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNumeroAlumnosDesde.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNumeroAlumnosDesde.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNumeroAlumnosDesde.CheckBox.Size = New System.Drawing.Size(98, 17)
        Me.uxfltNumeroAlumnosDesde.CheckBox.TabIndex = 0
        Me.uxfltNumeroAlumnosDesde.CheckBox.Text = "Nº alumnos de "
        Me.uxfltNumeroAlumnosDesde.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNumeroAlumnosDesde.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNumeroAlumnosDesde.DecimalPlaces = 0
        Me.uxfltNumeroAlumnosDesde.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltNumeroAlumnosDesde.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltNumeroAlumnosDesde.Location = New System.Drawing.Point(190, 63)
        Me.uxfltNumeroAlumnosDesde.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNumeroAlumnosDesde.MargenPanelControles = -25
        Me.uxfltNumeroAlumnosDesde.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.uxfltNumeroAlumnosDesde.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxfltNumeroAlumnosDesde.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNumeroAlumnosDesde.Name = "uxfltNumeroAlumnosDesde"
        Me.uxfltNumeroAlumnosDesde.NombreParametro = "@NumeroAlumnosDesde"
        Me.uxfltNumeroAlumnosDesde.Size = New System.Drawing.Size(151, 24)
        Me.uxfltNumeroAlumnosDesde.TabIndex = 8
        Me.uxfltNumeroAlumnosDesde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltNumeroAlumnosDesde.ThousandsSeparator = False
        Me.uxfltNumeroAlumnosDesde.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Mayor
        Me.uxfltNumeroAlumnosDesde.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfltNumeroAlumnosHasta
        '
        Me.uxfltNumeroAlumnosHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNumeroAlumnosHasta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNumeroAlumnosHasta.DecimalPlaces = 0
        Me.uxfltNumeroAlumnosHasta.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfltNumeroAlumnosHasta.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfltNumeroAlumnosHasta.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxfltNumeroAlumnosHasta.Label.AutoSize = True
        Me.uxfltNumeroAlumnosHasta.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNumeroAlumnosHasta.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxfltNumeroAlumnosHasta.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNumeroAlumnosHasta.Label.Name = "uxlblEtiqueta"
        Me.uxfltNumeroAlumnosHasta.Label.Size = New System.Drawing.Size(13, 13)
        Me.uxfltNumeroAlumnosHasta.Label.TabIndex = 0
        Me.uxfltNumeroAlumnosHasta.Label.Text = "a"
        Me.uxfltNumeroAlumnosHasta.Location = New System.Drawing.Point(346, 63)
        Me.uxfltNumeroAlumnosHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNumeroAlumnosHasta.MargenPanelControles = -100
        Me.uxfltNumeroAlumnosHasta.Maximum = New Decimal(New Integer() {2147483646, 0, 0, 0})
        Me.uxfltNumeroAlumnosHasta.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxfltNumeroAlumnosHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNumeroAlumnosHasta.Name = "uxfltNumeroAlumnosHasta"
        Me.uxfltNumeroAlumnosHasta.NombreCampo = Nothing
        Me.uxfltNumeroAlumnosHasta.NombreParametro = Nothing
        Me.uxfltNumeroAlumnosHasta.Size = New System.Drawing.Size(69, 24)
        Me.uxfltNumeroAlumnosHasta.TabIndex = 9
        Me.uxfltNumeroAlumnosHasta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltNumeroAlumnosHasta.ThousandsSeparator = False
        Me.uxfltNumeroAlumnosHasta.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.uxfltNumeroAlumnosHasta.Visible = False
        '
        'uxfltPropietario_Combo
        '
        Me.uxfltPropietario_Combo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltPropietario_Combo.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario_Combo.CheckBox.AutoSize = True
        Me.uxfltPropietario_Combo.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario_Combo.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPropietario_Combo.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPropietario_Combo.CheckBox.Size = New System.Drawing.Size(78, 17)
        Me.uxfltPropietario_Combo.CheckBox.TabIndex = 0
        Me.uxfltPropietario_Combo.CheckBox.Text = "Propietario"
        Me.uxfltPropietario_Combo.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPropietario_Combo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPropietario_Combo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltPropietario_Combo.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltPropietario_Combo.Location = New System.Drawing.Point(430, 15)
        Me.uxfltPropietario_Combo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPropietario_Combo.MargenPanelControles = -30
        Me.uxfltPropietario_Combo.MiembroMostrar = "Denominacion"
        Me.uxfltPropietario_Combo.MiembroValor = "IdCentro"
        Me.uxfltPropietario_Combo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPropietario_Combo.Name = "uxfltPropietario_Combo"
        Me.uxfltPropietario_Combo.NombreParametro = "@IdPropietario"
        Me.uxfltPropietario_Combo.ProcSelect = "up_sepe_Centros_Select"
        Me.uxfltPropietario_Combo.Size = New System.Drawing.Size(496, 24)
        Me.uxfltPropietario_Combo.TabIndex = 3
        '
        'uxfltCIF_Propietario
        '
        Me.uxfltCIF_Propietario.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCIF_Propietario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCIF_Propietario.CheckBox.AutoSize = True
        Me.uxfltCIF_Propietario.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCIF_Propietario.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCIF_Propietario.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCIF_Propietario.CheckBox.Size = New System.Drawing.Size(91, 17)
        Me.uxfltCIF_Propietario.CheckBox.TabIndex = 0
        Me.uxfltCIF_Propietario.CheckBox.Text = "Nº doc. prop."
        Me.uxfltCIF_Propietario.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCIF_Propietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCIF_Propietario.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltCIF_Propietario.Location = New System.Drawing.Point(5, 15)
        Me.uxfltCIF_Propietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCIF_Propietario.MargenPanelControles = -25
        Me.uxfltCIF_Propietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCIF_Propietario.Name = "uxfltCIF_Propietario"
        Me.uxfltCIF_Propietario.NombreParametro = "@CIF_Propietario"
        Me.uxfltCIF_Propietario.Size = New System.Drawing.Size(172, 24)
        Me.uxfltCIF_Propietario.TabIndex = 0
        Me.uxfltCIF_Propietario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCIF_Propietario.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Normal
        Me.uxfltCIF_Propietario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfltPropietario
        '
        Me.uxfltPropietario.AnchoListBox = 0
        Me.uxfltPropietario.AutoCargarDatos = True
        Me.uxfltPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario.Buscador = True
        Me.uxfltPropietario.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.Inmediata
        Me.uxfltPropietario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltPropietario.CheckBox.AutoSize = True
        Me.uxfltPropietario.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPropietario.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPropietario.CheckBox.Size = New System.Drawing.Size(78, 17)
        Me.uxfltPropietario.CheckBox.TabIndex = 0
        Me.uxfltPropietario.CheckBox.Text = "Propietario"
        Me.uxfltPropietario.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPropietario.ControlEnlazado = Nothing
        Me.uxfltPropietario.DataTable = Nothing
        Me.uxfltPropietario.Enabled = False
        Me.uxfltPropietario.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltPropietario.IgnorarAcentos = False
        Me.uxfltPropietario.LanzarClickBotonF4 = False
        Me.uxfltPropietario.Location = New System.Drawing.Point(430, 15)
        Me.uxfltPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPropietario.MargenPanelControles = -30
        Me.uxfltPropietario.MiembroFiltrar = Nothing
        Me.uxfltPropietario.MiembroMostrar = Nothing
        Me.uxfltPropietario.MiembroValor = Nothing
        Me.uxfltPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPropietario.Name = "uxfltPropietario"
        Me.uxfltPropietario.NombreParametro = "@IdPropietario"
        Me.uxfltPropietario.NombreParametroFiltrado = Nothing
        Me.uxfltPropietario.ProcSelect = Nothing
        Me.uxfltPropietario.Size = New System.Drawing.Size(496, 24)
        Me.uxfltPropietario.TabIndex = 2
        Me.uxfltPropietario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltPropietario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfltTipoPropietario
        '
        Me.uxfltTipoPropietario.AutoCargarDatos = True
        Me.uxfltTipoPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoPropietario.CheckBox.AutoSize = True
        Me.uxfltTipoPropietario.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoPropietario.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTipoPropietario.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTipoPropietario.CheckBox.Size = New System.Drawing.Size(91, 17)
        Me.uxfltTipoPropietario.CheckBox.TabIndex = 0
        Me.uxfltTipoPropietario.CheckBox.Text = "T. propietario"
        Me.uxfltTipoPropietario.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTipoPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTipoPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTipoPropietario.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltTipoPropietario.Location = New System.Drawing.Point(190, 15)
        Me.uxfltTipoPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTipoPropietario.MargenPanelControles = -25
        Me.uxfltTipoPropietario.MiembroMostrar = "Nombre"
        Me.uxfltTipoPropietario.MiembroValor = "IdTipoPropietario"
        Me.uxfltTipoPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTipoPropietario.Name = "uxfltTipoPropietario"
        Me.uxfltTipoPropietario.NombreParametro = "@IdTipoPropietario"
        Me.uxfltTipoPropietario.ProcSelect = "up_au_AulasTiposPropietario_Select"
        Me.uxfltTipoPropietario.SeleccionarSiempre = True
        Me.uxfltTipoPropietario.Size = New System.Drawing.Size(225, 24)
        Me.uxfltTipoPropietario.TabIndex = 1
        Me.uxfltTipoPropietario.UsarComboEscribe = True
        '
        'uxfltNombre
        '
        Me.uxfltNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.uxfltNombre.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltNombre.Location = New System.Drawing.Point(430, 39)
        Me.uxfltNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNombre.MargenPanelControles = -30
        Me.uxfltNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNombre.Name = "uxfltNombre"
        Me.uxfltNombre.NombreParametro = "@Nombre"
        Me.uxfltNombre.Size = New System.Drawing.Size(496, 24)
        Me.uxfltNombre.TabIndex = 6
        Me.uxfltNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNombre.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Normal
        Me.uxfltNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 61)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscar.TabIndex = 14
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
        'uxToolStripOtros
        '
        Me.uxToolStripOtros.BackgroundImage = CType(resources.GetObject("uxToolStripOtros.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripOtros.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripOtros.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripOtros.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripOtros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonOcupacion, Me.uxToolStripButtonOtrasOcupaciones, Me.uxToolStripButtonContratosAlquiler, Me.uxToolStripButtonEspecialidades})
        Me.uxToolStripOtros.Location = New System.Drawing.Point(483, 0)
        Me.uxToolStripOtros.Name = "uxToolStripOtros"
        Me.uxToolStripOtros.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripOtros.Size = New System.Drawing.Size(130, 27)
        Me.uxToolStripOtros.TabIndex = 3
        Me.uxToolStripOtros.Text = "Otros"
        '
        'uxToolStripButtonOcupacion
        '
        Me.uxToolStripButtonOcupacion.AutoSize = False
        Me.uxToolStripButtonOcupacion.AutoToolTip = False
        Me.uxToolStripButtonOcupacion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonOcupacion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonOcupacion.Name = "uxToolStripButtonOcupacion"
        Me.uxToolStripButtonOcupacion.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonOcupacion.Text = "CalendarioAzul16"
        Me.uxToolStripButtonOcupacion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonOcupacion.ToolTipText = "Ocupación del aula"
        '
        'uxToolStripButtonOtrasOcupaciones
        '
        Me.uxToolStripButtonOtrasOcupaciones.AutoSize = False
        Me.uxToolStripButtonOtrasOcupaciones.AutoToolTip = False
        Me.uxToolStripButtonOtrasOcupaciones.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonOtrasOcupaciones.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonOtrasOcupaciones.Name = "uxToolStripButtonOtrasOcupaciones"
        Me.uxToolStripButtonOtrasOcupaciones.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonOtrasOcupaciones.Text = "PizarraPersona16"
        Me.uxToolStripButtonOtrasOcupaciones.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonOtrasOcupaciones.ToolTipText = "Otras ocupaciones del aula"
        '
        'uxToolStripButtonContratosAlquiler
        '
        Me.uxToolStripButtonContratosAlquiler.AutoSize = False
        Me.uxToolStripButtonContratosAlquiler.AutoToolTip = False
        Me.uxToolStripButtonContratosAlquiler.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonContratosAlquiler.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonContratosAlquiler.Name = "uxToolStripButtonContratosAlquiler"
        Me.uxToolStripButtonContratosAlquiler.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonContratosAlquiler.Text = "PortapapelesModificar16"
        Me.uxToolStripButtonContratosAlquiler.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonContratosAlquiler.ToolTipText = "Contratos de alquiler"
        '
        'uxToolStripDatos
        '
        Me.uxToolStripDatos.BackgroundImage = CType(resources.GetObject("uxToolStripDatos.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripDatos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripDatos.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripDatos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripDatos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonFiltrar, Me.uxToolStripButtonBuscar})
        Me.uxToolStripDatos.Location = New System.Drawing.Point(675, 0)
        Me.uxToolStripDatos.Name = "uxToolStripDatos"
        Me.uxToolStripDatos.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripDatos.Size = New System.Drawing.Size(51, 27)
        Me.uxToolStripDatos.TabIndex = 2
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
        'uxToolStripButtonEspecialidades
        '
        Me.uxToolStripButtonEspecialidades.AutoSize = False
        Me.uxToolStripButtonEspecialidades.AutoToolTip = False
        Me.uxToolStripButtonEspecialidades.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonEspecialidades.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonEspecialidades.Name = "uxToolStripButtonEspecialidades"
        Me.uxToolStripButtonEspecialidades.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonEspecialidades.Text = "CarpetaAmarillaLupa16"
        Me.uxToolStripButtonEspecialidades.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonEspecialidades.ToolTipText = "Especialidades"
        '
        'AulasForm
        '
        Me.Alto = 300
        Me.AltoGrid = 545
        Me.Ancho = 300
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
        Me.InformacionNotificaciones.CampoDescripcionRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdIdentidad = Nothing
        Me.InformacionNotificaciones.CampoIdRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdSociedad = Nothing
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "AulasForm"
        Me.NombreId = "@IdAula"
        Me.NombreIdRegistro = "IdAula"
        Me.NombreMostrarModoSeleccion = "Nombre"
        Me.NombreValorModoSeleccion = "IdAula"
        Me.Posicion = New System.Drawing.Point(15, 15)
        Me.ProcDelete = "up_au_Aulas_Delete"
        Me.ProcInsert = "up_au_Aulas_Insert"
        Me.ProcSelect = "up_au_Aulas_Select"
        Me.ProcUpdate = "up_au_Aulas_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Pizarra16"
        Me.Text = "Aulas"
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
        CType(Me.uxgrdDetallesPropietarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxFiltros.ResumeLayout(False)
        Me.uxToolStripGeneral.ResumeLayout(False)
        Me.uxToolStripGeneral.PerformLayout()
        Me.uxToolStripOtros.ResumeLayout(False)
        Me.uxToolStripOtros.PerformLayout()
        Me.uxToolStripDatos.ResumeLayout(False)
        Me.uxToolStripDatos.PerformLayout()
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
    Friend WithEvents uxfltPropietario As Recursos.FiltroBuscar
    Friend WithEvents uxfltTipoPropietario As Recursos.FiltroCombo
    Friend WithEvents uxgrdDetallesPropietarios As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnDPTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDPPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxfltPropietario_Combo As Recursos.FiltroCombo
    Friend WithEvents uxfltCIF_Propietario As Recursos.FiltroText
    Friend WithEvents uxfltSuperficieDesde As Recursos.FiltroNumeric
    Friend WithEvents uxfltSuperficieHasta As Recursos.LabelNumeric
    Friend WithEvents uxfltNumeroAlumnosDesde As Recursos.FiltroNumeric
    Friend WithEvents uxfltNumeroAlumnosHasta As Recursos.LabelNumeric
    Friend WithEvents uxfltCodigo As Recursos.FiltroText
    Friend WithEvents uxfltProvincia As Recursos.FiltroCombo
    Friend WithEvents uxfltPoblacion As Recursos.FiltroText
    Friend WithEvents uxColumnIdAula As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnArchivos As System.Windows.Forms.DataGridViewImageColumn

    Friend WithEvents uxColumnVerDetallePropietarios As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSuperficie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCapacidadAlumnos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigoPostal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPoblacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnProvincia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxToolStripOtros As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonOcupacion As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonContratosAlquiler As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonOtrasOcupaciones As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonEspecialidades As System.Windows.Forms.ToolStripButton
End Class
