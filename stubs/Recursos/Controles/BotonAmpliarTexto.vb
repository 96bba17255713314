''' <summary>Button that shows a text in a larger window: the text of its ControlAsociado, which it
''' writes back unless SoloLectura, or else its own Texto.</summary>
Public Class BotonAmpliarTexto
    Inherits Button

    Public Property ControlAsociado As Object
    Public Property Texto As String
    Public Property Titulo As String
    Public Property SoloLectura As Boolean

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        MyBase.OnClick(e)
        Dim contenido As String = If(ControlAsociado Is Nothing, Texto,
                                 If(TypeOf ControlAsociado Is LabelText, CType(ControlAsociado, LabelText).Valor, CType(ControlAsociado, Control).Text))
        Dim editable As Boolean = ControlAsociado IsNot Nothing AndAlso Not SoloLectura
        Using ventana As New Form With {.Text = Titulo, .Size = New Size(640, 480), .StartPosition = FormStartPosition.CenterParent, .ShowInTaskbar = False}
            Dim caja As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .Text = contenido, .ReadOnly = Not editable, .AcceptsReturn = True}
            Dim aceptar As New Button With {.Text = "Aceptar", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
            ventana.Controls.Add(caja)
            ventana.Controls.Add(aceptar)
            If ventana.ShowDialog(FindForm()) = DialogResult.OK AndAlso editable Then
                If TypeOf ControlAsociado Is LabelText Then CType(ControlAsociado, LabelText).Valor = caja.Text Else CType(ControlAsociado, Control).Text = caja.Text
            End If
        End Using
    End Sub
End Class
