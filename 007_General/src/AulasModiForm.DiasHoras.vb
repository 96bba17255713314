' Keeps the day-by-day schedule grid of AulasModiForm in step with the weekday checkboxes, and
' works out the hour total for each day. Rows of uxgrdHorarioDias are addressed through
' iFilasGrid, and each day has one column. When a box from Wednesday to Sunday changes, its
' handler blanks that column's four time cells, zeroes its total, sets the column Tag to True and
' calls CalcularHorasAsignadas. DiaActivado finds the checkbox for a column by comparing the
' column header with each checkbox caption, so headers and captions must match exactly.
' CalcularHorasTotales adds up the morning and afternoon spans of one column and writes the sum
' into the totals row.
Imports Recursos
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos
Imports PresentacionVariables = Recursos.Comun.Constantes.Presentacion.Formularios


Partial Public Class AulasModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

#Region "Estructuras privadas"

    ''' <summary>
    ''' Fixed row positions in uxgrdHorarioDias; the code indexes Rows with these values, so the
    ''' grid's row order must follow them.
    ''' </summary>
    Private Enum iFilasGrid
        IdPlanificacionDiariaDia = 0
        HoraMañanaInicio = 1
        HoraMañanaFin = 2
        HoraTardeInicio = 3
        HoraTardeFin = 4
        HorasTotales = 5
    End Enum

    Private Enum TipoAccionLinea
        Nuevo = 0
        Modificar = 1
    End Enum

#End Region

#Region "Variables privadas"

#End Region

#Region "Funciones y procedimientos privados"

    ''' <summary>
    ''' Wednesday's data sits in grid column 3. Each checkbox handler below does the same steps on
    ''' its own column (Thursday 4, Friday 5, Saturday 6, Sunday 7).
    ''' </summary>
    Private Sub uxchkMiercoles_CheckeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkMiercoles.CheckedChanged
        Try
            ' While bInicializando is set, the form is loading values into the grid, and clearing
            ' them here would wipe the data that was just loaded.
            If Not bInicializando Then
                ' Both ticking and unticking clear the day; the handler does not look at the new
                ' Checked state.
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraMañanaInicio).Cells(3).Value = ""
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraMañanaFin).Cells(3).Value = ""
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraTardeInicio).Cells(3).Value = ""
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraTardeFin).Cells(3).Value = ""
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HorasTotales).Cells(3).Value = 0
                ' The column Tag is set to True after any change of the checkbox, so other code
                ' can tell that this column was reset.
                Me.uxgrdHorarioDias.Columns(3).Tag = True
                ' The totals row has just been zeroed, so the recalculation runs after it and sees
                ' the cleared day.
                CalcularHorasAsignadas()
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxchkJueves_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkJueves.CheckedChanged
        Try
            If Not bInicializando Then
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraMañanaInicio).Cells(4).Value = ""
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraMañanaFin).Cells(4).Value = ""
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraTardeInicio).Cells(4).Value = ""
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraTardeFin).Cells(4).Value = ""
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HorasTotales).Cells(4).Value = 0
                Me.uxgrdHorarioDias.Columns(4).Tag = True
                CalcularHorasAsignadas()
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxchkViernes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkViernes.CheckedChanged
        Try
            If Not bInicializando Then
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraMañanaInicio).Cells(5).Value = ""
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraMañanaFin).Cells(5).Value = ""
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraTardeInicio).Cells(5).Value = ""
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraTardeFin).Cells(5).Value = ""
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HorasTotales).Cells(5).Value = 0
                Me.uxgrdHorarioDias.Columns(5).Tag = True
                CalcularHorasAsignadas()
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxchkSabado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkSabado.CheckedChanged
        Try
            If Not bInicializando Then
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraMañanaInicio).Cells(6).Value = ""
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraMañanaFin).Cells(6).Value = ""
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraTardeInicio).Cells(6).Value = ""
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraTardeFin).Cells(6).Value = ""
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HorasTotales).Cells(6).Value = 0
                Me.uxgrdHorarioDias.Columns(6).Tag = True
                CalcularHorasAsignadas()
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxchkDomingo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkDomingo.CheckedChanged
        Try
            If Not bInicializando Then
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraMañanaInicio).Cells(7).Value = ""
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraMañanaFin).Cells(7).Value = ""
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraTardeInicio).Cells(7).Value = ""
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraTardeFin).Cells(7).Value = ""
                Me.uxgrdHorarioDias.Rows(iFilasGrid.HorasTotales).Cells(7).Value = 0
                Me.uxgrdHorarioDias.Columns(7).Tag = True
                CalcularHorasAsignadas()
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the column's header text matches a weekday checkbox caption and that
    ''' checkbox is ticked. A header that matches no caption returns False.
    ''' </summary>
    Private Function DiaActivado(ByVal iIndexColumn As Integer) As Boolean

        Dim bResultado As Boolean
        Dim grdColumn As DataGridViewColumn

        Try
            bResultado = False
            grdColumn = Me.uxgrdHorarioDias.Columns(iIndexColumn)

            ' Select Case compares the header against each caption in turn, and the first match
            ' wins. If two checkboxes had the same caption, only the first would ever be tested.
            Select Case grdColumn.HeaderText
                Case Me.uxchkLunes.Text
                    If Not Me.uxchkLunes.Checked Then
                        ' Exit Try jumps past the assignment to True, so bResultado keeps the
                        ' False set above.
                        Exit Try
                    End If
                    bResultado = True
                Case Me.uxchkMartes.Text
                    If Not Me.uxchkMartes.Checked Then
                        Exit Try
                    End If
                    bResultado = True
                Case Me.uxchkMiercoles.Text
                    If Not Me.uxchkMiercoles.Checked Then
                        Exit Try
                    End If
                    bResultado = True
                Case Me.uxchkJueves.Text
                    If Not Me.uxchkJueves.Checked Then
                        Exit Try
                    End If
                    bResultado = True
                Case Me.uxchkViernes.Text
                    If Not Me.uxchkViernes.Checked Then
                        Exit Try
                    End If
                    bResultado = True
                Case Me.uxchkSabado.Text
                    If Not Me.uxchkSabado.Checked Then
                        Exit Try
                    End If
                    bResultado = True
                Case Me.uxchkDomingo.Text
                    If Not Me.uxchkDomingo.Checked Then
                        Exit Try
                    End If
                    bResultado = True
            End Select

        Catch ex As Exception
            ' A bad column index throws here, and the function then reports the day as inactive
            ' instead of passing the exception to the caller.
            Log(ex, Me)
            bResultado = False
        End Try
        Return bResultado
    End Function

    ''' <summary>
    ''' Writes into the HorasTotales row of the given column the sum of the morning span
    ''' (HoraMañanaInicio to HoraMañanaFin) and the afternoon span (HoraTardeInicio to
    ''' HoraTardeFin), in decimal hours.
    ''' </summary>
    Private Sub CalcularHorasTotales(ByVal columna As Integer)

        Dim sHorario As String
        Dim sHorarioFin As String
        Dim rowGrid As DataGridViewRow
        Dim dtInicio As Date
        Dim dtFin As Date
        Dim dHorasAux As Double

        Try

            rowGrid = Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraMañanaInicio)
            ' Cell values are read through IsNullOrNothing with String.Empty as the fallback, so
            ' an empty cell is caught by the IsNullOrEmpty test below.
            sHorario = IsNullOrNothing(rowGrid.Cells(columna).Value, String.Empty)

            rowGrid = Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraMañanaFin)
            sHorarioFin = IsNullOrNothing(rowGrid.Cells(columna).Value, String.Empty)

            ' A span counts only when both its start and end are filled. If one is empty, that
            ' half-day adds nothing, and dHorasAux keeps its default of 0.
            If Not String.IsNullOrEmpty(sHorario) AndAlso Not String.IsNullOrEmpty(sHorarioFin) Then
                ' Only the hour and minute of each parsed time are added to the common base
                ' dtFecha, so seconds and any date part typed into the cell are ignored. Example:
                ' 09:00 to 13:30 gives 4.5 hours.
                dtInicio = dtFecha.AddHours(CDate(sHorario).Hour).AddMinutes(CDate(sHorario).Minute)
                dtFin = dtFecha.AddHours(CDate(sHorarioFin).Hour).AddMinutes(CDate(sHorarioFin).Minute)
                dHorasAux = dtFin.Subtract(dtInicio).TotalHours
            End If

            rowGrid = Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraTardeInicio)
            sHorario = IsNullOrNothing(rowGrid.Cells(columna).Value, String.Empty)

            rowGrid = Me.uxgrdHorarioDias.Rows(iFilasGrid.HoraTardeFin)
            sHorarioFin = IsNullOrNothing(rowGrid.Cells(columna).Value, String.Empty)

            If Not String.IsNullOrEmpty(sHorario) AndAlso Not String.IsNullOrEmpty(sHorarioFin) Then
                dtInicio = dtFecha.AddHours(CDate(sHorario).Hour).AddMinutes(CDate(sHorario).Minute)
                dtFin = dtFecha.AddHours(CDate(sHorarioFin).Hour).AddMinutes(CDate(sHorarioFin).Minute)
                ' The afternoon is added to the morning. Example: 15:00 to 18:00 adds 3 to the 4.5
                ' above, so the total is 7.5.
                dHorasAux += dtFin.Subtract(dtInicio).TotalHours
            End If

            ' The total is stored as a Double, not as text, so a day like the one above shows 7.5.
            Me.uxgrdHorarioDias.Rows(iFilasGrid.HorasTotales).Cells(columna).Value = dHorasAux

        Catch ex As Exception
            ' A cell that CDate cannot parse throws before this point, so the exception is logged
            ' and the totals cell keeps its old value.
            Log(ex, Me)
        End Try
    End Sub

#End Region

End Class
