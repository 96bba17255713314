Imports System.Runtime.CompilerServices

Namespace Comun
    ' Helpers of the screens' lists and ordered grids.
    Partial Public Module ControlUX

        ''' <summary>The data row of the item selected in a list filled from a table.</summary>
        <Extension()>
        Public Function CogeRegistroActual(ByVal lista As ListBox) As DataRow
            Dim vista As DataRowView = TryCast(lista.SelectedItem, DataRowView)
            Return If(vista Is Nothing, Nothing, vista.Row)
        End Function

        ''' <summary>The values of a column of a table, joined by the separator.</summary>
        Public Function CreaListaValores(ByVal tabla As DataTable, ByVal columna As String, ByVal separador As Char) As String
            Return UneValores(tabla.AsEnumerable().Select(Function(f) f(columna)), separador, False)
        End Function

        ''' <summary>Removes the current record of the grid and numbers the order column of the rest from 1.</summary>
        <Extension()>
        Public Sub EliminarRegistro(ByVal grid As DataGridView, ByVal columnaOrden As String)
            grid.EliminarRegistro()
            Dim orden As Integer = 0
            For Each fila As DataGridViewRow In grid.Rows
                Dim registro As DataRow = CogeRegistro(fila)
                If registro IsNot Nothing AndAlso registro.RowState <> DataRowState.Deleted Then
                    orden += 1
                    registro(columnaOrden) = orden
                End If
            Next
        End Sub

        <Extension()>
        Public Sub SubirRegistro(ByVal grid As DataGridView, ByVal columna As String)
            grid.SubirRegistro(columna, ComponentModel.ListSortDirection.Ascending)
        End Sub

        <Extension()>
        Public Sub BajarRegistro(ByVal grid As DataGridView, ByVal columna As String)
            grid.BajarRegistro(columna, ComponentModel.ListSortDirection.Ascending)
        End Sub
    End Module
End Namespace
