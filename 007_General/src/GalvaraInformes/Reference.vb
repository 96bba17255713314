Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace GalvaraInformes

    ''' <summary>
    ''' Client of the report distribution service. Its address is the application setting
    ''' General_com_intecoingenieria_intecoinformes_GalvaraInformesSrv.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Web.Services.WebServiceBindingAttribute(Name:="GalvaraInformesSrvSoap", [Namespace]:="http://tempuri.org/")>
    Partial Public Class GalvaraInformesSrv
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' The service address is read from the application settings each time an instance is
        ''' built. Assigning Url after construction sends that instance's calls elsewhere.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.Url = Global.General.My.MySettings.Default.General_com_intecoingenieria_intecoinformes_GalvaraInformesSrv
        End Sub

        ''' <summary>
        ''' Invoke looks up this method by name and sends the array items positionally as its
        ''' parameters, so the array must follow the declaration order. It blocks until a reply
        ''' arrives or Timeout expires, and a SOAP fault surfaces as a SoapException. Item 0 of the
        ''' result array is the return value.
        ''' </summary>
        <SoapDocumentMethod("http://tempuri.org/ComprobarActualizacionesInformes")>
        Public Function ComprobarActualizacionesInformes(ByVal idOrigenImpresion As Integer, ByVal idClienteAplicacion As Integer, ByVal cadenaIdsInforme As String, ByVal numeroInformes As Integer, ByVal idSociedad As Integer) As Boolean
            Return CType(Me.Invoke("ComprobarActualizacionesInformes", New Object() {idOrigenImpresion, idClienteAplicacion, cadenaIdsInforme, numeroInformes, idSociedad})(0), Boolean)
        End Function

        ''' <summary>
        ''' Same arguments as ComprobarActualizacionesInformes; only the SOAP action and operation
        ''' name differ.
        ''' </summary>
        <SoapDocumentMethod("http://tempuri.org/ComprobarActualizacionesInformesPublicados")>
        Public Function ComprobarActualizacionesInformesPublicados(ByVal idOrigenImpresion As Integer, ByVal idClienteAplicacion As Integer, ByVal cadenaIdsInforme As String, ByVal numeroInformes As Integer, ByVal idSociedad As Integer) As Boolean
            Return CType(Me.Invoke("ComprobarActualizacionesInformesPublicados", New Object() {idOrigenImpresion, idClienteAplicacion, cadenaIdsInforme, numeroInformes, idSociedad})(0), Boolean)
        End Function

        ''' <summary>
        ''' The parameter order here differs from ObtenerInformesSinBinarios: idInforme comes first
        ''' and there is no idSociedad. Since every argument is an Integer, swapped arguments
        ''' compile without complaint.
        ''' </summary>
        <SoapDocumentMethod("http://tempuri.org/ObtenerInformesTodo")>
        Public Function ObtenerInformesTodo(ByVal idInforme As Integer, ByVal idOrigenImpresion As Integer, ByVal idAplicacion As Integer, ByVal idClienteAplicacion As Integer) As String
            ' The reply is returned as the raw string from the service; nothing here parses it.
            Return CType(Me.Invoke("ObtenerInformesTodo", New Object() {idInforme, idOrigenImpresion, idAplicacion, idClienteAplicacion})(0), String)
        End Function

        ''' <summary>
        ''' Integer arguments go in this order: application, application client, print origin,
        ''' company.
        ''' </summary>
        <SoapDocumentMethod("http://tempuri.org/ObtenerInformesSinBinarios")>
        Public Function ObtenerInformesSinBinarios(ByVal idAplicacion As Integer, ByVal idClienteAplicacion As Integer, ByVal idOrigenImpresion As Integer, ByVal idSociedad As Integer) As String
            Return CType(Me.Invoke("ObtenerInformesSinBinarios", New Object() {idAplicacion, idClienteAplicacion, idOrigenImpresion, idSociedad})(0), String)
        End Function

        ''' <summary>
        ''' Same arguments and order as ObtenerInformesSinBinarios; only the operation differs.
        ''' </summary>
        <SoapDocumentMethod("http://tempuri.org/ObtenerInformesSinBinariosPublicados")>
        Public Function ObtenerInformesSinBinariosPublicados(ByVal idAplicacion As Integer, ByVal idClienteAplicacion As Integer, ByVal idOrigenImpresion As Integer, ByVal idSociedad As Integer) As String
            Return CType(Me.Invoke("ObtenerInformesSinBinariosPublicados", New Object() {idAplicacion, idClienteAplicacion, idOrigenImpresion, idSociedad})(0), String)
        End Function

        <SoapDocumentMethod("http://tempuri.org/ObtenerConsultasEmailPorIdOrigenImpresion")>
        Public Function ObtenerConsultasEmailPorIdOrigenImpresion(ByVal idOrigenImpresion As Integer) As String
            ' The single-argument array must still be passed as an Object array for Invoke.
            Return CType(Me.Invoke("ObtenerConsultasEmailPorIdOrigenImpresion", New Object() {idOrigenImpresion})(0), String)
        End Function

        ''' <summary>
        ''' Identical to InsertarInformePersonalizadoSimple except for the trailing idTipoDato
        ''' argument.
        ''' </summary>
        <SoapDocumentMethod("http://tempuri.org/InsertarInformePersonalizado")>
        Public Function InsertarInformePersonalizado(ByVal nombre As String, ByVal descripcion As String, ByVal idAplicacion As Integer, ByVal idClienteAplicacion As Integer, ByVal idOrigenImpresion As Integer, ByVal idTipoDato As Integer) As String
            Return CType(Me.Invoke("InsertarInformePersonalizado", New Object() {nombre, descripcion, idAplicacion, idClienteAplicacion, idOrigenImpresion, idTipoDato})(0), String)
        End Function

        <SoapDocumentMethod("http://tempuri.org/InsertarInformePersonalizadoSimple")>
        Public Function InsertarInformePersonalizadoSimple(ByVal nombre As String, ByVal descripcion As String, ByVal idAplicacion As Integer, ByVal idClienteAplicacion As Integer, ByVal idOrigenImpresion As Integer) As String
            Return CType(Me.Invoke("InsertarInformePersonalizadoSimple", New Object() {nombre, descripcion, idAplicacion, idClienteAplicacion, idOrigenImpresion})(0), String)
        End Function

        ''' <summary>
        ''' Unlike the other insert calls, this one returns an Integer rather than a String.
        ''' </summary>
        <SoapDocumentMethod("http://tempuri.org/InsertarTipoDato")>
        Public Function InsertarTipoDato(ByVal idInformeOrigenImpresion As Integer, ByVal idTipoDato As Integer) As Integer
            Return CType(Me.Invoke("InsertarTipoDato", New Object() {idInformeOrigenImpresion, idTipoDato})(0), Integer)
        End Function

        <SoapDocumentMethod("http://tempuri.org/ModificarInformePersonalizado")>
        Public Function ModificarInformePersonalizado(ByVal idInforme As Integer, ByVal nombre As String, ByVal descripcion As String) As Boolean
            ' The Boolean comes straight from item 0 of the reply; any meaning of False is decided
            ' by the service.
            Return CType(Me.Invoke("ModificarInformePersonalizado", New Object() {idInforme, nombre, descripcion})(0), Boolean)
        End Function

        <SoapDocumentMethod("http://tempuri.org/EliminarInforme")>
        Public Function EliminarInforme(ByVal idInforme As Integer) As Boolean
            Return CType(Me.Invoke("EliminarInforme", New Object() {idInforme})(0), Boolean)
        End Function
    End Class
End Namespace
