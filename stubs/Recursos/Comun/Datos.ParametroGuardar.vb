Namespace Comun
    Partial Public Module Datos
        ''' <summary>A parameter that a grid or an assignment panel sends when it saves a row: the
        ''' row's column NombreColumna, or ValorPorDefecto when the row has no such column.</summary>
        Public Class ParametroGuardar
            Public Property NombreColumna As String
            Public Property NombreParametro As String
            Public Property TipoDato As SqlDbType
            Public Property ValorPorDefecto As Object
        End Class
    End Module
End Namespace
