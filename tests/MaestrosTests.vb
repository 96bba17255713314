Imports NUnit.Framework
Imports Recursos
Imports General

' G1 countries and G2 autonomous regions, from the main window's menu, on the stand-in database.
<TestFixture>
Public Class MaestrosTests
    Inherits Pantallas

    ''' <summary>Adds a record through the list screen's Nuevo and the edit screen's Guardar.</summary>
    Private Sub Añade(Of TModi As Form)(ByVal lista As Form, ByVal nombre As String)
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of TModi)()
        Control(Of LabelText)(modi, "uxtxtNombre").Valor = nombre
        Pulsa(modi, "uxToolStripButtonGuardar")
    End Sub

    Private Sub AñadeListaFiltraModificaElimina(Of TLista As Form, TModi As Form)()
        Dim lista = AbreDesdeMenu(Of TLista)()
        Añade(Of TModi)(lista, "Primero")
        Añade(Of TModi)(lista, "Segundo")
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Nombre")), [Is].EquivalentTo({"Primero", "Segundo"}))

        Control(Of FiltroText)(lista, "uxfltNombre").Valor = "segundo"
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Nombre")), [Is].EqualTo({"Segundo"}))

        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        Dim modi = Hijo(Of TModi)()
        Assert.That(Control(Of LabelText)(modi, "uxtxtNombre").Valor, [Is].EqualTo("Segundo"))
        Control(Of LabelText)(modi, "uxtxtNombre").Valor = "Tercero"
        Pulsa(modi, "uxToolStripButtonGuardar")

        Control(Of FiltroText)(lista, "uxfltNombre").Valor = String.Empty
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Nombre")), [Is].EquivalentTo({"Primero", "Tercero"}))

        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonEliminar")
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r("Nombre")), [Is].EqualTo({"Tercero"}))
    End Sub

    <Test>
    Public Sub Paises()
        AñadeListaFiltraModificaElimina(Of PaisesForm, PaisesModiForm)()
    End Sub

    <Test>
    Public Sub Comunidades()
        AñadeListaFiltraModificaElimina(Of ComunidadesForm, ComunidadesModiForm)()
    End Sub

    <Test>
    Public Sub NombreVacioNoSeGuarda()
        Dim lista = AbreDesdeMenu(Of PaisesForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of PaisesModiForm)()
        Pulsa(modi, "uxToolStripButtonGuardar")
        Assert.That(Aviso(modi, Control(Of LabelText)(modi, "uxtxtNombre")), [Is].EqualTo("Por favor, introduzca un nombre."))
        Assert.That(modi.IsDisposed, [Is].False)
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Assert.That(Filas(lista, "uxgrd"), [Is].Empty)
    End Sub
End Class
