' Checks and saves a notice's edit form, with one hook for checking and two for saving.
' ValidarDatos sorts findings into blocking errors on uxErrorProvider, which make it return False,
' and suggestions on uxErrorProviderSugerencias, whose Tag becomes 1. The Tag then decides the
' confirmation text in PreguntaGuardar. GuardarDatos adds to the GestorEnlaces only the recurrence
' fields for the frequency code chosen in uxlstIdTipoFrecuenciaRepeticion, using the same codes
' 21–23 that ValidarDatos checks, plus 20 for daily. GuardarOtrosDatos saves the parameter grid
' tied to this notice's Id.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Declaraciones

Partial Public Class AvisosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' Each of the seven weekday handlers passes its own checkbox to DiaSemanaCheckedChanged, so
    ''' all day-toggle behaviour is handled by that one method.
    ''' </summary>
    Private Sub uxchkFrecuenciaSemanalLunes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkFrecuenciaSemanalLunes.CheckedChanged
        DiaSemanaCheckedChanged(uxchkFrecuenciaSemanalLunes)
    End Sub
    Private Sub uxchkFrecuenciaSemanalMartes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkFrecuenciaSemanalMartes.CheckedChanged
        DiaSemanaCheckedChanged(uxchkFrecuenciaSemanalMartes)
    End Sub
    Private Sub uxchkFrecuenciaSemanalMiercoles_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkFrecuenciaSemanalMiercoles.CheckedChanged
        DiaSemanaCheckedChanged(uxchkFrecuenciaSemanalMiercoles)
    End Sub
    Private Sub uxchkFrecuenciaSemanalJueves_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkFrecuenciaSemanalJueves.CheckedChanged
        DiaSemanaCheckedChanged(uxchkFrecuenciaSemanalJueves)
    End Sub
    Private Sub uxchkFrecuenciaSemanalViernes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkFrecuenciaSemanalViernes.CheckedChanged
        DiaSemanaCheckedChanged(uxchkFrecuenciaSemanalViernes)
    End Sub
    Private Sub uxchkFrecuenciaSemanalSabado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkFrecuenciaSemanalSabado.CheckedChanged
        DiaSemanaCheckedChanged(uxchkFrecuenciaSemanalSabado)
    End Sub
    Private Sub uxchkFrecuenciaSemanalDomingo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkFrecuenciaSemanalDomingo.CheckedChanged
        DiaSemanaCheckedChanged(uxchkFrecuenciaSemanalDomingo)
    End Sub

    ''' <summary>
    ''' Comprueba los datos introducidos en el formulario.
    ''' </summary>
    ''' <returns>True si los datos son correctos.
    ''' PreguntaGuardar deberá ser un mensaje que informe sobre el incumplimiento de alguna sugerencia
    '''  o "¿Confirma que desea guardar los datos?"</returns>
    ''' <remarks>A uxErrorProviderSugerencias le asignamos un texto vacío y una Tag 0.
    '''  Si hay alguna sugerencia, cambiamos el texto y la Tag a 1
    '''  Si hay alguna sugerencia y ningún error, cambiamos el texto de PreguntaGuardar</remarks>
    Public Overrides Function ValidarDatos() As Boolean
        ' Any exception in this block makes the method return False after logging, so a bad cast
        ' such as CInt on an empty combo value blocks saving instead of crashing the form.
        Try
            uxErrorProvider.Clear()
            ' The result starts as True, and each failing check only sets it to False without
            ' returning, so every check runs and all errors show at once.
            ValidarDatos = True
            uxErrorProviderSugerencias.Clear()
            ' Tag is the flag for "some suggestion was raised". It is reset to 0 here and set to 1
            ' by any suggestion below, then read at the end to choose PreguntaGuardar.
            uxErrorProviderSugerencias.Tag = 0

            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                ValidarDatos = False
            End If

            Dim sRegExp As String
            ' The list pattern depends on the sending type. Any code other than 4, 5 or 6 leaves
            ' the pattern empty, which skips the recipient-list check below.
            Select Case CInt(uxcmbIdTipoEnvio.Valor)
                Case 4 'Correo
                    '-Admite direcciones de correo electrónico.
                    'Se permite que haya uno o más destinatarios.
                    sRegExp = "^(?<Email>[\w._%-]+@(?:[\w_-]+\.)+[\w_%-]{2,7})(\s*;\s*(?<Email>[\w._%-]+@(?:[\w_-]+\.)+[\w_%-]{2,7}))*$"
                Case 5 'Fax
                    '-Admite números de teléfono de una longitud de 8 o 9 dígitos (teléfono fijo).
                    'Se permite que haya uno o más destinatarios.
                    sRegExp = "^(?<Telefono>\d{8,9})(\s*;\s*(?<Telefono>\d{8,9}))*$"
                Case 6 'SMS
                    '-Admite números de teléfono de una longitud de 9 dígitos (teléfono móvil).
                    'Se permite que haya uno o más destinatarios.
                    sRegExp = "^(?<Telefono>[6-7]\d{8})(\s*;\s*(?<Telefono>[6-7]\d{8}))*$"
                Case Else
                    sRegExp = String.Empty
            End Select

            'Destinatarios
            If sRegExp <> String.Empty AndAlso uxtxtListaDestinatarios.Enabled AndAlso Not RegExp.ValidarExpresion(uxtxtListaDestinatarios.Valor, sRegExp) Then
                uxErrorProvider.SetError(uxtxtListaDestinatarios, "Uno o más elementos de la lista de destinatarios es incorrecto, o no ha introducido ninguno." & vbNewLine & _
                "Por favor, compruebe que ha escrito los destinatarios correctamente y que la lista no tiene punto y coma al final.")
                ValidarDatos = False
            End If

            'Cc
            If uxtxtListaCC.Enabled AndAlso Not uxtxtListaCC.Valor.Trim = String.Empty AndAlso Not RegExp.ValidarExpresion(uxtxtListaCC.Valor, sRegExp) Then
                uxErrorProvider.SetError(uxtxtListaCC, "Uno o más elementos de la lista de destinatarios de copia es incorrecto." & vbNewLine & _
                "Por favor, compruebe que ha escrito los correos electrónicos correctamente y que la lista no tiene punto y coma al final.")
                ValidarDatos = False
            End If

            'Copia oculta
            If uxtxtListaCCO.Enabled AndAlso Not uxtxtListaCCO.Valor.Trim = String.Empty AndAlso Not RegExp.ValidarExpresion(uxtxtListaCCO.Valor, sRegExp) Then
                uxErrorProvider.SetError(uxtxtListaCCO, "Uno o más elementos de la lista de destinatarios de copia oculta es incorrecto." & vbNewLine & _
                "Por favor, compruebe que ha escrito los correos electrónicos correctamente y que la lista no tiene punto y coma al final.")
                ValidarDatos = False
            End If

            ' A missing subject is only a suggestion. It raises the flag but does not block
            ' saving.
            If uxtxtAsunto.Enabled AndAlso uxtxtAsunto.Valor.Trim = String.Empty Then
                uxErrorProviderSugerencias.SetError(uxtxtAsunto, "No ha introducido el asunto del mensaje.")
                uxErrorProviderSugerencias.Tag = 1
            End If
            ' The text and the event description are required only while their boxes are enabled,
            ' and text of spaces alone counts as empty.
            If uxtxtTexto.Enabled AndAlso uxtxtTexto.Valor.Trim = String.Empty Then
                uxErrorProvider.SetError(uxtxtTexto, "Por favor, introduzca el texto a enviar.")
                ValidarDatos = False
            End If
            If uxtxtDescripcionEvento.Enabled AndAlso uxtxtDescripcionEvento.Valor.Trim = String.Empty Then
                uxErrorProvider.SetError(uxtxtDescripcionEvento, "Por favor, introduzca la descripción del evento.")
                ValidarDatos = False
            End If

            ' The recurrence checks depend on the frequency code. Daily (20) and any other code
            ' have no checks here.
            Select Case CInt(uxlstIdTipoFrecuenciaRepeticion.Valor)
                Case 21 'Semanal
                    ' For weekly, at least one of the seven day checkboxes must be ticked. The
                    ' error is shown next to the Sunday checkbox.
                    If Not uxchkFrecuenciaSemanalLunes.Checked AndAlso Not uxchkFrecuenciaSemanalMartes.Checked AndAlso _
                    Not uxchkFrecuenciaSemanalMiercoles.Checked AndAlso Not uxchkFrecuenciaSemanalJueves.Checked AndAlso _
                    Not uxchkFrecuenciaSemanalViernes.Checked AndAlso Not uxchkFrecuenciaSemanalSabado.Checked AndAlso _
                    Not uxchkFrecuenciaSemanalDomingo.Checked Then
                        uxErrorProvider.SetError(uxchkFrecuenciaSemanalDomingo, "Por favor, marque al menos un día de la semana para enviar el aviso.")
                        ValidarDatos = False
                    End If
                Case 22 'Mensual
                    ' For monthly, only the chosen radio option is checked. The "Xth weekday"
                    ' option needs both the week-of-month and the weekday combos, and the "Xth
                    ' working day" option needs its week-of-month combo. An empty combo is
                    ' detected as DBNull.Value.
                    If uxoptFrecuenciaMensualElXDiaSemanaDeCadaXMeses.Checked Then
                        If uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.Valor Is DBNull.Value OrElse uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.Valor Is DBNull.Value Then
                            uxErrorProvider.SetError(uxoptFrecuenciaMensualElXDiaSemanaDeCadaXMeses, "Por favor, indique el día de la semana.")
                            ValidarDatos = False
                        End If
                    End If
                    If uxoptFrecuenciaMensualElXDiaLaborableDeCadaXMeses.Checked Then
                        If uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.Valor Is DBNull.Value Then
                            uxErrorProvider.SetError(uxoptFrecuenciaMensualElXDiaLaborableDeCadaXMeses, "Por favor, indique el día.")
                            ValidarDatos = False
                        End If
                    End If
                Case 23 'Anual
                    ' For yearly, each radio option needs its own combos: a month for a fixed day,
                    ' week plus weekday plus month for a weekday, and week plus month for a
                    ' working day. Each error is attached to that option's month combo.
                    If uxoptFrecuenciaAnualElDiaXDelMesX.Checked Then
                        If uxcmbFrecuenciaAnualIdTipoMes1.Valor Is DBNull.Value Then
                            uxErrorProvider.SetError(uxcmbFrecuenciaAnualIdTipoMes1, "Por favor, introduzca el mes.")
                            ValidarDatos = False
                        End If
                    End If
                    If uxoptFrecuenciaAnualElXDiaSemanaDelMesX.Checked Then
                        If uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.Valor Is DBNull.Value OrElse uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.Valor Is DBNull.Value OrElse uxcmbFrecuenciaAnualIdTipoMes2.Valor Is DBNull.Value Then
                            uxErrorProvider.SetError(uxcmbFrecuenciaAnualIdTipoMes2, "Por favor, introduzca el día de la semana y el mes.")
                            ValidarDatos = False
                        End If
                    End If
                    If uxoptFrecuenciaAnualElXDiaLaborableDelMesX.Checked Then
                        If uxcmbFrecuenciaAnualIdTipoSemanaDelMes.Valor Is DBNull.Value OrElse uxcmbFrecuenciaAnualIdTipoMes3.Valor Is DBNull.Value Then
                            uxErrorProvider.SetError(uxcmbFrecuenciaAnualIdTipoMes3, "Por favor, introduzca el día y el mes.")
                            ValidarDatos = False
                        End If
                    End If
            End Select
            ' A tipo de aviso value of 0 is treated as "not entered" and is only a suggestion.
            If uxfndIdTipoAviso.Valor = 0 Then
                uxErrorProviderSugerencias.SetError(uxfndIdTipoAviso, "No se ha introducido el tipo de aviso.")
                uxErrorProviderSugerencias.Tag = 1
            End If

            ' The owner, event-uniqueness and stored-procedure checks below run only when
            ' bDesdeCodigo is set.
            If bDesdeCodigo Then

                ' When the recipient list comes from SQL (value 1), an enabled owner-type combo
                ' with SelectedIndex -1, meaning nothing selected, is an error.
                If CInt(uxcmbListaDestinatariosEsSQL.Valor) = 1 AndAlso uxcmbIdTipoPropietario.Enabled AndAlso uxcmbIdTipoPropietario.ComboBox.SelectedIndex = -1 Then
                    uxErrorProvider.SetError(uxcmbIdTipoPropietario, "Por favor, introduzca el tipo de propietario.")
                    ValidarDatos = False
                End If
                If CInt(uxcmbListaDestinatariosEsSQL.Valor) = 1 AndAlso uxcmbEsDestinatario.Enabled AndAlso uxcmbEsDestinatario.ComboBox.SelectedIndex = -1 Then
                    uxErrorProvider.SetError(uxcmbEsDestinatario, "Por favor, indique si el propietario es destinatario del envío.")
                    ValidarDatos = False
                End If

                ' ProcSelect is queried with this notice's Id as @CadenaIdsAvisosNotIn and the
                ' chosen event type. Any returned row is treated as another notice already using
                ' that event type.
                Dim dtAvisosPorEvento As DataTable = [Select](ProcSelect, "@CadenaIdsAvisosNotIn", Id, "@IdTipoAvisoPorEvento", uxfndIdTipoAvisoPorEvento.Valor)
                If dtAvisosPorEvento IsNot Nothing AndAlso dtAvisosPorEvento.Rows.Count > 0 Then
                    uxErrorProvider.SetError(uxfndIdTipoAvisoPorEvento, "Ya existe otro aviso con este mismo tipo de aviso por evento.")
                    ValidarDatos = False
                End If

                ' If any of the six "EsSQL" combos is 1, at least one value comes from a stored
                ' procedure, so the procedure name must be valid.
                If CInt(uxcmbListaDestinatariosEsSQL.Valor) = 1 OrElse _
                    CInt(uxcmbListaCCEsSQL.Valor) = 1 OrElse _
                    CInt(uxcmbListaCCOEsSQL.Valor) = 1 OrElse _
                    CInt(uxcmbAsuntoEsSQL.Valor) = 1 OrElse _
                    CInt(uxcmbTextoEsSQL.Valor) = 1 OrElse _
                    CInt(uxcmbIdTipoPropietarioEsSQL.Valor) = 1 Then

                    If String.IsNullOrEmpty(uxtxtProcedimientoSQL.Valor.Trim) Then
                        uxErrorProvider.SetError(uxbtnVerPlantillaProcedimientoSQL, "Por favor, introduzca el nombre del procedimiento almacenado.")
                        ValidarDatos = False
                    ElseIf uxtxtProcedimientoSQL.Valor.Trim.IndexOf(" ") > 0 Then
                        uxErrorProvider.SetError(uxbtnVerPlantillaProcedimientoSQL, "Se han encontrado espacios en el nombre del procedimiento almacenado. Por favor, escriba un nombre de procedimiento válido.")
                        ValidarDatos = False
                        ' InStr is 1-based, so subtracting 1 gives the TextBox's 0-based position.
                        ' For "up_av Foo", InStr returns 6 and the space at index 5 gets selected.
                        uxtxtProcedimientoSQL.TextBox.SelectionStart = InStr(uxtxtProcedimientoSQL.Valor.Trim, " ") - 1
                        uxtxtProcedimientoSQL.TextBox.SelectionLength = 1
                    Else
                        Dim listaParametros As DataRow

                        ' The first query checks that the procedure exists. A DBNull in column
                        ' ProcedimientoSQL is read as "not found". The parameter query below still
                        ' runs either way.
                        listaParametros = SelectRegistro("up_av_ProcedimientoSQL_Select", "@ProcedimientoSQL", uxtxtProcedimientoSQL.Valor.Trim)
                        If listaParametros("ProcedimientoSQL") Is DBNull.Value Then
                            uxErrorProvider.SetError(uxbtnVerPlantillaProcedimientoSQL, "No se ha encontrado el procedimiento " & uxtxtProcedimientoSQL.Valor.Trim & " en la base de datos." & vbCrLf & _
                             "Por favor, escriba un nombre de procedimiento válido.")
                            ValidarDatos = False
                        End If

                        ' The second query lists the procedure's parameters other than
                        ' @FechaEjecucionConsultas, with DBNull meaning none. Requiring parameters
                        ' when there are none is an error, and requiring none when some exist is
                        ' only a suggestion that lists them.
                        listaParametros = SelectRegistro("up_av_ParametrosProcedimientoSQL_Select", "@ProcedimientoSQL", uxtxtProcedimientoSQL.Valor.Trim)
                        If CInt(uxcmbRequiereParametros.Valor) = 1 AndAlso listaParametros("Parametros") Is DBNull.Value Then
                            uxErrorProvider.SetError(uxcmbRequiereParametros, "No se han encontrado parámetros (aparte de ""@FechaEjecucionConsultas"") en el procedimiento " & uxtxtProcedimientoSQL.Valor.Trim & "." & vbCrLf & _
                            "No puede requerirse ninguno para enviar este aviso.")
                            ValidarDatos = False
                        ElseIf CInt(uxcmbRequiereParametros.Valor) = 0 AndAlso listaParametros("Parametros") IsNot DBNull.Value Then
                            uxErrorProviderSugerencias.SetError(uxcmbRequiereParametros, "¿Seguro que no se necesita usar ningún parámetro para enviar este aviso?" & vbCrLf & _
                                "Parámetros encontrados (además de ""@FechaEjecucionConsultas""): " & vbCrLf & _
                                CStr(listaParametros("Parametros")))
                            uxErrorProviderSugerencias.Tag = 1
                        End If
                    End If
                End If
            End If

            ' The warning text is used only when there are no errors and a suggestion raised the
            ' flag. Otherwise the plain confirmation is used, including when there are errors.
            If ValidarDatos AndAlso CInt(IsNothing(uxErrorProviderSugerencias.Tag, 0)) = 1 Then
                PreguntaGuardar = "Hay datos que podrían ser incorrectos. ¿Desea guardar de todas formas?"
            Else
                PreguntaGuardar = "¿Confirma que desea guardar los datos?"
            End If
        Catch ex As Exception
            ' This catch guarantees the method fails closed, returning False, whatever check
            ' threw.
            ValidarDatos = False
            ControlErrores.Log(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Guardamos los datos en el gestor de enlaces
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)
        Try
            ' Only the fields for the selected frequency are added, and codes outside 20–23 add
            ' nothing. Within each frequency, some fields are always added (with DBNull.Value when
            ' their option is not chosen) and others only when their option is checked.
            Select Case CInt(uxlstIdTipoFrecuenciaRepeticion.Valor)
                Case 20 'Diaria
                    'Intervalo de repetición días
                    enlaces.Add(uxnudFrecuenciaDiariaIntervaloRepeticion.NombreCampo, uxnudFrecuenciaDiariaIntervaloRepeticion.NombreParametro).Valor = IIf(uxoptFrecuenciaDiariaCadaXDias.Checked, uxnudFrecuenciaDiariaIntervaloRepeticion.Valor, DBNull.Value)
                    enlaces.Add("TodosDiasLaborables", "@TodosDiasLaborables").Valor = IIf(uxoptFrecuenciaDiariaTodosDiasLaborables.Checked, 1, 0)
                Case 21 'Semanal
                    'Intervalo de repetición semanas
                    enlaces.Add(uxnudFrecuenciaSemanalIntervaloRepeticion.NombreCampo, uxnudFrecuenciaSemanalIntervaloRepeticion.NombreParametro).Valor = uxnudFrecuenciaSemanalIntervaloRepeticion.Valor
                    'Días
                    enlaces.Add("Lunes", "@Lunes").Valor = IIf(uxchkFrecuenciaSemanalLunes.Checked, 1, 0)
                    enlaces.Add("Martes", "@Martes").Valor = IIf(uxchkFrecuenciaSemanalMartes.Checked, 1, 0)
                    enlaces.Add("Miercoles", "@Miercoles").Valor = IIf(uxchkFrecuenciaSemanalMiercoles.Checked, 1, 0)
                    enlaces.Add("Jueves", "@Jueves").Valor = IIf(uxchkFrecuenciaSemanalJueves.Checked, 1, 0)
                    enlaces.Add("Viernes", "@Viernes").Valor = IIf(uxchkFrecuenciaSemanalViernes.Checked, 1, 0)
                    enlaces.Add("Sabado", "@Sabado").Valor = IIf(uxchkFrecuenciaSemanalSabado.Checked, 1, 0)
                    enlaces.Add("Domingo", "@Domingo").Valor = IIf(uxchkFrecuenciaSemanalDomingo.Checked, 1, 0)
                Case 22 'Mensual
                    'Día del mes
                    enlaces.Add(uxnudFrecuenciaMensualDiaDelMes.NombreCampo, uxnudFrecuenciaMensualDiaDelMes.NombreParametro).Valor = IIf(uxoptFrecuenciaMensualElDiaXDeCadaXMeses.Checked, uxnudFrecuenciaMensualDiaDelMes.Valor, DBNull.Value)
                    'Intervalo de repetición meses 1
                    If uxoptFrecuenciaMensualElDiaXDeCadaXMeses.Checked Then _
                        enlaces.Add(uxnudFrecuenciaMensualIntervaloRepeticion1.NombreCampo, uxnudFrecuenciaMensualIntervaloRepeticion1.NombreParametro).Valor = uxnudFrecuenciaMensualIntervaloRepeticion1.Valor
                    'Día de la semana: Lunes-Jueves, Viernes, Sábado y Domingo
                    If uxoptFrecuenciaMensualElXDiaSemanaDeCadaXMeses.Checked Then _
                        enlaces.Add(uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.NombreCampo, uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.NombreParametro).Valor = uxcmbFrecuenciaMensualIdTipoSemanaDelMes1.Valor
                    ' The weekday is always added, holding DBNull.Value unless the "Xth weekday"
                    ' option is chosen. The week-of-month and interval 2 go with it only for that
                    ' option.
                    enlaces.Add(uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.NombreCampo, uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.NombreParametro).Valor = IIf(uxoptFrecuenciaMensualElXDiaSemanaDeCadaXMeses.Checked, uxcmbFrecuenciaMensualIdTipoDiaDeLaSemana.Valor, DBNull.Value)
                    'Intervalo de repetición meses 2
                    If uxoptFrecuenciaMensualElXDiaSemanaDeCadaXMeses.Checked Then _
                        enlaces.Add(uxnudFrecuenciaMensualIntervaloRepeticion2.NombreCampo, uxnudFrecuenciaMensualIntervaloRepeticion2.NombreParametro).Valor = uxnudFrecuenciaMensualIntervaloRepeticion2.Valor
                    'Día del mes/semana: Primer, Segundo, Tercer, Cuarto, Quinto
                    If uxoptFrecuenciaMensualElXDiaLaborableDeCadaXMeses.Checked Then _
                        enlaces.Add(uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.NombreCampo, uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.NombreParametro).Valor = uxcmbFrecuenciaMensualIdTipoSemanaDelMes2.Valor
                    'Intervalo de repetición meses 3
                    If uxoptFrecuenciaMensualElXDiaLaborableDeCadaXMeses.Checked Then _
                        enlaces.Add(uxnudFrecuenciaMensualIntervaloRepeticion3.NombreCampo, uxnudFrecuenciaMensualIntervaloRepeticion3.NombreParametro).Valor = uxnudFrecuenciaMensualIntervaloRepeticion3.Valor

                ' The yearly case uses the same pattern. The fixed day, the weekday and the
                ' working-day week-of-month are always written, holding DBNull.Value when their
                ' option is off. Each option's month and week-of-month combos are added only when
                ' that option is checked.
                Case 23 'Anual
                    'Día mes 1
                    enlaces.Add(uxnudFrecuenciaAnualDiaDelMes.NombreCampo, uxnudFrecuenciaAnualDiaDelMes.NombreParametro).Valor = IIf(uxoptFrecuenciaAnualElDiaXDelMesX.Checked, uxnudFrecuenciaAnualDiaDelMes.Valor, DBNull.Value)
                    'Mes 1
                    If uxoptFrecuenciaAnualElDiaXDelMesX.Checked Then _
                        enlaces.Add(uxcmbFrecuenciaAnualIdTipoMes1.NombreCampo, uxcmbFrecuenciaAnualIdTipoMes1.NombreParametro).Valor = uxcmbFrecuenciaAnualIdTipoMes1.Valor
                    'Semana del mes 1
                    If uxoptFrecuenciaAnualElXDiaSemanaDelMesX.Checked Then _
                        enlaces.Add(uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.NombreCampo, uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.NombreParametro).Valor = uxcmbFrecuenciaAnualIdTipoSemanaDelMes1.Valor
                    'Día de la semana
                    enlaces.Add(uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.NombreCampo, uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.NombreParametro).Valor = IIf(uxoptFrecuenciaAnualElXDiaSemanaDelMesX.Checked, uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana.Valor, DBNull.Value)
                    'Mes 2
                    If uxoptFrecuenciaAnualElXDiaSemanaDelMesX.Checked Then _
                        enlaces.Add(uxcmbFrecuenciaAnualIdTipoMes2.NombreCampo, uxcmbFrecuenciaAnualIdTipoMes2.NombreParametro).Valor = uxcmbFrecuenciaAnualIdTipoMes2.Valor
                    'Semana del mes 2
                    enlaces.Add(uxcmbFrecuenciaAnualIdTipoSemanaDelMes.NombreCampo, uxcmbFrecuenciaAnualIdTipoSemanaDelMes.NombreParametro).Valor = IIf(uxoptFrecuenciaAnualElXDiaLaborableDelMesX.Checked, uxcmbFrecuenciaAnualIdTipoSemanaDelMes.Valor, DBNull.Value)
                    'Mes 3
                    If uxoptFrecuenciaAnualElXDiaLaborableDelMesX.Checked Then _
                        enlaces.Add(uxcmbFrecuenciaAnualIdTipoMes3.NombreCampo, uxcmbFrecuenciaAnualIdTipoMes3.NombreParametro).Valor = uxcmbFrecuenciaAnualIdTipoMes3.Valor
            End Select
        Catch ex As Exception
            ' The exception is logged here and not rethrown, so the caller gets no signal that
            ' fields may be missing from the enlaces.
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
    Public Overrides Sub GuardarOtrosDatos()
        Try
            ' The grid's @IdAviso and @IdIdentidad defaults are set from this form's Id and
            ' GLOBAL_IdIdentidad before GuardaDatos, so the saved rows are linked to this notice
            ' and the current identity.
            uxgrdParametros.ParametrosGuardar.Parametros("@IdAviso").ValorPorDefecto = Id
            uxgrdParametros.ParametrosGuardar.Parametros("@IdIdentidad").ValorPorDefecto = GLOBAL_IdIdentidad
            uxgrdParametros.GuardaDatos()
        Catch ex As Exception
            ' Shown once, by the save that called this.
            ControlErrores.Log(ex, Me, False)
            ' Rethrowing after the log lets the calling save see the failure and handle it.
            Throw
        End Try
    End Sub

End Class
