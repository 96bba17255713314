''' <summary>Edits a long text in a large box: Texto is the text, changed only when the user accepts.</summary>
Public Class AmpliarTextoForm
    Inherits Form

    Private ReadOnly myTextBox As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .AcceptsReturn = True, .AcceptsTab = True}
    Private myTexto As String = String.Empty

    Public Property UtilizarControlOrtografico As Boolean

    Public Sub New()
        Dim botones As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .AutoSize = True}
        Dim cancelar As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel}
        Dim aceptar As New Button With {.Text = "Aceptar", .DialogResult = DialogResult.OK}
        botones.Controls.AddRange({cancelar, aceptar})
        Controls.Add(myTextBox)
        Controls.Add(botones)
        AcceptButton = Nothing
        CancelButton = cancelar
        Size = New Size(640, 480)
        StartPosition = FormStartPosition.CenterParent
        ShowInTaskbar = False
    End Sub

    Public Property Texto As String
        Get
            Return myTexto
        End Get
        Set(ByVal value As String)
            myTexto = If(value, String.Empty)
            myTextBox.Text = myTexto
        End Set
    End Property

    Public Property MaxLength As Integer
        Get
            Return myTextBox.MaxLength
        End Get
        Set(ByVal value As Integer)
            If value > 0 Then myTextBox.MaxLength = value
        End Set
    End Property

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        ' Under tests no box waits for the user: the text stays as it was.
        If GLOBAL_SinMensajes AndAlso Modal Then DialogResult = DialogResult.Cancel
    End Sub

    Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
        If DialogResult = DialogResult.OK Then myTexto = myTextBox.Text
        MyBase.OnFormClosed(e)
    End Sub
End Class
