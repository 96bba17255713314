''' <summary>
''' A form for sending one notice record to a recipient by email, landline or mobile, or for sending
''' only a copy of it. It overrides the base form's lifecycle hooks. PostInicializacion sets up the
''' fields from row 0 of myDataTable, ValidarDatos checks the recipient, copy lists and sender
''' account against patterns chosen by IdTipoEnvio, and GuardarDatos adds the sender parameters.
''' GuardarOtrosDatos then builds and runs the EnvioRegistroAviso. In copy mode, GuardarDatosInterno
''' skips the base save and goes straight to GuardarOtrosDatos.
''' </summary>
Public Class AvisosEnviarRegistroModiForm

    ''' <summary>
    ''' ValidarDatos fills this from the send type; it also checks the sender account text, not just
    ''' the recipient.
    ''' </summary>
    Private sCadenaValidacionDestinatario As String
    Private sCadenaValidacionCopias As String
    ''' <summary>
    ''' GuardarDatos clears this when adding its parameters throws, and GuardarOtrosDatos then skips
    ''' the send.
    ''' </summary>
    Private bDatosGuardadosCorrectamente As Boolean = True
    ''' <summary>
    ''' Copy mode: PostInicializacion clears and locks the copy lists and the sender, and the send
    ''' goes only to the typed recipient.
    ''' </summary>
    Private bEnviarSoloCopia As Boolean = False

    Public Property EnviarSoloCopia() As Boolean
        Get
            Return bEnviarSoloCopia
        End Get
        Set(ByVal value As Boolean)
            bEnviarSoloCopia = value
        End Set
    End Property

    Public Overrides Sub PreInicializacion()
        Dim sTag As String = String.Empty
        Try
            PreguntarAlGuardar = False
            ActivarSeguimientoDeCambios = False

            If Not Tag Is Nothing Then
                sTag = CStr(Tag)
                ' A tag ending in "16" loses those two characters before it is copied to the
                ' save-and-send button, so "X16" becomes "X".
                If sTag.EndsWith("16") Then sTag = sTag.Substring(0, sTag.Length - 2)
                uxbtnGuardarEnviar.Tag = sTag
            End If

            MyBase.PreInicializacion()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Function CargarDatos() As DataTable
        ' Returns an empty table with no columns; the later steps read the send type from row 0 of
        ' myDataTable.
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()

    End Sub

    Public Overrides Sub PostInicializacion()
        Try

            ' With no record row, the save-and-send button is disabled so that no save or send can
            ' start.
            If myDataTable Is Nothing OrElse myDataTable.Rows.Count = 0 Then
                MsgBox("No se ha encontrado el registro especificado.", MsgBoxStyle.Exclamation, "Atención")
                uxbtnGuardarEnviar.Enabled = False
            Else
                ' CC and BCC stay editable only for type 4 (email in ValidarDatos); a null type
                ' counts as 0 and also disables them.
                If CInt(Recursos.Comun.Datos.IsNullOrNothing(myDataTable.Rows(0).Item("IdTipoEnvio"), 0)) <> 4 Then
                    uxtxtDestinatariosCC.Enabled = False
                    uxtxtDestinatariosCCO.Enabled = False
                End If

                If bEnviarSoloCopia Then
                    Recursos.Comun.ControlUX.PonerValor(String.Empty, uxtxtDestinatariosCC)
                    uxtxtDestinatariosCC.Enabled = False
                    Recursos.Comun.ControlUX.PonerValor(String.Empty, uxtxtDestinatariosCCO)
                    uxtxtDestinatariosCCO.Enabled = False
                    uxfndIdRemitente.Enabled = False
                    uxlblNota.Visible = True
                End If

                ' The caption gets the lower-cased type name, plus " (copia)" in copy mode, so
                ' "Enviar" with "Email" becomes "Enviar email (copia)".
                Text = Text & " " & CStr(Recursos.Comun.Datos.IsNullOrNothing(myDataTable.Rows(0).Item("NombreTipoEnvio"), String.Empty)).ToLower & CStr(IIf(bEnviarSoloCopia, " (copia)", String.Empty))
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            ValidarDatos = True
            uxErrorProvider.Clear()

            Select Case CInt(Recursos.Comun.Datos.IsNullOrNothing(myDataTable.Rows(0).Item("IdTipoEnvio"), 0))
                Case 4 'Email
                    ' One or more addresses separated by semicolons with optional spaces; the $
                    ' anchor after the last address makes a trailing semicolon fail.
                    sCadenaValidacionDestinatario = "^(?<Email>[\w._%-]+@(?:[\w_-]+\.)+[\w_%-]{2,7})(\s*;\s*(?<Email>[\w._%-]+@(?:[\w_-]+\.)+[\w_%-]{2,7}))*$"
                    sCadenaValidacionCopias = "^(?<Email>[\w._%-]+@(?:[\w_-]+\.)+[\w_%-]{2,7})(\s*;\s*(?<Email>[\w._%-]+@(?:[\w_-]+\.)+[\w_%-]{2,7}))*$"
                Case 5 'Fijo
                    ' A landline recipient must be 8 or 9 digits, so "912345678" passes and
                    ' "1234567" fails; the copy pattern accepts a list such as "91234567;
                    ' 912345678".
                    sCadenaValidacionDestinatario = "^\d{8,9}$"
                    sCadenaValidacionCopias = "^(?<Telefono>\d{8,9})(\s*;\s*(?<Telefono>\d{8,9}))*$"
                Case 6 'Móvil
                    ' A mobile number has nine digits starting with 6 or 7, for example
                    ' "612345678".
                    sCadenaValidacionDestinatario = "^[6-7]\d{8}$"
                    sCadenaValidacionCopias = "^(?<Telefono>[6-7]\d{8})(\s*;\s*(?<Telefono>[6-7]\d{8}))*$"
                Case Else
                    sCadenaValidacionDestinatario = String.Empty
            End Select

            ' An empty or blank recipient is not checked at all.
            If Not String.IsNullOrEmpty(uxtxtDestinatario.Valor.Trim) Then
                If Not Recursos.Comun.Datos.RegExp.ValidarExpresion(uxtxtDestinatario.Valor, sCadenaValidacionDestinatario) Then
                    uxErrorProvider.SetError(uxtxtDestinatario, "El destinatario introducido es incorrecto.")
                    ValidarDatos = False
                End If
            End If

            ' Disabled lists are skipped, so non-email types and copy mode never validate CC or
            ' BCC.
            If uxtxtDestinatariosCC.Enabled AndAlso Not String.IsNullOrEmpty(uxtxtDestinatariosCC.Valor.Trim) Then
                If Not Recursos.Comun.Datos.RegExp.ValidarExpresion(uxtxtDestinatariosCC.Valor, sCadenaValidacionCopias) Then
                    uxErrorProvider.SetError(uxtxtDestinatariosCC, "Uno o más elementos de la lista de destinatarios de copia es incorrecto." & ControlChars.CrLf & "Por favor, compruebe que ha escrito los correos electrónicos correctamente y que la lista no tiene punto y coma al final.")
                    ValidarDatos = False
                End If
            End If

            If uxtxtDestinatariosCCO.Enabled AndAlso Not String.IsNullOrEmpty(uxtxtDestinatariosCCO.Valor.Trim) Then
                If Not Recursos.Comun.Datos.RegExp.ValidarExpresion(uxtxtDestinatariosCCO.Valor, sCadenaValidacionCopias) Then
                    uxErrorProvider.SetError(uxtxtDestinatariosCCO, "Uno o más elementos de la lista de destinatarios de copia oculta es incorrecto." & ControlChars.CrLf & "Por favor, compruebe que ha escrito los correos electrónicos correctamente y que la lista no tiene punto y coma al final.")
                    ValidarDatos = False
                End If
            End If

            ' A sender value of 0 means no account has been picked.
            If uxfndIdRemitente.Valor = 0 Then
                uxErrorProvider.SetError(uxfndIdRemitente, "Debe seleccionar una cuenta remitente del envío.")
                ValidarDatos = False
            End If

            ' The sender's displayed text must match the recipient pattern, so for email it must
            ' look like an address.
            If Not Recursos.Comun.Datos.RegExp.ValidarExpresion(uxfndIdRemitente.TextoTextBox, sCadenaValidacionDestinatario) Then
                uxErrorProvider.SetError(uxfndIdRemitente, "La cuenta remitente seleccionada no parece correcta. Debe seleccionar un " & CStr(Recursos.Comun.Datos.IsNullOrNothing(myDataTable.Rows(0).Item("NombreTipoEnvio"), "remitente")).ToLower & " correcto.")
                ValidarDatos = False
            End If

        Catch ex As Exception
            ' Any exception during validation blocks the save.
            ValidarDatos = False
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        Try
            bDatosGuardadosCorrectamente = True
            enlaces.ParametrosExtra.Add("@CuentaRemitente", uxfndIdRemitente.TextoTextBox)
            enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
            bDatosGuardadosCorrectamente = False
        End Try
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        Try
            If bDatosGuardadosCorrectamente Then
                ' The send object gets the form and this record's Id; only copy mode passes a
                ' recipient and asks for confirmation.
                Dim tEnvio As New ComunAvisos.EnvioRegistroAviso
                tEnvio.Form = Me
                tEnvio.IdRegistroAviso = Me.Id
                If bEnviarSoloCopia Then
                    tEnvio.DestinatarioRegistroAviso = uxtxtDestinatario.Valor.Trim
                    tEnvio.PedirConfirmacion = True
                Else
                    tEnvio.DestinatarioRegistroAviso = String.Empty
                    tEnvio.PedirConfirmacion = False
                End If
                tEnvio.Procesar()
            End If
            ' In copy mode the form closes after this step, whether or not the send ran.
            If bEnviarSoloCopia Then Close()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub GuardarDatosInterno()
        Try
            ' Copy mode bypasses the base save path and only performs the send.
            If bEnviarSoloCopia Then
                GuardarOtrosDatos()
                Exit Sub
            End If
            MyBase.GuardarDatosInterno()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfndIdRemitente_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndIdRemitente.ClickBoton
        Dim tFormRemitentes As New AvisosRemitentesForm

        Try
            ' The sender picker is given the record's send type before it is linked to the finder.
            tFormRemitentes.IdTipoEnvio = CInt(myDataTable.Rows(0).Item("IdTipoEnvio"))
            uxfndIdRemitente.ControlEnlazado = tFormRemitentes
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
End Class
