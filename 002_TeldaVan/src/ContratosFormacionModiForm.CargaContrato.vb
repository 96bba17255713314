' Fills the contract editing form from the row that a background search hands back when it raises
' FinBusqueda. The first row's columns are copied into the form's controls, and several ids are
' kept in fields: the loaded client, student, provider, occupation and training centre, plus the
' ids used later as list query parameters. Five dependent combo lists then get parameters taken
' from that row, and each is reloaded before its value is selected. Enabling and visibility rules
' run only after every value is in place. The handler then clears bCargando, resumes layout and
' resets the cursor, on both the success path and the error path.
Imports System.Data.SqlClient
Imports Recursos

Partial Public Class ContratosFormacionModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    ''' <summary>
    ''' Runs when myThreadContrato raises FinBusqueda, so the thread's DataTable is already filled
    ''' when this starts. Everything below reads only the first row of that table.
    ''' </summary>
    Private Sub myThreadContrato_FinBusqueda(ByVal sender As Object, ByVal e As System.EventArgs) Handles myThreadContrato.FinBusqueda
        ' The whole load sits in one Try, so a failure at any step drops straight to the shared
        ' cleanup in the Catch.
        Try
            ' Layout is suspended while dozens of controls change value. ResumeLayout is called on
            ' both exit paths, so the suspend/resume pair stays balanced even when a step throws.
            Me.SuspendLayout()

            ' The table is kept in a form field rather than a local, so the form still holds the
            ' loaded data after this handler ends.
            Me.myDataTableContrato = myThreadContrato.DataTable

            ' With zero rows no control is filled and the id fields keep their earlier values.
            ' Execution still goes on to the EsoAlumno rule, the enabling routines and the cleanup
            ' below.
            If Me.myDataTableContrato.Rows.Count > 0 Then
                ' Every .Item call inside this With block reads from the first row only, even if
                ' the search returned more than one.
                With Me.myDataTableContrato.Rows(0)

                    ' These three ids are read straight from the row with no null default, unlike
                    ' the consultant, prescriber and similar ids read further down.
                    iIdEntidadCliente = .Item("IdEntidadCliente")
                    iIdAlumno = .Item("IdAlumno")
                    iIdEntidadCentroFormacion = .Item("IdEntidadCentroFormacion")
                    ' The selected client starts out as the client stored on the contract, so both
                    ' fields agree right after loading.
                    Me.iIdClienteSeleccionado = Me.iIdEntidadCliente

                    ' These "Actual" fields hold the provider, occupation and training centre as
                    ' they were loaded. IdEntidadCentroFormacion ends up in three fields: here,
                    ' above, and in iIdEntidadCentroFormacionModi below.
                    Me.iIdAsesoriaActual = .Item("IdEntidadProveedor")
                    Me.iIdOcupacionActual = .Item("IdOcupacionProfesional")
                    Me.iIdEntidadCentroFormacionActual = .Item("IdEntidadCentroFormacion")

                    ' IdContratoFormacion
                    Recursos.Comun.ControlUX.PonerValor(.Item("IdContratoFormacion"), Me.uxtxtIdContratoFormacion)

                    ' IdTipoContratoFormacion
                    Recursos.Comun.ControlUX.PonerValor(.Item("IdTipoContratoFormacion"), Me.uxcmbIdTipoContratoFormacion)

                    ' ImprimirContratoFormacion
                    Recursos.Comun.ControlUX.PonerValor(.Item("ImprimirContratoFormacion"), Me.uxcmbImprimirContratoFormacion)
                    ' IdentificadorContratoFormacion
                    Recursos.Comun.ControlUX.PonerValor(.Item("IdentificadorContratoFormacion"), Me.uxtxtIdentificadorContratoFormacion)

                    ' IdEntidadProveedor
                    Recursos.Comun.ControlUX.PonerValor(.Item("IdEntidadProveedor"), _
                        .Item("Asesoria"), Me.uxfndAsesoria)

                    ' IdOcupacionProfesional
                    Recursos.Comun.ControlUX.PonerValor(.Item("IdOcupacionProfesional"), _
                        .Item("NombreOcupacionEntidadImpartidora"), Me.uxfndOcupacionProfesional)

                    ' IdContratoFormacionPadre
                    Recursos.Comun.ControlUX.PonerValor(.Item("IdContratoFormacionPadre"), Me.uxtxtIdContratoFormacionPadre)

                    ' FechaCelebracionContrato
                    Recursos.Comun.ControlUX.PonerValor(.Item("FechaCelebracionContrato"), Me.uxpckFechaCelebracionContrato)

                    ' FechaInicioContrato
                    Recursos.Comun.ControlUX.PonerValor(.Item("FechaInicioContrato"), Me.uxpckFechaInicioContrato)

                    ' FechaFinContrato
                    Recursos.Comun.ControlUX.PonerValor(.Item("FechaFinContrato"), Me.uxpckFechaFinContrato)

                    ' Entidad Cliente:
                    ' ----------------
                    ' IdTipoDocumentoIdentificacionEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("IdTipoDocumentoIdentificacionEntidadCliente"), Me.uxcmbTipoDocumentoIdentificacionEntidadCliente)
                    ' DocumentoIdentificacionEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("DocumentoIdentificacionEntidadCliente"), Me.uxtxtDocumentoIdentificacionEntidadCliente)
                    ' Script:
                    Me.uxtxtDocumentoIdentificacionEntidadCliente.Tag = CStr(IIf(.Item("DocumentoIdentificacionEntidadCliente") IsNot DBNull.Value, .Item("DocumentoIdentificacionEntidadCliente"), String.Empty))

                    ' RazonSocialEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("RazonSocialEntidadCliente"), Me.uxtxtRazonSocialEntidadCliente)
                    ' DireccionEntidadCliente:
                    Recursos.Comun.ControlUX.PonerValor(.Item("DireccionEntidadCliente"), Me.uxtxtDireccionEntidadCliente)
                    ' PoblacionEntidadCliente:
                    Recursos.Comun.ControlUX.PonerValor(.Item("PoblacionEntidadCliente"), Me.uxtxtPoblacionEntidadCliente)
                    ' CodPoblacionEntidadCliente:
                    Recursos.Comun.ControlUX.PonerValor(.Item("CodPoblacionEntidadCliente"), Me.uxtxtCodPoblacionEntidadCliente)
                    ' CPEntidadCliente:
                    Recursos.Comun.ControlUX.PonerValor(.Item("CPEntidadCliente"), Me.uxtxtCPEntidadCliente)
                    ' Script:
                    Me.uxtxtCPEntidadCliente.Tag = CStr(IIf(.Item("CPEntidadCliente") IsNot DBNull.Value, .Item("CPEntidadCliente"), String.Empty))
                    ' IdProvinciaEntidadCliente 
                    Recursos.Comun.ControlUX.PonerValor(.Item("IdProvinciaEntidadCliente"), Me.uxcmbIdProvinciaEntidadCliente)
                    ' PaisEntidadCliente:
                    Recursos.Comun.ControlUX.PonerValor(.Item("PaisEntidadCliente"), Me.uxcmbPaisEntidadCliente, Recursos.Comun.ControlUX.ModoSeleccionLista.Texto)
                    ' CodigoPaisEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("CodigoPaisEntidadCliente"), Me.uxtxtCodigoPaisEntidadCliente)

                    ' DocumentoIdentificacionRepresEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("DocumentoIdentificacionRepresEntidadCliente"), Me.uxtxtDocumentoIdentificacionRepresEntidadCliente)
                    ' RepresEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("RepresEntidadCliente"), Me.uxtxtRepresEntidadCliente)
                    ' CargoRepresEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("CargoRepresEntidadCliente"), Me.uxtxtCargoRepresEntidadCliente)

                    ' RegimenCotizacionEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("RegimenCotizacionEntidadCliente"), Me.uxtxtRegimenCotizacionEntidadCliente)
                    ' CodProvinciaCotizacionEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("CodProvinciaCotizacionEntidadCliente"), Me.uxtxtCodProvinciaCotizacionEntidadCliente)
                    ' NumCuentaCotizacionEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("NumCuentaCotizacionEntidadCliente"), Me.uxtxtNumCuentaCotizacionEntidadCliente)
                    ' DCCuentaCotizacionEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("DCCuentaCotizacionEntidadCliente"), Me.uxtxtDCCotizacionEntidadCliente)
                    ' CodigoCnaeCotizacionEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("CodigoCnaeCotizacionEntidadCliente"), Me.uxtxtCodigoCnaeCotizacionEntidadCliente)
                    ' NombreCnaeCotizacionEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("NombreCnaeCotizacionEntidadCliente"), Me.uxtxtNombreCnaeCotizacionEntidadCliente)

                    ' PaisCentroTrabajoEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("PaisCentroTrabajoEntidadCliente"), Me.uxcmbPaisCentroTrabajoEntidadCliente, Recursos.Comun.ControlUX.ModoSeleccionLista.Texto)
                    ' CodigoPaisCentroTrabajoEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("CodigoPaisCentroTrabajoEntidadCliente"), Me.uxtxtCodigoPaisCentroTrabajoEntidadCliente)
                    ' IdProvinciaCentroTrabajoEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("IdProvinciaCentroTrabajoEntidadCliente"), Me.uxcmbIdProvinciaCentroTrabajoEntidadCliente)
                    ' PoblacionCentroTrabajoEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("PoblacionCentroTrabajoEntidadCliente"), Me.uxtxtPoblacionCentroTrabajoEntidadCliente)
                    ' CodPoblacionCentroTrabajoEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("CodPoblacionCentroTrabajoEntidadCliente"), Me.uxtxtCodPoblacionCentroTrabajoEntidadCliente)

                    ' PersonaContactoEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("PersonaContactoEntidadCliente"), Me.uxtxtPersonaContactoEntidadCliente)
                    ' TelefonoFijoEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("TelefonoFijoEntidadCliente"), Me.uxtxtTelefonoFijoEntidadCliente)
                    ' TelefonoMovilEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("TelefonoMovilEntidadCliente"), Me.uxtxtTelefonoMovilEntidadCliente)
                    ' FaxEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("FaxEntidadCliente"), Me.uxtxtFaxEntidadCliente)
                    ' EmailEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("EmailEntidadCliente"), Me.uxtxtEmailEntidadCliente)

                    ' CccEntidadClienteEntidad
                    Recursos.Comun.ControlUX.PonerValor(.Item("CccEntidadClienteEntidad"), Me.uxtxtCccEntidadClienteEntidad)
                    ' CccEntidadClienteOficina
                    Recursos.Comun.ControlUX.PonerValor(.Item("CccEntidadClienteOficina"), Me.uxtxtCccEntidadClienteOficina)
                    ' CccEntidadClienteDigitosControl
                    Recursos.Comun.ControlUX.PonerValor(.Item("CccEntidadClienteDigitosControl"), Me.uxtxtCccEntidadClienteDigitosControl)
                    ' CccEntidadClienteNumeroCuenta
                    Recursos.Comun.ControlUX.PonerValor(.Item("CccEntidadClienteNumeroCuenta"), Me.uxtxtCccEntidadClienteNumeroCuenta)

                    ' TutorEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("TutorEntidadCliente"), Me.uxtxtTutorEntidadCliente)
                    ' NivelProfesionalTutorEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("NivelProfesionalTutorEntidadCliente"), Me.uxtxtNivelProfesionalTutorEntidadCliente)

                    ' Alumno:
                    ' -------
                    ' IdTipoDocumentoIdentificacionAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("IdTipoDocumentoIdentificacionAlumno"), Me.uxcmbTipoDocumentoIdentificacionAlumno)
                    ' DocumentoIdentificacionAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("DocumentoIdentificacionAlumno"), Me.uxtxtDocumentoIdentificacionAlumno)
                    ' Script:
                    Me.uxtxtDocumentoIdentificacionAlumno.Tag = CStr(IIf(.Item("DocumentoIdentificacionAlumno") IsNot DBNull.Value, .Item("DocumentoIdentificacionAlumno"), String.Empty))

                    ' NombreAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("NombreAlumno"), Me.uxtxtNombreAlumno)
                    ' PrimerApellidoAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("PrimerApellidoAlumno"), Me.uxtxtPrimerApellidoAlumno)
                    ' SegundoApellidoAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("SegundoApellidoAlumno"), Me.uxtxtSegundoApellidoAlumno)
                    ' FechaNacimientoAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("FechaNacimientoAlumno"), Me.uxpckFechaNacimientoAlumno)
                    ' IdTipoSexoAlumno:
                    Recursos.Comun.ControlUX.PonerValor(.Item("IdTipoSexoAlumno"), Me.uxcmbIdTipoSexoAlumno)
                    ' NussAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("NussAlumno"), Me.uxtxtNussAlumno)
                    ' DireccionAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("DireccionAlumno"), Me.uxtxtDireccionAlumno)
                    ' PoblacionAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("PoblacionAlumno"), Me.uxtxtPoblacionAlumno)
                    ' CodPoblacionAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("CodPoblacionAlumno"), Me.uxtxtCodPoblacionAlumno)
                    ' CPAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("CPAlumno"), Me.uxtxtCPAlumno)
                    ' Script:
                    Me.uxtxtCPAlumno.Tag = CStr(IIf(.Item("CPAlumno") IsNot DBNull.Value, .Item("CPAlumno"), String.Empty))

                    ' IdProvinciaAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("IdProvinciaAlumno"), Me.uxcmbIdProvinciaAlumno)
                    ' PaisAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("PaisAlumno"), Me.uxcmbPaisAlumno, Recursos.Comun.ControlUX.ModoSeleccionLista.Texto)
                    ' TelefonoFijoAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("TelefonoFijoAlumno"), Me.uxtxtTelefonoFijoAlumno)
                    ' TelefonoMovilAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("TelefonoMovilAlumno"), Me.uxtxtTelefonoMovilAlumno)
                    ' EmailAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("EmailAlumno"), Me.uxtxtEmailAlumno)

                    ' NivelFormativoAlumno:
                    Recursos.Comun.ControlUX.PonerValor(.Item("NivelFormativoAlumno"), Me.uxcmbNivelFormativoAlumno, Recursos.Comun.ControlUX.ModoSeleccionLista.Texto)

                    ' NacionalidadAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("NacionalidadAlumno"), Me.uxtxtNacionalidadAlumno)
                    ' CodigoPaisNacionalidadAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("CodigoPaisNacionalidadAlumno"), Me.uxtxtCodigoPaisNacionalidadAlumno)
                    ' DocumentoIdentificacionTutorLegalAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("DocumentoIdentificacionTutorLegalAlumno"), Me.uxtxtDocumentoIdentificacionTutorLegalAlumno)
                    ' TutorLegalAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("TutorLegalAlumno"), Me.uxtxtTutorLegalAlumno)
                    ' TipoTutorLegalAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("TipoTutorLegalAlumno"), Me.uxtxtTipoTutorLegalAlumno)

                    ' SuponeIncrementoPlantillaAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("SuponeIncrementoPlantillaAlumno"), Me.uxcmbSuponeIncrementoPlantillaAlumno)
                    ' EscolaridadObligatoriaFinalizadaAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("EscolaridadObligatoriaFinalizadaAlumno"), Me.uxcmbEscolaridadObligatoriaFinalizadaAlumno)
                    ' Edad16A21Alumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("Edad16A21Alumno"), Me.uxoptEdad16A21Alumno)
                    ' ParadoMayor21Alumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("ParadoMayor21Alumno"), Me.uxoptParadoMayor21Alumno)
                    ' DiscapacidadAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("DiscapacidadAlumno"), Me.uxchkDiscapacidadAlumno)
                    ' IncorporadoTalleresAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("IncorporadoTalleresAlumno"), Me.uxchkIncorporadoTalleresAlumno)

                    ' NumContratosFormacionEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("NumContratosFormacionEntidadCliente"), Me.uxtxtNumContratosFormacionEntidadCliente)
                    ' NumContratosFormacionDiscapacidadEntidadCliente
                    Recursos.Comun.ControlUX.PonerValor(.Item("NumContratosFormacionDiscapacidadEntidadCliente"), Me.uxtxtNumContratosFormacionDiscapacidadEntidadCliente)

                    ' PuestoTrabajoObjetoFormacion
                    Recursos.Comun.ControlUX.PonerValor(.Item("PuestoTrabajoObjetoFormacion"), Me.uxtxtPuestoTrabajoObjetoFormacion)
                    ' NivelProfesionalAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("NivelProfesionalAlumno"), Me.uxtxtNivelProfesionalAlumno)
                    ' HorasJornada
                    Recursos.Comun.ControlUX.PonerValor(.Item("HorasJornada"), Me.uxtxtHorasJornada)
                    ' HorasTotalesFormacionTeorica
                    Recursos.Comun.ControlUX.PonerValor(.Item("HorasTotalesFormacionTeorica"), Me.uxtxtHorasTotalesFormacionTeorica)
                    ' PorcentajeHorasFormacionTeorica
                    Recursos.Comun.ControlUX.PonerValor(.Item("PorcentajeHorasFormacionTeorica"), Me.uxtxtPorcentajeHorasFormacionTeorica)
                    ' convenioColectivo
                    Recursos.Comun.ControlUX.PonerValor(.Item("ConvenioColectivo"), Me.uxtxtConvenioColectivo)
                    ' DiasTrabajoEfectivoYHorario
                    Recursos.Comun.ControlUX.PonerValor(.Item("DiasTrabajoEfectivoYHorario"), Me.uxtxtDiasTrabajoEfectivoYHorario)
                    ' TiempoFormacionYHorario
                    Recursos.Comun.ControlUX.PonerValor(.Item("TiempoFormacionYHorario"), Me.uxtxtTiempoFormacionYHorario)
                    ' DuracionInicialContrato
                    Recursos.Comun.ControlUX.PonerValor(.Item("DuracionInicialContrato"), Me.uxtxtDuracionInicialContrato)
                    ' DuracionPeriodoPrueba
                    Recursos.Comun.ControlUX.PonerValor(.Item("DuracionPeriodoPrueba"), Me.uxtxtDuracionPeriodoPrueba)
                    'ConvenioPermiteAmpliarPrueba
                    Recursos.Comun.ControlUX.PonerValor(Recursos.Comun.Datos.IsNullOrNothing(.Item("ConvenioPermiteAmpliarPrueba"), 0), Me.uxcmbConvenioPermiteAmpliarPrueba)
                    'SuspensionImplicaAmpliacionContrato
                    Recursos.Comun.ControlUX.PonerValor(Recursos.Comun.Datos.IsNullOrNothing(.Item("SuspensionImplicaAmpliacionContrato"), 0), Me.uxcmbSuspensionImplicaAmpliacionContrato)
                    ' SueldoBruto
                    Recursos.Comun.ControlUX.PonerValor(.Item("SueldoBruto"), Me.uxtxtSueldoBruto)
                    ' TipoPeriodicidadSueldoBruto
                    Recursos.Comun.ControlUX.PonerValor(.Item("TipoPeriodicidadSueldoBruto"), Me.uxtxtTipoPeriodicidadSueldoBruto)
                    ' DuracionVacaciones
                    Recursos.Comun.ControlUX.PonerValor(.Item("DuracionVacaciones"), Me.uxtxtDuracionVacaciones)
                    ' DelegacionInemInicioContrato
                    Recursos.Comun.ControlUX.PonerValor(.Item("DelegacionInemInicioContrato"), Me.uxcmbDelegacionInemInicioContrato, Recursos.Comun.ControlUX.ModoSeleccionLista.Texto)
                    ' DelegacionInemFinContrato
                    Recursos.Comun.ControlUX.PonerValor(.Item("DelegacionInemFinContrato"), Me.uxcmbDelegacionInemFinContrato, Recursos.Comun.ControlUX.ModoSeleccionLista.Texto)
                    ' LugarCelebracionContrato
                    Recursos.Comun.ControlUX.PonerValor(.Item("LugarCelebracionContrato"), Me.uxtxtLugarCelebracionContrato)
                    ' DuracionTotalContrato
                    Recursos.Comun.ControlUX.PonerValor(.Item("DuracionTotalContrato"), Me.uxtxtDuracionTotalContrato)

                    ' RazonSocialCentroFormacion:
                    Recursos.Comun.ControlUX.PonerValor(.Item("RazonSocialCentroFormacion"), Me.uxtxtRazonSocialCentroFormacion)
                    ' NombreComercialCentroFormacion:
                    Recursos.Comun.ControlUX.PonerValor(.Item("NombreComercialCentroFormacion"), Me.uxtxtNombreComercialCentroFormacion)
                    ' DocumentoIdentificacionCentroFormacion:
                    Recursos.Comun.ControlUX.PonerValor(.Item("DocumentoIdentificacionCentroFormacion"), Me.uxtxtDocumentoIdentificacionCentroFormacion)

                    ' DireccionCentroFormacion:
                    Recursos.Comun.ControlUX.PonerValor(.Item("DireccionCentroFormacion"), Me.uxtxtDireccionCentroFormacion)
                    ' PoblacionCentroFormacion:
                    Recursos.Comun.ControlUX.PonerValor(.Item("PoblacionCentroFormacion"), Me.uxtxtPoblacionCentroFormacion)
                    ' CPCentroFormacion:
                    Recursos.Comun.ControlUX.PonerValor(.Item("CPCentroFormacion"), Me.uxtxtCPCentroFormacion)
                    ' Script:
                    Me.uxtxtCPCentroFormacion.Tag = CStr(IIf(.Item("CPCentroFormacion") IsNot DBNull.Value, .Item("CPCentroFormacion"), String.Empty))

                    ' IdProvinciaCentroFormacion:
                    Recursos.Comun.ControlUX.PonerValor(.Item("IdProvinciaCentroFormacion"), Me.uxcmbIdProvinciaCentroFormacion)
                    ' ModalidadDocencia:
                    Recursos.Comun.ControlUX.PonerValor(.Item("IdTipoModalidadDocencia"), Me.uxcmbIdTipoModalidadDocencia)
                    ' PersonaContactoCentroFormacion:
                    Recursos.Comun.ControlUX.PonerValor(.Item("PersonaContactoCentroFormacion"), Me.uxtxtPersonaContactoCentroFormacion)
                    ' TelefonoCentroFormacion:
                    Recursos.Comun.ControlUX.PonerValor(.Item("TelefonoCentroFormacion"), Me.uxtxtTelefonoCentroFormacion)
                    ' FaxCentroFormacion:
                    Recursos.Comun.ControlUX.PonerValor(.Item("FaxCentroFormacion"), Me.uxtxtFaxCentroFormacion)
                    ' EmailCentroFormacion:
                    Recursos.Comun.ControlUX.PonerValor(.Item("EmailCentroFormacion"), Me.uxtxtEmailCentroFormacion)
                    ' CodigoProvinciaIdentificadorCentroFormacion:
                    Recursos.Comun.ControlUX.PonerValor(.Item("CodigoProvinciaIdentificadorCentroFormacion"), Me.uxtxtCodigoProvinciaIdentificadorCentroFormacion)
                    ' NumeroIdentificadorCentroFormacion:
                    Recursos.Comun.ControlUX.PonerValor(.Item("NumeroIdentificadorCentroFormacion"), Me.uxtxtNumeroIdentificadorCentroFormacion)

                    ' FechaInicioContratoPadre
                    Recursos.Comun.ControlUX.PonerValor(.Item("FechaInicioContratoPadre"), Me.uxpckFechaInicioContratoPadre)
                    ' FechaFinContratoPadre
                    Recursos.Comun.ControlUX.PonerValor(.Item("FechaFinContratoPadre"), Me.uxpckFechaFinContratoPadre)

                    ' EsoAlumno
                    Recursos.Comun.ControlUX.PonerValor(.Item("EsoAlumno"), Me.uxcmbEsoAlumno)

                    ' Datos_Facturacion:
                    ' ------------------

                    ' Facturable:
                    Recursos.Comun.ControlUX.PonerValor(.Item("Facturable"), Me.uxchkFacturable)

                    ' IdEntidadFacturacion
                    Recursos.Comun.ControlUX.PonerValor(.Item("IdEntidadFacturacion"), _
                        .Item("RazonSocialEntidadFacturacion"), Me.uxfndEntidadFacturacion)

                    ' IdConvenio
                    Recursos.Comun.ControlUX.PonerValor(.Item("IdConvenio"), _
                       .Item("CodigoYDenominacionConvenio"), Me.uxfndIdConvenio)
                    ' Guardamos el Id Convenio seleccionado por si despues hay que modificarlo:
                    Me.iIdConvenioSeleccionadoPreviamente = Me.uxfndIdConvenio.Valor

                    ' HorasMaximasFacturables
                    Recursos.Comun.ControlUX.PonerValor(.Item("HorasMaximasFacturables"), Me.uxnudHorasMaximasFacturables)

                    'Iban
                    Recursos.Comun.ControlUX.PonerValor(.Item("IbanEntidadCliente"), Me.uxPanelIbanEntidadCliente)

                    ' CInt is applied to the column directly, so a DBNull in
                    ' ContratoConExamenesHechos would throw and send control to the Catch,
                    ' skipping every step after it.
                    If CInt(.Item("ContratoConExamenesHechos")) = 1 Then
                        ' Once the contract has exams recorded, the occupation finder is locked.
                        ' Nothing here re-enables it when the flag is 0, so a value other than 1
                        ' just leaves the control's current state unchanged.
                        Me.uxfndOcupacionProfesional.Enabled = False
                    End If

                    ' Same pattern as above: only the exact value 1 in ContratoConProrrogas locks
                    ' the contract type combo.
                    If CInt(.Item("ContratoConProrrogas")) = 1 Then
                        ' Locking the type keeps it fixed once extensions exist, while the other
                        ' fields stay editable.
                        Me.uxcmbIdTipoContratoFormacion.Enabled = False
                    End If

                    ' Reads the advisory id back from the finder that was filled from
                    ' IdEntidadProveedor a few lines up, not from the row. A null or empty finder
                    ' value defaults to 0, which counts as "no advisory".
                    If Not CInt(Recursos.Comun.Datos.IsNullOrNothing(Me.uxfndAsesoria.Valor, 0)) = 0 Then
                        ' Fetches the advisory entity's row through the up_cf_Entidades_Select
                        ' stored procedure, keyed by @IdEntidad.
                        Dim dtrAsesoria As DataRow = Recursos.Comun.Datos.SelectRegistro("up_cf_Entidades_Select", "@IdEntidad", Me.uxfndAsesoria.Valor)
                        ' ConsultorCliente decides whose consultants are offered below. A null in
                        ' that column is read as 0.
                        Me.iConsultorCliente = CInt(Recursos.Comun.Datos.IsNullOrNothing(dtrAsesoria.Item("ConsultorCliente"), 0))
                    Else
                        ' With no advisory chosen, the flag is forced to 0, which makes the
                        ' consultant list fall back to the provider id.
                        Me.iConsultorCliente = 0
                    End If

                    ' These "Modi" ids are the values stored on the contract, with null read as 0.
                    ' They are passed as query parameters when the matching lists are reloaded
                    ' below.
                    Me.iIdConsultorModi = CInt(Recursos.Comun.Datos.IsNullOrNothing(.Item("IdConsultor"), 0))
                    Me.iIdPrescriptorModi = CInt(Recursos.Comun.Datos.IsNullOrNothing(.Item("IdPrescriptor"), 0))
                    Me.iIdEmpresaColaboradoraModi = CInt(Recursos.Comun.Datos.IsNullOrNothing(.Item("IdEmpresaColaboradora"), 0))
                    Me.iIdCentroDeudorModi = CInt(Recursos.Comun.Datos.IsNullOrNothing(.Item("IdEntidadDeudoraComision"), 0))
                    ' Unlike the four ids just above, the training centre id is copied with no
                    ' null default.
                    Me.iIdEntidadCentroFormacionModi = .Item("IdEntidadCentroFormacion")

                    ' Picks the entity whose consultants fill uxcmbConsultor. Example:
                    ' IdEntidadCliente 25, IdEntidadProveedor 40 and ConsultorCliente 1 give 25.
                    ' If ConsultorCliente is 0, the result is 40.
                    If Me.iConsultorCliente <> 0 Then
                        ' Client-side consultants: the client entity id, with null read as 0.
                        Me.iIdEntidadActual = CInt(Recursos.Comun.Datos.IsNullOrNothing(.Item("IdEntidadCliente"), 0))
                    Else
                        ' Advisory-side consultants: the provider entity id, with null read as 0.
                        Me.iIdEntidadActual = CInt(Recursos.Comun.Datos.IsNullOrNothing(.Item("IdEntidadProveedor"), 0))
                    End If

                    ' The same entity id goes into both @IdEntidad and @IdEntidadActual on the
                    ' consultant query.
                    Me.uxcmbConsultor.ParametrosSelect.Parametros("@IdEntidad").Value = Me.iIdEntidadActual
                    ' Passes the consultant stored on the contract to the list query as
                    ' @IdConsultorModi.
                    Me.uxcmbConsultor.ParametrosSelect.Parametros("@IdConsultorModi").Value = Me.iIdConsultorModi
                    Me.uxcmbConsultor.ParametrosSelect.Parametros("@IdEntidadActual").Value = Me.iIdEntidadActual
                    ' The list is reloaded immediately with the parameters just set, before the
                    ' stored consultant is selected on the next line. Reversing these two steps
                    ' would select against the list's previous contents.
                    Me.uxcmbConsultor.CargaDatosAhora()
                    ' Selects using the raw IdConsultor column, not the value with null read as 0
                    ' that went into the query parameter.
                    Recursos.Comun.ControlUX.PonerValor(.Item("IdConsultor"), Me.uxcmbConsultor)

                    ' Prescriber list: set @IdPrescriptorModi from the stored id, reload, then
                    ' select. This is the same order as the consultant list.
                    Me.uxcmbPrescriptor.ParametrosSelect.Parametros("@IdPrescriptorModi").Value = Me.iIdPrescriptorModi
                    ' Loads the prescriber list now, so the selection on the next line runs
                    ' against the reloaded data.
                    Me.uxcmbPrescriptor.CargaDatosAhora()
                    ' Uses the raw IdPrescriptor column for the selection.
                    Recursos.Comun.ControlUX.PonerValor(.Item("IdPrescriptor"), Me.uxcmbPrescriptor)

                    ' Partner company list: the stored id goes into @IdEmpresaColaboradoraModi
                    ' before the reload.
                    Me.uxcmbEmpresaColaboradora.ParametrosSelect.Parametros("@IdEmpresaColaboradoraModi").Value = Me.iIdEmpresaColaboradoraModi
                    ' Reloads the partner company list before its value is set.
                    Me.uxcmbEmpresaColaboradora.CargaDatosAhora()
                    ' Selects using the raw IdEmpresaColaboradora column.
                    Recursos.Comun.ControlUX.PonerValor(.Item("IdEmpresaColaboradora"), Me.uxcmbEmpresaColaboradora)

                    ' Training centre list: the centre stored on the contract becomes
                    ' @IdEntidadModi for the reload.
                    Me.uxcmbCentroFormacion.ParametrosSelect.Parametros("@IdEntidadModi").Value = Me.iIdEntidadCentroFormacionModi
                    ' Reloads the training centre list before its value is set.
                    Me.uxcmbCentroFormacion.CargaDatosAhora()
                    ' Selects the centre using the raw IdEntidadCentroFormacion column.
                    Recursos.Comun.ControlUX.PonerValor(.Item("IdEntidadCentroFormacion"), Me.uxcmbCentroFormacion)

                    ' Commission debtor list: IdEntidadDeudoraComision (null read as 0) becomes
                    ' @IdCentroDeudorModi before the reload.
                    Me.uxcmbEntidadDeudoraComision.ParametrosSelect.Parametros("@IdCentroDeudorModi").Value = Me.iIdCentroDeudorModi
                    ' Reloads the commission debtor list before its value is set.
                    Me.uxcmbEntidadDeudoraComision.CargaDatosAhora()
                    ' Selects using the raw IdEntidadDeudoraComision column.
                    Recursos.Comun.ControlUX.PonerValor(.Item("IdEntidadDeudoraComision"), Me.uxcmbEntidadDeudoraComision)

                    'HorarioFormativo:
                    Recursos.Comun.ControlUX.PonerValor(.Item("HorarioFormativo"), Me.uxtxtHorarioFormativo)

                    'Si el contrato está anulado:
                    Recursos.Comun.ControlUX.PonerValor(.Item("Anulado"), Me.uxchkAnulado)

                    ' FechaSolicitudBaja
                    Recursos.Comun.ControlUX.PonerValor(.Item("FechaSolicitudBaja"), Me.uxpckFechaBaja)

                    ' Sets the check box directly rather than through PonerValor. Only a stored 1
                    ' checks it. Null becomes 0, so null, 0 or 2 all leave it unchecked.
                    Me.uxchkBajaRealTelrivel.Checked = IIf(CInt(Recursos.Comun.Datos.IsNullOrNothing(.Item("BajaRealTelrivel"), 0)) = 1, True, False)

                End With

            End If

            ' The row count is checked again because the EsoAlumno rule has its own branch for an
            ' empty result.
            If Me.myDataTableContrato.Rows.Count > 0 Then
                ' Example: EsoAlumno null or 0 shows uxcmbEsoAlumno, while 1 hides it. The combo's
                ' value was already filled from the same column inside the With block.
                If CInt(Recursos.Comun.Datos.IsNullOrNothing(Me.myDataTableContrato.Rows(0)("EsoAlumno"), 0)) = 0 Then
                    ' Shown only when the stored value is 0 or missing.
                    Me.uxcmbEsoAlumno.Visible = True

                Else
                    ' Any nonzero EsoAlumno hides the combo, though its loaded value stays in
                    ' place.
                    Me.uxcmbEsoAlumno.Visible = False
                End If
            Else
                ' With no contract row, the combo is hidden and set to 1.
                Me.uxcmbEsoAlumno.Visible = False
                ' A value of 1 is the case that the branch above also hides, so both paths agree.
                Me.uxcmbEsoAlumno.Valor = 1
            End If

            ' Runs after every student field is filled, so its rules see the loaded values. It
            ' also runs when the result was empty.
            HabilitaDeshabilitaCamposAlumno()

            ' Same timing as the student routine, applied to the client entity fields.
            HabilitaDeshabilitaCamposEntidadCliente()

            ' Saving is enabled only outside view mode. In ModoVer, uxbtnGuardar keeps whatever
            ' state it had before.
            If Not Me.ModoVer Then

                Me.uxbtnGuardar.Enabled = True

            End If

            ' bCargando is cleared only after all controls are filled, the lists are reloaded and
            ' the enabling rules have run.
            Me.bCargando = False

            ' Pairs with the SuspendLayout at the top of the Try.
            Me.ResumeLayout()
            ' The cursor goes back to the default here, and also in the Catch below.
            Me.Cursor = Cursors.Default

        Catch ex As Exception

            ' Any failure is logged against this form, and the later filling steps are skipped.
            ' This includes the dependent list loads, the Alumno and EntidadCliente enabling and
            ' turning on uxbtnGuardar. bCargando is cleared, layout resumed and the cursor reset.
            ' The controls keep whatever had been filled before the failure.
            Recursos.Comun.ControlErrores.Log(ex, Me)
            ' Repeats the success path's final three steps, so the form never stays flagged as
            ' loading after an error.
            Me.bCargando = False
            ' Balances the SuspendLayout even when the failure came before the normal
            ' ResumeLayout.
            Me.ResumeLayout()
            ' Resets the cursor just as the success path does.
            Me.Cursor = Cursors.Default

        End Try

    End Sub

End Class
