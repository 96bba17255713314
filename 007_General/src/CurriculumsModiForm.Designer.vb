Imports System.ComponentModel
Imports Recursos

Partial Class CurriculumsModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20


    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ParametroGuardar1 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ParametroGuardar2 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ParametroGuardar3 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxtxtEmail = New Recursos.LabelText()
        Me.uxtxtFax = New Recursos.LabelText()
        Me.uxtxtTelefonoMovil = New Recursos.LabelText()
        Me.uxtxtTelefonoFijo = New Recursos.LabelText()
        Me.uxPanelDatosPersonales = New Recursos.PanelDatosPersonales()
        Me.uxPanelDireccion = New Recursos.PanelDireccion()
        Me.uxPanelDocumento = New Recursos.PanelDocumento()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxTabControl = New System.Windows.Forms.TabControl()
        Me.uxTabPageDatosPersonales = New System.Windows.Forms.TabPage()
        Me.uxgbxPaisesNacionalidad = New System.Windows.Forms.GroupBox()
        Me.uxPanelAsignacionPaisesNacionalidad = New Recursos.PanelAsignacion()
        Me.uxColumnIdCurriculumPaisPaisesA = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnIdCurriculumPaisesA = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnIdPaisPaisesA = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnNombrePaisesA = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnIdPaisPaisesD = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnNombrePaisesD = New System.Windows.Forms.DataGridViewColumn()
        Me.uxTabPageFormacionAcademica = New System.Windows.Forms.TabPage()
        Me.uxgbxFormacionAcademica = New System.Windows.Forms.GroupBox()
        Me.uxbtnEliminarFA = New System.Windows.Forms.Button()
        Me.uxbtnModificarFA = New System.Windows.Forms.Button()
        Me.uxbtnAñadirFA = New System.Windows.Forms.Button()
        Me.uxpckFechaFinFA = New Recursos.LabelDate()
        Me.uxpckFechaInicioFA = New Recursos.LabelDate()
        Me.uxtxtCentroFA = New Recursos.LabelText()
        Me.uxcmbTitulacionFA = New Recursos.LabelCombo()
        Me.uxtxtOtraTitulacionFA = New Recursos.LabelText()
        Me.uxcmbTipoEstudiosFA = New Recursos.LabelCombo()
        Me.uxgrdFA = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdCurriculumTipoEstudiosFA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdCurriculumFA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTipoEstudiosFA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoEstudiosFA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTitulacionFA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTitulacionFA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnOtraTitulacionFA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCentroFA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaInicioFA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaFinFA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxtxtFormacionExtraAcademica = New Recursos.LabelText()
        Me.uxTabPageDatosLaborales = New System.Windows.Forms.TabPage()
        Me.uxgbxExperienciasProfesionales = New System.Windows.Forms.GroupBox()
        Me.uxbtnDescripcionPuestoEP = New System.Windows.Forms.Button()
        Me.uxcmbSectorEmpresaEP = New Recursos.LabelCombo()
        Me.uxgrdEP = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdCurriculumExperienciaProfesionalEP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdCurriculumEP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnEmpresaFE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdSectorEmpresaFE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnSectorEmpresaFE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaInicioFE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaFinFE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPuestoFE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDescripcionPuestoFE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxtxtDescripcionPuestoEP = New Recursos.LabelText()
        Me.uxtxtPuestoEP = New Recursos.LabelText()
        Me.uxpckFechaFinEP = New Recursos.LabelDate()
        Me.uxpckFechaInicioEP = New Recursos.LabelDate()
        Me.uxtxtEmpresaEP = New Recursos.LabelText()
        Me.uxbtnEliminarEP = New System.Windows.Forms.Button()
        Me.uxbtnModificarEP = New System.Windows.Forms.Button()
        Me.uxbtnAñadirEP = New System.Windows.Forms.Button()
        Me.uxcmbSituacionLaboral = New Recursos.LabelCombo()
        Me.uxTabPageOtrosDatos = New System.Windows.Forms.TabPage()
        Me.uxlstPermisosConduccion = New Recursos.LabelList()
        Me.uxgbxNivelIdioma = New System.Windows.Forms.GroupBox()
        Me.uxbtnEliminarI = New System.Windows.Forms.Button()
        Me.uxbtnModificarI = New System.Windows.Forms.Button()
        Me.uxbtnAñadirI = New System.Windows.Forms.Button()
        Me.uxcmbTipoNivelIdiomaConversacionI = New Recursos.LabelCombo()
        Me.uxcmbTipoNivelIdiomaEscrituraI = New Recursos.LabelCombo()
        Me.uxcmbTipoNivelIdiomaLecturaI = New Recursos.LabelCombo()
        Me.uxcmbIdiomaI = New Recursos.LabelCombo()
        Me.uxgrdI = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdCurriculumIdiomaI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdCurriculumI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdIdiomaI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdiomaI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTipoNivelIdiomaLecturaI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoNivelIdiomaLecturaI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTipoNivelIdiomaEscrituraI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoNivelIdiomaEscrituraI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTipoNivelIdiomaConversacionI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoNivelIdiomaConversacionI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxcmbDisponibilidadViajar = New Recursos.LabelCombo()
        Me.uxcmbVehiculoPropio = New Recursos.LabelCombo()
        Me.uxgbxZonasPreferencia = New System.Windows.Forms.GroupBox()
        Me.uxPanelAsignacionZonasPreferencia = New Recursos.PanelAsignacion()
        Me.uxColumnIdCurriculumZonaPreferenciaZonasA = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnIdCurriculumZonasA = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnIdZonaZonasA = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnNombreZonasA = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnIdZonaZonasD = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnNombreZonasD = New System.Windows.Forms.DataGridViewColumn()
        Me.uxTabPageDatosDocente = New System.Windows.Forms.TabPage()
        Me.uxcmbImparticionCursosPostGrado = New Recursos.LabelCombo()
        Me.uxtxtImparticionCursosPostGradoTexto = New Recursos.LabelText()
        Me.uxcmbImparticionCursosFormacionContinua = New Recursos.LabelCombo()
        Me.uxtxtImparticionCursosFormacionContinuaTexto = New Recursos.LabelText()
        Me.uxcmbImparticionCursosFormacionProfesionalOcupacional = New Recursos.LabelCombo()
        Me.uxtxtImparticionCursosFormacionProfesionalOcupacionalTexto = New Recursos.LabelText()
        Me.uxcmbFormacionDidacticaMetodologica = New Recursos.LabelCombo()
        Me.uxtxtCursosCapacitadoImpartir = New Recursos.LabelText()
        Me.uxcmbExperienciaDocente = New Recursos.LabelCombo()
        Me.uxtxtExperienciaDocenteTexto = New Recursos.LabelText()
        Me.uxTabPageElearning = New System.Windows.Forms.TabPage()
        Me.uxgbxGestorContenidos = New System.Windows.Forms.GroupBox()
        Me.uxcmbConocimientosAulasVirtualesFormacion = New Recursos.LabelCombo()
        Me.uxgbxTeleformador = New System.Windows.Forms.GroupBox()
        Me.uxcmbFormacionDidacticoPedagogica = New Recursos.LabelCombo()
        Me.uxcmbTituladoArea = New Recursos.LabelCombo()
        Me.uxcmbTipoNivelExperienciaProfesionalMateria = New Recursos.LabelCombo()
        Me.uxtxtTituladoAreaTexto = New Recursos.LabelText()
        Me.uxgbxTutorDinamizador = New System.Windows.Forms.GroupBox()
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia = New Recursos.LabelCombo()
        Me.uxcmbTipoNivelConocimientosAulasVirtuales = New Recursos.LabelCombo()
        Me.uxcmbFormacionDidacticaAcreditada = New Recursos.LabelCombo()
        Me.uxcmbTipoNivelConocimientosInformatica = New Recursos.LabelCombo()
        Me.uxTabPageMaterias = New System.Windows.Forms.TabPage()
        Me.uxcmbTitulacionM = New Recursos.LabelCombo()
        Me.uxcmbExperienciaTeleformacionM = New Recursos.LabelCombo()
        Me.uxcmbExperienciaDocenteM = New Recursos.LabelCombo()
        Me.uxcmbExperienciaProfesionalM = New Recursos.LabelCombo()
        Me.uxcmbTipoNivelMateriaM = New Recursos.LabelCombo()
        Me.uxcmbMateriaM = New Recursos.LabelCombo()
        Me.uxbtnEliminarM = New System.Windows.Forms.Button()
        Me.uxbtnModificarM = New System.Windows.Forms.Button()
        Me.uxbtnAñadirM = New System.Windows.Forms.Button()
        Me.uxgrdM = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdCurriculumMateriaM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdCurriculumM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdMateriaM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnMateriaM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTipoNivelMateriaM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoNivelMateriaM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTitulacionM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTitulacionTextoM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnExperienciaProfesionalM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnExperienciaProfesionalTextoM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExperienciaDocenteM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnExperienciaDocenteTextoM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnExperienciaTeleformacionM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnExperienciaTeleformacionTextoM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxtxtDescripcion = New Recursos.LabelText()
        Me.uxpckFecha = New Recursos.LabelDate()
        Me.uxgrpDatos = New System.Windows.Forms.GroupBox()
        Me.uxtxtCadenaNombresPropietarios = New Recursos.LabelText()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxTabControl.SuspendLayout()
        Me.uxTabPageDatosPersonales.SuspendLayout()
        Me.uxgbxPaisesNacionalidad.SuspendLayout()
        Me.uxTabPageFormacionAcademica.SuspendLayout()
        Me.uxgbxFormacionAcademica.SuspendLayout()
        CType(Me.uxgrdFA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxTabPageDatosLaborales.SuspendLayout()
        Me.uxgbxExperienciasProfesionales.SuspendLayout()
        CType(Me.uxgrdEP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxTabPageOtrosDatos.SuspendLayout()
        Me.uxgbxNivelIdioma.SuspendLayout()
        CType(Me.uxgrdI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxZonasPreferencia.SuspendLayout()
        Me.uxTabPageDatosDocente.SuspendLayout()
        Me.uxTabPageElearning.SuspendLayout()
        Me.uxgbxGestorContenidos.SuspendLayout()
        Me.uxgbxTeleformador.SuspendLayout()
        Me.uxgbxTutorDinamizador.SuspendLayout()
        Me.uxTabPageMaterias.SuspendLayout()
        CType(Me.uxgrdM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgrpDatos.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(885, 674)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 2
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        Me.uxbtnGuardar.Visible = False
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(951, 674)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 3
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        Me.uxbtnSalir.Visible = False
        '
        'uxtxtEmail
        '
        Me.uxtxtEmail.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxtxtEmail.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtEmail.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtEmail.Estilo = Recursos.LabelBase.EstiloControl.Dependiente
        Me.uxtxtEmail.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtEmail.Formato = Nothing
        Me.uxtxtEmail.Label.AutoSize = True
        Me.uxtxtEmail.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtEmail.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtEmail.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtEmail.Label.Name = "uxlblEtiqueta"
        Me.uxtxtEmail.Label.Size = New System.Drawing.Size(35, 13)
        Me.uxtxtEmail.Label.TabIndex = 0
        Me.uxtxtEmail.Label.Text = "E-mail"
        Me.uxtxtEmail.Location = New System.Drawing.Point(17, 276)
        Me.uxtxtEmail.MargenPanelControles = -30
        Me.uxtxtEmail.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtEmail.MaxLength = 320
        Me.uxtxtEmail.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtEmail.Name = "uxtxtEmail"
        Me.uxtxtEmail.NombreCampo = "Email"
        Me.uxtxtEmail.NombreParametro = "@Email"
        Me.uxtxtEmail.Size = New System.Drawing.Size(577, 24)
        Me.uxtxtEmail.TabIndex = 6
        Me.uxtxtEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtEmail.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Abierto
        '
        'uxtxtFax
        '
        Me.uxtxtFax.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxtxtFax.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtFax.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtFax.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtFax.Estilo = Recursos.LabelBase.EstiloControl.Dependiente
        Me.uxtxtFax.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtFax.Formato = Nothing
        Me.uxtxtFax.Label.AutoSize = True
        Me.uxtxtFax.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtFax.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtFax.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtFax.Label.Name = "uxlblEtiqueta"
        Me.uxtxtFax.Label.Size = New System.Drawing.Size(24, 13)
        Me.uxtxtFax.Label.TabIndex = 0
        Me.uxtxtFax.Label.Text = "Fax"
        Me.uxtxtFax.Location = New System.Drawing.Point(17, 253)
        Me.uxtxtFax.MargenPanelControles = -30
        Me.uxtxtFax.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtFax.MaxLength = 9
        Me.uxtxtFax.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtFax.Name = "uxtxtFax"
        Me.uxtxtFax.NombreCampo = "Fax"
        Me.uxtxtFax.NombreParametro = "@Fax"
        Me.uxtxtFax.Size = New System.Drawing.Size(300, 24)
        Me.uxtxtFax.TabIndex = 5
        Me.uxtxtFax.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtFax.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Entero
        '
        'uxtxtTelefonoMovil
        '
        Me.uxtxtTelefonoMovil.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxtxtTelefonoMovil.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefonoMovil.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtTelefonoMovil.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtTelefonoMovil.Estilo = Recursos.LabelBase.EstiloControl.Dependiente
        Me.uxtxtTelefonoMovil.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtTelefonoMovil.Formato = Nothing
        Me.uxtxtTelefonoMovil.Label.AutoSize = True
        Me.uxtxtTelefonoMovil.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefonoMovil.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtTelefonoMovil.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtTelefonoMovil.Label.Name = "uxlblEtiqueta"
        Me.uxtxtTelefonoMovil.Label.Size = New System.Drawing.Size(76, 13)
        Me.uxtxtTelefonoMovil.Label.TabIndex = 0
        Me.uxtxtTelefonoMovil.Label.Text = "Teléfono móvil"
        Me.uxtxtTelefonoMovil.Location = New System.Drawing.Point(17, 229)
        Me.uxtxtTelefonoMovil.MargenPanelControles = -30
        Me.uxtxtTelefonoMovil.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtTelefonoMovil.MaxLength = 9
        Me.uxtxtTelefonoMovil.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtTelefonoMovil.Name = "uxtxtTelefonoMovil"
        Me.uxtxtTelefonoMovil.NombreCampo = "TelefonoMovil"
        Me.uxtxtTelefonoMovil.NombreParametro = "@TelefonoMovil"
        Me.uxtxtTelefonoMovil.Size = New System.Drawing.Size(300, 24)
        Me.uxtxtTelefonoMovil.TabIndex = 4
        Me.uxtxtTelefonoMovil.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtTelefonoMovil.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Entero
        '
        'uxtxtTelefonoFijo
        '
        Me.uxtxtTelefonoFijo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxtxtTelefonoFijo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefonoFijo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtTelefonoFijo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtTelefonoFijo.Estilo = Recursos.LabelBase.EstiloControl.Dependiente
        Me.uxtxtTelefonoFijo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtTelefonoFijo.Formato = Nothing
        Me.uxtxtTelefonoFijo.Label.AutoSize = True
        Me.uxtxtTelefonoFijo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefonoFijo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtTelefonoFijo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtTelefonoFijo.Label.Name = "uxlblEtiqueta"
        Me.uxtxtTelefonoFijo.Label.Size = New System.Drawing.Size(65, 13)
        Me.uxtxtTelefonoFijo.Label.TabIndex = 0
        Me.uxtxtTelefonoFijo.Label.Text = "Teléfono fijo"
        Me.uxtxtTelefonoFijo.Location = New System.Drawing.Point(17, 205)
        Me.uxtxtTelefonoFijo.MargenPanelControles = -30
        Me.uxtxtTelefonoFijo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtTelefonoFijo.MaxLength = 9
        Me.uxtxtTelefonoFijo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtTelefonoFijo.Name = "uxtxtTelefonoFijo"
        Me.uxtxtTelefonoFijo.NombreCampo = "TelefonoFijo"
        Me.uxtxtTelefonoFijo.NombreParametro = "@TelefonoFijo"
        Me.uxtxtTelefonoFijo.Size = New System.Drawing.Size(300, 24)
        Me.uxtxtTelefonoFijo.TabIndex = 3
        Me.uxtxtTelefonoFijo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtTelefonoFijo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Entero
        '
        'uxPanelDatosPersonales
        '
        Me.uxPanelDatosPersonales.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxPanelDatosPersonales.BackColor = System.Drawing.Color.Transparent
        Me.uxPanelDatosPersonales.Location = New System.Drawing.Point(17, 15)
        Me.uxPanelDatosPersonales.MiembroMostrarSexo = "Nombre"
        Me.uxPanelDatosPersonales.MiembroValorSexo = "IdTipo"
        Me.uxPanelDatosPersonales.Name = "uxPanelDatosPersonales"
        Me.uxPanelDatosPersonales.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoDefinicion", System.Data.DataRowVersion.Current, "7"))
        Me.uxPanelDatosPersonales.ProcedimientoSexo = "up_TiposCerrados_Select "
        Me.uxPanelDatosPersonales.Size = New System.Drawing.Size(577, 68)
        Me.uxPanelDatosPersonales.TabIndex = 0
        '
        'uxPanelDireccion
        '
        Me.uxPanelDireccion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxPanelDireccion.BackColor = System.Drawing.Color.Transparent
        Me.uxPanelDireccion.CambiarColorEnFoco = False
        Me.uxPanelDireccion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxPanelDireccion.IdPaisEspana = 1
        Me.uxPanelDireccion.Location = New System.Drawing.Point(17, 109)
        Me.uxPanelDireccion.MargenPanelControles = -49
        Me.uxPanelDireccion.MiembroMostrarPaises = "Nombre"
        Me.uxPanelDireccion.MiembroMostrarProvincias = "Nombre"
        Me.uxPanelDireccion.MiembroValorPaises = "IdPais"
        Me.uxPanelDireccion.MiembroValorProvincias = "IdProvincia"
        Me.uxPanelDireccion.MostrarLongitudLatitud = False
        Me.uxPanelDireccion.Name = "uxPanelDireccion"
        Me.uxPanelDireccion.ProcedimientoPaises = "up_Paises_Select"
        Me.uxPanelDireccion.ProcedimientoProvincias = "up_Provincias_Select"
        Me.uxPanelDireccion.Size = New System.Drawing.Size(577, 92)
        Me.uxPanelDireccion.TabIndex = 2
        '
        'uxPanelDocumento
        '
        Me.uxPanelDocumento.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxPanelDocumento.BackColor = System.Drawing.Color.Transparent
        Me.uxPanelDocumento.IdTipoCif = 29
        Me.uxPanelDocumento.IdTipoDni = 28
        Me.uxPanelDocumento.IdTipoNie = 31
        Me.uxPanelDocumento.IdTipoOtros = 0
        Me.uxPanelDocumento.IdTipoPasaporte = 30
        Me.uxPanelDocumento.IdTipoSinAsignar = 0
        Me.uxPanelDocumento.Location = New System.Drawing.Point(17, 86)
        Me.uxPanelDocumento.Name = "uxPanelDocumento"
        Me.uxPanelDocumento.Size = New System.Drawing.Size(375, 22)
        Me.uxPanelDocumento.TabIndex = 1
        Me.uxPanelDocumento.TipoPersona = Recursos.PanelDocumento.TipoPersonaDocumento.Fisica
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxTabControl
        '
        Me.uxTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTabControl.Controls.Add(Me.uxTabPageDatosPersonales)
        Me.uxTabControl.Controls.Add(Me.uxTabPageFormacionAcademica)
        Me.uxTabControl.Controls.Add(Me.uxTabPageDatosLaborales)
        Me.uxTabControl.Controls.Add(Me.uxTabPageOtrosDatos)
        Me.uxTabControl.Controls.Add(Me.uxTabPageDatosDocente)
        Me.uxTabControl.Controls.Add(Me.uxTabPageElearning)
        Me.uxTabControl.Controls.Add(Me.uxTabPageMaterias)
        Me.uxTabControl.Location = New System.Drawing.Point(4, 48)
        Me.uxTabControl.Name = "uxTabControl"
        Me.uxTabControl.SelectedIndex = 0
        Me.uxTabControl.Size = New System.Drawing.Size(1007, 623)
        Me.uxTabControl.TabIndex = 1
        '
        'uxTabPageDatosPersonales
        '
        Me.uxTabPageDatosPersonales.Controls.Add(Me.uxgbxPaisesNacionalidad)
        Me.uxTabPageDatosPersonales.Controls.Add(Me.uxtxtEmail)
        Me.uxTabPageDatosPersonales.Controls.Add(Me.uxtxtFax)
        Me.uxTabPageDatosPersonales.Controls.Add(Me.uxPanelDatosPersonales)
        Me.uxTabPageDatosPersonales.Controls.Add(Me.uxtxtTelefonoMovil)
        Me.uxTabPageDatosPersonales.Controls.Add(Me.uxPanelDocumento)
        Me.uxTabPageDatosPersonales.Controls.Add(Me.uxtxtTelefonoFijo)
        Me.uxTabPageDatosPersonales.Controls.Add(Me.uxPanelDireccion)
        Me.uxTabPageDatosPersonales.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageDatosPersonales.Name = "uxTabPageDatosPersonales"
        Me.uxTabPageDatosPersonales.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPageDatosPersonales.Size = New System.Drawing.Size(999, 597)
        Me.uxTabPageDatosPersonales.TabIndex = 0
        Me.uxTabPageDatosPersonales.Text = "Datos personales"
        Me.uxTabPageDatosPersonales.UseVisualStyleBackColor = True
        '
        'uxgbxPaisesNacionalidad
        '
        Me.uxgbxPaisesNacionalidad.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxgbxPaisesNacionalidad.Controls.Add(Me.uxPanelAsignacionPaisesNacionalidad)
        Me.uxgbxPaisesNacionalidad.Location = New System.Drawing.Point(600, 9)
        Me.uxgbxPaisesNacionalidad.Name = "uxgbxPaisesNacionalidad"
        Me.uxgbxPaisesNacionalidad.Size = New System.Drawing.Size(374, 461)
        Me.uxgbxPaisesNacionalidad.TabIndex = 7
        Me.uxgbxPaisesNacionalidad.TabStop = False
        Me.uxgbxPaisesNacionalidad.Text = "Nacionalidad"
        '
        'uxPanelAsignacionPaisesNacionalidad
        '
        Me.uxPanelAsignacionPaisesNacionalidad.BackColor = System.Drawing.Color.Transparent
        Me.uxPanelAsignacionPaisesNacionalidad.BotonesAsignacion = Recursos.PanelAsignacion.VisibilidadBotones.Ambos
        Me.uxPanelAsignacionPaisesNacionalidad.Button = Nothing
        Me.uxPanelAsignacionPaisesNacionalidad.CampoIdAsignados = "IdCurriculumPais"
        Me.uxPanelAsignacionPaisesNacionalidad.CargarDatosAlIniciarAsignados = True
        Me.uxPanelAsignacionPaisesNacionalidad.ColorFondoAsignados = System.Drawing.SystemColors.AppWorkspace
        Me.uxPanelAsignacionPaisesNacionalidad.ColorFondoDisponibles = System.Drawing.SystemColors.AppWorkspace
        Me.uxPanelAsignacionPaisesNacionalidad.ColumnaIntegridadReferencial = "IdPais"
        Me.uxPanelAsignacionPaisesNacionalidad.ColumnasGridAsignados.Add(Me.uxColumnIdCurriculumPaisPaisesA)
        Me.uxPanelAsignacionPaisesNacionalidad.ColumnasGridAsignados.Add(Me.uxColumnIdCurriculumPaisesA)
        Me.uxPanelAsignacionPaisesNacionalidad.ColumnasGridAsignados.Add(Me.uxColumnIdPaisPaisesA)
        Me.uxPanelAsignacionPaisesNacionalidad.ColumnasGridAsignados.Add(Me.uxColumnNombrePaisesA)
        Me.uxPanelAsignacionPaisesNacionalidad.ColumnasGridDisponibles.Add(Me.uxColumnIdPaisPaisesD)
        Me.uxPanelAsignacionPaisesNacionalidad.ColumnasGridDisponibles.Add(Me.uxColumnNombrePaisesD)
        Me.uxPanelAsignacionPaisesNacionalidad.Cursor = System.Windows.Forms.Cursors.Default
        Me.uxPanelAsignacionPaisesNacionalidad.DataTableAsignados = Nothing
        Me.uxPanelAsignacionPaisesNacionalidad.DataTableDisponibles = Nothing
        Me.uxPanelAsignacionPaisesNacionalidad.GridAsignadosAutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.uxPanelAsignacionPaisesNacionalidad.GridAsignadosColumnSortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxPanelAsignacionPaisesNacionalidad.GridAsignadosMinimunWidth = 0
        Me.uxPanelAsignacionPaisesNacionalidad.GridDisponiblesAutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.uxPanelAsignacionPaisesNacionalidad.GridDisponiblesColumnSortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxPanelAsignacionPaisesNacionalidad.GridDisponiblesMinimunWidth = 0
        Me.uxPanelAsignacionPaisesNacionalidad.LabelAsignados = "Asignadas"
        Me.uxPanelAsignacionPaisesNacionalidad.Location = New System.Drawing.Point(22, 18)
        Me.uxPanelAsignacionPaisesNacionalidad.MinimumSize = New System.Drawing.Size(246, 330)
        Me.uxPanelAsignacionPaisesNacionalidad.Name = "uxPanelAsignacionPaisesNacionalidad"
        Me.uxPanelAsignacionPaisesNacionalidad.ParametroIdAsignados = "@IdCurriculumPais"
        ParametroGuardar1.NombreColumna = "IdCurriculum"
        ParametroGuardar1.NombreParametro = "@IdCurriculum"
        ParametroGuardar1.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar1.ValorPorDefecto = Nothing
        ParametroGuardar2.NombreColumna = "IdPais"
        ParametroGuardar2.NombreParametro = "@IdPais"
        ParametroGuardar2.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar2.ValorPorDefecto = Nothing
        ParametroGuardar3.NombreColumna = "IdIdentidad"
        ParametroGuardar3.NombreParametro = "@IdIdentidad"
        ParametroGuardar3.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar3.ValorPorDefecto = Nothing
        Me.uxPanelAsignacionPaisesNacionalidad.ParametrosGuardar.Add(ParametroGuardar1)
        Me.uxPanelAsignacionPaisesNacionalidad.ParametrosGuardar.Add(ParametroGuardar2)
        Me.uxPanelAsignacionPaisesNacionalidad.ParametrosGuardar.Add(ParametroGuardar3)
        Me.uxPanelAsignacionPaisesNacionalidad.ParametrosSelectAsignados.Add(New System.Data.SqlClient.SqlParameter("@IdCurriculum", System.Data.SqlDbType.Int, 0, "IdCurriculum"))
        Me.uxPanelAsignacionPaisesNacionalidad.ParametrosSelectDisponibles.Add(New System.Data.SqlClient.SqlParameter("@IdsPaisNotIn", System.Data.SqlDbType.VarChar, 0, "IdsPaisNotIn"))
        Me.uxPanelAsignacionPaisesNacionalidad.ProcDeleteAsignados = "up_Curriculums_PaisesNacionalidad_Delete"
        Me.uxPanelAsignacionPaisesNacionalidad.ProcInsertAsignados = "up_Curriculums_PaisesNacionalidad_Insert"
        Me.uxPanelAsignacionPaisesNacionalidad.ProcSelectAsignados = "up_Curriculums_PaisesNacionalidad_Select_PanelDeAsignacion"
        Me.uxPanelAsignacionPaisesNacionalidad.ProcSelectDisponibles = "up_Paises_Select"
        Me.uxPanelAsignacionPaisesNacionalidad.Size = New System.Drawing.Size(331, 426)
        Me.uxPanelAsignacionPaisesNacionalidad.TabIndex = 0
        '
        'uxColumnIdCurriculumPaisPaisesA
        '
        Me.uxColumnIdCurriculumPaisPaisesA.DataPropertyName = "IdCurriculumPais"
        Me.uxColumnIdCurriculumPaisPaisesA.HeaderText = "IdCurriculumPais"
        Me.uxColumnIdCurriculumPaisPaisesA.Name = "uxColumnIdCurriculumPaisPaisesA"
        Me.uxColumnIdCurriculumPaisPaisesA.Visible = False
        '
        'uxColumnIdCurriculumPaisesA
        '
        Me.uxColumnIdCurriculumPaisesA.DataPropertyName = "IdCurriculum"
        Me.uxColumnIdCurriculumPaisesA.HeaderText = "IdCurriculum"
        Me.uxColumnIdCurriculumPaisesA.Name = "uxColumnIdCurriculumPaisesA"
        Me.uxColumnIdCurriculumPaisesA.Visible = False
        '
        'uxColumnIdPaisPaisesA
        '
        Me.uxColumnIdPaisPaisesA.DataPropertyName = "IdPais"
        Me.uxColumnIdPaisPaisesA.HeaderText = "IdPais"
        Me.uxColumnIdPaisPaisesA.Name = "uxColumnIdPaisPaisesA"
        Me.uxColumnIdPaisPaisesA.Visible = False
        '
        'uxColumnNombrePaisesA
        '
        Me.uxColumnNombrePaisesA.DataPropertyName = "Nombre"
        Me.uxColumnNombrePaisesA.HeaderText = "País"
        Me.uxColumnNombrePaisesA.Name = "uxColumnNombrePaisesA"
        '
        'uxColumnIdPaisPaisesD
        '
        Me.uxColumnIdPaisPaisesD.DataPropertyName = "IdPais"
        Me.uxColumnIdPaisPaisesD.HeaderText = "IdPais"
        Me.uxColumnIdPaisPaisesD.Name = "uxColumnIdPaisPaisesD"
        Me.uxColumnIdPaisPaisesD.Visible = False
        '
        'uxColumnNombrePaisesD
        '
        Me.uxColumnNombrePaisesD.DataPropertyName = "Nombre"
        Me.uxColumnNombrePaisesD.HeaderText = "País"
        Me.uxColumnNombrePaisesD.Name = "uxColumnNombrePaisesD"
        '
        'uxTabPageFormacionAcademica
        '
        Me.uxTabPageFormacionAcademica.Controls.Add(Me.uxgbxFormacionAcademica)
        Me.uxTabPageFormacionAcademica.Controls.Add(Me.uxtxtFormacionExtraAcademica)
        Me.uxTabPageFormacionAcademica.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageFormacionAcademica.Name = "uxTabPageFormacionAcademica"
        Me.uxTabPageFormacionAcademica.Size = New System.Drawing.Size(999, 597)
        Me.uxTabPageFormacionAcademica.TabIndex = 2
        Me.uxTabPageFormacionAcademica.Text = "Formación académica"
        Me.uxTabPageFormacionAcademica.UseVisualStyleBackColor = True
        '
        'uxgbxFormacionAcademica
        '
        Me.uxgbxFormacionAcademica.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxgbxFormacionAcademica.Controls.Add(Me.uxbtnEliminarFA)
        Me.uxgbxFormacionAcademica.Controls.Add(Me.uxbtnModificarFA)
        Me.uxgbxFormacionAcademica.Controls.Add(Me.uxbtnAñadirFA)
        Me.uxgbxFormacionAcademica.Controls.Add(Me.uxpckFechaFinFA)
        Me.uxgbxFormacionAcademica.Controls.Add(Me.uxpckFechaInicioFA)
        Me.uxgbxFormacionAcademica.Controls.Add(Me.uxtxtCentroFA)
        Me.uxgbxFormacionAcademica.Controls.Add(Me.uxcmbTitulacionFA)
        Me.uxgbxFormacionAcademica.Controls.Add(Me.uxtxtOtraTitulacionFA)
        Me.uxgbxFormacionAcademica.Controls.Add(Me.uxcmbTipoEstudiosFA)
        Me.uxgbxFormacionAcademica.Controls.Add(Me.uxgrdFA)
        Me.uxgbxFormacionAcademica.Location = New System.Drawing.Point(20, 10)
        Me.uxgbxFormacionAcademica.Name = "uxgbxFormacionAcademica"
        Me.uxgbxFormacionAcademica.Size = New System.Drawing.Size(958, 307)
        Me.uxgbxFormacionAcademica.TabIndex = 0
        Me.uxgbxFormacionAcademica.TabStop = False
        Me.uxgbxFormacionAcademica.Text = "Formación académica"
        '
        'uxbtnEliminarFA
        '
        Me.uxbtnEliminarFA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarFA.Location = New System.Drawing.Point(923, 114)
        Me.uxbtnEliminarFA.Name = "uxbtnEliminarFA"
        Me.uxbtnEliminarFA.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnEliminarFA.TabIndex = 9
        Me.uxbtnEliminarFA.Tag = "CheckNo16"
        Me.uxbtnEliminarFA.UseVisualStyleBackColor = True
        '
        'uxbtnModificarFA
        '
        Me.uxbtnModificarFA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificarFA.Location = New System.Drawing.Point(923, 86)
        Me.uxbtnModificarFA.Name = "uxbtnModificarFA"
        Me.uxbtnModificarFA.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnModificarFA.TabIndex = 8
        Me.uxbtnModificarFA.Tag = "Modificar16"
        Me.uxbtnModificarFA.UseVisualStyleBackColor = True
        '
        'uxbtnAñadirFA
        '
        Me.uxbtnAñadirFA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirFA.Location = New System.Drawing.Point(923, 58)
        Me.uxbtnAñadirFA.Name = "uxbtnAñadirFA"
        Me.uxbtnAñadirFA.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnAñadirFA.TabIndex = 7
        Me.uxbtnAñadirFA.Tag = "Anadir16"
        Me.uxbtnAñadirFA.UseVisualStyleBackColor = True
        '
        'uxpckFechaFinFA
        '
        Me.uxpckFechaFinFA.AutoCubrir = False
        Me.uxpckFechaFinFA.AutoGuardar = False
        Me.uxpckFechaFinFA.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFinFA.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaFinFA.DateChecked = False
        Me.uxpckFechaFinFA.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.PrimeroMesPosterior
        Me.uxpckFechaFinFA.Estilo = Recursos.LabelBase.EstiloControl.Independiente
        Me.uxpckFechaFinFA.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFechaFinFA.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaFinFA.Label.AutoSize = True
        Me.uxpckFechaFinFA.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFinFA.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFechaFinFA.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaFinFA.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaFinFA.Label.Size = New System.Drawing.Size(51, 13)
        Me.uxpckFechaFinFA.Label.TabIndex = 0
        Me.uxpckFechaFinFA.Label.Text = "Fecha fin"
        Me.uxpckFechaFinFA.Location = New System.Drawing.Point(823, 17)
        Me.uxpckFechaFinFA.MargenPanelControles = 0
        Me.uxpckFechaFinFA.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaFinFA.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaFinFA.Name = "uxpckFechaFinFA"
        Me.uxpckFechaFinFA.NombreCampo = "FechaFin"
        Me.uxpckFechaFinFA.NombreParametro = "@FechaFin"
        Me.uxpckFechaFinFA.Size = New System.Drawing.Size(94, 38)
        Me.uxpckFechaFinFA.TabIndex = 5
        '
        'uxpckFechaInicioFA
        '
        Me.uxpckFechaInicioFA.AutoCubrir = False
        Me.uxpckFechaInicioFA.AutoGuardar = False
        Me.uxpckFechaInicioFA.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaInicioFA.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaInicioFA.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.PrimeroMesPosterior
        Me.uxpckFechaInicioFA.Estilo = Recursos.LabelBase.EstiloControl.Independiente
        Me.uxpckFechaInicioFA.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFechaInicioFA.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaInicioFA.Label.AutoSize = True
        Me.uxpckFechaInicioFA.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaInicioFA.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFechaInicioFA.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaInicioFA.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaInicioFA.Label.Size = New System.Drawing.Size(64, 13)
        Me.uxpckFechaInicioFA.Label.TabIndex = 0
        Me.uxpckFechaInicioFA.Label.Text = "Fecha inicio"
        Me.uxpckFechaInicioFA.Location = New System.Drawing.Point(740, 17)
        Me.uxpckFechaInicioFA.MargenPanelControles = 0
        Me.uxpckFechaInicioFA.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaInicioFA.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaInicioFA.Name = "uxpckFechaInicioFA"
        Me.uxpckFechaInicioFA.NombreCampo = "FechaInicio"
        Me.uxpckFechaInicioFA.NombreParametro = "@FechaInicio"
        Me.uxpckFechaInicioFA.ShowCheckBox = False
        Me.uxpckFechaInicioFA.Size = New System.Drawing.Size(80, 38)
        Me.uxpckFechaInicioFA.TabIndex = 4
        '
        'uxtxtCentroFA
        '
        Me.uxtxtCentroFA.AutoCubrir = False
        Me.uxtxtCentroFA.AutoGuardar = False
        Me.uxtxtCentroFA.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCentroFA.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCentroFA.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCentroFA.Estilo = Recursos.LabelBase.EstiloControl.Independiente
        Me.uxtxtCentroFA.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtCentroFA.Formato = Nothing
        Me.uxtxtCentroFA.Label.AutoSize = True
        Me.uxtxtCentroFA.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCentroFA.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCentroFA.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCentroFA.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCentroFA.Label.Size = New System.Drawing.Size(38, 13)
        Me.uxtxtCentroFA.Label.TabIndex = 0
        Me.uxtxtCentroFA.Label.Text = "Centro"
        Me.uxtxtCentroFA.Location = New System.Drawing.Point(553, 17)
        Me.uxtxtCentroFA.MargenPanelControles = 0
        Me.uxtxtCentroFA.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCentroFA.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCentroFA.Name = "uxtxtCentroFA"
        Me.uxtxtCentroFA.NombreCampo = "Centro"
        Me.uxtxtCentroFA.NombreParametro = "@Centro"
        Me.uxtxtCentroFA.Size = New System.Drawing.Size(185, 38)
        Me.uxtxtCentroFA.TabIndex = 3
        Me.uxtxtCentroFA.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCentroFA.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Abierto
        '
        'uxcmbTitulacionFA
        '
        Me.uxcmbTitulacionFA.AutoCubrir = False
        Me.uxcmbTitulacionFA.AutoGuardar = False
        Me.uxcmbTitulacionFA.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTitulacionFA.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTitulacionFA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTitulacionFA.Estilo = Recursos.LabelBase.EstiloControl.Independiente
        Me.uxcmbTitulacionFA.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTitulacionFA.Label.AutoSize = True
        Me.uxcmbTitulacionFA.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTitulacionFA.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTitulacionFA.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTitulacionFA.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTitulacionFA.Label.Size = New System.Drawing.Size(53, 13)
        Me.uxcmbTitulacionFA.Label.TabIndex = 0
        Me.uxcmbTitulacionFA.Label.Text = "Titulación"
        Me.uxcmbTitulacionFA.Location = New System.Drawing.Point(213, 17)
        Me.uxcmbTitulacionFA.MargenPanelControles = 0
        Me.uxcmbTitulacionFA.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTitulacionFA.MiembroMostrar = "Titulacion"
        Me.uxcmbTitulacionFA.MiembroValor = "IdTitulacion"
        Me.uxcmbTitulacionFA.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTitulacionFA.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.MostrarValor
        Me.uxcmbTitulacionFA.Name = "uxcmbTitulacionFA"
        Me.uxcmbTitulacionFA.NombreCampo = "IdTitulacion"
        Me.uxcmbTitulacionFA.NombreParametro = "@IdTitulacion"
        Me.uxcmbTitulacionFA.ProcSelect = "up_TiposEstudios_Titulaciones_Select"
        Me.uxcmbTitulacionFA.Size = New System.Drawing.Size(166, 38)
        Me.uxcmbTitulacionFA.TabIndex = 1
        '
        'uxtxtOtraTitulacionFA
        '
        Me.uxtxtOtraTitulacionFA.AutoCubrir = False
        Me.uxtxtOtraTitulacionFA.AutoGuardar = False
        Me.uxtxtOtraTitulacionFA.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtOtraTitulacionFA.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtOtraTitulacionFA.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtOtraTitulacionFA.Estilo = Recursos.LabelBase.EstiloControl.Independiente
        Me.uxtxtOtraTitulacionFA.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtOtraTitulacionFA.Formato = Nothing
        Me.uxtxtOtraTitulacionFA.Label.AutoSize = True
        Me.uxtxtOtraTitulacionFA.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtOtraTitulacionFA.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtOtraTitulacionFA.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtOtraTitulacionFA.Label.Name = "uxlblEtiqueta"
        Me.uxtxtOtraTitulacionFA.Label.Size = New System.Drawing.Size(72, 13)
        Me.uxtxtOtraTitulacionFA.Label.TabIndex = 0
        Me.uxtxtOtraTitulacionFA.Label.Text = "Otra titulación"
        Me.uxtxtOtraTitulacionFA.Location = New System.Drawing.Point(381, 17)
        Me.uxtxtOtraTitulacionFA.MargenPanelControles = 0
        Me.uxtxtOtraTitulacionFA.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtOtraTitulacionFA.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtOtraTitulacionFA.Name = "uxtxtOtraTitulacionFA"
        Me.uxtxtOtraTitulacionFA.NombreCampo = "OtraTitulacion"

        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub


End Class
