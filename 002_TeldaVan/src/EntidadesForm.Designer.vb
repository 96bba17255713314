Imports Recursos.Comun.ControlEntidad
Imports Recursos.Comun.Extensiones
Imports Recursos.Comun.ControlUX
Partial Public Class EntidadesForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

    Friend WithEvents uxToolStripContainer As System.Windows.Forms.ToolStripContainer
    Friend WithEvents uxStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents uxToolStripStatusLabelFiltro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripStatusLabelRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents uxgrdEntidades As System.Windows.Forms.DataGridView
    Friend WithEvents uxGroupBoxFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbProvincia As System.Windows.Forms.ComboBox
    Friend WithEvents uxchkProvincia As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkDocumentoIdentificacion As System.Windows.Forms.CheckBox
    Friend WithEvents uxtxtNombre As System.Windows.Forms.TextBox
    Friend WithEvents uxchkNombre As System.Windows.Forms.CheckBox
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
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxtxtDocumentoIdentificacion As System.Windows.Forms.TextBox
    Friend WithEvents uxcmbPais As System.Windows.Forms.ComboBox
    Friend WithEvents uxchkPais As System.Windows.Forms.CheckBox
    Friend WithEvents uxtxtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents uxchkObservaciones As System.Windows.Forms.CheckBox
    Friend WithEvents uxcmbTipoEntidad As System.Windows.Forms.ComboBox
    Friend WithEvents uxchkTipoEntidad As System.Windows.Forms.CheckBox
    Friend WithEvents uxcmbIdEntidadEmpresaColaboradora As System.Windows.Forms.ComboBox
    Friend WithEvents uxchkIdEntidadEmpresaColaboradora As System.Windows.Forms.CheckBox
    Friend WithEvents uxToolStripFacturacion As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonTarifasProveedor As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxcmbMarcoColaboracion As Recursos.ComboBoxI
    Friend WithEvents uxchkMarcoColaboracion As System.Windows.Forms.CheckBox
    Friend WithEvents uxcmbUsuarioEnviado As Recursos.ComboBoxI
    Friend WithEvents uxchkUsuarioEnviado As System.Windows.Forms.CheckBox
    Friend WithEvents uxToolStripOtros As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonAbrirSeguridad As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxlstProvinciasAsignadas As System.Windows.Forms.ListBox
    Friend WithEvents uxchkProvinciasAsignadas As System.Windows.Forms.CheckBox
    Friend WithEvents uxToolStripContactos As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonVerContactosComerciales As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripExportacionGlobe As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonInformes As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxLabelExisteGlobeDiferencias As System.Windows.Forms.Label
    Friend WithEvents uxLabelNoExisteGlobe As System.Windows.Forms.Label
    Friend WithEvents uxchkEstadoExportacion As System.Windows.Forms.CheckBox
    Friend WithEvents uxlstEstadoExportacion As Recursos.ListBoxI
    Friend WithEvents uxfltExportable As Recursos.FiltroCombo
    Friend WithEvents uxfltPrescriptor As Recursos.FiltroCombo
    Friend WithEvents uxfltConsultor As Recursos.FiltroCombo
    Friend WithEvents uxToolStripButtonCambiarConsultor As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonConfiguracionesExportaciones As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxfltRazonSocial As Recursos.FiltroText
    Friend WithEvents uxfltEmail As Recursos.FiltroText
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents uxColumnIdEntidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoEntidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoDocumentoIdentificacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDocumentoIdentificacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRazonSocial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreComercial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDireccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPoblacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnProvincia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigoPostal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEmail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTelefono As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnMovil As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPais As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoEntidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEntidadExisteEnGlobe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnExportable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombrePrescriptor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnConsultor As System.Windows.Forms.DataGridViewTextBoxColumn
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxgrdEntidades = New System.Windows.Forms.DataGridView
        Me.uxGroupBoxFiltros = New System.Windows.Forms.GroupBox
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
        Me.uxToolStripFacturacion = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonTarifasProveedor = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripOtros = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonAbrirSeguridad = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonCambiarConsultor = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonConfiguracionesExportaciones = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripContactos = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonVerContactosComerciales = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripExportacionGlobe = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonInformes = New System.Windows.Forms.ToolStripButton
        Me.uxchkNombre = New System.Windows.Forms.CheckBox
        Me.uxtxtNombre = New System.Windows.Forms.TextBox
        Me.uxchkDocumentoIdentificacion = New System.Windows.Forms.CheckBox
        Me.uxtxtDocumentoIdentificacion = New System.Windows.Forms.TextBox
        Me.uxchkProvincia = New System.Windows.Forms.CheckBox
        Me.uxcmbProvincia = New System.Windows.Forms.ComboBox
        Me.uxchkPais = New System.Windows.Forms.CheckBox
        Me.uxcmbPais = New System.Windows.Forms.ComboBox
        Me.uxchkObservaciones = New System.Windows.Forms.CheckBox
        Me.uxtxtObservaciones = New System.Windows.Forms.TextBox
        Me.uxchkTipoEntidad = New System.Windows.Forms.CheckBox
        Me.uxcmbTipoEntidad = New System.Windows.Forms.ComboBox
        Me.uxchkIdEntidadEmpresaColaboradora = New System.Windows.Forms.CheckBox
        Me.uxcmbIdEntidadEmpresaColaboradora = New System.Windows.Forms.ComboBox
        Me.uxchkMarcoColaboracion = New System.Windows.Forms.CheckBox
        Me.uxcmbMarcoColaboracion = New Recursos.ComboBoxI
        Me.uxchkUsuarioEnviado = New System.Windows.Forms.CheckBox
        Me.uxcmbUsuarioEnviado = New Recursos.ComboBoxI
        Me.uxchkProvinciasAsignadas = New System.Windows.Forms.CheckBox
        Me.uxlstProvinciasAsignadas = New System.Windows.Forms.ListBox
        Me.uxchkEstadoExportacion = New System.Windows.Forms.CheckBox
        Me.uxlstEstadoExportacion = New Recursos.ListBoxI
        Me.uxfltRazonSocial = New Recursos.FiltroText
        Me.uxfltEmail = New Recursos.FiltroText
        Me.uxfltExportable = New Recursos.FiltroCombo
        Me.uxfltPrescriptor = New Recursos.FiltroCombo
        Me.uxfltConsultor = New Recursos.FiltroCombo
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.uxbtnBuscar = New System.Windows.Forms.Button
        Me.uxLabelNoExisteGlobe = New System.Windows.Forms.Label
        Me.uxLabelExisteGlobeDiferencias = New System.Windows.Forms.Label
        Me.uxColumnIdEntidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoEntidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoDocumentoIdentificacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDocumentoIdentificacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnRazonSocial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombreComercial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDireccion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPoblacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnProvincia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCodigoPostal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEmail = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTelefono = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnMovil = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPais = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoEntidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEntidadExisteEnGlobe = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnExportable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdCliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombrePrescriptor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnConsultor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxGroupBoxFiltros.SuspendLayout()
        CType(Me.uxgrdEntidades, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxToolStripContainer
        '
        Me.uxToolStripContainer.BottomToolStripPanel.Controls.Add(Me.uxStatusStrip)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgrdEntidades)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxGroupBoxFiltros)
        Me.uxToolStripContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxToolStripContainer.LeftToolStripPanelVisible = False
        Me.uxToolStripContainer.RightToolStripPanelVisible = False
        Me.uxToolStripContainer.Name = "uxToolStripContainer"
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripExportacionGlobe)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripContactos)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripOtros)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripFacturacion)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripDatos)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripGeneral)
        '
        'uxStatusStrip
        '
        Me.uxStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripStatusLabelFiltro, Me.uxToolStripStatusLabelRegistros, Me.uxToolStripProgressBar})
        Me.uxStatusStrip.Name = "uxStatusStrip"
        Me.uxToolStripStatusLabelFiltro.Name = "uxToolStripStatusLabelFiltro"
        Me.uxToolStripStatusLabelFiltro.Spring = True
        Me.uxToolStripStatusLabelFiltro.Text = "Sin filtro"
        Me.uxToolStripStatusLabelRegistros.Name = "uxToolStripStatusLabelRegistros"
        Me.uxToolStripStatusLabelRegistros.Text = "Mostrando 0 registro(s)"
        Me.uxToolStripProgressBar.Name = "uxToolStripProgressBar"
        '
        'uxToolStripGeneral
        '
        Me.uxToolStripGeneral.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripGeneral.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonNuevo, Me.uxToolStripButtonVer, Me.uxToolStripButtonModificar, Me.uxToolStripButtonEliminar, Me.uxToolStripSeparator, Me.uxToolStripButtonSalir})
        Me.uxToolStripGeneral.Name = "uxToolStripGeneral"
        Me.uxToolStripButtonNuevo.Name = "uxToolStripButtonNuevo"
        Me.uxToolStripButtonNuevo.Text = "Nuevo"
        Me.uxToolStripButtonVer.Name = "uxToolStripButtonVer"
        Me.uxToolStripButtonVer.Text = "Ver"
        Me.uxToolStripButtonModificar.Name = "uxToolStripButtonModificar"
        Me.uxToolStripButtonModificar.Text = "Modificar"
        Me.uxToolStripButtonEliminar.Name = "uxToolStripButtonEliminar"
        Me.uxToolStripButtonEliminar.Text = "Eliminar"
        Me.uxToolStripSeparator.Name = "uxToolStripSeparator"
        Me.uxToolStripButtonSalir.Name = "uxToolStripButtonSalir"
        Me.uxToolStripButtonSalir.Text = "Salir"
        '
        'uxToolStripDatos
        '
        Me.uxToolStripDatos.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripDatos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonFiltrar, Me.uxToolStripButtonBuscar})
        Me.uxToolStripDatos.Name = "uxToolStripDatos"
        Me.uxToolStripButtonFiltrar.Name = "uxToolStripButtonFiltrar"
        Me.uxToolStripButtonFiltrar.Text = "Filtrar"
        Me.uxToolStripButtonBuscar.Name = "uxToolStripButtonBuscar"
        Me.uxToolStripButtonBuscar.Text = "Buscar"
        '
        'uxToolStripFacturacion
        '
        Me.uxToolStripFacturacion.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripFacturacion.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonTarifasProveedor})
        Me.uxToolStripFacturacion.Name = "uxToolStripFacturacion"
        Me.uxToolStripButtonTarifasProveedor.Name = "uxToolStripButtonTarifasProveedor"
        Me.uxToolStripButtonTarifasProveedor.Text = "Tarifas"
        '
        'uxToolStripOtros
        '
        Me.uxToolStripOtros.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripOtros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonAbrirSeguridad, Me.uxToolStripButtonCambiarConsultor, Me.uxToolStripButtonConfiguracionesExportaciones})
        Me.uxToolStripOtros.Name = "uxToolStripOtros"
        Me.uxToolStripButtonAbrirSeguridad.Name = "uxToolStripButtonAbrirSeguridad"
        Me.uxToolStripButtonAbrirSeguridad.Text = "Seguridad unificada"
        Me.uxToolStripButtonCambiarConsultor.Name = "uxToolStripButtonCambiarConsultor"
        Me.uxToolStripButtonCambiarConsultor.Text = "Cambiar consultor"
        Me.uxToolStripButtonConfiguracionesExportaciones.Name = "uxToolStripButtonConfiguracionesExportaciones"
        Me.uxToolStripButtonConfiguracionesExportaciones.Text = "Configuraciones de exportación"
        '
        'uxToolStripContactos
        '
        Me.uxToolStripContactos.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripContactos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonVerContactosComerciales})
        Me.uxToolStripContactos.Name = "uxToolStripContactos"
        Me.uxToolStripButtonVerContactosComerciales.Name = "uxToolStripButtonVerContactosComerciales"
        Me.uxToolStripButtonVerContactosComerciales.Text = "Contactos comerciales"
        '
        'uxToolStripExportacionGlobe
        '
        Me.uxToolStripExportacionGlobe.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripExportacionGlobe.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonInformes})
        Me.uxToolStripExportacionGlobe.Name = "uxToolStripExportacionGlobe"
        Me.uxToolStripButtonInformes.Name = "uxToolStripButtonInformes"
        Me.uxToolStripButtonInformes.Text = "Exportación XML"
        '
        'uxGroupBoxFiltros
        '
        Me.uxGroupBoxFiltros.Dock = System.Windows.Forms.DockStyle.Top
        Me.uxGroupBoxFiltros.Name = "uxGroupBoxFiltros"
        Me.uxGroupBoxFiltros.Size = New System.Drawing.Size(1016, 215)
        Me.uxGroupBoxFiltros.Text = "Filtros"
        '
        'uxchkNombre
        '
        Me.uxchkNombre.Location = New System.Drawing.Point(6, 20)
        Me.uxchkNombre.Name = "uxchkNombre"
        Me.uxchkNombre.Size = New System.Drawing.Size(140, 17)
        Me.uxchkNombre.Text = "Nombre comercial"
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Enabled = False
        Me.uxtxtNombre.Location = New System.Drawing.Point(152, 18)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(160, 21)
        '
        'uxchkDocumentoIdentificacion
        '
        Me.uxchkDocumentoIdentificacion.Location = New System.Drawing.Point(6, 46)
        Me.uxchkDocumentoIdentificacion.Name = "uxchkDocumentoIdentificacion"
        Me.uxchkDocumentoIdentificacion.Size = New System.Drawing.Size(140, 17)
        Me.uxchkDocumentoIdentificacion.Text = "Documento"
        '
        'uxtxtDocumentoIdentificacion
        '
        Me.uxtxtDocumentoIdentificacion.Enabled = False
        Me.uxtxtDocumentoIdentificacion.Location = New System.Drawing.Point(152, 44)
        Me.uxtxtDocumentoIdentificacion.Name = "uxtxtDocumentoIdentificacion"
        Me.uxtxtDocumentoIdentificacion.Size = New System.Drawing.Size(160, 21)
        '
        'uxchkProvincia
        '
        Me.uxchkProvincia.Location = New System.Drawing.Point(6, 72)
        Me.uxchkProvincia.Name = "uxchkProvincia"
        Me.uxchkProvincia.Size = New System.Drawing.Size(140, 17)
        Me.uxchkProvincia.Text = "Provincia"
        '
        'uxcmbProvincia
        '
        Me.uxcmbProvincia.Enabled = False
        Me.uxcmbProvincia.Location = New System.Drawing.Point(152, 70)
        Me.uxcmbProvincia.Name = "uxcmbProvincia"
        Me.uxcmbProvincia.Size = New System.Drawing.Size(160, 21)
        Me.uxcmbProvincia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'uxchkPais
        '
        Me.uxchkPais.Location = New System.Drawing.Point(6, 98)
        Me.uxchkPais.Name = "uxchkPais"
        Me.uxchkPais.Size = New System.Drawing.Size(140, 17)
        Me.uxchkPais.Text = "País"
        '
        'uxcmbPais
        '
        Me.uxcmbPais.Enabled = False
        Me.uxcmbPais.Location = New System.Drawing.Point(152, 96)
        Me.uxcmbPais.Name = "uxcmbPais"
        Me.uxcmbPais.Size = New System.Drawing.Size(160, 21)
        Me.uxcmbPais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'uxchkObservaciones
        '
        Me.uxchkObservaciones.Location = New System.Drawing.Point(6, 124)
        Me.uxchkObservaciones.Name = "uxchkObservaciones"
        Me.uxchkObservaciones.Size = New System.Drawing.Size(140, 17)
        Me.uxchkObservaciones.Text = "Observaciones"
        '
        'uxtxtObservaciones
        '
        Me.uxtxtObservaciones.Enabled = False
        Me.uxtxtObservaciones.Location = New System.Drawing.Point(152, 122)
        Me.uxtxtObservaciones.Name = "uxtxtObservaciones"
        Me.uxtxtObservaciones.Size = New System.Drawing.Size(160, 21)
        '
        'uxchkTipoEntidad
        '
        Me.uxchkTipoEntidad.Location = New System.Drawing.Point(330, 20)
        Me.uxchkTipoEntidad.Name = "uxchkTipoEntidad"
        Me.uxchkTipoEntidad.Size = New System.Drawing.Size(140, 17)
        Me.uxchkTipoEntidad.Text = "Tipo de entidad"
        '
        'uxcmbTipoEntidad
        '
        Me.uxcmbTipoEntidad.Enabled = False
        Me.uxcmbTipoEntidad.Location = New System.Drawing.Point(476, 18)
        Me.uxcmbTipoEntidad.Name = "uxcmbTipoEntidad"
        Me.uxcmbTipoEntidad.Size = New System.Drawing.Size(160, 21)
        Me.uxcmbTipoEntidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'uxchkIdEntidadEmpresaColaboradora
        '
        Me.uxchkIdEntidadEmpresaColaboradora.Location = New System.Drawing.Point(330, 46)
        Me.uxchkIdEntidadEmpresaColaboradora.Name = "uxchkIdEntidadEmpresaColaboradora"
        Me.uxchkIdEntidadEmpresaColaboradora.Size = New System.Drawing.Size(140, 17)
        Me.uxchkIdEntidadEmpresaColaboradora.Text = "Empresa colaboradora"
        Me.uxchkIdEntidadEmpresaColaboradora.Visible = False
        '
        'uxcmbIdEntidadEmpresaColaboradora
        '
        Me.uxcmbIdEntidadEmpresaColaboradora.Enabled = False
        Me.uxcmbIdEntidadEmpresaColaboradora.Location = New System.Drawing.Point(476, 44)
        Me.uxcmbIdEntidadEmpresaColaboradora.Name = "uxcmbIdEntidadEmpresaColaboradora"
        Me.uxcmbIdEntidadEmpresaColaboradora.Size = New System.Drawing.Size(160, 21)
        Me.uxcmbIdEntidadEmpresaColaboradora.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'uxchkMarcoColaboracion
        '
        Me.uxchkMarcoColaboracion.Location = New System.Drawing.Point(330, 72)
        Me.uxchkMarcoColaboracion.Name = "uxchkMarcoColaboracion"
        Me.uxchkMarcoColaboracion.Size = New System.Drawing.Size(140, 17)
        Me.uxchkMarcoColaboracion.Text = "Marco de colaboración"
        Me.uxchkMarcoColaboracion.Visible = False
        '
        'uxcmbMarcoColaboracion
        '
        Me.uxcmbMarcoColaboracion.Enabled = False
        Me.uxcmbMarcoColaboracion.Location = New System.Drawing.Point(476, 70)
        Me.uxcmbMarcoColaboracion.Name = "uxcmbMarcoColaboracion"
        Me.uxcmbMarcoColaboracion.Size = New System.Drawing.Size(160, 21)
        Me.uxcmbMarcoColaboracion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbMarcoColaboracion.CargarConSiNo = True
        '
        'uxchkUsuarioEnviado
        '
        Me.uxchkUsuarioEnviado.Location = New System.Drawing.Point(330, 98)
        Me.uxchkUsuarioEnviado.Name = "uxchkUsuarioEnviado"
        Me.uxchkUsuarioEnviado.Size = New System.Drawing.Size(140, 17)
        Me.uxchkUsuarioEnviado.Text = "Usuario enviado"
        '
        'uxcmbUsuarioEnviado
        '
        Me.uxcmbUsuarioEnviado.Enabled = False
        Me.uxcmbUsuarioEnviado.Location = New System.Drawing.Point(476, 96)
        Me.uxcmbUsuarioEnviado.Name = "uxcmbUsuarioEnviado"
        Me.uxcmbUsuarioEnviado.Size = New System.Drawing.Size(160, 21)
        Me.uxcmbUsuarioEnviado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbUsuarioEnviado.CargarConSiNo = True
        '
        'uxchkProvinciasAsignadas
        '
        Me.uxchkProvinciasAsignadas.Location = New System.Drawing.Point(330, 124)
        Me.uxchkProvinciasAsignadas.Name = "uxchkProvinciasAsignadas"
        Me.uxchkProvinciasAsignadas.Size = New System.Drawing.Size(140, 17)
        Me.uxchkProvinciasAsignadas.Text = "Provincias asignadas"
        Me.uxchkProvinciasAsignadas.Visible = False
        '
        'uxlstProvinciasAsignadas
        '
        Me.uxlstProvinciasAsignadas.Enabled = False
        Me.uxlstProvinciasAsignadas.Location = New System.Drawing.Point(476, 122)
        Me.uxlstProvinciasAsignadas.Name = "uxlstProvinciasAsignadas"
        Me.uxlstProvinciasAsignadas.Size = New System.Drawing.Size(160, 60)
        Me.uxlstProvinciasAsignadas.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        '
        'uxchkEstadoExportacion
        '
        Me.uxchkEstadoExportacion.Location = New System.Drawing.Point(6, 150)
        Me.uxchkEstadoExportacion.Name = "uxchkEstadoExportacion"
        Me.uxchkEstadoExportacion.Size = New System.Drawing.Size(140, 17)
        Me.uxchkEstadoExportacion.Text = "Estado en Globe"
        '
        'uxlstEstadoExportacion
        '
        Me.uxlstEstadoExportacion.Enabled = False
        Me.uxlstEstadoExportacion.Location = New System.Drawing.Point(152, 148)
        Me.uxlstEstadoExportacion.Name = "uxlstEstadoExportacion"
        Me.uxlstEstadoExportacion.Size = New System.Drawing.Size(160, 60)
        Me.uxlstEstadoExportacion.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.uxlstEstadoExportacion.UsarCustomTable = True
        Me.uxlstEstadoExportacion.CustomTable.Add(New Recursos.ListBoxI.CustomTableRow With {.Valor = 0, .Nombre = "Existe en Globe"})
        Me.uxlstEstadoExportacion.CustomTable.Add(New Recursos.ListBoxI.CustomTableRow With {.Valor = 1, .Nombre = "No existe en Globe"})
        Me.uxlstEstadoExportacion.CustomTable.Add(New Recursos.ListBoxI.CustomTableRow With {.Valor = 2, .Nombre = "Existe en Globe con diferencias"})
        '
        'uxfltRazonSocial
        '
        Me.uxfltRazonSocial.CheckBox.Text = "Razón social"
        Me.uxfltRazonSocial.Location = New System.Drawing.Point(654, 18)
        Me.uxfltRazonSocial.Name = "uxfltRazonSocial"
        Me.uxfltRazonSocial.NombreParametro = "@RazonSocial"
        Me.uxfltRazonSocial.Size = New System.Drawing.Size(310, 24)
        '
        'uxfltEmail
        '
        Me.uxfltEmail.CheckBox.Text = "Email"
        Me.uxfltEmail.Location = New System.Drawing.Point(654, 44)
        Me.uxfltEmail.Name = "uxfltEmail"
        Me.uxfltEmail.NombreParametro = "@Email"
        Me.uxfltEmail.Size = New System.Drawing.Size(310, 24)
        '
        'uxfltExportable
        '
        Me.uxfltExportable.CheckBox.Text = "Exportable"
        Me.uxfltExportable.Location = New System.Drawing.Point(654, 70)
        Me.uxfltExportable.Name = "uxfltExportable"
        Me.uxfltExportable.NombreParametro = "@Exportable"
        Me.uxfltExportable.Size = New System.Drawing.Size(310, 24)
        Me.uxfltExportable.CargarConSiNo = True
        '
        'uxfltPrescriptor
        '
        Me.uxfltPrescriptor.CheckBox.Text = "Prescriptor"
        Me.uxfltPrescriptor.Location = New System.Drawing.Point(654, 96)
        Me.uxfltPrescriptor.Name = "uxfltPrescriptor"
        Me.uxfltPrescriptor.NombreParametro = "@IdPrescriptor"
        Me.uxfltPrescriptor.Size = New System.Drawing.Size(310, 24)
        Me.uxfltPrescriptor.MiembroMostrar = "NombreComercial"
        Me.uxfltPrescriptor.MiembroValor = "IdEntidad"
        Me.uxfltPrescriptor.ProcSelect = "up_cf_Entidades_Select_ExceptoID"
        '
        'uxfltConsultor
        '
        Me.uxfltConsultor.CheckBox.Text = "Consultor"
        Me.uxfltConsultor.Location = New System.Drawing.Point(654, 122)
        Me.uxfltConsultor.Name = "uxfltConsultor"
        Me.uxfltConsultor.NombreParametro = "@IdConsultor"
        Me.uxfltConsultor.Size = New System.Drawing.Size(310, 24)
        Me.uxfltConsultor.MiembroMostrar = "NombreCompleto"
        Me.uxfltConsultor.MiembroValor = "idpersonal"
        Me.uxfltConsultor.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@Consultor", "1"))
        Me.uxfltConsultor.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@Obsoleto", "0"))
        Me.uxfltConsultor.ProcSelect = "up_fx_Personal_Select_Formulario"
        '
        'CheckBox1
        '
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Visible = False
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(930, 178)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.Size = New System.Drawing.Size(75, 30)
        Me.uxbtnBuscar.Text = "Buscar"
        '
        'uxLabelNoExisteGlobe
        '
        Me.uxLabelNoExisteGlobe.AutoSize = True
        Me.uxLabelNoExisteGlobe.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        Me.uxLabelNoExisteGlobe.Location = New System.Drawing.Point(330, 190)
        Me.uxLabelNoExisteGlobe.Name = "uxLabelNoExisteGlobe"
        Me.uxLabelNoExisteGlobe.Text = "No existe en Globe"
        '
        'uxLabelExisteGlobeDiferencias
        '
        Me.uxLabelExisteGlobeDiferencias.AutoSize = True
        Me.uxLabelExisteGlobeDiferencias.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.uxLabelExisteGlobeDiferencias.Location = New System.Drawing.Point(474, 190)
        Me.uxLabelExisteGlobeDiferencias.Name = "uxLabelExisteGlobeDiferencias"
        Me.uxLabelExisteGlobeDiferencias.Text = "Existe en Globe con diferencias"
        Me.uxGroupBoxFiltros.Controls.AddRange(New System.Windows.Forms.Control() {Me.uxchkNombre, Me.uxtxtNombre, Me.uxchkDocumentoIdentificacion, Me.uxtxtDocumentoIdentificacion, Me.uxchkProvincia, Me.uxcmbProvincia, Me.uxchkPais, Me.uxcmbPais, Me.uxchkObservaciones, Me.uxtxtObservaciones, Me.uxchkTipoEntidad, Me.uxcmbTipoEntidad, Me.uxchkIdEntidadEmpresaColaboradora, Me.uxcmbIdEntidadEmpresaColaboradora, Me.uxchkMarcoColaboracion, Me.uxcmbMarcoColaboracion, Me.uxchkUsuarioEnviado, Me.uxcmbUsuarioEnviado, Me.uxchkProvinciasAsignadas, Me.uxlstProvinciasAsignadas, Me.uxchkEstadoExportacion, Me.uxlstEstadoExportacion, Me.uxfltRazonSocial, Me.uxfltEmail, Me.uxfltExportable, Me.uxfltPrescriptor, Me.uxfltConsultor, Me.CheckBox1, Me.uxbtnBuscar, Me.uxLabelNoExisteGlobe, Me.uxLabelExisteGlobeDiferencias})
        '
        'uxgrdEntidades
        '
        Me.uxgrdEntidades.AllowUserToAddRows = False
        Me.uxgrdEntidades.AllowUserToDeleteRows = False
        Me.uxgrdEntidades.AutoGenerateColumns = False
        Me.uxgrdEntidades.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdEntidad, Me.uxColumnIdTipoEntidad, Me.uxColumnTipoDocumentoIdentificacion, Me.uxColumnDocumentoIdentificacion, Me.uxColumnRazonSocial, Me.uxColumnNombreComercial, Me.uxColumnDireccion, Me.uxColumnPoblacion, Me.uxColumnProvincia, Me.uxColumnCodigoPostal, Me.uxColumnEmail, Me.uxColumnTelefono, Me.uxColumnMovil, Me.uxColumnPais, Me.uxColumnTipoEntidad, Me.uxColumnEntidadExisteEnGlobe, Me.uxColumnExportable, Me.uxColumnIdCliente, Me.uxColumnNombrePrescriptor, Me.uxColumnConsultor})
        Me.uxgrdEntidades.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxgrdEntidades.Name = "uxgrdEntidades"
        Me.uxgrdEntidades.ReadOnly = True
        Me.uxgrdEntidades.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'uxColumnIdEntidad
        '
        Me.uxColumnIdEntidad.DataPropertyName = "IdEntidad"
        Me.uxColumnIdEntidad.HeaderText = "Id"
        Me.uxColumnIdEntidad.Name = "uxColumnIdEntidad"
        Me.uxColumnIdEntidad.Visible = False
        '
        'uxColumnIdTipoEntidad
        '
        Me.uxColumnIdTipoEntidad.DataPropertyName = "IdTipoEntidad"
        Me.uxColumnIdTipoEntidad.HeaderText = "Id tipo"
        Me.uxColumnIdTipoEntidad.Name = "uxColumnIdTipoEntidad"
        Me.uxColumnIdTipoEntidad.Visible = False
        '
        'uxColumnTipoDocumentoIdentificacion
        '
        Me.uxColumnTipoDocumentoIdentificacion.DataPropertyName = "TipoDocumentoIdentificacion"
        Me.uxColumnTipoDocumentoIdentificacion.HeaderText = "Tipo doc."
        Me.uxColumnTipoDocumentoIdentificacion.Name = "uxColumnTipoDocumentoIdentificacion"
        '
        'uxColumnDocumentoIdentificacion
        '
        Me.uxColumnDocumentoIdentificacion.DataPropertyName = "DocumentoIdentificacion"
        Me.uxColumnDocumentoIdentificacion.HeaderText = "Documento"
        Me.uxColumnDocumentoIdentificacion.Name = "uxColumnDocumentoIdentificacion"
        '
        'uxColumnRazonSocial
        '
        Me.uxColumnRazonSocial.DataPropertyName = "RazonSocial"
        Me.uxColumnRazonSocial.HeaderText = "Razón social"
        Me.uxColumnRazonSocial.Name = "uxColumnRazonSocial"
        '
        'uxColumnNombreComercial
        '
        Me.uxColumnNombreComercial.DataPropertyName = "NombreComercial"
        Me.uxColumnNombreComercial.HeaderText = "Nombre comercial"
        Me.uxColumnNombreComercial.Name = "uxColumnNombreComercial"
        '
        'uxColumnDireccion
        '
        Me.uxColumnDireccion.DataPropertyName = "Direccion"
        Me.uxColumnDireccion.HeaderText = "Dirección"
        Me.uxColumnDireccion.Name = "uxColumnDireccion"
        '
        'uxColumnPoblacion
        '
        Me.uxColumnPoblacion.DataPropertyName = "Poblacion"
        Me.uxColumnPoblacion.HeaderText = "Población"
        Me.uxColumnPoblacion.Name = "uxColumnPoblacion"
        '
        'uxColumnProvincia
        '
        Me.uxColumnProvincia.DataPropertyName = "Provincia"
        Me.uxColumnProvincia.HeaderText = "Provincia"
        Me.uxColumnProvincia.Name = "uxColumnProvincia"
        '
        'uxColumnCodigoPostal
        '
        Me.uxColumnCodigoPostal.DataPropertyName = "CodigoPostal"
        Me.uxColumnCodigoPostal.HeaderText = "C.P."
        Me.uxColumnCodigoPostal.Name = "uxColumnCodigoPostal"
        '
        'uxColumnEmail
        '
        Me.uxColumnEmail.DataPropertyName = "Email"
        Me.uxColumnEmail.HeaderText = "Email"
        Me.uxColumnEmail.Name = "uxColumnEmail"
        '
        'uxColumnTelefono
        '
        Me.uxColumnTelefono.DataPropertyName = "Telefono"
        Me.uxColumnTelefono.HeaderText = "Teléfono"
        Me.uxColumnTelefono.Name = "uxColumnTelefono"
        '
        'uxColumnMovil
        '
        Me.uxColumnMovil.DataPropertyName = "Movil"
        Me.uxColumnMovil.HeaderText = "Móvil"
        Me.uxColumnMovil.Name = "uxColumnMovil"
        '
        'uxColumnPais
        '
        Me.uxColumnPais.DataPropertyName = "Pais"
        Me.uxColumnPais.HeaderText = "País"
        Me.uxColumnPais.Name = "uxColumnPais"
        '
        'uxColumnTipoEntidad
        '
        Me.uxColumnTipoEntidad.DataPropertyName = "TipoEntidad"
        Me.uxColumnTipoEntidad.HeaderText = "Tipo"
        Me.uxColumnTipoEntidad.Name = "uxColumnTipoEntidad"
        '
        'uxColumnEntidadExisteEnGlobe
        '
        Me.uxColumnEntidadExisteEnGlobe.DataPropertyName = "EntidadExisteEnGlobe"
        Me.uxColumnEntidadExisteEnGlobe.HeaderText = "Existe en Globe"
        Me.uxColumnEntidadExisteEnGlobe.Name = "uxColumnEntidadExisteEnGlobe"
        Me.uxColumnEntidadExisteEnGlobe.Visible = False
        '
        'uxColumnExportable
        '
        Me.uxColumnExportable.DataPropertyName = "Exportable"
        Me.uxColumnExportable.HeaderText = "Exportable"
        Me.uxColumnExportable.Name = "uxColumnExportable"
        '
        'uxColumnIdCliente
        '
        Me.uxColumnIdCliente.DataPropertyName = "IdCliente"
        Me.uxColumnIdCliente.HeaderText = "Id cliente"
        Me.uxColumnIdCliente.Name = "uxColumnIdCliente"
        Me.uxColumnIdCliente.Visible = False
        '
        'uxColumnNombrePrescriptor
        '
        Me.uxColumnNombrePrescriptor.DataPropertyName = "NombrePrescriptor"
        Me.uxColumnNombrePrescriptor.HeaderText = "Prescriptor"
        Me.uxColumnNombrePrescriptor.Name = "uxColumnNombrePrescriptor"
        '
        'uxColumnConsultor
        '
        Me.uxColumnConsultor.DataPropertyName = "Consultor"
        Me.uxColumnConsultor.HeaderText = "Consultor"
        Me.uxColumnConsultor.Name = "uxColumnConsultor"
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.Grid = Me.uxgrdEntidades
        Me.uxMenuGrid.Name = "uxMenuGrid"
        '
        'EntidadesForm
        '
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.GridPrincipal = Me.uxgrdEntidades
        Me.GroupBoxFiltros = Me.uxGroupBoxFiltros
        Me.Name = "EntidadesForm"
        Me.NombreId = "@IdEntidad"
        Me.NombreIdRegistro = "IdEntidad"
        Me.ProcDelete = "up_cf_Entidades_Delete"
        Me.ProcInsert = "up_cf_Entidades_Insert"
        Me.ProcSelect = "up_cf_Entidades_Select"
        Me.ProcUpdate = "up_cf_Entidades_Update"
        Me.Tag = "Casa16"
        Me.Text = "Entidades"
        Me.ToolStripContainer = Me.uxToolStripContainer
        CType(Me.uxgrdEntidades, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxGroupBoxFiltros.ResumeLayout(False)
        Me.uxGroupBoxFiltros.PerformLayout()
        Me.uxToolStripContainer.ResumeLayout(False)
        Me.uxToolStripContainer.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
