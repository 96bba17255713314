' Validates the whole contract edit form before saving: contract type, employer, its
' representative, the bank account, the student and, when the contract is to be printed, the
' training centre. Each check writes to one of two error providers. uxErrorProvider holds blocking
' errors that make the result False. uxErrorProviderSugerencias holds warnings, and its Tag
' becomes 1 when any warning is shown. Checks on the bank account and on interruption dates are
' delegated to ValidarCuentaBancaria, ValidarIban and ValidarFechaInterrupciones, and billing rows
' are read from the database. The overall verdict is then pinned to the save button.
Imports System.Windows.Forms
Imports DatosRecursos = Recursos.Comun.Datos
Imports Recursos.Comun
Imports System.Text.RegularExpressions

Partial Public Class ContratosFormacionModiForm
    Inherits ControlUX.GalvaraFormModi

#Region "Declaraciones"


#End Region

#Region "Métodos"
    ''' <summary>
    ''' Checks every field of the contract and returns True only when no blocking error was found.
    ''' Blocking errors go to uxErrorProvider. Soft warnings go to uxErrorProviderSugerencias and
    ''' never change the result. If an exception is thrown, it is logged and False is returned.
    ''' </summary>
    Private Function Validacion() As Boolean
        ' Flag that collects the verdict; it starts True and any failed blocking check turns it
        ' False, so later checks still run and every faulty field gets its marker in one pass.
        Dim bValidacion As Boolean
        ' Reused for each identity-document check. It is only assigned inside the Select Case
        ' branches, so an unmatched combo value leaves it at whatever it held before.
        Dim iTipoDocumento As DatosRecursos.RegExp.TipoDocumentoIdentificacion

        ' Any exception in the checks or in the database lookups is caught below, logged, and
        ' turns the result into False.
        Try
            'Inicializamos la variable.
            bValidacion = True

            ' Warnings are wiped wholesale here, but blocking errors are not: each blocking check
            ' below clears its own control in its Else branch instead.
            uxErrorProviderSugerencias.Clear()
            ' Tag acts as a "some warning is showing" flag for callers: 0 here, set to 1 by every
            ' warning branch below, and never reset back to 0 within this run.
            uxErrorProviderSugerencias.Tag = 0

            With uxErrorProvider


                ' A combo with no selection has a SelectedValue of Nothing, which is the test used
                ' for every required drop-down in this method.
                If uxcmbIdTipoContratoFormacion.SelectedValue Is Nothing Then
                    .SetError(uxcmbIdTipoContratoFormacion, "Debe especificar el tipo de contrato")
                    bValidacion = False
                Else
                    .SetError(uxcmbIdTipoContratoFormacion, String.Empty)
                End If

                If uxcmbImprimirContratoFormacion.SelectedValue Is Nothing Then
                    .SetError(uxcmbImprimirContratoFormacion, "Debe indicar si se va a imprimir o no el contrato desde este mismo programa")
                    bValidacion = False
                Else
                    .SetError(uxcmbImprimirContratoFormacion, String.Empty)
                End If

                ' IsNullOrNothing maps a null finder value to 0, so both "nothing chosen" and an
                ' explicit 0 are rejected as a missing advisory.
                If CInt(DatosRecursos.IsNullOrNothing(uxfndAsesoria.Valor, 0)) = 0 Then
                    .SetError(uxfndAsesoria, "Debe escoger una asesoría")
                    bValidacion = False
                Else
                    .SetError(uxfndAsesoria, String.Empty)
                End If

                If CInt(DatosRecursos.IsNullOrNothing(uxfndOcupacionProfesional.Valor, 0)) = 0 Then
                    .SetError(uxfndOcupacionProfesional, "Debe escoger una ocupación profesional")
                    bValidacion = False
                Else
                    .SetError(uxfndOcupacionProfesional, String.Empty)
                End If

                ' Employer identity document: the type combo is required first, and only then is
                ' the number in the text box checked against that type.
                If uxcmbTipoDocumentoIdentificacionEntidadCliente.SelectedValue Is Nothing Then
                    .SetError(uxcmbTipoDocumentoIdentificacionEntidadCliente, "Debe indicar el tipo de documento")
                    bValidacion = False
                Else
                    .SetError(uxcmbTipoDocumentoIdentificacionEntidadCliente, String.Empty)

                    ' Value 13 is handled as a passport (see its message), which gets no format
                    ' validation; only a non-blank number is required.
                    If CInt(uxcmbTipoDocumentoIdentificacionEntidadCliente.SelectedValue) <> 13 Then

                        ' Maps combo values 12, 11 and 17 to the CIF, NIF and NIE validator kinds.
                        ' Any other value falls through without an assignment, and here
                        ' iTipoDocumento then keeps the enum's default value.
                        Select Case CInt(uxcmbTipoDocumentoIdentificacionEntidadCliente.SelectedValue)
                            Case 12 ' CIF
                                iTipoDocumento = DatosRecursos.RegExp.TipoDocumentoIdentificacion.Cif
                            Case 11 ' NIF
                                iTipoDocumento = DatosRecursos.RegExp.TipoDocumentoIdentificacion.Nif
                            Case 17 ' NIE
                                iTipoDocumento = DatosRecursos.RegExp.TipoDocumentoIdentificacion.Nie
                        End Select

                        ' A document that fails the format check for the chosen type is a blocking
                        ' error. The message embeds the combo's display text, e.g. "El NIF no es
                        ' válido." when NIF is selected.
                        If Not DatosRecursos.RegExp.ValidarDocumentoIdentificacion(uxtxtDocumentoIdentificacionEntidadCliente.Text, iTipoDocumento) Then
                            .SetError(uxtxtDocumentoIdentificacionEntidadCliente, "El " & uxcmbTipoDocumentoIdentificacionEntidadCliente.Text & " no es válido.")
                            bValidacion = False
                        Else
                            .SetError(uxtxtDocumentoIdentificacionEntidadCliente, String.Empty)
                        End If
                    Else
                        ' Trimmed, so a passport number of only spaces still counts as missing.
                        If uxtxtDocumentoIdentificacionEntidadCliente.Text.Trim = String.Empty Then
                            .SetError(uxtxtDocumentoIdentificacionEntidadCliente, "Debe introducir el pasaporte")
                            bValidacion = False
                        Else
                            .SetError(uxtxtDocumentoIdentificacionEntidadCliente, String.Empty)
                        End If
                    End If

                End If
                ' Resets the document kind so the student's check further down starts from Nif; a
                ' student type other than 11, 12, 13 or 17 is therefore validated as a NIF.
                iTipoDocumento = DatosRecursos.RegExp.TipoDocumentoIdentificacion.Nif

                ' Compared without Trim, so a company name made of spaces passes; address and town
                ' below behave the same, unlike the name and postcode fields checked with Trim.
                If uxtxtRazonSocialEntidadCliente.Text = String.Empty Then
                    .SetError(uxtxtRazonSocialEntidadCliente, "Debe introducir la razón social")
                    bValidacion = False
                Else
                    .SetError(uxtxtRazonSocialEntidadCliente, String.Empty)
                End If

                If uxtxtDireccionEntidadCliente.Text = String.Empty Then
                    .SetError(uxtxtDireccionEntidadCliente, "Debe introducir la dirección")
                    bValidacion = False
                Else
                    .SetError(uxtxtDireccionEntidadCliente, String.Empty)
                End If

                If uxtxtPoblacionEntidadCliente.Text = String.Empty Then
                    .SetError(uxtxtPoblacionEntidadCliente, "Debe introducir la población o municipio")
                    bValidacion = False
                Else
                    .SetError(uxtxtPoblacionEntidadCliente, String.Empty)
                End If

                If uxcmbIdProvinciaEntidadCliente.SelectedValue Is Nothing Then
                    .SetError(uxcmbIdProvinciaEntidadCliente, "Debe indicar la provincia")
                    bValidacion = False
                Else
                    .SetError(uxcmbIdProvinciaEntidadCliente, String.Empty)
                End If

                ' Country is required. Choosing a country other than iIdPaisPorDefecto is allowed
                ' but raises a confirmation warning.
                If uxcmbPaisEntidadCliente.SelectedValue Is Nothing Then
                    .SetError(uxcmbPaisEntidadCliente, "Debe escoger un país")
                    bValidacion = False
                Else
                    .SetError(uxcmbPaisEntidadCliente, String.Empty)
                    If CInt(uxcmbPaisEntidadCliente.SelectedValue) <> Me.iIdPaisPorDefecto Then
                        uxErrorProviderSugerencias.SetError(uxcmbPaisEntidadCliente, "No ha escogido el país por defecto. ¿Es esto correcto?")
                        uxErrorProviderSugerencias.Tag = 1
                    Else
                        uxErrorProviderSugerencias.SetError(uxcmbPaisEntidadCliente, String.Empty)
                    End If
                End If

                ' The typed country code must equal the selected country's SelectedValue as text.
                ' E.g. value 5 with text " 5 " passes after Trim. An empty text or a missing
                ' country fails, because Nothing is turned into an empty string that cannot equal
                ' a non-empty trimmed code. Or and IIf evaluate all their operands, which is
                ' harmless here.
                If uxtxtCodigoPaisEntidadCliente.Text = String.Empty Or CStr(IIf(Not uxcmbPaisEntidadCliente.SelectedValue Is Nothing, uxcmbPaisEntidadCliente.SelectedValue, String.Empty)) <> uxtxtCodigoPaisEntidadCliente.Text.Trim Then
                    .SetError(uxtxtCodigoPaisEntidadCliente, "El código del país no es válido o no coincide con el del país escogido")
                    bValidacion = False
                Else
                    .SetError(uxtxtCodigoPaisEntidadCliente, String.Empty)
                End If

                ' The postcode is required. Its match against the province is only a warning and
                ' is attempted only when a province is selected. The validator is given the
                ' province id plus the procedure, parameter and column names as arguments.
                If uxtxtCPEntidadCliente.Text.Trim = String.Empty Then
                    .SetError(uxtxtCPEntidadCliente, "Debe introducir el código postal")
                    bValidacion = False
                Else
                    .SetError(uxtxtCPEntidadCliente, String.Empty)
                    If uxcmbIdProvinciaEntidadCliente.SelectedValue IsNot Nothing Then
                        If Not DatosRecursos.RegExp.ValidarCodigoPostalPorProvincia(uxtxtCPEntidadCliente.Text, CInt(uxcmbIdProvinciaEntidadCliente.SelectedValue), "up_cf_Provincias_Select", "@IdProvincia", "Codigo") Then
                            uxErrorProviderSugerencias.SetError(uxtxtCPEntidadCliente, "El código postal no es válido o no concuerda con la provincia")
                            uxErrorProviderSugerencias.Tag = 1
                        Else
                            uxErrorProviderSugerencias.SetError(uxtxtCPEntidadCliente, String.Empty)
                        End If
                    End If
                End If


                ' The work-centre province is required for every contract, even though the rest of
                ' the work-centre data is only checked in the printing block further down.
                If uxcmbIdProvinciaCentroTrabajoEntidadCliente.SelectedValue Is Nothing Then
                    .SetError(uxcmbIdProvinciaCentroTrabajoEntidadCliente, "Debe indicar la provincia")
                    bValidacion = False
                Else
                    .SetError(uxcmbIdProvinciaCentroTrabajoEntidadCliente, String.Empty)
                End If


                ' The representative's document must be present (blocking), but a failed format
                ' check as ParteActuante, which per its message accepts NIF, NIE or DNI, only
                ' warns.
                If uxtxtDocumentoIdentificacionRepresEntidadCliente.Text = String.Empty Then
                    .SetError(uxtxtDocumentoIdentificacionRepresEntidadCliente, "Debe introducir el documento de identificación")
                    bValidacion = False
                Else
                    .SetError(uxtxtDocumentoIdentificacionRepresEntidadCliente, String.Empty)
                    iTipoDocumento = DatosRecursos.RegExp.TipoDocumentoIdentificacion.ParteActuante
                    If Not DatosRecursos.RegExp.ValidarDocumentoIdentificacion(uxtxtDocumentoIdentificacionRepresEntidadCliente.Text, iTipoDocumento) Then
                        uxErrorProviderSugerencias.SetError(uxtxtDocumentoIdentificacionRepresEntidadCliente, "El documento de identificación no es válido como NIF, NIE o DNI.")
                        uxErrorProviderSugerencias.Tag = 1
                    Else
                        uxErrorProviderSugerencias.SetError(uxtxtDocumentoIdentificacionRepresEntidadCliente, String.Empty)
                    End If
                End If

                If uxtxtRepresEntidadCliente.Text.Trim = String.Empty Then
                    .SetError(uxtxtRepresEntidadCliente, "Debe introducir el nombre y los apellidos")
                    bValidacion = False
                Else
                    .SetError(uxtxtRepresEntidadCliente, String.Empty)
                End If

                If uxtxtCargoRepresEntidadCliente.Text.Trim = String.Empty Then
                    .SetError(uxtxtCargoRepresEntidadCliente, "Debe indicar el cargo del representante")
                    bValidacion = False
                Else
                    .SetError(uxtxtCargoRepresEntidadCliente, String.Empty)
                End If

                ' OrElse stops at the first failure, so ValidarIban runs only when
                ' ValidarCuentaBancaria passed. The error markers for those two checks come from
                ' those methods, not from here.
                If Not Me.ValidarCuentaBancaria OrElse Not Me.ValidarIban() Then
                    bValidacion = False
                Else
                    ' Cross-check that only runs when both the account and the IBAN are valid.
                    ' InStr returns the 1-based position of the joined account (bank + branch +
                    ' check digits + number) inside the IBAN, or 0 when absent. E.g. parts "1234",
                    ' "5678", "90", "1234567890" need "12345678901234567890" inside the IBAN,
                    ' otherwise both generate buttons get the mismatch error.
                    If InStr(uxPanelIbanEntidadCliente.Valor, uxtxtCccEntidadClienteEntidad.Text & uxtxtCccEntidadClienteOficina.Text & uxtxtCccEntidadClienteDigitosControl.Text & uxtxtCccEntidadClienteNumeroCuenta.Text, CompareMethod.Binary) < 1 Then
                        .SetError(uxbtnGenerarIban, "El IBAN y la cuenta bancaria no coinciden.")
                        .SetError(uxbtnGenerarCuentaBancaria, "El IBAN y la cuenta bancaria no coinciden.")
                        bValidacion = False
                    Else
                        .SetError(uxbtnGenerarIban, String.Empty)
                        .SetError(uxbtnGenerarCuentaBancaria, String.Empty)
                    End If
                End If

                ' Phone numbers are optional. IsNumeric lets through strings such as "1.5" or
                ' "-12345678", which then only fail the stricter regex and produce a warning
                ' rather than a blocking error.
                If uxtxtTelefonoFijoEntidadCliente.Text.Trim.Length > 0 Then
                    If Not IsNumeric(uxtxtTelefonoFijoEntidadCliente.Text.Trim) Then
                        .SetError(uxtxtTelefonoFijoEntidadCliente, "El teléfono no es válido")
                        bValidacion = False
                    Else
                        .SetError(uxtxtTelefonoFijoEntidadCliente, String.Empty)
                        ' A landline must be exactly 8 or 9 digits to avoid the warning.
                        ' "912345678" passes; "12345" is numeric, so it is not blocking, but it is
                        ' flagged as suspicious.
                        If Not Regex.IsMatch(uxtxtTelefonoFijoEntidadCliente.Text.Trim, "^\d{8,9}$") Then
                            uxErrorProviderSugerencias.SetError(uxtxtTelefonoFijoEntidadCliente, "El teléfono fijo no parece correcto")
                            uxErrorProviderSugerencias.Tag = 1
                        Else
                            uxErrorProviderSugerencias.SetError(uxtxtTelefonoFijoEntidadCliente, String.Empty)
                        End If
                    End If
                End If

                If uxtxtTelefonoMovilEntidadCliente.Text.Trim.Length > 0 Then
                    If Not IsNumeric(uxtxtTelefonoMovilEntidadCliente.Text.Trim) Then
                        .SetError(uxtxtTelefonoMovilEntidadCliente, "El teléfono móvil no es válido")
                        bValidacion = False
                    Else
                        .SetError(uxtxtTelefonoMovilEntidadCliente, String.Empty)
                        ' A mobile must be 9 digits starting with 6 or 7. "612345678" passes,
                        ' while "512345678" or the 8-digit "61234567" only warns.
                        If Not Regex.IsMatch(uxtxtTelefonoMovilEntidadCliente.Text.Trim, "^[6-7]\d{8}$") Then
                            uxErrorProviderSugerencias.SetError(uxtxtTelefonoMovilEntidadCliente, "El teléfono móvil no parece correcto")
                            uxErrorProviderSugerencias.Tag = 1
                        Else
                            uxErrorProviderSugerencias.SetError(uxtxtTelefonoMovilEntidadCliente, String.Empty)
                        End If
                    End If
                End If

                If uxtxtFaxEntidadCliente.Text.Trim.Length > 0 Then
                    If Not IsNumeric(uxtxtFaxEntidadCliente.Text.Trim) Then
                        .SetError(uxtxtFaxEntidadCliente, "El fax no es válido")
                        bValidacion = False
                    Else
                        .SetError(uxtxtFaxEntidadCliente, String.Empty)
                        If Not Regex.IsMatch(uxtxtFaxEntidadCliente.Text.Trim, "^\d{8,9}$") Then
                            uxErrorProviderSugerencias.SetError(uxtxtFaxEntidadCliente, "El fax no parece correcto")
                            uxErrorProviderSugerencias.Tag = 1
                        Else
                            uxErrorProviderSugerencias.SetError(uxtxtFaxEntidadCliente, String.Empty)
                        End If
                    End If
                End If

                ' Email is optional and never blocking. An empty field goes to the Else branch and
                ' clears the warning. And does not short-circuit, so the regex also runs on empty
                ' text, with no effect on the outcome.
                If uxtxtEmailEntidadCliente.Text.Trim.Length > 0 And Not Regex.IsMatch(uxtxtEmailEntidadCliente.Text.Trim, "^[\w._%-]+@(?:[\w_-]+\.)+[\w_%-]{2,7}$") Then
                    uxErrorProviderSugerencias.SetError(uxtxtEmailEntidadCliente, "El correo electrónico no parece correcto")
                    uxErrorProviderSugerencias.Tag = 1
                Else
                    uxErrorProviderSugerencias.SetError(uxtxtEmailEntidadCliente, String.Empty)
                End If


                ' The student document repeats the employer logic. iTipoDocumento was reset to Nif
                ' above, so a type outside the mapped values is checked as a NIF.
                If uxcmbTipoDocumentoIdentificacionAlumno.SelectedValue Is Nothing Then
                    .SetError(uxcmbTipoDocumentoIdentificacionAlumno, "Debe indicar el tipo de documento")
                    bValidacion = False
                Else
                    .SetError(uxcmbTipoDocumentoIdentificacionAlumno, String.Empty)
                    If CInt(uxcmbTipoDocumentoIdentificacionAlumno.SelectedValue) <> 13 Then

                        Select Case CInt(uxcmbTipoDocumentoIdentificacionAlumno.SelectedValue)
                            Case 12 ' CIF
                                iTipoDocumento = DatosRecursos.RegExp.TipoDocumentoIdentificacion.Cif
                            Case 11 ' NIF
                                iTipoDocumento = DatosRecursos.RegExp.TipoDocumentoIdentificacion.Nif
                            Case 17 ' NIE
                                iTipoDocumento = DatosRecursos.RegExp.TipoDocumentoIdentificacion.Nie
                        End Select

                        If Not DatosRecursos.RegExp.ValidarDocumentoIdentificacion(uxtxtDocumentoIdentificacionAlumno.Text, iTipoDocumento) Then
                            .SetError(uxtxtDocumentoIdentificacionAlumno, "El " & uxcmbTipoDocumentoIdentificacionAlumno.Text & " no es válido.")
                            bValidacion = False
                        Else
                            .SetError(uxtxtDocumentoIdentificacionAlumno, String.Empty)
                        End If
                    Else
                        If uxtxtDocumentoIdentificacionAlumno.Text.Trim = String.Empty Then
                            .SetError(uxtxtDocumentoIdentificacionAlumno, "Debe introducir el pasaporte.")
                            bValidacion = False
                        Else
                            .SetError(uxtxtDocumentoIdentificacionAlumno, String.Empty)
                        End If
                    End If
                End If
                iTipoDocumento = DatosRecursos.RegExp.TipoDocumentoIdentificacion.Nif

                If uxtxtNombreAlumno.Text.Trim = String.Empty Then
                    .SetError(uxtxtNombreAlumno, "Debe introducir el nombre")
                    bValidacion = False
                Else
                    .SetError(uxtxtNombreAlumno, String.Empty)
                End If

                If uxtxtPrimerApellidoAlumno.Text.Trim = String.Empty Then
                    .SetError(uxtxtPrimerApellidoAlumno, "Debe introducir el primer apellido")
                    bValidacion = False
                Else
                    .SetError(uxtxtPrimerApellidoAlumno, String.Empty)
                End If

                ' Warns when the student would be under 16 today. A birth date ten years back plus
                ' 16 years lands six years ahead of Today, so the warning shows. Only the date
                ' part of Today is compared, so the sixteenth birthday itself does not warn.
                If uxpckFechaNacimientoAlumno.Value.AddYears(16) > Today Then
                    uxErrorProviderSugerencias.SetError(uxpckFechaNacimientoAlumno, "La fecha de nacimiento parece demasiado reciente. ¿Es correcta?")
                    uxErrorProviderSugerencias.Tag = 1
                Else
                    uxErrorProviderSugerencias.SetError(uxpckFechaNacimientoAlumno, String.Empty)
                End If

                If uxcmbIdTipoSexoAlumno.SelectedValue Is Nothing Then
                    .SetError(uxcmbIdTipoSexoAlumno, "Debe indicar el sexo")
                    bValidacion = False
                Else
                    .SetError(uxcmbIdTipoSexoAlumno, String.Empty)
                End If

                ' The social security number is required. A failed check-digit test, run with the
                ' TrabajadorAutonomo owner kind, is only a warning, so a number with a wrong
                ' control digit can still be saved.
                If uxtxtNussAlumno.Text.Trim = String.Empty Then
                    .SetError(uxtxtNussAlumno, "Debe introducir el número de la seguridad social")
                    bValidacion = False
                Else
                    .SetError(uxtxtNussAlumno, String.Empty)
                    If Not DatosRecursos.RegExp.ValidarNUSSConDC(uxtxtNussAlumno.Text, DatosRecursos.RegExp.PropietarioNUSS.TrabajadorAutonomo) Then
                        uxErrorProviderSugerencias.SetError(uxtxtNussAlumno, "El dígito de control del número de la seguridad social no es correcto")
                        uxErrorProviderSugerencias.Tag = 1
                    Else
                        uxErrorProviderSugerencias.SetError(uxtxtNussAlumno, String.Empty)
                    End If
                End If

                If uxtxtDireccionAlumno.Text = String.Empty Then
                    .SetError(uxtxtDireccionAlumno, "Debe introducir la dirección")
                    bValidacion = False
                Else
                    .SetError(uxtxtDireccionAlumno, String.Empty)
                End If

                If uxtxtPoblacionAlumno.Text = String.Empty Then
                    .SetError(uxtxtPoblacionAlumno, "Debe introducir la población o municipio")
                    bValidacion = False
                Else
                    .SetError(uxtxtPoblacionAlumno, String.Empty)
                End If

                If uxcmbIdProvinciaAlumno.SelectedValue Is Nothing Then
                    .SetError(uxcmbIdProvinciaAlumno, "Debe indicar la provincia")
                    bValidacion = False
                Else
                    .SetError(uxcmbIdProvinciaAlumno, String.Empty)
                End If

                ' Student country and country code follow the same rules as the employer's:
                ' required, a warning when not the default country, and the typed code must equal
                ' the selected value as text.
                If uxcmbPaisAlumno.SelectedValue Is Nothing Then
                    .SetError(uxcmbPaisAlumno, "Debe escoger un país")
                    bValidacion = False
                Else
                    .SetError(uxcmbPaisAlumno, String.Empty)
                    If CInt(uxcmbPaisAlumno.SelectedValue) <> Me.iIdPaisPorDefecto Then
                        uxErrorProviderSugerencias.SetError(uxcmbPaisAlumno, "No ha escogido el país por defecto. ¿Es esto correcto?")
                        uxErrorProviderSugerencias.Tag = 1
                    Else
                        uxErrorProviderSugerencias.SetError(uxcmbPaisAlumno, String.Empty)
                    End If
                End If

                If uxtxtCodigoPaisAlumno.Text = String.Empty Or CStr(IIf(Not uxcmbPaisAlumno.SelectedValue Is Nothing, uxcmbPaisAlumno.SelectedValue, String.Empty)) <> uxtxtCodigoPaisAlumno.Text.Trim Then
                    .SetError(uxtxtCodigoPaisAlumno, "El código del país no es válido o no coincide con el del país escogido")
                    bValidacion = False
                Else
                    .SetError(uxtxtCodigoPaisAlumno, String.Empty)
                End If

                ' The student postcode is required, with the same warning-only province match as
                ' the employer's. It is skipped when no province is chosen, since the province
                ' check above already blocks that case.
                If uxtxtCPAlumno.Text.Trim = String.Empty Then
                    .SetError(uxtxtCPAlumno, "Debe introducir el código postal")
                    bValidacion = False
                Else
                    .SetError(uxtxtCPAlumno, String.Empty)
                    If uxcmbIdProvinciaAlumno.SelectedValue IsNot Nothing Then
                        If Not DatosRecursos.RegExp.ValidarCodigoPostalPorProvincia(uxtxtCPAlumno.Text, CInt(uxcmbIdProvinciaAlumno.SelectedValue), "up_cf_Provincias_Select", "@IdProvincia", "Codigo") Then
                            uxErrorProviderSugerencias.SetError(uxtxtCPAlumno, "El código postal no es válido o no concuerda con la provincia")
                            uxErrorProviderSugerencias.Tag = 1
                        Else
                            uxErrorProviderSugerencias.SetError(uxtxtCPAlumno, String.Empty)
                        End If
                    End If
                End If

                If uxtxtTelefonoFijoAlumno.Text.Trim.Length > 0 Then
                    If Not IsNumeric(uxtxtTelefonoFijoAlumno.Text.Trim) Then
                        .SetError(uxtxtTelefonoFijoAlumno, "El teléfono no es válido")
                        bValidacion = False
                    Else
                        .SetError(uxtxtTelefonoFijoAlumno, String.Empty)
                        If Not Regex.IsMatch(uxtxtTelefonoFijoAlumno.Text.Trim, "^\d{8,9}$") Then
                            uxErrorProviderSugerencias.SetError(uxtxtTelefonoFijoAlumno, "El teléfono fijo no parece correcto")
                            uxErrorProviderSugerencias.Tag = 1
                        Else
                            uxErrorProviderSugerencias.SetError(uxtxtTelefonoFijoAlumno, String.Empty)
                        End If
                    End If
                End If

                If uxtxtTelefonoMovilAlumno.Text.Trim.Length > 0 Then
                    If Not IsNumeric(uxtxtTelefonoMovilAlumno.Text.Trim) Then
                        .SetError(uxtxtTelefonoMovilAlumno, "El teléfono móvil no es válido")
                        bValidacion = False
                    Else
                        .SetError(uxtxtTelefonoMovilAlumno, String.Empty)
                        If Not Regex.IsMatch(uxtxtTelefonoMovilAlumno.Text.Trim, "^[6-7]\d{8}$") Then
                            uxErrorProviderSugerencias.SetError(uxtxtTelefonoMovilAlumno, "El teléfono móvil no parece correcto")
                            uxErrorProviderSugerencias.Tag = 1
                        Else
                            uxErrorProviderSugerencias.SetError(uxtxtTelefonoMovilAlumno, String.Empty)
                        End If
                    End If
                End If

                If uxtxtEmailAlumno.Text.Trim.Length > 0 And Not Regex.IsMatch(uxtxtEmailAlumno.Text.Trim, "^[\w._%-]+@(?:[\w_-]+\.)+[\w_%-]{2,7}$") Then
                    uxErrorProviderSugerencias.SetError(uxtxtEmailAlumno, "El correo electrónico no parece correcto")
                    uxErrorProviderSugerencias.Tag = 1
                Else
                    uxErrorProviderSugerencias.SetError(uxtxtEmailAlumno, String.Empty)
                End If

                ' The training-centre and work-centre checks apply only when printing is set to 1.
                ' A null selection converts to 0 via CInt, which skips this block; the missing
                ' choice was already flagged as blocking at the top.
                If CInt(uxcmbImprimirContratoFormacion.SelectedValue) = 1 Then
                    ' Inside this block the work-centre country and code are only warnings, unlike
                    ' the employer and student countries, where a missing or mismatched value
                    ' blocks saving.
                    If uxcmbPaisCentroTrabajoEntidadCliente.SelectedValue Is Nothing Then
                        uxErrorProviderSugerencias.SetError(uxcmbPaisCentroTrabajoEntidadCliente, "No ha seleccionado ningún país")
                        uxErrorProviderSugerencias.Tag = 1
                    Else
                        uxErrorProviderSugerencias.SetError(uxcmbPaisCentroTrabajoEntidadCliente, String.Empty)
                        If CInt(uxcmbPaisCentroTrabajoEntidadCliente.SelectedValue) <> Me.iIdPaisPorDefecto Then
                            uxErrorProviderSugerencias.SetError(uxcmbPaisCentroTrabajoEntidadCliente, "No ha escogido el país por defecto. ¿Es esto correcto?")
                            uxErrorProviderSugerencias.Tag = 1
                        Else
                            uxErrorProviderSugerencias.SetError(uxcmbPaisCentroTrabajoEntidadCliente, String.Empty)
                        End If
                    End If

                    If uxtxtCodigoPaisCentroTrabajoEntidadCliente.Text = String.Empty Or CStr(IIf(Not uxcmbPaisCentroTrabajoEntidadCliente.SelectedValue Is Nothing, uxcmbPaisCentroTrabajoEntidadCliente.SelectedValue, String.Empty)) <> uxtxtCodigoPaisCentroTrabajoEntidadCliente.Text.Trim Then
                        uxErrorProviderSugerencias.SetError(uxtxtCodigoPaisCentroTrabajoEntidadCliente, "El código del país no es válido o no coincide con el del país escogido")
                        uxErrorProviderSugerencias.Tag = 1
                    Else
                        uxErrorProviderSugerencias.SetError(uxtxtCodigoPaisCentroTrabajoEntidadCliente, String.Empty)
                    End If

                    ' No emptiness test precedes this check, so a blank tutor document is judged
                    ' solely by the validator's result for empty text, and any failure is just a
                    ' warning.
                    If Not DatosRecursos.RegExp.ValidarDocumentoIdentificacion(uxtxtDocumentoIdentificacionTutorLegalAlumno.Text, DatosRecursos.RegExp.TipoDocumentoIdentificacion.ParteActuante) Then
                        uxErrorProviderSugerencias.SetError(uxtxtDocumentoIdentificacionTutorLegalAlumno, "El documento de identificación no es válido como NIF, NIE o DNI")
                        uxErrorProviderSugerencias.Tag = 1
                    Else
                        uxErrorProviderSugerencias.SetError(uxtxtDocumentoIdentificacionTutorLegalAlumno, String.Empty)
                    End If

                    ' The two contract counters are optional but must be numeric when filled;
                    ' these and the centre phone and fax are the only blocking checks in the
                    ' printing block. And evaluates both sides, and IsNumeric has the same loose
                    ' acceptance as for the phones.
                    If uxtxtNumContratosFormacionEntidadCliente.Text.Trim.Length > 0 And Not IsNumeric(uxtxtNumContratosFormacionEntidadCliente.Text.Trim) Then
                        .SetError(uxtxtNumContratosFormacionEntidadCliente, "Debe introducir un valor numérico")
                        bValidacion = False
                    Else
                        .SetError(uxtxtNumContratosFormacionEntidadCliente, String.Empty)
                    End If

                    If uxtxtNumContratosFormacionDiscapacidadEntidadCliente.Text.Trim.Length > 0 And Not IsNumeric(uxtxtNumContratosFormacionDiscapacidadEntidadCliente.Text.Trim) Then
                        .SetError(uxtxtNumContratosFormacionDiscapacidadEntidadCliente, "Debe introducir un valor numérico")
                        bValidacion = False
                    Else
                        .SetError(uxtxtNumContratosFormacionDiscapacidadEntidadCliente, String.Empty)
                    End If

                    If uxtxtTelefonoCentroFormacion.Text.Trim.Length > 0 Then
                        If Not IsNumeric(uxtxtTelefonoCentroFormacion.Text.Trim) Then
                            .SetError(uxtxtTelefonoCentroFormacion, "El teléfono fijo no es válido")
                            bValidacion = False
                        Else
                            .SetError(uxtxtTelefonoCentroFormacion, String.Empty)
                            If Not Regex.IsMatch(uxtxtTelefonoCentroFormacion.Text.Trim, "^\d{8,9}$") Then
                                uxErrorProviderSugerencias.SetError(uxtxtTelefonoCentroFormacion, "El teléfono no parece correcto como teléfono fijo")
                                uxErrorProviderSugerencias.Tag = 1
                            Else
                                uxErrorProviderSugerencias.SetError(uxtxtTelefonoCentroFormacion, String.Empty)
                            End If
                        End If
                    End If

                    If uxtxtFaxCentroFormacion.Text.Trim.Length > 0 Then
                        If Not IsNumeric(uxtxtFaxCentroFormacion.Text.Trim) Then
                            .SetError(uxtxtFaxCentroFormacion, "El fax no es válido")
                            bValidacion = False
                        Else
                            .SetError(uxtxtFaxCentroFormacion, String.Empty)
                            If Not Regex.IsMatch(uxtxtFaxCentroFormacion.Text.Trim, "^\d{8,9}$") Then
                                uxErrorProviderSugerencias.SetError(uxtxtFaxCentroFormacion, "El fax no parece correcto")
                                uxErrorProviderSugerencias.Tag = 1
                            Else
                                uxErrorProviderSugerencias.SetError(uxtxtFaxCentroFormacion, String.Empty)
                            End If
                        End If
                    End If

                    If uxtxtEmailCentroFormacion.Text.Trim.Length > 0 And Not Regex.IsMatch(uxtxtEmailCentroFormacion.Text.Trim, "^[\w._%-]+@(?:[\w_-]+\.)+[\w_%-]{2,7}$") Then
                        uxErrorProviderSugerencias.SetError(uxtxtEmailCentroFormacion, "El correo electrónico no parece correcto")
                        uxErrorProviderSugerencias.Tag = 1
                    Else
                        uxErrorProviderSugerencias.SetError(uxtxtEmailCentroFormacion, String.Empty)
                    End If

                    ' Missing centre address, town, province or postcode only raise "is this
                    ' correct?" warnings, so a printed contract can be saved without them.
                    If uxtxtDireccionCentroFormacion.Text = String.Empty Then
                        uxErrorProviderSugerencias.SetError(uxtxtDireccionCentroFormacion, "No ha introducido la dirección. ¿Es correcto?")
                        uxErrorProviderSugerencias.Tag = 1
                    Else
                        uxErrorProviderSugerencias.SetError(uxtxtDireccionCentroFormacion, String.Empty)
                    End If
                    If uxtxtPoblacionCentroFormacion.Text = String.Empty Then
                        uxErrorProviderSugerencias.SetError(uxtxtPoblacionCentroFormacion, "No ha introducido la población o municipio. ¿Es esto correcto?")
                        uxErrorProviderSugerencias.Tag = 1
                    Else
                        uxErrorProviderSugerencias.SetError(uxtxtPoblacionCentroFormacion, String.Empty)
                    End If


                    If uxcmbIdProvinciaCentroFormacion.SelectedValue Is Nothing Then
                        uxErrorProviderSugerencias.SetError(uxcmbIdProvinciaCentroFormacion, "No ha indicado la provincia. ¿Es correcto?")
                        uxErrorProviderSugerencias.Tag = 1
                    Else
                        uxErrorProviderSugerencias.SetError(uxcmbIdProvinciaCentroFormacion, String.Empty)
                    End If

                    ' The centre postcode is matched against its province only when both are
                    ' present, with the same procedure lookup used for the employer and student.
                    If uxtxtCPCentroFormacion.Text.Trim = String.Empty Then
                        uxErrorProviderSugerencias.SetError(uxtxtCPCentroFormacion, "No ha introducido el código postal. ¿Es esto correcto?")
                        uxErrorProviderSugerencias.Tag = 1
                    Else
                        uxErrorProviderSugerencias.SetError(uxtxtCPCentroFormacion, String.Empty)
                        If uxcmbIdProvinciaCentroFormacion.SelectedValue IsNot Nothing Then
                            If Not DatosRecursos.RegExp.ValidarCodigoPostalPorProvincia(uxtxtCPCentroFormacion.Text, CInt(uxcmbIdProvinciaCentroFormacion.SelectedValue), "up_cf_Provincias_Select", "@IdProvincia", "Codigo") Then
                                uxErrorProviderSugerencias.SetError(uxtxtCPCentroFormacion, "El código postal no es válido o no concuerda con la provincia")
                                uxErrorProviderSugerencias.Tag = 1
                            Else
                                uxErrorProviderSugerencias.SetError(uxtxtCPCentroFormacion, String.Empty)
                            End If
                        End If
                    End If

                    ' Any modality other than 71, which the message names as "Distancia", warns.
                    ' No selection converts to 0 and warns too.
                    If CInt(uxcmbIdTipoModalidadDocencia.SelectedValue) <> 71 Then
                        uxErrorProviderSugerencias.SetError(uxcmbIdTipoModalidadDocencia, "La modalidad escogida no es ""Distancia"". ¿Es esto correcto?")
                        uxErrorProviderSugerencias.Tag = 1
                    Else
                        uxErrorProviderSugerencias.SetError(uxcmbIdTipoModalidadDocencia, String.Empty)
                    End If
                End If

                ' Interruption-date validation is delegated. Its result blocks saving, and the
                ' method sets its own error markers.
                If Not ValidarFechaInterrupciones() Then
                    bValidacion = False
                End If

                ' Cancelling an existing contract (Id > 0) is blocked when any of its billing rows
                ' are marked as billed to the client. AndAlso ensures the database query runs only
                ' for saved contracts with the cancelled box ticked.
                If Id > 0 AndAlso uxchkAnulado.Checked AndAlso DatosRecursos.Select("up_cf_ContratosFormacionFacturacion_Select", "@IdContratoFormacion", Id, "@Facturado_Cliente", 1).Rows.Count > 0 Then
                    .SetError(uxchkAnulado, "No se puede anular al tener períodos facturados.")
                    bValidacion = False
                Else
                    .SetError(uxchkAnulado, String.Empty)
                End If

                ' Cleared up front because the check below only ever sets an error and has no Else
                ' branch of its own.
                .SetError(uxcmbCentroFormacion, String.Empty)
                ' The chosen training centre must equal the final centre of the most recent
                ' contract change. Sorting the view by FechaCambio descending puts that change in
                ' row 0 of ToTable; nulls on either side become 0, so two empty values count as a
                ' match.
                If myDataTableCFCambiosContrato IsNot Nothing AndAlso myDataTableCFCambiosContrato.Rows.Count > 0 Then
                    myDataTableCFCambiosContrato.DefaultView.Sort = " FechaCambio DESC"
                    ' ToTable builds a new table from the sorted view on each call, three times
                    ' here. All of them see the same sort, so row 0 is consistent across the
                    ' tests.
                    If myDataTableCFCambiosContrato.DefaultView.ToTable IsNot Nothing AndAlso myDataTableCFCambiosContrato.DefaultView.ToTable.Rows.Count > 0 AndAlso _
                        CInt(DatosRecursos.IsNullOrNothing(myDataTableCFCambiosContrato.DefaultView.ToTable.Rows(0)("IdEntidadCentroFormacionFinal"), 0)) <> CInt(DatosRecursos.IsNullOrNothing(uxcmbCentroFormacion.Valor, 0)) Then
                        .SetError(uxcmbCentroFormacion, "El centro formación no coincide con el centro de formación final en los cambios del contrato.")
                        bValidacion = False
                    End If
                    ' Restores the view's default order so other code reading this table's
                    ' DefaultView is not left with the descending sort.
                    myDataTableCFCambiosContrato.DefaultView.Sort = Nothing
                End If

                ' Runs last so the save button's marker reflects every blocking check above;
                ' warnings alone never set it.
                If Not bValidacion Then
                    .SetError(uxbtnGuardar, "Existe incorrección en los datos. Por favor, revíselos antes de guardar")
                Else
                    .SetError(uxbtnGuardar, String.Empty)
                End If

            End With

        Catch ex As System.Exception
            ' Logs with the form as context. Any markers already set before the exception stay on
            ' screen.
            ControlErrores.Log(ex, Me)
            bValidacion = False
        End Try

        ' True only if no blocking check failed and no exception occurred. The warning state is
        ' available only through uxErrorProviderSugerencias.Tag.
        Return bValidacion

    End Function

#End Region

End Class
