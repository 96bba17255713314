' Saves the calendar edit form's data and keeps its in-memory periods and days in step with each
' other. Two DataTables are shared by the methods: myTablaPeriodos and myTablaDias, whose rows are
' linked through the period id column. GuardarDatos adds extra parameters for the calendar record
' itself, and GuardarOtrosDatos then writes owner links, periods, days and period deletions using
' the calendar Id. New periods carry a temporary id, which ActualizarIdPeriodo swaps for the id
' the database returns. Deleting a period only marks rows for deletion, and CargarCalendario
' redraws the calendar control from the remaining day rows.
Imports Recursos.Comun
Imports Recursos.Declaraciones

Partial Public Class CalendariosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    'como tenemos 'dos datatables' (uno por cada 'lista________' => CONSIDERAMOS q nos referimos al de Periodos

    Private Enum eTipoPeriodo
        Dia
        Periodo
    End Enum

#Region "Eventos formulario"

    ''' <summary>
    ''' Removes the selected period and every day row that points to it, then clears the period text
    ''' boxes and redraws the calendar; nothing reaches the database until GuardarOtrosDatos runs.
    ''' </summary>
    Private Sub uxbtnEliminarPeriodo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnEliminarPeriodo.Click
        Dim i As Integer
        Dim oDataRow As DataRow

        Try
            oDataRow = ControlUX.CogeRegistroActual(uxgrdPeriodos)
            If oDataRow IsNot Nothing Then
                ' The index only moves on when no row was deleted. Delete on a row still in Added
                ' state drops it from the collection, so the next row slides into position i. A
                ' row that already existed stays in place as Deleted and is skipped by the
                ' RowState check on the next pass.
                i = 0
                While i < myTablaDias.Rows.Count
                    If myTablaDias.Rows.Item(i).RowState <> DataRowState.Deleted AndAlso CInt(myTablaDias.Rows.Item(i).Item(uxColumnDiasIdCalendarioPeriodo.DataPropertyName)) = CInt(oDataRow(uxColumnPeriodosIdCalendarioPeriodo.DataPropertyName)) Then
                        myTablaDias.Rows.Item(i).Delete()
                    Else
                        i += 1
                    End If
                End While

                oDataRow.Delete()
                uxtxtDescripcionPeriodo.BorrarValor()
                uxtxtObservacionesPeriodo.BorrarValor()
                CargarCalendario()
            Else
                MsgBox("Por favor, seleccione un período a eliminar.", MsgBoxStyle.Information, "Eliminar período")
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

    Private Function ComprobarPeriodoValido() As Boolean
        Dim bResult As Boolean = True

        uxErrorProvider.Clear()

        ' White is treated as "no colour chosen". A period without a colour inherits the
        ' calendar's colour, and the check fails only when both are white.
        If uxpbxColorPeriodo.BackColor = Color.White Then
            If uxpbxColor.BackColor = Color.White Then
                uxErrorProvider.SetError(uxpbxColor, "Debe seleccionar un color para el calendario, el período o el día.")
                bResult = False
            Else
                uxpbxColorPeriodo.BackColor = uxpbxColor.BackColor
            End If
        End If

        ' Same fallback for the description: an empty period description takes the calendar's
        ' description. The check fails only if both are empty. Note that this function writes into
        ' the period controls as well as checking them.
        If String.IsNullOrEmpty(uxtxtDescripcionPeriodo.TextBox.Text) Then
            If String.IsNullOrEmpty(uxtxtDescripcion.TextBox.Text) Then
                uxErrorProvider.SetError(uxtxtDescripcion, "Es necesaria una descripción para el calendario o el período.")
                uxtxtDescripcion.Focus()
                bResult = False
            Else
                uxtxtDescripcionPeriodo.Valor = uxtxtDescripcion.Valor
            End If
        End If

        Return bResult
    End Function

    Public Overrides Function ValidarDatos() As Boolean
        Dim bResult As Boolean

        Try
            bResult = True

            uxErrorProvider.Clear()

            ' Every check runs even after one fails, so all the missing fields are flagged at once
            ' instead of one per attempt.
            If String.IsNullOrEmpty(uxtxtDescripcion.Valor) Then
                uxErrorProvider.SetError(uxtxtDescripcion, "Por favor, introduzca una descripción para el calendario.")
                bResult = False
            End If
            If uxpbxColor.BackColor = Color.White Then
                uxErrorProvider.SetError(uxpbxColor, "Por favor, seleccione un color para el calendario.")
                bResult = False
            End If

            'no puede haber calendario 'inválido'
            If uxcmbCalendario.ValorNullableOfInteger = 0 Then
                uxErrorProvider.SetError(uxcmbCalendario, "Por favor, seleccione un tipo de calendario válido.")
                bResult = False
            End If

        Catch ex As Exception
            ' An unexpected error counts as failed validation, so the save is blocked rather than
            ' run on unchecked data.
            bResult = False
            ControlErrores.Log(ex, Me)
        End Try

        Return bResult
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)

        ' Combo value 0 sends the chosen calendar as a predefined type and 1 sends it as a user
        ' type. Any other value adds neither parameter.
        If uxcmbTipoCalendario.ValorNullableOfInteger = 0 Then
            enlaces.ParametrosExtra.Add("@IdCalendarioTipoPredefinido", uxcmbCalendario.ValorNullableOfInteger)
        ElseIf uxcmbTipoCalendario.ValorNullableOfInteger = 1 Then
            enlaces.ParametrosExtra.Add("@IdCalendarioTipoUsuario", uxcmbCalendario.ValorNullableOfInteger)
        End If
        ' Colours travel as a signed ARGB integer, the same form CargarCalendario reads back with
        ' Color.FromArgb.
        enlaces.ParametrosExtra.Add("@ValorColor", uxpbxColor.BackColor.ToArgb)
        enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
    End Sub

    ''' <summary>
    ''' Writes everything outside the main record in a fixed order: owner links, then period inserts
    ''' and updates, then all day changes, then period deletes. Periods are inserted before days so
    ''' that ActualizarIdPeriodo can rewrite the day rows' temporary period ids first. Periods are
    ''' deleted last, after their day rows have been deleted.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        Dim idCalendarioPeriodo As Integer
        Dim iGestor As Datos.GestorParametros
        Dim cIdPropietario As String
        Dim oRow As DataRow
        Dim AuxPeriodo As DataRow

        Try
            'si hay propietario que asociar calendario y estamos dando un alta
            If TipoApertura = ControlUX.TipoAperturaFormularioModificacion.Add _
            AndAlso Not String.IsNullOrEmpty(CadenaIdsPropietarios) Then

                ' The comma-separated owner string produces one link row per owner id, all
                ' pointing to this calendar's Id.
                For Each cIdPropietario In Datos.CogeListaValores(CadenaIdsPropietarios, ","c)
                    iGestor = New Datos.GestorParametros
                    iGestor.Add("@IdCalendarioPropietario", 0)
                    iGestor.Add("@IdCalendario", Id)
                    iGestor.Add("@IdPropietario", cIdPropietario)
                    iGestor.Add("@IdTipoPropietario", uxcmbTipoPropietario.ValorNullableOfInteger)
                    Datos.Execute("up_Calendarios_Propietarios_Insert", iGestor)
                Next
            End If

            'INSERTS/UPDATES 'Períodos'

            If TipoApertura = ControlUX.TipoAperturaFormularioModificacion.Add _
            AndAlso uxpnlFormHorario.Visible Then
                'Cuando damos de alta un calendario d nuevas y establecemos un horario
                'se creará un periodo por defecto con ese mismo horario y color
                'y únicamente 2 textboxes 'en blanco'

                iGestor = New Datos.GestorParametros

                ' In this branch only a single default period is inserted, built from the
                ' calendar's own description, observations and colour. The rows of myTablaPeriodos
                ' are not written here.
                iGestor.Add("@IdCalendario", Id)
                ' The database fills in the new period id through this output parameter.
                iGestor.Add("@IdCalendarioPeriodo", 1, ParameterDirection.Output)
                iGestor.Add("@Descripcion", uxtxtDescripcion.Valor)
                iGestor.Add("@Observaciones", uxtxtObservaciones.Valor)
                iGestor.Add("@ValorColor", uxpbxColor.BackColor.ToArgb)
                iGestor.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                iGestor.Add("@FechaModificacion", Now)

                Datos.Execute("up_CalendariosPeriodos_Insert", iGestor)

                ' actualizar IdCalendarioPeriodo
                ActualizarIdPeriodo(IdUltimoPeriodoBD + 1, iGestor.Item("@IdCalendarioPeriodo").Value)
            Else
                ' Unchanged rows fall through the Select Case without a call. Deleted rows are
                ' left for the delete pass at the end.
                For Each oRow In myTablaPeriodos.Rows
                    If oRow.RowState <> DataRowState.Deleted Then
                        iGestor = New Datos.GestorParametros
                        iGestor.Add("@IdCalendario", Me.Id)
                        iGestor.Add("@IdCalendarioPeriodo", oRow.Item(uxColumnPeriodosIdCalendarioPeriodo.DataPropertyName))
                        iGestor.Add("@Descripcion", oRow.Item(uxColumnPeriodosDescripcion.DataPropertyName))
                        iGestor.Add("@Observaciones", oRow.Item(uxColumnPeriodosObservaciones.DataPropertyName))
                        iGestor.Add("@ValorColor", oRow.Item(uxColumnPeriodosValorColor.DataPropertyName))
                        iGestor.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                        iGestor.Add("@FechaModificacion", Now)

                        Select Case oRow.RowState
                            Case DataRowState.Added
                                ' The row's temporary id was added above as the parameter value.
                                ' Switching the direction lets the insert return the real id,
                                ' which is then written into the matching day rows.
                                iGestor.Item("@IdCalendarioPeriodo").Direction = ParameterDirection.Output

                                Datos.Execute("up_CalendariosPeriodos_Insert", iGestor)

                                'actualizar IdCalendarioPeriodo
                                ActualizarIdPeriodo(oRow.Item("IdCalendarioPeriodo"), iGestor.Item("@IdCalendarioPeriodo").Value)

                            Case DataRowState.Modified
                                Datos.Execute("up_CalendariosPeriodos_Update", iGestor)
                        End Select
                    End If
                Next
            End If

            'INSERTS/UPDATES 'Días'

            'Como NO manejamos esta tabla con el 'objeto' catálogo, 'entrará' aquí, y guardamos caualquier 'cambio' que hubiese en esta tabla de días....
            myTablaDias.DefaultView.RowFilter = String.Empty
            ' The day table is saved in a single pass by the generic link helper. The helper
            ' chooses insert, update or delete for each row from its RowState, through the three
            ' procedures named below.
            With New Recursos.Comun.Datos.GestorEnlaces(myTablaDias)
                .ProcedimientoInsert = "up_CalendariosDias_Insert"
                .ProcedimientoUpdate = "up_CalendariosDias_Update"
                .ProcedimientoDelete = "up_CalendariosDias_Delete"

                .Add("IdCalendarioDia", "@IdCalendarioDia", True)
                .Add("IdCalendarioPeriodo", "@IdCalendarioPeriodo")
                .Add("Fecha", "@Fecha")
                .Add("DiaSemana", "@DiaSemana")
                .Add("HoraInicio", "@HoraInicio")
                .Add("HoraFin", "@HoraFin")
                .Add("NumeroHoras", "@NumeroHoras")
                .Add("Descripcion", "@Descripcion")
                .Add("Observaciones", "@Observaciones")
                .Add("ValorColor", "@ValorColor")

                .ParametrosExtra.Add("IdIdentidad", GLOBAL_IdIdentidad)

                .Actualiza()
            End With

            'DELETES 'Períodos'

            'recorremos los periodos eliminados y los borramos de la BBDD
            For Each AuxPeriodo In myTablaPeriodos.Rows
                If AuxPeriodo.RowState = DataRowState.Deleted Then
                    ' A deleted row's current values can no longer be read, so the id is taken
                    ' from its Original version.
                    idCalendarioPeriodo = AuxPeriodo.Item(uxColumnPeriodosIdCalendarioPeriodo.DataPropertyName, DataRowVersion.Original)

                    ' Ids above IdUltimoPeriodoBD are treated as temporary ids of periods that
                    ' were never stored, so no delete is sent for them. For example, with
                    ' IdUltimoPeriodoBD = 12, period 9 is deleted but period 13 is not.
                    If idCalendarioPeriodo <= IdUltimoPeriodoBD Then
                        Datos.Execute("up_CalendariosPeriodos_Delete", "@IdCalendarioPeriodo", idCalendarioPeriodo)
                    End If
                End If
            Next

        Catch ex As Exception
            ' The error is logged and then rethrown, so the caller still sees the save fail.
            ControlErrores.Log(ex, Me, False)
            Throw
        End Try
    End Sub

#Region "(private)Sub/Function's CalendarioModiForm"

    ''' <summary>
    ''' Keeps the start time, end time and hour count consistent after a change to any of them. The
    ''' end is never earlier than the start, the hour count can push the end forward, and the hour
    ''' count is always recomputed from the two times.
    ''' </summary>
    Private Sub RecalcularHoras(ByVal sender As Object, ByVal e As System.EventArgs)
        'REGLAS 'secundarias para MAX y MIN'
        'si la nueva hora de Fin es menor que la de Inicio, actualizar la de Fin en función de Inicio
        If uxpckHoraFin.DateTimePicker.Value < uxpckHoraInicio.DateTimePicker.Value Then
            ControlUX.PonerValor(uxpckHoraInicio.DateTimePicker.Value, uxpckHoraFin)
        End If

        ' CASO 3 - Añade un intervalo de 50 minutos: hasta las 12:05 de las 11:15 (50 min.) con nuds
        If ReferenceEquals(sender, uxnudHoras.NumericUpDown) _
        AndAlso uxpckHoraInicio.DateChecked AndAlso uxpckHoraFin.DateChecked Then
            ' The hour count is applied only if the new end stays on the same day. For a start of
            ' 11:15 and 0.8333 hours, the end becomes 12:05. For a start of 23:00 and 2 hours the
            ' result would be 01:00, which is earlier than the start, so the end is left
            ' unchanged.
            If uxpckHoraInicio.DateTimePicker.Value.AddMinutes(uxnudHoras.Valor * 60).TimeOfDay > uxpckHoraInicio.DateTimePicker.Value.TimeOfDay Then
                ControlUX.PonerValor(uxpckHoraInicio.DateTimePicker.Value.AddMinutes(uxnudHoras.Valor * 60), uxpckHoraFin)
            End If
        End If

        If uxpckHoraInicio.DateChecked AndAlso uxpckHoraFin.DateChecked Then
            ' Minutes since midnight of end minus start, divided by 60. For 11:15 to 12:05 that is
            ' (725 − 675) / 60 = 0.8333 hours.
            ControlUX.PonerValor(Math.Abs(((CInt(uxpckHoraFin.DateTimePicker.Value.Hour) * 60) + CInt(uxpckHoraFin.DateTimePicker.Value.Minute)) - ((CInt(uxpckHoraInicio.DateTimePicker.Value.Hour) * 60) + CInt(uxpckHoraInicio.DateTimePicker.Value.Minute))) / 60, uxnudHoras)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds every mark on the calendar control from the non-deleted day rows. Only columns that
    ''' hold a value are copied into each event, so null columns keep the event's defaults.
    ''' </summary>
    Private Sub CargarCalendario()
        Dim oDataRow As DataRow
        Dim oEventoCalendario As Calendario.Evento

        Try
            uxCalendario.DesmarcarTodo()

            For Each oDataRow In myTablaDias.Rows
                If oDataRow.RowState <> DataRowState.Deleted Then
                    oEventoCalendario = New Calendario.Evento
                    If Not Datos.IsNullOrNothing(oDataRow(uxColumnDiasFecha.DataPropertyName)) Then
                        oEventoCalendario.Fecha = oDataRow(uxColumnDiasFecha.DataPropertyName)
                    End If
                    ' The weekday is read through the schedule grid's column name rather than a
                    ' day-grid column.
                    If Not Datos.IsNullOrNothing(oDataRow(uxColumnHorarioDiaSemana.DataPropertyName)) Then
                        oEventoCalendario.DiaSemana = oDataRow(uxColumnHorarioDiaSemana.DataPropertyName)
                    End If
                    If Not Datos.IsNullOrNothing(oDataRow(uxColumnDiasValorColor.DataPropertyName)) Then
                        oEventoCalendario.Color = System.Drawing.Color.FromArgb(CInt(oDataRow(uxColumnDiasValorColor.DataPropertyName)))
                    End If
                    If Not Datos.IsNullOrNothing(oDataRow(uxColumnDiasDescripcion.DataPropertyName)) Then
                        oEventoCalendario.Descripcion = oDataRow(uxColumnDiasDescripcion.DataPropertyName)
                    End If
                    If Not Datos.IsNullOrNothing(oDataRow(uxColumnDiasObservacion.DataPropertyName)) Then
                        oEventoCalendario.Observacion = oDataRow(uxColumnDiasObservacion.DataPropertyName)
                    End If
                    If Not Datos.IsNullOrNothing(oDataRow(uxColumnDiasHoraInicio.DataPropertyName)) Then
                        oEventoCalendario.HoraInicio = oDataRow(uxColumnDiasHoraInicio.DataPropertyName)
                    End If
                    If Not Datos.IsNullOrNothing(oDataRow(uxColumnDiasHoraFin.DataPropertyName)) Then
                        oEventoCalendario.HoraFin = oDataRow(uxColumnDiasHoraFin.DataPropertyName)
                    End If

                    uxCalendario.MarcarFecha(oEventoCalendario)
                End If
            Next
            uxCalendario.MostrarFechas()
            uxCalendario.Refresh()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Points day rows that still hold a period's temporary id to the id assigned by the database.
    ''' Deleted rows are skipped because their values cannot be changed.
    ''' </summary>
    Private Sub ActualizarIdPeriodo(ByVal idTemp As Integer, ByVal idNuevo As Integer)
        Dim oDataRow As DataRow

        Try
            'actualizar el IdCalendarioPeriodo antiguo por el de BBDD
            For Each oDataRow In myTablaDias.Rows
                If oDataRow.RowState <> DataRowState.Deleted _
                AndAlso CInt(oDataRow.Item("IdCalendarioPeriodo")) = idTemp Then
                    oDataRow.Item("IdCalendarioPeriodo") = idNuevo
                End If
            Next
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the selected period row's start date, end date and day count from the day rows
    ''' currently visible through the day table's view filter.
    ''' </summary>
    Private Sub ActualizarDatosPeriodo()
        Dim fMinima As Date = Date.MaxValue
        Dim fMaxima As Date = Date.MinValue
        Dim fActual As Date
        Dim oDataRow As DataRow
        Dim oDataRowDatos As DataRow
        Dim numeroDiasTotales As Integer

        Try
            oDataRow = ControlUX.CogeRegistroActual(uxgrdPeriodos)
            If oDataRow IsNot Nothing Then
                ' ToTable copies only the rows the view shows, so the dates come from whatever
                ' subset the current filter selects.
                For Each oDataRowDatos In myTablaDias.DefaultView.ToTable().Rows
                    If oDataRowDatos.RowState <> DataRowState.Deleted Then
                        ' A day row without a date makes CDate throw. The error is logged and the
                        ' period row is left as it was.
                        fActual = CDate(oDataRowDatos.Item(uxColumnDiasFecha.DataPropertyName))

                        If fActual < fMinima Then
                            fMinima = fActual
                        End If
                        If fActual > fMaxima Then
                            fMaxima = fActual
                        End If

                        numeroDiasTotales += 1
                    End If
                Next

                ' The sentinel values survive only when there are no days, and then the dates
                ' become DBNull. For days dated the 3rd, 5th and 10th, the start is the 3rd, the
                ' end is the 10th and the count is 3.
                oDataRow.Item(uxColumnPeriodosFechaInicio.DataPropertyName) = If(fMinima = Date.MaxValue, DBNull.Value, fMinima)
                oDataRow.Item(uxColumnPeriodosFechaFin.DataPropertyName) = If(fMaxima = Date.MinValue, DBNull.Value, fMaxima)
                oDataRow.Item(uxColumnPeriodosNumeroDias.DataPropertyName) = numeroDiasTotales
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a bulleted list of owner names, one "- name" per line. It returns an empty string
    ''' when there is neither a stored calendar nor a pending owner list, or when an error occurs.
    ''' </summary>
    Private Function CreaCadenaNombresPropietario() As String
        Dim cResultado As String = String.Empty
        Dim oTablaDatosPropietario As DataTable
        Dim oDataRowPropietario As DataRow

        Try
            'si lo que tenemos es un id real de calendario
            If Id > 0 Then
                oTablaDatosPropietario = Datos.Select("up_Calendarios_Select", "@IdCalendario", Id)
                ' The owners are joined with commas and each comma is then replaced by a line
                ' break plus "- ", so "A,B" becomes "- A", newline, "- B".
                cResultado = "- " & Replace(Datos.CogeCadenaValores(oTablaDatosPropietario, "Propietario", ","c), ",", vbCrLf & "- ")
            ElseIf iIdTipoPropietario > 0 _
            AndAlso Not String.IsNullOrEmpty(CadenaIdsPropietarios) Then
                ' For a calendar not yet saved, the owner type's own row supplies which procedure
                ' lists the owners, which column holds the id and which column holds the display
                ' text.
                oDataRowPropietario = Datos.SelectRegistro("up_CalendariosTiposPropietarios_Select", "@IdTipoPropietario", iIdTipoPropietario)
                If oDataRowPropietario IsNot Nothing Then
                    oTablaDatosPropietario = Datos.Select(oDataRowPropietario.Item("ProcedimientoSelect"))
                    ' The pending id list is placed inside an IN filter on the id column, which
                    ' keeps only the chosen owners.
                    oTablaDatosPropietario.DefaultView.RowFilter = CStr(oDataRowPropietario.Item("RegistroId")) & " IN (" & CadenaIdsPropietarios & ")"
                    ' Owners whose display value is null are left out of the list instead of
                    ' producing empty bullets.
                    cResultado = "- " & String.Join(vbCrLf & "- ", oTablaDatosPropietario.DefaultView.ToTable.Rows.Cast(Of DataRow)().Where(Function(r) Not IsDBNull(r(oDataRowPropietario.Item("RegistroMostrar")))).Select(Function(r) CStr(r(oDataRowPropietario.Item("RegistroMostrar")))))
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

        Return cResultado
    End Function

#End Region

End Class
