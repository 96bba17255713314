Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos

Public Class IncidenciasClasificacionesModiForm

#Region " Propiedades "

    'Datos de los asociados a la clasificacion de las incidencias
    Private myDataTableAsociados As DataTable

#End Region

#Region " Metodos publicos "

    Public Overrides Sub PostInicializacion()

        Try

            'Validamos si la clasificacion solo es valida para los asociados que se indiquen o para todos los asociados
            If myDataTable IsNot Nothing AndAlso myDataTable.Rows.Count > 0 Then
                ' This runs before myDataTableAsociados is loaded, so the handler it triggers
                ' finds the table Nothing and does not delete the stored associates. A null flag
                ' counts as 0, valid for all.
                If CInt(IsNullOrNothing(myDataTable.Rows(0).Item("ValidoSoloAsociadosIndicados"), 0)) = 0 Then
                    uxoptValidoParaTodosAsociados.Checked = True
                Else
                    uxoptValidoAsociadosSeleccionados.Checked = True
                End If
            End If

            'Select de los tipos de asociados para cada clasificacion de la incidencia
            myDataTableAsociados = [Select]("up_nc_IncidenciasClasificaciones_IncidenciasTiposPropietarios_Select", "@IdIncidenciaClasificacion", Id)
            'Cargamos el grid
            CargaGrid(myDataTableAsociados, uxgrdAsociados)
        Catch ex As System.Exception
            Log(ex, Me, True, "[PostInicializacion]")
        End Try

    End Sub

    Public Overrides Function ValidarDatos() As Boolean

        Try

            ' Only the name is required; the description and active flag are not checked here.
            ValidarDatos = True
            'Validamos el nombre
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                Return False
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If

        Catch ex As System.Exception
            ValidarDatos = False
            Log(ex, Me, True, "[ValidarDatos]")
        End Try

    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)

        'Validamos si la clasificación es válida para los asociados que se indiquen o para todos los asociados
        If uxoptValidoAsociadosSeleccionados.Checked Then
            ' 1 means only the listed associates; 0 means all. PostInicializacion reads the same
            ' field back.
            enlaces.ParametrosExtra.Add("@ValidoSoloAsociadosIndicados", 1)
        Else
            enlaces.ParametrosExtra.Add("@ValidoSoloAsociadosIndicados", 0)
        End If

        'Rellenamos el campo de IdIdentidad que principalmente es return value de los insert de las tablas que no tienes mas relaciones
        enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

    End Sub

    Public Overrides Sub GuardarOtrosDatos()

        Try

            'Guardamos los datos de la tabla de relacion de la clasificacion de las incidencias con su asociado
            Dim enlaces As New GestorEnlaces(myDataTableAsociados)
            enlaces.ProcedimientoInsert = "up_nc_IncidenciasClasificaciones_IncidenciasTiposPropietarios_Insert"
            enlaces.ProcedimientoDelete = "up_nc_IncidenciasClasificaciones_IncidenciasTiposPropietarios_Delete"
            enlaces.Add("IdIncidenciaClasificacionTipoPropietario", "@IdIncidenciaClasificacionTipoPropietario", True)
            enlaces.Add("IdTipoPropietario", "@IdTipoPropietario")
            ' The relation rows are saved under Id, so Id must identify the classification when
            ' this runs.
            enlaces.ParametrosExtra.Add("@IdIncidenciaClasificacion", Id)
            enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            enlaces.Actualiza()
            enlaces = Nothing

        Catch ex As System.Exception
            Log(ex, Me, True, "[GuardarOtrosDatos]")
        End Try

    End Sub

#End Region

#Region " Eventos "

    Private Sub uxoptValidoParaTodosAsociados_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles _
        uxoptValidoParaTodosAsociados.CheckedChanged

        Try

            'Si es valido para todos los asociados, no podra tener asociados ya que significaria que es valido para todos los asociados
            If uxoptValidoParaTodosAsociados.Checked AndAlso myDataTableAsociados IsNot Nothing Then
                'Eliminamos los asociados que tenga
                For Each dr As DataRow In myDataTableAsociados.Rows
                    ' Rows already deleted are skipped because AcceptChanges on a deleted row
                    ' would remove it from the table inside the For Each.
                    If Not dr.RowState = DataRowState.Deleted Then
                        ' The two options share one group, so this handler runs whenever either
                        ' changes: checking one unchecks the other. It also runs from
                        ' PostInicializacion.
                        dr.AcceptChanges()
                        dr.Delete()
                    End If
                Next
                'Limpiamos el combo y no permitimos añadir clasificaciones para asociados
                PonerValor(DBNull.Value, uxcmbAsociado)
                ' With no associates allowed, the combo and both buttons stay disabled until the
                ' other option is checked.
                uxcmbAsociado.Enabled = False
                uxbtnAñadir.Enabled = False
                uxbtnEliminar.Enabled = False
            ElseIf uxoptValidoAsociadosSeleccionados.Checked Then
                uxcmbAsociado.Enabled = True
                uxbtnAñadir.Enabled = True
                uxbtnEliminar.Enabled = True
            End If

        Catch ex As System.Exception
            Log(ex, Me, True, "[uxoptValidoParaTodosAsociados_CheckedChanged]")
        End Try

    End Sub

    Private Sub uxbtnAñadir_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnAñadir.Click

        Dim row As DataRow

        Try

            'Validamos el asociado
            If Not ValidarTipoPropietario() Then
                Exit Sub
            End If

            'Crea una fila nueva con el asociado seleccionado
            row = myDataTableAsociados.NewRow
            ' A DBNull id marks the row as new; only IdTipoPropietario is sent for it.
            row("IdIncidenciaClasificacionTipoPropietario") = DBNull.Value
            row("IdTipoPropietario") = uxcmbAsociado.Valor
            row("TipoPropietario") = uxcmbAsociado.ComboBox.Text
            'Añadimos la nueva fila al DataTable
            myDataTableAsociados.Rows.Add(row)
            ' The combo is cleared so the next addition starts with no associate selected.
            PonerValor(DBNull.Value, uxcmbAsociado)

        Catch ex As System.Exception
            Log(ex, Me, True, "[uxbtnAñadir_Click]")
        End Try

    End Sub

    Private Sub uxbtnEliminar_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnEliminar.Click

        Dim bolsa As DataRow

        Try

            bolsa = CogeRegistroActual(uxgrdAsociados)
            ' With no current row in the grid, nothing is removed.
            If bolsa Is Nothing Then
                MsgBox("Debe seleccionar un asociado.", MsgBoxStyle.Information, "Eliminar asociado")
                Exit Sub
            End If
            EliminarRegistro(uxgrdAsociados)
            PonerValor(DBNull.Value, uxcmbAsociado)

        Catch ex As System.Exception
            Log(ex, Me, True, "[uxbtnEliminar_Click]")
        End Try

    End Sub

    Private Sub uxgrdAsociados_CellEnter(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles uxgrdAsociados.CellEnter

        Dim bolsa As DataRow

        Try

            'Establece como combo del asociado el que seleccione
            bolsa = CogeRegistroActual(uxgrdAsociados)
            PonerValor(bolsa.Item("IdTipoPropietario"), uxcmbAsociado)

        Catch ex As System.Exception
            Log(ex, Me, True, "[uxgrdAsociados_CellEnter]")
        End Try

    End Sub

#End Region

#Region " Metodos privados "

    Private Function ValidarTipoPropietario() As Boolean

        Try

            ValidarTipoPropietario = True
            'Validamos el tipo de propietario que se añade
            uxErrorProvider.SetError(uxcmbAsociado, String.Empty)
            ' A null or 0 value means no associate was chosen.
            If CInt(IsNullOrNothing(uxcmbAsociado.Valor, 0)) = 0 Then
                uxErrorProvider.SetError(uxcmbAsociado, "Por favor, introduzca un asociado.")
                Return False
            End If
            'Verificamos que el tipo de propietario no se haya asignado en el grid
            ' Select looks at the current rows without filtering the grid's view.
            If myDataTableAsociados.Select("IdTipoPropietario = " & CStr(uxcmbAsociado.Valor)).Length > 0 Then
                uxErrorProvider.SetError(uxcmbAsociado, "Este tipo de propietario ya se asigno.")
                Return False
            End If

        Catch ex As System.Exception
            ValidarTipoPropietario = False
            Log(ex, Me, True, "[ValidarTipoPropietario]")
        End Try

    End Function

#End Region

End Class
