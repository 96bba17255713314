Namespace Comun
    Partial Public Module Datos
        ''' <summary>Ids of the general tables (types of entity and of identity document).</summary>
        Public Class GT
            Public Enum TipoDocumentoIdentificacion
                NIF = 11
                CIF = 12
                Pasaporte = 13
                NIE = 17
            End Enum

            Public Enum TipoEntidad
                EmpresaColaboradora = 1
                Sindical = 2
                CentroFormación = 80
            End Enum
        End Class
    End Module
End Namespace
