Namespace ModuloArchivos
    ''' <summary>Other options of a files list.</summary>
    Public Class PropiedadesVariasBusqueda
        Public Property MostrarArchivosNoAsignadosPropietario As Boolean
        Public Property HabilitarReconocerTextoArchivo As Boolean
        Public Property FiltroOpenDialog As String = String.Empty
        Public Property TamanoMaximoArchivoBytes As Long
        Public Property NombreAplicacionFirmaElectronica As String = String.Empty
        Public Property RolFirmaElectronica As String = String.Empty
    End Class
End Namespace
