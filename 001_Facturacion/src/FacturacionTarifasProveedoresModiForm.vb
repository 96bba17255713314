' Edits a supplier's tariff periods in the grid uxgrdTarifas, keyed by the form's Id and by
' iIdTipoEntidad. On load, the title is picked from the entity type and the grid's select
' parameter is filled with Id. While the user edits, CellEndEdit moves start dates to the first of
' the month and end dates to the last, and keeps only one of percentage or amount in each row.
' Saving asks for confirmation and runs Validacion, which colours bad cells and sets the error
' text on the save button. Only after that does it fill the save parameters, store the grid and
' close.
Imports Recursos
Imports Recursos.Comun
Public Class FacturacionTarifasProveedoresModiForm

    ''' <summary>
    ''' Entity type read both by Load, for the title, and by the save, for the periodicity
    ''' parameter, so it must be assigned before the form is shown.
    ''' </summary>
    Private iIdTipoEntidad As Integer

    Public Property IdTipoEntidad() As Integer
        Get
            Return iIdTipoEntidad
        End Get
        Set(ByVal value As Integer)
            iIdTipoEntidad = value
        End Set
    End Property

    Private Sub PlantillaModiForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ControlUX.CargaIconos(Me)

            ' Values other than 41, 16 or 42 leave the title as it was.
            Select Case iIdTipoEntidad
                Case 41
                    Me.Text = "Tarifas de asesoría"
                Case 16
                    Me.Text = "Tarifas de empresa colaboradora"
                Case 42
                    Me.Text = "Tarifas de transportista"
            End Select

            'Rellenamos el parámetro que identifica a cada proveedor
            Me.uxgrdTarifas.ParametrosSelect.Parametros("@IdEntidadProveedor").Value = Me.Id

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The wait cursor is shown from the start, even while the confirmation box is open, so each
    ''' early exit and the catch put the default cursor back.
    ''' </summary>
    Private Sub uxbtnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnGuardar.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            'Pedir confirmación
            If MsgBox("¿Confirma que desea guardar los datos?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirmación") <> vbYes Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            'Validaciones
            If Not Validacion() Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If


            ' ValorPorDefecto is set just before GuardaDatos, so stored rows carry the current
            ' supplier, periodicity and identity.
            Me.uxgrdTarifas.ParametrosGuardar.Parametros("@IdEntidadProveedor").ValorPorDefecto = Me.Id
            ' Only 41 selects Asesoria; any other type, 16 included, gets Transporte.
            Me.uxgrdTarifas.ParametrosGuardar.Parametros("@IdTipoPeriodicidad").ValorPorDefecto = IIf(Me.iIdTipoEntidad = 41, RecursosCF.ComunCF.Datos.TipoPeriodicidad.Asesoria, RecursosCF.ComunCF.Datos.TipoPeriodicidad.Transporte)
            Me.uxgrdTarifas.ParametrosGuardar.Parametros("@IdIdentidad").ValorPorDefecto = GLOBAL_IdIdentidad

            Me.uxgrdTarifas.GuardaDatos()

            ' OnFinGuardado runs before Close, while the form is still open. If GuardaDatos
            ' throws, neither runs and the form stays open.
            Me.OnFinGuardado()

            Me.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ControlErrores.Log(ex, Me)
        End Try
    End Sub


    ''' <summary>
    ''' Walks every grid row once, checking dates and tariffs together. It returns True only when
    ''' both flags stay True. It always rewrites the button's error text, so a clean pass clears an
    ''' earlier message.
    ''' </summary>
    Private Function Validacion() As Boolean
        Try
            Validacion = True

            Dim bFechasCorrectas, bTarifasCorrectas As Boolean
            bFechasCorrectas = True
            bTarifasCorrectas = True

            Dim sMensaje As String = String.Empty
            Dim dFechaIniAct As Date
            Dim dFechaFinAct As Date


            '------------------------------------------------------------------------------
            'Comprobamos que todas las filas del grid se han rellenado correctamente

            Dim dtpFechaInicioPrevisto As Date
            With Me.uxgrdTarifas
                ' RowCount includes the uncommitted new row, which the IsNewRow checks keep out of
                ' the error marking.
                For i As Integer = 0 To .RowCount - 1
                    'VALIDACION DE FECHAS
                    If IsDate(.Rows(i).Cells(Me.uxColumnFechaInicio.Index).Value) AndAlso IsDate(.Rows(i).Cells(Me.uxColumnFechaFin.Index).Value) Then
                        .Rows(i).Cells(Me.uxColumnFechaInicio.Index).Style.BackColor = .DefaultCellStyle.BackColor

                        dFechaIniAct = CDate(.Rows(i).Cells(Me.uxColumnFechaInicio.Index).Value)
                        dFechaFinAct = CDate(.Rows(i).Cells(Me.uxColumnFechaFin.Index).Value)

                        'El periodo entre la fecha de inicio y la de fin tiene que ser de al menos un mes
                        If DateDiff(DateInterval.Day, dFechaIniAct, dFechaFinAct) + 1 < DateTime.DaysInMonth(dFechaIniAct.Year, dFechaIniAct.Month) Then
                            .Rows(i).Cells(Me.uxColumnFechaInicio.Index).Style.BackColor = Color.LightSalmon
                            bFechasCorrectas = False
                        Else
                            .Rows(i).Cells(Me.uxColumnFechaInicio.Index).Style.BackColor = .DefaultCellStyle.BackColor
                        End If

                        'Si en esta fila existe el siguiente, buscamos algún salto o solapamiento en las fechas
                        If i + 1 < .RowCount AndAlso Not .Rows(i + 1).IsNewRow AndAlso IsDate(.Rows(i + 1).Cells(Me.uxColumnFechaInicio.Index).Value) Then
                            'La siguiente fecha de inicio tiene que ser como mínimo un día mayor que la actual
                            dtpFechaInicioPrevisto = CDate(.Rows(i + 1).Cells(Me.uxColumnFechaInicio.Index).Value)
                            ' A next start one day after this end gives 1 and passes. The same day
                            ' or earlier gives 0 or less and marks the next row's start. Only
                            ' values below 1 are flagged.
                            If DateDiff(DateInterval.Day, dFechaFinAct, dtpFechaInicioPrevisto) < 1 Then
                                .Rows(i + 1).Cells(Me.uxColumnFechaInicio.Index).Style.BackColor = Color.LightSalmon
                                bFechasCorrectas = False
                            Else
                                .Rows(i + 1).Cells(Me.uxColumnFechaInicio.Index).Style.BackColor = .DefaultCellStyle.BackColor
                            End If
                        End If

                    Else
                        ' A missing or unparseable date in either column marks only the start
                        ' cell.
                        If Not .Rows(i).IsNewRow Then
                            .Rows(i).Cells(Me.uxColumnFechaInicio.Index).Style.BackColor = Color.LightSalmon
                            bFechasCorrectas = False
                        End If
                    End If

                    'VALIDACION DE LAS TARIFAS
                    If Not .Rows(i).IsNewRow Then
                        ' Exactly one of percentage or amount must be numeric. If both are filled
                        ' or both are empty, both cells are marked.
                        If IsNumeric(.Rows(i).Cells(Me.uxColumnPorcentajeTarifa.Index).Value) And IsNumeric(.Rows(i).Cells(Me.uxColumnImporteTarifa.Index).Value) Then
                            .Rows(i).Cells(Me.uxColumnPorcentajeTarifa.Index).Style.BackColor = Color.LightSalmon
                            .Rows(i).Cells(Me.uxColumnImporteTarifa.Index).Style.BackColor = Color.LightSalmon
                            bTarifasCorrectas = False
                        ElseIf Not IsNumeric(.Rows(i).Cells(Me.uxColumnPorcentajeTarifa.Index).Value) And Not IsNumeric(.Rows(i).Cells(Me.uxColumnImporteTarifa.Index).Value) Then
                            .Rows(i).Cells(Me.uxColumnPorcentajeTarifa.Index).Style.BackColor = Color.LightSalmon
                            .Rows(i).Cells(Me.uxColumnImporteTarifa.Index).Style.BackColor = Color.LightSalmon
                            bTarifasCorrectas = False
                        Else
                            .Rows(i).Cells(Me.uxColumnPorcentajeTarifa.Index).Style.BackColor = .DefaultCellStyle.BackColor
                            .Rows(i).Cells(Me.uxColumnImporteTarifa.Index).Style.BackColor = .DefaultCellStyle.BackColor
                        End If
                    End If
                Next
            End With

            '------------------------------------------------------------------------------
            'Validación de datos de fechas

            If Not bFechasCorrectas Then
                sMensaje = "- Las fechas no son correlativas (existen saltos o solapamientos), o existe alguna fecha con formato incorrecto.Por favor, compruebe que ha incluido los plazos correctamente."
            End If

            If Not bTarifasCorrectas Then
                ' The second message goes on a new line only when the first one is already
                ' present.
                sMensaje &= IIf(sMensaje.Length > 0, vbNewLine, String.Empty) & "- Existe incorrección en las tarifas. Recuerde que debe introducir una tarifa en cada registro (sólo una, porcentual o en euros)."
            End If

            Validacion = (bFechasCorrectas And bTarifasCorrectas)

            ' An empty message clears the ErrorProvider icon on the save button.
            Me.uxErrorProvider.SetError(Me.uxbtnGuardar, sMensaje)


        Catch ex As Exception
            ' Any exception counts as a failed validation, so the save is cancelled.
            Validacion = False
            ControlErrores.Log(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Runs after each cell edit, so by the time Validacion runs, typed dates already sit on month
    ''' boundaries and at most one tariff column holds a value.
    ''' </summary>
    Private Sub uxgrdTarifas_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdTarifas.CellEndEdit
        Try
            Select Case e.ColumnIndex
                Case Me.uxColumnFechaInicio.Index
                    If (Me.uxgrdTarifas.Rows(e.RowIndex).Cells(Me.uxColumnFechaInicio.Index).Value IsNot DBNull.Value AndAlso IsDate(Me.uxgrdTarifas.Rows(e.RowIndex).Cells(Me.uxColumnFechaInicio.Index).Value)) Then
                        Dim dFechaIniAct As Date = CDate(Me.uxgrdTarifas.Rows(e.RowIndex).Cells(Me.uxColumnFechaInicio.Index).Value)

                        'Para la fecha de inicio, siempre se toma el primer día del mes seleccionado
                        If dFechaIniAct.Day <> 1 Then
                            ' For example, a date on the 17th becomes the 1st of the same month
                            ' and year.
                            Me.uxgrdTarifas.Rows(e.RowIndex).Cells(Me.uxColumnFechaInicio.Index).Value = New Date(dFechaIniAct.Year, dFechaIniAct.Month, 1)
                        End If
                    End If
                Case Me.uxColumnFechaFin.Index
                    If (Me.uxgrdTarifas.Rows(e.RowIndex).Cells(Me.uxColumnFechaFin.Index).Value IsNot DBNull.Value AndAlso IsDate(Me.uxgrdTarifas.Rows(e.RowIndex).Cells(Me.uxColumnFechaFin.Index).Value)) Then
                        Dim dFechaFinAct As Date = CDate(Me.uxgrdTarifas.Rows(e.RowIndex).Cells(Me.uxColumnFechaFin.Index).Value)
                        'Para la fecha de fin, siempre se toma el último día del mes seleccionado
                        If dFechaFinAct.Day <> DateTime.DaysInMonth(dFechaFinAct.Year, dFechaFinAct.Month) Then
                            Me.uxgrdTarifas.Rows(e.RowIndex).Cells(Me.uxColumnFechaFin.Index).Value = New Date(dFechaFinAct.Year, dFechaFinAct.Month, DateTime.DaysInMonth(dFechaFinAct.Year, dFechaFinAct.Month))
                        End If
                    End If
                Case Me.uxColumnPorcentajeTarifa.Index
                    If Me.uxgrdTarifas.Rows(e.RowIndex).Cells(Me.uxColumnPorcentajeTarifa.Index).Value IsNot DBNull.Value Then
                        ' Entering a percentage clears the amount, keeping the one-tariff rule
                        ' that Validacion checks.
                        Me.uxgrdTarifas.Rows(e.RowIndex).Cells(Me.uxColumnImporteTarifa.Index).Value = DBNull.Value
                    End If
                Case Me.uxColumnImporteTarifa.Index
                    If Me.uxgrdTarifas.Rows(e.RowIndex).Cells(Me.uxColumnImporteTarifa.Index).Value IsNot DBNull.Value Then
                        ' Mirror of the case above: entering an amount clears the percentage.
                        Me.uxgrdTarifas.Rows(e.RowIndex).Cells(Me.uxColumnPorcentajeTarifa.Index).Value = DBNull.Value
                    End If

            End Select

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

End Class
