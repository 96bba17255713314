' Edits a client's list of rate periods in a grid and saves them through insert, update and delete
' procedures. Load fills the shared table from the select procedure and binds it to the grid. The
' end-edit and row-removal handlers keep each row's dates on whole months and make each row start
' the day after the previous one ends. The save button confirms, validates, maps table columns to
' procedure parameters and writes the changes, then reads back the id, raises the end-of-save
' notification and closes the form.
Imports Recursos
Imports Recursos.Comun

Public Class FacturacionTarifasClientesModiForm

    ''' <summary>
    ''' Filled in Load and bound to the grid, so it holds the user's edits; on save it is handed to
    ''' GestorEnlaces and its first row supplies Id.
    ''' </summary>
    Private myDataTableTarifas As DataTable

#Region "Métodos de formulario"

    Private Sub PlantillaModiForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Comun.ControlUX.CargaIconos(Me)
            AddHandler uxgrdTarifas.DataError, AddressOf Recursos.Comun.Eventos.DataGridViewDataError

            myDataTableTarifas = Datos.Select(ProcSelect)
            Comun.ControlUX.CargaGrid(myDataTableTarifas, uxgrdTarifas)

            ' New rows added through the grid get 0 in the three price columns instead of DBNull,
            ' which Validacion would reject.
            myDataTableTarifas.Columns("Precio").DefaultValue = 0
            myDataTableTarifas.Columns("PrecioEso").DefaultValue = 0
            myDataTableTarifas.Columns("PrecioEsoVersion2").DefaultValue = 0

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

#End Region

#Region "Eventos"
    Private Sub uxbtnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnGuardar.Click

        ' Built over the same table the grid is bound to, so the rows it receives carry the user's
        ' edits.
        Dim GestorTarifas As New Datos.GestorEnlaces(myDataTableTarifas)

        Try

            ' Every early exit below restores the default cursor first so the form is not left
            ' showing the wait cursor.
            Cursor = Cursors.WaitCursor

            If MsgBox("¿Confirma que desea guardar los datos?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Confirmación") <> MsgBoxResult.Yes Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            If Not Validacion() Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            With GestorTarifas
                .ProcedimientoInsert = ProcInsert
                .ProcedimientoUpdate = ProcUpdate
                .ProcedimientoDelete = ProcDelete

                ' Each Add pairs a table column with a procedure parameter; the three prices go as
                ' Money.
                .Add(NombreIdRegistro, NombreId, True)
                .Add("FechaInicio", "@FechaInicio")
                .Add("FechaFin", "@FechaFin")
                .Add("Precio", "@Precio", SqlDbType.Money)
                .Add("PrecioEso", "@PrecioEso", SqlDbType.Money)
                .Add("PrecioEsoVersion2", "@PrecioEsoVersion2", SqlDbType.Money)

                .Actualiza()
            End With

            ' Reached only if Actualiza did not throw; an exception jumps to Catch, so the form
            ' stays open with its data.
            Id = CInt(myDataTableTarifas.Rows(0).Item(NombreIdRegistro))

            OnFinGuardado()

            Close()

            Cursor = Cursors.Default

        Catch ex As Exception
            Cursor = Cursors.Default
            Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Returns False after one message at the first failed check, or when any exception is logged.
    ''' </summary>
    Private Function Validacion() As Boolean

        Try
            Validacion = True

            'Comprobar que hay como mínimo 1 registros
            If uxgrdTarifas.RowCount <= 1 Then
                ' When the grid allows adding rows, RowCount includes its blank new-entry row, so
                ' a count of 1 means no real rate has been entered.
                MsgBox("Por favor, introduzca por lo menos 1 registro.", MsgBoxStyle.Information, "Atención")
                Validacion = False
            End If

            If Validacion Then
                For Each uxRowFactura As DataGridViewRow In uxgrdTarifas.Rows
                    If uxRowFactura.Cells(uxColumnFechaInicio.Name).Value Is DBNull.Value OrElse uxRowFactura.Cells(uxColumnFechaFin.Name).Value Is DBNull.Value _
                    OrElse uxRowFactura.Cells(uxColumnPrecio.Name).Value Is DBNull.Value _
                    OrElse uxRowFactura.Cells(uxColumnPrecioEso.Name).Value Is DBNull.Value _
                    OrElse uxRowFactura.Cells(uxColumnPrecioEsoVersion2.Name).Value Is DBNull.Value Then
                        ' Exit For keeps this to a single message, however many rows are
                        ' incomplete.
                        MsgBox("Por favor, cubra todos los valores editables.", MsgBoxStyle.Information, "Atención")
                        Validacion = False
                        Exit For
                    End If
                Next
            End If

        Catch ex As Exception
            Validacion = False
            Comun.ControlErrores.Log(ex, Me)
        End Try


    End Function

    ''' <summary>
    ''' Snaps an edited end date to the last day of its month and an edited start date to day 1,
    ''' chaining each start to the previous row's end.
    ''' </summary>
    Private Sub uxgrdTarifas_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdTarifas.CellEndEdit
        Try
            If uxgrdTarifas.Columns(e.ColumnIndex) Is uxColumnFechaFin Then
                If uxgrdTarifas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value IsNot DBNull.Value AndAlso IsDate(uxgrdTarifas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then

                    ' The first row's end keeps the value as typed.
                    If e.RowIndex <> 0 Then
                        Dim uxFechaInicio As Date = CDate(uxgrdTarifas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                        ' Takes the start from the column just left of the edited one, so
                        ' FechaInicio must sit immediately before FechaFin; uxFechaInicio here
                        ' holds the end.
                        Dim uxFechaInicioAnterior As Date = CDate(uxgrdTarifas.Rows(e.RowIndex).Cells(e.ColumnIndex - 1).Value)
                        If uxFechaInicio < uxFechaInicioAnterior Then
                            ' An end before the start moves to the start's last day: a start in a
                            ' 30-day month gives day 30.
                            uxgrdTarifas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = New DateTime(uxFechaInicioAnterior.Year, uxFechaInicioAnterior.Month, Date.DaysInMonth(uxFechaInicioAnterior.Year, uxFechaInicioAnterior.Month))
                        Else
                            uxFechaInicio = CDate(uxgrdTarifas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                            uxgrdTarifas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = New DateTime(uxFechaInicio.Year, uxFechaInicio.Month, Date.DaysInMonth(uxFechaInicio.Year, uxFechaInicio.Month))
                        End If
                    End If
                End If

            End If

            If uxgrdTarifas.Columns(e.ColumnIndex) Is uxColumnFechaInicio Then
                If uxgrdTarifas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value IsNot DBNull.Value AndAlso IsDate(uxgrdTarifas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                    If e.RowIndex <> 0 Then
                        ' On rows after the first, the typed start is replaced by the previous
                        ' row's end (the column to the right) plus one day.
                        uxgrdTarifas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = _
                        DateAdd(DateInterval.Day, 1, CDate(uxgrdTarifas.Rows(e.RowIndex - 1).Cells(e.ColumnIndex + 1).Value))
                    End If
                    Dim uxFechaFin As Date = CDate(uxgrdTarifas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                    ' Day 1 of the month: a previous end on day 31 gives day 1 of the next month,
                    ' which stays as it is.
                    uxgrdTarifas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = New DateTime(uxFechaFin.Year, uxFechaFin.Month, 1)
                End If
            End If

        Catch ex As Exception
            ' CDate on an empty cell throws; the error is logged and the cell keeps its value.
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Walks rows top to bottom, so a fixed row's end feeds the next row's start check; the first
    ''' row and rows without a start are skipped.
    ''' </summary>
    Private Sub uxgrdTarifas_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles uxgrdTarifas.RowsRemoved
        For Each uxRow As DataGridViewRow In uxgrdTarifas.Rows
            If uxRow.Index <> 0 AndAlso uxRow.Cells(uxColumnFechaInicio.Name).Value IsNot Nothing AndAlso uxRow.Cells(uxColumnFechaInicio.Name).Value IsNot DBNull.Value Then
                Dim uxFechaInicio As Date = CDate(uxRow.Cells(uxColumnFechaInicio.Name).Value)
                If IsDate(uxgrdTarifas.Rows(uxRow.Index - 1).Cells(uxColumnFechaFin.Name).Value) Then
                    Dim uxFechaFinAnterior As Date = CDate(uxgrdTarifas.Rows(uxRow.Index - 1).Cells(uxColumnFechaFin.Name).Value)
                    If Not DateAdd(DateInterval.Day, -1, uxFechaInicio) = uxFechaFinAnterior Then
                        ' A start not exactly one day after the previous end is set to that day.
                        uxRow.Cells(uxColumnFechaInicio.Name).Value = DateAdd(DateInterval.Day, 1, uxFechaFinAnterior)
                    End If
                End If

                If IsDate(uxRow.Cells(uxColumnFechaFin.Name).Value) Then
                    Dim uxFechaFin As Date = CDate(uxRow.Cells(uxColumnFechaFin.Name).Value)
                    uxFechaInicio = CDate(uxRow.Cells(uxColumnFechaInicio.Name).Value)
                    If uxFechaFin < uxFechaInicio Then
                        ' An end now before the start becomes the last day of the start's month.
                        uxRow.Cells(uxColumnFechaFin.Name).Value = New DateTime(uxFechaInicio.Year, uxFechaInicio.Month, Date.DaysInMonth(uxFechaInicio.Year, uxFechaInicio.Month))
                    End If
                End If
            End If
        Next
    End Sub

#End Region

End Class
