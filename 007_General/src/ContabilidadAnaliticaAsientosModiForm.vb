' Edits an analytic accounting entry whose lines spread one financial entry line across analytic
' accounts. The user picks company, exercise, financial entry and entry line; choosing a line can
' replace the grid lines with one row per analytic account linked to that line's account, each
' taking its percentage of the line's debit and credit. Lines can also be added, edited, deleted
' and reordered by hand; each change re-sums debit and credit, compares them with the chosen
' financial line, and renumbers NumOrden. myTableLineas is shared by the grid, totals, validation
' and saving. The lines are written through the insert, update and delete procedures in
' GuardarOtrosDatos.
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun


Public Class ContabilidadAnaliticaAsientosModiForm

#Region " Declaraciones "

    ''' <summary>
    ''' Lines of the analytic entry, bound to uxgrd; deleted rows stay in the table so they can be
    ''' removed from the database on save.
    ''' </summary>
    Private myTableLineas As DataTable
    ''' <summary>
    ''' Financial entry line chosen in uxcmbAsientoLinea; it is the source for generated lines and
    ''' the reference for the imbalance totals, and while it is Nothing both imbalances show 0.
    ''' </summary>
    Private myRowLineaAsientoFinanciero As DataRow = Nothing

    ''' <summary>
    ''' Preset company used only when the form opens as a new entry; values of 0 or less are
    ''' ignored.
    ''' </summary>
    Private _IdSociedad As Integer
    Property IdSociedad() As Integer
        Get
            Return _IdSociedad
        End Get
        Set(ByVal Value As Integer)
            _IdSociedad = Value
        End Set
    End Property

    ''' <summary>
    ''' Preset exercise, applied after the company only for a new entry and only when greater than
    ''' 0.
    ''' </summary>
    Private _IdEjercicio As Integer
    Property IdEjercicio() As Integer
        Get
            Return _IdEjercicio
        End Get
        Set(ByVal Value As Integer)
            _IdEjercicio = Value
        End Set
    End Property

#End Region

    Public Overrides Function CargarDatos() As DataTable

        Return New DataTable

    End Function

    Public Overrides Sub CargarControles()


    End Sub


    ''' <summary>
    ''' Tells GuardarDatosLinea whether to append a new row or overwrite the row selected in the
    ''' grid.
    ''' </summary>
    Private Enum TipoAccionLinea
        Nuevo = 1
        Modificar = 2
    End Enum


    Public Overrides Sub PostInicializacion()
        Try

            uxtxtConcepto.Multiline = True

            ' The company is set before the exercise because its change handler reloads the
            ' exercise combo; setting the exercise first would leave it pointing at a list that is
            ' reloaded afterwards.
            If TipoApertura = TipoAperturaFormularioModificacion.ModificacionNueva Then
                If IdSociedad > 0 Then PonerValor(IdSociedad, uxcmbSociedad.ComboBox)

                If IdEjercicio > 0 Then
                    PonerValor(IdEjercicio, uxcmbEjercicio)
                End If

            Else
                ' On an existing entry company and exercise are locked, and the linked financial
                ' entry and line are restored from the header row.
                uxcmbSociedad.Enabled = False
                uxcmbEjercicio.Enabled = False

                If Not IsNull(myDataTable.Rows(0)("IdAsiento")) Then

                    PonerValor(myDataTable.Rows(0)("IdAsiento"), myDataTable.Rows(0)("DescripcionAsiento"), uxfndAsiento)

                    PonerValor(myDataTable.Rows(0)("IdAsientoLinea"), uxcmbAsientoLinea)

                End If

            End If


            ' Lines are loaded for the current Id, then totals are computed once the grid and any
            ' restored financial line are in place.
            myTableLineas = Recursos.Comun.Datos.Select("up_cb_AsientosAnaliticaLineas_Select", "@IdAsientoAnalitica", Id)
            CargaGrid(myTableLineas, uxgrd)

            CalcularTotal()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbSociedad_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbSociedad.SelectedValueChanged

        Try
            ' Filters the exercise list by the newly chosen company and reloads it at once.
            uxcmbEjercicio.ParametrosSelect.Parametros("@IdSociedad").Value = uxcmbSociedad.Valor
            uxcmbEjercicio.CargaDatosAhora()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbEjercicio_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbEjercicio.SelectedValueChanged
        ' Next entry numbers are proposed only while the entry has no Id.
        If Id = 0 Then
            CalcularNumeroAsiento()
        End If
        uxfndAsiento.ParametrosSelect.Parametros("@IdEjercicio").Value = uxcmbEjercicio.Valor
        uxfndCuentaContableAnalitica.ParametrosSelect.Parametros("@IdEjercicio").Value = uxcmbEjercicio.Valor
        uxfndCuentaContableAnalitica.CargaDatos()

        ' Clears the selected financial entry, since one chosen under the previous exercise may
        ' not belong to the new one.
        PonerValor(0, "", uxfndAsiento)
    End Sub

    Private Sub uxfndAsiento_IdSeleccionadoCambiado(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndAsiento.IdSeleccionadoCambiado

        Try

            ' A null or 0 selection skips this, so the line combo keeps its previous filter.
            If uxfndAsiento.ValorNullableOfInteger > 0 Then
                ' Re-displays the entry with its description read from the database, then limits
                ' the line combo to that entry's lines.
                PonerValor(uxfndAsiento.Valor, Datos.SelectRegistro("up_cb_Asientos_Select", "@IdAsiento", uxfndAsiento.Valor).Item("Descripcion").ToString(), uxfndAsiento)
                uxcmbAsientoLinea.ParametrosSelect.Parametros("@IdAsiento").Value = uxfndAsiento.Valor
                uxcmbAsientoLinea.CargaDatosAhora()
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub uxfndAsiento_ClickBoton(ByVal sender As Object, ByVal e As EventArgs) Handles uxfndAsiento.ClickBoton

        ' The search form is created with the current company and exercise so its list matches the
        ' filters used on this form.
        Dim frm As New ContabilidadAsientosForm
        frm.IdSociedad = uxcmbSociedad.Valor
        frm.IdEjercicio = uxcmbEjercicio.Valor
        uxfndAsiento.ControlEnlazado = frm

    End Sub

    Private Sub uxfndCuentaContableAnalitica_ClickBoton(ByVal sender As Object, ByVal e As EventArgs) Handles uxfndCuentaContableAnalitica.ClickBoton

        Dim frm As New ContabilidadAnaliticaCuentasContablesForm
        frm.IdSociedad = uxcmbSociedad.Valor
        frm.IdEjercicio = uxcmbEjercicio.Valor
        uxfndCuentaContableAnalitica.ControlEnlazado = frm

    End Sub

    Private Sub uxcmbAsientoLinea_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxcmbAsientoLinea.SelectedValueChanged
        Try
            ' Totals are recalculated before any prompt so the imbalance always reflects the newly
            ' chosen financial line, even if the user keeps the existing lines.
            myRowLineaAsientoFinanciero = CogeRegistroActual(uxcmbAsientoLinea.ComboBox)
            CalcularTotal()

            ' Nothing is regenerated when no line is selected, or when lines already exist and the
            ' user answers No; an empty or missing table regenerates without asking.
            If Not uxcmbAsientoLinea.ValorNullableOfInteger > 0 OrElse (Not (myTableLineas Is Nothing OrElse myTableLineas.Rows.Count <= 0) AndAlso MsgBox("Existen lineas en el asiento actualmente," & vbCrLf & "¿desea sobreescribirlas con los nuevos datos.?", MsgBoxStyle.YesNo) = MsgBoxResult.No) Then Exit Sub

            CargarLineasAsientoFinanciero()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Validar datos entrada
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            ' Every check runs and sets or clears its own error marker, so all problems show
            ' together; the result turns False on any failure.
            ValidarDatos = True

            If CInt(uxcmbSociedad.Valor) <= 0 Then
                uxErrorProvider.SetError(uxcmbSociedad, "Por favor, seleccione la sociedad.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxcmbSociedad, String.Empty)
            End If

            If CInt(uxcmbEjercicio.Valor) <= 0 Then
                uxErrorProvider.SetError(uxcmbEjercicio, "Por favor, seleccione el ejercicio.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxcmbEjercicio, String.Empty)
            End If


            If String.IsNullOrEmpty(uxtxtDescripcion.Valor.Trim) Then
                uxErrorProvider.SetError(uxtxtDescripcion, "Por favor, introduzca la descripción.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtDescripcion, String.Empty)
            End If

            If uxgrd.RowCount = 0 Then
                uxErrorProvider.SetError(uxgrd, "Por favor, introduzca las líneas del asiento.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxgrd, String.Empty)
            End If

            ' Checks each non-deleted line and stops at the first bad one. A line with Debe 100
            ' and Haber 0 passes, while one with Debe 100 and Haber 5 fails because a single entry
            ' line cannot carry both sides.
            For Each dr As DataRow In myTableLineas.Rows
                If dr.RowState <> DataRowState.Deleted AndAlso IsNumeric(dr("Debe")) = False Then
                    ValidarDatos = False
                    uxErrorProvider.SetError(uxnudDebe, "El Debe de la línea nº " & CStr(dr("NumOrden")) & " no es un dato numérico.")
                    Exit For
                Else
                    uxErrorProvider.SetError(uxnudDebe, String.Empty)
                End If

                If dr.RowState <> DataRowState.Deleted AndAlso IsNumeric(dr("Haber")) = False Then
                    ValidarDatos = False
                    uxErrorProvider.SetError(uxnudHaber, "El Haber de la línea nº " & CStr(dr("NumOrden")) & " no es un dato numérico.")
                    Exit For
                Else
                    uxErrorProvider.SetError(uxnudHaber, String.Empty)
                End If

                If dr.RowState <> DataRowState.Deleted AndAlso CDec(dr("Debe")) <> 0 AndAlso CDec(dr("Haber")) <> 0 Then
                    ValidarDatos = False
                    uxErrorProvider.SetError(uxnudHaber, "No puede introducir debe y haber en el mismo apunte.")
                    Exit For
                Else
                    uxErrorProvider.SetError(uxnudHaber, String.Empty)
                End If
            Next

        Catch ex As Exception
            ValidarDatos = False
            Log(ex, Me)
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        ' Passes the current identity as an extra parameter to the header save.
        enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        Dim linea As New Recursos.Comun.Datos.GestorEnlaces
        Dim gestorParametros As New Recursos.Comun.Datos.GestorParametros
        Try

            'Guardar Líneas
            For Each dr As DataRow In myTableLineas.Rows()

                ' Stamps every remaining line with the current header Id so the insert and update
                ' procedures link it to this entry; lines created while Id was still 0 would
                ' otherwise be saved with 0.
                If dr.RowState <> DataRowState.Deleted AndAlso (IsNull(dr.Item("IdAsientoAnalitica")) OrElse CInt(dr.Item("IdAsientoAnalitica")) <> Id) Then
                    dr.Item("IdAsientoAnalitica") = Id
                End If
            Next

            With linea
                ' Column-to-parameter map for the three line procedures; NumOrden goes to
                ' @NumeroOrden, and @IdIdentidad is added for every call.
                .DataSource = myTableLineas
                .ProcedimientoDelete = "up_cb_AsientosAnaliticaLineas_Delete"
                .ProcedimientoInsert = "up_cb_AsientosAnaliticaLineas_Insert"
                .ProcedimientoUpdate = "up_cb_AsientosAnaliticaLineas_Update"
                .AsignacionParametrosExtra = Recursos.Comun.Datos.GestorEnlaces.TipoParametrosExtra.PorValor

                .Add("IdAsientoAnaliticaLinea", "@IdAsientoAnaliticaLinea", True)
                .Add("IdAsientoAnalitica", "@IdAsientoAnalitica")
                .Add("NumOrden", "@NumeroOrden")
                .Add("IdCuentaContableAnalitica", "@IdCuentaContableAnalitica")
                .Add("Descripcion", "@Descripcion")
                .Add("Debe", "@Debe")
                .Add("Haber", "@Haber")

                .ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

                .Actualiza()
            End With


        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub CalcularNumeroAsiento()
        Dim registro As DataRow
        Dim parametros As New Recursos.Comun.Datos.GestorParametros

        Try

            ' Next entry number and next entry-input number are each read for the chosen exercise;
            ' an exercise of 0 or less, or a query that returns no record, leaves the field as it
            ' was.
            If CInt(uxcmbEjercicio.Valor) > 0 Then

                parametros.Add("@IdEjercicio", uxcmbEjercicio.Valor)

                registro = Datos.SelectRegistro("up_cb_Asientos_Select_SiguienteNumero", parametros.Clonar)
                If Not registro Is Nothing Then
                    PonerValor(registro("NumeroAsientoAnalitica"), uxnudNumeroAsiento)
                End If

                registro = Datos.SelectRegistro("up_cb_Asientos_Select_SiguienteNumeroIntroduccion", parametros.Clonar)
                If Not registro Is Nothing Then
                    PonerValor(registro("NumeroIntroduccionAnalitica"), uxnudNumeroIntroduccion)
                End If

            End If


        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub CargarLineasAsientoFinanciero()

        Dim table As DataTable
        Dim row As DataRow

        Try
            ' Without a selected financial line nothing is generated and only totals are
            ' refreshed.
            If Not myRowLineaAsientoFinanciero Is Nothing Then
                table = Recursos.Comun.Datos.Select("up_cb_CuentasContablesAnalitica_Select", "@IdCuentaContable", myRowLineaAsientoFinanciero("IdCuentaContable"))

                ' Existing lines are cleared only when the linked account has analytic accounts,
                ' so a line with no distribution keeps the current grid.
                If (Not table Is Nothing) AndAlso table.Rows.Count > 0 Then

                    ' Walks backwards because deleting a row still in Added state removes it from
                    ' the collection, which would shift the indexes of a forward loop; saved rows
                    ' are only marked Deleted.
                    For i As Integer = myTableLineas.Rows.Count - 1 To 0 Step -1
                        If myTableLineas.Rows(i).RowState <> DataRowState.Deleted Then myTableLineas.Rows(i).Delete()
                    Next

                    For Each filaAnalitica As DataRow In table.Rows


                        row = myTableLineas.NewRow
                        row("Fecha") = myRowLineaAsientoFinanciero("Fecha")
                        row("NumOrden") = table.Rows.IndexOf(filaAnalitica) + 1

                        row("IdCuentaContableAnalitica") = filaAnalitica("IdCuentaContableAnalitica")
                        row("CuentaContableAnalitica") = filaAnalitica("CuentaContableAnalitica")
                        row("Descripcion") = myRowLineaAsientoFinanciero("Descripcion")
                        ' Each analytic line gets its percentage of the financial amounts. For
                        ' example, Debe 1000 with Porcentaje 25 gives 1000 × 0.25 = 250, and a
                        ' Haber of 0 gives 0.
                        row("Debe") = CDec(myRowLineaAsientoFinanciero("Debe")) * (CDec(filaAnalitica("Porcentaje")) / 100)
                        row("Haber") = CDec(myRowLineaAsientoFinanciero("Haber")) * (CDec(filaAnalitica("Porcentaje")) / 100)

                        myTableLineas.Rows.Add(row)

                    Next
                End If

            End If

            CalcularTotal()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnAñadir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnAñadir.Click

        Try

            ' Validation failure leaves the input fields as they are so the user can correct them.
            If ValidacionLineas() = False Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' Appends a new line built from the input fields.
            GuardarDatosLinea(TipoAccionLinea.Nuevo)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnModificar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnModificar.Click
        Try
            If ValidacionLineas() = False Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' Overwrites the row selected in the grid with the input fields.
            GuardarDatosLinea(TipoAccionLinea.Modificar)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnEliminar.Click
        Try
            Dim registro As DataRow = CogeRegistroActual(uxgrd)

            If registro Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            End If

            If MsgBox("¿Confirma la eliminación de la línea seleccionada?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Confirmación") = MsgBoxResult.Yes Then

                ' After deletion the inputs are cleared, totals drop the deleted amount, and the
                ' remaining lines are renumbered without gaps.
                EliminarRegistro(uxgrd)
                RestablecerDatosLinea()
                CalcularTotal()
                ActualizarNumeroOrden()
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the account and amount inputs but keeps the concept text, so several lines can share
    ''' one description.
    ''' </summary>
    Private Sub RestablecerDatosLinea()
        Try


            uxfndCuentaContableAnalitica.TextoTextBox = ""
            uxfndCuentaContableAnalitica.Valor = 0
            uxnudDebe.Valor = 0
            uxnudHaber.Valor = 0

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub GuardarDatosLinea(ByVal myTipoAccionLinea As TipoAccionLinea)
        Try
            Dim dr As DataRow
            If myTipoAccionLinea = TipoAccionLinea.Nuevo Then
                dr = myTableLineas.NewRow
                ' New rows get line Id 0 and the next position (grid count plus one);
                ' ActualizarNumeroOrden then closes any gaps.
                dr("IdAsientoAnaliticaLinea") = 0
                dr("NumOrden") = uxgrd.RowCount + 1
            ElseIf myTipoAccionLinea = TipoAccionLinea.Modificar Then
                ' Editing changes the DataRow behind the selected grid row in place; with no
                ' selection dr is Nothing and no values are written.
                dr = CogeRegistroActual(uxgrd)
            Else
                dr = Nothing
            End If

            If dr IsNot Nothing Then
                dr("IdAsientoAnalitica") = Id
                dr("IdCuentaContableAnalitica") = uxfndCuentaContableAnalitica.Valor
                dr("CuentaContableAnalitica") = uxfndCuentaContableAnalitica.TextoTextBox
                dr("Descripcion") = uxtxtConcepto.Valor
                dr("Debe") = uxnudDebe.Valor
                dr("Haber") = uxnudHaber.Valor
            End If

            ' Only new rows are added; modified rows already belong to the table.
            If myTipoAccionLinea = TipoAccionLinea.Nuevo Then
                myTableLineas.Rows.Add(dr)
            End If

            RestablecerDatosLinea()
            CalcularTotal()
            ActualizarNumeroOrden()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the selected grid line into the inputs so uxbtnModificar edits the line the user sees
    ''' selected.
    ''' </summary>
    Private Sub CargarDatosLinea()
        Try
            Dim drComision As DataRow = CogeRegistroActual(uxgrd)
            If drComision Is Nothing Then Exit Sub

            PonerValor(drComision("Descripcion").ToString, uxtxtConcepto)

            PonerValor(drComision("IdCuentaContableAnalitica"), drComision("CuentaContableAnalitica"), uxfndCuentaContableAnalitica)
            PonerValor(drComision("Debe"), uxnudDebe)
            PonerValor(drComision("Haber"), uxnudHaber)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Function ValidacionLineas() As Boolean
        Try

            ' Requires a concept and an analytic account, where a null account counts as 0, and
            ' rejects a line with both debit and credit nonzero.
            ValidacionLineas = True

            If String.IsNullOrEmpty(uxtxtConcepto.Valor.Trim) Then
                uxErrorProvider.SetError(uxtxtConcepto, "Por favor, introduzca la descripción.")
                ValidacionLineas = False
            Else
                uxErrorProvider.SetError(uxtxtConcepto, String.Empty)
            End If

            If CInt(IsNullOrNothing(uxfndCuentaContableAnalitica.Valor, 0)) = 0 Then
                uxErrorProvider.SetError(uxfndCuentaContableAnalitica, "Por favor, seleccione la cuenta contable analítica.")
                ValidacionLineas = False
            Else
                uxErrorProvider.SetError(uxfndCuentaContableAnalitica, String.Empty)
            End If

            If (uxnudDebe.Valor <> 0) And (uxnudHaber.Valor <> 0) Then
                uxErrorProvider.SetError(uxnudDebe, "No puede introducir debe y haber en el mismo apunte.")
                ValidacionLineas = False
                ' Leaves at once; the earlier checks have already set their markers.
                Exit Function
            Else
                uxErrorProvider.SetError(uxnudDebe, String.Empty)
            End If


        Catch ex As Exception
            ValidacionLineas = False
            Log(ex, Me)
        End Try

    End Function

    Private Sub uxbtnSubir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnSubir.Click
        Try
            ' Moves the selected line up by swapping order according to the ascending
            ' uxColumnNumOrden column.
            SubirRegistro(uxgrd, "uxColumnNumOrden", System.ComponentModel.ListSortDirection.Ascending)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnBajar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnBajar.Click
        Try
            ' Same as moving up but one place down.
            BajarRegistro(uxgrd, "uxColumnNumOrden", System.ComponentModel.ListSortDirection.Ascending)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub ActualizarNumeroOrden()
        Try
            Dim i As Integer
            For Each row As DataGridViewRow In uxgrd.Rows
                Dim dr As DataRow = CogeRegistro(row)
                If dr.RowState <> DataRowState.Deleted Then
                    i += 1
                    If CInt(dr("NumOrden")) <> i Then dr("NumOrden") = i
                End If
            Next
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub CalcularTotal()
        Dim totalDebe As Decimal = 0
        Dim haberTotal As Decimal = 0
        Dim totalDescuadreDebe As Decimal = 0
        Dim totalDescuadreHaber As Decimal = 0
        Try


            ' Deleted rows are skipped, so the totals reflect only lines that will remain after
            ' saving.
            If myTableLineas IsNot Nothing Then
                For Each dr As DataRow In myTableLineas.Rows
                    If dr.RowState <> DataRowState.Deleted Then
                        totalDebe += CDec(dr("Debe"))
                        haberTotal += CDec(dr("haber"))
                    End If
                Next
            End If

            ' Imbalance is analytic total minus the financial line's amount. For example, lines
            ' summing to 900 against a financial Debe of 1000 show -100.00, and 0.00 means fully
            ' distributed.
            If myRowLineaAsientoFinanciero IsNot Nothing Then
                totalDescuadreDebe = totalDebe - CDec(myRowLineaAsientoFinanciero("Debe"))
                totalDescuadreHaber = haberTotal - CDec(myRowLineaAsientoFinanciero("Haber"))
            End If

            ' Totals use grouped thousands with two decimals in the current culture, e.g. 1234.5
            ' shows as 1,234.50, while the imbalances use plain two-decimal format.
            uxtxtDebe.Valor = Format(totalDebe, "##,##0.00")
            uxtxtHaber.Valor = Format(haberTotal, "##,##0.00")

            uxtxtDescuadreDebe.Valor = Format(totalDescuadreDebe, "0.00")
            uxtxtDescuadreHaber.Valor = Format(totalDescuadreHaber, "0.00")

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxgrd_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrd.SelectionChanged

        ' The null check avoids loading inputs while the grid has no current row, for example
        ' while it is being filled or emptied.
        If uxgrd.CurrentRow IsNot Nothing Then CargarDatosLinea()

    End Sub
End Class
