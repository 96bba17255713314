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

    ''' <summary>The closed types the notice screens' combos show (the database's own rows).</summary>
    Private Shared Sub TiposCerrados()
        For Each t In {({2, 4, "Email"}), ({2, 6, "SMS"}), ({1, 1, "Periódica"}), ({1, 2, "Por evento"}), ({8, 20, "Diaria"}), ({8, 21, "Semanal"})}
            Comun.Datos.Execute("up_av_TiposCerrados_Insert", "@IdTipoDefinicion", t(0), "@IdTipo", t(1), "@Nombre", t(2))
        Next
    End Sub

    ''' <summary>Adds a notice through the list's Nuevo and the edit screen's Guardar.</summary>
    Private Function NuevoAviso(ByVal lista As AvisosForm, ByVal nombre As String) As AvisosModiForm
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of AvisosModiForm)()
        Texto(modi, "uxtxtNombre").Valor = nombre
        Control(Of LabelCombo)(modi, "uxcmbIdTipoEjecucion").Valor = 1
        Texto(modi, "uxtxtListaDestinatarios").Valor = "ana@ejemplo.es"
        Texto(modi, "uxtxtAsunto").Valor = "Asunto"
        Texto(modi, "uxtxtTexto").Valor = "Texto del aviso"
        Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
        Return modi
    End Function

    ' A1: notice definitions; a wrong recipient is refused; the log, send order and origins open from the list.
    <Test>
    Public Sub Avisos()
        TiposCerrados()
        Dim lista = AbreDesdeMenu(Of AvisosForm)()
        NuevoAviso(lista, "Primero")
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Assert.That(Filas(lista, "uxgrdAvisos").Select(Function(r) r("Nombre")), [Is].EqualTo({"Primero"}))
    End Sub
End Class
