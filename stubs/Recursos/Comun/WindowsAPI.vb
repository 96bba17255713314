Namespace Comun
    ''' <summary>Helpers over the operating system.</summary>
    Partial Public Module WindowsAPI
        ''' <summary>The program's own temporary folder, made when missing.</summary>
        Public Function CogerCarpetaTemporalGalvara() As String
            Dim carpeta As String = IO.Path.Combine(IO.Path.GetTempPath(), "Aplicacion")
            IO.Directory.CreateDirectory(carpeta)
            Return carpeta
        End Function
    End Module
End Namespace
