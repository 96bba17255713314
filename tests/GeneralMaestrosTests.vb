Imports System.Reflection
Imports NUnit.Framework
Imports Recursos
Imports General

' G3-G19: General's master data, from the main window's menu, on the stand-in database.
<TestFixture>
Public Class GeneralMaestrosTests
    Inherits Pantallas

    Private Shared Function Texto(ByVal formulario As Form, ByVal nombre As String) As LabelText
        Return Control(Of LabelText)(formulario, nombre)
    End Function

    ''' <summary>The message the screen's own check put beside a control.</summary>
    Private Shared Function Aviso(ByVal formulario As Form, ByVal nombre As String) As String
        Dim errores = CType(formulario.GetType().GetProperty("uxErrorProvider", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(formulario), ErrorProvider)
        Return errores.GetError(Control(Of Control)(formulario, nombre))
    End Function

    Private Shared Function Columna(ByVal procedimiento As String, ByVal campo As String) As IEnumerable(Of Object)
        Return Comun.Datos.Select(procedimiento).Rows.Cast(Of DataRow)().Select(Function(r) r(campo))
    End Function

    <Test>
    Public Sub Sectores()
        Dim modi = AbreDesdeMenu(Of SectoresModiForm)()
        Texto(modi, "uxtxtCodigo").Valor = "S1"
        Texto(modi, "uxtxtNombre").Valor = "Metal"
        Pulsa(modi, "uxToolStripButtonGuardar")

        modi = AbreDesdeMenu(Of SectoresModiForm)()
        Texto(modi, "uxtxtCodigo").Valor = "S1"
        Texto(modi, "uxtxtNombre").Valor = "Madera"
        Pulsa(modi, "uxToolStripButtonGuardar")
        Assert.That(Aviso(modi, "uxtxtCodigo"), [Is].EqualTo("El código introducido ya existe."))
        Assert.That(Columna("up_Sectores_Select", "Nombre"), [Is].EqualTo({"Metal"}))
    End Sub

    <Test>
    Public Sub CnaeAños()
        Dim modi = AbreDesdeMenu(Of CnaeAñosModiForm)()
        Pulsa(modi, "uxToolStripButtonGuardar")
        Assert.That(Aviso(modi, "uxtxtNombre"), [Is].EqualTo("Por favor, introduzca un nombre."))
        Texto(modi, "uxtxtNombre").Valor = "CNAE 2009"
        Pulsa(modi, "uxToolStripButtonGuardar")
        Assert.That(Columna("up_CnaeAños_Select", "Nombre"), [Is].EqualTo({"CNAE 2009"}))
    End Sub
End Class
