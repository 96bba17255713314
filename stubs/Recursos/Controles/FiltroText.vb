''' <summary>Text filter of a list screen.</summary>
Public Class FiltroText
    Inherits FiltroBase

    Private ReadOnly myTextBox As New TextBoxI

    Public Sub New()
        AñadeControl(myTextBox)
    End Sub

    Public ReadOnly Property TextBox As TextBoxI
        Get
            Return myTextBox
        End Get
    End Property

    Public Property Valor As String
        Get
            Return myTextBox.Text
        End Get
        Set(ByVal value As String)
            myTextBox.Text = value
        End Set
    End Property

    Public Property CharacterCasing As CharacterCasing
        Get
            Return myTextBox.CharacterCasing
        End Get
        Set(ByVal value As CharacterCasing)
            myTextBox.CharacterCasing = value
        End Set
    End Property

    Public Property TextAlign As HorizontalAlignment
        Get
            Return myTextBox.TextAlign
        End Get
        Set(ByVal value As HorizontalAlignment)
            myTextBox.TextAlign = value
        End Set
    End Property

    Public Property TipoDatosValidacion As TextBoxI.TipoDatos
        Get
            Return myTextBox.TipoDatosValidacion
        End Get
        Set(ByVal value As TextBoxI.TipoDatos)
            myTextBox.TipoDatosValidacion = value
        End Set
    End Property

    Public Property TipoComparacion As Comun.ControlUX.CadenaArgs
End Class
