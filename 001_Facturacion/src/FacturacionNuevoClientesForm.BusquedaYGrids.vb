' Drives the two grids of the new-client billing form: the upper grid shows contracts to bill,
' with group rows, and the lower grid shows the actual billing rows. Busqueda builds one parameter
' set from the period controls and gives a clone of it to each of two query threads. Each thread's
' FinBusqueda handler then loads its DataTable and repaints its grid. The form cursor returns to
' normal only once neither thread is still running. Double-clicks, grouping buttons, the tariff
' editor and date clearing all feed back into PintaGridSuperior or a new Busqueda.
Imports System.Threading
Imports System.Xml
Imports System.Xml.Schema
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Declaraciones
Partial Public Class FacturacionNuevoClientesForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

#Region "Declaraciones"


#End Region

#Region "Procedimientos"

#Region "Buscar"

#Region "Búsqueda"

    ''' <summary>
    ''' Parameters are rebuilt only while the upper thread is idle, so pressing Enter again does not
    ''' overwrite the running query's parameters. Both threads are still asked to run.
    ''' </summary>
    Private Sub Busqueda()
        Try
            'Para no ejecutar varias veces el mismo thread si le damos varias veces enter
            If myThreadConsultaGridSuperior.Estado = Recursos.Comun.Threads.ThreadConsulta.EstadoThread.Sin_Ejecutar Then
                ' The inferior instance created here is discarded below and replaced by a clone of
                ' the superior one.
                Dim myGestorParametrosSuperior As New Recursos.Comun.Datos.GestorParametros()
                Dim myGestorParametrosInferior As New Recursos.Comun.Datos.GestorParametros()

                uxToolStripProgressBar.Value = 10

                InicializaCadenaFiltro(uxToolStripStatusLabelFiltro.Text)

                ' Fills the parameters and also sets the period fields, group box captions and
                ' filter label. The filter label must be set before FinalizaCadenaFiltro reads it.
                EstablecerParametrosYCadenasFiltros(myGestorParametrosSuperior)
                ' Each thread gets its own copy, so neither query shares a parameter object with
                ' the other.
                myGestorParametrosInferior = myGestorParametrosSuperior.Clonar

                myThreadConsultaGridSuperior.GestorParametros = myGestorParametrosSuperior
                myThreadConsultaGridInferior.GestorParametros = myGestorParametrosInferior

                FinalizaCadenaFiltro(uxToolStripStatusLabelFiltro.Text)
            End If

            ' AppStarting on the form and WaitCursor on each grid. Each FinBusqueda handler
            ' restores only its own grid's cursor.
            Me.Cursor = Cursors.AppStarting
            uxgrdContratosAFacturar.Cursor = Cursors.WaitCursor
            uxgrdFacturacionReal.Cursor = Cursors.WaitCursor

            myThreadConsultaGridSuperior.Ejecuta()
            myThreadConsultaGridInferior.Ejecuta()
        Catch ex As Exception
            Log(ex, Me, True, "[Busqueda]")
        End Try
    End Sub

#End Region

#Region "Actualiza Grid"

    ''' <summary>
    ''' Refreshes one record after an edit. If the id is not yet in myDataTableDetalle, the fresh
    ''' row is added; otherwise the existing row's values are replaced in place.
    ''' </summary>
    Public Overrides Sub ActualizaGrid(ByRef id As Integer)
        Dim myRow As DataRow
        Dim myDatatable As DataTable

        Try
            ' A Nothing result means the id is not in the loaded table, so this is treated as a
            ' new record.
            myRow = Recursos.Comun.Datos.CompruebaValorRegistro(myDataTableDetalle, NombreIdRegistro, id)
            If myRow Is Nothing Then    'Nuevo
                Me.Cursor = Cursors.WaitCursor

                myDatatable = [Select](ProcSelect, NombreId, id)
                FormateaDataTable(myDatatable, uxgrdContratosAFacturar)

                ' An empty table is replaced by the freshly selected table, which brings its
                ' schema. Otherwise only the first returned row is imported.
                If myDataTableDetalle.Rows.Count = 0 Then
                    myDataTableDetalle = myDatatable
                Else
                    myDataTableDetalle.ImportRow(myDatatable.Rows(0))
                End If

                ActualizaContador()
                Me.Cursor = Cursors.Default
            Else                        'Existe y se actualiza
                Me.Cursor = Cursors.WaitCursor

                ' The id is read back from the found row rather than taken from the argument.
                myDatatable = [Select](ProcSelect, NombreId, myRow(NombreIdRegistro))
                FormateaDataTable(myDatatable, uxgrdContratosAFacturar)

                ' Copying ItemArray overwrites all column values of the existing row, so the grid
                ' row stays in its position.
                myRow.ItemArray = myDatatable.Rows(0).ItemArray
                Me.Cursor = Cursors.Default
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[ActualizaGrid]")
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Counts every row in myDataTableDetalle, group rows included, since no filtering is applied.
    ''' </summary>
    Public Overrides Sub ActualizaContador() 'Actualiza el contador de registros mostrados en el grid superior
        uxToolStripStatusLabelRegistros.Text = "Mostrando " & myDataTableDetalle.Rows.Count & " registro(s)"
    End Sub

#End Region

#Region "Fin Threads de Búsqueda"

    ''' <summary>
    ''' Runs when the upper query ends and loads its result into myDataTableDetalle before styling
    ''' the rows.
    ''' </summary>
    Private Sub myThreadConsultaGridSuperior_FinBusqueda(ByVal sender As Object, ByVal e As EventArgs) Handles myThreadConsultaGridSuperior.FinBusqueda
        Try
            myDataTableDetalle = myThreadConsultaGridSuperior.DataTable

            PintaGridSuperior()

            ' The form cursor is reset only if the lower thread is idle. Otherwise the lower
            ' handler resets it when it finishes.
            If myThreadConsultaGridInferior.Estado = Recursos.Comun.Threads.ThreadConsulta.EstadoThread.Sin_Ejecutar Then Me.Cursor = Cursors.Default
            uxgrdContratosAFacturar.Cursor = Cursors.Default
        Catch ex As Exception
            Log(ex, Me, True, "[myThreadConsultaGridSuperior_FinBusqueda]")
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the lower query ends. It loads the actual billing rows and, when requested,
    ''' continues straight into XML generation.
    ''' </summary>
    Private Sub ThreadConsultaGridInferior_FinBusqueda(ByVal sender As Object, ByVal e As EventArgs) Handles myThreadConsultaGridInferior.FinBusqueda
        Try
            myDataTableBasicPyme = myThreadConsultaGridInferior.DataTable

            PintaGridInferior()

            If myThreadConsultaGridSuperior.Estado = Recursos.Comun.Threads.ThreadConsulta.EstadoThread.Sin_Ejecutar Then Me.Cursor = Cursors.Default
            uxgrdFacturacionReal.Cursor = Cursors.Default

            ' The flag makes a single search also generate the XML, selecting every lower row
            ' first. It is cleared afterwards so later searches only refresh.
            If bLlamarAGenerarXMLFacturas = True Then
                uxgrdFacturacionReal.SelectAll()
                GenerarXMLFactura()
                bLlamarAGenerarXMLFacturas = False
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[ThreadConsultaGridInferior_FinBusqueda]")
        End Try
    End Sub

#End Region

#End Region

#Region "Establecer Parametros y Cadena Filtro"

    ''' <summary>
    ''' Works out the training period and the billing period from one combo selection, one period
    ''' apart. It stores them in form fields, builds the captions and the billing month, and adds
    ''' query parameters only when a GestorParametros is passed.
    ''' </summary>
    Private Sub EstablecerParametrosYCadenasFiltros(Optional ByRef myGestorParametros As GestorParametros = Nothing)
        Dim myDataTable As DataTable
        Dim iIdTipoPeriodoFacturacion As Integer
        Dim sPeriodoFacturacion As String
        Dim iOffSet As Integer
        Dim sTipoEntidad As String

        Try
            ' Combo indices are used as row indices into this DataTable, so the combo items must
            ' be in the same order as its rows.
            myDataTable = TryCast(uxcmbPeriodo.DataSource, DataTable)

            ' Sets the entity wording used in the captions and the one-period shift between
            ' training and billing. For any other entity id, iOffSet stays 0 and the entity text
            ' is empty.
            Select Case iIdTipoEntidad
                Case 74 'Cliente
                    sTipoEntidad = "cliente"
                    iOffSet = 1
                Case 41 'Asesoría
                    sTipoEntidad = "asesoría"
                    iOffSet = 1
                Case 16 'Empresa colaboradora
                    sTipoEntidad = "empresa colaboradora"
                    iOffSet = 1
            End Select

            ' When training mode is on, the selected period is the training period and billing is
            ' the next one.
            If uxoptPeriodoFormacion.Checked Then
                If uxchkPeriodo.Checked And uxcmbPeriodo.SelectedItem IsNot Nothing Then    'Periodo de formación:
                    sPeriodoFormacion = uxcmbPeriodo.Text.ToLower()
                    sAñoFormacion = uxNumericUpDownAño.Value

                    iIdTipoPeriodoFormacion = uxcmbPeriodo.SelectedValue

                    ' Wraps past the end of the list. Example with 12 items and offset 1:
                    ' selecting index 11 gives 11+1-12 = row 0 for billing, in the next year.
                    If uxcmbPeriodo.SelectedIndex + iOffSet > uxcmbPeriodo.Items.Count - 1 Then    'Al intentar acceder a un elemento que está en este momento invisible sumamos un año para mostrarlo correctamente y restamos el total de elementos de la lista:
                        sPeriodoFacturacion = CType(myDataTable.Rows(uxcmbPeriodo.SelectedIndex + iOffSet - uxcmbPeriodo.Items.Count)("Nombre"), String).ToLower
                        sAñoFacturacion = Convert.ToInt32(uxNumericUpDownAño.Value) + 1

                        iIdTipoPeriodoFacturacion = CType(myDataTable.Rows(uxcmbPeriodo.SelectedIndex + iOffSet - uxcmbPeriodo.Items.Count)("IdTipo"), Integer)

                        If Not myGestorParametros Is Nothing Then
                            ' The training-period parameter always comes from the selected row
                            ' itself, not from the shifted row.
                            myGestorParametros.Add("@IdTipoPeriodoFormacion", myDataTable.Rows(uxcmbPeriodo.SelectedIndex)("IdTipo"))
                        End If
                    Else
                        sPeriodoFacturacion = CType(myDataTable.Rows(uxcmbPeriodo.SelectedIndex + iOffSet)("Nombre"), String).ToLower
                        sAñoFacturacion = sAñoFormacion

                        iIdTipoPeriodoFacturacion = CType(myDataTable.Rows(uxcmbPeriodo.SelectedIndex + iOffSet)("IdTipo"), Integer)

                        If Not myGestorParametros Is Nothing Then
                            myGestorParametros.Add("@IdTipoPeriodoFormacion", myDataTable.Rows(uxcmbPeriodo.SelectedIndex)("IdTipo"))
                        End If
                    End If

                    If Not myGestorParametros Is Nothing Then
                        myGestorParametros.Add("@AnoFormacion", sAñoFormacion)
                    End If
                Else
                    ' With no period chosen, "()" placeholders appear in the captions and the
                    ' billing month is reset to 0. No period parameters are added.
                    sPeriodoFormacion = "()"
                    sPeriodoFacturacion = "()"
                    sAñoFacturacion = String.Empty
                    iMesFacturacion = 0
                End If
            Else
                ' In billing mode, the selected period is the billing period and training is the
                ' one before it.
                If uxchkPeriodo.Checked And uxcmbPeriodo.SelectedItem IsNot Nothing Then
                    sPeriodoFacturacion = uxcmbPeriodo.Text.ToLower()
                    sAñoFacturacion = Convert.ToInt32(uxNumericUpDownAño.Value)

                    iIdTipoPeriodoFacturacion = uxcmbPeriodo.SelectedValue

                    'meses
                    If uxcmbPeriodo.SelectedIndex - iOffSet < 0 Then
                        ' Wraps before the start. Example with 12 items: selecting index 0 gives
                        ' 0-1+12 = row 11 for training, in the previous year.
                        sPeriodoFormacion = CType(myDataTable.Rows(uxcmbPeriodo.SelectedIndex - iOffSet + uxcmbPeriodo.Items.Count)("Nombre"), String).ToLower
                        sAñoFormacion = Convert.ToInt32(uxNumericUpDownAño.Value) - 1
                        iIdTipoPeriodoFormacion = CType(myDataTable.Rows(uxcmbPeriodo.SelectedIndex - iOffSet + uxcmbPeriodo.Items.Count)("IdTipo"), Integer)

                        If Not myGestorParametros Is Nothing Then
                            myGestorParametros.Add("@IdTipoPeriodoFormacion", myDataTable.Rows(uxcmbPeriodo.SelectedIndex - iOffSet + uxcmbPeriodo.Items.Count)("IdTipo"))
                        End If
                    Else
                        sPeriodoFormacion = CType(myDataTable.Rows(uxcmbPeriodo.SelectedIndex - iOffSet)("Nombre"), String).ToLower
                        sAñoFormacion = sAñoFacturacion
                        iIdTipoPeriodoFormacion = CType(myDataTable.Rows(uxcmbPeriodo.SelectedIndex - iOffSet)("IdTipo"), Integer)

                        If Not myGestorParametros Is Nothing Then
                            myGestorParametros.Add("@IdTipoPeriodoFormacion", myDataTable.Rows(uxcmbPeriodo.SelectedIndex - iOffSet)("IdTipo"))
                        End If
                    End If

                    If Not myGestorParametros Is Nothing Then
                        myGestorParametros.Add("@AnoFormacion", sAñoFormacion)
                    End If
                Else
                    sPeriodoFacturacion = "()"
                    sPeriodoFormacion = "()"
                    sAñoFacturacion = String.Empty
                    iMesFacturacion = 0
                End If
            End If

            ' These three parameters are added whichever mode or period is active.
            If Not myGestorParametros Is Nothing Then  'Rellenamos los atributos de los filtros
                myGestorParametros.Add("@IdTipoEntidad", iIdTipoEntidad)
                myGestorParametros.Add(uxfltCentroFormacion.NombreParametro, uxfltCentroFormacion.Valor)
                myGestorParametros.Add(uxcmbFacturable.NombreParametro, uxcmbFacturable.Valor)
            End If

            uxGroupBoxContratosAFacturar.Text = "Contratos con formación en " & sPeriodoFormacion & " de " & sAñoFormacion & ", a facturar en " & sPeriodoFacturacion & " de " & sAñoFacturacion & ", agrupados por " & sTipoEntidad
            uxGroupBoxFacturacionReal.Text = "Facturación real de contratos con formación en " & sPeriodoFormacion & " de " & sAñoFormacion & ", a facturar en " & sPeriodoFacturacion & " de " & sAñoFacturacion & ", por " & sTipoEntidad

            uxToolStripStatusLabelFiltro.Text = "Filtrando por: " & uxGroupBoxContratosAFacturar.Text

            ' Turns the billing period id into a starting month. Ids 105 to 108 map to 1, 4, 7 and
            ' 10; for example, 107-105 = 2 gives month 7. Ids 93 to 104 map to months 1 to 12; for
            ' example, 100-93+1 = 8. Any other id leaves iMesFacturacion unchanged.
            If iIdTipoPeriodoFacturacion >= 105 And iIdTipoPeriodoFacturacion <= 108 Then
                Select Case iIdTipoPeriodoFacturacion - 105
                    Case 0
                        iMesFacturacion = 1
                    Case 1
                        iMesFacturacion = 4
                    Case 2
                        iMesFacturacion = 7
                    Case 3
                        iMesFacturacion = 10
                End Select
            ElseIf iIdTipoPeriodoFacturacion >= 93 And iIdTipoPeriodoFacturacion <= 104 Then
                iMesFacturacion = iIdTipoPeriodoFacturacion - 93 + 1
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[EstablecerParametrosYCadenasFiltros]")
        End Try
    End Sub

#End Region

#Region "ClickCell Grid Superior"

    ''' <summary>
    ''' Expands or collapses the group under the clicked row, using the grouping-level column.
    ''' </summary>
    Private Sub uxgrdContratosAFacturar_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles uxgrdContratosAFacturar.DoubleClick
        Try
            AlternarExpansionFilas(uxgrdContratosAFacturar, uxColumnNivelAgrupado.Index)
        Catch ex As Exception
            Log(ex, Me, True, "[uxgrdContratosAFacturar_DoubleClick]")
        End Try
    End Sub

    Private Sub uxbtnExpandirTodo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnExpandirTodo.Click
        Try
            If uxgrdContratosAFacturar.DataSource IsNot Nothing Then
                ' Grouped mode is set and the grid repainted before expanding, so rows above level
                ' 1 are visible again first.
                bAgrupado = True

                PintaGridSuperior()
                AlternarExpansionFilas(uxgrdContratosAFacturar, uxColumnNivelAgrupado.Index, True, ExpansionFilas.Grupo_Expandido)
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnExpandirTodo_Click]")
        End Try
    End Sub

    Private Sub uxbtnAgruparTodo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnAgruparTodo.Click
        Try
            If uxgrdContratosAFacturar.DataSource IsNot Nothing Then
                bAgrupado = True

                PintaGridSuperior()
                AlternarExpansionFilas(uxgrdContratosAFacturar, uxColumnNivelAgrupado.Index, True, ExpansionFilas.Grupo_Contraido)
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnAgruparTodo_Click]")
        End Try
    End Sub

    Private Sub uxbtnSinAgrupar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnSinAgrupar.Click
        ' Ungrouped mode hides level-2 rows when repainting.
        bAgrupado = False
        PintaGridSuperior()
    End Sub

    Private Sub uxbtnSeleccionarDiferencias_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnSeleccionarDiferencias.Click
        Try
            ' In the upper grid, only level-0 rows are selected or deselected by their amount
            ' difference. Group rows keep whatever selection they already had.
            For Each myGridRow As DataGridViewRow In uxgrdContratosAFacturar.Rows
                If CInt(IsNull(myGridRow.Cells(uxColumnNivelAgrupado.Index).Value, 0)) = 0 Then
                    myGridRow.Selected = (Not CInt(IsNull(myGridRow.Cells(uxColumnDiferenciaImporte.Index).Value, 0)) = 0)
                End If
            Next

            ' Every lower row is selected only if its difference is not zero. Null counts as 0.
            For Each myGridRow As DataGridViewRow In uxgrdFacturacionReal.Rows
                myGridRow.Selected = (Not CInt(IsNull(myGridRow.Cells(uxColumnDiferenciaImporteFacturacion.Index).Value, 0)) = 0)
            Next
        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnSeleccionarDiferencias_Click]")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Shows the password dialog modally and returns whether the entry matched sContraseña. Using
    ''' disposes the dialog once it closes.
    ''' </summary>
    Private Function ComprobarContraseña() As Boolean
        Using formContraseña As New RecursosCF.ComprobarContraseñaForm()
            formContraseña.ContraseñaCorrecta = sContraseña
            formContraseña.StartPosition = FormStartPosition.CenterScreen
            formContraseña.ShowDialog()
            Return formContraseña.Validado
        End Using
    End Function

    ''' <summary>
    ''' Styles each upper row by grouping level and amount difference, sets its visibility for the
    ''' grouped or ungrouped mode, and shows the tariff icon on level-0 rows only.
    ''' </summary>
    Private Sub PintaGridSuperior()
        Try
            For Each myGridRow As DataGridViewRow In uxgrdContratosAFacturar.Rows
                Select Case CInt(myGridRow.Cells(uxColumnNivelAgrupado.Index).Value)
                    Case 0  'FILA SIN AGRUPAR
                        ' For the client entity, a detail row is shown in coral unless the
                        ' invoice-record column equals 1.
                        If iIdTipoEntidad = 74 Then
                            If Not CInt(myGridRow.Cells(uxColumnExisteRegistroFactura.Index).Value) = 1 Then
                                myGridRow.DefaultCellStyle.BackColor = Color.LightCoral
                            End If
                        End If
                    Case 2
                        myGridRow.DefaultCellStyle.BackColor = Color.LightGreen
                    Case 3
                        myGridRow.DefaultCellStyle.BackColor = Color.LightBlue
                End Select

                ' Red marks any non-zero difference. Black is set explicitly so a row that was red
                ' earlier is reset on repaint.
                If Not CInt(IsNull(myGridRow.Cells(uxColumnDiferenciaImporte.Index).Value, 0)) = 0 Then
                    myGridRow.Cells(uxColumnDiferenciaImporte.Index).Style.ForeColor = Color.Red
                Else
                    myGridRow.Cells(uxColumnDiferenciaImporte.Index).Style.ForeColor = Color.Black
                End If

                If bAgrupado Then
                    ' Grouped mode only makes rows above level 1 visible. It hides nothing, so
                    ' level-0 rows keep their current expansion state.
                    If CInt(IsNull(myGridRow.Cells(uxColumnNivelAgrupado.Index).Value, 0)) > 1 Then
                        myGridRow.Visible = True
                    End If
                Else
                    ' DataGridView does not allow hiding the current row, so the current cell is
                    ' cleared before level-2 rows are hidden.
                    uxgrdContratosAFacturar.CurrentCell = Nothing
                    If CInt(IsNull(myGridRow.Cells(uxColumnNivelAgrupado.Index).Value, 0)) = 2 Then
                        myGridRow.Visible = False
                    Else
                        myGridRow.Visible = True
                    End If
                End If

                If CInt(IsNull(myGridRow.Cells(uxColumnNivelAgrupado.Index).Value, 0)) = 0 Then    'Fila sin agrupar: pintamos $
                    ' The image tells the user which rows open the tariff editor. The CellClick
                    ' handler checks for the same level 0.
                    TryCast(myGridRow.Cells(uxColumnVerTarifas.Index), DataGridViewImageCell).Value = CType(GLOBAL_ResourceManager.GetObject("DineroVerde16"), Image)
                Else
                    TryCast(myGridRow.Cells(uxColumnVerTarifas.Index), DataGridViewImageCell).Value = Nothing
                End If
            Next
        Catch ex As Exception
            Log(ex, Me, True, "[PintaGridSuperior]")
        End Try
    End Sub

    ''' <summary>
    ''' Styles the lower grid. For the client entity, rows whose client-billable column is not 1 are
    ''' shown in coral, and non-zero differences are shown in red.
    ''' </summary>
    Private Sub PintaGridInferior()
        Try
            For Each myGridRow As DataGridViewRow In uxgrdFacturacionReal.Rows
                If iIdTipoEntidad = 74 Then
                    If Not CInt(myGridRow.Cells(uxColumnFacturableCliente.Index).Value) = 1 Then
                        myGridRow.DefaultCellStyle.BackColor = Color.LightCoral
                    End If
                End If

                If Not CInt(IsNull(myGridRow.Cells(uxColumnDiferenciaImporteFacturacion.Index).Value, 0)) = 0 Then
                    myGridRow.Cells(uxColumnDiferenciaImporteFacturacion.Index).Style.ForeColor = Color.Red
                Else
                    myGridRow.Cells(uxColumnDiferenciaImporteFacturacion.Index).Style.ForeColor = Color.Black
                End If
            Next
        Catch ex As Exception
            Log(ex, Me, True, "[PintaGridInferior]")
        End Try
    End Sub

    ''' <summary>
    ''' A click on the tariff column of a level-0 row opens the billing-period tariff editor for
    ''' that contract. Clicks on any other column or row do nothing.
    ''' </summary>
    Private Sub uxgrdContratosAFacturar_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdContratosAFacturar.CellClick
        Try
            Dim myRow As DataRow = CogeRegistroActual(uxgrdContratosAFacturar)

            If e.ColumnIndex = uxColumnVerTarifas.Index AndAlso CInt(IsNull(myRow(uxColumnNivelAgrupado.DataPropertyName), 0)) = 0 Then
                Dim formCambiosTarifas As New ContratosFormacionPeriodosFacturacionModiForm()

                ' When the editor finishes saving, VolverBuscar reruns the whole search so both
                ' grids show the changed tariffs.
                AddHandler formCambiosTarifas.FinGuardado, AddressOf VolverBuscar

                formCambiosTarifas.IdContratoFormacion = myRow(uxColumnIdContratoFormacion.DataPropertyName)
                formCambiosTarifas.MdiParent = GLOBAL_FormularioPrincipalInstancia
                ' The editor is opened as a non-modal MDI child. Clearing the local reference does
                ' not close it, and the handler stays attached.
                formCambiosTarifas.Show()
                formCambiosTarifas = Nothing
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxgrdContratosAFacturar_CellClick]")
        End Try
    End Sub

    Private Sub VolverBuscar(ByVal sender As Object, ByVal e As EventArgs)
        Busqueda()
    End Sub

    ''' <summary>
    ''' Behind the password check, runs the clear-date procedure once for each selected lower row,
    ''' then searches again to show the result.
    ''' </summary>
    Private Sub uxbtnBorrarFecha_Click(sender As Object, e As EventArgs) Handles uxbtnBorrarFecha.Click
        Try
            If ComprobarContraseña() Then
                Me.Cursor = Cursors.WaitCursor
                Dim myDataTable As DataTable = CogeDataTableRegistrosSeleccionados(uxgrdFacturacionReal)

                ' A Nothing table means no rows are selected, so the user is told and nothing is
                ' executed.
                If myDataTable Is Nothing Then
                    MsgBox("No hay facturas seleccionadas.", MsgBoxStyle.Information, "Informes")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                For Each myRow As DataRow In myDataTable.Rows
                    ' Each row is updated in its own call. If one fails, the Catch logs it, and
                    ' the rows after it and the refreshing search are skipped.
                    Execute("up_cf_FacturacionBPyme_Update_BorrarFechaGeneracionXML", "@IdFacturacionBPyme", myRow("IdFacturacionBPyme"))
                Next
                MsgBox("Se borraron las fechas de generación de XML.", MsgBoxStyle.Information, "Información")
                Busqueda()
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnBorrarFecha_Click]")
        Finally
            ' Restores the cursor on every exit path, including a cancelled password check.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

End Class
