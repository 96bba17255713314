''' <summary>The progress of one transfer, as shown in the transfers window.</summary>
Public Class ProgresoTransferencia
    Inherits UserControl

    ' A running transfer has two names.
    Public Enum enumEstado
        Finalizado
        EnProceso
        EnCurso = EnProceso
    End Enum

    Public Property Estado As enumEstado = enumEstado.Finalizado
End Class
