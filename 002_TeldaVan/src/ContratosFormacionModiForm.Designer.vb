Partial Class ContratosFormacionModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxtxtDocumentoIdentificacionEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxtxtDocumentoIdentificacionAlumno = New System.Windows.Forms.TextBox
        Me.uxtxtCPAlumno = New System.Windows.Forms.TextBox
        Me.uxtxtCPCentroFormacion = New System.Windows.Forms.TextBox
        Me.uxtxtCPEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxtxtDocumentoIdentificacionRepresEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxnudHorasMaximasFacturables = New Recursos.LabelNumeric
        Me.uxbtnGenerarCuentaBancaria = New System.Windows.Forms.Button
        Me.uxbtnGenerarIban = New System.Windows.Forms.Button
        Me.uxtxtDiasTrabajoEfectivoYHorario = New System.Windows.Forms.TextBox
        Me.uxtxtTipoPeriodicidadSueldoBruto = New System.Windows.Forms.TextBox
        Me.uxtxtCodProvinciaCotizacionEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxtxtCodPoblacionEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxtxtCodPoblacionCentroTrabajoEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxtxtCodPoblacionAlumno = New System.Windows.Forms.TextBox
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxTabControl = New System.Windows.Forms.TabControl
        Me.uxTabPageDatosEntidadCliente = New System.Windows.Forms.TabPage
        Me.uxgbxEmpresaFacturacion = New System.Windows.Forms.GroupBox
        Me.uxfndEntidadFacturacion = New Recursos.LabelBuscar
        Me.uxGroupBoxDatosTutorEntidadCliente = New System.Windows.Forms.GroupBox
        Me.uxtxtNivelProfesionalTutorEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxlblNivelProfesionalTutorEntidadCliente = New System.Windows.Forms.Label
        Me.uxtxtTutorEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxlblTutorEntidadCliente = New System.Windows.Forms.Label
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente = New System.Windows.Forms.GroupBox
        Me.uxPanelIbanEntidadCliente = New Recursos.PanelIban
        Me.uxlblCccEntidadCliente = New System.Windows.Forms.Label
        Me.uxlblEntidadBancaria = New System.Windows.Forms.Label
        Me.uxcmbCuentaBancariaEntidadCliente = New System.Windows.Forms.ComboBox
        Me.uxchkCuentaBancariaEntidadCliente = New System.Windows.Forms.CheckBox
        Me.uxtxtCccEntidadClienteNumeroCuenta = New System.Windows.Forms.TextBox
        Me.uxlblCccEntidadClienteNumeroCuenta = New System.Windows.Forms.Label
        Me.uxtxtCccEntidadClienteDigitosControl = New System.Windows.Forms.TextBox
        Me.uxlblCccEntidadClienteDigitosControl = New System.Windows.Forms.Label
        Me.uxtxtCccEntidadClienteOficina = New System.Windows.Forms.TextBox
        Me.uxlblCccEntidadClienteOficina = New System.Windows.Forms.Label
        Me.uxtxtCccEntidadClienteEntidad = New System.Windows.Forms.TextBox
        Me.uxlblCccEntidadClienteEntidad = New System.Windows.Forms.Label
        Me.uxGroupBoxDatosContactoEntidadCliente = New System.Windows.Forms.GroupBox
        Me.uxtxtTelefonoMovilEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxlblTelefonoMovilEntidadCliente = New System.Windows.Forms.Label
        Me.uxtxtEmailEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxlblEmailEntidadCliente = New System.Windows.Forms.Label
        Me.uxtxtFaxEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxlblFaxEntidadCliente = New System.Windows.Forms.Label
        Me.uxtxtTelefonoFijoEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxlblTelefonoFijoEntidadCliente = New System.Windows.Forms.Label
        Me.uxtxtPersonaContactoEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxlblPersonaContactoEntidadCliente = New System.Windows.Forms.Label
        Me.uxGroupBoxDatosCentroTrabajoEntidadCliente = New System.Windows.Forms.GroupBox
        Me.uxlblIdProvinciaCentroTrabajoEntidadCliente = New System.Windows.Forms.Label
        Me.uxcmbIdProvinciaCentroTrabajoEntidadCliente = New System.Windows.Forms.ComboBox
        Me.uxlblCodPoblacionCentroTrabajoEntidadCliente = New System.Windows.Forms.Label
        Me.uxtxtCodigoPaisCentroTrabajoEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxlblCodigoPaisCentroTrabajo = New System.Windows.Forms.Label
        Me.uxtxtPoblacionCentroTrabajoEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxcmbPaisCentroTrabajoEntidadCliente = New System.Windows.Forms.ComboBox
        Me.uxlblPoblacionCentroTrabajoEntidadCliente = New System.Windows.Forms.Label
        Me.uxlblPaisCentroTrabajoEntidadCliente = New System.Windows.Forms.Label
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente = New System.Windows.Forms.GroupBox
        Me.uxtxtCodigoCnaeCotizacionEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxlblCodigoCnaeCotizacionEntidadCliente = New System.Windows.Forms.Label
        Me.uxcmbCnaeEntidadCliente = New System.Windows.Forms.ComboBox
        Me.uxchkCnaeEntidadCliente = New System.Windows.Forms.CheckBox
        Me.uxtxtNombreCnaeCotizacionEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxlblNombreCnaeCotizacionEntidadCliente = New System.Windows.Forms.Label
        Me.uxtxtDCCotizacionEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxlblDCCotizacionEntidadCliente = New System.Windows.Forms.Label
        Me.uxtxtNumCuentaCotizacionEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxlblNumCuentaCotizacionEntidadCliente = New System.Windows.Forms.Label
        Me.uxlblCódigoProvinciaCotizacionEntidadCliente = New System.Windows.Forms.Label
        Me.uxtxtRegimenCotizacionEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxlblRegimenCotizacionEntidadCliente = New System.Windows.Forms.Label
        Me.uxGroupBoxDatosRepresentanteEntidadCliente = New System.Windows.Forms.GroupBox
        Me.uxtxtCargoRepresEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxlblCargoRepresEntidadCliente = New System.Windows.Forms.Label
        Me.uxtxtRepresEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxlblRepresEntidadCliente = New System.Windows.Forms.Label
        Me.uxlblDocumentoIdentificacionRepresEntidadCliente = New System.Windows.Forms.Label
        Me.uxGroupBoxDatosPrincipalesEntidadCliente = New System.Windows.Forms.GroupBox
        Me.uxfndIdConvenio = New Recursos.LabelBuscar
        Me.uxlblCodPoblacionEntidadCliente = New System.Windows.Forms.Label
        Me.uxtxtCodigoPaisEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxlblCodigoPaisEntidadCliente = New System.Windows.Forms.Label
        Me.uxlblPaisEntidadCliente = New System.Windows.Forms.Label
        Me.uxcmbPaisEntidadCliente = New System.Windows.Forms.ComboBox
        Me.uxlblProvinciaEntidadCliente = New System.Windows.Forms.Label
        Me.uxcmbIdProvinciaEntidadCliente = New System.Windows.Forms.ComboBox
        Me.uxlblCPEntidadCliente = New System.Windows.Forms.Label
        Me.uxtxtPoblacionEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxlblPoblacionEntidadCliente = New System.Windows.Forms.Label
        Me.uxtxtDireccionEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxlblDireccionEntidadCliente = New System.Windows.Forms.Label
        Me.uxtxtRazonSocialEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxlblRazonSocialEmpresa = New System.Windows.Forms.Label
        Me.uxlblDocumentoIdentificacionEntidadCliente = New System.Windows.Forms.Label
        Me.uxcmbTipoDocumentoIdentificacionEntidadCliente = New System.Windows.Forms.ComboBox
        Me.uxTabPageDatosAlumno = New System.Windows.Forms.TabPage
        Me.uxcmbEsoAlumno = New Recursos.LabelCombo
        Me.uxGroupBoxDatosTutorLegalAlumno = New System.Windows.Forms.GroupBox
        Me.uxtxtTipoTutorLegalAlumno = New System.Windows.Forms.TextBox
        Me.uxlblTipoTutorLegalAlumno = New System.Windows.Forms.Label
        Me.uxtxtTutorLegalAlumno = New System.Windows.Forms.TextBox
        Me.uxlblTutorLegalAlumno = New System.Windows.Forms.Label
        Me.uxtxtDocumentoIdentificacionTutorLegalAlumno = New System.Windows.Forms.TextBox
        Me.uxlblDocumentoIdentificacionTutorLegalAlumno = New System.Windows.Forms.Label
        Me.uxGroupBoxDatosContactoAlumno = New System.Windows.Forms.GroupBox
        Me.uxtxtTelefonoMovilAlumno = New System.Windows.Forms.TextBox
        Me.uxlblTelefonoMovilAlumno = New System.Windows.Forms.Label
        Me.uxtxtEmailAlumno = New System.Windows.Forms.TextBox
        Me.uxlblEmailAlumno = New System.Windows.Forms.Label
        Me.uxtxtTelefonoFijoAlumno = New System.Windows.Forms.TextBox
        Me.uxlblTelefonoFijoAlumno = New System.Windows.Forms.Label
        Me.uxGroupBoxDatosAdicionalesAlumno = New System.Windows.Forms.GroupBox
        Me.uxtxtCodigoPaisNacionalidadAlumno = New System.Windows.Forms.TextBox
        Me.uxlblCodigoPaisNacionalidadAlumno = New System.Windows.Forms.Label
        Me.uxtxtNacionalidadAlumno = New System.Windows.Forms.TextBox
        Me.uxlblNacionalidadAlumno = New System.Windows.Forms.Label
        Me.uxcmbNivelFormativoAlumno = New System.Windows.Forms.ComboBox
        Me.uxlblNivelFormativo = New System.Windows.Forms.Label
        Me.uxGroupBoxDatosPrincipalesAlumno = New System.Windows.Forms.GroupBox
        Me.uxtxtHorarioFormativo = New Recursos.LabelText
        Me.uxlblSexoAlumno = New System.Windows.Forms.Label
        Me.uxcmbIdTipoSexoAlumno = New System.Windows.Forms.ComboBox
        Me.uxlblCodPoblacionAlumno = New System.Windows.Forms.Label
        Me.uxtxtCodigoPaisAlumno = New System.Windows.Forms.TextBox
        Me.uxlblCodigoPaisAlumno = New System.Windows.Forms.Label
        Me.uxlblCPAlumno = New System.Windows.Forms.Label
        Me.uxtxtPoblacionAlumno = New System.Windows.Forms.TextBox
        Me.uxlblPoblacionAlumno = New System.Windows.Forms.Label
        Me.uxtxtDireccionAlumno = New System.Windows.Forms.TextBox
        Me.uxlblDireccionAlumno = New System.Windows.Forms.Label
        Me.uxtxtNussAlumno = New System.Windows.Forms.TextBox
        Me.uxlblNussAlumno = New System.Windows.Forms.Label
        Me.uxpckFechaNacimientoAlumno = New System.Windows.Forms.DateTimePicker
        Me.uxlblPaisAlumno = New System.Windows.Forms.Label
        Me.uxcmbPaisAlumno = New System.Windows.Forms.ComboBox
        Me.uxlblProvinciaAlumno = New System.Windows.Forms.Label
        Me.uxcmbIdProvinciaAlumno = New System.Windows.Forms.ComboBox
        Me.uxlblFechaNacimientoAlumno = New System.Windows.Forms.Label
        Me.uxtxtSegundoApellidoAlumno = New System.Windows.Forms.TextBox
        Me.uxlblSegundoApellidoAlumno = New System.Windows.Forms.Label
        Me.uxtxtPrimerApellidoAlumno = New System.Windows.Forms.TextBox
        Me.uxlblPrimerApellidoAlumno = New System.Windows.Forms.Label
        Me.uxtxtNombreAlumno = New System.Windows.Forms.TextBox
        Me.uxlblNombreAlumno = New System.Windows.Forms.Label
        Me.uxlblDocumentoIdentificacionAlumno = New System.Windows.Forms.Label
        Me.uxcmbTipoDocumentoIdentificacionAlumno = New System.Windows.Forms.ComboBox
        Me.uxTabPageCaracterísticasContrato = New System.Windows.Forms.TabPage
        Me.uxGroupBoxCaracteristicasContratoFormacion = New System.Windows.Forms.GroupBox
        Me.uxcmbSuponeIncrementoPlantillaAlumno = New Recursos.ComboBoxI
        Me.uxlblSuponeIncrementoPlantillaAlumno = New System.Windows.Forms.Label
        Me.uxtxtNivelProfesionalAlumno = New System.Windows.Forms.TextBox
        Me.uxtxtLugarCelebracionContrato = New System.Windows.Forms.TextBox
        Me.uxlblLugarCelebracionContrato = New System.Windows.Forms.Label
        Me.uxtxtDuracionTotalContrato = New System.Windows.Forms.TextBox
        Me.uxlblDuracionTotalContrato = New System.Windows.Forms.Label
        Me.uxcmbDelegacionInemFinContrato = New System.Windows.Forms.ComboBox
        Me.uxcmbDelegacionInemInicioContrato = New System.Windows.Forms.ComboBox
        Me.uxtxtDuracionVacaciones = New System.Windows.Forms.TextBox
        Me.uxtxtSueldoBruto = New System.Windows.Forms.TextBox
        Me.uxlblSueldoBrutoVacaciones = New System.Windows.Forms.Label
        Me.uxcmbConvenioPermiteAmpliarPrueba = New Recursos.ComboBoxI
        Me.uxcmbSuspensionImplicaAmpliacionContrato = New Recursos.ComboBoxI
        Me.uxlblSuspensionImplicaAmpliacionContrato = New System.Windows.Forms.Label
        Me.uxtxtDuracionPeriodoPrueba = New System.Windows.Forms.TextBox
        Me.uxtxtDuracionInicialContrato = New System.Windows.Forms.TextBox
        Me.uxlblDuracionContrato = New System.Windows.Forms.Label
        Me.uxtxtTiempoFormacionYHorario = New System.Windows.Forms.TextBox
        Me.uxlblTiempoFormacionYHorario = New System.Windows.Forms.Label
        Me.uxlblDiasTrabajoEfectivoYHorario = New System.Windows.Forms.Label
        Me.uxtxtConvenioColectivo = New System.Windows.Forms.TextBox
        Me.uxlblConvenioColectivo = New System.Windows.Forms.Label
        Me.uxtxtPorcentajeHorasFormacionTeorica = New System.Windows.Forms.TextBox
        Me.uxtxtHorasTotalesFormacionTeorica = New System.Windows.Forms.TextBox
        Me.uxtxtHorasJornada = New System.Windows.Forms.TextBox
        Me.uxlblHorasContratoFormacion = New System.Windows.Forms.Label
        Me.uxtxtPuestoTrabajoObjetoFormacion = New System.Windows.Forms.TextBox
        Me.uxlblPuestoTrabajoObjetoFormacion = New System.Windows.Forms.Label
        Me.uxtxtNumContratosFormacionDiscapacidadEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxtxtNumContratosFormacionEntidadCliente = New System.Windows.Forms.TextBox
        Me.uxlblNumContratosFormacion = New System.Windows.Forms.Label
        Me.uxoptParadoMayor21Alumno = New System.Windows.Forms.RadioButton
        Me.uxGroupBoxColectivosAlumno = New System.Windows.Forms.GroupBox
        Me.uxchkIncorporadoTalleresAlumno = New System.Windows.Forms.CheckBox
        Me.uxchkDiscapacidadAlumno = New System.Windows.Forms.CheckBox
        Me.uxoptEdad16A21Alumno = New System.Windows.Forms.RadioButton
        Me.uxcmbEscolaridadObligatoriaFinalizadaAlumno = New Recursos.ComboBoxI
        Me.uxlblEscolaridadObligatoriaFinalizadaAlumno = New System.Windows.Forms.Label
        Me.uxlblDelegacionesInem = New System.Windows.Forms.Label
        Me.uxTabPageCentroFormacion = New System.Windows.Forms.TabPage
        Me.uxcmbCentroFormacion = New Recursos.LabelCombo
        Me.uxGroupBoxIdentificadorCentroFormacion = New System.Windows.Forms.GroupBox
        Me.uxtxtCodigoProvinciaIdentificadorCentroFormacion = New System.Windows.Forms.TextBox
        Me.uxtxtNumeroIdentificadorCentroFormacion = New System.Windows.Forms.TextBox
        Me.uxlblNumeroCentroFormacion = New System.Windows.Forms.Label
        Me.uxlblCodProvinciaCentroFormacion = New System.Windows.Forms.Label
        Me.uxGroupBoxDatosContactoCentroFormacion = New System.Windows.Forms.GroupBox
        Me.uxlblPersonaContactoCentroFormacion = New System.Windows.Forms.Label
        Me.uxtxtEmailCentroFormacion = New System.Windows.Forms.TextBox
        Me.uxtxtPersonaContactoCentroFormacion = New System.Windows.Forms.TextBox
        Me.uxlblEmailCentroFormacion = New System.Windows.Forms.Label
        Me.uxlblTelefonoCentroFormacion = New System.Windows.Forms.Label
        Me.uxtxtFaxCentroFormacion = New System.Windows.Forms.TextBox
        Me.uxtxtTelefonoCentroFormacion = New System.Windows.Forms.TextBox
        Me.uxlblFaxCentroFormacion = New System.Windows.Forms.Label
        Me.uxGroupBoxDatosPrincipalesCentroFormacion = New System.Windows.Forms.GroupBox
        Me.uxtxtDocumentoIdentificacionCentroFormacion = New System.Windows.Forms.TextBox
        Me.uxlblDocumentoIdentificacionCentroFormacion = New System.Windows.Forms.Label
        Me.uxtxtRazonSocialCentroFormacion = New System.Windows.Forms.TextBox
        Me.uxlblRazonSocialCentroFormacion = New System.Windows.Forms.Label
        Me.uxtxtNombreComercialCentroFormacion = New System.Windows.Forms.TextBox
        Me.uxlblNombreComercialCentroFormacion = New System.Windows.Forms.Label
        Me.uxlblModalidadDocencia = New System.Windows.Forms.Label
        Me.uxcmbIdTipoModalidadDocencia = New System.Windows.Forms.ComboBox
        Me.uxlbllProvinciaCentroFormacion = New System.Windows.Forms.Label
        Me.uxcmbIdProvinciaCentroFormacion = New System.Windows.Forms.ComboBox
        Me.uxlblCPCentroFormacion = New System.Windows.Forms.Label
        Me.uxtxtPoblacionCentroFormacion = New System.Windows.Forms.TextBox
        Me.uxlblPoblacionCentroFormacion = New System.Windows.Forms.Label
        Me.uxtxtDireccionCentroFormacion = New System.Windows.Forms.TextBox
        Me.uxlblDireccionCentroFormacion = New System.Windows.Forms.Label
        Me.uxtabPageInterrupciones = New System.Windows.Forms.TabPage
        Me.uxtxtMotivoInterrupcion = New Recursos.LabelText
        Me.uxbtnModificarInterrupciones = New System.Windows.Forms.Button
        Me.uxpckFechaFinInterrupcion = New Recursos.LabelDate
        Me.uxpckFechaInicioInterrupcion = New Recursos.LabelDate
        Me.uxbtnEliminarInterrupciones = New System.Windows.Forms.Button
        Me.uxbtnAñadirInterrupciones = New System.Windows.Forms.Button
        Me.uxgrdInterrupciones = New System.Windows.Forms.DataGridView
        Me.uxColumnIdContratoFormacionInterrupcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaInicio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaFin = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnMotivo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxtabPageCambiosContratosFormacion = New System.Windows.Forms.TabPage
        Me.uxcmbCentroFormacionFinal = New Recursos.LabelCombo
        Me.uxcmbCentroFormacionInicial = New Recursos.LabelCombo
        Me.uxbtnModificarCambioCentroFormacion = New System.Windows.Forms.Button
        Me.uxpckFechaCambio = New Recursos.LabelDate
        Me.uxbtnEliminarCambioCentroFormacion = New System.Windows.Forms.Button
        Me.uxbtnAnadirCambioCentroFormacion = New System.Windows.Forms.Button
        Me.uxgrdCambiosCentroFormacion = New System.Windows.Forms.DataGridView
        Me.uxColumnIdContratoFormacionCambioContrato = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaCambio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdEntidadCentroFormacionInicial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdEntidadCentroFormacionFinal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCentroFormacionInicial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCentroFormacionFinal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxGroupBoxDatosContrato = New System.Windows.Forms.GroupBox
        Me.uxbtnSeleccionaContrato = New System.Windows.Forms.Button
        Me.uxcmbEntidadDeudoraComision = New Recursos.LabelCombo
        Me.uxchkAnulado = New Recursos.CheckBoxI
        Me.uxfndAsesoria = New Recursos.LabelBuscar
        Me.uxfndOcupacionProfesional = New Recursos.LabelBuscar
        Me.uxcmbEmpresaColaboradora = New Recursos.LabelCombo
        Me.uxcmbPrescriptor = New Recursos.LabelCombo
        Me.uxcmbConsultor = New Recursos.LabelCombo
        Me.uxchkFacturable = New Recursos.CheckBoxI
        Me.uxpckFechaFinContratoPadre = New System.Windows.Forms.DateTimePicker
        Me.uxlblFechaFinContratoPadre = New System.Windows.Forms.Label
        Me.uxpckFechaInicioContratoPadre = New System.Windows.Forms.DateTimePicker
        Me.uxlblFechaInicioContratoPadre = New System.Windows.Forms.Label
        Me.uxtxtIdContratoFormacionPadre = New System.Windows.Forms.TextBox
        Me.uxlblIdContratoFormacionPadre = New System.Windows.Forms.Label
        Me.uxpckFechaFinContrato = New System.Windows.Forms.DateTimePicker
        Me.uxlblFechaFinContrato = New System.Windows.Forms.Label
        Me.uxpckFechaInicioContrato = New System.Windows.Forms.DateTimePicker
        Me.uxlblFechaInicioContrato = New System.Windows.Forms.Label
        Me.uxpckFechaCelebracionContrato = New System.Windows.Forms.DateTimePicker
        Me.uxlblFechaCelebracionContrato = New System.Windows.Forms.Label
        Me.uxtxtIdentificadorContratoFormacion = New System.Windows.Forms.TextBox
        Me.uxlblIdentificadorContrato = New System.Windows.Forms.Label
        Me.uxcmbImprimirContratoFormacion = New Recursos.ComboBoxI
        Me.uxlblImprimirContrato = New System.Windows.Forms.Label
        Me.uxlblEntidadProveedor = New System.Windows.Forms.Label
        Me.uxcmbIdEntidadProveedor = New System.Windows.Forms.ComboBox
        Me.uxlblTipoContrato = New System.Windows.Forms.Label
        Me.uxcmbIdTipoContratoFormacion = New System.Windows.Forms.ComboBox
        Me.uxtxtIdContratoFormacion = New System.Windows.Forms.TextBox
        Me.uxlblCodigoContrato = New System.Windows.Forms.Label
        Me.uxErrorProviderSugerencias = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GalvaraSeguridadSrv1 = New Recursos.com.intecoingenieria.seguridad.GalvaraSeguridadSrv
        Me.uxchkBajaRealTelrivel = New System.Windows.Forms.CheckBox
        Me.uxpckFechaBaja = New Recursos.LabelDate
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxTabControl.SuspendLayout()
        Me.uxTabPageDatosEntidadCliente.SuspendLayout()
        Me.uxgbxEmpresaFacturacion.SuspendLayout()
        Me.uxGroupBoxDatosTutorEntidadCliente.SuspendLayout()
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.SuspendLayout()
        Me.uxGroupBoxDatosContactoEntidadCliente.SuspendLayout()
        Me.uxGroupBoxDatosCentroTrabajoEntidadCliente.SuspendLayout()
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.SuspendLayout()
        Me.uxGroupBoxDatosRepresentanteEntidadCliente.SuspendLayout()
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.SuspendLayout()
        Me.uxTabPageDatosAlumno.SuspendLayout()
        Me.uxGroupBoxDatosTutorLegalAlumno.SuspendLayout()
        Me.uxGroupBoxDatosContactoAlumno.SuspendLayout()
        Me.uxGroupBoxDatosAdicionalesAlumno.SuspendLayout()
        Me.uxGroupBoxDatosPrincipalesAlumno.SuspendLayout()
        Me.uxTabPageCaracterísticasContrato.SuspendLayout()
        Me.uxGroupBoxCaracteristicasContratoFormacion.SuspendLayout()
        Me.uxGroupBoxColectivosAlumno.SuspendLayout()
        Me.uxTabPageCentroFormacion.SuspendLayout()
        Me.uxGroupBoxIdentificadorCentroFormacion.SuspendLayout()
        Me.uxGroupBoxDatosContactoCentroFormacion.SuspendLayout()
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.SuspendLayout()
        Me.uxtabPageInterrupciones.SuspendLayout()
        CType(Me.uxgrdInterrupciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxtabPageCambiosContratosFormacion.SuspendLayout()
        CType(Me.uxgrdCambiosCentroFormacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxGroupBoxDatosContrato.SuspendLayout()
        CType(Me.uxErrorProviderSugerencias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxErrorProvider.SetIconAlignment(Me.uxbtnGuardar, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(879, 708)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 2
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(946, 708)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 3
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxtxtDocumentoIdentificacionEntidadCliente
        '
        Me.uxtxtDocumentoIdentificacionEntidadCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDocumentoIdentificacionEntidadCliente.Location = New System.Drawing.Point(258, 14)
        Me.uxtxtDocumentoIdentificacionEntidadCliente.MaxLength = 20
        Me.uxtxtDocumentoIdentificacionEntidadCliente.Name = "uxtxtDocumentoIdentificacionEntidadCliente"
        Me.uxtxtDocumentoIdentificacionEntidadCliente.Size = New System.Drawing.Size(173, 21)
        Me.uxtxtDocumentoIdentificacionEntidadCliente.TabIndex = 2
        '
        'uxtxtDocumentoIdentificacionAlumno
        '
        Me.uxtxtDocumentoIdentificacionAlumno.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDocumentoIdentificacionAlumno.Location = New System.Drawing.Point(262, 20)
        Me.uxtxtDocumentoIdentificacionAlumno.MaxLength = 20
        Me.uxtxtDocumentoIdentificacionAlumno.Name = "uxtxtDocumentoIdentificacionAlumno"
        Me.uxtxtDocumentoIdentificacionAlumno.Size = New System.Drawing.Size(211, 21)
        Me.uxtxtDocumentoIdentificacionAlumno.TabIndex = 2
        '
        'uxtxtCPAlumno
        '
        Me.uxtxtCPAlumno.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCPAlumno.Location = New System.Drawing.Point(138, 236)
        Me.uxtxtCPAlumno.MaxLength = 10
        Me.uxtxtCPAlumno.Name = "uxtxtCPAlumno"
        Me.uxtxtCPAlumno.Size = New System.Drawing.Size(83, 21)
        Me.uxtxtCPAlumno.TabIndex = 22
        '
        'uxtxtCPCentroFormacion
        '
        Me.uxtxtCPCentroFormacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCPCentroFormacion.Location = New System.Drawing.Point(153, 155)
        Me.uxtxtCPCentroFormacion.MaxLength = 10
        Me.uxtxtCPCentroFormacion.Name = "uxtxtCPCentroFormacion"
        Me.uxtxtCPCentroFormacion.Size = New System.Drawing.Size(109, 21)
        Me.uxtxtCPCentroFormacion.TabIndex = 11
        Me.uxtxtCPCentroFormacion.Tag = "1"
        '
        'uxtxtCPEntidadCliente
        '
        Me.uxtxtCPEntidadCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCPEntidadCliente.Location = New System.Drawing.Point(389, 86)
        Me.uxtxtCPEntidadCliente.MaxLength = 10
        Me.uxtxtCPEntidadCliente.Name = "uxtxtCPEntidadCliente"
        Me.uxtxtCPEntidadCliente.Size = New System.Drawing.Size(42, 21)
        Me.uxtxtCPEntidadCliente.TabIndex = 12
        '
        'uxtxtDocumentoIdentificacionRepresEntidadCliente
        '
        Me.uxtxtDocumentoIdentificacionRepresEntidadCliente.Location = New System.Drawing.Point(70, 20)
        Me.uxtxtDocumentoIdentificacionRepresEntidadCliente.MaxLength = 20
        Me.uxtxtDocumentoIdentificacionRepresEntidadCliente.Name = "uxtxtDocumentoIdentificacionRepresEntidadCliente"
        Me.uxtxtDocumentoIdentificacionRepresEntidadCliente.Size = New System.Drawing.Size(100, 21)
        Me.uxtxtDocumentoIdentificacionRepresEntidadCliente.TabIndex = 1
        '
        'uxnudHorasMaximasFacturables
        '
        Me.uxnudHorasMaximasFacturables.BackColor = System.Drawing.Color.Transparent
        Me.uxnudHorasMaximasFacturables.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudHorasMaximasFacturables.DecimalPlaces = 2
        Me.uxnudHorasMaximasFacturables.Estilo = Recursos.LabelBase.EstiloControl.GrupoDatos
        Me.uxnudHorasMaximasFacturables.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Dentro
        Me.uxnudHorasMaximasFacturables.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudHorasMaximasFacturables.Label.AutoSize = True
        Me.uxnudHorasMaximasFacturables.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudHorasMaximasFacturables.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudHorasMaximasFacturables.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudHorasMaximasFacturables.Label.Name = "uxlblEtiqueta"
        Me.uxnudHorasMaximasFacturables.Label.Size = New System.Drawing.Size(122, 13)
        Me.uxnudHorasMaximasFacturables.Label.TabIndex = 0
        Me.uxnudHorasMaximasFacturables.Label.Text = "H. jornada laboral anual"
        Me.uxnudHorasMaximasFacturables.Location = New System.Drawing.Point(5, 181)
        Me.uxnudHorasMaximasFacturables.MargenPanelControles = 40
        Me.uxnudHorasMaximasFacturables.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudHorasMaximasFacturables.Maximum = New Decimal(New Integer() {2147483646, 0, 0, 0})
        Me.uxnudHorasMaximasFacturables.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudHorasMaximasFacturables.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudHorasMaximasFacturables.Name = "uxnudHorasMaximasFacturables"
        Me.uxnudHorasMaximasFacturables.NombreCampo = "HorasMaximasFacturables"
        Me.uxnudHorasMaximasFacturables.NombreParametro = "@HorasMaximasFacturables"
        Me.uxnudHorasMaximasFacturables.Size = New System.Drawing.Size(238, 24)
        Me.uxnudHorasMaximasFacturables.TabIndex = 20
        Me.uxnudHorasMaximasFacturables.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudHorasMaximasFacturables.ThousandsSeparator = False
        Me.uxnudHorasMaximasFacturables.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxbtnGenerarCuentaBancaria
        '
        Me.uxbtnGenerarCuentaBancaria.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGenerarCuentaBancaria.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnGenerarCuentaBancaria.Location = New System.Drawing.Point(481, 41)
        Me.uxbtnGenerarCuentaBancaria.Name = "uxbtnGenerarCuentaBancaria"
        Me.uxbtnGenerarCuentaBancaria.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnGenerarCuentaBancaria.TabIndex = 3
        Me.uxbtnGenerarCuentaBancaria.Tag = "Abajo16"
        Me.uxbtnGenerarCuentaBancaria.UseVisualStyleBackColor = True
        '
        'uxbtnGenerarIban
        '
        Me.uxbtnGenerarIban.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGenerarIban.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnGenerarIban.Location = New System.Drawing.Point(481, 81)
        Me.uxbtnGenerarIban.Name = "uxbtnGenerarIban"
        Me.uxbtnGenerarIban.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnGenerarIban.TabIndex = 13
        Me.uxbtnGenerarIban.Tag = "Arriba16"
        Me.uxbtnGenerarIban.UseVisualStyleBackColor = True
        '
        'uxtxtDiasTrabajoEfectivoYHorario
        '
        Me.uxtxtDiasTrabajoEfectivoYHorario.Location = New System.Drawing.Point(244, 280)
        Me.uxtxtDiasTrabajoEfectivoYHorario.MaxLength = 150
        Me.uxtxtDiasTrabajoEfectivoYHorario.Name = "uxtxtDiasTrabajoEfectivoYHorario"
        Me.uxtxtDiasTrabajoEfectivoYHorario.Size = New System.Drawing.Size(583, 21)
        Me.uxtxtDiasTrabajoEfectivoYHorario.TabIndex = 20
        Me.uxtxtDiasTrabajoEfectivoYHorario.Tag = "1"
        '
        'uxtxtTipoPeriodicidadSueldoBruto
        '
        Me.uxtxtTipoPeriodicidadSueldoBruto.Location = New System.Drawing.Point(351, 376)
        Me.uxtxtTipoPeriodicidadSueldoBruto.MaxLength = 100
        Me.uxtxtTipoPeriodicidadSueldoBruto.Name = "uxtxtTipoPeriodicidadSueldoBruto"
        Me.uxtxtTipoPeriodicidadSueldoBruto.Size = New System.Drawing.Size(64, 21)
        Me.uxtxtTipoPeriodicidadSueldoBruto.TabIndex = 31
        Me.uxtxtTipoPeriodicidadSueldoBruto.Tag = "1"
        '
        'uxtxtCodProvinciaCotizacionEntidadCliente
        '
        Me.uxtxtCodProvinciaCotizacionEntidadCliente.Location = New System.Drawing.Point(92, 38)
        Me.uxtxtCodProvinciaCotizacionEntidadCliente.MaxLength = 2
        Me.uxtxtCodProvinciaCotizacionEntidadCliente.Name = "uxtxtCodProvinciaCotizacionEntidadCliente"
        Me.uxtxtCodProvinciaCotizacionEntidadCliente.Size = New System.Drawing.Size(38, 21)
        Me.uxtxtCodProvinciaCotizacionEntidadCliente.TabIndex = 3
        Me.uxtxtCodProvinciaCotizacionEntidadCliente.Tag = "1"
        '
        'uxtxtCodPoblacionEntidadCliente
        '
        Me.uxtxtCodPoblacionEntidadCliente.AcceptsReturn = True
        Me.uxtxtCodPoblacionEntidadCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCodPoblacionEntidadCliente.Location = New System.Drawing.Point(291, 86)
        Me.uxtxtCodPoblacionEntidadCliente.MaxLength = 6
        Me.uxtxtCodPoblacionEntidadCliente.Name = "uxtxtCodPoblacionEntidadCliente"
        Me.uxtxtCodPoblacionEntidadCliente.Size = New System.Drawing.Size(52, 21)
        Me.uxtxtCodPoblacionEntidadCliente.TabIndex = 10
        Me.uxtxtCodPoblacionEntidadCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'uxtxtCodPoblacionCentroTrabajoEntidadCliente
        '
        Me.uxtxtCodPoblacionCentroTrabajoEntidadCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCodPoblacionCentroTrabajoEntidadCliente.Enabled = False
        Me.uxtxtCodPoblacionCentroTrabajoEntidadCliente.Location = New System.Drawing.Point(451, 68)
        Me.uxtxtCodPoblacionCentroTrabajoEntidadCliente.MaxLength = 6
        Me.uxtxtCodPoblacionCentroTrabajoEntidadCliente.Name = "uxtxtCodPoblacionCentroTrabajoEntidadCliente"
        Me.uxtxtCodPoblacionCentroTrabajoEntidadCliente.Size = New System.Drawing.Size(52, 21)
        Me.uxtxtCodPoblacionCentroTrabajoEntidadCliente.TabIndex = 9
        Me.uxtxtCodPoblacionCentroTrabajoEntidadCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'uxtxtCodPoblacionAlumno
        '
        Me.uxtxtCodPoblacionAlumno.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCodPoblacionAlumno.Location = New System.Drawing.Point(422, 209)
        Me.uxtxtCodPoblacionAlumno.MaxLength = 6
        Me.uxtxtCodPoblacionAlumno.Name = "uxtxtCodPoblacionAlumno"
        Me.uxtxtCodPoblacionAlumno.Size = New System.Drawing.Size(51, 21)
        Me.uxtxtCodPoblacionAlumno.TabIndex = 20
        Me.uxtxtCodPoblacionAlumno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxTabControl
        '
        Me.uxTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTabControl.Controls.Add(Me.uxTabPageDatosEntidadCliente)
        Me.uxTabControl.Controls.Add(Me.uxTabPageDatosAlumno)
        Me.uxTabControl.Controls.Add(Me.uxTabPageCaracterísticasContrato)
        Me.uxTabControl.Controls.Add(Me.uxTabPageCentroFormacion)
        Me.uxTabControl.Controls.Add(Me.uxtabPageInterrupciones)
        Me.uxTabControl.Controls.Add(Me.uxtabPageCambiosContratosFormacion)
        Me.uxTabControl.Location = New System.Drawing.Point(12, 200)
        Me.uxTabControl.Name = "uxTabControl"
        Me.uxTabControl.SelectedIndex = 0
        Me.uxTabControl.Size = New System.Drawing.Size(994, 505)
        Me.uxTabControl.TabIndex = 1
        '
        'uxTabPageDatosEntidadCliente
        '
        Me.uxTabPageDatosEntidadCliente.Controls.Add(Me.uxgbxEmpresaFacturacion)
        Me.uxTabPageDatosEntidadCliente.Controls.Add(Me.uxGroupBoxDatosTutorEntidadCliente)
        Me.uxTabPageDatosEntidadCliente.Controls.Add(Me.uxGroupBoxDatosCuentaBancariaEntidadCliente)
        Me.uxTabPageDatosEntidadCliente.Controls.Add(Me.uxGroupBoxDatosContactoEntidadCliente)
        Me.uxTabPageDatosEntidadCliente.Controls.Add(Me.uxGroupBoxDatosCentroTrabajoEntidadCliente)
        Me.uxTabPageDatosEntidadCliente.Controls.Add(Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente)
        Me.uxTabPageDatosEntidadCliente.Controls.Add(Me.uxGroupBoxDatosRepresentanteEntidadCliente)
        Me.uxTabPageDatosEntidadCliente.Controls.Add(Me.uxGroupBoxDatosPrincipalesEntidadCliente)
        Me.uxTabPageDatosEntidadCliente.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageDatosEntidadCliente.Name = "uxTabPageDatosEntidadCliente"
        Me.uxTabPageDatosEntidadCliente.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPageDatosEntidadCliente.Size = New System.Drawing.Size(986, 479)
        Me.uxTabPageDatosEntidadCliente.TabIndex = 0
        Me.uxTabPageDatosEntidadCliente.Text = "Datos de la empresa"
        Me.uxTabPageDatosEntidadCliente.UseVisualStyleBackColor = True
        '
        'uxgbxEmpresaFacturacion
        '
        Me.uxgbxEmpresaFacturacion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxgbxEmpresaFacturacion.Controls.Add(Me.uxfndEntidadFacturacion)
        Me.uxgbxEmpresaFacturacion.Location = New System.Drawing.Point(460, 376)
        Me.uxgbxEmpresaFacturacion.Name = "uxgbxEmpresaFacturacion"
        Me.uxgbxEmpresaFacturacion.Size = New System.Drawing.Size(520, 62)
        Me.uxgbxEmpresaFacturacion.TabIndex = 7
        Me.uxgbxEmpresaFacturacion.TabStop = False
        Me.uxgbxEmpresaFacturacion.Text = "Empresa de facturación"
        '
        'uxfndEntidadFacturacion
        '
        Me.uxfndEntidadFacturacion.AnchoListBox = 0
        Me.uxfndEntidadFacturacion.AutoCargarDatos = True
        Me.uxfndEntidadFacturacion.AutoCubrir = False
        Me.uxfndEntidadFacturacion.AutoGuardar = False
        Me.uxfndEntidadFacturacion.BackColor = System.Drawing.Color.Transparent
        Me.uxfndEntidadFacturacion.Buscador = True
        Me.uxfndEntidadFacturacion.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Tabla
        Me.uxfndEntidadFacturacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndEntidadFacturacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndEntidadFacturacion.ControlEnlazado = Nothing
        Me.uxfndEntidadFacturacion.DataTable = Nothing
        Me.uxfndEntidadFacturacion.Estilo = Recursos.LabelBase.EstiloControl.GrupoDatos
        Me.uxfndEntidadFacturacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Dentro
        Me.uxfndEntidadFacturacion.Habilitado = True
        Me.uxfndEntidadFacturacion.IgnorarAcentos = False
        Me.uxfndEntidadFacturacion.Label.AutoSize = True
        Me.uxfndEntidadFacturacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndEntidadFacturacion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndEntidadFacturacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndEntidadFacturacion.Label.Name = "uxlblEtiqueta"
        Me.uxfndEntidadFacturacion.Label.Size = New System.Drawing.Size(0, 13)
        Me.uxfndEntidadFacturacion.Label.TabIndex = 0
        Me.uxfndEntidadFacturacion.Location = New System.Drawing.Point(9, 25)
        Me.uxfndEntidadFacturacion.MargenPanelControles = -108
        Me.uxfndEntidadFacturacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndEntidadFacturacion.MiembroFiltrar = Nothing
        Me.uxfndEntidadFacturacion.MiembroMostrar = "RazonSocial"
        Me.uxfndEntidadFacturacion.MiembroValor = "IdEntidad"
        Me.uxfndEntidadFacturacion.MiembroValorSecundario = Nothing
        Me.uxfndEntidadFacturacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndEntidadFacturacion.Name = "uxfndEntidadFacturacion"
        Me.uxfndEntidadFacturacion.NombreCampo = "IdEntidadFacturacion"
        Me.uxfndEntidadFacturacion.NombreCampoMostrar = "RazonSocialEntidadFacturacion"
        Me.uxfndEntidadFacturacion.NombreParametro = "@IdEntidadFacturacion"
        Me.uxfndEntidadFacturacion.NombreParametroFiltrado = "RazonSocial"
        Me.uxfndEntidadFacturacion.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoEntidad", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "74"))
        Me.uxfndEntidadFacturacion.ProcSelect = "up_cf_Entidades_Select"
        Me.uxfndEntidadFacturacion.Size = New System.Drawing.Size(494, 24)
        Me.uxfndEntidadFacturacion.TabIndex = 6
        Me.uxfndEntidadFacturacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndEntidadFacturacion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Caracteres
        '
        'uxGroupBoxDatosTutorEntidadCliente
        '
        Me.uxGroupBoxDatosTutorEntidadCliente.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxGroupBoxDatosTutorEntidadCliente.Controls.Add(Me.uxtxtNivelProfesionalTutorEntidadCliente)
        Me.uxGroupBoxDatosTutorEntidadCliente.Controls.Add(Me.uxlblNivelProfesionalTutorEntidadCliente)
        Me.uxGroupBoxDatosTutorEntidadCliente.Controls.Add(Me.uxtxtTutorEntidadCliente)
        Me.uxGroupBoxDatosTutorEntidadCliente.Controls.Add(Me.uxlblTutorEntidadCliente)
        Me.uxGroupBoxDatosTutorEntidadCliente.Enabled = False
        Me.uxGroupBoxDatosTutorEntidadCliente.Location = New System.Drawing.Point(460, 171)
        Me.uxGroupBoxDatosTutorEntidadCliente.Name = "uxGroupBoxDatosTutorEntidadCliente"
        Me.uxGroupBoxDatosTutorEntidadCliente.Size = New System.Drawing.Size(520, 78)
        Me.uxGroupBoxDatosTutorEntidadCliente.TabIndex = 5
        Me.uxGroupBoxDatosTutorEntidadCliente.TabStop = False
        Me.uxGroupBoxDatosTutorEntidadCliente.Tag = "1"
        Me.uxGroupBoxDatosTutorEntidadCliente.Text = "Datos del tutor en la empresa"
        '
        'uxtxtNivelProfesionalTutorEntidadCliente
        '
        Me.uxtxtNivelProfesionalTutorEntidadCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNivelProfesionalTutorEntidadCliente.Location = New System.Drawing.Point(128, 44)
        Me.uxtxtNivelProfesionalTutorEntidadCliente.MaxLength = 150
        Me.uxtxtNivelProfesionalTutorEntidadCliente.Name = "uxtxtNivelProfesionalTutorEntidadCliente"
        Me.uxtxtNivelProfesionalTutorEntidadCliente.Size = New System.Drawing.Size(375, 21)
        Me.uxtxtNivelProfesionalTutorEntidadCliente.TabIndex = 3
        Me.uxtxtNivelProfesionalTutorEntidadCliente.Tag = "1"
        '
        'uxlblNivelProfesionalTutorEntidadCliente
        '
        Me.uxlblNivelProfesionalTutorEntidadCliente.AutoSize = True
        Me.uxlblNivelProfesionalTutorEntidadCliente.Location = New System.Drawing.Point(6, 47)
        Me.uxlblNivelProfesionalTutorEntidadCliente.Name = "uxlblNivelProfesionalTutorEntidadCliente"
        Me.uxlblNivelProfesionalTutorEntidadCliente.Size = New System.Drawing.Size(86, 13)
        Me.uxlblNivelProfesionalTutorEntidadCliente.TabIndex = 2
        Me.uxlblNivelProfesionalTutorEntidadCliente.Tag = "1"
        Me.uxlblNivelProfesionalTutorEntidadCliente.Text = "Nivel profesional"
        '
        'uxtxtTutorEntidadCliente
        '
        Me.uxtxtTutorEntidadCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtTutorEntidadCliente.Location = New System.Drawing.Point(128, 20)
        Me.uxtxtTutorEntidadCliente.MaxLength = 200
        Me.uxtxtTutorEntidadCliente.Name = "uxtxtTutorEntidadCliente"
        Me.uxtxtTutorEntidadCliente.Size = New System.Drawing.Size(375, 21)
        Me.uxtxtTutorEntidadCliente.TabIndex = 1
        Me.uxtxtTutorEntidadCliente.Tag = "1"
        '
        'uxlblTutorEntidadCliente
        '
        Me.uxlblTutorEntidadCliente.AutoSize = True
        Me.uxlblTutorEntidadCliente.Location = New System.Drawing.Point(6, 23)
        Me.uxlblTutorEntidadCliente.Name = "uxlblTutorEntidadCliente"
        Me.uxlblTutorEntidadCliente.Size = New System.Drawing.Size(97, 13)
        Me.uxlblTutorEntidadCliente.TabIndex = 0
        Me.uxlblTutorEntidadCliente.Tag = "1"
        Me.uxlblTutorEntidadCliente.Text = "Nombre y apellidos"
        '
        'uxGroupBoxDatosCuentaBancariaEntidadCliente
        '
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.Controls.Add(Me.uxPanelIbanEntidadCliente)
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.Controls.Add(Me.uxbtnGenerarIban)
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.Controls.Add(Me.uxbtnGenerarCuentaBancaria)
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.Controls.Add(Me.uxlblCccEntidadCliente)
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.Controls.Add(Me.uxlblEntidadBancaria)
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.Controls.Add(Me.uxcmbCuentaBancariaEntidadCliente)
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.Controls.Add(Me.uxchkCuentaBancariaEntidadCliente)
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.Controls.Add(Me.uxtxtCccEntidadClienteNumeroCuenta)
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.Controls.Add(Me.uxlblCccEntidadClienteNumeroCuenta)
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.Controls.Add(Me.uxtxtCccEntidadClienteDigitosControl)
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.Controls.Add(Me.uxlblCccEntidadClienteDigitosControl)
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.Controls.Add(Me.uxtxtCccEntidadClienteOficina)
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.Controls.Add(Me.uxlblCccEntidadClienteOficina)
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.Controls.Add(Me.uxtxtCccEntidadClienteEntidad)
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.Controls.Add(Me.uxlblCccEntidadClienteEntidad)
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.Location = New System.Drawing.Point(460, 250)
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.Name = "uxGroupBoxDatosCuentaBancariaEntidadCliente"
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.Size = New System.Drawing.Size(520, 124)
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.TabIndex = 6
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.TabStop = False
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.Text = "Datos de la cuenta bancaria"
        '
        'uxPanelIbanEntidadCliente
        '
        Me.uxPanelIbanEntidadCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxPanelIbanEntidadCliente.BackColor = System.Drawing.Color.Transparent
        Me.uxPanelIbanEntidadCliente.Location = New System.Drawing.Point(6, 41)
        Me.uxPanelIbanEntidadCliente.Name = "uxPanelIbanEntidadCliente"
        Me.uxPanelIbanEntidadCliente.Size = New System.Drawing.Size(474, 22)
        Me.uxPanelIbanEntidadCliente.TabIndex = 2
        Me.uxPanelIbanEntidadCliente.Valor = ""
        '
        'uxlblCccEntidadCliente
        '
        Me.uxlblCccEntidadCliente.AutoSize = True
        Me.uxlblCccEntidadCliente.Location = New System.Drawing.Point(6, 85)
        Me.uxlblCccEntidadCliente.Name = "uxlblCccEntidadCliente"
        Me.uxlblCccEntidadCliente.Size = New System.Drawing.Size(70, 13)
        Me.uxlblCccEntidadCliente.TabIndex = 4
        Me.uxlblCccEntidadCliente.Text = "Nº de cuenta"
        '
        'uxlblEntidadBancaria
        '
        Me.uxlblEntidadBancaria.AutoSize = True
        Me.uxlblEntidadBancaria.Location = New System.Drawing.Point(6, 106)
        Me.uxlblEntidadBancaria.Name = "uxlblEntidadBancaria"
        Me.uxlblEntidadBancaria.Size = New System.Drawing.Size(43, 13)
        Me.uxlblEntidadBancaria.TabIndex = 14
        Me.uxlblEntidadBancaria.Text = "Entidad"
        '
        'uxcmbCuentaBancariaEntidadCliente
        '
        Me.uxcmbCuentaBancariaEntidadCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbCuentaBancariaEntidadCliente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbCuentaBancariaEntidadCliente.Enabled = False
        Me.uxcmbCuentaBancariaEntidadCliente.FormattingEnabled = True
        Me.uxcmbCuentaBancariaEntidadCliente.Location = New System.Drawing.Point(103, 16)
        Me.uxcmbCuentaBancariaEntidadCliente.Name = "uxcmbCuentaBancariaEntidadCliente"
        Me.uxcmbCuentaBancariaEntidadCliente.Size = New System.Drawing.Size(400, 21)
        Me.uxcmbCuentaBancariaEntidadCliente.TabIndex = 1
        '
        'uxchkCuentaBancariaEntidadCliente
        '
        Me.uxchkCuentaBancariaEntidadCliente.AutoSize = True
        Me.uxchkCuentaBancariaEntidadCliente.Location = New System.Drawing.Point(9, 18)
        Me.uxchkCuentaBancariaEntidadCliente.Name = "uxchkCuentaBancariaEntidadCliente"
        Me.uxchkCuentaBancariaEntidadCliente.Size = New System.Drawing.Size(96, 17)
        Me.uxchkCuentaBancariaEntidadCliente.TabIndex = 0
        Me.uxchkCuentaBancariaEntidadCliente.Text = "Selecc. cuenta"
        Me.uxchkCuentaBancariaEntidadCliente.UseVisualStyleBackColor = True
        '
        'uxtxtCccEntidadClienteNumeroCuenta
        '
        Me.uxtxtCccEntidadClienteNumeroCuenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCccEntidadClienteNumeroCuenta.Location = New System.Drawing.Point(309, 82)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub
End Class
