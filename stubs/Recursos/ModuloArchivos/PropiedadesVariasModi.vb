Namespace ModuloArchivos
    ''' <summary>Other options of a file's edit screen.</summary>
    Public Class PropiedadesVariasModi
        Public Property TamanoMaximoArchivoBytes As Long
        Public Property FiltroOpenDialog As String = String.Empty
        Public Property AbrirOpenFileDialogDirectamente As Boolean
        Public Property GuardarDirectamente As Boolean
        Public Property HabilitarReconocerTextoArchivo As Boolean
    End Class
End Namespace
