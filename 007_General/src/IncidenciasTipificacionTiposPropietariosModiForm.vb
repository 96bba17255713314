' Edits which owner types an incident classification applies to. Two option buttons choose between
' all associates and only listed ones, and a grid shows the listed owner types, kept in an
' in-memory table. PostInicializacion reads the flag from the form's main table and loads the
' listed types for the record Id. The add and remove buttons change only that table. GuardarDatos
' adds the flag and identity to the main save, and GuardarOtrosDatos then sends the table's
' pending inserts and deletes.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX

Public Class IncidenciasTipificacionTiposPropietariosModiForm

    ''' <summary>
    ''' Rows stay Added or Deleted in memory until GuardarOtrosDatos sends them with the parent Id.
    ''' </summary>
    Dim myDataTableAsociados As DataTable

#Region " Inicializador "

    Public Overrides Sub PostInicializacion()
        Try

            If Not myDataTable Is Nothing AndAlso myDataTable.Rows.Count > 0 Then
                ' A null flag counts as 0, so such a record opens as valid for all associates. Any
                ' nonzero value selects the restricted option.
                If CInt(IsNullOrNothing(myDataTable.Rows(0).Item("ValidoSoloAsociadosIndicados"), 0)) = 0 Then
                    uxoptValidoParaTodosAsociados.Checked = True
                Else
                    uxoptValidoAsociadosSeleccionados.Checked = True
                End If
            End If

            ' The list is loaded after the option is set. If setting the option fires the
            ' CheckedChanged handler, that handler finds no table yet and deletes nothing.
            myDataTableAsociados = Comun.Datos.Select("up_nc_IncidenciasTipificacion_IncidenciasTiposPropietarios_Select", "@IdIncidenciaTipificacion", Id)
            CargaGrid(myDataTableAsociados, uxgrdAsociados)
        Catch ex As Exception
            Log(ex, Me, True, "[PostInicializacion]")
        End Try
    End Sub

    '*********************************************************************************************
    'Validacion Datos
    '*********************************************************************************************
    Public Overrides Function ValidarDatos() As Boolean
        Try
            ' Always accepts, since this form makes no field checks before saving.
            Return True
        Catch ex As Exception
            Log(ex, Me)
            Return False
        End Try
    End Function

    '********************************************************************************
    'Preparado para lanzar guardado de datos de Copia o Modificación
    '********************************************************************************
    Public Overrides Sub GuardarDatos(ByRef enlaces As Comun.Datos.GestorEnlaces)
        Try
            enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            If uxoptValidoAsociadosSeleccionados.Checked Then
                ' Stores 1 for the restricted option and 0 for all associates, alongside the main
                ' record's fields.
                enlaces.ParametrosExtra.Add("@ValidoSoloAsociadosIndicados", 1)
            Else
                enlaces.ParametrosExtra.Add("@ValidoSoloAsociadosIndicados", 0)
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[GuardarDatos]")
        End Try
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        Try
            ' A separate save over the associates table. It maps the key column (flagged True) and
            ' the owner-type column, and passes the parent Id and identity to the insert and
            ' delete procedures.
            Dim myGestor As New GestorEnlaces(myDataTableAsociados)
            myGestor.ProcedimientoInsert = "up_nc_IncidenciasTipificacion_IncidenciasTiposPropietarios_Insert"
            myGestor.ProcedimientoDelete = "up_nc_IncidenciasTipificacion_IncidenciasTiposPropietarios_Delete"
            myGestor.Add("IdIncidenciaTipificacionTipoPropietario", "@IdIncidenciaTipificacionTipoPropietario", True)
            myGestor.Add("IdTipoPropietario", "@IdTipoPropietario")
            myGestor.ParametrosExtra.Add("@IdIncidenciaTipificacion", Id)
            myGestor.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            myGestor.Actualiza()
            myGestor = Nothing
        Catch ex As Exception
            Log(ex, Me, True, "[GuardarOtrosDatos]")
        End Try
    End Sub

#End Region

#Region " Eventos "

    Private Sub uxoptValidoParaTodosAsociados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxoptValidoParaTodosAsociados.CheckedChanged
        Try
            If uxoptValidoParaTodosAsociados.Checked AndAlso Not myDataTableAsociados Is Nothing Then
                For Each row As DataRow In myDataTableAsociados.Rows
                    ' AcceptChanges turns an Added or Modified row into Unchanged. Delete then
                    ' only marks it Deleted and does not remove it from Rows, which keeps the For
                    ' Each enumeration valid. Every remaining row is then queued for deletion.
                    If row.RowState <> DataRowState.Deleted Then
                        row.AcceptChanges()
                        row.Delete()
                    End If
                Next
                ' The combo is cleared and the editing controls are locked while all associates
                ' are valid.
                PonerValor(DBNull.Value, uxcmbAsociado)
                uxcmbAsociado.Enabled = False
                uxbtnAñadir.Enabled = False
                uxbtnEliminar.Enabled = False
            ElseIf uxoptValidoAsociadosSeleccionados.Checked Then
                uxcmbAsociado.Enabled = True
                uxbtnAñadir.Enabled = True
                uxbtnEliminar.Enabled = True
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxoptValidoParaTodosAsociados_CheckedChanged]")
        End Try
    End Sub

    Private Sub uxbtnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadir.Click
        Try
            If ValidarTipoPropietario() Then
                ' The key stays DBNull until the insert procedure runs. The combo's text is copied
                ' so the grid can show the name.
                Dim row As DataRow = myDataTableAsociados.NewRow
                row.Item("IdIncidenciaTipificacionTipoPropietario") = DBNull.Value
                row.Item("IdTipoPropietario") = uxcmbAsociado.Valor
                row.Item("TipoPropietario") = uxcmbAsociado.ComboBox.Text
                myDataTableAsociados.Rows.Add(row)
                PonerValor(DBNull.Value, uxcmbAsociado)
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnAñadir_Click]")
        End Try
    End Sub

    Private Sub uxbtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminar.Click
        Try
            ' With no current grid row, only a message is shown and nothing is removed.
            Dim row As DataRow = CogeRegistroActual(uxgrdAsociados)
            If row Is Nothing Then
                MsgBox("Debe seleccionar un asociado.", MsgBoxStyle.Information, "Eliminar asociado")
            Else
                EliminarRegistro(uxgrdAsociados)
                PonerValor(DBNull.Value, uxcmbAsociado)
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnEliminar_Click]")
        End Try
    End Sub

    Private Sub uxgrdAsociados_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdAsociados.CellEnter
        Try
            Dim row As DataRow = CogeRegistroActual(uxgrdAsociados)
            ' Mirrors the entered row's owner type into the combo. With no current row, the access
            ' fails and the exception is only logged.
            PonerValor(row.Item("IdTipoPropietario"), uxcmbAsociado)
        Catch ex As Exception
            Log(ex, Me, True, "[uxgrdAsociados_CellEnter]")
        End Try
    End Sub

#End Region

#Region " Validaciones "

    Private Function ValidarTipoPropietario() As Boolean
        Try
            ValidarTipoPropietario = True
            ' Clears any error left from an earlier attempt before checking again.
            uxErrorProvider.SetError(uxcmbAsociado, String.Empty)

            ' A null combo value becomes 0, so it is treated the same as no selection.
            If CInt(IsNullOrNothing(uxcmbAsociado.Valor, 0)) = 0 Then
                uxErrorProvider.SetError(uxcmbAsociado, "Por favor, introduzca un asociado.")
                Return False
            Else
                'Antes de insertar, comprobamos que no exista.
                ' Select returns only current rows, so a type removed earlier in this session can be
                ' added again. The grid's view is not filtered.
                If myDataTableAsociados.Select("IdTipoPropietario = " & CStr(uxcmbAsociado.Valor)).Length > 0 Then
                    ' The filter compares the number directly. For example, picking type 5 while a
                    ' current row holds 5 returns one match and blocks the add.
                    uxErrorProvider.SetError(uxcmbAsociado, "Este tipo de propietario ya se asigno.")
                    Return False
                End If
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[ValidarTipoPropietario]")
            ' Any exception counts as a failed check, so the add button inserts nothing.
            Return False
        End Try
    End Function

#End Region

End Class
