Namespace ModuloArchivos
    ''' <summary>A document of the files module: its record (table Archivos) and where its content is.</summary>
    Public Class Archivo
        Public Property IdArchivo As Integer
        Public Property IdArchivoTipo As Integer
        Public Property IdArchivoPadre As Integer
        Public Property Nombre As String = String.Empty
        ''' <summary>The file's name (with its extension).</summary>
        Public Property Documento As String = String.Empty
        ''' <summary>The folder (or address) that holds the stored content.</summary>
        Public Property RutaDestino As String = String.Empty
        ''' <summary>The local file whose content is uploaded.</summary>
        Public Property RutaOrigenAlSubir As String = String.Empty
        Public Property ArchivoBinario As Byte()
        Public Property ModoGuardado As TipoModoGuardado = TipoModoGuardado.BaseDatos
        Public Property ModoTrabajo As TipoModoTrabajo = TipoModoTrabajo.Archivo
        Public Property VersionPrincipal As Integer = 1
        Public Property VersionSecundaria As Integer
        Public Property FechaCreacionArchivo As Object
        Public Property FechaModificacionArchivo As Object
        Public Property Tamano As Long
        Public Property ConFechaValidez As Boolean
        Public Property FechaValidez As Object
        Public Property EliminarArchivoOrigen As Boolean
        Public Property IdTipoPropietario As Integer
        Public Property IdPropietario As Integer
        ''' <summary>Owners to link, as ids separated by commas (all of IdTipoPropietario).</summary>
        Public Property CadenaIdsPropietarios As String = String.Empty
        Public Property ServidorFtp As String = String.Empty
        Public Property UsuarioFtp As String = String.Empty
        Public Property ContrasenaFtp As String = String.Empty
        Public Property DireccionFtp As String = String.Empty
        Public Property DireccionWeb As String = String.Empty
        ' The table and columns that hold the content when it is kept in the database.
        Public Property NombreTabla As String = "Archivos"
        Public Property CampoId As String = "IdArchivo"
        Public Property CampoArchivo As String = "Archivo"
        Public Property CampoNombreArchivo As String = "Documento"
    End Class
End Namespace
