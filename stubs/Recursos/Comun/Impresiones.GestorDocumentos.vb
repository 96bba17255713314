Namespace Comun
    Partial Public Module Impresiones
        ''' <summary>A document that a routine writes: where it goes, whether to keep and show it, and the
        ''' record it belongs to.</summary>
        Public Class GestorDocumentos
            Public Property Ruta As String = String.Empty
            Public Property Guardar As Boolean
            Public Property Mostrar As Boolean
            Public Property Id As Integer
        End Class
    End Module
End Namespace
