' Sets up and runs the form for creating or editing a calendar and its periods, days and daily
' schedule. PreInicializacion only sets default values on controls. PostInicializacion then loads
' the period and day tables for the current Id and takes the owner type and calendar type from
' either the existing record or the chosen type's record. It binds the grids, locks the combos
' already decided and attaches RecalcularHoras last. The event handlers pass colours and
' descriptions down from calendar to period to day, reload the calendar combo when its source or
' filter changes, and switch between day and schedule layouts.
Imports System.Drawing.Color
Imports System.Windows.Forms
Imports Interfaces.Calendarios
Imports Recursos
Imports Recursos.Comun

Partial Public Class CalendariosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

#Region " Propiedades "

    ''' <summary>
    ''' When Id is zero and this is positive, PostInicializacion reads the owner type from this user
    ''' type's record and locks the type combos to it.
    ''' </summary>
    Public Property IdCalendarioTipoUsuario() As Integer
        Get
            Return _IdCalendarioTipoUsuario
        End Get
        Set(ByVal value As Integer)
            _IdCalendarioTipoUsuario = value
        End Set
    End Property

    ''' <summary>
    ''' Checked before IdCalendarioTipoUsuario in PostInicializacion, so if both are positive the
    ''' predefined type wins.
    ''' </summary>
    Public Property IdCalendarioTipoPredefinido() As Integer
        Get
            Return _IdCalendarioTipoPredefinido
        End Get
        Set(ByVal value As Integer)
            _IdCalendarioTipoPredefinido = value
        End Set
    End Property

    ''' <summary>
    ''' Plain pass-through to its backing field, with no parsing or validation here.
    ''' </summary>
    Public Property CadenaIdsPropietarios() As String
        Get
            Return _CadenaIdsPropietarios
        End Get
        Set(ByVal value As String)
            _CadenaIdsPropietarios = value
        End Set
    End Property


#End Region

    ''' <summary>
    ''' Runs before data is loaded and only sets defaults: HH:mm spin pickers, white colour boxes,
    ''' one hour in the spinner and the weekday checkbox array. Any exception is logged and not
    ''' rethrown.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        Try
            'Cojo el formato de las fechas
            uxpckHoraInicio.DateTimePicker.CustomFormat = "HH:mm"
            CType(uxpckHoraInicio.DateTimePicker, DateTimePicker).ShowUpDown = True
            ControlUX.PonerValor(Now, uxpckHoraInicio)
            uxpckHorarioInicio.DateTimePicker.CustomFormat = "HH:mm"
            CType(uxpckHorarioInicio.DateTimePicker, DateTimePicker).ShowUpDown = True
            ' The schedule start is cut to the current whole hour: at 14:37 it shows 14:00, and
            ' the line further down sets the end to 15:00.
            ControlUX.PonerValor(Today.AddHours(Now.Hour), uxpckHorarioInicio)

            uxpckHoraFin.DateTimePicker.CustomFormat = "HH:mm"
            CType(uxpckHoraFin.DateTimePicker, DateTimePicker).ShowUpDown = True
            ' The end defaults to one hour from now unless that wraps past midnight. At 23:30,
            ' Now+1h has a time of day of 00:30, which is not later than 23:30, so the end is set
            ' to today's last instant instead.
            ControlUX.PonerValor(If(Now.AddHours(1).TimeOfDay <= Now.TimeOfDay, Today.Add(Date.MaxValue.TimeOfDay), Now.AddHours(1)), uxpckHoraFin)
            uxpckHorarioFin.DateTimePicker.CustomFormat = "HH:mm"
            CType(uxpckHorarioFin.DateTimePicker, DateTimePicker).ShowUpDown = True
            ' Unlike the period end above, this is not clamped: during the 23:00 hour, Hour+1 is
            ' 24, which gives midnight of the next day.
            ControlUX.PonerValor(Today.AddHours(Now.Hour + 1), uxpckHorarioFin)

            Me.uxpbxColor.BackColor = White
            Me.uxpbxColorPeriodo.BackColor = White
            Me.uxpbxColorDia.BackColor = White
            Me.uxpbxColorHorario.BackColor = White

            ControlUX.PonerValor(1, uxnudHoras)
            ' Index 0 is Monday and 6 is Sunday, so code that walks this array depends on that
            ' order.
            myArrayCheckBoxDias = New CheckBoxI() {uxchkLunes, uxchkMartes, uxchkMiercoles, uxchkJueves, uxchkViernes, uxchkSabado, uxchkDomingo}
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Returns a new empty table on every call.
    ''' </summary>
    Public Overrides Function CargarDatos() As DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()

    End Sub

    Public Overrides Sub PostInicializacion()
        Try

            ' Both tables are fetched before the Id branch, so the grids below are bound for both
            ' new and existing calendars.
            myTablaPeriodos = Datos.Select("up_CalendariosPeriodos_Select", "@IdCalendario", Id)
            myTablaDias = Datos.Select("up_CalendariosDias_Select", "@IdCalendario", Id)

            Dim drRegistroTipo As DataRow = Nothing
            If Id > 0 Then

                ' Existing record: the owner type and both type ids come from the first row of
                ' myDataTable, and a null becomes 0.
                iIdTipoPropietario = Datos.IsNullOrNothing(myDataTable.Rows(0)("IdTipoPropietario"), 0)
                IdCalendarioTipoUsuario = Datos.IsNullOrNothing(myDataTable.Rows(0)("IdCalendarioTipoUsuario"), 0)
                IdCalendarioTipoPredefinido = Datos.IsNullOrNothing(myDataTable.Rows(0)("IdCalendarioTipoPredefinido"), 0)

                ' Keeps the highest period id, so ids 3, 7 and 5 give 7. IdUltimoPeriodoBD keeps a
                ' copy of the value as loaded from the database.
                For Each drPeriodo As DataRow In myTablaPeriodos.Rows
                    If IdUltimoPeriodo < CInt(drPeriodo!IdCalendarioPeriodo) Then IdUltimoPeriodo = drPeriodo!IdCalendarioPeriodo
                Next
                IdUltimoPeriodoBD = IdUltimoPeriodo

                ' The stored colour is an ARGB integer. A null falls back to white's ARGB value.
                uxpbxColor.BackColor = System.Drawing.Color.FromArgb(Datos.IsNullOrNothing(myDataTable.Rows(0)("ValorColor"), White.ToArgb()))
            Else
                ' New record: a predefined type takes precedence over a user type. With neither
                ' set, drRegistroTipo stays Nothing and the owner type keeps its current value.
                If IdCalendarioTipoPredefinido > 0 Then
                    drRegistroTipo = Datos.SelectRegistro("up_CalendariosTiposPredefinidos_Select", "@IdCalendarioTipoPredefinido", IdCalendarioTipoPredefinido)
                ElseIf IdCalendarioTipoUsuario > 0 Then
                    drRegistroTipo = Datos.SelectRegistro("up_CalendariosTiposUsuario_Select", "@IdCalendarioTipoUsuario", IdCalendarioTipoUsuario)
                End If

                If drRegistroTipo IsNot Nothing Then '  si estamos creando un calendario a partir de un tipo
                    iIdTipoPropietario = Datos.IsNullOrNothing(drRegistroTipo("IdTipoPropietario"), 0)
                End If
            End If

            ' The day table feeds two grids: the days grid through its DefaultView and the
            ' schedule grid directly, so both show the same rows.
            ControlUX.CargaGrid(myTablaPeriodos, uxgrdPeriodos, True, ControlUX.MetodoFormato.Columnas)
            ControlUX.FormateaDataTable(myTablaDias, uxgrdDias)
            uxgrdDias.DataSource = myTablaDias.DefaultView
            uxgrdHorario.DataSource = myTablaDias

            ' Filters the calendar combo by owner type and locks the owner-type combo, so the user
            ' cannot pick a type belonging to another owner type.
            If iIdTipoPropietario > 0 Then
                uxcmbCalendario.ParametrosSelect.Parametros.Clear()
                uxcmbCalendario.ParametrosSelect.Parametros.Add("@IdTipoPropietario", iIdTipoPropietario)
                ControlUX.PonerValor(iIdTipoPropietario, Me.uxcmbTipoPropietario)
                With uxcmbTipoPropietario
                    .Enabled = False
                End With
            End If

            ' In uxcmbTipoCalendario_SelectedValueChanged, 0 means predefined types and 1 means
            ' user types. The type combo is therefore set first, so the calendar combo loads the
            ' matching list before its value is set.
            If IdCalendarioTipoPredefinido > 0 Then
                ControlUX.PonerValor(0, Me.uxcmbTipoCalendario)
                ControlUX.PonerValor(IdCalendarioTipoPredefinido, Me.uxcmbCalendario)
                With uxcmbTipoCalendario
                    .Enabled = False
                End With
                With uxcmbCalendario
                    .Enabled = False
                End With
            ElseIf IdCalendarioTipoUsuario > 0 Then
                ControlUX.PonerValor(1, Me.uxcmbTipoCalendario)
                ControlUX.PonerValor(IdCalendarioTipoUsuario, Me.uxcmbCalendario)
                With uxcmbTipoCalendario
                    .Enabled = False
                End With
                With uxcmbCalendario
                    .Enabled = False
                End With
            End If


            ' Only an existing calendar whose schedule panel is visible is drawn here. That
            ' panel's visibility is set by uxcmbCalendario_SelectedValueChanged.
            If id > 0 AndAlso uxpnlFormHorario.Visible Then
                CargarCalendario()
            End If

            uxtxtCadenaNombresPropietarios.Valor = CreaCadenaNombresPropietario()

            'Añadimos los manejadores de eventos al final para que no se produzcan llamadas en cadena al modificar los controles
            AddHandler uxnudHoras.ValueChanged, AddressOf RecalcularHoras
            AddHandler uxpckHoraInicio.ValueChanged, AddressOf RecalcularHoras
            AddHandler uxpckHoraFin.ValueChanged, AddressOf RecalcularHoras

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by all four colour boxes. The main colour is copied to the period, day and schedule
    ''' boxes, and the period colour only to the day box. The day and schedule boxes change only
    ''' themselves. Cancelling the dialog leaves every box as it was.
    ''' </summary>
    Private Sub uxpboxColor_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uxpbxColor.MouseClick, uxpbxColorDia.MouseClick, uxpbxColorPeriodo.MouseClick, uxpbxColorHorario.MouseClick
        Dim uxColorBox As PictureBox
        uxColorBox = CType(sender, PictureBox)
        Try
            If Me.uxColorDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                uxColorBox.BackColor = Me.uxColorDialog.Color
                If uxColorBox Is uxpbxColor Then
                    Me.uxpbxColorPeriodo.BackColor = uxColorBox.BackColor
                    Me.uxpbxColorDia.BackColor = uxColorBox.BackColor
                    Me.uxpbxColorHorario.BackColor = uxColorBox.BackColor
                End If
                If uxColorBox Is uxpbxColorPeriodo Then
                    Me.uxpbxColorDia.BackColor = uxColorBox.BackColor
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Fires on focus loss, not on every keystroke. The sender is compared with the inner TextBox
    ''' of each wrapper, and text is copied only into empty fields further down the chain.
    ''' </summary>
    Private Sub uxtxtDescripcion_TextChangedTextBox(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtDescripcion.LostFocusTextBox, uxtxtDescripcionPeriodo.LostFocusTextBox
        Dim uxTextBox As TextBoxI = CType(sender, TextBoxI)
        Try
            If String.IsNullOrEmpty(uxTextBox.Text) Then Exit Sub

            ' Typing "Verano" in the main description fills the period and day descriptions only
            ' while the period one is empty. If the period already has text, the day field is left
            ' alone even if it is empty.
            If uxTextBox Is uxtxtDescripcion.TextBox AndAlso (String.IsNullOrEmpty(uxtxtDescripcionPeriodo.Valor)) Then
                uxtxtDescripcionPeriodo.Valor = uxTextBox.Text
                uxtxtDescripcionDia.Valor = uxTextBox.Text
            End If
            If uxTextBox Is uxtxtDescripcionPeriodo.TextBox AndAlso (String.IsNullOrEmpty(uxtxtDescripcionDia.Valor)) Then
                uxtxtDescripcionDia.Valor = uxTextBox.Text
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Showing the calendar reloads it every time and hides the day data group. Hiding it restores
    ''' the normal button look.
    ''' </summary>
    Private Sub uxchkVerCalendario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkVerCalendario.CheckedChanged
        If uxchkVerCalendario.Checked Then
            CargarCalendario()
            uxchkVerCalendario.Text = "Ocultar calendario"
            uxchkVerCalendario.Font = New System.Drawing.Font(uxchkVerCalendario.Font, System.Drawing.FontStyle.Bold)
            uxchkVerCalendario.ForeColor = System.Drawing.Color.DarkGreen
            uxchkVerCalendario.BackColor = System.Drawing.Color.LightYellow
        Else
            uxchkVerCalendario.Text = "Ver calendario"
            uxchkVerCalendario.Font = New System.Drawing.Font(uxchkVerCalendario.Font, System.Drawing.FontStyle.Regular)
            uxchkVerCalendario.ForeColor = System.Drawing.Color.Black
            uxchkVerCalendario.BackColor = ControlUX.EstiloPersonalizadoAplicacion.ColorFondoButton
        End If
        uxgbxCalendario.Visible = uxchkVerCalendario.Checked
        uxgbxDatosDias.Visible = Not uxchkVerCalendario.Checked
    End Sub

    ''' <summary>
    ''' A null or any value other than 0 and 1 keeps the previous procedure and value member, but
    ''' the combo is still reloaded.
    ''' </summary>
    Private Sub uxcmbTipoCalendario_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbTipoCalendario.SelectedValueChanged
        Dim iValorTipoCalendario = uxcmbTipoCalendario.ValorNullableOfInteger
        If iValorTipoCalendario = 0 Then
            uxcmbCalendario.ProcSelect = "up_CalendariosTiposPredefinidos_Select"
            uxcmbCalendario.MiembroValor = "IdCalendarioTipoPredefinido"
        ElseIf iValorTipoCalendario = 1 Then
            uxcmbCalendario.ProcSelect = "up_CalendariosTiposUsuario_Select"
            uxcmbCalendario.MiembroValor = "IdCalendarioTipoUsuario"
        End If
        uxcmbCalendario.CargaDatosAhora()
    End Sub

    ''' <summary>
    ''' Replaces the owner-type filter with the new selection, passed even when null, and reloads
    ''' the list at once.
    ''' </summary>
    Private Sub uxcmbTipoPropietario_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbTipoPropietario.SelectedValueChanged
        uxcmbCalendario.ParametrosSelect.Parametros.Clear()
        uxcmbCalendario.ParametrosSelect.Parametros.Add("@IdTipoPropietario", uxcmbTipoPropietario.ValorNullableOfInteger)
        uxcmbCalendario.CargaDatosAhora()
    End Sub

    ''' <summary>
    ''' A TipoHorario above 0 shows the schedule panel and calendar group, hides the day panel and
    ''' the toggle checkbox, and sets the Horario format. Otherwise the Dia format is used. If there
    ''' is no current row, nothing changes.
    ''' </summary>
    Private Sub uxcmbCalendario_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbCalendario.SelectedValueChanged
        Try
            Dim dr = ControlUX.CogeRegistroActual(Me.uxcmbCalendario.ComboBox)
            If dr Is Nothing Then Exit Sub
            Dim bHorario = CInt(dr("TipoHorario")) > 0
            uxpnlFormCalendario.Visible = Not bHorario
            uxpnlFormHorario.Visible = bHorario
            uxgbxCalendario.Visible = bHorario
            uxchkVerCalendario.Visible = Not bHorario
            uxCalendario.Formato = If(bHorario, Calendario.eFormato.Horario, Calendario.eFormato.Dia)
            uxCalendario.MostrarFechas()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

End Class
