Imports System.Net.Mail

''' <summary>
''' The e-mails to send, one a row (Email, Asunto, Mensaje, CC, CCO, Remitente as
''' "usuario;contraseña;servidor SMTP;SSL", RemitenteVisualizar, ConfirmacionEntrega). Enviar, or
''' the opening itself with IniciarAlAbrir, sends each through its sender's SMTP server.
''' </summary>
Public Class GenerarCorreosEnviosForm
    Inherits Recursos.Comun.ControlUX.GalvaraForm

    Private WithEvents uxgrdCorreos As New DataGridView With {.Name = "uxgrdCorreos", .Dock = DockStyle.Fill, .AllowUserToAddRows = False, .ReadOnly = True}
    Private WithEvents uxbtnEnviar As New Button With {.Name = "uxbtnEnviar", .Text = "Enviar", .Dock = DockStyle.Bottom}

    Public Property IniciarAlAbrir As Boolean
    Public Property DataTable As DataTable

    Public Sub New()
        Text = "Envío de correos"
        Size = New Size(600, 400)
        Controls.Add(uxgrdCorreos)
        Controls.Add(uxbtnEnviar)
    End Sub

    ''' <summary>
    ''' The grid is bound only when the form is Shown, so DataTable must be assigned before the form
    ''' is displayed. With IniciarAlAbrir set, sending starts once the window is visible.
    ''' </summary>
    Private Sub GenerarCorreosEnviosForm_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        uxgrdCorreos.DataSource = DataTable
        If IniciarAlAbrir Then Enviar()
    End Sub

    Private Sub uxbtnEnviar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnEnviar.Click
        Enviar()
    End Sub

    ''' <summary>
    ''' The whole loop sits in one Try. If row n fails, the error is logged and the loop stops: rows
    ''' before it are already sent and the form stays open. Close runs only after every row
    ''' succeeds.
    ''' </summary>
    Public Sub Enviar()
        Try
            For Each fila As DataRow In DataTable.Rows
                ' Part 0 is both the From address and the login, part 1 the password, and part 2
                ' the SMTP host. A value with fewer than three parts raises an index error, which
                ' the Catch below logs.
                Dim remitente() As String = CStr(fila("Remitente")).Split(";"c)
                Using correo As New MailMessage(New MailAddress(remitente(0), CStr(fila("RemitenteVisualizar"))), New MailAddress(CStr(fila("Email"))))
                    correo.Subject = CStr(fila("Asunto"))
                    correo.Body = CStr(fila("Mensaje"))
                    ' MailAddressCollection.Add accepts a comma-separated list of addresses. A
                    ' DBNull cell makes CStr throw, which ends the send.
                    If CStr(fila("CC")) <> String.Empty Then correo.CC.Add(CStr(fila("CC")))
                    If CStr(fila("CCO")) <> String.Empty Then correo.Bcc.Add(CStr(fila("CCO")))
                    If CBool(fila("ConfirmacionEntrega")) Then correo.DeliveryNotificationOptions = DeliveryNotificationOptions.OnSuccess
                    Using smtp As New SmtpClient(remitente(2))
                        smtp.Credentials = New Net.NetworkCredential(remitente(0), remitente(1))
                        ' For example, u;p;host gives False, u;p;host; gives False, and
                        ' u;p;host;True gives True. A fourth part that is not a Boolean makes
                        ' CBool throw.
                        smtp.EnableSsl = remitente.Length > 3 AndAlso remitente(3) <> String.Empty AndAlso CBool(remitente(3))
                        smtp.Send(correo)
                    End Using
                End Using
            Next
            Close()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
End Class
