Imports NUnit.Framework
Imports Recursos
Imports Recursos.Comun
Imports Avisos
Imports Avisos.ComunAvisos

' Notices (006_Avisos), from the main window's menu, on the stand-in database.
<TestFixture>
Public Class AvisosTests
    Inherits Pantallas

    Private Shared Function Texto(ByVal formulario As Form, ByVal nombre As String) As LabelText
        Return Control(Of LabelText)(formulario, nombre)
    End Function

    Private Shared Function Columna(ByVal formulario As Form, ByVal nombre As String) As Object()
        Return Filas(formulario, "uxgrd").Select(Function(r) r(nombre)).ToArray()
    End Function

    Private Shared Function ErrorDe(ByVal formulario As Form, ByVal control As Control) As String
        Dim errores = CType(formulario.GetType().GetField("_uxErrorProvider", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(formulario), ErrorProvider)
        Return errores.GetError(control)
    End Function

    ' A9: FTP accounts; the password is kept encoded and shown decoded.
    <Test>
    Public Sub CuentasFTP()
        Dim lista = AbreDesdeMenu(Of AvisosCuentasFTPForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of AvisosCuentasFTPModiForm)()
        Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
        Assert.That(ErrorDe(modi, Texto(modi, "uxtxtDireccion")), [Is].EqualTo("Por favor, introduzca la dirección."))
        Texto(modi, "uxtxtDireccion").Valor = "ftp://ftp.ejemplo.es"
        Texto(modi, "uxtxtUsuario").Valor = "usuario"
        Texto(modi, "uxtxtContraseña").Valor = "clave"
        Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Assert.That(Columna(lista, "Direccion"), [Is].EqualTo({"ftp://ftp.ejemplo.es"}))
        Assert.That(Comun.Datos.Select("up_av_CuentasFTP_Select").Rows(0)("Contraseña"), [Is].EqualTo(DatosAvisos.CodificarCadena("clave")))

        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        modi = Hijo(Of AvisosCuentasFTPModiForm)()
        Assert.That(Texto(modi, "uxtxtContraseña").Valor, [Is].EqualTo("clave"))
    End Sub
End Class
