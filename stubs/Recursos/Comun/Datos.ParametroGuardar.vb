Namespace Comun
    Partial Public Module Datos
        ''' <summary>A grid column saved through a procedure parameter, with its type and default value.</summary>
        Public Class ParametroGuardar
            Public Property NombreColumna As String
            Public Property NombreParametro As String
            Public Property TipoDato As SqlDbType = SqlDbType.VarChar
            Public Property ValorPorDefecto As Object
        End Class
    End Module
End Namespace
