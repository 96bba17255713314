' Keeps two grids of a billing search form in step with the data: an upper grid of contracts to
' bill, which can be grouped by level, and a lower grid of actual billing records. Two background
' query threads fill these grids. Each completion handler stores its DataTable, recolours its
' grid, and restores the form cursor only when the other query has stopped running.
' EstablecerParametrosYCadenasFiltros works out the training and billing periods and years from
' the period combo, the year selector and the radio buttons, then fills query parameters and
' captions. Buttons regroup or expand rows, select rows with amount differences, and clear XML
' generation dates after a password dialog.
Imports Recursos

Partial Public Class FacturacionNuevoEmpresasColaboradorasForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda


#Region " Atributos "

    '____________________________________________________
    '07/03/2007
    '____________________________________________________

    ' Threads

#End Region

#Region " Controles "

#End Region

#Region " Métodos públicos "

    ''' <summary>
    ''' Refreshes or adds one row of myDataTableDetalle after an edit elsewhere, and is wired as the
    ''' FinGuardado handler in uxgrdContratosAFacturar_CellClick. It first looks for a row whose
    ''' NombreIdRegistro column equals id. If none exists, it queries ProcSelect by NombreId and
    ''' either adopts the whole result table or imports its first row. If a row exists, it
    ''' re-queries with that row's own id and overwrites the row's values in place.
    ''' </summary>
    Public Overrides Sub ActualizaGrid(ByRef id As Integer)

        Try

            Dim myDataRow As DataRow
            Dim myDataTable As DataTable

            myDataRow = Recursos.Comun.Datos.CompruebaValorRegistro(myDataTableDetalle, NombreIdRegistro, id)

            ' No existing row: when the detail table is still empty, the whole query result
            ' replaces it. Otherwise only the first result row is appended, so any extra rows
            ' returned by ProcSelect are dropped.
            If myDataRow Is Nothing Then
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                myDataTable = Recursos.Comun.Datos.Select(ProcSelect, NombreId, CStr(id))
                Recursos.Comun.ControlUX.FormateaDataTable(myDataTable, uxgrdContratosAFacturar)
                If myDataTableDetalle.Rows.Count = 0 Then
                    ' insertar
                    myDataTableDetalle = myDataTable
                Else
                    ' añadir la fila
                    myDataTableDetalle.ImportRow(myDataTable.Rows(0))
                End If
                ' The counter is refreshed only on this branch, because updating an existing row
                ' leaves the row count unchanged.
                Me.ActualizaContador()
                Me.Cursor = System.Windows.Forms.Cursors.Default
            Else
                ' actualizar
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                ' The key passed here comes from the matched row's NombreIdRegistro column, not
                ' from id directly. This assumes ProcSelect returns at least one row, because
                ' Rows(0) is read without a check.
                myDataTable = Recursos.Comun.Datos.Select(ProcSelect, NombreId, CStr(myDataRow(NombreIdRegistro)))
                Recursos.Comun.ControlUX.FormateaDataTable(myDataTable, uxgrdContratosAFacturar)
                ' Assigning ItemArray replaces every column value at once, so the bound grid row
                ' updates without the row being removed and re-added.
                myDataRow.ItemArray = myDataTable.Rows(0).ItemArray
                Me.Cursor = System.Windows.Forms.Cursors.Default
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[ActualizaGrid]")
            ' The cursor is reset here as well, because an exception would skip the Default
            ' assignments in both branches.
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    Public Overrides Sub ActualizaContador()

        ' The count reflects myDataTableDetalle, the upper-grid table, whether it was filled by
        ' the query thread or by ActualizaGrid.
        Me.uxToolStripStatusLabelRegistros.Text = "Mostrando " & myDataTableDetalle.Rows.Count & " registro(s)"

    End Sub

#End Region

#Region " Métodos privados "
    ''' <history>09/06/2008 revisado</history>
    Private Sub myThreadConsultaGridSuperior_FinBusqueda(ByVal sender As Object, ByVal e As System.EventArgs) Handles myThreadConsultaGridSuperior.FinBusqueda

        ' Runs when the upper query thread finishes. Its table becomes myDataTableDetalle, which
        ' ActualizaGrid and ActualizaContador then read.
        Try
            myDataTableDetalle = Me.myThreadConsultaGridSuperior.DataTable
            PintaGridSuperior()
            ' The form cursor goes back to Default only if the lower query is not still running,
            ' so the wait cursor stays until both searches end. The grid's own cursor is reset
            ' unconditionally.
            If Me.myThreadConsultaGridInferior.Estado <> Recursos.Comun.Threads.ThreadConsulta.EstadoThread.Consultando Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
            End If
            Me.uxgrdContratosAFacturar.Cursor = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[myThreadConsultaGridSuperior_FinBusqueda]")
        End Try
    End Sub
    Private Sub ThreadConsultaGridInferior_FinBusqueda(ByVal sender As Object, ByVal e As System.EventArgs) Handles myThreadConsultaGridInferior.FinBusqueda

        Try
            ' Mirror of the upper handler for the lower grid. It also performs any pending XML
            ' generation once fresh data is present.
            myDataTableBasicPyme = Me.myThreadConsultaGridInferior.DataTable
            Me.PintaGridInferior()
            If Me.myThreadConsultaGridSuperior.Estado <> Recursos.Comun.Threads.ThreadConsulta.EstadoThread.Consultando Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
            End If
            Me.uxgrdFacturacionReal.Cursor = System.Windows.Forms.Cursors.Default
            ' bLlamarAGenerarXMLFacturas defers XML generation until the lower grid has been
            ' reloaded. All rows are selected first so GenerarXMLFactura works on the full result,
            ' and the flag is cleared afterwards so later reloads do not generate again.
            If Me.bLlamarAGenerarXMLFacturas = True Then
                Me.uxgrdFacturacionReal.SelectAll()
                Me.GenerarXMLFactura()
                Me.bLlamarAGenerarXMLFacturas = False
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[ThreadConsultaGridInferior_FinBusqueda]")
        End Try

    End Sub
    ''' <summary>
    ''' Derives the training period and year, the following billing period and year, and
    ''' iMesFacturacion from the UI, and sets both group box captions and the filter status text.
    ''' Query parameters are added only when a GestorParametros is passed, so calling it with no
    ''' argument just refreshes the texts and fields.
    ''' </summary>
    Private Sub EstablecerParametrosYCadenasFiltros(Optional ByRef myGestorParametros As Comun.Datos.GestorParametros = Nothing)

        Try
            Dim iIdTipoPeriodoSiguiente As Integer
            Dim iIncrementoRegistroSelecionadoCombo As Integer
            Dim sNombrePeriodoSiguiente As String
            Dim sEntidad As String
            ' Combo rows are reached through SelectedIndex on this table, which assumes the combo
            ' lists the DataTable rows in the same order.
            Dim myDataTablePeriodos As DataTable = TryCast(Me.uxcmbPeriodo.DataSource, DataTable)
            ' For each of the three handled entity types, the step to the adjacent period is one
            ' combo row. Any other value leaves the step at 0 and sEntidad unset.
            Select Case Me.iIdTipoEntidad
                Case 74
                    ' cliente
                    sEntidad = "cliente"
                    iIncrementoRegistroSelecionadoCombo = 1
                Case 41
                    ' colaborador
                    sEntidad = "asesoría"
                    iIncrementoRegistroSelecionadoCombo = 1
                Case 16
                    ' empresa
                    sEntidad = "empresa colaboradora"
                    iIncrementoRegistroSelecionadoCombo = 1
            End Select
            '________________________________________________________________________________________________________
            ' 07/03/2007
            ' para los contratos de periodo completo se utiliza la siguiente forma:
            '       Periodo de formación: Marzo de Año X
            '       Periodo de facturación: Junio de Año X
            ' para los contratos por fechas se utiliza la siguiente forma:
            '       Periodo de formación: Marzo de Año X+1
            '       Periodo de facturación: Junio de Año X
            ' para establecer ambos periodos hay que tener en cuenta a que tipo de radio buttom pertenece cada uno 
            ' para cojer el periodo de formación.
            ' Id contrato 204564
            ' ___________________________________________________________________________________________________________

            'Periodo de formación.
            If uxoptPeriodoFormacion.Checked = True Then
                ' facturación por contratos con formación en un periodo del año
                If uxchkPeriodo.Checked = True And Not (uxcmbPeriodo.SelectedItem Is Nothing) Then
                    sPeriodoFormacion = uxcmbPeriodo.Text.ToLower
                    sAñoFormacion = uxNumericUpDownAño.Value

                    ' Training-period mode: the selected combo item is the training period, and
                    ' the billing period is the row iIncrementoRegistroSelecionadoCombo positions
                    ' later.
                    iIdTipoPeriodoFormacion = uxcmbPeriodo.SelectedValue
                    ' Me indica que para cuadrar las fechas para el caso E es necesario aumentar 1 en el año
                    ' y 2 en el periodo
                    If (uxcmbPeriodo.SelectedIndex + iIncrementoRegistroSelecionadoCombo) > uxcmbPeriodo.Items.Count - 1 Then
                        sNombrePeriodoSiguiente = CType(myDataTablePeriodos.Rows(uxcmbPeriodo.SelectedIndex + iIncrementoRegistroSelecionadoCombo - uxcmbPeriodo.Items.Count)("Nombre"), String).ToLower
                        sAñoFacturacion = CType(CInt(uxNumericUpDownAño.Value) + 1, String)
                        iIdTipoPeriodoSiguiente = CType(myDataTablePeriodos.Rows(uxcmbPeriodo.SelectedIndex + iIncrementoRegistroSelecionadoCombo - uxcmbPeriodo.Items.Count)("IdTipo"), Integer)
                        If Not myGestorParametros Is Nothing Then
                            myGestorParametros.Add("@IdTipoPeriodoFormacion", myDataTablePeriodos.Rows(uxcmbPeriodo.SelectedIndex)("IdTipo"))
                        End If
                    Else
                        sNombrePeriodoSiguiente = CType(myDataTablePeriodos.Rows(uxcmbPeriodo.SelectedIndex + iIncrementoRegistroSelecionadoCombo)("Nombre"), String).ToLower
                        sAñoFacturacion = sAñoFormacion
                        iIdTipoPeriodoSiguiente = CType(myDataTablePeriodos.Rows(uxcmbPeriodo.SelectedIndex + iIncrementoRegistroSelecionadoCombo)("IdTipo"), Integer)
                        If Not myGestorParametros Is Nothing Then
                            myGestorParametros.Add("@IdTipoPeriodoFormacion", myDataTablePeriodos.Rows(uxcmbPeriodo.SelectedIndex)("IdTipo"))
                        End If
                    End If

                    If Not myGestorParametros Is Nothing Then
                        myGestorParametros.Add("@AnoFormacion", sAñoFormacion)
                    End If

                Else ' facturación por todos los contratos
                    ' With no period chosen, the captions show "()" and iMesFacturacion is 0. No
                    ' period or year parameters are added, so the query covers every contract.
                    sPeriodoFormacion = "()"
                    sNombrePeriodoSiguiente = "()"
                    sAñoFacturacion = String.Empty
                    iMesFacturacion = 0
                End If

            Else
                ' Billing-period mode: the selected item is the billing period, and the training
                ' period is the row one step earlier.
                If uxchkPeriodo.Checked = True And Not (uxcmbPeriodo.SelectedItem Is Nothing) Then
                    sNombrePeriodoSiguiente = uxcmbPeriodo.Text.ToLower
                    sAñoFacturacion = CType(CInt(uxNumericUpDownAño.Value), String)
                    iIdTipoPeriodoSiguiente = uxcmbPeriodo.SelectedValue
                    ' Wraps before the first item into the previous year. With 4 items,
                    ' SelectedIndex 0 and step 1: 0 - 1 < 0, so row 0 - 1 + 4 = 3 is used and the
                    ' training year is the selected year minus 1.
                    If uxcmbPeriodo.SelectedIndex - iIncrementoRegistroSelecionadoCombo < 0 Then
                        sPeriodoFormacion = CType(myDataTablePeriodos.Rows(uxcmbPeriodo.SelectedIndex - iIncrementoRegistroSelecionadoCombo + uxcmbPeriodo.Items.Count)("Nombre"), String).ToLower
                        sAñoFormacion = CType(CInt(uxNumericUpDownAño.Value) - 1, String)
                        iIdTipoPeriodoFormacion = CType(myDataTablePeriodos.Rows(uxcmbPeriodo.SelectedIndex - iIncrementoRegistroSelecionadoCombo + uxcmbPeriodo.Items.Count)("IdTipo"), Integer)
                        If Not myGestorParametros Is Nothing Then
                            myGestorParametros.Add("@IdTipoPeriodoFormacion", myDataTablePeriodos.Rows(uxcmbPeriodo.SelectedIndex - iIncrementoRegistroSelecionadoCombo + uxcmbPeriodo.Items.Count)("IdTipo"))
                        End If
                    Else
                        sPeriodoFormacion = CType(myDataTablePeriodos.Rows(uxcmbPeriodo.SelectedIndex - iIncrementoRegistroSelecionadoCombo)("Nombre"), String).ToLower
                        sAñoFormacion = sAñoFacturacion
                        iIdTipoPeriodoFormacion = CType(myDataTablePeriodos.Rows(uxcmbPeriodo.SelectedIndex - iIncrementoRegistroSelecionadoCombo)("IdTipo"), Integer)
                        If Not myGestorParametros Is Nothing Then
                            myGestorParametros.Add("@IdTipoPeriodoFormacion", myDataTablePeriodos.Rows(uxcmbPeriodo.SelectedIndex - iIncrementoRegistroSelecionadoCombo)("IdTipo"))
                        End If
                    End If

                    If Not myGestorParametros Is Nothing Then
                        myGestorParametros.Add("@AnoFormacion", sAñoFormacion)
                    End If
                Else ' facturación por todos los contratos.
                    'Todos los contratos.
                    sNombrePeriodoSiguiente = "()"
                    sPeriodoFormacion = "()"
                    sAñoFacturacion = String.Empty
                    iMesFacturacion = 0
                End If
            End If
            If Not myGestorParametros Is Nothing Then
                myGestorParametros.Add("@IdTipoEntidad", Me.iIdTipoEntidad)
                ' The filter combo supplies both its own parameter name and its value.
                myGestorParametros.Add(Me.uxcmbFacturable.NombreParametro, Me.uxcmbFacturable.Valor)
            End If
            Me.uxGroupBoxContratosAFacturar.Text = "Contratos con formación en " & Me.sPeriodoFormacion & " de " & Me.sAñoFormacion & _
                                                    ", a facturar en " & sNombrePeriodoSiguiente & " de " & Me.sAñoFacturacion & ", agrupados por " & sEntidad
            Me.uxGroupBoxFacturacionReal.Text = "Facturación real de contratos con formación en " & Me.sPeriodoFormacion & " de " & Me.sAñoFormacion & _
                                                       ", a facturar en " & sNombrePeriodoSiguiente & " de " & Me.sAñoFacturacion & _
                                                       ", por " & sEntidad

            uxToolStripStatusLabelFiltro.Text = "Filtrando por: " & uxGroupBoxContratosAFacturar.Text

            ' Converts the billing period id into iMesFacturacion. Ids 105 to 108 give 1, 4, 7 and
            ' 10. Ids 93 to 104 map linearly to 1 to 12, for example 98 - 93 + 1 = 6. In the
            ' no-period branches iIdTipoPeriodoSiguiente stays 0, so neither range matches and
            ' iMesFacturacion stays 0.
            If iIdTipoPeriodoSiguiente >= 105 And iIdTipoPeriodoSiguiente <= 108 Then
                Select Case iIdTipoPeriodoSiguiente
                    Case 105
                        iMesFacturacion = 1
                    Case 106
                        iMesFacturacion = 4
                    Case 107
                        iMesFacturacion = 7
                    Case Else
                        iMesFacturacion = 10
                End Select

            ElseIf iIdTipoPeriodoSiguiente >= 93 And iIdTipoPeriodoSiguiente <= 104 Then
                iMesFacturacion = iIdTipoPeriodoSiguiente - 93 + 1
            End If


            '_____________________________________________________________________________
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[EstablecerParametrosYCadenasFiltros]")
        End Try

    End Sub
    Private Sub uxgrdContratosAFacturar_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrdContratosAFacturar.DoubleClick

        Try
            ' Toggles expansion of the grouped rows, using the grouping level column to tell
            ' header rows from detail rows.
            Recursos.Comun.ControlUX.AlternarExpansionFilas(Me.uxgrdContratosAFacturar, Me.uxColumnNivelAgrupado.Index)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxgrdContratosAFacturar_DoubleClick]")
        End Try

    End Sub

    Private Sub uxbtnExpandirTodo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnExpandirTodo.Click

        Try
            ' Does nothing until the grid has a data source. Otherwise it switches to grouped
            ' mode, repaints so hidden rows become visible again, and then expands every group.
            If Me.uxgrdContratosAFacturar.DataSource Is Nothing Then
            Else
                Me.bAgrupado = True
                PintaGridSuperior()
                Recursos.Comun.ControlUX.AlternarExpansionFilas(Me.uxgrdContratosAFacturar, Me.uxColumnNivelAgrupado.Index, True, Recursos.Comun.ControlUX.ExpansionFilas.Expandir)
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxbtnExpandirTodo_Click]")
        End Try

    End Sub

    Private Sub uxbtnAgruparTodo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnAgruparTodo.Click

        Try
            ' Same as expanding, but every group ends collapsed.
            If Me.uxgrdContratosAFacturar.DataSource Is Nothing Then
            Else
                Me.bAgrupado = True
                PintaGridSuperior()
                Recursos.Comun.ControlUX.AlternarExpansionFilas(Me.uxgrdContratosAFacturar, Me.uxColumnNivelAgrupado.Index, True, Recursos.Comun.ControlUX.ExpansionFilas.Agrupar)
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxbtnAgruparTodo_Click]")
        End Try

    End Sub

    Private Sub uxbtnSinAgrupar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnSinAgrupar.Click

        ' Ungrouped mode: PintaGridSuperior hides the level-2 rows.
        Me.bAgrupado = False
        Me.PintaGridSuperior()

    End Sub

    Private Sub uxbtnSeleccionarDiferencias_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnSeleccionarDiferencias.Click

        Try
            ' grid superior
            Dim myDataGrid As DataGridViewRow
            For Each myDataGrid In Me.uxgrdContratosAFacturar.Rows
                ' In the upper grid only level-0 rows (a null level counts as 0) are selected or
                ' deselected, according to whether their amount difference is non-zero. Rows at
                ' other levels keep their current selection.
                If CInt(Recursos.Comun.Datos.IsNull(myDataGrid.Cells(Me.uxColumnNivelAgrupado.Index).Value, 0)) = 0 Then
                    myDataGrid.Selected = Not (CInt(Recursos.Comun.Datos.IsNull(myDataGrid.Cells(Me.uxColumnDiferenciaImporte.Index).Value, 0)) = 0)
                End If
            Next

            ' grid inferior
            For Each myDataGrid In Me.uxgrdFacturacionReal.Rows
                ' In the lower grid, every row is selected exactly when its amount difference is
                ' non-zero.
                myDataGrid.Selected = Not (CInt(Recursos.Comun.Datos.IsNull(myDataGrid.Cells(Me.uxColumnDiferenciaImporteFacturacion.Index).Value, 0)) = 0)
            Next

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxbtnSeleccionarDiferencias_Click]")
        End Try

    End Sub
    ''' <summary>
    ''' Shows a modal dialog that checks input against sContraseña and returns the dialog's Validado
    ''' result after it closes. The Using block disposes the dialog.
    ''' </summary>
    Private Function ComprobarContraseña() As Boolean

        Using myFrm As New RecursosCF.ComprobarContraseñaForm
            myFrm.ContraseñaCorrecta = Me.sContraseña
            myFrm.StartPosition = FormStartPosition.CenterScreen
            myFrm.ShowDialog()
            Return myFrm.Validado
        End Using

    End Function
    ''' <summary>
    ''' Recolours and shows or hides upper-grid rows by grouping level. For the 74 entity type,
    ''' level-0 rows without an existing invoice record turn light coral, level 2 turns light green
    ''' and level 3 light blue. Non-zero differences are shown in red. Only level-0 rows get the
    ''' tariff icon that uxgrdContratosAFacturar_CellClick reacts to.
    ''' </summary>
    Private Sub PintaGridSuperior()
        ' grid superior
        Try
            Dim myDataGrid As DataGridViewRow
            For Each myDataGrid In Me.uxgrdContratosAFacturar.Rows

                Select Case CType(myDataGrid.Cells(Me.uxColumnNivelAgrupado.Index).Value, Integer)
                    Case 0
                        If iIdTipoEntidad = 74 Then
                            If Not (CType(myDataGrid.Cells(Me.uxColumnExisteRegistroFactura.Index).Value, Integer) = 1) Then
                                myDataGrid.DefaultCellStyle.BackColor = Color.LightCoral
                            End If
                        End If
                    Case 2
                        myDataGrid.DefaultCellStyle.BackColor = Color.LightGreen
                    Case 3
                        myDataGrid.DefaultCellStyle.BackColor = Color.LightBlue
                End Select

                If Not (CInt(Recursos.Comun.Datos.IsNull(myDataGrid.Cells(Me.uxColumnDiferenciaImporte.Index).Value, 0)) = 0) Then
                    myDataGrid.Cells(Me.uxColumnDiferenciaImporte.Index).Style.ForeColor = Color.Red
                Else
                    myDataGrid.Cells(Me.uxColumnDiferenciaImporte.Index).Style.ForeColor = Color.Black
                End If

                ' In grouped mode, rows above level 1 are made visible again and the rest are left
                ' as they were. In ungrouped mode, level-2 rows are hidden.
                If Me.bAgrupado = True Then
                    If Not (CType(Recursos.Comun.Datos.IsNull(myDataGrid.Cells(Me.uxColumnNivelAgrupado.Index).Value, 0), Integer) <= 1) Then
                        myDataGrid.Visible = True
                    End If
                Else
                    ' The current cell is cleared first because a DataGridView will not hide the
                    ' row holding the current cell.
                    Me.uxgrdContratosAFacturar.CurrentCell = Nothing
                    If CType(Recursos.Comun.Datos.IsNull(myDataGrid.Cells(Me.uxColumnNivelAgrupado.Index).Value, 0), Integer) = 2 Then
                        myDataGrid.Visible = False
                    Else
                        myDataGrid.Visible = True
                    End If
                End If

                If CType(Recursos.Comun.Datos.IsNull(myDataGrid.Cells(Me.uxColumnNivelAgrupado.Index).Value, 0), Integer) = 0 Then
                    CType(myDataGrid.Cells(Me.uxColumnVerTarifas.Index), DataGridViewImageCell).Value = CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("DineroVerde16"), System.Drawing.Image)
                Else
                    CType(myDataGrid.Cells(Me.uxColumnVerTarifas.Index), DataGridViewImageCell).Value = Nothing
                End If

            Next
        Catch ex As Exception

            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[PintaGridSuperior]")
        End Try

    End Sub

    Private Sub PintaGridInferior()
        ' grid inferior
        Try
            Dim myDataGrid As DataGridViewRow
            For Each myDataGrid In Me.uxgrdFacturacionReal.Rows
                ' For the 74 entity type, lower-grid rows not marked facturable turn light coral.
                ' The difference column turns red when it is non-zero.
                If Me.iIdTipoEntidad = 74 Then
                    If Not (CType(myDataGrid.Cells(Me.uxColumnFacturableCliente.Index).Value, Integer) = 1) Then
                        myDataGrid.DefaultCellStyle.BackColor = Color.LightCoral
                    End If
                End If

                If Not (CInt(Recursos.Comun.Datos.IsNull(myDataGrid.Cells(Me.uxColumnDiferenciaImporteFacturacion.Index).Value, 0)) = 0) Then
                    myDataGrid.Cells(Me.uxColumnDiferenciaImporteFacturacion.Index).Style.ForeColor = Color.Red
                Else
                    myDataGrid.Cells(Me.uxColumnDiferenciaImporteFacturacion.Index).Style.ForeColor = Color.Black
                End If
            Next

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[PintaGridInferior]")
        End Try

    End Sub
    Private Sub uxgrdContratosAFacturar_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdContratosAFacturar.CellClick
        Dim drActual As DataRow
        Try
            drActual = Recursos.Comun.ControlUX.CogeRegistroActual(Me.uxgrdContratosAFacturar)
            ' Reacts only to clicks on the tariff column of a level-0 row. The row is read from
            ' the grid's current record, not from e.RowIndex.
            If e.ColumnIndex = Me.uxColumnVerTarifas.Index AndAlso CType(Recursos.Comun.Datos.IsNull(drActual(Me.uxColumnNivelAgrupado.DataPropertyName), 0), Integer) = 0 Then
                Dim mI As New ContratosFormacionPeriodosFacturacionModiForm
                ' When the tariffs form saves, ActualizaGrid reloads just the affected upper-grid
                ' row instead of rerunning the whole search.
                AddHandler mI.FinGuardado, AddressOf Me.ActualizaGrid
                mI.IdContratoFormacion = CInt(drActual.Item(Me.uxColumnIdContratoFormacion.DataPropertyName))
                mI.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                ' The tariffs form is non-modal and has the main MDI form as its parent. Setting
                ' mI to Nothing afterwards does not close it, and FinGuardado calls ActualizaGrid
                ' when it saves.
                mI.Show()
                mI = Nothing
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxgrdContratosAFacturar_CellClick]")
        End Try
    End Sub
    Private Sub uxbtnBorrarFecha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnBorrarFecha.Click
        Try

            ' Needs the password dialog to validate before any dates are cleared.
            If Me.ComprobarContraseña Then

                Me.Cursor = Cursors.WaitCursor
                Dim myDtFacturas As DataTable = Recursos.Comun.ControlUX.CogeDataTableRegistrosSeleccionados(Me.uxgrdFacturacionReal)
                ' A Nothing result means no lower-grid rows are selected, so nothing is executed.
                If myDtFacturas Is Nothing Then
                    MsgBox("No hay facturas seleccionadas.", MsgBoxStyle.Information, "Informes")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                Dim drFactura As DataRow
                For Each drFactura In myDtFacturas.Rows
                    ' Runs the update procedure once per selected invoice, keyed by
                    ' IdFacturacionBPyme. An exception stops the loop and leaves earlier rows
                    ' already updated.
                    Recursos.Comun.Datos.Execute("up_cf_FacturacionBPyme_Update_BorrarFechaGeneracionXML", "@IdFacturacionBPyme", drFactura("IdFacturacionBPyme"))
                Next
                MsgBox("Se borraron las fechas de generación de XML.", MsgBoxStyle.Information, "Información")
                ' actualizamos el grid con los datos nuevos
                Me.Busqueda()
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxbtnBorrarFecha_Click]")
        Finally
            ' Finally restores the cursor on every path, including the early exit and exceptions.
            Me.Cursor = Cursors.Default
        End Try

    End Sub
#End Region

End Class
