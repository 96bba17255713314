' Two parts of a classroom edit form are handled here: an equipment list kept in
' myDataTableTipoMateriales, and a weekly schedule grid, uxgrdHorarioDias, with one column per
' day. CargaGridDias builds six fixed rows and fills one column per stored day, or adds seven
' blank day columns when none are stored. Double-clicking a time cell shows the floating picker
' uxpckHora, and the picker or the Delete key writes new times. Each such edit sets the column's
' Tag to True, sets bCambiosRealizados and recomputes the totals. GuardarGridDias later saves only
' the tagged columns, then clears their tags and sends any pending deletions.
Imports Recursos
Imports Recursos.Declaraciones
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX


Partial Public Class AulasModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' Lookup for the material type whose Valor and TextoTextBox feed the new equipment row.
    ''' </summary>
    Protected WithEvents uxfndTipoMaterial As Recursos.LabelBuscar

#Region " ////  EQUIPAMIENTO  //// "
    Private Sub uxfndTipoMaterial_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndTipoMaterial.ClickBoton
        ' A new TiposMaterialesForm instance is created on every button click and linked to the
        ' lookup.
        uxfndTipoMaterial.ControlEnlazado = New TiposMaterialesForm
    End Sub

    ''' <summary>
    ''' Adds one row per distinct material type, with its description. An unset or zero type, or one
    ''' already in the table, is rejected with an error-provider message instead.
    ''' </summary>
    Private Sub uxbtnEquipamientoNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnEquipamientoNuevo.Click
        Try
            ' Clears any earlier message first, so that a successful add leaves no stale error.
            uxErrorProvider.SetError(Me.uxfndTipoMaterial, String.Empty)
            ' A null or Nothing Valor counts as 0, so an empty lookup is rejected here.
            If CInt(IsNullOrNothing(uxfndTipoMaterial.Valor, 0)) = 0 Then
                uxErrorProvider.SetError(Me.uxfndTipoMaterial, "Por favor, introduzca un tipo de material.")
                Exit Sub
            End If
            ' The DefaultView filter is used to detect an existing row with the same
            ' IdTipoMaterial. Valor has already passed CInt above, so the filter text is a number.
            myDataTableTipoMateriales.DefaultView.RowFilter = " IdTipoMaterial = " & uxfndTipoMaterial.Valor
            If myDataTableTipoMateriales.DefaultView.ToTable.Rows.Count > 0 Then
                uxErrorProvider.SetError(Me.uxfndTipoMaterial, "Este tipo de material ya se ha añadido.")
                ' The filter must be reset before leaving; otherwise the view would keep showing
                ' only the matching row.
                myDataTableTipoMateriales.DefaultView.RowFilter = Nothing
                Exit Sub
            End If
            myDataTableTipoMateriales.DefaultView.RowFilter = Nothing
            Dim myRow As DataRow = myDataTableTipoMateriales.NewRow
            With myRow
                ' The id column is left as DBNull. Only the type id, its text and the description
                ' come from the inputs.
                .Item("IdAulaTipoMaterial") = DBNull.Value
                .Item("TipoMaterial") = uxfndTipoMaterial.TextoTextBox
                .Item("IdTipoMaterial") = uxfndTipoMaterial.Valor
                .Item("Descripcion") = uxtxtDescripcionMaterial.Valor
            End With
            myDataTableTipoMateriales.Rows.Add(myRow)
            ' Clears the lookup after adding, so a second click cannot re-add the same type. The
            ' description box is left as it is.
            PonerValor(DBNull.Value, String.Empty, uxfndTipoMaterial)
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the grid's current record, but only after checking that one is selected.
    ''' </summary>
    Private Sub uxbtnEquipamientoEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnEquipamientoEliminar.Click
        Try
            Dim myDataRow As DataRow
            myDataRow = ControlUX.CogeRegistroActual(uxgrdEquipamiento)
            If myDataRow Is Nothing Then
                MsgBox("Debe seleccionar un tipo de material", MsgBoxStyle.Information, "Eliminar tipo de material")
                Exit Sub
            End If
            ControlUX.EliminarRegistro(uxgrdEquipamiento)
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region " ////  DIAS  //// "

    ''' <summary>
    ''' Column 0 holds the row labels, and each further column is one day. Row 0 is hidden and keeps
    ''' the stored IdAulaDia, rows 1 to 4 keep the morning and afternoon start and end times, and
    ''' row 5 keeps the total hours.
    ''' </summary>
    Private Sub CargaGridDias()
        Dim sDia As String
        Try
            For i As Integer = 0 To 5
                uxgrdHorarioDias.Rows.Add()
            Next
            uxgrdHorarioDias.Rows(0).Visible = False
            uxgrdHorarioDias.Rows(0).Cells(0).Value = "IdAulaDia"
            uxgrdHorarioDias.Rows(1).Cells(0).Value = "Hora de inicio de mañana"
            uxgrdHorarioDias.Rows(2).Cells(0).Value = "Hora de fin de mañana"
            uxgrdHorarioDias.Rows(3).Cells(0).Value = "Hora de inicio de tarde"
            uxgrdHorarioDias.Rows(4).Cells(0).Value = "Hora de fin de tarde"
            uxgrdHorarioDias.Rows(5).Cells(0).Value = "Horas totales"

            ' Loads the stored day rows for the current classroom Id.
            myDataTableDias = Datos.Select("up_au_Aulas_Dias_Select", "@IdAula", Id)
            Dim dataColumn As DataGridViewColumn

            If Not myDataTableDias Is Nothing Then

                For Each dataRow As DataRow In myDataTableDias.Rows
                    dataColumn = New DataGridViewTextBoxColumn
                    ' Cells are addressed by this column name afterwards. For example, Dia 3 gives
                    ' the name "uxColumnDia3" and the header "X".
                    dataColumn.Name = "uxColumnDia" & dataRow.Item("Dia")
                    ' A null Dia maps to 0, which falls to Case Else and leaves an empty header.
                    Select Case CInt(IsNullOrNothing(dataRow.Item("Dia"), 0))
                        Case 1 : sDia = "L"
                        Case 2 : sDia = "M"
                        Case 3 : sDia = "X"
                        Case 4 : sDia = "J"
                        Case 5 : sDia = "V"
                        Case 6 : sDia = "S"
                        Case 7 : sDia = "D"
                        Case Else : sDia = ""
                    End Select
                    dataColumn.HeaderText = sDia
                    dataColumn.SortMode = DataGridViewColumnSortMode.NotSortable
                    dataColumn.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                    dataColumn.Width = 55
                    dataColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    ' The "t" short-time format applies to the time rows. The next line overrides
                    ' the total row with "N1", one decimal place.
                    dataColumn.DefaultCellStyle.Format = "t"
                    uxgrdHorarioDias.Columns.Add(dataColumn)
                    uxgrdHorarioDias.Rows(5).Cells(dataColumn.Name).Style.Format = "N1"
                    uxgrdHorarioDias.Rows(0).Cells(dataColumn.Name).Value = dataRow.Item("IdAulaDia")
                    uxgrdHorarioDias.Rows(1).Cells(dataColumn.Name).Value = dataRow.Item("HoraMañanaInicio")
                    uxgrdHorarioDias.Rows(2).Cells(dataColumn.Name).Value = dataRow.Item("HoraMañanaFin")
                    uxgrdHorarioDias.Rows(3).Cells(dataColumn.Name).Value = dataRow.Item("HoraTardeInicio")
                    uxgrdHorarioDias.Rows(4).Cells(dataColumn.Name).Value = dataRow.Item("HoraTardeFin")
                    ' A null total is shown as 0, so CalcularHorasAsignadas can sum it.
                    uxgrdHorarioDias.Rows(5).Cells(dataColumn.Name).Value = IsNullOrNothing(dataRow.Item("HorasTotales"), 0)
                Next
            End If
            ' With no stored days, seven columns L to D are created. Their names come from the
            ' current ColumnCount, so with only the label column present they become uxColumnDia1
            ' to uxColumnDia7. Row 0 stays empty, so saving will insert them.
            If myDataTableDias Is Nothing OrElse myDataTableDias.Rows.Count <= 0 Then
                Dim dataColumnDia As New DataGridViewColumn
                For i As Integer = 1 To 7
                    dataColumnDia = New DataGridViewTextBoxColumn
                    dataColumnDia.Name = "uxColumnDia" & uxgrdHorarioDias.ColumnCount
                    dataColumnDia.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                    dataColumnDia.SortMode = DataGridViewColumnSortMode.NotSortable
                    dataColumnDia.Width = 55
                    dataColumnDia.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    dataColumnDia.DefaultCellStyle.Format = "t"
                    ' A True Tag makes GuardarGridDias save each of these columns even if the user
                    ' never edits them.
                    dataColumnDia.Tag = True 'AQUI PARA QUE LO GUARDE SIEMPRE

                    Select Case i
                        Case 1 : sDia = "L"
                        Case 2 : sDia = "M"
                        Case 3 : sDia = "X"
                        Case 4 : sDia = "J"
                        Case 5 : sDia = "V"
                        Case 6 : sDia = "S"
                        Case 7 : sDia = "D"
                        Case Else : sDia = ""
                    End Select

                    dataColumnDia.HeaderText = sDia
                    uxgrdHorarioDias.Columns.Add(dataColumnDia)
                    uxgrdHorarioDias.Rows(5).Cells(dataColumnDia.Name).Style.Format = "N1"

                Next
                ' Marks the form as changed, so the new empty schedule counts as pending work.
                bCambiosRealizados = True 'AQUI PARA QUE LO GUARDE SIEMPRE
            End If

            ' Runs on both paths, so the assigned-hours label matches whatever the grid now holds.
            CalcularHorasAsignadas()

        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Adds up row 5 of every column from index 1, with empty cells counting as 0. For example,
    ''' totals of 8, 7.5 and an empty cell give 15.5.
    ''' </summary>
    Private Sub CalcularHorasAsignadas()
        Dim dTotal As Decimal
        Try
            For i As Integer = 1 To uxgrdHorarioDias.ColumnCount - 1
                dTotal += CDec(IsNullOrNothing(uxgrdHorarioDias.Rows(5).Cells(i).Value, 0))
            Next
            uxlblNumeroHorasAsignadas.Text = dTotal
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Columns with a null Tag are skipped, so only days created or edited since the last save
    ''' reach the database.
    ''' </summary>
    Private Sub GuardarGridDias()
        Dim myGestor As Datos.GestorParametros
        For Each dataColumn As DataGridViewColumn In uxgrdHorarioDias.Columns
            If IsNullOrNothing(dataColumn.Tag) Then Continue For
            myGestor = New Datos.GestorParametros
            ' @IdAulaDia is sent on every call. For inserts its direction becomes InputOutput
            ' below, so the procedure can return the new id.
            myGestor.Add("@IdAulaDia", CInt(uxgrdHorarioDias.Rows(0).Cells(dataColumn.Name).Value))
            myGestor.Add("@IdAula", Id)
            ' The day number comes from the column's display position. The label column is at 0,
            ' so the first day column sends 1 as long as columns are not reordered.
            myGestor.Add("@Dia", dataColumn.DisplayIndex)
            ' Empty time cells are left out of the parameters altogether rather than sent as
            ' values.
            If Not IsNullOrNothingOrEmpty(uxgrdHorarioDias.Rows(1).Cells(dataColumn.Name).Value) Then myGestor.Add("@HoraMañanaInicio", uxgrdHorarioDias.Rows(1).Cells(dataColumn.Name).Value)
            If Not IsNullOrNothingOrEmpty(uxgrdHorarioDias.Rows(2).Cells(dataColumn.Name).Value) Then myGestor.Add("@HoraMañanaFin", IsNullOrNothing(uxgrdHorarioDias.Rows(2).Cells(dataColumn.Name).Value, DBNull.Value))
            If Not IsNullOrNothingOrEmpty(uxgrdHorarioDias.Rows(3).Cells(dataColumn.Name).Value) Then myGestor.Add("@HoraTardeInicio", uxgrdHorarioDias.Rows(3).Cells(dataColumn.Name).Value)
            If Not IsNullOrNothingOrEmpty(uxgrdHorarioDias.Rows(4).Cells(dataColumn.Name).Value) Then myGestor.Add("@HoraTardeFin", uxgrdHorarioDias.Rows(4).Cells(dataColumn.Name).Value)
            myGestor.Add("@IdIdentidad", GLOBAL_IdIdentidad)


            ' An empty id means the day was never stored. After the insert, the returned id is
            ' written back into row 0, so the next save takes the update branch.
            If IsNullOrNothingOrEmpty(uxgrdHorarioDias.Rows(0).Cells(dataColumn.Name).Value) Then 'no tiene id de registro
                myGestor("@IdAulaDia").Direction = ParameterDirection.InputOutput
                Execute("up_au_Aulas_Dias_Insert", myGestor)
                uxgrdHorarioDias.Rows(0).Cells(dataColumn.Name).Value = myGestor("@IdAulaDia").Value
            Else
                Execute("up_au_Aulas_Dias_Update", myGestor)
            End If
            ' Clearing the Tag keeps the column from being saved again until it is edited.
            dataColumn.Tag = Nothing
        Next

        ' Pending deletions are kept as one string of ids, sent in a single call and then reset so
        ' they are not sent twice.
        If Not sCadenaIdsPlanificacionDiariaDiasEliminados = String.Empty Then
            Execute("up_au_Aulas_Dias_Delete", "@CadenaIdsAulaDia", sCadenaIdsPlanificacionDiariaDiasEliminados)
            sCadenaIdsPlanificacionDiariaDiasEliminados = String.Empty
        End If

    End Sub
    ''' <summary>
    ''' Shows uxpckHora over a time cell of an enabled day column and preloads it. The picker gets
    ''' the cell's current time or a default: 9:00, 14:00, 16:00 or 19:00 for rows 1 to 4. If the
    ''' paired cell of the same period is empty, it is filled with that row's default.
    ''' </summary>
    Private Sub uxgrdHorarioDias_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdHorarioDias.CellDoubleClick
        Dim myPoint As Point
        Dim objFecha As Object
        Try
            ' Column 0 (the labels) is excluded. Row 0 and row 5 have no Case, so double-clicking
            ' them does nothing.
            If e.ColumnIndex >= 1 And e.RowIndex >= 0 Then
                If Not DiaActivado(e.ColumnIndex) Then Exit Sub
                Dim rect As Rectangle
                rect = uxgrdHorarioDias.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True)
                myPoint = rect.Location
                Select Case e.RowIndex
                    Case 1
                        ' The cell rectangle is relative to the grid. Adding the grid's Location
                        ' converts it into the coordinates of the grid's container, where the
                        ' picker is placed.
                        uxpckHora.Location = New Point(myPoint.X + uxgrdHorarioDias.Location.X, myPoint.Y + uxgrdHorarioDias.Location.Y)
                        uxpckHora.Size = uxgrdHorarioDias.Rows(e.RowIndex).Cells(e.ColumnIndex).Size
                        uxpckHora.Visible = True
                        objFecha = uxgrdHorarioDias.Rows(1).Cells(e.ColumnIndex).Value
                        If IsNullOrNothingOrEmpty(objFecha) Then
                            PonerValor(dtFecha.AddHours(9), uxpckHora)
                        Else
                            ' Only the hour and minute of the stored time are kept, on the dtFecha
                            ' base date. For example, 08:30 becomes dtFecha plus 8 hours plus 30
                            ' minutes.
                            PonerValor(dtFecha.AddHours(CDate(objFecha).Hour).AddMinutes(CDate(objFecha).Minute), uxpckHora)
                        End If
                        objFecha = uxgrdHorarioDias.Rows(2).Cells(e.ColumnIndex).Value
                        If IsNullOrNothingOrEmpty(objFecha) Then
                            ' Filling the partner end time means a period is never left with only
                            ' one end set.
                            uxgrdHorarioDias.Rows(2).Cells(e.ColumnIndex).Value = "14:00"
                        End If
                        uxpckHora.Focus()
                    Case 2
                        uxpckHora.Location = New Point(myPoint.X + uxgrdHorarioDias.Location.X, myPoint.Y + uxgrdHorarioDias.Location.Y)
                        uxpckHora.Size = uxgrdHorarioDias.Rows(e.RowIndex).Cells(e.ColumnIndex).Size
                        uxpckHora.Visible = True
                        objFecha = uxgrdHorarioDias.Rows(2).Cells(e.ColumnIndex).Value
                        If IsNullOrNothingOrEmpty(objFecha) Then
                            PonerValor(dtFecha.AddHours(14), uxpckHora)
                        Else
                            PonerValor(dtFecha.AddHours(CDate(objFecha).Hour).AddMinutes(CDate(objFecha).Minute), uxpckHora)
                        End If
                        objFecha = uxgrdHorarioDias.Rows(1).Cells(e.ColumnIndex).Value
                        If IsNullOrNothingOrEmpty(objFecha) Then
                            uxgrdHorarioDias.Rows(1).Cells(e.ColumnIndex).Value = "09:00"
                        End If
                        uxpckHora.Focus()
                    Case 3
                        uxpckHora.Location = New Point(myPoint.X + uxgrdHorarioDias.Location.X, myPoint.Y + uxgrdHorarioDias.Location.Y)
                        uxpckHora.Size = uxgrdHorarioDias.Rows(e.RowIndex).Cells(e.ColumnIndex).Size
                        uxpckHora.Visible = True
                        objFecha = uxgrdHorarioDias.Rows(3).Cells(e.ColumnIndex).Value
                        If IsNullOrNothingOrEmpty(objFecha) Then
                            PonerValor(dtFecha.AddHours(16), uxpckHora)
                        Else
                            PonerValor(dtFecha.AddHours(CDate(objFecha).Hour).AddMinutes(CDate(objFecha).Minute), uxpckHora)
                        End If
                        objFecha = uxgrdHorarioDias.Rows(4).Cells(e.ColumnIndex).Value
                        If IsNullOrNothingOrEmpty(objFecha) Then
                            uxgrdHorarioDias.Rows(4).Cells(e.ColumnIndex).Value = "19:00"
                        End If
                        uxpckHora.Focus()
                    Case 4
                        uxpckHora.Location = New Point(myPoint.X + uxgrdHorarioDias.Location.X, myPoint.Y + uxgrdHorarioDias.Location.Y)
                        uxpckHora.Size = uxgrdHorarioDias.Rows(e.RowIndex).Cells(e.ColumnIndex).Size
                        uxpckHora.Visible = True
                        objFecha = uxgrdHorarioDias.Rows(4).Cells(e.ColumnIndex).Value
                        If IsNullOrNothingOrEmpty(objFecha) Then
                            PonerValor(dtFecha.AddHours(19), uxpckHora)
                        Else
                            PonerValor(dtFecha.AddHours(CDate(objFecha).Hour).AddMinutes(CDate(objFecha).Minute), uxpckHora)
                        End If
                        objFecha = uxgrdHorarioDias.Rows(3).Cells(e.ColumnIndex).Value
                        If IsNullOrNothingOrEmpty(objFecha) Then
                            uxgrdHorarioDias.Rows(3).Cells(e.ColumnIndex).Value = "16:00"
                        End If
                        uxpckHora.Focus()
                End Select
            End If
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try

    End Sub


    ''' <summary>
    ''' Delete on a time row clears that cell and its partner in the same column (rows 1 and 2, or
    ''' rows 3 and 4). It then tags the column for saving and recomputes both totals.
    ''' </summary>
    Private Sub uxgrdHorarioDias_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uxgrdHorarioDias.KeyDown
        Try
            Dim iFila As Integer
            If e.KeyCode = Keys.Delete Then
                Select Case uxgrdHorarioDias.SelectedCells.Item(0).RowIndex
                    Case 1
                        iFila = 2
                    Case 2
                        iFila = 1
                    Case 3
                        iFila = 4
                    Case 4
                        iFila = 3
                End Select
                ' iFila stays 0 for rows 0 and 5, and 0 converts to False, so Delete is ignored on
                ' those rows.
                If iFila Then
                    uxgrdHorarioDias.SelectedCells.Item(0).Value = String.Empty
                    uxgrdHorarioDias.Rows(iFila).Cells(uxgrdHorarioDias.SelectedCells.Item(0).ColumnIndex).Value = String.Empty
                    uxgrdHorarioDias.CurrentCell.OwningColumn.Tag = True
                    bCambiosRealizados = True
                    CalcularHorasTotales(uxgrdHorarioDias.SelectedCells.Item(0).ColumnIndex)
                    CalcularHorasAsignadas()
                End If
            End If
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Enter (character 13) commits the picker the same way losing focus does.
    ''' </summary>
    Private Sub uxpckHora_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles uxpckHora.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                uxpckHora_LostFocus(sender, New System.EventArgs)
            End If
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the picker's time as "HH:mm" into the grid's current cell, which is the cell that was
    ''' double-clicked. It then hides the picker and marks the column for saving.
    ''' </summary>
    Private Sub uxpckHora_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxpckHora.LostFocus
        Try
            uxpckHora.Visible = False
            uxgrdHorarioDias.CurrentCell.Value = uxpckHora.Value.ToString("HH:mm")
            uxgrdHorarioDias.Columns(uxgrdHorarioDias.CurrentCell.ColumnIndex).Tag = True
            bCambiosRealizados = True
            ' The column total is recomputed before the overall sum, because
            ' CalcularHorasAsignadas reads row 5.
            CalcularHorasTotales(uxgrdHorarioDias.SelectedCells.Item(0).ColumnIndex)
            CalcularHorasAsignadas()
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Checking or unchecking Monday clears column 1's times, sets its total to 0 and tags it for
    ''' saving. This is skipped while bInicializando is set, so loading the form does not wipe
    ''' stored times.
    ''' </summary>
    Private Sub uxchkLunes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkLunes.CheckedChanged
        Try
            If Not bInicializando Then
                uxgrdHorarioDias.Rows(1).Cells(1).Value = ""
                uxgrdHorarioDias.Rows(2).Cells(1).Value = ""
                uxgrdHorarioDias.Rows(3).Cells(1).Value = ""
                uxgrdHorarioDias.Rows(4).Cells(1).Value = ""
                uxgrdHorarioDias.Rows(5).Cells(1).Value = 0
                uxgrdHorarioDias.Columns(1).Tag = True
                CalcularHorasAsignadas()
            End If
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the Monday handler, applied to column 2.
    ''' </summary>
    Private Sub uxchkMartes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkMartes.CheckedChanged
        Try
            If Not bInicializando Then
                uxgrdHorarioDias.Rows(1).Cells(2).Value = ""
                uxgrdHorarioDias.Rows(2).Cells(2).Value = ""
                uxgrdHorarioDias.Rows(3).Cells(2).Value = ""
                uxgrdHorarioDias.Rows(4).Cells(2).Value = ""
                uxgrdHorarioDias.Rows(5).Cells(2).Value = 0
                uxgrdHorarioDias.Columns(2).Tag = True
                CalcularHorasAsignadas()

            End If
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try

    End Sub
#End Region

End Class
