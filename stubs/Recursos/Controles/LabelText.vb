''' <summary>Caption and text box bound to a column.</summary>
Public Class LabelText
    Inherits LabelBase

    Private ReadOnly myTextBox As New TextBoxI

    Public Sub New()
        AñadeControl(myTextBox)
        AddHandler myTextBox.TextChanged, Sub(s, e) RaiseEvent TextChangedTextBox(Me, e)
        AddHandler myTextBox.LostFocus, Sub(s, e) RaiseEvent LostFocusTextBox(s, e)
        AddHandler myTextBox.Enter, Sub() If SeleccionarTodoEnFoco Then myTextBox.SelectAll()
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

    Public Property Multiline As Boolean
        Get
            Return myTextBox.Multiline
        End Get
        Set(ByVal value As Boolean)
            myTextBox.Multiline = value
            If value Then myTextBox.Height = Math.Max(Height - 18, myTextBox.Height) : myTextBox.Anchor = myTextBox.Anchor Or AnchorStyles.Bottom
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

    Public Property Formato As String

    Public Event TextChangedTextBox As EventHandler
    Public Event LostFocusTextBox As EventHandler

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

    Public Property AcceptsReturn As Boolean
        Get
            Return myTextBox.AcceptsReturn
        End Get
        Set(ByVal value As Boolean)
            myTextBox.AcceptsReturn = value
        End Set
    End Property

    Public Property ForzarCero As Boolean
        Get
            Return myTextBox.ForzarCero
        End Get
        Set(ByVal value As Boolean)
            myTextBox.ForzarCero = value
        End Set
    End Property

    Public Property Decimales As Integer
        Get
            Return myTextBox.Decimales
        End Get
        Set(ByVal value As Integer)
            myTextBox.Decimales = value
        End Set
    End Property

    Public Property ValorMinimo As Decimal
        Get
            Return myTextBox.ValorMinimo
        End Get
        Set(ByVal value As Decimal)
            myTextBox.ValorMinimo = value
        End Set
    End Property

    Public Property SeleccionarTodoEnFoco As Boolean
    Public Property UtilizarCorrectorOrtografico As Boolean
End Class
