' Saves the training contract edited on this form when the Save button is clicked. The user must
' first confirm, pass validation and accept any pending warnings. The client entity and the
' student are then inserted or updated through stored procedures, and any new ids are read back
' from output parameters. Next, the client's stored bank account and IBAN are compared with the
' values on the form, and the client record is updated if the user agrees. Every control is then
' copied into the single contract row of myDataTableContrato, which a GestorEnlaces saves by
' mapping columns to procedure parameters. The resulting contract Id is passed to the interruption
' and contract-change child tables, so the client, student and contract saves must run in this
' order.
Imports System.Text.RegularExpressions
Imports RecursosCF.ComunCF.ControlUX

Imports Recursos
Imports Recursos.Comun.Datos

Partial Public Class ContratosFormacionModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    ''' <summary>
    ''' Every early exit below resets the cursor to Default, because the wait cursor is set before
    ''' the first prompt and nothing else would restore it.
    ''' </summary>
    Private Sub uxButtonGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnGuardar.Click
        Try
            Dim drComun As DataRow
            ' oGestorEnlacesCF maps DataTable columns to procedure parameters for the row-based
            ' saves at the end. oGestorParamsCF holds the parameter set for a single
            ' Comun.Datos.Execute call and is replaced before each new call.
            Dim oGestorEnlacesCF As New GestorEnlaces
            Dim oGestorParamsCF As New GestorParametros

            ' The wait cursor is set before the confirmation prompts, so it stays visible while
            ' the dialogs are open.
            Me.Cursor = Cursors.WaitCursor

            ' First gate: answering anything but Yes leaves every table and the database
            ' untouched.
            If MsgBox("¿Confirma que desea guardar los datos?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmación") <> MsgBoxResult.Yes Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' A False from Validacion stops the save before any database write or row change
            ' happens.
            If Not Validacion() Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' A Tag of 1 on the suggestions error provider means soft warnings are pending.
            ' AndAlso short-circuits, so the prompt appears only when the Tag is set and equals 1,
            ' and answering No cancels. Any other Tag value, or no Tag, skips the prompt.
            If uxErrorProviderSugerencias.Tag IsNot Nothing AndAlso CInt(uxErrorProviderSugerencias.Tag) = 1 AndAlso
            MsgBox("Hay datos que podrían no ser correctos. ¿Desea guardar de todas formas?", MsgBoxStyle.YesNo, "Sugerencia") = MsgBoxResult.No Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' The contract table is used as a single-row buffer. If it is empty (a new contract),
            ' an empty row is added. Otherwise row 0 is edited in place. The added row stays in
            ' the table even if a later step throws.
            If myDataTableContrato.Rows.Count = 0 Then
                drComun = myDataTableContrato.NewRow
                myDataTableContrato.Rows.Add(drComun)
            Else
                drComun = myDataTableContrato.Rows(0)
            End If


            ' The client entity is written only when bGuardarEntidadCliente is set. An id of zero
            ' means a new entity, so @IdEntidad is declared as an output parameter for the insert
            ' procedure to fill.
            If bGuardarEntidadCliente Then
                With oGestorParamsCF

                    If iIdEntidadCliente = 0 Then
                        .Add("@IdEntidad", iIdEntidadCliente, ParameterDirection.Output)
                    Else
                        .Add("@IdEntidad", iIdEntidadCliente)
                    End If

                    .Add("@IdTipoDocumentoIdentificacion", uxcmbTipoDocumentoIdentificacionEntidadCliente.SelectedValue)
                    .Add("@IdProvincia", uxcmbIdProvinciaEntidadCliente.SelectedValue)
                    .Add("@IdPais", uxcmbPaisEntidadCliente.SelectedValue)
                    ' The entity type is always the client type, whatever the other fields hold.
                    .Add("@IdTipoEntidad", RecursosCF.ComunCF.Datos.TipoEntidad.Cliente)
                    ' NombreComercial and RazonSocial both take the same text box, so the two
                    ' columns are sent identical values.
                    .Add("@NombreComercial", uxtxtRazonSocialEntidadCliente.Text.Trim)
                    .Add("@RazonSocial", uxtxtRazonSocialEntidadCliente.Text.Trim)
                    ' The document id is trimmed and upper-cased, so " ab123 " is sent as "AB123".
                    ' The same rule is applied to the student's document below.
                    .Add("@DocumentoIdentificacion", uxtxtDocumentoIdentificacionEntidadCliente.Text.Trim.ToUpper)
                    .Add("@Direccion", uxtxtDireccionEntidadCliente.Text.Trim)
                    .Add("@Poblacion", uxtxtPoblacionEntidadCliente.Text.Trim)
                    .Add("@CodigoPostal", uxtxtCPEntidadCliente.Text.Trim)
                    .Add("@Representante", uxtxtRepresEntidadCliente.Text.Trim)
                    .Add("@TelefonoFijo", uxtxtTelefonoFijoEntidadCliente.Text.Trim)
                    .Add("@TelefonoMovil", uxtxtTelefonoMovilEntidadCliente.Text.Trim)
                    .Add("@Fax", uxtxtFaxEntidadCliente.Text.Trim)
                    .Add("@Email", uxtxtEmailEntidadCliente.Text.Trim)
                    .Add("@PersonaContacto", uxtxtPersonaContactoEntidadCliente.Text.Trim)
                    .Add("@IdIdentidad", GLOBAL_IdIdentidad)

                End With

                ' The same zero test picks insert or update. After an insert, the output value is
                ' stored in iIdEntidadCliente, so the bank-data check and the contract row below
                ' use the new key.
                If iIdEntidadCliente = 0 Then
                    Comun.Datos.Execute("up_cf_Entidades_Insert", oGestorParamsCF)
                    iIdEntidadCliente = CType(oGestorParamsCF.Item("@IdEntidad").Value, Integer)
                Else
                    ' Existing entities go through the Corto update procedure with the same
                    ' parameter set that was built above.
                    Comun.Datos.Execute("up_cf_Entidades_Update_Corto", oGestorParamsCF)
                End If
            End If

            ' The student is saved in the same way with a fresh GestorParametros. Reusing the
            ' client's collection would send all of its parameters to the student procedures as
            ' well.
            If bGuardarAlumno Then
                oGestorParamsCF = New GestorParametros
                With oGestorParamsCF
                    If iIdAlumno = 0 Then
                        ' A zero iIdAlumno makes @IdAlumno an output parameter, so the insert
                        ' procedure can return the new student key.
                        .Add("@IdAlumno", iIdAlumno, ParameterDirection.Output)
                    Else
                        .Add("@IdAlumno", iIdAlumno)
                    End If
                    .Add("@IdTipoDocumentoIdentificacion", uxcmbTipoDocumentoIdentificacionAlumno.SelectedValue)
                    .Add("@IdTipoSexo", uxcmbIdTipoSexoAlumno.SelectedValue)
                    .Add("@Nombre", uxtxtNombreAlumno.Text.Trim)
                    .Add("@PrimerApellido", uxtxtPrimerApellidoAlumno.Text.Trim)
                    .Add("@SegundoApellido", uxtxtSegundoApellidoAlumno.Text.Trim)
                    .Add("@DocumentoIdentificacion", uxtxtDocumentoIdentificacionAlumno.Text.Trim.ToUpper)
                    .Add("@Nuss", uxtxtNussAlumno.Text.Trim)
                    ' The birth date is taken straight from the picker's Value, including its time
                    ' part.
                    .Add("@FechaNacimiento", uxpckFechaNacimientoAlumno.Value)
                    .Add("@IdIdentidad", GLOBAL_IdIdentidad)
                End With

                If iIdAlumno = 0 Then
                    Comun.Datos.Execute("up_cf_Alumnos_Insert", oGestorParamsCF)
                    ' The new student id is read back here so the contract row stores it in
                    ' IdAlumno.
                    iIdAlumno = CType(oGestorParamsCF.Item("@IdAlumno").Value, Integer)
                Else
                    Comun.Datos.Execute("up_cf_Alumnos_Update", oGestorParamsCF)
                End If
            End If

            'Comprobamos las CCC
            If Id <> 0 Then
                ' This bank-data comparison only runs when the contract already exists (Id is not
                ' zero). New contracts skip it and save the form's bank data into the contract row
                ' only.
                Dim cccActual As String = String.Empty
                Dim cccTextos As String = String.Empty
                Dim IbanActual As String = String.Empty
                Dim IbanFormateado As String = String.Empty

                ' The client is reloaded by iIdEntidadCliente, which may have just been assigned
                ' by the insert above. Only the first row of the result is read.
                Dim dtEntidadCliente As DataTable = Comun.Datos.Select("up_cf_Entidades_Select", "@IdEntidad", iIdEntidadCliente)
                ' The four stored account parts are joined with "-", with nulls turned into empty
                ' text. For example, "1234", "5678", "90" and "1234567890" give
                ' "1234-5678-90-1234567890". When all four parts are empty, the result is "---".
                cccActual = cccActual & Comun.Datos.CogeTextoSinNulos(dtEntidadCliente.Rows(0).Item("CccEntidad")).Trim & "-"
                cccActual = cccActual & Comun.Datos.CogeTextoSinNulos(dtEntidadCliente.Rows(0).Item("CccOficina")).Trim & "-"
                cccActual = cccActual & Comun.Datos.CogeTextoSinNulos(dtEntidadCliente.Rows(0).Item("CccDigitosControl")).Trim & "-"
                cccActual = cccActual & Comun.Datos.CogeTextoSinNulos(dtEntidadCliente.Rows(0).Item("CccNumeroCuenta")).Trim

                ' The raw IBAN, not the formatted one, is what gets compared with the panel value
                ' below.
                IbanActual = Comun.Datos.CogeTextoSinNulos(dtEntidadCliente.Rows(0).Item("Iban")).Trim

                If Not String.IsNullOrEmpty(IbanActual.Trim) Then
                    ' The pattern takes blocks of four characters, falling back to two when fewer
                    ' than four remain. A 24-character IBAN becomes six space-separated blocks of
                    ' four, and a 22-character one becomes five blocks of four plus one of two.
                    ' The formatted text is used only in the question shown to the user.
                    Dim rx As New Regex(".{4}|.{2}")
                    For Each m As Match In rx.Matches(IbanActual.Trim())
                        IbanFormateado = IbanFormateado & m.Value & " "
                    Next
                    ' Trim removes the space appended after the last block.
                    IbanFormateado = IbanFormateado.Trim()
                Else
                    ' The placeholder only appears in the message. UpdateiBAN still compares the
                    ' raw, possibly empty, IbanActual.
                    IbanFormateado = "-sin IBAN-"
                End If

                ' A value made only of separators ("---") becomes the placeholder. This way an
                ' empty stored account and an empty form account compare equal.
                If cccActual.Replace("-", String.Empty).Equals(String.Empty) Then cccActual = "-sin nº cuenta-"

                ' The form's account parts are built in exactly the same format as the stored
                ' ones, so the two strings can be compared directly.
                cccTextos = cccTextos & uxtxtCccEntidadClienteEntidad.Text.Trim & "-"
                cccTextos = cccTextos & uxtxtCccEntidadClienteOficina.Text.Trim & "-"
                cccTextos = cccTextos & uxtxtCccEntidadClienteDigitosControl.Text.Trim & "-"
                cccTextos = cccTextos & uxtxtCccEntidadClienteNumeroCuenta.Text.Trim
                If cccTextos.Replace("-", String.Empty).Equals(String.Empty) Then cccTextos = "-sin nº cuenta-"

                ' Plain, case-sensitive string equality decides each update. For example,
                ' "1234-5678-90-1" differs from "1234-5678-91-1", so UpdateCCC is True.
                Dim UpdateCCC As Boolean = (Not cccActual.Equals(cccTextos))
                Dim UpdateiBAN As Boolean = (Not IbanActual.Equals(uxPanelIbanEntidadCliente.Valor))

                ' The question is built from pieces. If both values changed, it reads "...cambiar
                ' el nº de cuenta del cliente de A a B y el IBAN del cliente de X a Y?".
                If UpdateCCC Or UpdateiBAN Then
                    Dim textoPregunta As String = "Los datos bancarios del contrato son diferentes a los del cliente." & Chr(13) + Chr(10) & _
                                                    "¿Desea cambiar el "

                    If UpdateCCC Then
                        textoPregunta &= "nº de cuenta del cliente de " & cccActual & " a " & cccTextos
                    End If

                    If UpdateiBAN Then
                        ' The IIf inserts " y el " only when the account sentence was already
                        ' added, joining the two changes into one question.
                        textoPregunta &= IIf(UpdateCCC, " y el ", String.Empty) & "IBAN del cliente de " & IbanFormateado & " a " & uxPanelIbanEntidadCliente.ValorFormateado
                    End If
                    textoPregunta &= "?"

                    ' Answering Yes updates only the client's bank data. Answering No still saves
                    ' the contract, and the contract row below always receives the form's account
                    ' and IBAN.
                    If MsgBox(textoPregunta, MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Información") = MsgBoxResult.Yes Then
                        oGestorParamsCF = New GestorParametros
                        ' Only the changed parts are sent: the four account parameters when
                        ' UpdateCCC is True, and @Iban when UpdateiBAN is True.
                        oGestorParamsCF.Add("@IdEntidad", iIdEntidadCliente)
                        If UpdateCCC Then
                            oGestorParamsCF.Add("@CccEntidad", uxtxtCccEntidadClienteEntidad.Text.Trim)
                            oGestorParamsCF.Add("@CccOficina", uxtxtCccEntidadClienteOficina.Text.Trim)
                            oGestorParamsCF.Add("@CccDigitosControl", uxtxtCccEntidadClienteDigitosControl.Text.Trim)
                            oGestorParamsCF.Add("@CccNumeroCuenta", uxtxtCccEntidadClienteNumeroCuenta.Text.Trim)
                        End If
                        If UpdateiBAN Then
                            oGestorParamsCF.Add("@Iban", uxPanelIbanEntidadCliente.Valor)
                        End If
                        oGestorParamsCF.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                        Comun.Datos.Execute("up_cf_Entidades_Update_CCC", oGestorParamsCF)
                    End If
                End If
            End If

            ' Each control is copied into the contract row, mostly as trimmed text. Most combos
            ' store SelectedValue, but the country, training level and delegation combos store
            ' their displayed Text instead.
            With drComun
                ' The ids written here may be the ones just returned by the client and student
                ' inserts. That is why those saves run first.
                .Item("IdEntidadCliente") = iIdEntidadCliente
                .Item("IdAlumno") = iIdAlumno
                .Item("IdEntidadCentroFormacion") = iIdEntidadCentroFormacion
                .Item("IdTipoContratoFormacion") = uxcmbIdTipoContratoFormacion.SelectedValue
                .Item("ImprimirContratoFormacion") = uxcmbImprimirContratoFormacion.SelectedValue
                .Item("IdentificadorContratoFormacion") = uxtxtIdentificadorContratoFormacion.Text.Trim
                .Item("IdEntidadProveedor") = uxfndAsesoria.Valor
                .Item("IdOcupacionProfesional") = uxfndOcupacionProfesional.Valor
                ' The parent contract id is set only when its text box is not empty. Otherwise the
                ' column keeps its previous value, or DBNull on a freshly added row. A non-numeric
                ' text makes CInt throw, which the Catch block handles.
                If uxtxtIdContratoFormacionPadre.Text.Trim <> String.Empty Then .Item("IdContratoFormacionPadre") = CInt(uxtxtIdContratoFormacionPadre.Text.Trim)
                .Item("FechaCelebracionContrato") = uxpckFechaCelebracionContrato.Value
                .Item("FechaInicioContrato") = uxpckFechaInicioContrato.Value
                .Item("FechaFinContrato") = uxpckFechaFinContrato.Value
                .Item("DireccionEntidadCliente") = uxtxtDireccionEntidadCliente.Text.Trim
                .Item("PoblacionEntidadCliente") = uxtxtPoblacionEntidadCliente.Text.Trim
                .Item("CodPoblacionEntidadCliente") = uxtxtCodPoblacionEntidadCliente.Text.Trim
                .Item("CPEntidadCliente") = uxtxtCPEntidadCliente.Text.Trim
                .Item("IdProvinciaEntidadCliente") = uxcmbIdProvinciaEntidadCliente.SelectedValue
                .Item("PaisEntidadCliente") = uxcmbPaisEntidadCliente.Text.Trim
                .Item("CodigoPaisEntidadCliente") = uxtxtCodigoPaisEntidadCliente.Text.Trim
                .Item("DocumentoIdentificacionRepresEntidadCliente") = uxtxtDocumentoIdentificacionRepresEntidadCliente.Text.Trim
                .Item("RepresEntidadCliente") = uxtxtRepresEntidadCliente.Text.Trim
                .Item("CargoRepresEntidadCliente") = uxtxtCargoRepresEntidadCliente.Text.Trim
                .Item("RegimenCotizacionEntidadCliente") = uxtxtRegimenCotizacionEntidadCliente.Text.Trim
                .Item("CodProvinciaCotizacionEntidadCliente") = uxtxtCodProvinciaCotizacionEntidadCliente.Text.Trim
                .Item("NumCuentaCotizacionEntidadCliente") = uxtxtNumCuentaCotizacionEntidadCliente.Text.Trim
                .Item("DCCuentaCotizacionEntidadCliente") = uxtxtDCCotizacionEntidadCliente.Text.Trim
                .Item("CodigoCnaeCotizacionEntidadCliente") = uxtxtCodigoCnaeCotizacionEntidadCliente.Text.Trim
                .Item("NombreCnaeCotizacionEntidadCliente") = uxtxtNombreCnaeCotizacionEntidadCliente.Text.Trim
                .Item("PaisCentroTrabajoEntidadCliente") = uxcmbPaisCentroTrabajoEntidadCliente.Text.Trim
                .Item("CodigoPaisCentroTrabajoEntidadCliente") = uxtxtCodigoPaisCentroTrabajoEntidadCliente.Text.Trim
                .Item("IdProvinciaCentroTrabajoEntidadCliente") = uxcmbIdProvinciaCentroTrabajoEntidadCliente.SelectedValue
                .Item("PoblacionCentroTrabajoEntidadCliente") = uxtxtPoblacionCentroTrabajoEntidadCliente.Text.Trim
                .Item("CodPoblacionCentroTrabajoEntidadCliente") = uxtxtCodPoblacionCentroTrabajoEntidadCliente.Text.Trim
                .Item("PersonaContactoEntidadCliente") = uxtxtPersonaContactoEntidadCliente.Text.Trim
                .Item("TelefonoFijoEntidadCliente") = uxtxtTelefonoFijoEntidadCliente.Text.Trim
                .Item("TelefonoMovilEntidadCliente") = uxtxtTelefonoMovilEntidadCliente.Text.Trim
                .Item("FaxEntidadCliente") = uxtxtFaxEntidadCliente.Text.Trim
                .Item("EmailEntidadCliente") = uxtxtEmailEntidadCliente.Text.Trim
                .Item("CccEntidadClienteEntidad") = uxtxtCccEntidadClienteEntidad.Text.Trim
                .Item("CccEntidadClienteOficina") = uxtxtCccEntidadClienteOficina.Text.Trim
                .Item("CccEntidadClienteDigitosControl") = uxtxtCccEntidadClienteDigitosControl.Text.Trim
                .Item("CccEntidadClienteNumeroCuenta") = uxtxtCccEntidadClienteNumeroCuenta.Text.Trim
                .Item("TutorEntidadCliente") = uxtxtTutorEntidadCliente.Text.Trim
                .Item("NivelProfesionalTutorEntidadCliente") = uxtxtNivelProfesionalTutorEntidadCliente.Text.Trim
                .Item("DireccionAlumno") = uxtxtDireccionAlumno.Text.Trim
                .Item("PoblacionAlumno") = uxtxtPoblacionAlumno.Text.Trim
                .Item("CodPoblacionAlumno") = uxtxtCodPoblacionAlumno.Text.Trim
                .Item("CPAlumno") = uxtxtCPAlumno.Text.Trim
                .Item("IdProvinciaAlumno") = uxcmbIdProvinciaAlumno.SelectedValue
                .Item("PaisAlumno") = uxcmbPaisAlumno.Text.Trim
                .Item("CodigoPaisAlumno") = uxtxtCodigoPaisAlumno.Text.Trim
                .Item("TelefonoFijoAlumno") = uxtxtTelefonoFijoAlumno.Text.Trim
                .Item("TelefonoMovilAlumno") = uxtxtTelefonoMovilAlumno.Text.Trim
                .Item("EmailAlumno") = uxtxtEmailAlumno.Text.Trim
                .Item("NivelFormativoAlumno") = uxcmbNivelFormativoAlumno.Text.Trim
                .Item("NacionalidadAlumno") = uxtxtNacionalidadAlumno.Text.Trim
                .Item("CodigoPaisNacionalidadAlumno") = uxtxtCodigoPaisNacionalidadAlumno.Text.Trim
                .Item("DocumentoIdentificacionTutorLegalAlumno") = uxtxtDocumentoIdentificacionTutorLegalAlumno.Text.Trim
                .Item("TutorLegalAlumno") = uxtxtTutorLegalAlumno.Text.Trim
                .Item("TipoTutorLegalAlumno") = uxtxtTipoTutorLegalAlumno.Text.Trim
                .Item("SuponeIncrementoPlantillaAlumno") = uxcmbSuponeIncrementoPlantillaAlumno.SelectedValue
                .Item("EscolaridadObligatoriaFinalizadaAlumno") = uxcmbEscolaridadObligatoriaFinalizadaAlumno.SelectedValue
                ' Option and check box states are stored as 1 for checked and 0 for unchecked.
                .Item("Edad16A21Alumno") = IIf(uxoptEdad16A21Alumno.Checked, 1, 0)
                .Item("ParadoMayor21Alumno") = IIf(uxoptParadoMayor21Alumno.Checked, 1, 0)
                .Item("DiscapacidadAlumno") = IIf(uxchkDiscapacidadAlumno.Checked, 1, 0)
                .Item("IncorporadoTalleresAlumno") = IIf(uxchkIncorporadoTalleresAlumno.Checked, 1, 0)
                ' A count that is not numeric falls back to 0, so "3" stores 3 while "" or "abc"
                ' stores 0.
                .Item("NumContratosFormacionEntidadCliente") = CInt(IIf(IsNumeric(uxtxtNumContratosFormacionEntidadCliente.Text.Trim), uxtxtNumContratosFormacionEntidadCliente.Text.Trim, 0))
                .Item("NumContratosFormacionDiscapacidadEntidadCliente") = CInt(IIf(IsNumeric(uxtxtNumContratosFormacionDiscapacidadEntidadCliente.Text.Trim), uxtxtNumContratosFormacionDiscapacidadEntidadCliente.Text.Trim, 0))
                .Item("PuestoTrabajoObjetoFormacion") = uxtxtPuestoTrabajoObjetoFormacion.Text.Trim
                .Item("NivelProfesionalAlumno") = uxtxtNivelProfesionalAlumno.Text.Trim
                .Item("HorasJornada") = uxtxtHorasJornada.Text.Trim
                .Item("HorasTotalesFormacionTeorica") = uxtxtHorasTotalesFormacionTeorica.Text.Trim
                .Item("PorcentajeHorasFormacionTeorica") = uxtxtPorcentajeHorasFormacionTeorica.Text.Trim
                .Item("ConvenioColectivo") = uxtxtConvenioColectivo.Text.Trim
                .Item("DiasTrabajoEfectivoYHorario") = uxtxtDiasTrabajoEfectivoYHorario.Text.Trim
                .Item("TiempoFormacionYHorario") = uxtxtTiempoFormacionYHorario.Text.Trim
                .Item("DuracionInicialContrato") = uxtxtDuracionInicialContrato.Text.Trim
                .Item("DuracionPeriodoPrueba") = uxtxtDuracionPeriodoPrueba.Text.Trim
                .Item("ConvenioPermiteAmpliarPrueba") = Comun.Datos.IsNullOrNothing(uxcmbConvenioPermiteAmpliarPrueba.SelectedValue, 0)
                .Item("SuspensionImplicaAmpliacionContrato") = Comun.Datos.IsNullOrNothing(uxcmbSuspensionImplicaAmpliacionContrato.SelectedValue, 0)
                .Item("SueldoBruto") = uxtxtSueldoBruto.Text.Trim
                .Item("TipoPeriodicidadSueldoBruto") = uxtxtTipoPeriodicidadSueldoBruto.Text.Trim
                .Item("DuracionVacaciones") = uxtxtDuracionVacaciones.Text.Trim
                .Item("DelegacionInemInicioContrato") = uxcmbDelegacionInemInicioContrato.Text.Trim
                .Item("DelegacionInemFinContrato") = uxcmbDelegacionInemFinContrato.Text.Trim
                .Item("LugarCelebracionContrato") = uxtxtLugarCelebracionContrato.Text.Trim
                .Item("DuracionTotalContrato") = uxtxtDuracionTotalContrato.Text.Trim
                .Item("DireccionCentroFormacion") = uxtxtDireccionCentroFormacion.Text.Trim
                .Item("PoblacionCentroFormacion") = uxtxtPoblacionCentroFormacion.Text.Trim
                .Item("CPCentroFormacion") = uxtxtCPCentroFormacion.Text.Trim
                .Item("IdProvinciaCentroFormacion") = uxcmbIdProvinciaCentroFormacion.SelectedValue
                .Item("IdTipoModalidadDocencia") = uxcmbIdTipoModalidadDocencia.SelectedValue
                .Item("PersonaContactoCentroFormacion") = uxtxtPersonaContactoCentroFormacion.Text.Trim
                .Item("TelefonoCentroFormacion") = uxtxtTelefonoCentroFormacion.Text.Trim
                .Item("FaxCentroFormacion") = uxtxtFaxCentroFormacion.Text.Trim
                .Item("EmailCentroFormacion") = uxtxtEmailCentroFormacion.Text.Trim
                .Item("CodigoProvinciaIdentificadorCentroFormacion") = uxtxtCodigoProvinciaIdentificadorCentroFormacion.Text.Trim
                .Item("NumeroIdentificadorCentroFormacion") = uxtxtNumeroIdentificadorCentroFormacion.Text.Trim
                .Item("IdIdentidad") = GLOBAL_IdIdentidad
                ' The parent contract dates are written only when the contract type value is not
                ' 60. For type 60, those columns keep whatever the row already held.
                If CInt(uxcmbIdTipoContratoFormacion.SelectedValue) <> 60 Then
                    .Item("FechaInicioContratoPadre") = uxpckFechaInicioContratoPadre.Value
                    .Item("FechaFinContratoPadre") = uxpckFechaFinContratoPadre.Value
                End If
                ' This value is read from the inner ComboBox's SelectedValue, unlike the other
                ' combos, which are read directly.
                .Item("EsoAlumno") = uxcmbEsoAlumno.ComboBox.SelectedValue
                .Item("Facturable") = IIf(uxchkFacturable.Checked, 1, 0)
                ' A finder Valor of 0 means nothing is selected and is stored as DBNull, so the
                ' procedure receives a null instead of 0. IdConvenio below follows the same rule.
                .Item("IdEntidadFacturacion") = IIf(uxfndEntidadFacturacion.Valor = 0, DBNull.Value, uxfndEntidadFacturacion.Valor)
                .Item("IdConvenio") = IIf(uxfndIdConvenio.Valor = 0, DBNull.Value, uxfndIdConvenio.Valor)
                .Item("HorasMaximasFacturables") = uxnudHorasMaximasFacturables.Valor
                .Item("IbanEntidadCliente") = uxPanelIbanEntidadCliente.Valor
                .Item("IdConsultor") = uxcmbConsultor.Valor
                .Item("IdPrescriptor") = uxcmbPrescriptor.Valor
                .Item("IdEmpresaColaboradora") = uxcmbEmpresaColaboradora.Valor
                .Item("HorarioFormativo") = uxtxtHorarioFormativo.Valor
                .Item("Anulado") = IIf(uxchkAnulado.Checked, 1, 0)
                .Item("IdEntidadDeudoraComision") = uxcmbEntidadDeudoraComision.Valor
            End With

            ' ProcInsert, ProcUpdate, NombreIdRegistro and NombreId are set elsewhere in the
            ' class. The third argument, True, is passed only for the record-id column, whose
            ' value is read back from the row after Actualiza.
            With oGestorEnlacesCF
                .ProcedimientoInsert = ProcInsert
                .ProcedimientoUpdate = ProcUpdate
                .Add(NombreIdRegistro, NombreId, True)
                .Add("IdEntidadCliente", "@IdEntidadCliente")
                .Add("IdAlumno", "@IdAlumno")
                .Add("IdEntidadCentroFormacion", "@IdEntidadCentroFormacion")
                .Add("IdTipoContratoFormacion", "@IdTipoContratoFormacion")
                .Add("ImprimirContratoFormacion", "@ImprimirContratoFormacion")
                .Add("IdentificadorContratoFormacion", "@IdentificadorContratoFormacion")
                .Add("IdEntidadProveedor", "@IdEntidadProveedor")
                .Add("IdOcupacionProfesional", "@IdOcupacionProfesional")
                .Add("IdContratoFormacionPadre", "@IdContratoFormacionPadre")
                .Add("FechaCelebracionContrato", "@FechaCelebracionContrato")
                .Add("FechaInicioContrato", "@FechaInicioContrato")
                .Add("FechaFinContrato", "@FechaFinContrato")
                .Add("DireccionEntidadCliente", "@DireccionEntidadCliente")
                .Add("PoblacionEntidadCliente", "@PoblacionEntidadCliente")
                .Add("CodPoblacionEntidadCliente", "@CodPoblacionEntidadCliente")
                .Add("CPEntidadCliente", "@CPEntidadCliente")
                .Add("IdProvinciaEntidadCliente", "@IdProvinciaEntidadCliente")
                .Add("PaisEntidadCliente", "@PaisEntidadCliente")
                .Add("CodigoPaisEntidadCliente", "@CodigoPaisEntidadCliente")
                .Add("DocumentoIdentificacionRepresEntidadCliente", "@DocumentoIdentificacionRepresEntidadCliente")
                .Add("RepresEntidadCliente", "@RepresEntidadCliente")
                .Add("CargoRepresEntidadCliente", "@CargoRepresEntidadCliente")
                .Add("RegimenCotizacionEntidadCliente", "@RegimenCotizacionEntidadCliente")
                .Add("CodProvinciaCotizacionEntidadCliente", "@CodProvinciaCotizacionEntidadCliente")
                .Add("NumCuentaCotizacionEntidadCliente", "@NumCuentaCotizacionEntidadCliente")
                .Add("DCCuentaCotizacionEntidadCliente", "@DCCuentaCotizacionEntidadCliente")
                .Add("CodigoCnaeCotizacionEntidadCliente", "@CodigoCnaeCotizacionEntidadCliente")
                .Add("NombreCnaeCotizacionEntidadCliente", "@NombreCnaeCotizacionEntidadCliente")
                .Add("PaisCentroTrabajoEntidadCliente", "@PaisCentroTrabajoEntidadCliente")
                .Add("CodigoPaisCentroTrabajoEntidadCliente", "@CodigoPaisCentroTrabajoEntidadCliente")
                .Add("IdProvinciaCentroTrabajoEntidadCliente", "@IdProvinciaCentroTrabajoEntidadCliente")
                .Add("PoblacionCentroTrabajoEntidadCliente", "@PoblacionCentroTrabajoEntidadCliente")
                .Add("CodPoblacionCentroTrabajoEntidadCliente", "@CodPoblacionCentroTrabajoEntidadCliente")
                .Add("PersonaContactoEntidadCliente", "@PersonaContactoEntidadCliente")
                .Add("TelefonoFijoEntidadCliente", "@TelefonoFijoEntidadCliente")
                .Add("TelefonoMovilEntidadCliente", "@TelefonoMovilEntidadCliente")
                .Add("FaxEntidadCliente", "@FaxEntidadCliente")
                .Add("EmailEntidadCliente", "@EmailEntidadCliente")
                .Add("CccEntidadClienteEntidad", "@CccEntidadClienteEntidad")
                .Add("CccEntidadClienteOficina", "@CccEntidadClienteOficina")
                .Add("CccEntidadClienteDigitosControl", "@CccEntidadClienteDigitosControl")
                .Add("CccEntidadClienteNumeroCuenta", "@CccEntidadClienteNumeroCuenta")
                .Add("TutorEntidadCliente", "@TutorEntidadCliente")
                .Add("NivelProfesionalTutorEntidadCliente", "@NivelProfesionalTutorEntidadCliente")
                .Add("DireccionAlumno", "@DireccionAlumno")
                .Add("PoblacionAlumno", "@PoblacionAlumno")
                .Add("CodPoblacionAlumno", "@CodPoblacionAlumno")
                .Add("CPAlumno", "@CPAlumno")
                .Add("IdProvinciaAlumno", "@IdProvinciaAlumno")
                .Add("PaisAlumno", "@PaisAlumno")
                .Add("CodigoPaisAlumno", "@CodigoPaisAlumno")
                .Add("TelefonoFijoAlumno", "@TelefonoFijoAlumno")
                .Add("TelefonoMovilAlumno", "@TelefonoMovilAlumno")
                .Add("EmailAlumno", "@EmailAlumno")
                .Add("NivelFormativoAlumno", "@NivelFormativoAlumno")
                .Add("NacionalidadAlumno", "@NacionalidadAlumno")
                .Add("CodigoPaisNacionalidadAlumno", "@CodigoPaisNacionalidadAlumno")
                .Add("DocumentoIdentificacionTutorLegalAlumno", "@DocumentoIdentificacionTutorLegalAlumno")
                .Add("TutorLegalAlumno", "@TutorLegalAlumno")
                .Add("TipoTutorLegalAlumno", "@TipoTutorLegalAlumno")
                .Add("SuponeIncrementoPlantillaAlumno", "@SuponeIncrementoPlantillaAlumno")
                .Add("EscolaridadObligatoriaFinalizadaAlumno", "@EscolaridadObligatoriaFinalizadaAlumno")
                .Add("Edad16A21Alumno", "@Edad16A21Alumno")
                .Add("ParadoMayor21Alumno", "@ParadoMayor21Alumno")
                .Add("DiscapacidadAlumno", "@DiscapacidadAlumno")
                ' ExtranjeroSinExperienciaAlumno and ParadoMasDe3AnhosAlumno are mapped here, but
                ' the fill above assigns neither. They are sent with whatever value the row
                ' already holds.
                .Add("ExtranjeroSinExperienciaAlumno", "@ExtranjeroSinExperienciaAlumno")
                .Add("ParadoMasDe3AnhosAlumno", "@ParadoMasDe3AnhosAlumno")
                .Add("IncorporadoTalleresAlumno", "@IncorporadoTalleresAlumno")
                .Add("NumContratosFormacionEntidadCliente", "@NumContratosFormacionEntidadCliente")
                .Add("NumContratosFormacionDiscapacidadEntidadCliente", "@NumContratosFormacionDiscapacidadEntidadCliente")
                .Add("PuestoTrabajoObjetoFormacion", "@PuestoTrabajoObjetoFormacion")
                .Add("NivelProfesionalAlumno", "@NivelProfesionalAlumno")
                .Add("HorasJornada", "@HorasJornada")
                .Add("HorasTotalesFormacionTeorica", "@HorasTotalesFormacionTeorica")
                .Add("PorcentajeHorasFormacionTeorica", "@PorcentajeHorasFormacionTeorica")
                .Add("ConvenioColectivo", "@ConvenioColectivo")
                .Add("DiasTrabajoEfectivoYHorario", "@DiasTrabajoEfectivoYHorario")
                .Add("TiempoFormacionYHorario", "@TiempoFormacionYHorario")
                .Add("DuracionInicialContrato", "@DuracionInicialContrato")
                .Add("DuracionPeriodoPrueba", "@DuracionPeriodoPrueba")
                .Add("ConvenioPermiteAmpliarPrueba", "@ConvenioPermiteAmpliarPrueba")
                .Add("SuspensionImplicaAmpliacionContrato", "@SuspensionImplicaAmpliacionContrato")
                .Add("SueldoBruto", "@SueldoBruto")
                .Add("TipoPeriodicidadSueldoBruto", "@TipoPeriodicidadSueldoBruto")
                .Add("DuracionVacaciones", "@DuracionVacaciones")
                .Add("DelegacionInemInicioContrato", "@DelegacionInemInicioContrato")
                .Add("DelegacionInemFinContrato", "@DelegacionInemFinContrato")
                .Add("LugarCelebracionContrato", "@LugarCelebracionContrato")
                .Add("DuracionTotalContrato", "@DuracionTotalContrato")
                .Add("DireccionCentroFormacion", "@DireccionCentroFormacion")
                .Add("PoblacionCentroFormacion", "@PoblacionCentroFormacion")
                .Add("CPCentroFormacion", "@CPCentroFormacion")
                .Add("IdProvinciaCentroFormacion", "@IdProvinciaCentroFormacion")
                .Add("IdTipoModalidadDocencia", "@IdTipoModalidadDocencia")
                .Add("PersonaContactoCentroFormacion", "@PersonaContactoCentroFormacion")
                .Add("TelefonoCentroFormacion", "@TelefonoCentroFormacion")
                .Add("FaxCentroFormacion", "@FaxCentroFormacion")
                .Add("EmailCentroFormacion", "@EmailCentroFormacion")
                .Add("CodigoProvinciaIdentificadorCentroFormacion", "@CodigoProvinciaIdentificadorCentroFormacion")
                .Add("NumeroIdentificadorCentroFormacion", "@NumeroIdentificadorCentroFormacion")
                .Add("IdIdentidad", "@IdIdentidad")
                ' The parent dates are always mapped, even though they are filled only when the
                ' contract type is not 60.
                .Add("FechaInicioContratoPadre", "@FechaInicioContratoPadre")
                .Add("FechaFinContratoPadre", "@FechaFinContratoPadre")
                .Add("EsoAlumno", "@EsoAlumno")
                .Add("Facturable", "@Facturable")
                .Add("IdEntidadFacturacion", "@IdEntidadFacturacion")
                .Add("IdConvenio", "@IdConvenio")
                .Add("HorasMaximasFacturables", "@HorasMaximasFacturables")
                .Add("IbanEntidadCliente", "@IbanEntidadCliente")
                .Add("IdConsultor", "@IdConsultor")
                .Add("IdPrescriptor", "@IdPrescriptor")
                .Add("IdEmpresaColaboradora", "@IdEmpresaColaboradora")
                .Add("HorarioFormativo", "@HorarioFormativo")
                .Add("Anulado", "@Anulado")
                .Add("IdEntidadDeudoraComision", "@IdEntidadDeudoraComision")

                ' Fixed extra parameters are sent with the mapped columns on every call Actualiza
                ' makes.
                .AsignacionParametrosExtra = GestorEnlaces.TipoParametrosExtra.Fijo
                .ParametrosExtra.Add("@GuardarCentroFormacionPorDefecto", 0)
                ' The parameter name depends on Id: a new contract sends @IdTipoOrigenInsert and
                ' an existing one sends @IdTipoOrigenUpdate, both with the value 81.
                .ParametrosExtra.Add(IIf(Id = 0, "@IdTipoOrigenInsert", "@IdTipoOrigenUpdate"), 81)

                ' DataSource must be set before Actualiza, which sends the contract row through
                ' the insert or update procedure.
                .DataSource = myDataTableContrato
                .Actualiza()
            End With

            ' For a new contract, this picks up the key produced by the insert. The child saves
            ' below need this Id to link their rows to the contract.
            Id = CInt(drComun(NombreIdRegistro))

            'ContratosFormacionInterrupciones
            oGestorEnlacesCF = New GestorEnlaces
            ' Interruptions are saved from myDataTableCPInterrupciones with their own insert,
            ' update and delete procedures. Each call also receives @IdContratoFormacion set to
            ' the Id read above.
            With oGestorEnlacesCF
                .ProcedimientoInsert = "up_cf_ContratosFormacionInterrupciones_Insert"
                .ProcedimientoUpdate = "up_cf_ContratosFormacionInterrupciones_Update"
                .ProcedimientoDelete = "up_cf_ContratosFormacionInterrupciones_Delete"
                .DataSource = myDataTableCPInterrupciones
                .Add("IdContratoFormacionInterrupcion", "@IdContratoFormacionInterrupcion", True)
                .Add("FechaInicio", "@FechaInicio")
                .Add("FechaFin", "@FechaFin")
                .Add("Motivo", "@Motivo")
                .ParametrosExtra.Add("@IdContratoFormacion", Id)
                .Actualiza()
            End With

            'ContratosFormacionCambiosContratos
            oGestorEnlacesCF = New GestorEnlaces
            ' Contract changes are saved the same way from myDataTableCFCambiosContrato, linked by
            ' the same contract Id.
            With oGestorEnlacesCF
                .ProcedimientoInsert = "up_cf_ContratosFormacionCambiosContratos_Insert"
                .ProcedimientoUpdate = "up_cf_ContratosFormacionCambiosContratos_Update"
                .ProcedimientoDelete = "up_cf_ContratosFormacionCambiosContratos_Delete"
                .DataSource = myDataTableCFCambiosContrato
                .Add("IdContratoFormacionCambioContrato", "@IdContratoFormacionCambioContrato", True)
                .Add("FechaCambio", "@FechaCambio")
                .Add("IdEntidadCentroFormacionInicial", "@IdEntidadCentroFormacionInicial")
                .Add("IdEntidadCentroFormacionFinal", "@IdEntidadCentroFormacionFinal")
                .ParametrosExtra.Add("@IdContratoFormacion", Id)
                .Actualiza()
            End With

            ' OnFinGuardado runs before the form closes. The cursor is reset afterwards, even
            ' though the form has already started closing.
            OnFinGuardado()
            Me.Close()
            Me.Cursor = Cursors.Default

        Catch ex As Exception : Comun.ControlErrores.Log(ex, Me)
            ' A failure in any step is logged with this form, and the form stays open. Writes
            ' completed before the failure (client, student, bank data, contract, children) are
            ' not undone here.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
