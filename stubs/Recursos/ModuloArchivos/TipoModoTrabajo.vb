Namespace ModuloArchivos
    ''' <summary>How the user works on a file (the Archivos.ModoTrabajo column). The names of one way
    ''' share its value.</summary>
    Public Enum TipoModoTrabajo
        Archivo = 1
        ArchivoPadre = Archivo
        ArchivoPropiedades = Archivo
        CopiarArchivo = Archivo
        LocalACarga = Archivo
        Normal = Archivo
        RemotoACarga = Archivo
        CarpetaTrabajo = 2
        Carpeta = CarpetaTrabajo
        FTPCarpeta = CarpetaTrabajo
        RemotoACarpeta = CarpetaTrabajo
        AccesoDirecto = 3
        DireccionWeb = AccesoDirecto
        UNC = AccesoDirecto
        SoloLectura = 4
        Escaner = 5
        ModoSistema = 6
        Asignacion = 7
        PlantillaEnvioDocumentos = 8
    End Enum
End Namespace
