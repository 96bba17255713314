' Adds a "punteo" feature to a search screen: a toolbar, a menu of mark categories, and two
' editable grid columns whose values are saved to the database. The constructor hooks the screen's
' Shown event and its query thread's FinBusqueda event. Shown builds the category menu, and
' picking a category sets IdPunteoActivo, which every later step reads. MostrarColumnas merges
' that category's marks into the grid's source table and inserts the combo and observation
' columns, while OcultarColumnas undoes this and is run before each merge. Edits pass through
' grid_CellEndEdit or MarcarLineasSeleccionadas into myDataTablePunteos, GuardarDatos saves that
' table, and PintaGrid colours the observation cells by value.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Declaraciones

Public Class ModuloPunteos
    ''' <summary>
    ''' Screen this class extends; its grid, menu, toolbar container, record id column name and
    ''' query thread are all reached through it.
    ''' </summary>
    Private WithEvents myFormBusqueda As Recursos.Comun.ControlUX.GalvaraFormBusqueda
    ''' <summary>
    ''' Last filter string returned by Filtrar, handed back to the dialog the next time it opens.
    ''' </summary>
    Private CadenaValoresFiltro As String
    ''' <summary>
    ''' IdMarcador of the category checked in the menu. A value of 0 means none, which turns
    ''' PintaGrid and the post-search refresh into no-ops.
    ''' </summary>
    Private IdPunteoActivo As Integer
    ''' <summary>
    ''' Marks of the active category, with every column renamed to end in "Punteo". Edits are staged
    ''' here and saved by GuardarDatos, and OcultarColumnas uses these column names to strip the
    ''' merged columns from the source table.
    ''' </summary>
    Private myDataTablePunteos As DataTable

    Property IdTipoPropietario As Integer
    ''' <summary>
    ''' Defaults to 1, and is sent with IdTipoPropietario to the category query and to each dialog
    ''' this class opens.
    ''' </summary>
    Property IdTipoMarcador As Integer = 1

    ''' <summary>
    ''' The toolbar is added at once, but the category menu is built only when the screen is shown.
    ''' </summary>
    Public Sub New(ByRef form As Recursos.Comun.ControlUX.GalvaraFormBusqueda,
                   ByVal iIdTipoPropietario As Integer)
        Me.myFormBusqueda = form
        Me.IdTipoPropietario = iIdTipoPropietario

        Me.AgregaBarraModulo()

        ' The cast reaches the Shown event of the Form base type.
        AddHandler CType(myFormBusqueda, Form).Shown, AddressOf myFormBusqueda_Shown
        ' Each new search merges the active category's marks into its results.
        AddHandler myFormBusqueda.myThreadConsulta.FinBusqueda, AddressOf ThreadConsulta_FinBusqueda
    End Sub

    Private Sub AgregaBarraModulo()
        ' Screens without a ToolStripContainer get no toolbar, but the menu and grid parts don't
        ' depend on it.
        If myFormBusqueda.ToolStripContainer Is Nothing Then Exit Sub

        Dim ToolStripPunteos As ToolStripPanel
        Dim toolstrip As ToolStrip
        Dim btnTiposPunteos, btnAsignarPunteo, btnFiltrar As ToolStripButton

        ToolStripPunteos = myFormBusqueda.ToolStripContainer.TopToolStripPanel

        toolstrip = New ToolStrip()
        With toolstrip
            .Text = "Punteos"
            .BackgroundImageLayout = ImageLayout.Stretch
            .Dock = DockStyle.Right
            .GripStyle = ToolStripGripStyle.Hidden
            .Name = "uxToolStripPunteos"
            .RenderMode = ToolStripRenderMode.Professional
            .Size = New Size(27, 27)
        End With

        btnTiposPunteos = New ToolStripButton()
        With btnTiposPunteos
            ' Text is not displayed because DisplayStyle is Image only, so it holds a name rather
            ' than a caption. The same applies to the other two buttons.
            .Text = "MarcaAzul16"
            .ToolTipText = "Tipos de punteos"
            .TextImageRelation = TextImageRelation.ImageAboveText
            .AutoSize = False
            .AutoToolTip = False
            .DisplayStyle = ToolStripItemDisplayStyle.Image
            ' Tag keeps the same handler that Click gets, and nothing in this class reads it.
            .Tag = New EventHandler(AddressOf TiposPunteos)
            .Size = New Size(24, 24)
            .Name = "uxToolStripButtonTiposPunteos"
            AddHandler .Click, AddressOf TiposPunteos
        End With

        btnAsignarPunteo = New ToolStripButton()
        With btnAsignarPunteo
            .Text = "CheckAzul16"
            .ToolTipText = "Asignar punteo"
            .TextImageRelation = TextImageRelation.ImageAboveText
            .AutoSize = False
            .AutoToolTip = False
            .DisplayStyle = ToolStripItemDisplayStyle.Image
            .Tag = New EventHandler(AddressOf AsignarPunteo)
            .Size = New Size(24, 24)
            .Name = "uxToolStripButtonAsignarPunteo"
            AddHandler .Click, AddressOf AsignarPunteo
        End With

        btnFiltrar = New ToolStripButton
        With btnFiltrar
            .Text = "CheckBoxesAzul16"
            .ToolTipText = "Filtrar"
            .TextImageRelation = TextImageRelation.ImageAboveText
            .AutoSize = False
            .AutoToolTip = False
            .DisplayStyle = ToolStripItemDisplayStyle.Image
            .Tag = New EventHandler(AddressOf Filtrar)
            .Size = New Size(24, 24)
            .Name = "uxToolStripButtonFiltrar"
            AddHandler .Click, AddressOf Filtrar
        End With

        With toolstrip.Items
            .AddRange({btnTiposPunteos, btnAsignarPunteo, btnFiltrar})
        End With

        ToolStripPunteos.Controls.Add(toolstrip)
    End Sub


    Private Sub CrearMenuDinamico()
        Dim GestorParametros As New Comun.Datos.GestorParametros
        Dim menuSeleccionPunteos As ToolStripMenuItem, menuVerPunteos As ToolStripMenuItem
        Dim menuPadre As ToolStripMenuItem
        Dim dt As DataTable
        Dim drow As DataRow

        Try
            ' A screen whose MenuStrip has no "Punteos" item gets no category menu, and the method
            ' returns quietly.
            menuPadre = myFormBusqueda.MenuStrip.Items("Punteos")

            If menuPadre Is Nothing Then Exit Sub

            ' On later calls the submenu is reused, and its items are cleared and rebuilt so it
            ' reflects categories changed in MarcadoresForm, since TiposPunteos calls this again
            ' when that form closes.
            menuSeleccionPunteos = menuPadre.DropDownItems("Mostrar punteo")
            If menuSeleccionPunteos Is Nothing Then
                menuSeleccionPunteos = menuPadre.DropDownItems.Add("Mostrar punteo")
                menuSeleccionPunteos.Name = "Mostrar punteo"
                menuSeleccionPunteos.Image = CType(GLOBAL_ResourceManager.GetObject("Derecha16"), Image)
            Else
                menuSeleccionPunteos.DropDownItems.Clear()
            End If

            GestorParametros.Add("@IdTipoMarcador", IdTipoMarcador)
            GestorParametros.Add("@IdTipoPropietario", IdTipoPropietario)

            ' Returns one row per category of this marker and owner type; Nombre becomes the
            ' caption and IdMarcador goes in Tag.
            dt = Comun.Datos.Select("up_mc_Marcador_Select", GestorParametros)

            If Not dt Is Nothing Then
                For Each drow In dt.Rows
                    menuVerPunteos = menuSeleccionPunteos.DropDownItems.Add(CStr(drow("Nombre")))
                    menuVerPunteos.Tag = drow("IdMarcador")
                    menuVerPunteos.CheckOnClick = True

                    ' Checked is set before the handler is attached, so rebuilding the menu
                    ' re-checks the active category without re-running the column merge.
                    If CInt(drow("IdMarcador")) = IdPunteoActivo Then
                        menuVerPunteos.Checked = True
                    End If

                    AddHandler menuVerPunteos.CheckedChanged, AddressOf MenuSeleccionPunteo_CheckedChanged
                Next
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, myFormBusqueda)
        End Try
    End Sub

    Private Sub TiposPunteos(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Opens as a non-modal MDI child, so this method returns at once.
        Dim frm As New MarcadoresForm
        frm.IdTipoMarcador = Me.IdTipoMarcador
        frm.IdTipoPropietario = Me.IdTipoPropietario
        frm.MdiParent = GLOBAL_FormularioPrincipalInstancia
        frm.Show()

        ' Rebuilds the category menu when the editor closes, reusing the Shown handler.
        AddHandler CType(frm, Form).FormClosed, AddressOf myFormBusqueda_Shown
    End Sub


    Private Sub AsignarPunteo(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dt As DataTable
        Dim frm As New MarcadoresAsignacionForm

        Try
            ' The selected grid rows are handed to the assignment form as a table.
            dt = Recursos.Comun.ControlUX.CogeDataTableRegistrosSeleccionados(myFormBusqueda.GridPrincipal)

            If dt Is Nothing OrElse dt.Rows.Count = 0 Then
                MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Avisos")
                Exit Sub
            End If

            frm.IdTipoMarcador = Me.IdTipoMarcador
            frm.IdTipoPropietario = Me.IdTipoPropietario
            frm.DataTablePropietarios = dt
            frm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            frm.Show()

        Catch ex As Exception
            ControlErrores.Log(ex, myFormBusqueda)
        End Try
    End Sub


    ''' <summary>
    ''' The dialog is modal. The filter string is passed in and read back, so the next opening
    ''' starts from the last filter; the screen's search keeps the records it names.
    ''' </summary>
    Public Sub Filtrar(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm As New MarcadoresFiltrosForm
        Try
            frm.IdTipoMarcador = Me.IdTipoMarcador
            frm.IdTipoPropietario = Me.IdTipoPropietario
            frm.CadenaValoresFiltro = CadenaValoresFiltro
            frm.ShowDialog()
            ' The value is read back whatever the dialog result, so whatever the dialog leaves in
            ' its property becomes the current filter.
            CadenaValoresFiltro = frm.CadenaValoresFiltro
            myFormBusqueda.InformacionPunteos.CadenaValoresFiltro = CadenaValoresFiltro
            frm.Dispose()
        Catch ex As Exception
            ControlErrores.Log(ex, myFormBusqueda)
        End Try
    End Sub

    Private Sub ThreadConsulta_FinBusqueda(ByVal sender As Object, ByVal e As System.EventArgs)

        ' A new search brings a fresh source table, so the merge is removed and redone only when a
        ' category is active.
        If IdPunteoActivo > 0 Then
            OcultarColumnas()
            MostrarColumnas()
        End If
    End Sub

    Private Sub myFormBusqueda_Shown(sender As Object, e As EventArgs)
        CrearMenuDinamico()
    End Sub


    Private Sub MenuSeleccionPunteo_CheckedChanged(sender As Object, e As EventArgs)
        Dim item As ToolStripMenuItem

        Try
            ' sender is the menu item that changed, and the implicit cast relies on Option Strict
            ' being off.
            item = sender

            If item.Checked Then
                ' Gives radio-style behaviour. Each sibling is unchecked with its handler
                ' detached, because otherwise its unchecked branch would set IdPunteoActivo to 0
                ' and strip the columns just chosen.
                For Each pItem As ToolStripMenuItem In CType(item.OwnerItem, ToolStripMenuItem).DropDownItems
                    If pItem IsNot item Then
                        RemoveHandler pItem.CheckedChanged, AddressOf MenuSeleccionPunteo_CheckedChanged
                        pItem.Checked = False
                        AddHandler pItem.CheckedChanged, AddressOf MenuSeleccionPunteo_CheckedChanged
                    End If
                Next

                ' Tag holds the IdMarcador stored when the menu was built, converted implicitly.
                IdPunteoActivo = item.Tag

                ' The previous category's columns must be removed first, because MostrarColumnas
                ' only adds; skipping this would leave duplicate grid columns and a second
                ' CellEndEdit handler.
                OcultarColumnas()
                MostrarColumnas()
            Else
                ' Unchecking the checked item leaves no active category, so only the removal runs.
                IdPunteoActivo = 0
                OcultarColumnas()
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, myFormBusqueda)
        End Try
    End Sub

    Public Sub MostrarColumnas()
        Dim grid As DataGridView
        Dim colComboBox As New DataGridViewComboBoxColumn()
        Dim colObservaciones As New DataGridViewTextBoxColumn()
        Dim dtTemp As DataTable
        Dim dtOrigen As DataTable
        Dim dRowNuevo As DataRow

        Try
            grid = myFormBusqueda.GridPrincipal
            dtOrigen = grid.DataSource

            ' An empty or missing source table has nothing to merge, so the columns are not added.
            If dtOrigen Is Nothing OrElse dtOrigen.Rows.Count = 0 Then Exit Sub

            'Obtiene el datatable con los valores posibles
            dtTemp = Datos.Select("up_mc_MarcadorValor_Select", "@IdMarcador", IdPunteoActivo)

            ' The "Sin Asignar" row leaves IdMarcadorValor null and sits at index 0. Choosing it
            ' puts DBNull in the cell, which grid_CellEndEdit treats as deleting the mark.
            dRowNuevo = dtTemp.NewRow()
            dRowNuevo("Nombre") = "Sin Asignar"

            dtTemp.Rows.InsertAt(dRowNuevo, 0)

            colComboBox.DisplayMember = "Nombre"
            colComboBox.ValueMember = "IdMarcadorValor"
            colComboBox.DataSource = dtTemp
            ' Binds to the merged column name produced by the suffix loop below.
            colComboBox.DataPropertyName = "IdMarcadorValorPunteo"
            colComboBox.Name = "uxColumnPunteo"
            colComboBox.HeaderText = "Punteo"
            colComboBox.ReadOnly = False
            colComboBox.Width = 100
            colComboBox.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            colComboBox.Resizable = DataGridViewTriState.True

            colObservaciones.DataPropertyName = "ObservacionesPunteo"
            colObservaciones.Name = "uxColumnObservacionPunteo"
            colObservaciones.HeaderText = "Observacion"
            colObservaciones.ReadOnly = False
            colObservaciones.Width = 100
            colObservaciones.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            colObservaciones.Resizable = DataGridViewTriState.True

            myDataTablePunteos = Datos.Select("up_mc_Marca_Select", "@IdMarcador", IdPunteoActivo)

            ' The columns are merged and inserted only when the category already has at least one
            ' mark; otherwise only PintaGrid runs.
            If myDataTablePunteos.Rows.Count > 0 Then
                For Each dcolumn As DataColumn In myDataTablePunteos.Columns
                    With dcolumn
                        ' For example, IdMarcadorValor becomes IdMarcadorValorPunteo, which
                        ' matches the combo's DataPropertyName and the names used by GuardarDatos
                        ' and the edit handlers. The suffix also keeps these columns apart from
                        ' the source table's own columns.
                        .ColumnName = .ColumnName & "Punteo"
                    End With
                Next

                ' Detached so that the merge and column inserts don't repaint once per column
                ' change; they are reattached after the inserts.
                RemoveHandler grid.Sorted, AddressOf grid_Changed
                RemoveHandler grid.ColumnAdded, AddressOf grid_Changed
                RemoveHandler grid.ColumnRemoved, AddressOf grid_Changed

                ' Joins the source rows to the marks on the screen's record id column against
                ' IdPropietarioPunteo.
                ControlUX.UnirColumnasTablasManteniendoTipos(dtOrigen,
                                                             myDataTablePunteos,
                                                             myFormBusqueda.NombreIdRegistro,
                                                             "IdPropietarioPunteo")

                ' On a read-only grid, each existing column is locked and then the grid is opened.
                ' This way only the two inserted columns, which have ReadOnly False, accept edits.
                If grid.ReadOnly Then
                    For Each col As DataGridViewColumn In grid.Columns
                        col.ReadOnly = True
                    Next
                    grid.ReadOnly = False
                End If

                grid.Columns.Insert(0, colComboBox)
                grid.Columns.Insert(1, colObservaciones)

                AddHandler grid.CellEndEdit, AddressOf grid_CellEndEdit
                AddHandler grid.Sorted, AddressOf grid_Changed
                AddHandler grid.ColumnAdded, AddressOf grid_Changed
                AddHandler grid.ColumnRemoved, AddressOf grid_Changed
            End If

            PintaGrid()

        Catch ex As Exception
            ControlErrores.Log(ex, myFormBusqueda)
        End Try

    End Sub

    Public Sub OcultarColumnas()
        Dim grid As DataGridView
        Dim dtOrigen As DataTable

        Try
            grid = myFormBusqueda.GridPrincipal

            ' Each removal is guarded, so the call does nothing to the grid when the columns were
            ' never inserted.
            If grid.Columns("uxColumnPunteo") IsNot Nothing Then grid.Columns.Remove("uxColumnPunteo")
            If grid.Columns("uxColumnObservacionPunteo") IsNot Nothing Then grid.Columns.Remove("uxColumnObservacionPunteo")

            dtOrigen = grid.DataSource

            ' Stays Nothing until MostrarColumnas first loads marks. Only source columns whose
            ' names match a suffixed mark column are dropped.
            If myDataTablePunteos IsNot Nothing Then
                For Each dcolumn As DataColumn In myDataTablePunteos.Columns
                    If Not dtOrigen.Columns(dcolumn.ColumnName) Is Nothing Then dtOrigen.Columns.Remove(dcolumn.ColumnName)
                Next
            End If

            ' Commits row states so the values written by the merge or by edits don't stay pending
            ' in the source table.
            dtOrigen.AcceptChanges()

            ' After hiding, cell edits no longer write marks.
            RemoveHandler grid.CellEndEdit, AddressOf grid_CellEndEdit
        Catch ex As Exception
            ControlErrores.Log(ex, myFormBusqueda)
        End Try

    End Sub

    Private Sub GuardarDatos()
        ' Maps each suffixed column of the marks table to a parameter of the insert, update and
        ' delete procedures.
        Dim GestorEnlaces As Datos.GestorEnlaces = New Datos.GestorEnlaces(myDataTablePunteos)

        Try
            With GestorEnlaces
                .ProcedimientoInsert = "up_mc_Marca_Insert"
                .ProcedimientoUpdate = "up_mc_Marca_Update"
                .ProcedimientoDelete = "up_mc_Marca_Delete"
                ' IdMarcaPunteo is the only mapping passed with the True flag.
                .Add("IdMarcaPunteo", "@IdMarca", True)
                .Add("IdMarcadorValorPunteo", "@IdMarcadorValor")
                .Add("IdPropietarioPunteo", "@IdPropietario")
                .Add("ObservacionesPunteo", "@Observaciones")
                ' @IdIdentidad is sent alongside the mapped columns, taken from
                ' GLOBAL_IdIdentidad.
                .ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                .Actualiza()
            End With

        Catch ex As Exception
            ControlErrores.Log(ex, myFormBusqueda)
        End Try
    End Sub

    Private Sub grid_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        Dim idObservaciones As Object
        Dim idPropietario As Object
        Dim idMarcadorValor As Object
        Dim dt As DataTable
        Dim drow As DataRow
        Dim drowTemp As DataRow
        Dim drowEditada As DataRow

        Try
            dt = CType(myFormBusqueda.GridPrincipal.DataSource, DataTable)
            ' The grid row index is turned into its bound DataRow, so the lookup still follows the
            ' data after a sort.
            drowEditada = CType(myFormBusqueda.GridPrincipal.Rows(e.RowIndex).DataBoundItem, DataRowView).Row

            idPropietario = drowEditada(myFormBusqueda.NombreIdRegistro)
            ' The names are swapped in practice: idObservaciones holds the chosen value id, and
            ' idMarcadorValor holds the observation text, defaulting to an empty string.
            idObservaciones = drowEditada("IdMarcadorValorPunteo")
            idMarcadorValor = Datos.IsNullOrNothing(drowEditada("ObservacionesPunteo"), String.Empty)

            ' Finds this record's existing mark, or returns Nothing.
            drow = Datos.CompruebaValorRegistro(myDataTablePunteos, "IdPropietarioPunteo", idPropietario)

            ' A chosen value updates or adds the mark, and a null value ("Sin Asignar") deletes
            ' it. An observation typed without a value is therefore not kept.
            If Not idObservaciones Is DBNull.Value Then
                If Not drow Is Nothing Then
                    drow("IdMarcadorValorPunteo") = CInt(idObservaciones)
                    drow("ObservacionesPunteo") = CStr(idMarcadorValor)
                Else
                    drow = myDataTablePunteos.NewRow()
                    drow("IdMarcadorValorPunteo") = CInt(idObservaciones)
                    drow("IdPropietarioPunteo") = CInt(idPropietario)
                    drow("ObservacionesPunteo") = CStr(idMarcadorValor)
                    myDataTablePunteos.Rows.Add(drow)
                End If
            Else
                If Not drow Is Nothing Then drow.Delete()
            End If

            ' Saves after every edit in either column.
            GuardarDatos()

            ' A record can appear in several result rows. If record 42 fills three rows, editing
            ' one writes the value and observation into all three.
            For Each drowTemp In Datos.CompruebaValorRegistros(dt, myFormBusqueda.NombreIdRegistro, CStr(idPropietario))
                drowTemp("IdMarcadorValorPunteo") = idObservaciones
                drowTemp("ObservacionesPunteo") = idMarcadorValor
            Next

            PintaGrid()

        Catch ex As Exception
            ControlErrores.Log(ex, myFormBusqueda)
        End Try

    End Sub   'grid_CellEndEdit

    ''' <summary>
    ''' Colours are set on grid cells rather than on data rows, so they are recomputed after a sort
    ''' or a column change.
    ''' </summary>
    Private Sub grid_Changed(ByVal sender As Object, ByVal e As EventArgs)
        PintaGrid()

    End Sub

    ''' <summary>
    ''' A valor of Nothing clears the mark, and observations are left untouched. The loop runs per
    ''' selected cell, so a row with three selected cells is handled three times, and the later
    ''' passes find the mark added by the first.
    ''' </summary>
    Public Sub MarcarLineasSeleccionadas(ByVal valor As Object)
        Dim idRegistro As Integer
        Dim grid As DataGridView
        Dim dt As DataTable
        Dim drowOriginal As DataRow
        Dim drow As DataRow

        Try
            grid = myFormBusqueda.GridPrincipal

            dt = grid.DataSource

            If grid.SelectedCells.Count > 0 Then
                For Each dCell As DataGridViewCell In grid.SelectedCells
                    drowOriginal = CType(dCell.OwningRow.DataBoundItem, DataRowView).Row
                    idRegistro = CInt(drowOriginal(myFormBusqueda.NombreIdRegistro))

                    'Actualiza el DataTable con los punteos
                    drow = Datos.CompruebaValorRegistro(myDataTablePunteos, "IdPropietarioPunteo", idRegistro)

                    If Not valor Is Nothing Then
                        If Not drow Is Nothing Then
                            drow("IdMarcadorValorPunteo") = valor
                        Else
                            drow = myDataTablePunteos.NewRow
                            drow("IdMarcadorValorPunteo") = valor
                            drow("IdPropietarioPunteo") = idRegistro
                            myDataTablePunteos.Rows.Add(drow)
                        End If
                    Else
                        If Not drow Is Nothing Then drow.Delete()
                    End If

                    'Actualiza el DataTable origen
                    For Each drowTemp In Datos.CompruebaValorRegistros(dt, myFormBusqueda.NombreIdRegistro, CStr(idRegistro))
                        drowTemp("IdMarcadorValorPunteo") = If(Not valor Is Nothing, valor, DBNull.Value)
                    Next
                Next

                ' Saves once after all selected cells are handled, and only when something was
                ' selected.
                GuardarDatos()
                PintaGrid()
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, myFormBusqueda)
        End Try
    End Sub

    Private Sub PintaGrid()
        Dim dt As DataTable
        Dim grid As DataGridView
        Dim drow As DataRow
        Dim value As Object
        Dim colorFila As Color

        Try
            ' With no active category there are no punteo columns to colour.
            If IdPunteoActivo = 0 Then Exit Sub

            grid = myFormBusqueda.GridPrincipal
            ' Loads all values without a marker filter, used only to look up each value's colour.
            dt = Datos.Select("up_mc_MarcadorValor_Select")

            For Each dRowGrid As DataGridViewRow In grid.Rows
                value = dRowGrid.Cells("uxColumnPunteo").Value

                If Not Datos.IsNullOrNothing(value) Then
                    drow = Datos.CompruebaValorRegistro(dt, "IdMarcadorValor", value)
                    ' Color is read as a packed ARGB integer; for example, -65536 (FF FF 00 00)
                    ' gives opaque red.
                    colorFila = Color.FromArgb(CInt(drow("Color")))
                    dRowGrid.Cells("uxColumnObservacionPunteo").Style.BackColor = colorFila
                Else
                    ' Rows with no value get white, so colours left from an earlier value are
                    ' cleared.
                    dRowGrid.Cells("uxColumnObservacionPunteo").Style.BackColor = Color.White
                End If

            Next
        Catch ex As Exception
            ControlErrores.Log(ex, myFormBusqueda)
        End Try

    End Sub

End Class
