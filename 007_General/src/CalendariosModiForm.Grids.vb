Imports System.Windows.Forms
Imports System.Drawing
Imports System.Data.SqlClient
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Utiles
Imports Recursos
Imports Recursos.Comun
Imports Avisos.Comun.Procesos
Imports Avisos.Comun.SQL

Partial Public Class CalendariosModiForm
  Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

#Region " Métodos para el grid de horarios "

#Region " Cambio de color de la celda según el valor "
  Private Sub uxgrdHorario_CellValueNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValueEventArgs) Handles uxgrdHorario.CellValueNeeded
    Dim vGrid As DataGridView
    Dim vColor As Color

    vGrid = CType(sender, DataGridView)
    ' The colour column holds the packed value written by Color.ToArgb(), and FromArgb unpacks it,
    ' alpha included. SelectionBackColor is set to the same value so the row keeps its colour
    ' while selected.
    vColor = Color.FromArgb(CInt(vGrid.Rows(e.RowIndex).Cells(uxColumnHorarioValorColor.Name).Value))
    vGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor = vColor
    vGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.SelectionBackColor = vColor
  End Sub
#End Region


#Region " Seleccionar un horario del grid "
  Private Sub uxgrdHorario_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdHorario.CellClick
    Dim vRow As DataRow
    Dim vIndex As Short


    Try
      If e.RowIndex >= 0 Then
        ' Marcamos el día correspondiente al horario seleccionado del grid
        vRow = CogeRegistroActual(uxgrdHorario)
        If vRow IsNot Nothing Then
          For vIndex = 0 To 6
            ' Weekdays are stored as 1 to 7 and checkbox indexes run 0 to 6. Only the box matching
            ' the row ends up checked; all the others are cleared.
            CType(myArrayCheckBoxDias(vIndex), CheckBox).Checked = (CInt(vRow(uxColumnHorarioDiaSemana.DataPropertyName)) = vIndex + 1)
          Next

          ' Seleccionamos el día que coincide con el horario seleccionado
          CType(myArrayCheckBoxDias(CInt(vRow(uxColumnHorarioDiaSemana.DataPropertyName)) - 1), CheckBox).Checked = True

          ' Cargamos el registro en el formulario
          PonerValor(vRow(uxColumnHorarioHoraInicio.DataPropertyName), uxpckHorarioInicio)
          PonerValor(vRow(uxColumnHorarioHoraFin.DataPropertyName), uxpckHorarioFin)
          ' The row value is passed as Object and converted to Integer at run time. A DBNull in
          ' the colour column throws and lands in the Catch.
          uxpbxColorHorario.BackColor = Color.FromArgb(vRow(uxColumnHorarioValorColor.DataPropertyName))
        End If
      End If
    Catch ex As Exception
      ' Errors are logged and swallowed, so the form stays open and the grids keep any rows
      ' already changed.
      Call Log(ex, Me)
    End Try
  End Sub
#End Region


#Region " Activar / desactivar un día de la semana "
  '  Al marcar o desmarcar un día de la semana se resalta o se quita el resaltado del checkbox.
  '  También se utiliza al cargar el registro en el formulario.
  Private Sub uxchkDiaSemana_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
      Handles uxchkLunes.CheckedChanged, _
      uxchkMartes.CheckedChanged, uxchkMiercoles.CheckedChanged, _
      uxchkJueves.CheckedChanged, uxchkViernes.CheckedChanged, _
      uxchkSabado.CheckedChanged, uxchkDomingo.CheckedChanged
    Dim vCheck As CheckBoxI

    ' The sender is always one of the seven checkboxes listed in Handles, so the conversion to
    ' CheckBoxI holds.
    vCheck = sender

    ' Marcamos el checkbox
    If vCheck.Checked Then
      vCheck.Font = New Font(vCheck.Font, FontStyle.Bold)
      vCheck.ForeColor = Color.DarkGreen
      vCheck.BackColor = Color.LightYellow
    Else
      ' A new Font is built from the current one, since Font style cannot be changed in place.
      vCheck.Font = New Font(vCheck.Font, FontStyle.Regular)
      vCheck.ForeColor = Color.Black
      vCheck.BackColor = EstiloPersonalizadoAplicacion.ColorFondoButton
    End If
  End Sub
#End Region

#End Region


#Region " Métodos para el grid de períodos "

#Region " Cambio de color de la celda según el valor "
  Private Sub uxgrdPeriodos_CellValueNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValueEventArgs) Handles uxgrdPeriodos.CellValueNeeded
    Dim vGrid As DataGridView
    Dim vColor As Color

    vGrid = CType(sender, DataGridView)
    vColor = Color.FromArgb(CInt(vGrid.Rows(e.RowIndex).Cells(uxColumnPeriodosValorColor.Name).Value))
    vGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor = vColor
    vGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.SelectionBackColor = vColor
  End Sub
#End Region

#Region " Selección de un período "
  Private Sub uxgrdPeriodos_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxgrdPeriodos.SelectionChanged
    Dim vRow As DataRow

    Try
      vRow = CogeRegistroActual(uxgrdPeriodos)
      If vRow IsNot Nothing Then
        ' Filtramos el grid de las fechas para que aparezcan sólo las fechas correspondientes 
        ' al período seleccionado del grid.
        If uxpnlFormHorario.Visible = False Then
          ' The date grid is filtered by period only while the timetable panel is hidden. When no
          ' row is selected, the previous filter stays in place.
          myTablaDias.DefaultView.RowFilter = "IdCalendarioPeriodo=" & CStr(vRow(uxColumnPeriodosIdCalendarioPeriodo.DataPropertyName))
        End If
      End If
    Catch ex As Exception
      Call Log(ex, Me)
    End Try
  End Sub
#End Region


#Region " Al hacer click en un período "
  Private Sub uxgrdPeriodos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdPeriodos.CellClick
    Dim vRow As DataRow


    Try
      If e.RowIndex >= 0 Then
        ' Cargamos el período en el formulario.
        vRow = CogeRegistroActual(uxgrdPeriodos)
        If vRow IsNot Nothing Then
          PonerValor(vRow(uxColumnPeriodosDescripcion.DataPropertyName), uxtxtDescripcionPeriodo)
          PonerValor(vRow(uxColumnPeriodosObservaciones.DataPropertyName), uxtxtObservacionesPeriodo)
          uxpbxColorPeriodo.BackColor = Color.FromArgb(vRow(uxColumnPeriodosValorColor.DataPropertyName))

          ' Sincronizamos la descripción de las fechas con la del período para que el usuario
          ' pueda crear fechas rápidamente. Puede cambiar la descripción manualmente.
          PonerValor(vRow(uxColumnPeriodosDescripcion.DataPropertyName), uxtxtDescripcionDia)
          ' The period's description and colour are also copied into the day fields, so new dates
          ' inherit them unless the user edits them.
          uxpbxColorDia.BackColor = Color.FromArgb(vRow(uxColumnPeriodosValorColor.DataPropertyName))
        End If
      End If
    Catch ex As Exception
      Call Log(ex, Me)
    End Try
  End Sub
#End Region


#Region " Controlar que la fecha de fin del período sea mayor que la de inicio "
  Private Sub uxcmbTipoPeriodo_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoPeriodo.SelectedValueChanged
    Try
      ' A type value of 0 means a single day: the end date mirrors the start and cannot be edited.
      If CInt(uxcmbTipoPeriodo.Valor) = 0 Then
        ' Asignamos el valor de la fecha de inicio a la de fin y deshabilitamos ésta.
        Call PonerValor(uxpckFechaDesde.Valor, uxpckFechaHasta)
        uxpckFechaHasta.Enabled = False
      Else
        ' Habilitamos la fecha de fin porque es un período.
        uxpckFechaHasta.Enabled = True
      End If
    Catch ex As Exception
      Call Log(ex, Me)
    End Try
  End Sub

  Private Sub uxpckFechaDesde_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxpckFechaDesde.ValueChanged
    Try
      ' Keeps the end date in step with the start for as long as single-day mode is active.
      If CInt(uxcmbTipoPeriodo.Valor) = 0 Then
        ' Asignamos el valor de la fecha de inicio a la de fin
        Call PonerValor(uxpckFechaDesde.Valor, uxpckFechaHasta)
      End If
    Catch ex As Exception
      Call Log(ex, Me)
    End Try
  End Sub
#End Region

#End Region


#Region " Métodos para el grid de fechas "

#Region " Cambio de color de la celda según el valor "
  Private Sub uxgrdDias_CellValueNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValueEventArgs) Handles uxgrdDias.CellValueNeeded
    Dim vGrid As DataGridView
    Dim vColor As Color

    vGrid = CType(sender, DataGridView)
    vColor = Color.FromArgb(CInt(vGrid.Rows(e.RowIndex).Cells(uxColumnDiasValorColor.Name).Value))
    vGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor = vColor
    vGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.SelectionBackColor = vColor
  End Sub
#End Region


#Region " Al hacer click en una fecha "
  Private Sub uxgrdDias_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdDias.CellClick
    Dim vRow As DataRow


    Try
      If e.RowIndex >= 0 Then
        vRow = CogeRegistroActual(uxgrdDias)
        If vRow IsNot Nothing Then
          ' Cargamos el día en el formulario.
          ' Ponemos el combo en día, lo cual hará que la fecha de fin
          ' se iguale a la fecha de inicio.
          PonerValor(0, uxcmbTipoPeriodo)

          PonerValor(vRow(uxColumnDiasFecha.DataPropertyName), uxpckFechaDesde)
          PonerValor(vRow(uxColumnDiasHoraInicio.DataPropertyName), uxpckHoraInicio)
          PonerValor(vRow(uxColumnDiasHoraFin.DataPropertyName), uxpckHoraFin)
          PonerValor(vRow(uxColumnDiasNumeroHoras.DataPropertyName), uxnudHoras)
          PonerValor(vRow(uxColumnDiasDescripcion.DataPropertyName), uxtxtDescripcionDia)
          PonerValor(vRow(uxColumnDiasObservacion.DataPropertyName), uxtxtObservacionesDia)
          uxpbxColorDia.BackColor = Color.FromArgb(vRow(uxColumnDiasValorColor.DataPropertyName))
        End If
      End If
    Catch ex As Exception
      Call Log(ex, Me)
    End Try
  End Sub
#End Region

#End Region


#Region " Click en los botones de AÑADIR/MODIFICAR/ELIMINAR horarios "

#Region " AÑADIR Horario "
  Private Sub uxbtnAñadirHorario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadirHorario.Click
    Dim vRowHorario As DataRow
    Dim vIndex As Short

    Try
      ' Comprobamos si seleccionados un intervalo correcto de horas
      If Not ComprobarHorarioValido() Then Exit Sub

      ' Recorremos todos los días de la semana y comprobamos si los ha marcado.
      For vIndex = 0 To 6
        If CType(myArrayCheckBoxDias(vIndex), CheckBox).Checked Then
          vRowHorario = myTablaDias.NewRow
          ' An Id above zero means an existing calendar. Its weekly rows take the id of the first
          ' period row, so myTablaPeriodos must hold at least one row here; otherwise Rows(0)
          ' throws and the error is only logged.
          If Me.Id > 0 Then ' En modificación el Id es el id del calendario
            vRowHorario(uxColumnHorarioPeriodo.DataPropertyName) = myTablaPeriodos.Rows(0).Item(uxColumnPeriodosIdCalendarioPeriodo.DataPropertyName)
          Else ' En añadir
            ' A new calendar has no saved periods yet, so the id is taken as one past the highest
            ' period id in the database.
            vRowHorario(uxColumnHorarioPeriodo.DataPropertyName) = IdUltimoPeriodoBD + 1
          End If

          ' Cargamos los datos del horario
          vRowHorario(uxColumnHorarioFecha.DataPropertyName) = Today
          vRowHorario(uxColumnHorarioDiaSemana.DataPropertyName) = vIndex + 1
          ' WeekdayName uses the system's first day of the week. Which name day 1 gets therefore
          ' depends on that setting.
          vRowHorario(uxColumnHorarioNombreDiaSemana.DataPropertyName) = UCase(WeekdayName(vIndex + 1))
          vRowHorario(uxColumnHorarioHoraInicio.DataPropertyName) = uxpckHorarioInicio.DateTimePicker.Value
          vRowHorario(uxColumnHorarioHoraFin.DataPropertyName) = uxpckHorarioFin.DateTimePicker.Value
          ' TimeSpan.TotalHours keeps the whole span in hours, so 08:00 to 15:30 stores 7.5. If
          ' the two picker values also differ in date, the days are counted too: one day and two
          ' hours stores 26.
          vRowHorario(uxColumnHorarioNumeroHoras.DataPropertyName) = (uxpckHorarioFin.DateTimePicker.Value - uxpckHorarioInicio.DateTimePicker.Value).TotalHours
          vRowHorario(uxColumnHorarioDescripcion.DataPropertyName) = uxtxtDescripcion.Valor
          vRowHorario(uxColumnHorarioObservaciones.DataPropertyName) = uxtxtObservaciones.Valor
          vRowHorario(uxColumnHorarioValorColor.DataPropertyName) = uxpbxColorHorario.BackColor.ToArgb()

          ' Añadimos el nuevo horario a la tabla
          myTablaDias.Rows.Add(vRowHorario)

          ' Desmarcamos el día de la semana en el que se ha añadido el horario
          CType(myArrayCheckBoxDias(vIndex), CheckBox).Checked = False
        End If
      Next

      ' Reposicionamos el grid 
      Call CargarCalendario()
    Catch ex As Exception
      Call Log(ex, Me)
    End Try
  End Sub
#End Region


#Region " MODIFICAR Horario "
  Private Sub uxbtnModificarHorario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnModificarHorario.Click
    Dim vRowHorario As DataRow


    Try
      ' Comprobamos si seleccionados un intervalo correcto de horas
      If Not ComprobarHorarioValido() Then Exit Sub

      ' Modificamos el horario
      vRowHorario = CogeRegistroActual(uxgrdHorario)
      If vRowHorario Is Nothing Then
        MsgBox("Por favor, seleccione el registro a modificar.", vbInformation, "Modificar horario")
        Exit Sub
      End If

      ' Cargamos los datos del horario
      vRowHorario(uxColumnHorarioHoraInicio.DataPropertyName) = uxpckHorarioInicio.DateTimePicker.Value
      vRowHorario(uxColumnHorarioHoraFin.DataPropertyName) = uxpckHorarioFin.DateTimePicker.Value
      vRowHorario(uxColumnHorarioNumeroHoras.DataPropertyName) = (uxpckHorarioFin.DateTimePicker.Value - uxpckHorarioInicio.DateTimePicker.Value).TotalHours
      vRowHorario(uxColumnHorarioValorColor.DataPropertyName) = uxpbxColorHorario.BackColor.ToArgb()

      ' Reposicionamos el grid y el grid de días
      Call CargarCalendario()
    Catch ex As Exception
      Call Log(ex, Me)
    End Try
  End Sub
#End Region


#Region " ELIMINAR Horario "
  Private Sub uxbtnEliminarHorario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminarHorario.Click
    Dim vRowHorario As DataRow
    Dim vIndex As Short


    Try
      ' Eliminamos el horario
      vRowHorario = CogeRegistroActual(uxgrdHorario)
      If vRowHorario Is Nothing Then
        MsgBox("Por favor, seleccione el registro a eliminar.", vbInformation, "Eliminar horario")
        Exit Sub
      End If

      ' Eliminamos el horario
      vRowHorario.Delete()

      ' Desmarcamos el día asociado al horario eliminado
      For vIndex = 0 To 6
        ' Every weekday box is cleared, not just the deleted row's day.
        CType(myArrayCheckBoxDias(vIndex), CheckBox).Checked = False
      Next

      ' Reposicionamos el grid y el grid de días
      Call CargarCalendario()
    Catch ex As Exception
      Call Log(ex, Me)
    End Try
  End Sub
#End Region


#Region " Controlar la consistencia del horario "
  Private Function ComprobarHorarioValido() As Boolean
    Dim vValido As Boolean = True

    uxErrorProvider.Clear()

    ' Las horas no pueden estar en blanco y la horas de fin debe ser mayor que la de comienzo
    If uxpckHorarioInicio.Valor >= uxpckHorarioFin.Valor Then
      uxErrorProvider.SetError(uxpckHorarioFin, "La hora de fin debe de ser mayor que la hora de inicio.")
      uxpckHorarioFin.Focus()
      vValido = False
    End If

    ' Debe estar seleccionado algún color, para el calendario o para el día 
    If uxpbxColorHorario.BackColor = Color.White Then
      If uxpbxColor.BackColor = Color.White Then
        uxErrorProvider.SetError(uxpbxColor, "Debe seleccionar un color para el calendario o el horario.")
        vValido = False
      Else
        ' El color del horario por defecto es el del calendario si el usuario
        ' no ha seleccionado ningún color específico para el horario.
        uxpbxColorHorario.BackColor = uxpbxColor.BackColor
      End If
    End If

    Return vValido
  End Function
#End Region

#End Region


#Region " Click en los botones de AÑADIR/MODIFICAR/ELIMINAR días "

#Region " AÑADIR Día "
  Private Sub uxbtnAñadirDia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadirDia.Click
    Dim vFecha As Date
    Dim vIdPeriodo As Integer
    Dim vRowDia As DataRow


    Try
      ' Comprobamos si hay algún período creado; en el caso de que no haya ninguno, obligamos al
      ' usuario a crearlo automáticamente. Lo tratamos como si fuera un horario. La forma más 
      ' intuitiva de proceder que he encotrado es que el calendario sea como un horario.
      If myTablaPeriodos.Rows.Count = 0 Then
        ' El usuario no ha introducido primero un período, primero comprobamos que el calendario sea válido.
        If Not ComprobarPeriodoValido() Then Exit Sub
        Call uxbtnAñadirPeriodo_Click(Nothing, Nothing)
      End If

      ' Comprobamos si los días del período son válidos
      If Not ComprobarDiaValido() Then Exit Sub

      ' Leemos el período al que añadimos el día
      vRowDia = CogeRegistroActual(uxgrdPeriodos)
      If vRowDia Is Nothing Then
        MsgBox("Por favor, seleccione un período al que añadir las fechas.", vbInformation, "Añadir días")
        Exit Sub
      Else
        vIdPeriodo = vRowDia(uxColumnPeriodosIdCalendarioPeriodo.DataPropertyName)
      End If

      ' Recorremos todas las fechas y las añadimos individualmente
      vFecha = uxpckFechaDesde.Valor
      ' Both ends are inclusive, so 1 to 3 March adds three rows. In day mode the end equals the
      ' start and exactly one row is added.
      While vFecha <= uxpckFechaHasta.Valor
        ' Creamos una nueva fila a la tabla
        vRowDia = myTablaDias.NewRow

        ' Cargamos los datos de la fecha
        vRowDia(uxColumnDiasIdCalendarioPeriodo.DataPropertyName) = vIdPeriodo
        vRowDia(uxColumnDiasFecha.DataPropertyName) = vFecha

        ' An unchecked hour picker leaves the column unassigned on the new row. Modificar writes
        ' DBNull for the same case instead.
        If uxpckHoraInicio.DateChecked Then vRowDia(uxColumnDiasHoraInicio.DataPropertyName) = uxpckHoraInicio.DateTimePicker.Value
        If uxpckHoraFin.DateChecked Then vRowDia(uxColumnDiasHoraFin.DataPropertyName) = uxpckHoraFin.DateTimePicker.Value
        ' The hour count is taken from the numeric box as typed. It is not derived from the start
        ' and end hours.
        vRowDia(uxColumnDiasNumeroHoras.DataPropertyName) = uxnudHoras.Valor
        vRowDia(uxColumnDiasDescripcion.DataPropertyName) = uxtxtDescripcionDia.Valor
        vRowDia(uxColumnDiasObservacion.DataPropertyName) = uxtxtObservacionesDia.Valor
        vRowDia(uxColumnDiasValorColor.DataPropertyName) = uxpbxColorDia.BackColor.ToArgb()

        ' Añadimos la nueva fecha a la tabla
        myTablaDias.Rows.Add(vRowDia)

        ' Recalculamos la próxima fecha de la iteración
        vFecha = vFecha.AddDays(1)
      End While

      ' Actualizamos los datos del período
      Call ActualizarDatosPeriodo()
    Catch ex As Exception
      Call Log(ex, Me)
    End Try
  End Sub

#End Region


#Region " MODIFICAR Día "
  Private Sub uxbtnModificarDia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnModificarDia.Click
    Dim vRowDia As DataRow

    Try
      ' Comprobamos si los datos del día a modificar son correctos
      If Not ComprobarDiaValido() Then Exit Sub

      ' Modificamos la fecha
      vRowDia = CogeRegistroActual(uxgrdDias)
      If vRowDia Is Nothing Then
        MsgBox("Por favor, seleccione la fecha a modificar.", vbInformation, "Modificar días")
        Exit Sub
      End If

      ' Cargamos los datos en el registro
      vRowDia(uxColumnDiasFecha.DataPropertyName) = uxpckFechaDesde.Valor
      ' CObj gives both branches of If the type Object, so the picker value or DBNull.Value can be
      ' stored in the same column.
      vRowDia(uxColumnDiasHoraInicio.DataPropertyName) = If(uxpckHoraInicio.DateChecked, CObj(uxpckHoraInicio.DateTimePicker.Value), DBNull.Value)
      vRowDia(uxColumnDiasHoraFin.DataPropertyName) = If(uxpckHoraFin.DateChecked, CObj(uxpckHoraFin.DateTimePicker.Value), DBNull.Value)
      vRowDia(uxColumnDiasNumeroHoras.DataPropertyName) = uxnudHoras.Valor
      vRowDia(uxColumnDiasDescripcion.DataPropertyName) = uxtxtDescripcionDia.Valor
      vRowDia(uxColumnDiasObservacion.DataPropertyName) = uxtxtObservacionesDia.Valor
      vRowDia(uxColumnDiasValorColor.DataPropertyName) = uxpbxColorDia.BackColor.ToArgb()

    Catch ex As Exception
      Call Log(ex, Me)
    End Try
  End Sub

#End Region


#Region " ELIMINAR Día "
  Private Sub uxbtnEliminarDia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminarDia.Click
    Dim vRowDia As DataRow

    Try
      ' Eliminamos la fecha
      vRowDia = CogeRegistroActual(uxgrdDias)
      If vRowDia Is Nothing Then
        MsgBox("Por favor, seleccione la fecha a eliminar.", vbInformation, "Eliminar días")
        Exit Sub
      End If

      ' Eliminamos la fecha
      vRowDia.Delete()

      ' Actualizamos los datos del período
      Call ActualizarDatosPeriodo()

      ' Borramos le descripción y las observaciones para que no se confundan con el período
      uxtxtDescripcionDia.BorrarValor()
      uxtxtObservacionesDia.BorrarValor()
    Catch ex As Exception
      Call Log(ex, Me)
    End Try
  End Sub
#End Region


#Region " Controlar la consistencia de la fecha "
  Private Function ComprobarDiaValido() As Boolean
    Dim vValido As Boolean = True

    uxErrorProvider.Clear()

    ' La fecha de fin debe ser mayor que la de comienzo
    If uxpckFechaDesde.Valor > uxpckFechaHasta.Valor Then
      uxErrorProvider.SetError(uxpckFechaHasta, "La fecha de fin debe de ser mayor que la fecha de inicio.")
      uxpckFechaHasta.Focus()
      vValido = False
    End If

    ' Debe estar seleccionado algún color, para el calendario o para el día 
    If uxpbxColorDia.BackColor = Color.White Then
      ' The day colour falls back to the calendar colour first and only then to the period colour.
      ' For example, with a white calendar and a blue period the day becomes blue; with a red
      ' calendar it becomes red whatever the period colour is.
      If uxpbxColor.BackColor = Color.White And uxpbxColorPeriodo.BackColor = Color.White Then
        uxErrorProvider.SetError(uxpbxColor, "Debe seleccionar un color para el calendario, el período o el día.")
        vValido = False
      Else
        ' El color del día por defecto es el del período si no hay color de calendario,
        ' cuando el usuario no ha seleccionado ningún color específico para el día.
        uxpbxColorDia.BackColor = If(uxpbxColor.BackColor = Color.White, uxpbxColorPeriodo.BackColor, uxpbxColor.BackColor)
      End If
    End If

    Return vValido
  End Function
#End Region

#End Region


#Region " Click en los botones de AÑADIR/MODIFICAR/ELIMINAR períodos "

#Region " AÑADIR Período "
  Private Sub uxbtnAñadirPeriodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadirPeriodo.Click
    Dim vRowPeriodo As DataRow


    Try
      ' Comprobamos si el calendario es válido.
      If Not ComprobarPeriodoValido() Then Exit Sub

      ' Añadimos el nuevo período
      IdUltimoPeriodo = IdUltimoPeriodo + 1
      vRowPeriodo = myTablaPeriodos.NewRow

      ' Cargamos los datos del período
      vRowPeriodo(uxColumnPeriodosIdCalendario.DataPropertyName) = Me.Id
      vRowPeriodo(uxColumnPeriodosIdCalendarioPeriodo.DataPropertyName) = IdUltimoPeriodo
      ' A new period starts with no dates; the count is zero until dates are added to it.
      vRowPeriodo(uxColumnPeriodosNumeroDias.DataPropertyName) = 0
      vRowPeriodo(uxColumnPeriodosDescripcion.DataPropertyName) = uxtxtDescripcionPeriodo.Valor
      vRowPeriodo(uxColumnPeriodosObservaciones.DataPropertyName) = uxtxtObservacionesPeriodo.Valor
      vRowPeriodo(uxColumnPeriodosValorColor.DataPropertyName) = uxpbxColorPeriodo.BackColor.ToArgb()

      ' Añadimos el nuevo período a la tabla
      myTablaPeriodos.Rows.Add(vRowPeriodo)

    Catch ex As Exception
      Call Log(ex, Me)
    End Try
  End Sub
#End Region


#Region " MODIFICAR Período "
  Private Sub uxbtnModificarPeriodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnModificarPeriodo.Click
    Dim vRowPeriodo As DataRow


    Try
      ' Comprobamos si el calendario es válido
      If Not ComprobarPeriodoValido() Then Exit Sub

      ' Modificamos el período
      vRowPeriodo = CogeRegistroActual(uxgrdPeriodos)
      If vRowPeriodo Is Nothing Then
        MsgBox("Por favor, seleccione un período a modificar.", vbInformation, "Modificar período")
        Exit Sub
      End If

      ' Cargamos los datos del período
      vRowPeriodo(uxColumnPeriodosDescripcion.DataPropertyName) = uxtxtDescripcionPeriodo.Valor
      vRowPeriodo(uxColumnPeriodosObservaciones.DataPropertyName) = uxtxtObservacionesPeriodo.Valor
      vRowPeriodo(uxColumnPeriodosValorColor.DataPropertyName) = uxpbxColorPeriodo.BackColor.ToArgb()

    Catch ex As Exception
      Call Log(ex, Me)
    End Try
  End Sub
#End Region

#End Region


End Class
