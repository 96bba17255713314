''' <summary>Date range filter of a list screen: it sends the first day as NombreParametroDesde
''' and the last as NombreParametroHasta; a date the user picks switches it on.</summary>
Public Class FiltroDateDesdeHasta
    Inherits FiltroBase

    Private ReadOnly myDateTimePickerDesde As New DateTimePickerI With {.Format = DateTimePickerFormat.Short, .Dock = DockStyle.Left, .Width = 100, .Name = "uxdtpDesde"}
    Private ReadOnly myDateTimePickerHasta As New DateTimePickerI With {.Format = DateTimePickerFormat.Short, .Dock = DockStyle.Left, .Width = 100, .Name = "uxdtpHasta"}

    Public Sub New()
        Dim fechas As New Panel With {.Height = 21}
        fechas.Controls.Add(myDateTimePickerHasta)
        fechas.Controls.Add(New Label With {.Text = "-", .AutoSize = True, .Dock = DockStyle.Left})
        fechas.Controls.Add(myDateTimePickerDesde)
        AñadeControl(fechas, False)
        For Each selector As DateTimePickerI In {myDateTimePickerDesde, myDateTimePickerHasta}
            Dim s As DateTimePickerI = selector
            AddHandler s.ValueChanged, Sub() If s.ContainsFocus Then Checked = True
        Next
    End Sub

    Protected Overrides ReadOnly Property TextoValor As String
        Get
            Return myDateTimePickerDesde.Text & " - " & myDateTimePickerHasta.Text
        End Get
    End Property

    Public Overrides Sub CogeParametros(ByVal parametros As Comun.Datos.GestorParametros)
        If Not Checked OrElse Not GenerarParametros Then Return
        If DateCheckedDesde AndAlso Not String.IsNullOrEmpty(NombreParametroDesde) Then parametros.Add(NombreParametroDesde, ValorDesde)
        If DateCheckedHasta AndAlso Not String.IsNullOrEmpty(NombreParametroHasta) Then parametros.Add(NombreParametroHasta, ValorHasta)
    End Sub

    Public ReadOnly Property DateTimePickerDesde As DateTimePickerI
        Get
            Return myDateTimePickerDesde
        End Get
    End Property

    Public ReadOnly Property DateTimePickerHasta As DateTimePickerI
        Get
            Return myDateTimePickerHasta
        End Get
    End Property

    Public ReadOnly Property ValorDesde As Date
        Get
            Return myDateTimePickerDesde.Value.Date
        End Get
    End Property

    Public ReadOnly Property ValorHasta As Date
        Get
            Return myDateTimePickerHasta.Value.Date
        End Get
    End Property

    ''' <summary>With ShowCheckBoxDesde, whether the first date is ticked (only then is it sent).</summary>
    Public Property DateCheckedDesde As Boolean
        Get
            Return Not myDateTimePickerDesde.ShowCheckBox OrElse myDateTimePickerDesde.Checked
        End Get
        Set(ByVal value As Boolean)
            myDateTimePickerDesde.Checked = value
        End Set
    End Property

    Public Property DateCheckedHasta As Boolean
        Get
            Return Not myDateTimePickerHasta.ShowCheckBox OrElse myDateTimePickerHasta.Checked
        End Get
        Set(ByVal value As Boolean)
            myDateTimePickerHasta.Checked = value
        End Set
    End Property

    Public Property DiaInicialDesde As DateTimePickerI.TipoDiaInicial
        Get
            Return myDateTimePickerDesde.DiaInicial
        End Get
        Set(ByVal value As DateTimePickerI.TipoDiaInicial)
            myDateTimePickerDesde.DiaInicial = value
        End Set
    End Property

    Public Property DiaInicialHasta As DateTimePickerI.TipoDiaInicial
        Get
            Return myDateTimePickerHasta.DiaInicial
        End Get
        Set(ByVal value As DateTimePickerI.TipoDiaInicial)
            myDateTimePickerHasta.DiaInicial = value
        End Set
    End Property

    Public Property FormatDesde As DateTimePickerFormat
        Get
            Return myDateTimePickerDesde.Format
        End Get
        Set(ByVal value As DateTimePickerFormat)
            myDateTimePickerDesde.Format = value
        End Set
    End Property

    Public Property FormatHasta As DateTimePickerFormat
        Get
            Return myDateTimePickerHasta.Format
        End Get
        Set(ByVal value As DateTimePickerFormat)
            myDateTimePickerHasta.Format = value
        End Set
    End Property

    Public Property ShowCheckBoxDesde As Boolean
        Get
            Return myDateTimePickerDesde.ShowCheckBox
        End Get
        Set(ByVal value As Boolean)
            myDateTimePickerDesde.ShowCheckBox = value
        End Set
    End Property

    Public Property ShowCheckBoxHasta As Boolean
        Get
            Return myDateTimePickerHasta.ShowCheckBox
        End Get
        Set(ByVal value As Boolean)
            myDateTimePickerHasta.ShowCheckBox = value
        End Set
    End Property

    Public Property NombreParametroDesde As String
    Public Property NombreParametroHasta As String
    Public Property ColorFocoDesde As Color
    Public Property ColorFocoHasta As Color
End Class
