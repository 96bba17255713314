' Edits the item tree of one accounting balance and the ledger accounts attached to each item, and
' keeps both in memory until the form is saved. PostInicializacion loads two DataTables for the
' balance Id. The item grid, the parent combo and the edit fields work on myTablePartidas
' directly, while the account grid shows a filtered copy of myTableCuentas for the selected item.
' New items and accounts get negative temporary ids from two counters, and accounts and child
' items refer to items by those ids. On save, GuardarOtrosDatos writes the items, remaps
' references from temporary to stored ids, writes the items again and then writes the accounts, so
' that order must hold.
Imports Recursos
Imports Recursos.Declaraciones
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlErrores
Imports Recursos.TextBoxI
Imports Recursos.Comun.ControlUX
Imports Recursos.ComboBoxI
Imports Recursos.Comun
Imports System.Data.SqlClient

Public Class ContabilidadBalancesModiForm

    ''' <summary>
    ''' Items of the balance, bound to uxgrdPartidas; Nombre holds the display form, with leading
    ''' spaces per level, and is trimmed back before saving.
    ''' </summary>
    Private myTablePartidas As DataTable
    ''' <summary>
    ''' Accounts of every item of the balance in one table; IdBalancePartida links each one to an
    ''' item, and the account grid only ever shows a filtered copy of it.
    ''' </summary>
    Private myTableCuentas As DataTable
    ''' <summary>
    ''' Item ids in table row order as they were just before the first save call, used to turn
    ''' temporary parent and item references into stored ids.
    ''' </summary>
    Private myIdsPartidas As New ArrayList

    ''' <summary>
    ''' Next temporary item id, counting down from -1, so new items never share an id with each
    ''' other or with 0, the "Sin Asignar" parent.
    ''' </summary>
    Private myNextID As Integer = -1
    ''' <summary>
    ''' Same countdown for new account lines, used as IdBalancePartidaCuenta until they are saved.
    ''' </summary>
    Private myNextIDCuenta As Integer = -1

    Public Overrides Sub PostInicializacion()

        Try

            ' Both tables are read for the same balance Id; the account grid is not filled here
            ' but when an item is selected.
            myTablePartidas = Datos.Select("up_cb_BalancesPartidas_Select", "@IdBalance", Id)

            myTableCuentas = Datos.Select("up_cb_BalancesPartidasCuentas_Select", "@IdBalance", Id)

            ' Formatting runs before the grid and the parent combo are loaded, so the grid shows
            ' indented names and Nivel is already set.
            FormateaTablePartidas(myTablePartidas)
            CargaGrid(myTablePartidas, uxgrdPartidas)

            CargaComboPadres(myTablePartidas)
            ' A balance that already has accounts opens with its chart locked.
            ComprobarPlanGeneral()

        Catch ex As Exception
            Log(ex, Me, True, "[PostInicializacion]")
        End Try

    End Sub

    Private Sub FormateaTablePartidas(ByRef table As DataTable)

        Try

            For Each row As DataRow In table.Rows
                If row.RowState <> DataRowState.Deleted Then
                    ' Names are trimmed before indenting, so running this again after any change
                    ' resets the indent instead of adding to it. StrDup repeats only the first
                    ' character of "  ", so the indent is one space per level: an item two steps
                    ' below a root gets two spaces and Nivel 2.
                    Dim nivel As Integer = BuscarNivel(CInt(row("IdBalancePartida")))
                    row("Nombre") = StrDup(nivel, "  ") + Trim(row("Nombre").ToString())
                    row("Nivel") = nivel
                End If
            Next

        Catch ex As Exception
            Log(ex, Me, True, "[FormateaTablePartidas]")
        End Try

    End Sub

    ''' <summary>
    ''' Depth of an item: 0 when it has no parent or its parent id is not in the table, otherwise 1
    ''' plus the parent's depth. The recursion has no guard against a parent loop; the edit
    ''' refuses any parent that would close one.
    ''' </summary>
    Private Function BuscarNivel(ByVal id As Integer) As Integer

        Try

            Dim rowActual As DataRow = Nothing
            For Each row As DataRow In myTablePartidas.Rows
                If row.RowState <> DataRowState.Deleted Then
                    If row("IdBalancePartida").Equals(id) Then
                        rowActual = row
                    End If
                End If
            Next

            If rowActual Is Nothing OrElse rowActual.RowState = DataRowState.Deleted OrElse rowActual("IdBalancePartidaPadre").Equals(DBNull.Value) Then
                Return 0
            Else
                Return 1 + BuscarNivel(CInt(rowActual("IdBalancePartidaPadre")))
            End If

        Catch ex As Exception
            ' On an exception the function falls through and returns 0, so the item is shown as a
            ' root.
            Log(ex, Me, True, "[BuscarNivel]")
        End Try

    End Function

    Private Sub CargaComboPadres(ByRef table As DataTable)

        Try

            ' The list is rebuilt from scratch after each change, using trimmed names, so a
            ' renamed, moved or deleted item shows up at once.
            uxcmbPartidaPadre.CustomTable.Clear()
            ' 0 stands for no parent; new items use negative ids, so it never clashes with one of
            ' them.
            uxcmbPartidaPadre.CustomTable.Add(New ComboBoxI.CustomTableRow("Sin Asignar", 0))
            For Each row As DataRow In table.Rows
                If row.RowState <> DataRowState.Deleted Then
                    uxcmbPartidaPadre.CustomTable.Add(New ComboBoxI.CustomTableRow(Trim(row("Nombre").ToString), CInt(row("IdBalancePartida"))))
                End If
            Next

            ' The selection is reset to no parent after every rebuild.
            PonerValor(0, uxcmbPartidaPadre)

        Catch ex As Exception
            Log(ex, Me, True, "[CargaComboPadres]")
        End Try

    End Sub


    Private Sub ComprobarPlanGeneral()

        Try

            ' Each account line is picked from uxcmbCuenta, whose list depends on the chosen chart
            ' (see the handler below). The chart therefore stays locked while any undeleted
            ' account remains and unlocks once the last one is removed.
            uxcmbPlanGeneral.Enabled = True
            For Each row As DataRow In myTableCuentas.Rows
                If row.RowState <> DataRowState.Deleted Then
                    uxcmbPlanGeneral.Enabled = False
                End If
            Next

        Catch ex As Exception
            Log(ex, Me, True, "[ComprobarPlanGeneral]")
        End Try

    End Sub

    Private Sub uxcmbPlanGeneral_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles uxcmbPlanGeneral.SelectedValueChanged

        Try

            ' Reloads the account list for the new chart at once, filtered by the chart combo's
            ' current value.
            uxcmbCuenta.ParametrosSelect.Parametros("@IdPlanGeneral").Value = uxcmbPlanGeneral.Valor
            uxcmbCuenta.CargaDatosAhora()

        Catch ex As Exception
            Log(ex, Me, True, "[uxcmbPlanGeneral_SelectedValueChanged]")
        End Try

    End Sub

    Private Sub uxcmbTipoBalance_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles uxcmbTipoBalance.SelectedValueChanged

        Try
            ' Activar el combo si es un "balance de gestión" sino, no
            uxcmbCuentaGrupo.Enabled = (CInt(uxcmbTipoBalance.Valor) = 8)

        Catch ex As Exception
            Log(ex, Me, True, "[uxcmbTipoBalance_SelectedValueChanged]")
        End Try

    End Sub

    Public Overrides Function ValidarDatos() As Boolean

        Try

            ' Both checks always run, so the user sees every error at once, and each check clears
            ' its own marker when it passes.
            ValidarDatos = True

            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre para el balance.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If

            ' A chart id that is 0 or negative, or none chosen, fails validation.
            If Not (uxcmbPlanGeneral.ValorNullableOfInteger > 0).GetValueOrDefault() Then
                uxErrorProvider.SetError(uxcmbPlanGeneral, "Por favor, seleccione un plan general contable.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxcmbPlanGeneral, String.Empty)
            End If

        Catch ex As Exception
            ' Any exception makes the form count as invalid.
            ValidarDatos = False
            Log(ex, Me, True, "[ValidarDatos]")
        End Try

    End Function


    Public Overloads Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)

        ' The base save receives the current identity as an extra parameter; the item and account
        ' writes below add the same value.
        enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

    End Sub

    Public Overrides Sub GuardarOtrosDatos()

        Try

            For Each row As DataRow In myTablePartidas.Rows
                If row.RowState <> DataRowState.Deleted Then
                    ' Stamps the balance's current Id on every item, so items added in this
                    ' session are linked to this balance.
                    row("IdBalance") = Id
                    ' Removes the display indent added by FormateaTablePartidas.
                    row("Nombre") = Trim(row("Nombre").ToString())
                    ' Parent 0 is the "Sin Asignar" value and is written as NULL.
                    If row("IdBalancePartidaPadre").Equals(0) Then
                        row("IdBalancePartidaPadre") = DBNull.Value
                    End If
                End If
            Next

            ' Must run before the first Actualiza, so that the list holds the ids the items had
            ' before being written.
            GuardarIdsPartidas()
            Dim enlacesPartida As New Recursos.Comun.Datos.GestorEnlaces(myTablePartidas)
            enlacesPartida.ProcedimientoDelete = "up_cb_BalancesPartidas_Delete"
            enlacesPartida.ProcedimientoInsert = "up_cb_BalancesPartidas_Insert"
            enlacesPartida.ProcedimientoUpdate = "up_cb_BalancesPartidas_Update"
            enlacesPartida.AsignacionParametrosExtra = Recursos.Comun.Datos.GestorEnlaces.TipoParametrosExtra.AsignacionParametroNombre
            enlacesPartida.Add("IdBalancePartida", "@IdBalancePartida", True)
            enlacesPartida.Add("IdBalance", "@IdBalance")
            enlacesPartida.Add("Nombre", "@Nombre")
            enlacesPartida.Add("NumeroOrden", "@NumeroOrden")
            enlacesPartida.Add("IdBalancePartidaPadre", "@IdBalancePartidaPadre")
            enlacesPartida.Add("Nivel", "@Nivel")
            enlacesPartida.Add("Ejercicio", "@Ejercicio")
            enlacesPartida.Add("Signo", "@Signo")

            enlacesPartida.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

            ' Items are written twice. The first call stores them with parent references that may
            ' still be temporary ids. ActualizaIdsPartidas then rewrites those references from the
            ' ids now in the table, and the second call writes the corrected parents. Example: new
            ' item A (-1) and its child B (-2, parent -1) give myIdsPartidas [-1, -2]; if A's row
            ' now holds 57, B's parent -1 is found at index 0, so row 0's id 57 becomes B's
            ' parent.
            enlacesPartida.Actualiza()
            ActualizaIdsPartidas()
            enlacesPartida.Actualiza()
            enlacesPartida = Nothing

            ' Accounts are written last, after ActualizaIdsPartidas has pointed their
            ' IdBalancePartida at the items' current ids.
            Dim enlacesCuenta As New Recursos.Comun.Datos.GestorEnlaces(myTableCuentas)
            enlacesCuenta.ProcedimientoDelete = "up_cb_BalancesPartidasCuentas_Delete"
            enlacesCuenta.ProcedimientoInsert = "up_cb_BalancesPartidasCuentas_Insert"
            enlacesCuenta.ProcedimientoUpdate = "up_cb_BalancesPartidasCuentas_Update"
            enlacesCuenta.AsignacionParametrosExtra = Recursos.Comun.Datos.GestorEnlaces.TipoParametrosExtra.AsignacionParametroNombre
            enlacesCuenta.Add("IdBalancePartidaCuenta", "@IdBalancePartidaCuenta", True)
            enlacesCuenta.Add("IdBalancePartida", "@IdBalancePartida")
            enlacesCuenta.Add("IdPlanGeneralCuenta", "@IdPlanGeneralCuenta")
            enlacesCuenta.Add("Signo", "@Signo")
            enlacesCuenta.Add("IdGrupo", "@IdGrupo")
            enlacesCuenta.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

            enlacesCuenta.Actualiza()
            enlacesCuenta = Nothing

        Catch ex As Exception
            ' The base form's save shows the error and does not take the balance as saved.
            Throw
        End Try

    End Sub

    Private Sub GuardarIdsPartidas()

        Try

            ' Rebuilt on every save; deleted items are left out.
            myIdsPartidas.Clear()
            For Each row As DataRow In myTablePartidas.Rows
                If row.RowState <> DataRowState.Deleted Then
                    myIdsPartidas.Add(row("IdBalancePartida"))
                End If
            Next

        Catch ex As Exception
            Log(ex, Me, True, "[GuardarIdsPartidas]")
        End Try

    End Sub

    Private Sub ActualizaIdsPartidas()

        Try

            For Each row As DataRow In myTablePartidas.Rows
                If row.RowState <> DataRowState.Deleted Then
                    If Not row("IdBalancePartidaPadre") Is DBNull.Value Then
                        ' The old parent id's position in myIdsPartidas is used as a row index
                        ' into myTablePartidas.Rows, and that row's current IdBalancePartida
                        ' becomes the new parent; rows with no parent are skipped.
                        row("IdBalancePartidaPadre") = myTablePartidas.Rows(myIdsPartidas.IndexOf(row("IdBalancePartidaPadre")))("IdBalancePartida")
                    End If
                End If
            Next
            For Each rowCta As DataRow In myTableCuentas.Rows
                If rowCta.RowState <> DataRowState.Deleted Then
                    ' Same lookup for accounts: the item id an account held before the save is
                    ' turned into the id its item holds now.
                    rowCta("IdBalancePartida") = myTablePartidas.Rows(myIdsPartidas.IndexOf(rowCta("IdBalancePartida")))("IdBalancePartida")
                End If
            Next

        Catch ex As Exception
            Log(ex, Me, True, "[ActualizaIdsPartidas]")
        End Try

    End Sub

    Private Sub uxbtnAñadirPartida_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnAñadirPartida.Click

        Try

            ' Only the item name is checked here; the parent is checked in
            ' GuardarDatosLineaPartida.
            If Not ValidacionLineaPartida() Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            GuardarDatosLineaPartida(TipoAccionLinea.Nuevo)

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub uxbtnModificarPartida_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnModificarPartida.Click

        Try

            If Not ValidacionLineaPartida() Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' Compares the chosen parent with the selected grid row's id. Only the direct
            ' self-parent case is caught here; deeper loops are caught while the line is saved.
            If uxcmbPartidaPadre.Valor.Equals(uxgrdPartidas.CurrentRow.Cells(uxColumnPartidasIdBalancePartida.Name).Value) Then
                MsgBox("Atención. La partida padre no puede ser igual a la partida hija, seleccione otra partida padre.")
                Exit Sub
            End If

            GuardarDatosLineaPartida(TipoAccionLinea.Modificar)

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub uxbtnEliminarPartida_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnEliminarPartida.Click

        Dim row As DataRow = CogeRegistroActual(uxgrdPartidas)

        Try

            If row Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            End If

            If MsgBox("¿Confirma la eliminación de la línea seleccionada?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirmación") = MsgBoxResult.Yes Then

                ' Children of the removed item move up to its own parent, so the tree stays
                ' connected. With A > B > C, removing B makes C a child of A; if B had no parent,
                ' C gets NULL and becomes a root.
                For Each rowHijo As DataRow In myTablePartidas.Rows
                    If rowHijo.RowState <> DataRowState.Deleted Then
                        If Not rowHijo("IdBalancePartidaPadre") Is DBNull.Value AndAlso rowHijo("IdBalancePartidaPadre").Equals(row("IdBalancePartida")) Then
                            rowHijo("IdBalancePartidaPadre") = row("IdBalancePartidaPadre")
                        End If
                    End If
                Next
                ' The item's accounts go with it.
                For Each rowCuenta As DataRow In myTableCuentas.Select("IdBalancePartida=" & row("IdBalancePartida").ToString)
                    rowCuenta.Delete()
                Next

                EliminarRegistro(uxgrdPartidas)

                ' Levels and the parent list are rebuilt because the moved children now sit one
                ' level higher.
                FormateaTablePartidas(myTablePartidas)
                CargaComboPadres(myTablePartidas)
                RestablecerDatosLineaPartida()

            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub RestablecerDatosLineaPartida()

        ' Clears the item editor and reapplies the chart lock, which can change once accounts have
        ' been removed along with an item.
        PonerValor("", uxtxtPartida)
        PonerValor(0, uxcmbPartidaPadre)
        ComprobarPlanGeneral()

    End Sub

    Private Sub GuardarDatosLineaPartida(ByVal myTipoAccionLinea As TipoAccionLinea)

        Try

            Dim row As DataRow

            If myTipoAccionLinea = TipoAccionLinea.Nuevo Then

                row = myTablePartidas.NewRow()
                ' New items take the next negative id and go last in the order, one past the
                ' grid's current row count. The counter only moves down, so ids of discarded rows
                ' are not reused.
                row("IdBalancePartida") = myNextID
                row("NumeroOrden") = uxgrdPartidas.RowCount + 1
                myNextID -= 1

            Else

                ' Modify edits the selected grid row in place.
                row = CogeRegistroActual(uxgrdPartidas)

            End If

            ' Repeats the self-parent check for both add and modify, marking the parent combo. A
            ' parent below the item counts as the item itself, since it would close a loop.
            Dim idAncestro As Integer = CInt(uxcmbPartidaPadre.Valor)
            ' Climbs from the chosen parent towards the root and stops early if it reaches the
            ' edited item. Example: with A (1) > B (2) > C (3), choosing C as A's parent climbs 3,
            ' 2, 1 and stops at 1, A's own id, so the change is refused. For a new row the climb
            ' can't meet its id, which is not yet in the table or the combo. Choosing no parent
            ' (0) finds no row and passes at once.
            Dim rowsAncestro As DataRow() = myTablePartidas.Select("IdBalancePartida=" & idAncestro)
            Do While rowsAncestro.Length > 0 AndAlso Not row("IdBalancePartida").Equals(idAncestro) AndAlso Not IsDBNull(rowsAncestro(0)("IdBalancePartidaPadre"))
                idAncestro = CInt(rowsAncestro(0)("IdBalancePartidaPadre"))
                rowsAncestro = myTablePartidas.Select("IdBalancePartida=" & idAncestro)
            Loop
            If row("IdBalancePartida").Equals(idAncestro) Then
                uxErrorProvider.SetError(uxcmbPartidaPadre, "Atención, no se puede asignar la partida como padre de si mismo.")
                ' Leaves the row unchanged; for a new row nothing is added, but the counter has
                ' already moved on.
                Exit Sub
            Else
                uxErrorProvider.SetError(uxcmbPartidaPadre, String.Empty)
            End If

            If Not row Is Nothing Then

                ' "Sin Asignar" (0) is kept as NULL, as a loaded item without a parent is, so it counts as level 0.
                row("IdBalancePartidaPadre") = IIf(CInt(uxcmbPartidaPadre.Valor) = 0, DBNull.Value, uxcmbPartidaPadre.Valor)
                ' The raw name is stored here; FormateaTablePartidas below trims and indents it.
                row("Nombre") = uxtxtPartida.Valor
                row("Ejercicio") = uxcmbEjercicio.Valor
                ' The fiscal-year name is copied next to its id for display in the grid.
                row("EjercicioNombre") = uxcmbEjercicio.ComboBox.Text
                row("Signo") = uxcmbPartidaSigno.Valor

            End If

            If myTipoAccionLinea = TipoAccionLinea.Nuevo Then
                ' The row joins the table only after all its fields are set.
                myTablePartidas.Rows.Add(row)
            End If

            ' Every change reformats all rows, since moving one item changes the level of its
            ' whole subtree.
            FormateaTablePartidas(myTablePartidas)
            CargaComboPadres(myTablePartidas)
            RestablecerDatosLineaPartida()

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub CargarDatosLineaPartida()
        Dim row As DataRow
        Try
            row = CogeRegistroActual(uxgrdPartidas)
            If Not row Is Nothing Then
                PonerValor(Trim(row("Nombre").ToString), uxtxtPartida)
                ' A NULL parent is shown as "Sin Asignar" (0).
                PonerValor(IIf(IsDBNull(row("IdBalancePartidaPadre")), 0, row("IdBalancePartidaPadre")), uxcmbPartidaPadre)
                PonerValor(row("Ejercicio"), uxcmbEjercicio)
                PonerValor(row("Signo"), uxcmbPartidaSigno)
                ' Selecting an item also refreshes the account grid to that item's accounts.
                CargaGridCuentas()
            Else
                RestablecerDatosLineaPartida()
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Function ValidacionLineaPartida() As Boolean
        Try

            ValidacionLineaPartida = True

            ' A name made only of spaces counts as empty.
            If String.IsNullOrEmpty(uxtxtPartida.Valor.Trim) Then
                uxErrorProvider.SetError(uxtxtPartida, "Por favor, introduzca el nombre de la partida.")
                ValidacionLineaPartida = False
            Else
                uxErrorProvider.SetError(uxtxtPartida, String.Empty)
            End If

        Catch ex As Exception
            ValidacionLineaPartida = False
            Log(ex, Me)
        End Try
    End Function

    Private Sub uxbtnSubirPartida_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnSubirPartida.Click
        Try

            ' Reordering passes the NumeroOrden grid column and ascending order to the shared
            ' helper; the order is saved through NumeroOrden.
            SubirRegistro(uxgrdPartidas, "uxColumnPartidasNumeroOrden", System.ComponentModel.ListSortDirection.Ascending)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnBajarPartida_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnBajarPartida.Click
        Try

            BajarRegistro(uxgrdPartidas, "uxColumnPartidasNumeroOrden", System.ComponentModel.ListSortDirection.Ascending)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxgrdPartidas_SelectionChanged(sender As Object, e As System.EventArgs) Handles uxgrdPartidas.SelectionChanged

        If Not uxgrdPartidas.CurrentRow Is Nothing Then
            CargarDatosLineaPartida()
        End If

    End Sub

    Private Sub uxbtnAñadirCuenta_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnAñadirCuenta.Click
        Try

            If Not ValidacionLineaCuenta() Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            GuardarDatosLineaCuenta(TipoAccionLinea.Nuevo)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnModificarCuenta_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnModificarCuenta.Click
        Try

            If Not ValidacionLineaCuenta() Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            GuardarDatosLineaCuenta(TipoAccionLinea.Modificar)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnEliminarCuenta_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnEliminarCuenta.Click

        Dim row As DataRow = CogeRegistroActual(uxgrdCuentas)

        Try

            If row Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            End If

            If MsgBox("¿Confirma la eliminación de la línea seleccionada?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirmación") = MsgBoxResult.Yes Then

                Dim rowBorrar As DataRow = Nothing

                For Each rowCuenta As DataRow In myTableCuentas.Rows
                    ' The grid holds a copy made by CargaGridCuentas, so the row to delete is
                    ' found in myTableCuentas by IdBalancePartidaCuenta. Deleting the grid row
                    ' alone would leave the account in the table that is saved.
                    If rowCuenta.RowState <> DataRowState.Deleted AndAlso rowCuenta("IdBalancePartidaCuenta").Equals(row("IdBalancePartidaCuenta")) Then
                        rowBorrar = rowCuenta
                    End If
                Next
                If Not rowBorrar Is Nothing Then
                    rowBorrar.Delete()
                End If

                ' Removes the copied row from the grid; the table row was already marked deleted
                ' above.
                EliminarRegistro(uxgrdCuentas)

                ' The chart lock is rechecked in case this was the last account.
                RestablecerDatosLineaCuenta()

            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub RestablecerDatosLineaCuenta()

        PonerValor(0, uxcmbCuenta)
        PonerValor(0, uxcmbCuentaGrupo)
        ComprobarPlanGeneral()

    End Sub

    Private Sub GuardarDatosLineaCuenta(ByVal myTipoAccionLinea As TipoAccionLinea)

        Try

            Dim rowDestino As DataRow, rowOrigen As DataRow = Nothing

            If myTipoAccionLinea = TipoAccionLinea.Nuevo Then

                rowOrigen = myTableCuentas.NewRow()
                ' New accounts take the next negative id and belong to the item selected in the
                ' item grid, which may itself still have a temporary id until the save.
                rowOrigen("IdBalancePartidaCuenta") = myNextIDCuenta
                rowOrigen("IdBalancePartida") = uxgrdPartidas.CurrentRow.Cells(uxColumnPartidasIdBalancePartida.Name).Value
                myNextIDCuenta -= 1

            Else

                ' The selected grid row is a copy, so the real row is looked up by id, as in
                ' delete.
                rowDestino = CogeRegistroActual(uxgrdCuentas)
                For Each rowCuenta As DataRow In myTableCuentas.Rows
                    If rowCuenta.RowState <> DataRowState.Deleted AndAlso rowCuenta("IdBalancePartidaCuenta").Equals(rowDestino("IdBalancePartidaCuenta")) Then
                        rowOrigen = rowCuenta
                    End If
                Next

            End If

            If Not rowOrigen Is Nothing Then
                rowOrigen("IdPlanGeneralCuenta") = uxcmbCuenta.ValorNullableOfInteger
                ' The account and group names are copied from the combo texts for display in the
                ' grid.
                rowOrigen("Nombre") = uxcmbCuenta.ComboBox.Text
                ' With no group chosen the nullable comparison gives Nothing, which If treats as
                ' false. So both no group and 0 store NULL and an empty group name.
                If uxcmbCuentaGrupo.ValorNullableOfInteger <> 0 Then
                    rowOrigen("IdGrupo") = uxcmbCuentaGrupo.Valor
                    rowOrigen("Grupo") = uxcmbCuentaGrupo.ComboBox.Text
                Else
                    rowOrigen("IdGrupo") = DBNull.Value
                    rowOrigen("Grupo") = ""
                End If
                rowOrigen("Signo") = uxcmbCuentaSigno.Valor
            End If

            If myTipoAccionLinea = TipoAccionLinea.Nuevo Then
                myTableCuentas.Rows.Add(rowOrigen)
            End If

            ' The grid is rebuilt from the table so it shows the change.
            CargaGridCuentas()

            RestablecerDatosLineaCuenta()


        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub CargarDatosLineaCuenta()
        Dim row As DataRow
        Try

            row = CogeRegistroActual(uxgrdCuentas)
            If Not row Is Nothing Then
                PonerValor(row("IdPlanGeneralCuenta"), uxcmbCuenta)
                PonerValor(row("IdGrupo"), uxcmbCuentaGrupo)
                PonerValor(row("Signo"), uxcmbCuentaSigno)
            Else
                RestablecerDatosLineaCuenta()
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Function ValidacionLineaCuenta() As Boolean
        Try

            ValidacionLineaCuenta = True

            ' Both checks run: an account needs an item to attach to and a chosen account above 0.
            If uxgrdPartidas.CurrentRow Is Nothing Then
                uxErrorProvider.SetError(uxgrdPartidas, "Por favor, seleccione la partida a la que asignar las cuentas.")
                ValidacionLineaCuenta = False
            Else
                uxErrorProvider.SetError(uxgrdPartidas, String.Empty)
            End If
            ' No selection gives Nothing, which GetValueOrDefault turns into False, so it fails
            ' the same way 0 does.
            If Not (uxcmbCuenta.ValorNullableOfInteger > 0).GetValueOrDefault() Then
                uxErrorProvider.SetError(uxcmbCuenta, "Por favor, seleccione la cuenta contable.")
                ValidacionLineaCuenta = False
            Else
                uxErrorProvider.SetError(uxcmbCuenta, String.Empty)
            End If

        Catch ex As Exception
            ValidacionLineaCuenta = False
            Log(ex, Me)
        End Try
    End Function

    Private Sub uxgrdCuentas_SelectionChanged(sender As Object, e As System.EventArgs) Handles uxgrdCuentas.SelectionChanged

        If Not uxgrdCuentas.CurrentRow Is Nothing Then
            CargarDatosLineaCuenta()
        End If

    End Sub

    Private Sub CargaGridCuentas()
        Try

            Dim row As DataRow = CogeRegistroActual(uxgrdPartidas)

            If Not row Is Nothing Then

                ' ToTable gives the grid a separate copy, so edits and deletes always go through
                ' myTableCuentas and then reload this grid. The filter also works with negative
                ' temporary ids, e.g. "IdBalancePartida=-2". With no item selected the grid is
                ' left as it was.
                Dim view As New DataView(myTableCuentas)
                view.RowFilter = "IdBalancePartida=" & row("IdBalancePartida").ToString
                CargaGrid(view.ToTable, uxgrdCuentas)

            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Nuevo builds and adds a new row with a temporary id; Modificar changes the selected row.
    ''' </summary>
    Private Enum TipoAccionLinea As Integer
        Nuevo = 1
        Modificar = 2
    End Enum

End Class
