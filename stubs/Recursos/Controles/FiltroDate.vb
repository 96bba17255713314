''' <summary>Date filter of a list screen; a date the user picks switches it on.</summary>
Public Class FiltroDate
    Inherits FiltroBase

    Private ReadOnly myDateTimePicker As New DateTimePickerI With {.Format = DateTimePickerFormat.Short}

    Public Sub New()
        AñadeControl(myDateTimePicker, False)
        AddHandler myDateTimePicker.ValueChanged, Sub() If myDateTimePicker.ContainsFocus Then Checked = True
    End Sub

    Public ReadOnly Property DateTimePicker As DateTimePickerI
        Get
            Return myDateTimePicker
        End Get
    End Property

    ''' <summary>The day chosen.</summary>
    Public Property Valor As Date
        Get
            Return myDateTimePicker.Value.Date
        End Get
        Set(ByVal value As Date)
            myDateTimePicker.Value = value
            Checked = True
        End Set
    End Property

    ''' <summary>With ShowCheckBox, whether the picker's own box is ticked.</summary>
    Public ReadOnly Property DateChecked As Boolean
        Get
            Return Not myDateTimePicker.ShowCheckBox OrElse myDateTimePicker.Checked
        End Get
    End Property

    Public Property DiaInicial As DateTimePickerI.TipoDiaInicial
        Get
            Return myDateTimePicker.DiaInicial
        End Get
        Set(ByVal value As DateTimePickerI.TipoDiaInicial)
            myDateTimePicker.DiaInicial = value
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

    Public Property ShowCheckBox As Boolean
        Get
            Return myDateTimePicker.ShowCheckBox
        End Get
        Set(ByVal value As Boolean)
            myDateTimePicker.ShowCheckBox = value
        End Set
    End Property

    Public Overrides Sub CogeParametros(ByVal parametros As Comun.Datos.GestorParametros)
        If DateChecked Then MyBase.CogeParametros(parametros)
    End Sub
End Class
