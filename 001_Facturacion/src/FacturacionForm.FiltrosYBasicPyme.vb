' Derives a training (formación) period and a billing period from the period combo, the year
' spinner and the entity type. It uses them to caption the grids and the status bar and to fill
' search parameters. The resulting period values are kept in form fields that the BasicPyme export
' and delete handlers read instead of the controls, so those handlers act on whatever the last
' call to EstablecerParametrosYCadenasFiltros left there. Export walks the grouped detail table,
' writing an invoice header for each grouped row followed by its invoice lines, and is refused
' when invoices already exist for that training period, year and entity type. Other handlers
' toggle row grouping in the contracts grid and, behind a password dialog, clear XML generation
' dates on the selected real-billing rows.
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores

Partial Public Class FacturacionForm
    Inherits GalvaraFormBusqueda

#Region " FunNcioNes Y SubrutiNas "
    Private Sub EstablecerParametrosYCadenasFiltros(Optional ByRef myGestorParametros As Datos.GestorParametros = Nothing)
        Try


            ' Rows of this table are indexed with the combo's SelectedIndex, and the wrap-around
            ' arithmetic below uses Items.Count as the row count, so the combo must list the
            ' table's rows in the same order.
            Dim dtPe As DataTable = TryCast(uxcmbPeriodo.DataSource, DataTable)
            Dim sPeriodoFacturacion As String
            Dim sEntidades As String
            Dim iAvanceAsignado As Integer
            Dim iIdTipoPeriodoFacturacion As Integer


            ' Each of the three entity types handled here sets the caption noun and an offset of
            ' one period between training and billing. Any other value leaves the noun Nothing,
            ' which prints as empty, and the offset 0, so both periods become the same entry.
            Select Case iIdTipoEntidad
                Case 74
                    sEntidades = "cliente"
                    iAvanceAsignado = 1
                Case 41
                    sEntidades = "asesoría"
                    iAvanceAsignado = 1
                Case 16
                    sEntidades = "empresa colaboradora"
                    iAvanceAsignado = 1
            End Select

            ' With the training option on, the chosen entry is the training period and billing
            ' falls iAvanceAsignado entries later; otherwise the chosen entry is the billing
            ' period and training falls that many entries earlier.
            If Me.uxoptPeriodoFormacion.Checked Then

                If uxchkPeriodo.Checked And Not uxcmbPeriodo.SelectedItem Is Nothing Then

                    sPeriodoFormacion = uxcmbPeriodo.Text.ToLower
                    sAñoFormacion = uxNumericUpDownAño.Value
                    iIdTipoPeriodoFormacion = uxcmbPeriodo.SelectedValue


                    ' Forward wrap: with 12 entries, index 11 and offset 1 gives 12 > 11, so
                    ' billing uses row 11 + 1 - 12 = 0 of the following year.
                    If uxcmbPeriodo.SelectedIndex + iAvanceAsignado > uxcmbPeriodo.Items.Count - 1 Then
                        sPeriodoFacturacion = CStr(dtPe.Rows(uxcmbPeriodo.SelectedIndex + iAvanceAsignado - uxcmbPeriodo.Items.Count)("Nombre")).ToLower
                        sAñoFacturacion = CStr(Convert.ToInt32(uxNumericUpDownAño.Value) + 1)
                        iIdTipoPeriodoFacturacion = CInt(dtPe.Rows(uxcmbPeriodo.SelectedIndex + iAvanceAsignado - uxcmbPeriodo.Items.Count)("IdTipo"))


                        If Not myGestorParametros Is Nothing Then
                            ' In both branches this parameter takes the IdTipo of the selected
                            ' row, which is the training period here.
                            myGestorParametros.Add("@IdTipoPeriodoFormacion", dtPe.Rows(uxcmbPeriodo.SelectedIndex)("IdTipo"))
                        End If
                    Else
                        sPeriodoFacturacion = CStr(dtPe.Rows(uxcmbPeriodo.SelectedIndex + iAvanceAsignado)("Nombre")).ToLower
                        sAñoFacturacion = sAñoFormacion
                        iIdTipoPeriodoFacturacion = CInt(dtPe.Rows(uxcmbPeriodo.SelectedIndex + iAvanceAsignado)("IdTipo"))


                        If Not myGestorParametros Is Nothing Then
                            myGestorParametros.Add("@IdTipoPeriodoFormacion", dtPe.Rows(uxcmbPeriodo.SelectedIndex)("IdTipo"))
                        End If
                    End If

                    If Not myGestorParametros Is Nothing Then
                        myGestorParametros.Add("@AnoFormacion", sAñoFormacion)
                    End If


                Else
                    ' With no period chosen, the captions get placeholders, the billing year is
                    ' emptied and the month set to 0, which makes the export and delete handlers
                    ' exit early. The training year and period id keep their previous values, and
                    ' no period parameters are added.
                    sPeriodoFormacion = "()"
                    sPeriodoFacturacion = "()"
                    sAñoFacturacion = String.Empty
                    iMesFacturacion = 0
                End If

            Else

                If uxchkPeriodo.Checked And Not uxcmbPeriodo.SelectedItem Is Nothing Then

                    sPeriodoFacturacion = uxcmbPeriodo.Text.ToLower
                    ' The integer year is stored into the string field by implicit conversion.
                    sAñoFacturacion = Convert.ToInt32(uxNumericUpDownAño.Value)
                    iIdTipoPeriodoFacturacion = CInt(uxcmbPeriodo.SelectedValue)

                    ' Backward wrap: with 12 entries, index 0 and offset 1 gives -1, so training
                    ' uses row 0 - 1 + 12 = 11 of the previous year.
                    If uxcmbPeriodo.SelectedIndex - iAvanceAsignado < 0 Then
                        sPeriodoFormacion = CStr(dtPe.Rows(uxcmbPeriodo.SelectedIndex - iAvanceAsignado + uxcmbPeriodo.Items.Count)("Nombre")).ToLower
                        sAñoFormacion = CStr(Convert.ToInt32(uxNumericUpDownAño.Value) - 1)
                        iIdTipoPeriodoFormacion = CInt(dtPe.Rows(uxcmbPeriodo.SelectedIndex - iAvanceAsignado + uxcmbPeriodo.Items.Count)("IdTipo"))

                        If Not myGestorParametros Is Nothing Then
                            myGestorParametros.Add("@IdTipoPeriodoFormacion", dtPe.Rows(uxcmbPeriodo.SelectedIndex - iAvanceAsignado + uxcmbPeriodo.Items.Count)("IdTipo"))
                        End If
                    Else
                        sPeriodoFormacion = CStr(dtPe.Rows(uxcmbPeriodo.SelectedIndex - iAvanceAsignado)("Nombre")).ToLower
                        ' Without a wrap, the training period shares the billing year.
                        sAñoFormacion = sAñoFacturacion
                        iIdTipoPeriodoFormacion = CInt(dtPe.Rows(uxcmbPeriodo.SelectedIndex - iAvanceAsignado)("IdTipo"))

                        If Not myGestorParametros Is Nothing Then
                            myGestorParametros.Add("@IdTipoPeriodoFormacion", dtPe.Rows(uxcmbPeriodo.SelectedIndex - iAvanceAsignado)("IdTipo"))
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

            If Not myGestorParametros Is Nothing Then
                myGestorParametros.Add("@IdTipoEntidad", iIdTipoEntidad)
            End If

            uxGroupBoxContratosAFacturar.Text = "Contratos con formación en " & sPeriodoFormacion & " de " & sAñoFormacion & ", a facturar en " & sPeriodoFacturacion & " de " & sAñoFacturacion & ", agrupados por " & sEntidades
            uxGroupBoxFacturacionReal.Text = "Facturación real de contratos con formación en " & sPeriodoFormacion & " de " & sAñoFormacion & ", a facturar en " & sPeriodoFacturacion & " de " & sAñoFacturacion & ", por " & sEntidades


            ' The status bar repeats the contracts caption, so both always describe the same
            ' filter.
            uxToolStripStatusLabelFiltro.Text = "Filtrando por: " & uxGroupBoxContratosAFacturar.Text

            ' The billing month comes from the billing period id: quarter ids 105 to 108 map to
            ' their first months 1, 4, 7 and 10. Any id outside both ranges, including the 0 left
            ' when no period is chosen, leaves iMesFacturacion as it was.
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
                ' Monthly ids run 93 to 104, so for example 97 gives 97 - 93 + 1 = 5.
                iMesFacturacion = iIdTipoPeriodoFacturacion - 93 + 1
            End If


        Catch ex As Exception
            ' On failure, fields assigned before the exception keep their new values.
            Log(ex, Me)
        End Try
    End Sub

#End Region

    Private Sub uxgrdContratosAFacturar_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrdContratosAFacturar.DoubleClick
        Try
            ' Toggles grouping for the clicked area through the shared helper, keyed by the
            ' grouping-level column.
            AlternarExpansionFilas(uxgrdContratosAFacturar, uxColumnNivelAgrupado.Index)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnExpandirTodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnExpandirTodo.Click
        Try
            AlternarExpansionFilas(uxgrdContratosAFacturar, uxColumnNivelAgrupado.Index, True, ExpansionFilas.Expandir)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnAgruparTodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAgruparTodo.Click
        Try
            AlternarExpansionFilas(uxgrdContratosAFacturar, uxColumnNivelAgrupado.Index, True, ExpansionFilas.Agrupar)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a modal dialog given sContraseña as the expected value and returns its Validado flag
    ''' once it closes; Using disposes the dialog afterwards.
    ''' </summary>
    Private Function ComprobarContraseña() As Boolean
        Using comprobarcontraseñaform As New RecursosCF.ComprobarContraseñaForm()

            comprobarcontraseñaform.ContraseñaCorrecta = sContraseña
            comprobarcontraseñaform.StartPosition = FormStartPosition.CenterScreen
            comprobarcontraseñaform.ShowDialog()
            Return comprobarcontraseñaform.Validado
        End Using
    End Function

    Private Sub uxbtnPasarABasicPyme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnPasarABasicPyme.Click
        Try
            Dim sConcepto As String
            Dim sConceptoLinea As String
            Dim gestorNoVal As New Datos.GestorParametros
            Dim iIdFacturacionBPyme As Long
            Dim myRow As DataRow
            Dim dt As DataTable

            ' An empty billing year or month 0 means no period was selected when the filters were
            ' last set, so nothing is exported.
            If sAñoFacturacion = String.Empty Or iMesFacturacion = 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            gestorNoVal.Add("@IdTipoPeriodoFormacion", iIdTipoPeriodoFormacion)
            gestorNoVal.Add("@AnoFormacion", sAñoFormacion)
            gestorNoVal.Add("@IdTipoEntidad", iIdTipoEntidad)

            ' Any existing BasicPyme row for this training period, year and entity type blocks the
            ' export, so a period is exported at most once until it is deleted.
            dt = Datos.Select("up_cf_FacturacionBPyme_Select", gestorNoVal)

            If Not dt Is Nothing Then
                If dt.Rows.Count > 0 Then
                    MsgBox("Las facturas del período seleccionado ya están exportadas al BasicPyme.", MsgBoxStyle.Information, "Facturación")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If

            If MsgBox("¿Confirma que desea exportar las facturas a BasicPyme?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmación") <> MsgBoxResult.Yes Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If


            ' Row order matters: each level-2 row inserts a header and stores its new id, and the
            ' level-0 rows that follow are attached to that id. Level-0 rows before the first
            ' header are skipped because the id is still 0, and rows of other levels are ignored.
            For Each myRow In myDataTableDetalle.Rows
                ' A fresh collector per row is needed because each insert adds its own output
                ' parameter and a different parameter set.
                gestorNoVal = New Datos.GestorParametros
                If CInt(myRow("NivelAgrupado")) = 2 Then
                    'Grabar línea
                    If iIdTipoPeriodoFormacion >= 105 And iIdTipoPeriodoFormacion <= 108 Then
                        'trimestral
                        sConcepto = "Facturación de la formación correspondiente al " & sPeriodoFormacion & " de " & sAñoFormacion
                    ElseIf iIdTipoPeriodoFormacion >= 93 And iIdTipoPeriodoFormacion <= 104 Then
                        'mensual
                        sConcepto = "Facturación de la formación correspondiente al mes de " & sPeriodoFormacion & " de " & sAñoFormacion
                    End If

                    gestorNoVal.Add("@IdFacturacionBPyme", 0, ParameterDirection.Output)
                    gestorNoVal.Add("@IdEntidad", myRow("IdEntidad"))
                    gestorNoVal.Add("@IdTipoEntidad", iIdTipoEntidad)
                    ' The invoice date is built as day 1 of the billing month, for example month 4
                    ' gives "01/4/" followed by the billing year.
                    gestorNoVal.Add("@FechaFactura", "01/" & iMesFacturacion & "/" & sAñoFacturacion)
                    gestorNoVal.Add("@Importe", myRow("Importe"))
                    gestorNoVal.Add("@IdTipoPeriodoFormacion", iIdTipoPeriodoFormacion)
                    gestorNoVal.Add("@AnoFormacion", sAñoFormacion)


                    ' Entity type 74 is sent as 0 and types 41 and 16 as 1; for any other type the
                    ' parameter is not added.
                    Select Case iIdTipoEntidad
                        Case 74
                            gestorNoVal.Add("@FacturaClienteProveedor", 0)
                        Case 41
                            gestorNoVal.Add("@FacturaClienteProveedor", 1)
                        Case 16
                            gestorNoVal.Add("@FacturaClienteProveedor", 1)
                    End Select

                    gestorNoVal.Add("@ConceptoFactura", sConcepto)
                    Datos.Execute("up_cf_FacturacionBPyme_Insert", gestorNoVal)
                    ' The output value read here becomes the parent id for the invoice lines that
                    ' follow.
                    iIdFacturacionBPyme = CInt(gestorNoVal("@IdFacturacionBPyme").Value)
                ElseIf CInt(myRow("NivelAgrupado")) = 0 And iIdFacturacionBPyme > 0 Then
                    'Grabar línea de factura
                    sConceptoLinea = "" & CStr(myRow("NombreAlumno")) & " " & CStr(myRow("Contrato")) & ". Días de formación: " & CStr(myRow("DiasPeriodo")) & ". " & CStr(myRow("Mes"))
                    ' Each invoice line links one training contract to the current header, with
                    ' its days, hours and rate, and a text built from the student, contract, days
                    ' and month columns.
                    gestorNoVal.Add("@IdFacturacionBPymeLinea", 0, ParameterDirection.Output)
                    gestorNoVal.Add("@IdFacturacionBPyme", iIdFacturacionBPyme)
                    gestorNoVal.Add("@IdContratoFormacion", myRow("IdContratoFormacion"))
                    gestorNoVal.Add("@Dias", myRow("DiasPeriodo"))
                    gestorNoVal.Add("@Horas", myRow("HorasPeriodo"))
                    gestorNoVal.Add("@Tarifa", myRow("Tarifa"))

                    Select Case iIdTipoEntidad
                        Case 74
                            gestorNoVal.Add("@FacturaClienteProveedor", 0)
                        Case 41
                            gestorNoVal.Add("@FacturaClienteProveedor", 1)
                        Case 16
                            gestorNoVal.Add("@FacturaClienteProveedor", 1)
                    End Select

                    gestorNoVal.Add("@ConceptoLineaFactura", sConceptoLinea)
                    Datos.Execute("up_cf_FacturacionBPymeLineas_Insert", gestorNoVal)

                End If
            Next

            MsgBox("Las facturas han sido exportadas al BasicPyme correctamente.", MsgBoxStyle.Information, "Facturación")
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnEliminarDeBasicPyme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminarDeBasicPyme.Click
        Try
            Dim gestNoVal As New Datos.GestorParametros
            Dim dt As DataTable

            ' Uses the same guard as the export: without a selected period there is nothing to
            ' delete.
            If sAñoFacturacion = String.Empty Or iMesFacturacion = 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            gestNoVal.Add("@IdTipoPeriodoFormacion", iIdTipoPeriodoFormacion)
            gestNoVal.Add("@AnoFormacion", sAñoFormacion)
            gestNoVal.Add("@IdTipoEntidad", iIdTipoEntidad)

            dt = Datos.Select("up_cf_FacturacionBPyme_Select", gestNoVal)

            ' Deletion is only offered when the select finds existing rows for this period, year
            ' and entity type.
            If dt.Rows.Count = 0 Then
                MsgBox("No puede eliminar las facturas del período seleccionado porque no están creadas en el BasicPyme.", MsgBoxStyle.Information, "Facturación")
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            If MsgBox("¿Confirma que desea eliminar las facturas de BasicPyme?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmación") <> MsgBoxResult.Yes Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' A new collector is built with the same three values for the delete procedure.
            gestNoVal = New Datos.GestorParametros
            gestNoVal.Add("@IdTipoEntidad", iIdTipoEntidad)
            gestNoVal.Add("@IdTipoPeriodoFormacion", iIdTipoPeriodoFormacion)
            gestNoVal.Add("@AnoFormacion", sAñoFormacion)
            Datos.Execute("up_cf_FacturacionBPyme_Delete", gestNoVal)
            MsgBox("Las facturas han sido eliminadas del BasicPyme correctamente.", MsgBoxStyle.Information, "Facturación")
        Catch ex As SqlClient.SqlException
            ' SQL errors of severity 16 are shown to the user as their message text; errors of any
            ' other severity are logged.
            If ex.Class = 16 Then
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Atención")
                Me.Cursor = Cursors.Default
            Else
                Log(ex, Me)
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnBorrarFecha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnBorrarFecha.Click
        Try
            ' The clearing step only runs after the password dialog validates; otherwise the click
            ' does nothing.
            If ComprobarContraseña() Then
                Me.Cursor = Cursors.WaitCursor

                ' A Nothing result means no rows are selected in the real-billing grid.
                Dim dt As DataTable = CogeDataTableRegistrosSeleccionados(uxgrdFacturacionReal)

                If dt Is Nothing Then
                    MsgBox("No hay facturas seleccionadas.", MsgBoxStyle.Information, "Informes")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                For Each dr As DataRow In dt.Rows
                    ' Clears the XML generation date for each selected invoice, one procedure call
                    ' per IdFacturacionBPyme.
                    Datos.Execute("up_cf_FacturacionBPyme_Update_BorrarFechaGeneracionXML", "@IdFacturacionBPyme", dr("IdFacturacionBPyme"))
                Next

                MsgBox("Se borraron las fechas de generación de XML.", MsgBoxStyle.Information, "Información")
                ' Reruns the search so the grid shows the cleared dates.
                Busqueda()
            End If

        Catch ex As Exception
            Log(ex, Me)
        Finally
            ' Finally runs on every exit path, including the early Exit Sub, so the wait cursor is
            ' always restored.
            Me.Cursor = Cursors.Default
        End Try
    End Sub


End Class
