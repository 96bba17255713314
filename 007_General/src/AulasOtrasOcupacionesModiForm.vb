' Edits a classroom "other occupation" record together with its list of day rows, each holding a
' date plus optional morning and afternoon start and end times. The day rows live in myTableDias,
' which is bound to uxgrdHorarioDias and mirrored on uxCalendario. The add, modify and delete
' buttons change that table in memory, and each one calls CargaCalendario to redraw the calendar.
' Selecting a grid row copies its values back into the date, weekday and time controls so they can
' be edited. On save, GuardarDatos adds the colour and identity to the main record's parameters,
' and GuardarOtrosDatos writes the day table using the current Id as parent.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlErrores

Public Class AulasOtrasOcupacionesModiForm


#Region "Propiedades"

    ''' <summary>
    ''' Day rows for this occupation. Loaded in PostInicializacion, edited in memory by the day
    ''' buttons, read by CargaCalendario and written by GuardarOtrosDatos.
    ''' </summary>
    Private myTableDias As DataTable
    Private _IdAula As Integer

    ''' <summary>
    ''' Classroom supplied from outside. It is only used to prefill uxfndAula when the record being
    ''' edited has Id 0.
    ''' </summary>
    Public Property IdAula() As Integer
        Get
            Return _IdAula
        End Get
        Set(ByVal Value As Integer)
            _IdAula = Value
        End Set
    End Property

#End Region

#Region "Inicializacion y carga"

    Public Overrides Sub PostInicializacion()
        'cargar parametros 
        Try

            ' Only a record with Id 0 and a preset classroom gets the finder filled from the
            ' classroom's Nombre. Any other record keeps the value already loaded into the finder.
            If Me.IdAula > 0 AndAlso Me.Id = 0 Then
                Dim myRow As DataRow = SelectRegistro("up_au_Aulas_Select", "@IdAula", Me.IdAula)
                If myRow IsNot Nothing Then
                    PonerValor(Me.IdAula, myRow("Nombre").ToString, uxfndAula)
                End If
            End If

            ' The HH:mm format combined with ShowUpDown turns these pickers into time spinners,
            ' such as 09:30, with no calendar drop-down.
            uxpckMañanaInicio.DateTimePicker.CustomFormat = "HH:mm"
            uxpckMañanaFin.DateTimePicker.CustomFormat = "HH:mm"
            uxpckTardeInicio.DateTimePicker.CustomFormat = "HH:mm"
            uxpckTardeFin.DateTimePicker.CustomFormat = "HH:mm"

            uxpckMañanaInicio.DateTimePicker.ShowUpDown = True
            uxpckMañanaFin.DateTimePicker.ShowUpDown = True
            uxpckTardeInicio.DateTimePicker.ShowUpDown = True
            uxpckTardeFin.DateTimePicker.ShowUpDown = True

            ' The colour is stored as an ARGB integer in the first row of myDataTable. A null
            ' value falls back to the default control back colour, so the swatch never ends up
            ' empty.
            If myDataTable.Rows.Count > 0 Then
                uxtxtColor.BackColor = Color.FromArgb(IsNullOrNothing(myDataTable.Rows(0).Item("Color"), Control.DefaultBackColor.ToArgb))
            End If

            ' The query always runs with the current Id, including when Id is 0. The table is
            ' loaded before CargaGrid and CargaCalendario because both read it.
            myTableDias = Datos.Select("up_au_AulasOcupacionesDias_Select", "@IdAulaOcupacion", Me.Id)

            CargaGrid(myTableDias, uxgrdHorarioDias)
            CargaCalendario()

        Catch ex As Exception
            Log(ex, Me, True, "[PostInicializacion]")
        End Try
    End Sub

    Private Sub uxfndAula_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndAula.ClickBoton
        ' A new AulasForm is linked on every button click, so each search starts from a fresh
        ' form.
        uxfndAula.ControlEnlazado = New AulasForm
    End Sub

    ''' <summary>
    ''' Wired to MouseClick. The calendar is redrawn after a colour is picked because every event
    ''' takes its colour from uxtxtColor.BackColor.
    ''' </summary>
    Private Sub uxtxtColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtColor.MouseClick
        Try
            If uxColorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                uxtxtColor.BackColor = uxColorDialog.Color
                CargaCalendario()
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[uxtxtColor_Click]")
        End Try

    End Sub

#End Region

#Region "Guardar"

    ''' <summary>
    ''' Only the description is required. On success the error text is cleared so that an earlier
    ''' error mark disappears. An exception counts as invalid.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        'Validacion
        Try
            Dim isValid As Boolean = True

            'Comprueba que hay descripcion
            If String.IsNullOrEmpty(uxtxtDescripcion.Valor) Then
                uxErrorProvider.SetError(uxtxtDescripcion, "Por favor, introduzca una descripción.")
                isValid = False
            Else
                uxErrorProvider.SetError(uxtxtDescripcion, String.Empty)
            End If
            Return isValid

        Catch ex As Exception
            Log(ex, Me, True, "[ValidarDatos]")
            Return False
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        ' The colour goes out as the same ARGB integer that PostInicializacion reads back with
        ' Color.FromArgb.
        enlaces.ParametrosExtra.Add("@Color", uxtxtColor.BackColor.ToArgb)
        enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
    End Sub

    ''' <summary>
    ''' Day rows are saved under the current Id. Errors are logged and rethrown, so the caller
    ''' is told that the day rows failed to save.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        Try
            ' Maps table columns to procedure parameters. IdAulaOcupacionDia is passed with True,
            ' unlike the other columns. The extra @IdAulaOcupacion ties every inserted or updated
            ' day row to this record's Id.
            Dim myActualizaGestor2 As New GestorEnlaces(myTableDias)
            myActualizaGestor2.ProcedimientoDelete = "up_au_AulasOcupacionesDias_Delete"
            myActualizaGestor2.ProcedimientoUpdate = "up_au_AulasOcupacionesDias_Update"
            myActualizaGestor2.ProcedimientoInsert = "up_au_AulasOcupacionesDias_Insert"

            myActualizaGestor2.Add("IdAulaOcupacionDia", "@IdAulaOcupacionDia", True)
            myActualizaGestor2.Add("Fecha", "@Fecha")
            myActualizaGestor2.Add("HoraMañanaInicio", "@HoraMañanaInicio")
            myActualizaGestor2.Add("HoraMañanaFin", "@HoraMañanaFin")
            myActualizaGestor2.Add("HoraTardeInicio", "@HoraTardeInicio")
            myActualizaGestor2.Add("HoraTardeFin", "@HoraTardeFin")
            myActualizaGestor2.ParametrosExtra.Add("@IdAulaOcupacion", Me.Id)
            myActualizaGestor2.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
            myActualizaGestor2.Actualiza()
            ' The exception is logged without a message box (False) and then rethrown, so the
            ' caller's save sees the failure.
            myActualizaGestor2 = Nothing
        Catch ex As Exception
            Log(ex, Me, False, "[GuardarOtrosDatos]")
            Throw
        End Try

    End Sub
#End Region
#Region "Dias periodo"

    ''' <summary>
    ''' Walks one day at a time from uxpckFecha to uxpckFechaFin, both inclusive, and keeps each
    ''' date whose weekday box is ticked. For example, Monday the 3rd to Sunday the 9th with Lunes
    ''' and Miércoles ticked gives the 3rd and the 5th. A start date later than the end date gives
    ''' an empty list. On error the dates gathered so far are returned.
    ''' </summary>
    Private Function listaDiasPeriodo() As List(Of DateTime)
        Dim retorno As New List(Of DateTime)
        Dim dia As DateTime

        Try
            dia = uxpckFecha.Valor
            While dia <= uxpckFechaFin.Valor
                Select Case dia.DayOfWeek
                    Case DayOfWeek.Monday
                        If uxchkLunes.Checked Then retorno.Add(dia)
                    Case DayOfWeek.Tuesday
                        If uxchkMartes.Checked Then retorno.Add(dia)
                    Case DayOfWeek.Wednesday
                        If uxchkMiercoles.Checked Then retorno.Add(dia)
                    Case DayOfWeek.Thursday
                        If uxchkJueves.Checked Then retorno.Add(dia)
                    Case DayOfWeek.Friday
                        If uxchkViernes.Checked Then retorno.Add(dia)
                    Case DayOfWeek.Saturday
                        If uxchkSabado.Checked Then retorno.Add(dia)
                    Case DayOfWeek.Sunday
                        If uxchkDomingo.Checked Then retorno.Add(dia)
                End Select

                dia = dia.AddDays(1)
            End While
        Catch ex As Exception
            Log(ex, Me, True, "[listaDiasPeriodo]")
        End Try

        Return retorno
    End Function


#End Region

#Region "Dias"

    Private Sub uxbtnNuevoDia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnNuevoDia.Click
        Try
            ' Every date in the range becomes a row that carries the same time settings currently
            ' shown in the pickers.
            For Each item As DateTime In listaDiasPeriodo()

                ' The filter compares Fecha with the short date text. A date that already has a
                ' row is skipped, so adding an overlapping range keeps the existing days and their
                ' hours unchanged.
                If myTableDias.Select("Fecha='" & item.ToShortDateString & "'").Count = 0 Then

                    Dim myRow As DataRow = myTableDias.NewRow
                    With myRow
                        .Item("Fecha") = item
                        .Item("NombreDiaSemana") = nombreDiaSemana(item)
                        ' An unticked picker stores DBNull, which leaves that half-day empty.
                        ' CargaCalendario and the grid selection handler both treat DBNull as "not
                        ' set".
                        .Item("HoraMañanaInicio") = IIf(uxpckMañanaInicio.DateChecked, uxpckMañanaInicio.Valor, System.DBNull.Value)
                        .Item("HoraMañanaFin") = IIf(uxpckMañanaFin.DateChecked, uxpckMañanaFin.Valor, System.DBNull.Value)
                        .Item("HoraTardeInicio") = IIf(uxpckTardeInicio.DateChecked, uxpckTardeInicio.Valor, System.DBNull.Value)
                        .Item("HoraTardeFin") = IIf(uxpckTardeFin.DateChecked, uxpckTardeFin.Valor, System.DBNull.Value)
                    End With

                    myTableDias.Rows.Add(myRow)

                End If


            Next

            CargaCalendario()

        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnNuevoDia_Click]")
        End Try

    End Sub

    Private Sub uxbtnModificarDia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnModificarDia.Click

        Try

            ' Only uxpckFecha is applied to the selected row. The end date and the weekday boxes
            ' are ignored here. If no row is selected, nothing changes apart from the calendar
            ' redraw.
            Dim myRow As DataRow = CogeRegistroActual(uxgrdHorarioDias)
            If myRow IsNot Nothing Then
                With CogeRegistroActual(uxgrdHorarioDias)

                    .Item("Fecha") = uxpckFecha.Valor
                    .Item("NombreDiaSemana") = nombreDiaSemana(uxpckFecha.Valor)
                    .Item("HoraMañanaInicio") = IIf(uxpckMañanaInicio.DateChecked, uxpckMañanaInicio.Valor, System.DBNull.Value)
                    .Item("HoraMañanaFin") = IIf(uxpckMañanaFin.DateChecked, uxpckMañanaFin.Valor, System.DBNull.Value)
                    .Item("HoraTardeInicio") = IIf(uxpckTardeInicio.DateChecked, uxpckTardeInicio.Valor, System.DBNull.Value)
                    .Item("HoraTardeFin") = IIf(uxpckTardeFin.DateChecked, uxpckTardeFin.Valor, System.DBNull.Value)

                End With

            End If

            CargaCalendario()

        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnModificarDia_Click]")
        End Try

    End Sub

    Private Sub uxbtnEliminarDia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnEliminarDia.Click
        Dim myRow As DataRow
        Try
            myRow = CogeRegistroActual(uxgrdHorarioDias)
            ' With no row selected, the user is told to pick one and nothing is removed.
            If myRow Is Nothing Then
                MsgBox("Debe selecionar una fecha", MsgBoxStyle.Information, "Eliminar fecha")
                Exit Sub
            End If

            EliminarRegistro(uxgrdHorarioDias)
            CargaCalendario()

        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnEliminarDia_Click]")
        End Try

    End Sub

    ''' <summary>
    ''' Puts the selected day back into the controls. Start and end dates are both set to that day
    ''' and only its weekday box is ticked, so Nuevo would produce just that date, which is then
    ''' skipped as a duplicate. A DBNull hour unticks its picker, and a value ticks it and shows the
    ''' time.
    ''' </summary>
    Private Sub uxgrdHorarioDias_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrdHorarioDias.SelectionChanged

        Dim myRow As DataRow

        Try

            myRow = CogeRegistroActual(uxgrdHorarioDias)

            If myRow IsNot Nothing Then

                PonerValor(myRow.Item("Fecha"), uxpckFecha)
                PonerValor(myRow.Item("Fecha"), uxpckFechaFin)
                uxchkLunes.Checked = CDate(myRow.Item("Fecha")).DayOfWeek = DayOfWeek.Monday
                uxchkMartes.Checked = CDate(myRow.Item("Fecha")).DayOfWeek = DayOfWeek.Tuesday
                uxchkMiercoles.Checked = CDate(myRow.Item("Fecha")).DayOfWeek = DayOfWeek.Wednesday
                uxchkJueves.Checked = CDate(myRow.Item("Fecha")).DayOfWeek = DayOfWeek.Thursday
                uxchkViernes.Checked = CDate(myRow.Item("Fecha")).DayOfWeek = DayOfWeek.Friday
                uxchkSabado.Checked = CDate(myRow.Item("Fecha")).DayOfWeek = DayOfWeek.Saturday
                uxchkDomingo.Checked = CDate(myRow.Item("Fecha")).DayOfWeek = DayOfWeek.Sunday


                If IsDBNull(myRow.Item("HoraMañanaInicio")) Then
                    uxpckMañanaInicio.DateChecked = False
                Else
                    uxpckMañanaInicio.DateChecked = True
                    PonerValor(myRow.Item("HoraMañanaInicio"), uxpckMañanaInicio)
                End If

                If IsDBNull(myRow.Item("HoraMañanaFin")) Then
                    uxpckMañanaFin.DateChecked = False
                Else
                    uxpckMañanaFin.DateChecked = True
                    PonerValor(myRow.Item("HoraMañanaFin"), uxpckMañanaFin)
                End If

                If IsDBNull(myRow.Item("HoraTardeInicio")) Then
                    uxpckTardeInicio.DateChecked = False
                Else
                    uxpckTardeInicio.DateChecked = True
                    PonerValor(myRow.Item("HoraTardeInicio"), uxpckTardeInicio)
                End If

                If IsDBNull(myRow.Item("HoraTardeFin")) Then
                    uxpckTardeFin.DateChecked = False
                Else
                    uxpckTardeFin.DateChecked = True
                    PonerValor(myRow.Item("HoraTardeFin"), uxpckTardeFin)
                End If

            End If

        Catch ex As Exception
            Log(ex, Me, True, "[uxgrdHorarioDias_SelectionChanged]")
        End Try

    End Sub

    ''' <summary>
    ''' Sums the morning and afternoon spans of one grid row, in hours, into the HorasTotales cell.
    ''' Each time is moved onto a fixed base day so that only its hour and minute count. For
    ''' example, 09:00 to 13:30 plus 15:00 to 17:00 gives 4.5 + 2 = 6.5. A pair with either value
    ''' empty adds nothing. An end earlier than its start subtracts.
    ''' </summary>
    Private Sub CalcularHorasTotales(ByVal fila As Integer)
        Dim hi1, hi2, hf1, hf2 As Date
        Dim total As Double

        Dim horas As String
        Dim minutos As String
        Dim inicio As Date = New Date(2013, 1, 1)


        Try

            With uxgrdHorarioDias.Rows(fila)

                ' Despite their names, horas holds the start value and minutos holds the end value
                ' of each pair.
                horas = IsNullOrNothing(.Cells(uxColumnHoraMañanaInicio.Index).Value, String.Empty)
                minutos = IsNullOrNothing(.Cells(uxColumnHoraMañanaFin.Index).Value, String.Empty)
                If Not String.IsNullOrEmpty(horas) AndAlso Not String.IsNullOrEmpty(minutos) Then
                    hi1 = inicio.AddHours(CDate(horas).Hour).AddMinutes(CDate(horas).Minute)
                    hi2 = inicio.AddHours(CDate(minutos).Hour).AddMinutes(CDate(minutos).Minute)
                    total = hi2.Subtract(hi1).TotalHours
                End If

                horas = IsNullOrNothing(.Cells(uxColumnHoraTardeInicio.Index).Value, String.Empty)
                minutos = IsNullOrNothing(.Cells(uxColumnHoraTardeFin.Index).Value, String.Empty)
                If Not String.IsNullOrEmpty(horas) AndAlso Not String.IsNullOrEmpty(minutos) Then
                    hf1 = inicio.AddHours(CDate(horas).Hour).AddMinutes(CDate(horas).Minute)
                    hf2 = inicio.AddHours(CDate(minutos).Hour).AddMinutes(CDate(minutos).Minute)
                    total += hf2.Subtract(hf1).TotalHours
                End If

                .Cells(uxColumnHorasTotales.Index).Value = total

            End With


        Catch ex As Exception
            Log(ex, Me, True, "[CalcularHorasTotales]")
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Clears the calendar and marks one event per row that is not deleted. Rows marked Deleted are
    ''' skipped because reading their current values throws. Field names come from each grid
    ''' column's DataPropertyName, so they must match myTableDias.
    ''' </summary>
    Private Sub CargaCalendario()
        Dim myEvento As Calendario.Evento
        Dim myRow As DataRow

        Try
            uxCalendario.DesmarcarTodo()

            For Each myRow In myTableDias.Rows
                If Not myRow.RowState = DataRowState.Deleted Then
                    myEvento = New Calendario.Evento
                    myEvento.Color = uxtxtColor.BackColor
                    myEvento.Fecha = CDate(myRow(uxColumnFecha.DataPropertyName))
                    ' The description is read from the current text box each time, so every day
                    ' shares the record's description and colour.
                    myEvento.Descripcion = uxtxtDescripcion.Valor

                    ' Start is the morning start if set, otherwise the afternoon start. For
                    ' example, a day with only 15:00 to 18:00 starts at 15:00.
                    If Not IsDBNull(myRow(uxColumnHoraMañanaInicio.DataPropertyName)) Then
                        myEvento.HoraInicio = CDate(myRow(uxColumnHoraMañanaInicio.DataPropertyName))
                    ElseIf Not IsDBNull(myRow(uxColumnHoraTardeInicio.DataPropertyName)) Then
                        myEvento.HoraInicio = CDate(myRow(uxColumnHoraTardeInicio.DataPropertyName))
                    End If

                    ' End is the afternoon end if set, otherwise the morning end. A day with 09:00
                    ' to 13:00 and 15:00 to 18:00 shows as 09:00 to 18:00, hiding the midday gap.
                    If Not IsDBNull(myRow(uxColumnHoraTardeFin.DataPropertyName)) Then
                        myEvento.HoraFin = CDate(myRow(uxColumnHoraTardeFin.DataPropertyName))
                    ElseIf Not IsDBNull(myRow(uxColumnHoraMañanaFin.DataPropertyName)) Then
                        myEvento.HoraFin = CDate(myRow(uxColumnHoraMañanaFin.DataPropertyName))
                    End If

                    uxCalendario.MarcarFecha(myEvento)

                End If
            Next

            ' The marks are displayed once, after all events have been added.
            uxCalendario.MostrarFechas()

        Catch ex As Exception
            Log(ex, Me, True, "[CargaCalendario]")
        End Try

    End Sub

#Region "Otras funciones"

    ''' <summary>
    ''' Gives the Spanish weekday name stored in NombreDiaSemana. All seven DayOfWeek values are
    ''' covered, so the empty default is never returned.
    ''' </summary>
    Private Function nombreDiaSemana(ByVal fecha As DateTime) As String
        Dim resultado As String = String.Empty

        Select Case fecha.DayOfWeek
            Case DayOfWeek.Monday
                resultado = "Lunes"
            Case DayOfWeek.Tuesday
                resultado = "Martes"
            Case DayOfWeek.Wednesday
                resultado = "Miércoles"
            Case DayOfWeek.Thursday
                resultado = "Jueves"
            Case DayOfWeek.Friday
                resultado = "Viernes"
            Case DayOfWeek.Saturday
                resultado = "Sábado"
            Case DayOfWeek.Sunday
                resultado = "Domingo"
        End Select

        Return resultado

    End Function

#End Region

End Class
