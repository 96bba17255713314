''' <summary>
''' Asks for the password before a protected action; Validado tells the caller, once the dialog is
''' closed, whether the text typed was ContraseñaCorrecta. A wrong password keeps the dialog open.
''' </summary>
Public Class ComprobarContraseñaForm
    Inherits Form

    Private ReadOnly uxtxtContraseña As New TextBox With {.Name = "uxtxtContraseña", .UseSystemPasswordChar = True, .Location = New Point(12, 30), .Width = 210}
    ''' <summary>
    ''' Aceptar has no DialogResult of its own, so the dialog stays open until the click handler
    ''' sets one.
    ''' </summary>
    Private ReadOnly uxbtnAceptar As New Button With {.Name = "uxbtnAceptar", .Text = "Aceptar", .Location = New Point(66, 62)}
    ''' <summary>
    ''' Cancelling closes the dialog without running the check, so Validado keeps its default False
    ''' or the result of the last failed attempt.
    ''' </summary>
    Private ReadOnly uxbtnCancelar As New Button With {.Name = "uxbtnCancelar", .Text = "Cancelar", .DialogResult = DialogResult.Cancel, .Location = New Point(147, 62)}
    Private ReadOnly uxErrorProvider As New ErrorProvider

    ''' <summary>
    ''' Left empty, an empty text box counts as the right password.
    ''' </summary>
    Public Property ContraseñaCorrecta As String = String.Empty
    Public Property Validado As Boolean

    Public Sub New()
        Text = "Contraseña"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(240, 97)
        Controls.Add(New Label With {.Text = "Introduzca la contraseña:", .Location = New Point(12, 10), .AutoSize = True})
        Controls.AddRange({uxtxtContraseña, uxbtnAceptar, uxbtnCancelar})
        ' Pressing Enter runs the same check as clicking Aceptar.
        AcceptButton = uxbtnAceptar
        CancelButton = uxbtnCancelar
        AddHandler uxbtnAceptar.Click, AddressOf uxbtnAceptar_Click
    End Sub

    Private Sub uxbtnAceptar_Click(ByVal sender As Object, ByVal e As EventArgs)
        Validado = (uxtxtContraseña.Text = ContraseñaCorrecta)
        If Validado Then
            ' Setting DialogResult closes the modal dialog, and only a match does this.
            DialogResult = DialogResult.OK
        Else
            uxErrorProvider.SetError(uxtxtContraseña, "La contraseña no es correcta.")
            ' Selecting the wrong text lets the next typing replace it.
            uxtxtContraseña.SelectAll()
        End If
    End Sub
End Class
