' Proxy of the framework's security web service (a host); the contract form holds one and sets its address.
Namespace com.zalmevia.seguridad

    <System.Web.Services.WebServiceBinding(Name:="GalvaraSeguridadSrvSoap", [Namespace]:="http://tempuri.org/")>
    Public Class GalvaraSeguridadSrv
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Public Property SoapHeaderLoginValue As SoapHeaderLogin
    End Class
End Namespace
