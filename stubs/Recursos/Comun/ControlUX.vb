Imports System.ComponentModel
Imports System.Runtime.CompilerServices

Namespace Comun
    ''' <summary>Helpers of the screens: values into controls, grids, tool bars.</summary>
    Partial Public Module ControlUX

        ''' <summary>Puts a value (DBNull or Nothing for none) into a control.</summary>
        Public Sub PonerValor(ByVal valor As Object, ByVal control As Object)
            If IsDBNull(valor) Then valor = Nothing
            If TypeOf control Is LabelText OrElse TypeOf control Is FiltroText Then
                control.Valor = If(valor Is Nothing, String.Empty, Convert.ToString(valor))
            ElseIf TypeOf control Is LabelBase OrElse TypeOf control Is FiltroBase OrElse TypeOf control Is ComboBoxI Then
                control.Valor = valor
            ElseIf TypeOf control Is CheckBox Then
                CType(control, CheckBox).Checked = valor IsNot Nothing AndAlso Convert.ToBoolean(valor)
            ElseIf TypeOf control Is DateTimePicker Then
                If valor IsNot Nothing Then CType(control, DateTimePicker).Value = CDate(valor)
            ElseIf TypeOf control Is ListControl AndAlso CType(control, ListControl).ValueMember <> String.Empty Then
                If valor Is Nothing Then CType(control, ListControl).SelectedIndex = -1 Else CType(control, ListControl).SelectedValue = valor
            ElseIf TypeOf control Is NumericUpDown Then
                If valor IsNot Nothing Then CType(control, NumericUpDown).Value = Convert.ToDecimal(valor)
            ElseIf TypeOf control Is Control Then
                CType(control, Control).Text = If(valor Is Nothing, String.Empty, Convert.ToString(valor))
            End If
        End Sub

        ''' <summary>Puts a record's id and its text into a finder control.</summary>
        Public Sub PonerValor(ByVal valor As Object, ByVal texto As Object, ByVal control As Object)
            PonerValor(valor, control)
            If TypeOf control Is LabelBuscar OrElse TypeOf control Is FiltroBuscar Then control.TextBox.Text = If(IsDBNull(texto) OrElse texto Is Nothing, String.Empty, Convert.ToString(texto))
        End Sub

        ''' <summary>Puts a value into a list control, selecting the item of that value.</summary>
        Public Sub PonerValor(ByVal valor As Object, ByVal control As Object, ByVal modo As ModoSeleccionLista)
            PonerValor(valor, control)
        End Sub

        ''' <summary>Selects the items of a list whose values are in the separated list given.</summary>
        Public Sub PonerValor(ByVal valores As Object, ByVal lista As ListBox, ByVal separador As String)
            Dim seleccion As List(Of String) = Datos.CogeTextoSinNulos(valores).Split({separador}, StringSplitOptions.RemoveEmptyEntries).Select(Function(v) v.Trim()).ToList()
            lista.ClearSelected()
            For i As Integer = 0 To lista.Items.Count - 1
                If seleccion.Contains(Convert.ToString(ValorElemento(lista, lista.Items(i)))) Then lista.SetSelected(i, True)
            Next
        End Sub

        ''' <summary>The data row of the grid's current row, or Nothing.</summary>
        <Extension()>
        Public Function CogeRegistroActual(ByVal grid As DataGridView) As DataRow
            Return If(grid Is Nothing, Nothing, FilaDe(grid.CurrentRow))
        End Function

        ''' <summary>Shows a table in a grid, through the grid's own columns when it has them. The table stays as the
        ''' caller made it; only the stand-in database's answer gets the columns the grid shows (BaseDatosSustituta.CompletaColumnas).</summary>
        Public Sub CargaGrid(ByVal tabla As DataTable, ByVal grid As DataGridView, Optional ByVal formatear As Boolean = True, Optional ByVal metodo As MetodoFormato = MetodoFormato.Automatico)
            ' Columns made from an earlier table are made again from the new one.
            grid.AutoGenerateColumns = grid.Columns.Count = 0 OrElse (grid.AutoGenerateColumns AndAlso grid.DataSource IsNot Nothing)
            BaseDatosSustituta.CompletaColumnas(tabla, grid.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.DataPropertyName))
            Dim anterior As Tuple(Of DataTable, CollectionChangeEventHandler) = Nothing
            If myReenlaces.TryGetValue(grid, anterior) Then
                RemoveHandler anterior.Item1.Columns.CollectionChanged, anterior.Item2
                myReenlaces.Remove(grid)
            End If
            grid.DataSource = tabla
            If tabla Is Nothing Then Return
            ' A column that the table gains later, named by one of the grid's columns, is bound by binding again.
            Dim reenlaza As CollectionChangeEventHandler =
                Sub(sender, e)
                    If e.Action = CollectionChangeAction.Add AndAlso grid.DataSource Is tabla AndAlso grid.Columns.Cast(Of DataGridViewColumn)().Any(Function(c) String.Equals(c.DataPropertyName, CType(e.Element, DataColumn).ColumnName, StringComparison.OrdinalIgnoreCase)) Then
                        grid.DataSource = Nothing
                        grid.DataSource = tabla
                    End If
                End Sub
            AddHandler tabla.Columns.CollectionChanged, reenlaza
            myReenlaces.Add(grid, Tuple.Create(tabla, reenlaza))
        End Sub

        ''' <summary>The table that each grid shows through CargaGrid and the handler on its columns that binds the grid
        ''' again: Mono's grid leaves unbound a column whose DataPropertyName the table gains after binding; .NET's binds it.</summary>
        Private ReadOnly myReenlaces As New ConditionalWeakTable(Of DataGridView, Tuple(Of DataTable, CollectionChangeEventHandler))

        ''' <summary>Takes a button off a tool bar.</summary>
        Public Sub EliminaBotonBarra(ByVal barra As ToolStrip, ByVal boton As ToolStripItem)
            barra.Items.Remove(boton)
        End Sub
    End Module
End Namespace
