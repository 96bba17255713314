' The same proxy of the framework's security web service under its other namespace spelling.
Namespace com.intecoingenieria.seguridad

    Public Class GalvaraSeguridadSrv
        Inherits com.zalmevia.seguridad.GalvaraSeguridadSrv
    End Class
End Namespace
