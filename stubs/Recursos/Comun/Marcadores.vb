Namespace Comun
    ''' <summary>Kinds of markers (tags) that records can carry.</summary>
    Public Module Marcadores
        Public Enum TipoMarcador
            Punteos = 1
            Criterios = 2
            PunteosAvanzados = 3
        End Enum
    End Module
End Namespace
