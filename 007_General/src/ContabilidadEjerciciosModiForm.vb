' Edits one accounting year of a company and the journal types assigned to that year, on top of
' the GalvaraFormModi20 base form. New records get default values, while existing ones have
' company, year and general plan locked. PostInicializacion loads the journal-type grid for the
' form's Id and then clears bCargando, so later year changes shift both date pickers. ValidarDatos
' checks the fields and rejects a second year for the same company and year. On save, GuardarDatos
' adds the identity parameter, and GuardarOtrosDatos inserts, updates or deletes each
' year–journal-type link from the grid.
Imports Recursos
Imports Recursos.Comun.ControlUX
Imports Recursos.Declaraciones
Imports Recursos.Comun
Imports Recursos.Comun.Datos

Public Class ContabilidadEjerciciosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' Stays True until PostInicializacion has loaded the grid, so uxnudAño changes made while the
    ''' form is filling in do not rewrite the date pickers.
    ''' </summary>
    Private bCargando As Boolean = True
    ''' <summary>
    ''' Journal types for this year, shown in uxgrdTiposDiario through CargaGrid; GuardarOtrosDatos
    ''' stamps the year's Id into its rows.
    ''' </summary>
    Private myDataTableTiposDiarioEjercicio As DataTable

    ''' <summary>
    ''' Returns a new empty DataTable instead of running a query.
    ''' </summary>
    Public Overrides Function CargarDatos() As DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()
        Try
            ' Defaults for a new record: 0 in the closed combo, the current year Y, and dates
            ' built as day/month/year text, 01/01/Y to 31/12/Y.
            If (TipoApertura = TipoAperturaFormularioModificacion.Alta) Then
                PonerValor(0, uxcmbCerrado)
                PonerValor(Date.Now.Year, uxnudAño)
                PonerValor("01/01/" & Date.Now.Year, uxpckFechaInicio)
                PonerValor("31/12/" & Date.Now.Year, uxpckFechaFin)
            ElseIf (TipoApertura = TipoAperturaFormularioModificacion.Modificacion) Then
                ' Company and year are the pair ValidarDatos checks for duplicates, and here they
                ' cannot be changed on an existing record, together with the general plan.
                uxcmbSociedad.Enabled = False
                uxnudAño.Enabled = False
                uxcmbPlanGeneral.Enabled = False
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub PostInicializacion()
        Try
            myDataTableTiposDiarioEjercicio = Recursos.Comun.Datos.Select("up_cb_TiposDiario_PorEjercicio_Select", "@IdEjercicio", Id)
            CargaGrid(myDataTableTiposDiarioEjercicio, uxgrdTiposDiario)

            bCargando = False
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Dim myParametros As New Recursos.Comun.Datos.GestorParametros
        Try
            ' Each check runs even after an earlier one fails, so every field error shows at once;
            ' each check sets or clears its own ErrorProvider message.
            ValidarDatos = True

            If CogeRegistroActual(uxcmbSociedad.ComboBox) Is Nothing Then
                uxErrorProvider.SetError(uxcmbSociedad, "Por favor, seleccione la sociedad.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxcmbSociedad, System.String.Empty)
            End If

            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtNombre, System.String.Empty)
            End If

            If CogeRegistroActual(uxcmbPlanGeneral.ComboBox) Is Nothing Then
                uxErrorProvider.SetError(uxcmbPlanGeneral, "Por favor, seleccione el plan general.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxcmbPlanGeneral, System.String.Empty)
            End If

            If uxpckFechaInicio.Valor.Year <> uxnudAño.Valor Then
                uxErrorProvider.SetError(uxpckFechaInicio, "El año de la fecha de inicio debe coincidir con el año seleccionado.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxpckFechaInicio, System.String.Empty)
            End If

            If uxpckFechaFin.Valor.Year <> uxnudAño.Valor Then
                uxErrorProvider.SetError(uxpckFechaFin, "El año de la fecha de fin debe coincidir con el año seleccionado.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxpckFechaFin, System.String.Empty)

                ' Runs only when the end year matches. The day difference must be positive, so
                ' equal dates give 0 and are rejected, just like an end before the start.
                If DateDiff(DateInterval.Day, uxpckFechaInicio.Valor, uxpckFechaFin.Valor) <= 0 Then
                    uxErrorProvider.SetError(uxpckFechaFin, "La fecha de fin debe ser posterior a la fecha de inicio.")
                    ValidarDatos = False
                Else
                    uxErrorProvider.SetError(uxpckFechaFin, System.String.Empty)
                End If
            End If

            myParametros.Add("@IdSociedad", uxcmbSociedad.Valor)
            myParametros.Add("@Año", uxnudAño.Valor)
            Dim myDataRow As DataRow = SelectRegistro("up_cb_Ejercicios_Select", myParametros)
            ' A row with another IdEjercicio means a different year already exists for this
            ' company and year; a row carrying this form's Id is the record being edited. Exiting
            ' early keeps the result False and leaves the error on uxnudAño.
            If Not (myDataRow Is Nothing) AndAlso CInt(myDataRow("IdEjercicio")) <> Me.Id Then
                uxErrorProvider.SetError(uxnudAño, "Ya existe un ejercicio para la sociedad y el año seleccionado.")
                ValidarDatos = False
                Exit Function
            End If
            uxErrorProvider.SetError(uxnudAño, System.String.Empty)

        Catch ex As Exception
            ' Any exception during validation counts as a failed validation after being logged.
            ValidarDatos = False

            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        ' Adds the current GLOBAL_IdIdentidad as an extra parameter for the main record's save.
        enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        Try
            ' Writes the year's Id into every row still present; deleted rows are skipped because
            ' a deleted DataRow's fields cannot be accessed.
            For Each myDataRow As DataRow In myDataTableTiposDiarioEjercicio.Rows
                If (Not myDataRow.RowState = DataRowState.Deleted) Then
                    myDataRow("IdEjercicio") = Id
                End If
            Next

            Dim myParametros As GestorParametros

            ' For each grid row, Asignado = 1 updates an existing link (id > 0) or inserts a new
            ' one with an output id. Asignado not 1 deletes an existing link, and a row with
            ' neither is left alone. Null cells count as 0.
            For Each myDataGridViewRow As DataGridViewRow In uxgrdTiposDiario.Rows
                myParametros = New GestorParametros
                If CInt(myDataGridViewRow.Cells(uxColumnAsignado.Name).Value) = 1 Then
                    myParametros.Add("@IdEjercicio", Id)
                    myParametros.Add("@IdTipoDiario", CInt(IsNullOrNothing(myDataGridViewRow.Cells(uxColumnIdTipoDiario.Name).Value, 0)))
                    myParametros.Add("@IdIdentidad", GLOBAL_IdIdentidad)

                    If CInt(IsNullOrNothing(myDataGridViewRow.Cells(uxColumnIdEjercicioTipoDiario.Name).Value, 0)) > 0 Then
                        myParametros.Add("@IdEjercicioTipoDiario", CInt(IsNullOrNothing(myDataGridViewRow.Cells(uxColumnIdEjercicioTipoDiario.Name).Value, 0)))
                        Execute("up_cb_Ejercicios_TiposDiario_Update", myParametros)
                    Else
                        myParametros.Add("@IdEjercicioTipoDiario", 0, ParameterDirection.Output)
                        Execute("up_cb_Ejercicios_TiposDiario_Insert", myParametros)
                    End If
                ElseIf CInt(IsNullOrNothing(myDataGridViewRow.Cells(uxColumnIdEjercicioTipoDiario.Name).Value, 0)) > 0 Then
                    Execute("up_cb_Ejercicios_TiposDiario_Delete", "@IdEjercicioTipoDiario", IsNullOrNothing(myDataGridViewRow.Cells(uxColumnIdEjercicioTipoDiario.Name).Value, 0))
                End If
            Next

        Catch ex As Exception
            ' Logs the error, then rethrows it so the caller sees the save fail.
            ControlErrores.Log(ex, Me, False)
            Throw
        End Try
    End Sub

    Private Sub uxnudAños_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxnudAño.ValueChanged
        Try
            ' Keeps each picker's day and month and swaps in the new year. For example, day 15,
            ' month 3 becomes "15/3/" followed by the selected year.
            If Not bCargando Then
                uxpckFechaInicio.Valor = uxpckFechaInicio.Valor.Day & "/" & uxpckFechaInicio.Valor.Month & "/" & uxnudAño.Valor
                uxpckFechaFin.Valor = uxpckFechaFin.Valor.Day & "/" & uxpckFechaFin.Valor.Month & "/" & uxnudAño.Valor
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxgrdTiposDiario_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles uxgrdTiposDiario.CellBeginEdit
        Dim myParametros As New GestorParametros
        Try
            Dim myDataRowTipoDiario As DataRow = CogeRegistroActual(uxgrdTiposDiario)
            ' Only rows that already have a stored link and are assigned are checked before
            ' editing.
            If Not myDataRowTipoDiario("IdEjercicioTipoDiario") Is DBNull.Value And CInt(myDataRowTipoDiario("Asignado")) = 1 Then
                Select Case e.ColumnIndex
                    Case uxColumnAsignado.Index
                        myParametros.Add("@IdEjercicioTipoDiario", myDataRowTipoDiario("IdEjercicioTipoDiario"))
                        myParametros.Add("@DevolverSelectFinal", 1)
                        Dim myDataTable As DataTable = [Select]("up_cb_Ejercicios_TiposDiario_PermitirEliminar", myParametros)
                        ' A first row with NumeroError > 0 cancels the edit of the Asignado cell,
                        ' so the link cannot be unassigned, and DescripcionError is shown to the
                        ' user.
                        If Not (myDataTable Is Nothing) AndAlso myDataTable.Rows.Count > 0 AndAlso CInt(myDataTable.Rows(0).Item("NumeroError")) > 0 Then
                            e.Cancel = True
                            MsgBox(myDataTable.Rows(0).Item("DescripcionError"), MsgBoxStyle.Information, "Modificar")
                        End If
                End Select
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxgrdTiposDiario_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdTiposDiario.CellContentClick

    End Sub
End Class
