' SOAP header of the framework's security web service (a host).
Namespace com.zalmevia.seguridad

    Public Class SoapHeaderLogin
        Inherits System.Web.Services.Protocols.SoapHeader
    End Class
End Namespace
