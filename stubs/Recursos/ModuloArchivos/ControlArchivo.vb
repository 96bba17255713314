Imports Recursos.ModuloArchivos

''' <summary>Creates a document of the files module from a local file, with the procedures and owner
''' data of the screen that asks for it.</summary>
Public Class ControlArchivo
    Public Property ProcSelect As String
    Public Property ProcInsert As String
    Public Property ProcUpdate As String
    Public Property ProcDelete As String
    Public Property NombreId As String
    Public Property NombreIdRegistro As String
    Public Property ModoGuardado As TipoModoGuardado = TipoModoGuardado.BaseDatos
    Public Property IdPropietario As Integer
    Public Property IdTipoPropietario As Integer
    Public Property RutaDestino As String = String.Empty
    Public Property IdTipoArchivo As Integer

    ''' <summary>Stores the file as a new document linked to the owner; returns its id.</summary>
    Public Function NuevoArchivo(ByVal ruta As String) As Integer
        Dim nombre As String = IO.Path.GetFileName(Comun.WindowsAPI.RutaLocal(ruta))
        Dim archivo As New Archivo With {
            .Nombre = IO.Path.GetFileNameWithoutExtension(nombre),
            .Documento = nombre,
            .RutaOrigenAlSubir = ruta,
            .RutaDestino = RutaDestino,
            .ModoGuardado = ModoGuardado,
            .IdArchivoTipo = IdTipoArchivo,
            .IdTipoPropietario = IdTipoPropietario,
            .IdPropietario = IdPropietario,
            .FechaCreacionArchivo = IO.File.GetCreationTime(Comun.WindowsAPI.RutaLocal(ruta)),
            .FechaModificacionArchivo = IO.File.GetLastWriteTime(Comun.WindowsAPI.RutaLocal(ruta))}
        Return New GestorArchivos2().CrearArchivo(archivo)
    End Function
End Class
