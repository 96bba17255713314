''' <summary>Caption and date picker bound to a column; with ShowCheckBox an unticked date is no value.</summary>
Public Class LabelDate
    Inherits LabelBase

    Public Event ValueChanged As EventHandler
    Private ReadOnly myDateTimePicker As New DateTimePickerI With {.Format = DateTimePickerFormat.Short}

    Public Sub New()
        AñadeControl(myDateTimePicker)
        AddHandler myDateTimePicker.ValueChanged, Sub(s, e) RaiseEvent ValueChanged(Me, e)
    End Sub

    Public ReadOnly Property DateTimePicker As DateTimePickerI
        Get
            Return myDateTimePicker
        End Get
    End Property

    ''' <summary>The date, or DBNull when the check box is shown and not ticked.</summary>
    Public Property Valor As Object
        Get
            If ShowCheckBox AndAlso Not myDateTimePicker.Checked Then Return DBNull.Value
            Return myDateTimePicker.Value
        End Get
        Set(ByVal value As Object)
            If value Is Nothing OrElse IsDBNull(value) OrElse Convert.ToString(value) = String.Empty Then
                myDateTimePicker.Checked = False
            Else
                myDateTimePicker.Value = CDate(value)
                myDateTimePicker.Checked = True
            End If
        End Set
    End Property

    Public ReadOnly Property ValorNullableOfDate As Date?
        Get
            If IsDBNull(Valor) Then Return Nothing
            Return CDate(Valor)
        End Get
    End Property

    Public Property DateChecked As Boolean
        Get
            Return myDateTimePicker.Checked
        End Get
        Set(ByVal value As Boolean)
            myDateTimePicker.Checked = value
        End Set
    End Property

    Public Property ShowCheckBox As Boolean
        Get
            Return myDateTimePicker.ShowCheckBox
        End Get
        Set(ByVal value As Boolean)
            myDateTimePicker.ShowCheckBox = value
        End Set
    End Property

    Public Property Format As DateTimePickerFormat
        Get
            Return myDateTimePicker.Format
        End Get
        Set(ByVal value As DateTimePickerFormat)
            myDateTimePicker.Format = value
        End Set
    End Property

    Public Property DiaInicial As DateTimePickerI.TipoDiaInicial
        Get
            Return myDateTimePicker.DiaInicial
        End Get
        Set(ByVal value As DateTimePickerI.TipoDiaInicial)
            myDateTimePicker.DiaInicial = value
        End Set
    End Property
End Class
