''' <summary>The framework's date picker: DiaInicial sets the date it starts on.</summary>
Public Class DateTimePickerI
    Inherits DateTimePicker

    ' The day a picker starts on; the names of one day share its value.
    Public Enum TipoDiaInicial
        Ninguno
        Ninguna = Ninguno
        None = Ninguno
        Normal = Ninguno
        Nulo = Ninguno
        sindefinir = Ninguno
        NoAsignarDiaPorDefecto = Ninguno
        DefinidoSegunCultura = Ninguno
        Hoy
        Actual = Hoy
        Actualidad = Hoy
        ActualSinHora = Hoy
        Dia = Hoy
        DiaActual = Hoy
        DiaActualServidor = Hoy
        Fecha = Hoy
        FechaActual = Hoy
        Lunes
        LunesActual = Lunes
        Semana = Lunes
        Primero
        PrimerDia = Primero
        PrimerDiaMes = Primero
        PrimerDiaMesActual = Primero
        PrimerDiaMesXDefecto = Primero
        PrimeroMes = Primero
        Primero_Mes = Primero
        PrimeroEsteMes = Primero
        DiaPrimeroMes = Primero
        MesActual = Primero
        InicioMesActualSemanal = Primero
        Siempre_Uno = Primero
        unoEnero
        PrimerDiaAño = unoEnero
        PrimeroAñoActual = unoEnero
        PrimeroMesAnterior
        PrimeroMesPosterior
    End Enum

    Private myDiaInicial As TipoDiaInicial

    Public Property DiaInicial As TipoDiaInicial
        Get
            Return myDiaInicial
        End Get
        Set(ByVal value As TipoDiaInicial)
            myDiaInicial = value
            Dim hoy As Date = Date.Today
            Select Case value
                Case TipoDiaInicial.Hoy : Me.Value = hoy
                Case TipoDiaInicial.Lunes : Me.Value = hoy.AddDays(-((hoy.DayOfWeek + 6) Mod 7))
                Case TipoDiaInicial.Primero : Me.Value = New Date(hoy.Year, hoy.Month, 1)
                Case TipoDiaInicial.unoEnero : Me.Value = New Date(hoy.Year, 1, 1)
                Case TipoDiaInicial.PrimeroMesAnterior : Me.Value = New Date(hoy.Year, hoy.Month, 1).AddMonths(-1)
                Case TipoDiaInicial.PrimeroMesPosterior : Me.Value = New Date(hoy.Year, hoy.Month, 1).AddMonths(1)
            End Select
        End Set
    End Property
End Class
