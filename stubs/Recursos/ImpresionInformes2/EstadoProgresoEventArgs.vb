''' <summary>How far a long task has got: its state, what it is doing, and the element it is at of
''' how many.</summary>
Public Class EstadoProgresoEventArgs
    Inherits EventArgs

    Public Enum Estado
        ReportandoProgreso
        Terminado
    End Enum

    Public ReadOnly Property EstadoProgreso As Estado
    Public ReadOnly Property Descripcion As String
    Public ReadOnly Property ElementoActual As Integer
    Public ReadOnly Property ElementosTotales As Integer

    Public Sub New(ByVal estadoProgreso As Estado, ByVal descripcion As String, ByVal elementoActual As Integer, ByVal elementosTotales As Integer)
        Me.EstadoProgreso = estadoProgreso
        Me.Descripcion = descripcion
        Me.ElementoActual = elementoActual
        Me.ElementosTotales = elementosTotales
    End Sub
End Class
