Namespace ModuloArchivos
    ''' <summary>The bar that a transfer of the files module can show its progress in.</summary>
    Public Class BarraProgresoTransferencia2
        Inherits ProgressBar
    End Class
End Namespace
