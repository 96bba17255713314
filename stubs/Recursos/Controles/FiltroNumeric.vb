''' <summary>Number filter of a list screen.</summary>
Public Class FiltroNumeric
    Inherits FiltroBase

    Private ReadOnly myNumericUpDown As New NumericUpDown

    Public Sub New()
        AñadeControl(myNumericUpDown)
        AddHandler myNumericUpDown.Enter, Sub() If SeleccionarTodoEnFoco Then myNumericUpDown.Select(0, myNumericUpDown.Text.Length)
    End Sub

    Public ReadOnly Property NumericUpDown As NumericUpDown
        Get
            Return myNumericUpDown
        End Get
    End Property

    Public Property Valor As Decimal
        Get
            Return myNumericUpDown.Value
        End Get
        Set(ByVal value As Decimal)
            myNumericUpDown.Value = value
        End Set
    End Property

    ' The limits and the format change the shown number without the user: the filter stays as it is.
    Public Property Minimum As Decimal
        Get
            Return myNumericUpDown.Minimum
        End Get
        Set(ByVal value As Decimal)
            SinMarcar(Sub() myNumericUpDown.Minimum = value)
        End Set
    End Property

    Public Property Maximum As Decimal
        Get
            Return myNumericUpDown.Maximum
        End Get
        Set(ByVal value As Decimal)
            SinMarcar(Sub() myNumericUpDown.Maximum = value)
        End Set
    End Property

    Public Property DecimalPlaces As Integer
        Get
            Return myNumericUpDown.DecimalPlaces
        End Get
        Set(ByVal value As Integer)
            SinMarcar(Sub() myNumericUpDown.DecimalPlaces = value)
        End Set
    End Property

    Public Property ThousandsSeparator As Boolean
        Get
            Return myNumericUpDown.ThousandsSeparator
        End Get
        Set(ByVal value As Boolean)
            SinMarcar(Sub() myNumericUpDown.ThousandsSeparator = value)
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

    Public Property TextAlign As HorizontalAlignment
        Get
            Return myNumericUpDown.TextAlign
        End Get
        Set(ByVal value As HorizontalAlignment)
            myNumericUpDown.TextAlign = value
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

    Public Property TipoComparacion As Comun.ControlUX.CadenaArgs
    Public Property SeleccionarTodoEnFoco As Boolean
End Class
