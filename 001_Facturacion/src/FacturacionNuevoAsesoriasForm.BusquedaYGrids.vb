' Runs the search behind two linked grids: an upper grid of contracts to invoice and a lower grid
' of actual invoicing. Each grid is filled by its own background query thread. Busqueda builds one
' parameter set from the period controls, hands Clonar's result to the lower thread and starts
' both threads. Each thread's FinBusqueda handler stores its table, repaints its grid, and
' restores the form cursor only when the other thread reports it has stopped. Other handlers
' regroup, colour and select rows, open a per-contract editor whose save refreshes one row, and
' clear XML generation dates behind a password check.
Imports Recursos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlErrores

Partial Public Class FacturacionNuevoAsesoriasForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

#Region "Variables"

#End Region


#Region "Métodos"

    ''' <summary>
    ''' Parameters and captions are rebuilt only while the upper thread is stopped. Otherwise the
    ''' thread objects keep their previous parameters. Ejecuta is called on both threads on every
    ''' call, and the cursors set here are reset by the two FinBusqueda handlers.
    ''' </summary>
    Private Sub Busqueda()
           
        Try

            ' Only the upper thread's state decides whether both parameter sets are rebuilt.
            If myThreadConsultaGridSuperior.Estado = Recursos.Comun.Threads.ThreadConsulta.EstadoThread.Detenido Then


                Dim myGestorParametrosSuperior As New Recursos.Comun.Datos.GestorParametros
                Dim myGestorParametrosInferior As New Recursos.Comun.Datos.GestorParametros

                uxToolStripProgressBar.Value = 10

                ' InicializaCadenaFiltro and FinalizaCadenaFiltro bracket the filter routine,
                ' which overwrites this same status label in between.
                InicializaCadenaFiltro(uxToolStripStatusLabelFiltro.Text)
                Me.EstablecerParametrosYCadenasFiltros(myGestorParametrosSuperior)
                ' Clonar runs after EstablecerParametrosYCadenasFiltros has filled the upper set,
                ' so the lower thread receives the same filter values. The object created on the
                ' line above is replaced.
                myGestorParametrosInferior = myGestorParametrosSuperior.Clonar
                myThreadConsultaGridSuperior.GestorParametros = myGestorParametrosSuperior
                myThreadConsultaGridInferior.GestorParametros = myGestorParametrosInferior
                FinalizaCadenaFiltro(uxToolStripStatusLabelFiltro.Text)

            End If

            ' Cursors are set before the threads start. Each grid's wait cursor is cleared by its
            ' own FinBusqueda handler.
            Me.Cursor = Cursors.AppStarting
            uxgrdContratosAFacturar.Cursor = Cursors.WaitCursor
            uxgrdFacturacionReal.Cursor = Cursors.WaitCursor
            myThreadConsultaGridSuperior.Ejecuta()
            myThreadConsultaGridInferior.Ejecuta()

        Catch ex As Exception
            Log(ex, Me, True, "[Busqueda]")
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes a single row of the upper table after an edit. It is attached to the editor's
    ''' FinGuardado event in uxgrdContratosAFacturar_CellClick. When CompruebaValorRegistro finds no
    ''' row for the id, the row is fetched through ProcSelect and appended. Otherwise the existing
    ''' row is re-fetched and overwritten in place.
    ''' </summary>
    Public Overrides Sub ActualizaGrid(ByRef id As Integer)

        Try
            Dim myDataRow As DataRow = CompruebaValorRegistro(myDataTableDetalle, NombreIdRegistro, id)

            If myDataRow Is Nothing Then


                'Es una inserción. Obtengo el resultado del procedimiento de búsquda por Id
                Me.Cursor = Cursors.WaitCursor

                Dim myDataRowAñadir As DataTable = [Select](ProcSelect, NombreId, CStr(id))

                FormateaDataTable(myDataRowAñadir, Me.uxgrdContratosAFacturar)

                ' An empty detail table is replaced by the fetched table, so it takes that table's
                ' columns. Otherwise ImportRow copies the first fetched row. If the procedure
                ' returns no rows, Rows(0) raises an exception that the Catch below logs.
                If myDataTableDetalle.Rows.Count = 0 Then
                    myDataTableDetalle = myDataRowAñadir
                Else
                    myDataTableDetalle.ImportRow(myDataRowAñadir.Rows(0))
                End If
                ' The counter is updated only on insertion, because a modification leaves the row
                ' count unchanged.
                ActualizaContador()

                Me.Cursor = Cursors.Default

            Else

                'Modificación. Obtengo el resultado del procedimiento de búsqueda por Id
                Me.Cursor = Cursors.WaitCursor

                Dim myDataRowActualizar As DataTable = [Select](ProcSelect, NombreId, CStr(myDataRow(NombreIdRegistro)))

                FormateaDataTable(myDataRowActualizar, Me.uxgrdContratosAFacturar)

                ' Assigning ItemArray replaces every column value at once and keeps the row at its
                ' current position.
                myDataRow.ItemArray = myDataRowActualizar.Rows(0).ItemArray

                Me.Cursor = Cursors.Default

            End If

        Catch ex As Exception
            Log(ex, Me, True, "[ActualizaGrid]")
            ' The cursor is reset here because an exception skips the Default assignments in both
            ' branches.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Public Overrides Sub ActualizaContador()

        ' The count comes from myDataTableDetalle, so it reflects only the upper grid's table.
        uxToolStripStatusLabelRegistros.Text = "Mostrando " & myDataTableDetalle.Rows.Count & " registro(s)"

    End Sub

    'Se ejecuta cuando acaba el hilo y la tarea de búsqueda
    Private Sub myThreadConsultaGridSuperior_FinBusqueda(ByVal sender As Object, ByVal e As System.EventArgs) Handles myThreadConsultaGridSuperior.FinBusqueda

        Try

            ' ActualizaGrid and ActualizaContador later work on the table stored here.
            myDataTableDetalle = myThreadConsultaGridSuperior.DataTable
            PintaGridSuperior()

            ' The form cursor returns to Default only if the lower thread has also stopped.
            ' Otherwise the lower handler restores it when it finishes.
            If myThreadConsultaGridInferior.Estado = Recursos.Comun.Threads.ThreadConsulta.EstadoThread.Detenido Then
                Me.Cursor = Cursors.Default
            End If
            uxgrdContratosAFacturar.Cursor = Cursors.Default

        Catch ex As Exception
            Log(ex, Me, True, "[myThreadConsultaGridSuperior_FinBusqueda]")
        End Try

    End Sub

    'Se ejecuta cuando acaba el hilo y la tarea de búsqueda
    Private Sub ThreadConsultaGridInferior_FinBusqueda(ByVal sender As Object, ByVal e As System.EventArgs) Handles myThreadConsultaGridInferior.FinBusqueda

        Try

            myDataTableBasicPyme = myThreadConsultaGridInferior.DataTable

            PintaGridInferior()


            If myThreadConsultaGridSuperior.Estado = Recursos.Comun.Threads.ThreadConsulta.EstadoThread.Detenido Then
                Me.Cursor = Cursors.Default
            End If

            uxgrdFacturacionReal.Cursor = Cursors.Default

            ' When the flag is set, all rows of the freshly loaded lower grid are selected and
            ' GenerarXMLFactura runs once. Clearing the flag keeps later searches from repeating
            ' this.
            If bLlamarAGenerarXMLFacturas Then
                uxgrdFacturacionReal.SelectAll()
                GenerarXMLFactura()
                bLlamarAGenerarXMLFacturas = False
            End If


        Catch ex As Exception
            Log(ex, Me, True, "[ThreadConsultaGridInferior_FinBusqueda]")
        End Try

    End Sub

    ''' <summary>
    ''' Derives a training period and a billing period from a single combo selection. The option
    ''' buttons decide which of the two the selection stands for. The other period is found by
    ''' shifting iBusquedaRapida positions in the combo's DataTable, wrapping around the list and
    ''' moving the year by one. Example with 4 entries and a training selection at index 3: 3+1 &gt;
    ''' 3, so billing uses row 3+1-4 = 0 and the year plus 1. Without a GestorParametros, only the
    ''' captions and the state fields are updated.
    ''' </summary>
    Private Sub EstablecerParametrosYCadenasFiltros(Optional ByRef myGestorParametros As GestorParametros = Nothing)

        Try

            Dim myDataTable As DataTable = TryCast(uxcmbPeriodo.DataSource, DataTable)

            Dim iIdTipoPeriodoFacturacion As Integer
            Dim sPeriodoFacturacion As String
            Dim sEntidad As String
            Dim iBusquedaRapida As Integer

            ' Any other iIdTipoEntidad leaves iBusquedaRapida at 0 and sEntidad as Nothing, so
            ' both periods resolve to the same combo row.
            Select Case iIdTipoEntidad
                Case 74
                    sEntidad = "cliente"
                    iBusquedaRapida = 1
                Case 41
                    sEntidad = "asesoría"
                    iBusquedaRapida = 1
                Case 16
                    sEntidad = "empresa colaboradora"
                    iBusquedaRapida = 1
            End Select

            If uxoptPeriodoFormacion.Checked Then
                If uxchkPeriodo.Checked And uxcmbPeriodo.SelectedItem IsNot Nothing Then

                    sPeriodoFormacion = uxcmbPeriodo.Text.ToLower()
                    sAñoFormacion = uxNumericUpDownAño.Value
                    iIdTipoPeriodoFormacion = uxcmbPeriodo.SelectedValue

                    If uxcmbPeriodo.SelectedIndex + iBusquedaRapida > uxcmbPeriodo.Items.Count - 1 Then
                        sPeriodoFacturacion = CStr(myDataTable.Rows(uxcmbPeriodo.SelectedIndex + iBusquedaRapida - uxcmbPeriodo.Items.Count).Item("Nombre")).ToLower()
                        sAñoFacturacion = Convert.ToInt32(uxNumericUpDownAño.Value) + 1
                        iIdTipoPeriodoFacturacion = myDataTable.Rows(uxcmbPeriodo.SelectedIndex + iBusquedaRapida - uxcmbPeriodo.Items.Count).Item("IdTipo")
                        If Not (myGestorParametros Is Nothing) Then
                            ' In this branch @IdTipoPeriodoFormacion takes the IdTipo of the
                            ' selected row itself, not of the shifted row.
                            myGestorParametros.Add("@IdTipoPeriodoFormacion", myDataTable.Rows(uxcmbPeriodo.SelectedIndex).Item("IdTipo"))
                        End If
                    Else
                        sPeriodoFacturacion = CStr(myDataTable.Rows(uxcmbPeriodo.SelectedIndex + iBusquedaRapida).Item("Nombre")).ToLower()
                        sAñoFacturacion = sAñoFormacion
                        iIdTipoPeriodoFacturacion = myDataTable.Rows(uxcmbPeriodo.SelectedIndex + iBusquedaRapida).Item("IdTipo")
                        If Not (myGestorParametros Is Nothing) Then
                            myGestorParametros.Add("@IdTipoPeriodoFormacion", myDataTable.Rows(uxcmbPeriodo.SelectedIndex).Item("IdTipo"))
                        End If
                    End If

                    If Not (myGestorParametros Is Nothing) Then
                        myGestorParametros.Add("@AnoFormacion", sAñoFormacion)
                    End If


                Else

                    ' With the period check off or nothing selected, no period parameters are
                    ' added and "()" placeholders fill the captions. iIdTipoPeriodoFacturacion
                    ' also stays 0, so the month mapping below leaves iMesFacturacion at 0.
                    sPeriodoFormacion = "()"
                    sPeriodoFacturacion = "()"
                    sAñoFacturacion = String.Empty
                    iMesFacturacion = 0

                End If

            Else

                If uxchkPeriodo.Checked And uxcmbPeriodo.SelectedItem IsNot Nothing Then

                    sPeriodoFacturacion = uxcmbPeriodo.Text.ToLower()
                    sAñoFacturacion = Convert.ToInt32(uxNumericUpDownAño.Value)
                    iIdTipoPeriodoFacturacion = uxcmbPeriodo.SelectedValue

                    ' This is the backward wrap. For example, index 0 with a shift of 1 gives
                    ' 0-1+4 = 3 in a 4-entry list, and the training year becomes the selected year
                    ' minus 1.
                    If uxcmbPeriodo.SelectedIndex - iBusquedaRapida < 0 Then
                        sPeriodoFormacion = CStr(myDataTable.Rows(uxcmbPeriodo.SelectedIndex - iBusquedaRapida + uxcmbPeriodo.Items.Count).Item("Nombre")).ToLower()
                        sAñoFormacion = Convert.ToInt32(uxNumericUpDownAño.Value) - 1
                        iIdTipoPeriodoFormacion = myDataTable.Rows(uxcmbPeriodo.SelectedIndex - iBusquedaRapida + uxcmbPeriodo.Items.Count).Item("IdTipo")
                        If Not (myGestorParametros Is Nothing) Then
                            myGestorParametros.Add("@IdTipoPeriodoFormacion", myDataTable.Rows(uxcmbPeriodo.SelectedIndex - iBusquedaRapida + uxcmbPeriodo.Items.Count).Item("IdTipo"))
                        End If
                    Else
                        sPeriodoFormacion = CStr(myDataTable.Rows(uxcmbPeriodo.SelectedIndex - iBusquedaRapida).Item("Nombre")).ToLower()
                        ' Without a wrap, the training year is the same as the billing year set
                        ' above.
                        sAñoFormacion = sAñoFacturacion
                        iIdTipoPeriodoFormacion = myDataTable.Rows(uxcmbPeriodo.SelectedIndex - iBusquedaRapida).Item("IdTipo")
                        If Not (myGestorParametros Is Nothing) Then
                            myGestorParametros.Add("@IdTipoPeriodoFormacion", myDataTable.Rows(uxcmbPeriodo.SelectedIndex - iBusquedaRapida).Item("IdTipo"))
                        End If
                    End If

                    If Not (myGestorParametros Is Nothing) Then
                        myGestorParametros.Add("@AnoFormacion", sAñoFormacion)
                    End If


                Else

                    sPeriodoFacturacion = "()"
                    sPeriodoFormacion = "()"
                    sAñoFacturacion = String.Empty
                    iMesFacturacion = 0

                End If
            End If

            ' These three parameters are added whenever a parameter set is passed, including when
            ' no period is chosen.
            If Not (myGestorParametros Is Nothing) Then
                myGestorParametros.Add("@IdTipoEntidad", iIdTipoEntidad)
                myGestorParametros.Add(uxfltCentroFormacion.NombreParametro, uxfltCentroFormacion.Valor)
                myGestorParametros.Add(uxcmbFacturable.NombreParametro, uxcmbFacturable.Valor)
            End If

            uxGroupBoxContratosAFacturar.Text = "Contratos con formación en " & sPeriodoFormacion & " de " & sAñoFormacion & ", a facturar en " & sPeriodoFacturacion & " de " & sAñoFacturacion & ", agrupados por " & sEntidad
            uxGroupBoxFacturacionReal.Text = "Facturación real de contratos con formación en " & sPeriodoFormacion & " de " & sAñoFormacion & ", a facturar en " & sPeriodoFacturacion & " de " & sAñoFacturacion & ", por " & sEntidad
            ' The status label repeats the upper group box caption.
            uxToolStripStatusLabelFiltro.Text = "Filtrando por: " & uxGroupBoxContratosAFacturar.Text

            ' Billing period ids 105 to 108 map to months 1, 4, 7 and 10. Ids 93 to 104 map to
            ' consecutive months, for example 97 gives 97-93+1 = 5. Any other id leaves
            ' iMesFacturacion unchanged.
            If iIdTipoPeriodoFacturacion >= 105 And iIdTipoPeriodoFacturacion <= 108 Then
                Select Case iIdTipoPeriodoFacturacion
                    Case 105
                        iMesFacturacion = 1

                    Case 106
                        iMesFacturacion = 4

                    Case 107
                        iMesFacturacion = 7

                    Case 108
                        iMesFacturacion = 10

                End Select
            ElseIf iIdTipoPeriodoFacturacion >= 93 And iIdTipoPeriodoFacturacion <= 104 Then
                iMesFacturacion = iIdTipoPeriodoFacturacion - 93 + 1
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[EstablecerParametrosYCadenasFiltros]")
        End Try

    End Sub

    Private Sub uxgrdContratosAFacturar_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrdContratosAFacturar.DoubleClick
        Try
            ' A double click toggles expansion of the grouping rows, using the grouping-level
            ' column as the key.
            AlternarExpansionFilas(uxgrdContratosAFacturar, uxColumnNivelAgrupado.Index)
        Catch ex As Exception
            Log(ex, Me, True, "[uxgrdContratosAFacturar_DoubleClick]")
        End Try
    End Sub

    Private Sub uxbtnExpandirTodo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnExpandirTodo.Click
        Try
            If uxgrdContratosAFacturar.DataSource IsNot Nothing Then
                ' bAgrupado is set and the grid repainted first so that rows with level above 1
                ' are visible before every group is expanded.
                bAgrupado = True
                PintaGridSuperior()
                AlternarExpansionFilas(uxgrdContratosAFacturar, uxColumnNivelAgrupado.Index, True, Recursos.Comun.ControlUX.ExpansionFilas.Expandir)
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnExpandirTodo_Click]")
        End Try
    End Sub

    Private Sub uxbtnAgruparTodo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnAgruparTodo.Click
        Try
            If uxgrdContratosAFacturar.DataSource IsNot Nothing Then
                bAgrupado = True
                PintaGridSuperior()
                AlternarExpansionFilas(uxgrdContratosAFacturar, uxColumnNivelAgrupado.Index, True, Recursos.Comun.ControlUX.ExpansionFilas.Colapsar)
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnAgruparTodo_Click]")
        End Try
    End Sub

    Private Sub uxbtnSinAgrupar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnSinAgrupar.Click
        ' No DataSource check is needed here, because PintaGridSuperior simply loops over whatever
        ' rows exist.
        bAgrupado = False
        PintaGridSuperior()
    End Sub

    Private Sub uxbtnSeleccionarDiferencias_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnSeleccionarDiferencias.Click
        Try
            ' In the upper grid only level-0 rows change selection, and grouping rows keep theirs.
            ' The lower grid applies the test to every row. CInt rounds, so a difference of 0.4
            ' gives 0 and counts as no difference.
            For Each myDataGridViewRowSuperior As DataGridViewRow In uxgrdContratosAFacturar.Rows
                If CInt(IsNull(myDataGridViewRowSuperior.Cells(uxColumnNivelAgrupado.Index).Value, 0)) = 0 Then
                    myDataGridViewRowSuperior.Selected = CInt(IsNull(myDataGridViewRowSuperior.Cells(uxColumnDiferenciaImporte.Index).Value, 0)) <> 0
                End If
            Next

            For Each myDataGridViewRowInferior As DataGridViewRow In uxgrdFacturacionReal.Rows
                myDataGridViewRowInferior.Selected = CInt(IsNull(myDataGridViewRowInferior.Cells(uxColumnDiferenciaImporteFacturacion.Index).Value, 0)) <> 0
            Next
        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnSeleccionarDiferencias_Click]")
        End Try
    End Sub

    ''' <summary>
    ''' Shows a modal dialog holding sContraseña and returns its Validado value. Validado is read
    ''' before the dialog is disposed.
    ''' </summary>
    Private Function ComprobarContraseña() As Boolean

        Dim myComprobarContraseñaForm As New RecursosCF.ComprobarContraseñaForm
        myComprobarContraseñaForm.ContraseñaCorrecta = sContraseña
        myComprobarContraseñaForm.StartPosition = FormStartPosition.CenterScreen
        myComprobarContraseñaForm.ShowDialog()

        ComprobarContraseña = myComprobarContraseñaForm.Validado
        myComprobarContraseñaForm.Dispose()

    End Function

#End Region


    ''' <summary>
    ''' Colours rows by grouping level. Level-0 rows turn LightCoral only for entity type 74 when
    ''' ExisteRegistroFactura is not 1. Level 2 is green and level 3 blue. This method also sets
    ''' visibility according to bAgrupado.
    ''' </summary>
    Private Sub PintaGridSuperior()

        Try
            For Each myDataGridViewRow As DataGridViewRow In uxgrdContratosAFacturar.Rows()

                Select Case CInt(myDataGridViewRow.Cells(uxColumnNivelAgrupado.Index).Value)
                    Case 0
                        If iIdTipoEntidad = 74 Then
                            If Not (CInt(myDataGridViewRow.Cells(uxColumnExisteRegistroFactura.Index).Value) = 1) Then
                                myDataGridViewRow.DefaultCellStyle.BackColor = System.Drawing.Color.LightCoral
                            End If
                        End If
                    Case 2
                        myDataGridViewRow.DefaultCellStyle.BackColor = System.Drawing.Color.LightGreen
                    Case 3
                        myDataGridViewRow.DefaultCellStyle.BackColor = System.Drawing.Color.LightBlue
                End Select

                If CInt(IsNull(myDataGridViewRow.Cells(uxColumnDiferenciaImporte.Index).Value, 0)) <> 0 Then
                    myDataGridViewRow.Cells(uxColumnDiferenciaImporte.Index).Style.ForeColor = System.Drawing.Color.Red
                Else
                    myDataGridViewRow.Cells(uxColumnDiferenciaImporte.Index).Style.ForeColor = System.Drawing.Color.Black
                End If

                ' In grouped mode only rows with level above 1 are forced visible, and
                ' AlternarExpansionFilas decides the rest. Ungrouped mode hides level-2 rows and
                ' shows all others.
                If bAgrupado Then
                    If CInt(IsNull(myDataGridViewRow.Cells(uxColumnNivelAgrupado.Index).Value, 0)) > 1 Then
                        myDataGridViewRow.Visible = True
                    End If
                Else
                    ' The current cell is cleared because a DataGridView does not allow hiding the
                    ' row that holds the current cell.
                    uxgrdContratosAFacturar.CurrentCell = Nothing
                    If CInt(IsNull(myDataGridViewRow.Cells(uxColumnNivelAgrupado.Index).Value, 0)) = 2 Then
                        myDataGridViewRow.Visible = False
                    Else
                        myDataGridViewRow.Visible = True
                    End If
                End If

                ' Only level-0 rows get the rates image, which matches the level-0 condition that
                ' the CellClick handler checks before opening the editor.
                If CInt(IsNull(myDataGridViewRow.Cells(uxColumnNivelAgrupado.Index).Value, 0)) = 0 Then
                    TryCast(myDataGridViewRow.Cells(uxColumnVerTarifas.Index), DataGridViewImageCell).Value = CType(GLOBAL_ResourceManager.GetObject("DineroVerde16"), System.Drawing.Image)
                Else
                    TryCast(myDataGridViewRow.Cells(uxColumnVerTarifas.Index), DataGridViewImageCell).Value = Nothing
                End If

            Next

        Catch ex As Exception
            Log(ex, Me, True, "[PintaGridSuperior]")
        End Try

    End Sub

    Private Sub PintaGridInferior()

        Try
            ' Applies the same LightCoral rule as the upper grid for entity type 74, using the
            ' FacturableCliente column, and paints non-zero differences red.
            For Each myDataGridViewRow As DataGridViewRow In uxgrdFacturacionReal.Rows()
                If iIdTipoEntidad = 74 Then
                    If Not (CInt(myDataGridViewRow.Cells(uxColumnFacturableCliente.Index).Value) = 1) Then
                        myDataGridViewRow.DefaultCellStyle.BackColor = System.Drawing.Color.LightCoral
                    End If
                End If

                If CInt(IsNull(myDataGridViewRow.Cells(uxColumnDiferenciaImporteFacturacion.Index).Value, 0)) <> 0 Then
                    myDataGridViewRow.Cells(uxColumnDiferenciaImporteFacturacion.Index).Style.ForeColor = System.Drawing.Color.Red
                Else
                    myDataGridViewRow.Cells(uxColumnDiferenciaImporteFacturacion.Index).Style.ForeColor = System.Drawing.Color.Black
                End If
            Next

        Catch ex As Exception
            Log(ex, Me, True, "[PintaGridInferior]")
        End Try

    End Sub

    Private Sub uxgrdContratosAFacturar_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdContratosAFacturar.CellClick
        Dim myDataRow As DataRow

        Try
            ' The editor opens only for a click on the rates column of a level-0 row.
            myDataRow = CogeRegistroActual(uxgrdContratosAFacturar)

            If e.ColumnIndex = uxColumnVerTarifas.Index AndAlso CInt(IsNull(myDataRow(uxColumnNivelAgrupado.DataPropertyName), 0)) = 0 Then
                Dim myContratosFormacionPeriodosFacturacionModiForm As New ContratosFormacionPeriodosFacturacionModiForm

                ' Saving in the editor raises FinGuardado, which calls ActualizaGrid to refresh or
                ' append that contract's row.
                AddHandler myContratosFormacionPeriodosFacturacionModiForm.FinGuardado, AddressOf ActualizaGrid
                myContratosFormacionPeriodosFacturacionModiForm.IdContratoFormacion = myDataRow(uxColumnIdContratoFormacion.DataPropertyName)
                ' The editor is shown as a non-modal MDI child. Releasing the local reference does
                ' not close it.
                myContratosFormacionPeriodosFacturacionModiForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
                myContratosFormacionPeriodosFacturacionModiForm.Show()
                myContratosFormacionPeriodosFacturacionModiForm = Nothing
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[uxgrdContratosAFacturar_CellClick]")
        End Try

    End Sub

    Private Sub uxbtnBorrarFecha_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnBorrarFecha.Click
        Try
            ' Every action below runs only after the password dialog validates.
            If ComprobarContraseña() Then

                Dim myDataRow As DataRow
                Dim myDataTable As DataTable

                Me.Cursor = Cursors.WaitCursor

                myDataTable = CogeDataTableRegistrosSeleccionados(uxgrdFacturacionReal)

                ' When nothing is selected, a message is shown and the Sub exits, and the Finally
                ' block still resets the cursor.
                If myDataTable Is Nothing Then
                    MsgBox("No hay facturas seleccionadas.", MsgBoxStyle.Information, "Informes")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                For Each myDataRow In myDataTable.Rows
                    ' The stored procedure runs once per selected lower-grid row, keyed by its
                    ' IdFacturacionBPyme.
                    Execute("up_cf_FacturacionBPyme_Update_BorrarFechaGeneracionXML", "@IdFacturacionBPyme", myDataRow("IdFacturacionBPyme"))
                Next

                MsgBox("Se borraron las fechas de generación de XML.", MsgBoxStyle.Information, "Información")
                ' Busqueda reruns both queries so the grids show the cleared dates.
                Busqueda()

            End If


        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnBorrarFecha_Click]")
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
End Class
