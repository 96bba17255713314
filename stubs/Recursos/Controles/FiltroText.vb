''' <summary>Text filter of a list screen.</summary>
Public Class FiltroText
    Inherits FiltroBase

    Private ReadOnly myTextBox As New TextBoxI

    Public Sub New()
        AñadeControl(myTextBox)
        AddHandler myTextBox.Enter, Sub() If SeleccionarTodoEnFoco Then myTextBox.SelectAll()
    End Sub

    Public ReadOnly Property TextBox As TextBoxI
        Get
            Return myTextBox
        End Get
    End Property

    Public Property Valor As String
        Get
            Return If(ForzarCero AndAlso myTextBox.Text = String.Empty, "0", myTextBox.Text)
        End Get
        Set(ByVal value As String)
            myTextBox.Text = value
        End Set
    End Property

    Public Property Bloqueado As Boolean
        Get
            Return myTextBox.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            myTextBox.ReadOnly = value
        End Set
    End Property

    Public Property MaxLength As Integer
        Get
            Return myTextBox.MaxLength
        End Get
        Set(ByVal value As Integer)
            myTextBox.MaxLength = value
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
    Public Property SeleccionarTodoEnFoco As Boolean
    ''' <summary>An empty value is sent as 0.</summary>
    Public Property ForzarCero As Boolean
End Class
