Namespace ModuloArchivos
    ''' <summary>Which owner's files a files list shows.</summary>
    Public Class PropiedadesDatosBusqueda
        Public Property IdTipoPropietario As Integer
        Public Property IdPropietario As Integer
        Public Property CadenaIdsPropietario As String = String.Empty
        Public Property NombrePropietario As String = String.Empty
        Public Property CadenaNombresPropietario As String = String.Empty
        Public Property IdCampoEspecificoTipoPropietarioArchivosTipos As Integer
        Public Property IdTipoPropietarioCargarTiposArchivos As Integer
        Public Property NombreArchivo As String = String.Empty
        Public Property CadenaIdsArchivosInsertados As String = String.Empty
        Public Property PropietariosArchivos As New List(Of Propietario)
    End Class
End Namespace
