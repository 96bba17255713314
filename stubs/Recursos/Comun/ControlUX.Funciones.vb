Imports System.Runtime.CompilerServices

Namespace Comun
    ' More helpers of the screens: grids, combos, lists, tool bars and forms.
    Partial Public Module ControlUX

        ''' <summary>The combo of a control: the control itself, or the ComboBox it holds.</summary>
        Friend Function ComboDe(ByVal control As Object) As ComboBox
            If TypeOf control Is ComboBox Then Return CType(control, ComboBox)
            Dim propiedad As Reflection.PropertyInfo = If(control Is Nothing, Nothing, control.GetType().GetProperty("ComboBox"))
            Return If(propiedad Is Nothing, Nothing, TryCast(propiedad.GetValue(control, Nothing), ComboBox))
        End Function

        Private Function FilaDe(ByVal fila As DataGridViewRow) As DataRow
            Dim vista As DataRowView = If(fila Is Nothing, Nothing, TryCast(fila.DataBoundItem, DataRowView))
            Return If(vista Is Nothing, Nothing, vista.Row)
        End Function

        Private Function FilasSeleccionadas(ByVal grid As DataGridView) As List(Of DataGridViewRow)
            Dim filas As New List(Of DataGridViewRow)
            For Each fila As DataGridViewRow In grid.Rows
                If Not fila.IsNewRow AndAlso (fila.Selected OrElse fila.Cells.Cast(Of DataGridViewCell)().Any(Function(c) c.Selected)) Then filas.Add(fila)
            Next
            If filas.Count = 0 AndAlso grid.CurrentRow IsNot Nothing AndAlso Not grid.CurrentRow.IsNewRow Then filas.Add(grid.CurrentRow)
            Return filas
        End Function

        Private Function ValorCelda(ByVal fila As DataGridViewRow, ByVal columna As String) As Object
            Dim registro As DataRow = FilaDe(fila)
            If registro IsNot Nothing AndAlso registro.Table.Columns.Contains(columna) Then Return registro(columna)
            If fila.DataGridView.Columns.Contains(columna) Then Return fila.Cells(columna).Value
            Dim porDato As DataGridViewColumn = fila.DataGridView.Columns.Cast(Of DataGridViewColumn)().FirstOrDefault(Function(c) String.Equals(c.DataPropertyName, columna, StringComparison.OrdinalIgnoreCase))
            Return If(porDato Is Nothing, Nothing, fila.Cells(porDato.Index).Value)
        End Function

        ''' <summary>The data row of the item selected in a combo filled from a table.</summary>
        Public Function CogeRegistroActual(ByVal combo As ComboBox) As DataRow
            Dim vista As DataRowView = TryCast(combo.SelectedItem, DataRowView)
            ' The blank first row of a combo is no choice.
            If vista IsNot Nothing AndAlso vista.Row.Table.Columns.Contains(combo.ValueMember) AndAlso IsDBNull(vista.Row(combo.ValueMember)) Then Return Nothing
            Return If(vista Is Nothing, Nothing, vista.Row)
        End Function

        ''' <summary>The data row behind a grid row.</summary>
        Public Function CogeRegistro(ByVal fila As DataGridViewRow) As DataRow
            Return FilaDe(fila)
        End Function

        ''' <summary>The data rows of the selected grid rows (the current one when none is selected).</summary>
        Public Function CogeListaRegistrosSeleccionados(ByVal grid As DataGridView) As List(Of DataRow)
            Return FilasSeleccionadas(grid).Select(Function(f) FilaDe(f)).Where(Function(r) r IsNot Nothing).ToList()
        End Function

        ''' <summary>A table with the selected rows of the grid.</summary>
        Public Function CogeDataTableRegistrosSeleccionados(ByVal grid As DataGridView) As DataTable
            Dim filas As List(Of DataRow) = CogeListaRegistrosSeleccionados(grid)
            Dim origen As DataTable = If(filas.Count > 0, filas(0).Table, TryCast(grid.DataSource, DataTable))
            Dim resultado As DataTable = If(origen Is Nothing, New DataTable, origen.Clone())
            For Each fila As DataRow In filas
                resultado.ImportRow(fila)
            Next
            Return resultado
        End Function

        ''' <summary>The data rows whose check box column is ticked.</summary>
        Public Function CogeListaRegistrosMarcados(ByVal grid As DataGridView, ByVal columna As String) As List(Of DataRow)
            Dim marcada = Function(v As Object) Not Datos.IsNullOrNothing(v) AndAlso {"true", "1", "-1", "sí", "si"}.Contains(Convert.ToString(v).Trim().ToLowerInvariant())
            Return grid.Rows.Cast(Of DataGridViewRow)().Where(Function(f) Not f.IsNewRow AndAlso marcada(f.Cells(columna).Value)).Select(Function(f) FilaDe(f)).Where(Function(r) r IsNot Nothing).ToList()
        End Function

        ''' <summary>Sets a column of the selected rows.</summary>
        Public Sub ActualizaValorRegistrosSeleccionados(ByVal grid As DataGridView, ByVal columna As String, ByVal valor As Object)
            For Each fila As DataRow In CogeListaRegistrosSeleccionados(grid)
                fila(columna) = If(valor, DBNull.Value)
            Next
        End Sub

        ''' <summary>Gives the table a column for each grid column bound to one it lacks.</summary>
        Public Sub FormateaDataTable(ByVal tabla As DataTable, ByVal grid As DataGridView)
            If tabla Is Nothing OrElse grid Is Nothing Then Return
            For Each columna As DataGridViewColumn In grid.Columns
                If Not String.IsNullOrEmpty(columna.DataPropertyName) AndAlso Not tabla.Columns.Contains(columna.DataPropertyName) Then
                    tabla.Columns.Add(columna.DataPropertyName, If(columna.ValueType, GetType(Object)))
                End If
            Next
        End Sub

        ''' <summary>The values of a column, joined by the separator: of the selected rows, or of all rows.</summary>
        Public Function CreaListaEnteros(ByVal grid As DataGridView, ByVal columna As String, ByVal separador As String, Optional ByVal sinRepetidos As Boolean = False, Optional ByVal forma As FormaSeleccion = FormaSeleccion.Seleccionados) As String
            Dim filas As IEnumerable(Of DataGridViewRow) = If(forma = FormaSeleccion.Todos, grid.Rows.Cast(Of DataGridViewRow)().Where(Function(f) Not f.IsNewRow), FilasSeleccionadas(grid))
            Return UneValores(filas.Select(Function(f) ValorCelda(f, columna)), separador, sinRepetidos)
        End Function

        ''' <summary>The values of the visible rows of a grid, joined by the separator.</summary>
        Public Function CreaListaEnterosVisibles(ByVal grid As DataGridView, ByVal columna As String, ByVal separador As String) As String
            Return UneValores(grid.Rows.Cast(Of DataGridViewRow)().Where(Function(f) f.Visible AndAlso Not f.IsNewRow).Select(Function(f) ValorCelda(f, columna)), separador, False)
        End Function

        ''' <summary>The values of the selected (or all) items of a list, joined by the separator.</summary>
        Public Function CreaListaEnteros(ByVal lista As ListBox, ByVal separador As String, Optional ByVal soloSeleccionados As Boolean = True, Optional ByVal sinRepetidos As Boolean = False) As String
            Dim elementos As IEnumerable = If(soloSeleccionados, CType(lista.SelectedItems, IEnumerable), lista.Items)
            Return UneValores(elementos.Cast(Of Object)().Select(Function(e) ValorElemento(lista, e)), separador, sinRepetidos)
        End Function

        Private Function UneValores(ByVal valores As IEnumerable(Of Object), ByVal separador As String, ByVal sinRepetidos As Boolean) As String
            Dim textos As IEnumerable(Of String) = valores.Where(Function(v) Not Datos.IsNullOrNothing(v)).Select(Function(v) Convert.ToString(v))
            If sinRepetidos Then textos = textos.Distinct()
            Return String.Join(separador, textos)
        End Function

        ''' <summary>The value of a list item: its ValueMember column, its Valor, or itself.</summary>
        Private Function ValorElemento(ByVal lista As ListControl, ByVal elemento As Object) As Object
            If TypeOf elemento Is DataRowView AndAlso lista.ValueMember <> String.Empty Then Return CType(elemento, DataRowView)(lista.ValueMember)
            Dim propiedad As Reflection.PropertyInfo = elemento.GetType().GetProperty("Valor")
            Return If(propiedad Is Nothing, elemento, propiedad.GetValue(elemento, Nothing))
        End Function

        ''' <summary>Removes the current record of the grid from its table.</summary>
        <Extension()>
        Public Sub EliminarRegistro(ByVal grid As DataGridView)
            Dim fila As DataRow = CogeRegistroActual(grid)
            If fila IsNot Nothing Then
                fila.Delete()
            ElseIf grid.CurrentRow IsNot Nothing AndAlso Not grid.CurrentRow.IsNewRow AndAlso grid.DataSource Is Nothing Then
                grid.Rows.Remove(grid.CurrentRow)
            End If
        End Sub

        ''' <summary>Removes the selected records of the grid from its table.</summary>
        Public Sub EliminaListaRegistrosSeleccionados(ByVal grid As DataGridView)
            For Each fila As DataRow In CogeListaRegistrosSeleccionados(grid)
                fila.Delete()
            Next
        End Sub

        ''' <summary>Makes current the row whose column holds the value.</summary>
        Public Sub SeleccionaRegistro(ByVal grid As DataGridView, ByVal columna As String, ByVal valor As Object)
            For Each fila As DataGridViewRow In grid.Rows
                If Not fila.IsNewRow AndAlso String.Equals(Convert.ToString(ValorCelda(fila, columna)), Convert.ToString(valor)) Then
                    Dim celda As DataGridViewCell = fila.Cells.Cast(Of DataGridViewCell)().FirstOrDefault(Function(c) c.Visible)
                    If celda IsNot Nothing Then grid.CurrentCell = celda
                    fila.Selected = True
                    Return
                End If
            Next
        End Sub

        ''' <summary>Swaps the order value (column) of the current row with that of the previous one.</summary>
        <Extension()>
        Public Sub SubirRegistro(ByVal grid As DataGridView, ByVal columna As String, ByVal direccion As ComponentModel.ListSortDirection)
            MueveRegistro(grid, columna, direccion, -1)
        End Sub

        ''' <summary>Swaps the order value (column) of the current row with that of the next one.</summary>
        <Extension()>
        Public Sub BajarRegistro(ByVal grid As DataGridView, ByVal columna As String, ByVal direccion As ComponentModel.ListSortDirection)
            MueveRegistro(grid, columna, direccion, 1)
        End Sub

        Private Sub MueveRegistro(ByVal grid As DataGridView, ByVal columna As String, ByVal direccion As ComponentModel.ListSortDirection, ByVal paso As Integer)
            If grid.CurrentRow Is Nothing Then Return
            Dim actual As Integer = grid.CurrentRow.Index, otra As Integer = actual + paso
            If otra < 0 OrElse otra >= grid.Rows.Count OrElse grid.Rows(otra).IsNewRow Then Return
            Dim celda As Integer = grid.CurrentCell.ColumnIndex
            Dim columnaGrid As DataGridViewColumn = grid.Columns(columna)
            Dim a As DataGridViewCell = grid.Rows(actual).Cells(columnaGrid.Index), b As DataGridViewCell = grid.Rows(otra).Cells(columnaGrid.Index)
            Dim valor As Object = a.Value
            a.Value = b.Value
            b.Value = valor
            grid.EndEdit()
            grid.Sort(columnaGrid, direccion)
            For Each fila As DataGridViewRow In grid.Rows
                If Object.Equals(fila.Cells(columnaGrid.Index).Value, valor) Then grid.CurrentCell = fila.Cells(celda) : Exit For
            Next
        End Sub

        ''' <summary>Paints the text or the background of a row (with the font style given).</summary>
        Public Sub PintarFilaGrid(ByVal fila As DataGridViewRow, ByVal color As Color, Optional ByVal tipo As TipoColor = TipoColor.TextoLetra, Optional ByVal estilo As FontStyle? = Nothing)
            If fila Is Nothing Then Return
            If tipo = TipoColor.Fondo Then
                fila.DefaultCellStyle.BackColor = color
            Else
                fila.DefaultCellStyle.ForeColor = color
            End If
            If estilo.HasValue AndAlso fila.DataGridView IsNot Nothing Then fila.DefaultCellStyle.Font = New Font(fila.DataGridView.Font, estilo.Value)
        End Sub

        ''' <summary>Paints the text or the background of the cells of a row between two columns.</summary>
        Public Sub PintarFilaGrid(ByVal fila As DataGridViewRow, ByVal columnaInicio As Integer, ByVal columnaFin As Integer, ByVal color As Color, Optional ByVal tipo As TipoColor = TipoColor.TextoLetra)
            For i As Integer = columnaInicio To columnaFin
                If tipo = TipoColor.Fondo Then fila.Cells(i).Style.BackColor = color Else fila.Cells(i).Style.ForeColor = color
            Next
        End Sub

        ''' <summary>Expands or collapses the groups of a grid whose rows carry their level in a column:
        ''' with todos, every group; else the group of the current row.</summary>
        Public Sub AlternarExpansionFilas(ByVal grid As DataGridView, ByVal columnaNivel As Integer, Optional ByVal todos As Boolean = False, Optional ByVal expansion As ExpansionFilas = ExpansionFilas.Expandir)
            Dim filas As List(Of DataGridViewRow) = grid.Rows.Cast(Of DataGridViewRow)().Where(Function(f) Not f.IsNewRow).ToList()
            If filas.Count = 0 Then Return
            Dim nivel = Function(f As DataGridViewRow) CInt(Datos.IsNullOrNothing(f.Cells(columnaNivel).Value, 0))
            grid.CurrentCell = Nothing
            If todos Then
                Dim minimo As Integer = filas.Min(nivel)
                For Each fila As DataGridViewRow In filas
                    fila.Visible = expansion = ExpansionFilas.Expandir OrElse nivel(fila) = minimo
                Next
                Return
            End If
            Dim actual As Integer = If(grid.SelectedRows.Count > 0, grid.SelectedRows(0).Index, -1)
            If actual < 0 Then Return
            Dim nivelActual As Integer = nivel(filas(actual))
            Dim siguientes = filas.Skip(actual + 1).TakeWhile(Function(f) nivel(f) > nivelActual).ToList()
            If siguientes.Count = 0 Then Return
            Dim mostrar As Boolean = Not siguientes(0).Visible
            For Each fila As DataGridViewRow In siguientes
                fila.Visible = mostrar AndAlso (nivel(fila) = nivel(siguientes(0)) OrElse Not mostrar)
            Next
        End Sub

        ''' <summary>Runs the procedure again for the ids given and refreshes those rows of the grid's table
        ''' (adding the new ones, removing those no longer returned).</summary>
        Public Sub ActualizaGridVariosRegistros(ByVal grid As DataGridView, ByVal procedimiento As String, ByVal nombreIdRegistro As String, ByVal parametro As String, ByVal cadenaIds As String)
            ActualizaGridVariosRegistros(grid, nombreIdRegistro, Datos.Select(procedimiento, parametro, cadenaIds), Datos.CogeListaValores(cadenaIds, ","c))
        End Sub

        ''' <summary>Puts the rows given into the grid's table: those it has are refreshed, the rest added.</summary>
        Public Sub ActualizaGridVariosRegistros(ByVal grid As DataGridView, ByVal nombreIdRegistro As String, ByVal registros As DataTable)
            ActualizaGridVariosRegistros(grid, nombreIdRegistro, registros, Nothing)
        End Sub

        Private Sub ActualizaGridVariosRegistros(ByVal grid As DataGridView, ByVal nombreIdRegistro As String, ByVal registros As DataTable, ByVal idsPedidos As List(Of String))
            Dim tabla As DataTable = TryCast(grid.DataSource, DataTable)
            If tabla Is Nothing Then
                CargaGrid(registros, grid)
                Return
            End If
            For Each nuevo As DataRow In registros.Rows
                Dim existente As DataRow = Datos.CompruebaValorRegistro(tabla, nombreIdRegistro, nuevo(nombreIdRegistro))
                If existente Is Nothing Then existente = tabla.Rows.Add()
                For Each columna As DataColumn In registros.Columns
                    If tabla.Columns.Contains(columna.ColumnName) AndAlso Not tabla.Columns(columna.ColumnName).ReadOnly Then existente(columna.ColumnName) = nuevo(columna)
                Next
            Next
            If idsPedidos IsNot Nothing Then
                For Each id As String In idsPedidos
                    If Datos.CompruebaValorRegistro(registros, nombreIdRegistro, id) Is Nothing Then
                        Dim sobrante As DataRow = Datos.CompruebaValorRegistro(tabla, nombreIdRegistro, id)
                        If sobrante IsNot Nothing Then tabla.Rows.Remove(sobrante)
                    End If
                Next
            End If
            tabla.AcceptChanges()
        End Sub

        ''' <summary>A column whose text wraps over several lines, the rows growing to show it.</summary>
        Public Sub EstablecerColumnaLineaMultiple(ByVal grid As DataGridView, ByVal columna As DataGridViewColumn)
            columna.DefaultCellStyle.WrapMode = DataGridViewTriState.True
            grid.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        End Sub

        ''' <summary>Sizes the columns of a grid to their content, and sets how they sort.</summary>
        Public Sub FormatoRapidoGrid(ByVal grid As DataGridView, ByVal modoTamano As DataGridViewAutoSizeColumnsMode, Optional ByVal ordenacion As DataGridViewColumnSortMode = DataGridViewColumnSortMode.Automatic)
            For Each columna As DataGridViewColumn In grid.Columns
                columna.SortMode = ordenacion
            Next
            grid.AutoResizeColumns(CType(modoTamano, DataGridViewAutoSizeColumnsMode))
        End Sub

        ''' <summary>Checks every cell of a grid column against an expression; a mandatory empty cell or a
        ''' failing one is marked with the message; one that only fails the suggested expression is
        ''' coloured.</summary>
        Public Function ValidacionGrid(ByVal columna As DataGridViewColumn, ByVal obligatorio As Boolean, ByVal expresion As String, Optional ByVal mensaje As String = "El valor no es válido", Optional ByVal expresionSugerencia As String = Nothing, Optional ByVal colorSugerencia As Color? = Nothing) As ResultadoValidacionGrid
            Dim resultado As ResultadoValidacionGrid = ResultadoValidacionGrid.OK
            For Each fila As DataGridViewRow In columna.DataGridView.Rows
                If fila.IsNewRow Then Continue For
                Dim celda As DataGridViewCell = fila.Cells(columna.Index)
                Dim texto As String = Datos.CogeTextoSinNulos(celda.Value)
                celda.ErrorText = String.Empty
                celda.Style.BackColor = Color.Empty
                If texto = String.Empty Then
                    If obligatorio Then celda.ErrorText = mensaje : resultado = ResultadoValidacionGrid.ValidacionReal
                ElseIf Not Datos.RegExp.ValidarExpresion(texto, expresion) Then
                    celda.ErrorText = mensaje
                    If colorSugerencia.HasValue AndAlso expresionSugerencia Is Nothing Then celda.Style.BackColor = colorSugerencia.Value
                    resultado = ResultadoValidacionGrid.ValidacionReal
                ElseIf expresionSugerencia IsNot Nothing AndAlso Not Datos.RegExp.ValidarExpresion(texto, expresionSugerencia) Then
                    If colorSugerencia.HasValue Then celda.Style.BackColor = colorSugerencia.Value
                    If resultado = ResultadoValidacionGrid.OK Then resultado = ResultadoValidacionGrid.ValidacionSugerencia
                End If
            Next
            Return resultado
        End Function

        ''' <summary>The same check, marking failing cells with a colour instead of a message.</summary>
        Public Function ValidacionGrid(ByVal columna As DataGridViewColumn, ByVal obligatorio As Boolean, ByVal expresion As String, ByVal color As Color) As ResultadoValidacionGrid
            Return ValidacionGrid(columna, obligatorio, expresion, "El valor no es válido", Nothing, color)
        End Function

        ''' <summary>Fills a combo with a table.</summary>
        Public Sub CargaCombo(ByVal combo As Object, ByVal tabla As DataTable, Optional ByVal miembroMostrar As String = Nothing, Optional ByVal miembroValor As String = Nothing)
            Dim lista As ComboBox = ComboDe(combo)
            ' Without members given, a framework combo shows and gives its own.
            Dim propio As ComboBoxI = TryCast(lista, ComboBoxI)
            If propio IsNot Nothing AndAlso miembroMostrar Is Nothing AndAlso Not String.IsNullOrEmpty(propio.MiembroMostrar) Then miembroMostrar = propio.MiembroMostrar
            If propio IsNot Nothing AndAlso miembroValor Is Nothing AndAlso Not String.IsNullOrEmpty(propio.MiembroValor) Then miembroValor = propio.MiembroValor
            If miembroMostrar IsNot Nothing Then lista.DisplayMember = miembroMostrar
            If miembroValor IsNot Nothing Then lista.ValueMember = miembroValor
            ' A procedure's result has the columns its callers name, even with no rows.
            For Each miembro As String In {miembroMostrar, miembroValor}
                If tabla IsNot Nothing AndAlso Not String.IsNullOrEmpty(miembro) AndAlso Not tabla.Columns.Contains(miembro) Then tabla.Columns.Add(miembro)
            Next
            lista.DataSource = tabla
        End Sub

        ''' <summary>Fills a combo from a procedure: then, optionally, whether to add an unassigned first item
        ''' and whether to leave no item selected, and the parameters (a GestorParametros or name/value pairs).</summary>
        Public Function CargaCombo(ByVal combo As Object, ByVal procedimiento As String, ByVal miembroMostrar As String, ByVal miembroValor As String, ByVal ParamArray resto() As Object) As DataTable
            Dim opciones As List(Of Boolean) = resto.TakeWhile(Function(o) TypeOf o Is Boolean).Select(Function(o) CBool(o)).ToList()
            Dim parametros() As Object = resto.Skip(opciones.Count).ToArray()
            Dim tabla As DataTable = Datos.Select(procedimiento, parametros)
            CargaCombo(combo, tabla, miembroMostrar, miembroValor)
            If opciones.Count > 0 AndAlso opciones(0) Then AñadeElementoSinAsignar(combo)
            If opciones.Count > 1 AndAlso opciones(1) Then ComboDe(combo).SelectedIndex = -1
            Return tabla
        End Function

        ''' <summary>Puts a first item with no value ("Sin asignar", or the text given) in a combo filled from a table.</summary>
        Public Sub AñadeElementoSinAsignar(ByVal combo As Object, Optional ByVal texto As String = "Sin asignar")
            Dim lista As ComboBox = ComboDe(combo)
            Dim tabla As DataTable = TryCast(lista.DataSource, DataTable)
            If tabla Is Nothing Then
                lista.Items.Insert(0, texto)
                Return
            End If
            Dim fila As DataRow = tabla.NewRow()
            If lista.DisplayMember <> String.Empty AndAlso tabla.Columns.Contains(lista.DisplayMember) Then fila(lista.DisplayMember) = texto
            tabla.Rows.InsertAt(fila, 0)
            lista.SelectedIndex = 0
        End Sub

        ''' <summary>Gives the form the icon named by its Tag, and each tool strip item and button without
        ''' an image the one named by its own Tag.</summary>
        Public Sub CargaIconos(ByVal formulario As Form, Optional ByVal incluirBotones As Boolean = True)
            If TypeOf formulario.Tag Is String AndAlso CStr(formulario.Tag) <> String.Empty Then
                Dim imagen As Bitmap = TryCast(GLOBAL_ResourceManager.GetObject(CStr(formulario.Tag)), Bitmap)
                If imagen IsNot Nothing Then formulario.Icon = ConvierteBitmapAIcono(imagen)
            End If
            If incluirBotones Then CargaIconosControles(formulario.Controls)
        End Sub

        Private Sub CargaIconosControles(ByVal controles As Control.ControlCollection)
            For Each control As Control In controles
                If TypeOf control Is ToolStrip Then
                    For Each elemento As ToolStripItem In CType(control, ToolStrip).Items
                        If elemento.Image Is Nothing AndAlso TypeOf elemento.Tag Is String AndAlso CStr(elemento.Tag) <> String.Empty Then elemento.Image = TryCast(GLOBAL_ResourceManager.GetObject(CStr(elemento.Tag)), Image)
                    Next
                ElseIf TypeOf control Is ButtonBase AndAlso CType(control, ButtonBase).Image Is Nothing AndAlso TypeOf control.Tag Is String AndAlso CStr(control.Tag) <> String.Empty Then
                    CType(control, ButtonBase).Image = TryCast(GLOBAL_ResourceManager.GetObject(CStr(control.Tag)), Image)
                End If
                CargaIconosControles(control.Controls)
            Next
        End Sub

        Public Function ConvierteBitmapAIcono(ByVal imagen As Bitmap) As Icon
            If imagen Is Nothing Then Return Nothing
            Return Icon.FromHandle(imagen.GetHicon())
        End Function

        ''' <summary>Makes the type named clase of the assembly at ruta (the one already loaded when it is)
        ''' with the arguments given to its constructor, and gives it and its type back.</summary>
        Public Sub InstanciarObjetoSinReferencia(ByRef objeto As Object, ByRef tipo As Type, ByVal ruta As String, ByVal clase As String, Optional ByVal argumentos As Object() = Nothing)
            Dim nombre As String = IO.Path.GetFileNameWithoutExtension(WindowsAPI.RutaLocal(ruta))
            Dim ensamblado As Reflection.Assembly = AppDomain.CurrentDomain.GetAssemblies().FirstOrDefault(Function(a) String.Equals(a.GetName().Name, nombre, StringComparison.OrdinalIgnoreCase))
            If ensamblado Is Nothing Then ensamblado = Reflection.Assembly.LoadFrom(WindowsAPI.RutaLocal(ruta))
            WindowsAPI.CogerObjetosParaInvocacion(ensamblado, objeto, tipo, clase, argumentos)
        End Sub

        ''' <summary>Removes a tool bar from the screen, whatever buttons it still has.</summary>
        Public Sub EliminaBarra(ByVal barra As ToolStrip)
            barra.Visible = False
        End Sub

        ''' <summary>Shows a form inside a group box (called on the group box).</summary>
        <Extension()>
        Public Sub AcoplarFormularioAControl(ByVal contenedor As GroupBox, ByVal formulario As Form)
            AcoplarFormularioAControl(CType(contenedor, Control), formulario)
        End Sub

        ''' <summary>Shows a form inside a control, filling it.</summary>
        Public Sub AcoplarFormularioAControl(ByVal contenedor As Control, ByVal formulario As Form, Optional ByVal mostrar As Boolean = True, Optional ByVal conBorde As Boolean = False)
            formulario.TopLevel = False
            If Not conBorde Then formulario.FormBorderStyle = FormBorderStyle.None
            formulario.Dock = DockStyle.Fill
            contenedor.Controls.Add(formulario)
            If mostrar Then formulario.Show()
        End Sub

        ''' <summary>Takes a form out of the control it was shown in.</summary>
        Public Sub DesacoplarFormularioDeControl(ByVal contenedor As Control, ByVal formulario As Form)
            contenedor.Controls.Remove(formulario)
        End Sub

        ''' <summary>Places the grid below the filters when they show, or in their place when not.</summary>
        Public Sub VisibilidadFiltros(ByVal filtros As Control, ByVal grid As Control, ByVal boton As Object)
            Dim fondo As Integer = grid.Bottom
            grid.Top = If(filtros.Visible, filtros.Bottom + 3, filtros.Top)
            grid.Height = Math.Max(0, fondo - grid.Top)
            If TypeOf boton Is ToolStripButton Then CType(boton, ToolStripButton).Checked = filtros.Visible
        End Sub

        ''' <summary>Makes a button flash (called on the button).</summary>
        <Extension()>
        Public Sub LlamaAtencion(ByVal boton As Button, ByVal intervalo As Integer, ByVal pasos As Integer, ByVal color As Color, ByVal veces As Integer)
            LlamaAtencion(CType(boton, Control), intervalo, pasos, color, veces)
        End Sub

        ''' <summary>Makes a control flash its background a number of times to draw attention to it.</summary>
        Public Sub LlamaAtencion(ByVal control As Control, ByVal intervalo As Integer, ByVal pasos As Integer, ByVal color As Color, ByVal veces As Integer)
            Dim original As Color = control.BackColor
            Dim cambios As Integer = 0
            Dim temporizador As New Timer With {.Interval = Math.Max(1, intervalo)}
            AddHandler temporizador.Tick, Sub()
                                              cambios += 1
                                              control.BackColor = If(cambios Mod 2 = 1, color, original)
                                              If cambios >= veces * 2 Then temporizador.Stop() : temporizador.Dispose() : control.BackColor = original
                                          End Sub
            temporizador.Start()
        End Sub

        ''' <summary>Prepares a list form: icons, and the filters shown.</summary>
        Public Sub InicializaFormulario(ByVal formulario As Form, Optional ByVal version As Object = Nothing)
            CargaIconos(formulario)
        End Sub

        ''' <summary>Applies the application's colours to a form (the form's own, when none is set).</summary>
        Public Sub AplicaEstilosPersonalizados(ByVal formulario As Form)
            CargaIconos(formulario)
        End Sub

        ''' <summary>Adds to the origin table the columns of the destination it lacks, with their types, and copies
        ''' into each origin row the values of the destination row whose key (claveDestino) equals its own (claveOrigen),
        ''' as the markers module merges its marks into the list's rows.</summary>
        Public Sub UnirColumnasTablasManteniendoTipos(ByVal origen As DataTable, ByVal destino As DataTable, ByVal claveOrigen As String, ByVal claveDestino As String)
            For Each columna As DataColumn In destino.Columns
                If Not origen.Columns.Contains(columna.ColumnName) Then origen.Columns.Add(columna.ColumnName, columna.DataType)
            Next
            For Each fila As DataRow In origen.Rows
                If fila.RowState = DataRowState.Deleted Then Continue For
                Dim par As DataRow = Datos.CompruebaValorRegistro(destino, claveDestino, fila(claveOrigen))
                If par Is Nothing Then Continue For
                For Each columna As DataColumn In destino.Columns
                    If Not origen.Columns(columna.ColumnName).ReadOnly Then fila(columna.ColumnName) = par(columna)
                Next
            Next
        End Sub

        ''' <summary>Shows a grid's legend only while the grid has rows.</summary>
        Public Sub VisibilidadLeyenda(ByVal leyenda As Control, ByVal grid As DataGridView)
            leyenda.Visible = grid.Rows.Count > 0
        End Sub

        ''' <summary>Makes General's list of types (TiposForm, loaded from General.dll) for one definition of types,
        ''' over the procedures given, to pick a type with a finder.</summary>
        Public Sub InstanciarTiposFormSinReferencia(ByRef formulario As Object, ByRef tipo As Type, ByVal soloLectura As Boolean, ByVal idTipoDefinicion As Integer,
                                                    ByVal procDelete As String, ByVal procInsert As String, ByVal procSelect As String, ByVal procUpdate As String,
                                                    ByVal titulo As String, ByVal icono As Object)
            InstanciarObjetoSinReferencia(formulario, tipo, GLOBAL_Ruta & "\General.dll", "TiposForm")
            formulario.IdTipoDefinicion = idTipoDefinicion
            formulario.SoloLectura = soloLectura
            formulario.ProcDelete = procDelete
            formulario.ProcInsert = procInsert
            formulario.ProcSelect = procSelect
            formulario.ProcUpdate = procUpdate
            formulario.Text = titulo
            formulario.Tag = icono
        End Sub

        Public Sub SuspendDrawing(ByVal control As Control)
            control.SuspendLayout()
        End Sub

        Public Sub ResumeDrawing(ByVal control As Control)
            control.ResumeLayout(True)
            control.Refresh()
        End Sub
    End Module
End Namespace
