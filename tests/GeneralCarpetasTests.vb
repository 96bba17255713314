Imports NUnit.Framework
Imports Recursos
Imports General

' A hot folder, from the main window's menu, on the stand-in database.
<TestFixture>
Public Class GeneralCarpetasTests
    Inherits Pantallas

    ' A hot folder of a family of the files' tree, on a folder of its own; one with no name is refused.
    <Test>
    Public Sub CarpetaDeImportacion()
        ' The parent node has id 1 and the child below it id 2.
        Comun.Datos.Execute("up_ArchivosArbol_Insert", "@IdArchivosArbol", 1, "@Nombre", "Contratos", "@ArbolPadreGalvara", 0)
        Comun.Datos.Execute("up_ArchivosArbol_Insert", "@IdArchivosArbol", 2, "@Nombre", "Firmados", "@IdArchivosArbolPadre", 1, "@ArbolPadreGalvara", 0)
        ' A fresh folder with a Guid in its name, so runs never share one.
        Dim carpeta = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "HotFolder_" & Guid.NewGuid().ToString("N"))).FullName
        Try
            Dim modi = AbreDesdeMenu(Of ArchivosHotFoldersModiForm)()
            Dim familias = Control(Of TreeView)(modi, "uxTreeViewFamilias")
            ' The tree shows the parent with its child as its first node.
            Assert.That(familias.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text & ">" & n.Nodes(0).Text), [Is].EqualTo({"Contratos>Firmados"}))

            modi.uxtxtDirectorio.Valor = carpeta
            Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
            ' With only a folder set, the save is refused beside the name field, and no row is
            ' stored.
            Assert.That(Aviso(modi, modi.uxtxtNombre), [Is].EqualTo("Por favor, introduzca un nombre."))
            Assert.That(Comun.Datos.Select("up_ArchivosHotFolders_Select").Rows, [Is].Empty)

            modi.uxtxtNombre.Valor = "Escáner"
            ' Selecting the child node, "Firmados", gives the hot folder tree id 2.
            familias.SelectedNode = familias.Nodes(0).Nodes(0)
            Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
            ' DoEvents processes the queued window messages, so the form's closing has run before
            ' IsDisposed is checked.
            Application.DoEvents()
            Dim fila = Comun.Datos.Select("up_ArchivosHotFolders_Select").Rows.Cast(Of DataRow)().Single()
            ' The row is the table's first (id 1), with the name, the folder's full path and the
            ' child's id.
            Assert.That({fila("IdArchivoHotFolder"), fila("Nombre"), fila("Directorio"), fila("IdArchivosArbol")}, [Is].EqualTo({1, "Escáner", carpeta, 2}))
            Assert.That(modi.IsDisposed)
        Finally
            ' Runs even when an assertion fails. The non-recursive Delete works only while nothing
            ' has been written into the folder.
            IO.Directory.Delete(carpeta)
        End Try
    End Sub
End Class
