Namespace Comun
    ''' <summary>Handlers that screens attach to their controls.</summary>
    Public Module Eventos

        Private Function ComboDe(ByVal sender As Object) As ComboBox
            Return TryCast(sender, ComboBox)
        End Function

        ''' <summary>While typing in a combo, completes the text with the first item that begins with it.</summary>
        Public Sub ComboEscribe(ByVal sender As Object, ByVal e As KeyPressEventArgs)
            Dim combo As ComboBox = ComboDe(sender)
            If combo Is Nothing OrElse Char.IsControl(e.KeyChar) Then Return
            Dim escrito As String = combo.Text.Substring(0, combo.SelectionStart) & e.KeyChar
            Dim indice As Integer = combo.FindString(escrito)
            If indice < 0 Then Return
            combo.SelectedIndex = indice
            combo.SelectionStart = escrito.Length
            combo.SelectionLength = combo.Text.Length - escrito.Length
            e.Handled = True
        End Sub

        ''' <summary>On leaving a combo, selects the item its text names, or the first one that begins with it.</summary>
        Public Sub ComboSeleccionaSiempre(ByVal sender As Object, ByVal e As EventArgs)
            Dim combo As ComboBox = ComboDe(sender)
            If combo Is Nothing OrElse combo.Items.Count = 0 Then Return
            Dim indice As Integer = combo.FindStringExact(combo.Text)
            If indice < 0 Then indice = combo.FindString(combo.Text)
            If indice < 0 AndAlso combo.SelectedIndex < 0 Then indice = 0
            If indice >= 0 Then combo.SelectedIndex = indice
        End Sub

        ''' <summary>Keeps the user from typing into the control (deleting included).</summary>
        Public Sub CancelaEscrituraKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode <> Keys.Tab AndAlso e.KeyCode <> Keys.Enter AndAlso e.KeyCode <> Keys.Escape Then e.SuppressKeyPress = True
        End Sub

        ''' <summary>Selects the whole text of the control that takes the focus.</summary>
        Public Sub SeleccionaTodoEnFoco(ByVal sender As Object, ByVal e As EventArgs)
            If TypeOf sender Is TextBoxBase Then CType(sender, TextBoxBase).SelectAll()
        End Sub

        ''' <summary>A value the grid cannot show or take is reported without the grid's dialog.</summary>
        Public Sub DataGridViewDataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
            If e.Exception IsNot Nothing Then ControlErrores.LogModulo(e.Exception, sender, False)
        End Sub

        ''' <summary>Lets only digits (and control keys) be typed.</summary>
        Public Sub FiltraSoloNumeros(ByVal sender As Object, ByVal e As KeyPressEventArgs)
            If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then e.Handled = True
        End Sub
    End Module
End Namespace
