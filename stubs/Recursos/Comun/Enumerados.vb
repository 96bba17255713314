Namespace Comun
    ''' <summary>Enumerations shared by several modules.</summary>
    Public Module Enumerados
        ''' <summary>How an entity keeps its files: in the database, as a path, or both (the first two
        ''' share the values of ModuloArchivos.TipoModoGuardado).</summary>
        Public Enum ModoGuardadoArchivosEntidad
            ConRutaYSinSql = 1
            ConVarbinary = 2
            ConVarbinaryYRuta = 5
        End Enum
    End Module
End Namespace
