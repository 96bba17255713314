Imports NUnit.Framework
Imports Recursos
Imports General

' The framework's list screen as a finder's picker: ModoSeleccion hands the double-clicked record back.
<TestFixture>
Public Class FormulariosBaseTests
    Inherits Pantallas

    <Test>
    Public Sub ModoSeleccionDevuelveElRegistroPulsado()
        Dim lista = AbreDesdeMenu(Of PaisesForm)()
        ' Two countries are saved so the picked record is not the only row.
        For Each nombre In {"Francia", "Italia"}
            Pulsa(lista, "uxToolStripButtonNuevo")
            Control(Of LabelText)(Hijo(Of PaisesModiForm)(), "uxtxtNombre").Valor = nombre
            Pulsa(Hijo(Of PaisesModiForm)(), "uxToolStripButtonGuardar")
        Next
        ' Italy's id is read from the list's own rows, for comparison with what the selection
        ' hands back.
        Dim idItalia = CInt(Filas(lista, "uxgrd").Single(Function(r) CStr(r("Nombre")) = "Italia")("IdPais"))

        Dim selector As Comun.ControlUX.IRegistroSeleccionable = lista
        Dim avisado = False
        ' The event is the signal a finder waits for, so the test records whether it was raised.
        AddHandler selector.AsignacionCompletada, Sub() avisado = True
        selector.ModoSeleccion = True
        Dim grid = Control(Of DataGridView)(lista, "uxgrd")
        ' The row index is looked up rather than assumed, since the list's order is not fixed
        ' here.
        Dim fila = Filas(lista, "uxgrd").FindIndex(Function(r) CStr(r("Nombre")) = "Italia")
        SeleccionaFila(lista, "uxgrd", fila)
        ' OnCellDoubleClick is protected, so it is invoked by reflection to raise the grid's
        ' double-click.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, {New DataGridViewCellEventArgs(0, fila)})

        Assert.That(avisado, [Is].True)
        Assert.That(selector.IdRegistroSeleccionado, [Is].EqualTo(idItalia))
        Assert.That(selector.NombreRegistroSeleccionado, [Is].EqualTo("Italia"))
        ' Exactly one record is handed back.
        Assert.That(lista.RegistrosSeleccionadosDataTable.Rows.Count, [Is].EqualTo(1))
        ' In selection mode the double-click closes the list.
        Assert.That(lista.IsDisposed, [Is].True)
        ' The double-click opened no edit form.
        Assert.That(Principal.MdiChildren.OfType(Of PaisesModiForm)(), [Is].Empty)
    End Sub
End Class
