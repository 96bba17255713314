Imports NUnit.Framework

''' <summary>Works the framework's editing grids (MultiDataGridView) as a user does: an item of their
''' context menu, and typing in a cell.</summary>
Friend Module Rejillas
    ''' <summary>Clicks an item of the grid's context menu: AñadirRegistro or EliminarRegistros.</summary>
    Friend Sub Menu(ByVal grid As DataGridView, ByVal item As String)
        grid.ContextMenuStrip.Items(item).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Goes to a cell of the current row and types the value in it: F2 where the grid waits
    ''' for it, else the grid has begun the edit; the text typed, the item of that text picked or the box ticked; Enter.</summary>
    Friend Sub Escribe(ByVal grid As DataGridView, ByVal columna As String, ByVal valor As Object)
        grid.CurrentCell = grid.CurrentRow.Cells(columna)
        Application.DoEvents()
        If grid.EditMode <> DataGridViewEditMode.EditProgrammatically Then grid.BeginEdit(True)
        Assert.That(grid.IsCurrentCellInEditMode, [Is].True, columna)
        If TypeOf grid.EditingControl Is ComboBox Then
            Dim lista = CType(grid.EditingControl, ComboBox)
            lista.SelectedIndex = lista.FindStringExact(CStr(valor))
        ElseIf grid.EditingControl IsNot Nothing Then
            grid.EditingControl.Text = CStr(valor)
        Else
            CType(grid.CurrentCell, IDataGridViewEditingCell).EditingCellFormattedValue = valor
            CType(grid.CurrentCell, IDataGridViewEditingCell).EditingCellValueChanged = True
        End If
        grid.NotifyCurrentCellDirty(True)
        grid.EndEdit()
    End Sub
End Module
