' Works out a training period and a billing period from the period combo. It also builds the
' filter captions and stored-procedure parameters, and exports or deletes that period's invoices
' in BasicPyme. EstablecerParametrosYCadenasFiltros fills the form-level fields sPeriodoFormacion,
' sAñoFormacion, iIdTipoPeriodoFormacion, sAñoFacturacion and iMesFacturacion, which both
' BasicPyme handlers read, so it must run before either button is used. Export refuses if headers
' already exist for the period, and delete refuses if none exist. Export walks myDataTableDetalle
' in order, writing a header for each entity row and a line for each contract row under it.
Imports System.Data.SqlClient
Imports RecursosCF.Buscadores
Imports RecursosCF.Formularios
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports System.Linq
Imports RecursosCF
Partial Public Class FacturacionNuevoForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

    Private Sub EstablecerParametrosYCadenasFiltros(Optional ByRef myGestorParametros As GestorParametros = Nothing)

        Try
            Dim iIdTipoPeriodoFacturacion As Integer
            Dim sSegundoCampo As String
            Dim dataTablePeriodo As DataTable = TryCast(uxcmbPeriodo.DataSource, DataTable)
            ' iAlternar is the offset between the two periods in the combo. It stays 0 for any
            ' entity type not listed below, which makes both periods the same item and leaves
            ' sAgrupadoPor as Nothing.
            Dim iAlternar As Integer
            Dim sAgrupadoPor As String

            Select Case iIdTipoEntidad

                Case TiposEntidades.Cliente
                    sAgrupadoPor = "cliente"
                    iAlternar = 1

                Case TiposEntidades.Asesoria
                    sAgrupadoPor = "asesoría"
                    iAlternar = 1

                Case TiposEntidades.EmpresaColaboradora
                    sAgrupadoPor = "empresa colaboradora"
                    iAlternar = 1

            End Select

            ' The selected item is the training period, and the billing period is the item after
            ' it.
            If uxoptPeriodoFormacion.Checked Then

                If uxchkPeriodo.Checked And uxcmbPeriodo.SelectedItem IsNot Nothing Then

                    sPeriodoFormacion = uxcmbPeriodo.Text.ToLower
                    sAñoFormacion = uxNumericUpDownAño.Value
                    iIdTipoPeriodoFormacion = uxcmbPeriodo.SelectedValue

                    ' Wrap example: with four items and index 3 selected, 3 + 1 = 4 exceeds the
                    ' last index 3. Row 4 - 4 = 0 (the first item) is then used, and the billing
                    ' year becomes the training year + 1.
                    If uxcmbPeriodo.SelectedIndex + iAlternar > uxcmbPeriodo.Items.Count - 1 Then

                        sSegundoCampo = CStr(dataTablePeriodo.Rows(uxcmbPeriodo.SelectedIndex + iAlternar - uxcmbPeriodo.Items.Count)("Nombre")).ToLower
                        sAñoFacturacion = Convert.ToInt32(uxNumericUpDownAño.Value) + 1

                        iIdTipoPeriodoFacturacion = dataTablePeriodo.Rows(uxcmbPeriodo.SelectedIndex + iAlternar - uxcmbPeriodo.Items.Count)("IdTipo")

                        If myGestorParametros IsNot Nothing Then
                            ' This passes the selected item's IdTipo, which is the training
                            ' period, not the billing one just computed.
                            myGestorParametros.Add("@IdTipoPeriodoFormacion", dataTablePeriodo.Rows(uxcmbPeriodo.SelectedIndex)("IdTipo"))
                        End If

                    Else

                        sSegundoCampo = CStr(dataTablePeriodo.Rows(uxcmbPeriodo.SelectedIndex + iAlternar)("Nombre")).ToLower
                        sAñoFacturacion = sAñoFormacion

                        iIdTipoPeriodoFacturacion = dataTablePeriodo.Rows(uxcmbPeriodo.SelectedIndex + iAlternar)("IdTipo")

                        If myGestorParametros IsNot Nothing Then
                            myGestorParametros.Add("@IdTipoPeriodoFormacion", dataTablePeriodo.Rows(uxcmbPeriodo.SelectedIndex)("IdTipo"))
                        End If

                    End If

                    If myGestorParametros IsNot Nothing Then
                        myGestorParametros.Add("@AnoFormacion", sAñoFormacion)
                    End If

                Else

                    ' The "()" placeholders keep the captions readable with no period chosen. The
                    ' empty year and zero month are the values the BasicPyme handlers test for
                    ' before refusing to run.
                    sPeriodoFormacion = "()"
                    sSegundoCampo = "()"
                    sAñoFacturacion = String.Empty
                    iMesFacturacion = 0

                End If

            Else

                ' The selected item is the billing period, and the training period is the item
                ' before it.
                If uxchkPeriodo.Checked And uxcmbPeriodo.SelectedItem IsNot Nothing Then

                    sSegundoCampo = uxcmbPeriodo.Text.ToLower
                    sAñoFacturacion = Convert.ToInt32(uxNumericUpDownAño.Value)
                    iIdTipoPeriodoFacturacion = uxcmbPeriodo.SelectedValue

                    ' Wrap example: with four items and index 0 selected, 0 - 1 is negative. Row 0
                    ' - 1 + 4 = 3 (the last item) is then used, and the training year becomes the
                    ' billing year - 1.
                    If uxcmbPeriodo.SelectedIndex - iAlternar < 0 Then

                        sPeriodoFormacion = CStr(dataTablePeriodo.Rows(uxcmbPeriodo.SelectedIndex - iAlternar + uxcmbPeriodo.Items.Count)("Nombre")).ToLower
                        sAñoFormacion = Convert.ToInt32(uxNumericUpDownAño.Value) - 1

                        iIdTipoPeriodoFormacion = dataTablePeriodo.Rows(uxcmbPeriodo.SelectedIndex - iAlternar + uxcmbPeriodo.Items.Count)("IdTipo")

                        If myGestorParametros IsNot Nothing Then
                            myGestorParametros.Add("@IdTipoPeriodoFormacion", dataTablePeriodo.Rows(uxcmbPeriodo.SelectedIndex - iAlternar + uxcmbPeriodo.Items.Count)("IdTipo"))
                        End If

                    Else

                        sPeriodoFormacion = CStr(dataTablePeriodo.Rows(uxcmbPeriodo.SelectedIndex - iAlternar)("Nombre")).ToLower
                        ' Here both periods fall in the same year.
                        sAñoFormacion = sAñoFacturacion

                        iIdTipoPeriodoFormacion = dataTablePeriodo.Rows(uxcmbPeriodo.SelectedIndex - iAlternar)("IdTipo")

                        If myGestorParametros IsNot Nothing Then
                            myGestorParametros.Add("@IdTipoPeriodoFormacion", dataTablePeriodo.Rows(uxcmbPeriodo.SelectedIndex - iAlternar)("IdTipo"))
                        End If

                    End If

                    If myGestorParametros IsNot Nothing Then
                        myGestorParametros.Add("@AnoFormacion", sAñoFormacion)
                    End If

                Else

                    sSegundoCampo = "()"
                    sPeriodoFormacion = "()"
                    sAñoFacturacion = String.Empty
                    iMesFacturacion = 0

                End If

            End If

            If myGestorParametros IsNot Nothing Then
                myGestorParametros.Add("@IdTipoEntidad", iIdTipoEntidad)
            End If

            ' Both group-box captions and the status bar show the same derived periods, so the
            ' user sees exactly which filter the grids reflect.
            uxGroupBoxContratosAFacturar.Text = "Contratos con formación en " & sPeriodoFormacion & " de " & sAñoFormacion & ", a facturar en " & sSegundoCampo & " de " & sAñoFacturacion & ", agrupados por " & sAgrupadoPor
            uxGroupBoxFacturacionReal.Text = "Facturación real de contratos con formación en " & sPeriodoFormacion & " de " & sAñoFormacion & ", a facturar en " & sSegundoCampo & " de " & sAñoFacturacion & ", por " & sAgrupadoPor

            uxToolStripStatusLabelFiltro.Text = "Filtrando por: " & uxGroupBoxContratosAFacturar.Text

            ' For a quarter type, the billing month is the quarter's first month, so the third
            ' quarter gives 7. For a month type, it is the offset from Enero plus one. Any other
            ' value leaves iMesFacturacion unchanged.
            If iIdTipoPeriodoFacturacion >= TiposPeriodosFormacion.PrimerTrimestre And iIdTipoPeriodoFacturacion <= TiposPeriodosFormacion.CuartoTrimestre Then

                Select Case iIdTipoPeriodoFacturacion

                    Case TiposPeriodosFormacion.PrimerTrimestre
                        iMesFacturacion = 1

                    Case TiposPeriodosFormacion.SegundoTrimestre
                        iMesFacturacion = 4

                    Case TiposPeriodosFormacion.TercerTrimestre
                        iMesFacturacion = 7

                    Case TiposPeriodosFormacion.CuartoTrimestre
                        iMesFacturacion = 10

                End Select

            ElseIf iIdTipoPeriodoFacturacion >= TiposPeriodosFormacion.Enero And iIdTipoPeriodoFacturacion <= TiposPeriodosFormacion.Diciembre Then

                iMesFacturacion = iIdTipoPeriodoFacturacion - TiposPeriodosFormacion.Enero + 1
            End If

        Catch ex As Exception

            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' A double-click toggles the grouped rows using the grouping-level column. The two buttons
    ''' below pass True with an explicit Expandir or Agrupar mode instead.
    ''' </summary>
    Private Sub uxgrdContratosAFacturar_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrdContratosAFacturar.DoubleClick
        Try
            AlternarExpansionFilas(uxgrdContratosAFacturar, uxColumnNivelAgrupado.Index)
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub uxbtnExpandirTodo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnExpandirTodo.Click
        Try
            AlternarExpansionFilas(uxgrdContratosAFacturar, uxColumnNivelAgrupado.Index, True, ExpansionFilas.Expandir)
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub uxbtnAgruparTodo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnAgruparTodo.Click
        Try
            AlternarExpansionFilas(uxgrdContratosAFacturar, uxColumnNivelAgrupado.Index, True, ExpansionFilas.Agrupar)
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Shows a modal password dialog that is given the expected password sContraseña, and returns
    ''' its Validado flag once the dialog closes. The Using block disposes the form on every path.
    ''' </summary>
    Private Function ComprobarContraseña() As Boolean

        Using frm As New ComprobarContraseñaForm

            frm.ContraseñaCorrecta = sContraseña
            frm.StartPosition = FormStartPosition.CenterScreen
            frm.ShowDialog()

            Return frm.Validado

        End Using

    End Function

    ''' <summary>
    ''' Creates BasicPyme invoice headers and lines for the current period. It reuses the period
    ''' fields from the last filter run rather than reading the combo again.
    ''' </summary>
    Private Sub uxbtnPasarABasicPyme_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnPasarABasicPyme.Click

        Dim myGestorParametros As New GestorParametros
        Dim sConcepto As String
        Dim sConceptoLinea As String
        Dim lIdFacturacionVgp As Long
        Dim eDataRow As DataRow
        Dim dataTableFacturas As DataTable

        Try

            ' An empty billing year or a zero month means no period was chosen when the filter was
            ' last built, so nothing is exported.
            If sAñoFacturacion = String.Empty Or iMesFacturacion = 0 Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            myGestorParametros.Add("@IdTipoPeriodoFormacion", iIdTipoPeriodoFormacion)
            myGestorParametros.Add("@AnoFormacion", sAñoFormacion)
            myGestorParametros.Add("@IdTipoEntidad", iIdTipoEntidad)

            ' Any header already stored for this training period, year and entity type counts as a
            ' previous export, and the handler stops so the period isn't written twice.
            dataTableFacturas = Datos.Select("up_cf_FacturacionBPyme_Select", myGestorParametros)

            If dataTableFacturas IsNot Nothing Then

                If dataTableFacturas.Rows.Count > 0 Then

                    MsgBox("Las facturas del período seleccionado ya están exportadas al BasicPyme.", MsgBoxStyle.Information, "Facturación")
                    Cursor = Cursors.Default

                    Exit Sub

                End If

            End If

            If MsgBox("¿Confirma que desea exportar las facturas a BasicPyme?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirmación") <> MsgBoxResult.Yes Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' Relies on row order: each entity-level row must precede its contract-level rows,
            ' because lines attach to the most recent header id. Contract rows that appear before
            ' any header are skipped, since lIdFacturacionVgp starts at 0. A new GestorParametros
            ' per row keeps one row's parameters out of the next call.
            For Each eDataRow In myDataTableDetalle.Rows

                myGestorParametros = New GestorParametros

                If CInt(eDataRow("NivelAgrupado")) = EntidadADesglosar.Entidad Then

                    ' Quarter and month periods get differently worded concepts; the month wording
                    ' adds "mes de".
                    If iIdTipoPeriodoFormacion >= TiposPeriodosFormacion.PrimerTrimestre And iIdTipoPeriodoFormacion <= TiposPeriodosFormacion.CuartoTrimestre Then
                        sConcepto = "Facturación de la formación correspondiente al " & sPeriodoFormacion & " de " & sAñoFormacion

                    ElseIf iIdTipoPeriodoFormacion >= TiposPeriodosFormacion.Enero And iIdTipoPeriodoFormacion <= TiposPeriodosFormacion.Diciembre Then
                        sConcepto = "Facturación de la formación correspondiente al mes de " & sPeriodoFormacion & " de " & sAñoFormacion
                    End If

                    ' An output parameter receives the new header's id, which is read back once
                    ' Execute returns.
                    myGestorParametros.Add("@IdFacturacionBPyme", 0, ParameterDirection.Output)
                    myGestorParametros.Add("@IdEntidad", eDataRow("IdEntidad"))
                    myGestorParametros.Add("@IdTipoEntidad", iIdTipoEntidad)
                    ' The date is built as day/month/year text for the first day of the billing
                    ' month. For example, month 4 gives "01/4/" followed by the billing year.
                    myGestorParametros.Add("@FechaFactura", "01/" & iMesFacturacion & "/" & sAñoFacturacion)
                    myGestorParametros.Add("@Importe", eDataRow("Importe"))
                    myGestorParametros.Add("@IdTipoPeriodoFormacion", iIdTipoPeriodoFormacion)
                    myGestorParametros.Add("@AnoFormacion", sAñoFormacion)

                    ' The flag is 0 for clients and 1 for the other two entity types. The same
                    ' mapping is repeated for each line below.
                    Select Case iIdTipoEntidad

                        Case TiposEntidades.Cliente
                            myGestorParametros.Add("@FacturaClienteProveedor", 0)

                        Case TiposEntidades.Asesoria
                            myGestorParametros.Add("@FacturaClienteProveedor", 1)

                        Case TiposEntidades.EmpresaColaboradora
                            myGestorParametros.Add("@FacturaClienteProveedor", 1)

                    End Select

                    myGestorParametros.Add("@ConceptoFactura", sConcepto)

                    Datos.Execute("up_cf_FacturacionBPyme_Insert", myGestorParametros)

                    ' Kept for the contract rows that follow. A returned id of 0 makes those rows
                    ' skip until the next header.
                    lIdFacturacionVgp = CInt(myGestorParametros("@IdFacturacionBPyme").Value)

                ElseIf CInt(eDataRow("NivelAgrupado")) = EntidadADesglosar.Contrato And lIdFacturacionVgp > 0 Then

                    ' The line concept joins the student name, contract, training days and month
                    ' from the detail row.
                    sConceptoLinea = "" & CStr(eDataRow("NombreAlumno")) & " " & CStr(eDataRow("Contrato")) & ". Días de formación: " & CStr(eDataRow("DiasPeriodo")) & ". " & CStr(eDataRow("Mes"))

                    myGestorParametros.Add("@IdFacturacionBPymeLinea", 0, ParameterDirection.Output)
                    myGestorParametros.Add("@IdFacturacionBPyme", lIdFacturacionVgp)
                    myGestorParametros.Add("@IdContratoFormacion", eDataRow("IdContratoFormacion"))
                    myGestorParametros.Add("@Dias", eDataRow("DiasPeriodo"))
                    myGestorParametros.Add("@Horas", eDataRow("HorasPeriodo"))
                    myGestorParametros.Add("@Tarifa", eDataRow("Tarifa"))

                    Select Case iIdTipoEntidad

                        Case TiposEntidades.Cliente
                            myGestorParametros.Add("@FacturaClienteProveedor", 0)

                        Case TiposEntidades.Asesoria
                            myGestorParametros.Add("@FacturaClienteProveedor", 1)

                        Case TiposEntidades.EmpresaColaboradora
                            myGestorParametros.Add("@FacturaClienteProveedor", 1)

                    End Select

                    myGestorParametros.Add("@ConceptoLineaFactura", sConceptoLinea)

                    Datos.Execute("up_cf_FacturacionBPymeLineas_Insert", myGestorParametros)

                End If

            Next

            MsgBox("Las facturas han sido exportadas al BasicPyme correctamente.", MsgBoxStyle.Information, "Facturación")

        Catch ex As Exception

            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Deletes every BasicPyme header for the current training period, year and entity type, after
    ''' checking that some exist and asking for confirmation.
    ''' </summary>
    Private Sub uxbtnEliminarDeBasicPyme_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnEliminarDeBasicPyme.Click

        Dim myGestorParametros As New GestorParametros
        Dim dataTableFacturas As DataTable
        Dim mySqlException As SqlException

        Try

            ' This is the same guard as export: without a derived billing year and month there is
            ' no period to delete.
            If sAñoFacturacion = String.Empty Or iMesFacturacion = 0 Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            myGestorParametros.Add("@IdTipoPeriodoFormacion", iIdTipoPeriodoFormacion)
            myGestorParametros.Add("@AnoFormacion", sAñoFormacion)
            myGestorParametros.Add("@IdTipoEntidad", iIdTipoEntidad)

            dataTableFacturas = Datos.Select("up_cf_FacturacionBPyme_Select", myGestorParametros)

            ' This mirrors the export check, refusing when the select returns no stored headers
            ' for the period.
            If dataTableFacturas.Rows.Count = 0 Then

                MsgBox("No puede eliminar las facturas del período seleccionado porque no están creadas en el BasicPyme.", MsgBoxStyle.Information, "Facturación")
                Cursor = Cursors.Default

                Exit Sub

            End If

            If MsgBox("¿Confirma que desea eliminar las facturas de BasicPyme?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirmación") <> MsgBoxResult.Yes Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' A fresh parameter set is used instead of the one already bound to the select call.
            myGestorParametros = New GestorParametros

            myGestorParametros.Add("@IdTipoEntidad", iIdTipoEntidad)
            myGestorParametros.Add("@IdTipoPeriodoFormacion", iIdTipoPeriodoFormacion)
            myGestorParametros.Add("@AnoFormacion", sAñoFormacion)

            ' The delete works on the whole period and entity type, not on individual invoices.
            Datos.Execute("up_cf_FacturacionBPyme_Delete", myGestorParametros)

            MsgBox("Las facturas han sido eliminadas del BasicPyme correctamente.", MsgBoxStyle.Information, "Facturación")

        Catch mySqlException

            ' SQL Server errors of severity 16, the level commonly raised by RAISERROR in
            ' procedures, are shown to the user as a plain message. Other SQL errors are logged.
            ' This catch comes before the general one, so it is matched first.
            If mySqlException.Class = 16 Then
                MsgBox(mySqlException.Message, MsgBoxStyle.OkOnly, "Atención")
                Cursor = Cursors.Default
            Else
                Log(mySqlException, Me)
            End If

        Catch ex As Exception

            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Password-gated. Clears the XML generation date of each invoice selected in
    ''' uxgrdFacturacionReal with one update per IdFacturacionBPyme, then reruns Busqueda to refresh
    ''' the grids. The Finally block restores the cursor on every path, including a failed password
    ''' check.
    ''' </summary>
    Private Sub uxbtnBorrarFecha_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnBorrarFecha.Click

        Try

            If ComprobarContraseña() Then
                Cursor = Cursors.WaitCursor
                Dim dataTableFacturas As DataTable = CogeDataTableRegistrosSeleccionados(uxgrdFacturacionReal)

                ' The helper returns Nothing when no rows are selected, and then nothing is
                ' updated.
                If dataTableFacturas Is Nothing Then

                    MsgBox("No hay facturas seleccionadas.", MsgBoxStyle.Information, "Informes")
                    Cursor = Cursors.Default

                    Exit Sub

                End If

                For Each dataRowFactura As DataRow In dataTableFacturas.Rows
                    Datos.Execute("up_cf_FacturacionBPyme_Update_BorrarFechaGeneracionXML", "@IdFacturacionBPyme", dataRowFactura("IdFacturacionBPyme"))
                Next

                MsgBox("Se borraron las fechas de generación de XML.", MsgBoxStyle.Information, "Información")

                Me.Busqueda()

            End If

        Catch ex As Exception

            Log(ex, Me)

        Finally

            Cursor = Cursors.Default

        End Try

    End Sub

End Class
