Imports NUnit.Framework
Imports Recursos
Imports General

' Countries and autonomous regions, from the main window's menu, on the stand-in database.
<TestFixture>
Public Class MaestrosTests
    Inherits Pantallas

    <Test>
    Public Sub Paises()
        ' The countries screen goes through the shared add, filter, rename and delete round,
        ' comparing each grid row's "Nombre" column.
        AñadeFiltraModificaElimina(Of PaisesModiForm)(AbreDesdeMenu(Of PaisesForm)(), "Nombre")
    End Sub

    <Test>
    Public Sub Comunidades()
        ' The autonomous regions screen goes through the same round, also by "Nombre".
        AñadeFiltraModificaElimina(Of ComunidadesModiForm)(AbreDesdeMenu(Of ComunidadesForm)(), "Nombre")
    End Sub

    <Test>
    Public Sub NombreVacioNoSeGuarda()
        Dim lista = AbreDesdeMenu(Of PaisesForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of PaisesModiForm)()
        Pulsa(modi, "uxToolStripButtonGuardar")
        ' Saving with no name puts the warning on the edit screen's error provider beside the name
        ' box, and the screen stays open.
        Assert.That(Aviso(modi, Control(Of LabelText)(modi, "uxtxtNombre")), [Is].EqualTo("Por favor, introduzca un nombre."))
        Assert.That(modi.IsDisposed, [Is].False)
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        ' A new search finds no rows, so the refused save wrote nothing.
        Assert.That(Filas(lista, "uxgrd"), [Is].Empty)
    End Sub
End Class
