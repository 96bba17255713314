' Search/list form for file configuration extensions, built on the base search form
' GalvaraFormBusqueda20. It stores each toolbar action in its button's Tag, and it always returns
' ArchivosConfiguracionExtensionesModiForm as the edit form. The filter and data-loading overrides
' do nothing. Eliminar replaces the delete process: it checks the selection and the locks, asks
' for confirmation, deletes through a stored procedure or a custom hook, sends notices, and then
' removes the matching rows from the global table and from the grid's own table.
Imports Recursos.Declaraciones
Imports Recursos.Comun


Public Partial Class ArchivosConfiguracionExtensionesForm

    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

#Region "Tareas iniciales del formulario"

    Public Overrides Sub PreInicializacion()

        'Tablas secundarias
        'Ninguna

        'Filtros
        'De list
        'Ninguna
        'De combos
        'Ninguna

    End Sub

    'Establece los manejadores de evento, tag de componentes y demás con objeto de gestionar las acciones/menus y su disponibilidad
    Public Overrides Sub EstablecerManejadoresAcciones()
        ' Calls the base first. Then it stores in each toolbar button's Tag an EventHandler
        ' pointing at the action that button represents.
        MyBase.EstablecerManejadoresAcciones()

        'Acciones
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)

        'Filtros
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)

    End Sub

#End Region

#Region "CogeDatosFormularioEdicion"

    ''' <summary>
    ''' Ignores tipoAccion and returns a new ArchivosConfiguracionExtensionesModiForm, so creating,
    ''' viewing and modifying all open the same edit form type.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20

        'Devuelve el formulario
        CogeFormularioAccion = New ArchivosConfiguracionExtensionesModiForm

    End Function

#End Region

#Region "Cargar Datos"

    ''' <summary>
    ''' No filters are added, so parametros and cadenaFiltrado go back unchanged.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)

        'Filtros

    End Sub

    ''' <summary>
    ''' Returns Nothing for any id.
    ''' </summary>
    Public Overrides Function CargarDatos(ByVal id As Object) As Object

        Return Nothing

    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub

#End Region

#Region "Eliminar"

    ''' <summary>
    ''' Always returns True, so once the user confirms, Eliminar goes straight on to the deletion
    ''' with no extra check.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean

        'Indica si se ha borrado el registro
        Return True

    End Function

    ''' <summary>
    ''' Has an empty body, so under Multitabla access the call from Eliminar deletes nothing by
    ''' itself.
    ''' </summary>
    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub

    ''' <summary>
    ''' The delete button is bound with Handles, not through a Tag like the other actions, and
    ''' passes no sender or arguments.
    ''' </summary>
    Private Sub uxToolStripButtonEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxToolStripButtonEliminar.Click
        Eliminar(Nothing, Nothing)
    End Sub

    Public Overrides Sub Eliminar(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            'Tipo de actualización
            iTipoActualizacionGrid = Recursos.Comun.ControlUX.TipoActualizacionGrid.Eliminación

            'Comprobación bloqueo 
            If bComprobarBloqueoRegistros Then

                ' If ComprobarBloqueo returns True for the Eliminar action, the deletion is
                ' abandoned.
                If ComprobarBloqueo(Recursos.Comun.ControlUX.TipoAccionEstandarFormulario.Eliminar) Then
                    Exit Sub
                End If

            End If

            'Valor devuelto
            bResultadoEliminacion = False

            ' A missing current row produces a message. A row whose id is DBNull (an empty
            ' selection) exits without any message.
            Dim currentRow As DataRow = Recursos.Comun.ControlUX.CogeRegistroActual(myDataGridView)

            If currentRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            End If

            'Comprobamos que no esté seleccionado vacío
            If currentRow.Item(Me.NombreIdRegistro) Is DBNull.Value Then
                Exit Sub
            End If

            'Comprobamos que no se está modificando antes de borrar
            If Me.AvisoEnUso("No se puede eliminar el registro seleccionado porque se está visualizando.", currentRow) Then
                Exit Sub
            End If

            'Coprobamos que no se ha bloqueado el documento por otro usuario en edición
            If GLOBAL_UsoBloqueoDocumentos = True AndAlso UsoBloqueoDocumento AndAlso IdTipoDocumento <> 0 Then
                ' Asks up_BloqueosDocumentos_Select for the locks on this document type and record
                ' id. Any lock row whose IdIdentidad differs from the current user blocks the
                ' deletion. For example, rows with IdIdentidad 5 and 7 while GLOBAL_IdIdentidad is
                ' 5: the second row sets the flag and the user is warned. The user's own locks
                ' never block.
                Dim param As New Recursos.Comun.Datos.GestorParametros
                param.Add("@IdTipoDocumento", IdTipoDocumento)
                param.Add("@IdRegistro", currentRow.Item(Me.NombreIdRegistro))
                Dim result As DataTable = Recursos.Comun.Datos.Select("up_BloqueosDocumentos_Select", param)
                If Not result Is Nothing AndAlso result.Rows.Count > 0 Then
                    Dim r As DataRow
                    Dim existeBloqueoOtroUsuario As Boolean
                    For Each r In result.Rows
                        If CInt(r.Item("IdIdentidad")) <> GLOBAL_IdIdentidad Then
                            existeBloqueoOtroUsuario = True
                            Exit For
                        End If
                    Next r

                    If existeBloqueoOtroUsuario Then
                        MsgBox("No se puede eliminar el registro seleccionado porque está bloqueado por otro usuario.", MsgBoxStyle.Exclamation, "Eliminar")
                        Exit Sub
                    End If

                End If
            End If

            ' Hay registro seleccionado
            If MsgBox("¿Confirma la eliminación del registro?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Confirmación") = MsgBoxResult.Yes Then

                'Se ejecuta la comprobación particular del formulario y, si se ha borrado el elemento, se prosigue
                If ComprobacionEliminar() Then

                    Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

                    'Si usa bloqueos, liberamos el bloqueo
                    If Recursos.Declaraciones.GLOBAL_UsoBloqueoDocumentos = True OrElse Recursos.Declaraciones.GLOBAL_UsoActividadDocumentos = True Then
                        If UsoBloqueoDocumento AndAlso IdTipoDocumento <> 0 Then
                            Dim param As New Recursos.Comun.Datos.GestorParametros
                            param.Add("@IdTipoDocumento", IdTipoDocumento)
                            param.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                            param.Add("@IdRegistro", currentRow.Item(Me.NombreIdRegistro))
                            Recursos.Comun.Datos.Execute("up_BloqueosDocumentos_Delete", param)
                        End If
                    End If

                    Select Case iTipoAccesoDatos

                        ' TablaÚnica runs ProcDelete with NombreId as the parameter name and the
                        ' row id as its value.
                        Case Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.TablaÚnica
                            Try
                                Recursos.Comun.Datos.Execute(ProcDelete, NombreId, currentRow.Item(Me.NombreIdRegistro))
                            Catch ex As Exception
                                If Recursos.Declaraciones.GLOBAL_VentanaControlErroresPersonalizada Then
                                    Recursos.Comun.ControlErrores.Log(ex, Me, True, "No se ha podido borrar el registro.")
                                Else
                                    MsgBox("No se ha podido borrar el registro. " & ex.Message, MsgBoxStyle.Information, "Eliminar registro")
                                End If
                                Me.Cursor = System.Windows.Forms.Cursors.Default
                                Exit Sub

                            End Try

                        ' Multitabla hands the id, converted with CInt, to EliminarPersonalizado.
                        ' A non-numeric id would raise an error that the outer Catch handles.
                        Case Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.Multitabla
                            'Eliminar los dattables secundarios configurados
                            EliminarPersonalizado(CInt(currentRow.Item(Me.NombreIdRegistro)))

                    End Select

                    'Generar Aviso
                    If GLOBAL_GeneradorEnviosActivo AndAlso Not myDataTableGeneradorEnvios Is Nothing Then

                        'dataTable personalizado, ya que Aviso debe mostrar solo lo suscrito por el usuario
                        myDataTableGeneradorEnvios.DefaultView.RowFilter = "IdTipo=2"
                        ' Keeps only the generator rows with IdTipo=2. For each one it builds a
                        ' detached copy of the row being deleted, which is never added to the
                        ' table. GenerarAviso therefore receives the row's values before
                        ' currentRow.Delete runs. The filter is cleared afterwards.
                        If myDataTableGeneradorEnvios.DefaultView.ToTable.Rows.Count > 0 Then
                            For i As Integer = 0 To myDataTableGeneradorEnvios.DefaultView.Count - 1
                                Dim subRow As DataRow = currentRow.Table.NewRow
                                For j As Integer = 0 To currentRow.Table.Columns.Count - 1
                                    subRow.Item(j) = currentRow.Item(j)
                                Next
                                GenerarAviso(myDataTableGeneradorEnvios.DefaultView.ToTable, subRow, i, Nothing)
                            Next i
                        End If

                        'Restaurar dataTable
                        myDataTableGeneradorEnvios.DefaultView.RowFilter = String.Empty
                    End If

                    ' Selects the global rows whose IdArchivoConfiguracionExtension equals the
                    ' deleted id, for example "IdArchivoConfiguracionExtension=14" for id 14. The
                    ' following AcceptChanges turns those deletions into actual removals rather
                    ' than rows left in the Deleted state.
                    Dim hijosArchivos() As DataRow = GLOBAL_ArchivosConfiguracionExtensiones.Select("IdArchivoConfiguracionExtension=" & currentRow.Item(Me.NombreIdRegistro).ToString)
                    For Each fila As DataRow In hijosArchivos
                        fila.Delete()
                    Next

                    'Actualización de dsConfiguración
                    GLOBAL_ArchivosConfiguracionExtensiones.AcceptChanges()

                    'Borramos también en local
                    currentRow.Delete()
                    ' AcceptChanges after Delete removes the row from myDataTable, so it
                    ' disappears from the grid. ActualizaContador then shows the new total.
                    myDataTable.AcceptChanges()

                    'Actualizamos contador
                    ActualizaContador()

                    ' This is the only place where the result becomes True. Cancelling, a failed
                    ' delete or an exception leaves it False once it has been reset above.
                    bResultadoEliminacion = True

                    Me.Cursor = System.Windows.Forms.Cursors.Default

                End If

            End If

            'Tipo de actualización
            iTipoActualizacionGrid = Recursos.Comun.ControlUX.TipoActualizacionGrid.Normal
            ' Leaves before the Catch block once the update mode is back to Normal.
            Exit Sub

        Catch ex As Exception

            'Tipo de actualización
            iTipoActualizacionGrid = Recursos.Comun.ControlUX.TipoActualizacionGrid.Normal

            ' On an unexpected error, the cursor and grid update mode are restored before the
            ' exception is logged.
            Me.Cursor = System.Windows.Forms.Cursors.Default

            Recursos.Comun.ControlErrores.Log(ex, Me)

        End Try

    End Sub

#End Region

End Class
