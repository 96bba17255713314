Namespace ModuloArchivos
    ''' <summary>How the user works on a file (the Archivos.ModoTrabajo column). The names of one way
    ''' share its value: the working modes' combos give 1 a copied file, 2 a shortcut, 3 a working folder.</summary>
    Public Enum TipoModoTrabajo
        Archivo = 1
        ArchivoPadre = Archivo
        ArchivoPropiedades = Archivo
        CopiarArchivo = Archivo
        LocalACarga = Archivo
        Normal = Archivo
        CarpetaTrabajo = 3
        Carpeta = CarpetaTrabajo
        FTPCarpeta = CarpetaTrabajo
        RemotoACarpeta = CarpetaTrabajo
        AccesoDirecto = 2
        RemotoACarga = AccesoDirecto
        DireccionWeb = AccesoDirecto
        UNC = AccesoDirecto
        SoloLectura = 4
        Escaner = 5
        ModoSistema = 6
        Asignacion = 7
        PlantillaEnvioDocumentos = 8
    End Enum
End Namespace
