''' <summary>Caption and number box (NumericUpDown) bound to a column.</summary>
Public Class LabelNumeric
    Inherits LabelBase

    Public Event ValueChanged As EventHandler
    Private ReadOnly myNumericUpDown As New NumericUpDown

    Public Sub New()
        AñadeControl(myNumericUpDown)
        AddHandler myNumericUpDown.ValueChanged, Sub(s, e) RaiseEvent ValueChanged(Me, e)
        AddHandler myNumericUpDown.Enter, Sub() If SeleccionarTodoEnFoco Then myNumericUpDown.Select(0, myNumericUpDown.Text.Length)
    End Sub

    Public ReadOnly Property NumericUpDown As NumericUpDown
        Get
            Return myNumericUpDown
        End Get
    End Property

    ''' <summary>The number; no value is 0, and a number is kept within Minimum and Maximum.</summary>
    Public Property Valor As Object
        Get
            Return myNumericUpDown.Value
        End Get
        Set(ByVal value As Object)
            Dim numero As Decimal = If(value Is Nothing OrElse IsDBNull(value) OrElse Convert.ToString(value) = String.Empty, 0D, CDec(value))
            myNumericUpDown.Value = Math.Min(Math.Max(numero, myNumericUpDown.Minimum), myNumericUpDown.Maximum)
        End Set
    End Property

    Public ReadOnly Property ValorNullableOfInteger As Integer?
        Get
            Return EnteroNullable(Valor)
        End Get
    End Property

    Public Property Minimum As Decimal
        Get
            Return myNumericUpDown.Minimum
        End Get
        Set(ByVal value As Decimal)
            myNumericUpDown.Minimum = value
        End Set
    End Property

    Public Property Maximum As Decimal
        Get
            Return myNumericUpDown.Maximum
        End Get
        Set(ByVal value As Decimal)
            myNumericUpDown.Maximum = value
        End Set
    End Property

    Public Property DecimalPlaces As Integer
        Get
            Return myNumericUpDown.DecimalPlaces
        End Get
        Set(ByVal value As Integer)
            myNumericUpDown.DecimalPlaces = value
        End Set
    End Property

    Public Property Increment As Decimal
        Get
            Return myNumericUpDown.Increment
        End Get
        Set(ByVal value As Decimal)
            myNumericUpDown.Increment = value
        End Set
    End Property

    Public Property ThousandsSeparator As Boolean
        Get
            Return myNumericUpDown.ThousandsSeparator
        End Get
        Set(ByVal value As Boolean)
            myNumericUpDown.ThousandsSeparator = value
        End Set
    End Property

    Public Property UpDownAlign As LeftRightAlignment
        Get
            Return myNumericUpDown.UpDownAlign
        End Get
        Set(ByVal value As LeftRightAlignment)
            myNumericUpDown.UpDownAlign = value
        End Set
    End Property

    Public Property TextAlign As HorizontalAlignment
        Get
            Return myNumericUpDown.TextAlign
        End Get
        Set(ByVal value As HorizontalAlignment)
            myNumericUpDown.TextAlign = value
        End Set
    End Property

    Public Property SeleccionarTodoEnFoco As Boolean
End Class
