Namespace ModuloArchivos
    ''' <summary>Where a file's content is kept (the Archivos.ModoGuardado column). The names of one
    ''' place share its value.</summary>
    Public Enum TipoModoGuardado
        SinCargarArchivo = 0
        Ruta = 1
        Archivo = Ruta
        Carpeta = Ruta
        DiscoRed = Ruta
        Enlace = Ruta
        enRutasTrabajo = Ruta
        Fisico = Ruta
        GuardarEnAlmacenamientoGalvara = Ruta
        RutaDestino = Ruta
        RutaLocal = Ruta
        Rutas = Ruta
        RutasPorDefecto = Ruta
        Servidor = Ruta
        BaseDatos = 2
        BaseDeDatos = BaseDatos
        GuardarEnBaseDeDatos = BaseDatos
        RutaBaseDatos = BaseDatos
        Web = 3
        GuardarEnAlmacenamientoWeb = Web
        RutaWeb = Web
        WebSite = Web
        FTP = 4
        GuardarEnAlmacenamientoFTP = FTP
        RutaFtp = FTP
        GuardarEnMemoria = 6
        Lista = 7
        Nuevo = 8
        COPIAR = 9
    End Enum
End Namespace
