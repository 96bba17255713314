Namespace ModuloArchivos
    ''' <summary>The owner and version data of the document an edit screen saves.</summary>
    Public Class PropiedadesDatosModi
        Public Property IdTipoPropietario As Integer
        Public Property IdPropietario As Integer
        Public Property CadenaIdsPropietario As String = String.Empty
        Public Property NombrePropietario As String = String.Empty
        Public Property CadenaNombresPropietario As String = String.Empty
        Public Property IdCampoEspecificoTipoPropietarioArchivosTipos As Integer
        Public Property IdTipoPropietarioCargarTiposArchivos As Integer
        Public Property NombreArchivo As String = String.Empty
        Public Property CadenaIdsArchivosInsertados As String = String.Empty
        Public Property IdArchivoPadre As Integer
        Public Property VersionPrincipal As Integer = 1
        Public Property VersionSecundaria As Integer
        Public Property IdTipoArchivo As Integer
    End Class
End Namespace
