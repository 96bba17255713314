' Lists treasury settlement records in a grid, filtered by company, treasury and year, and routes
' each toolbar button to its handler through the button's Tag. Deleting a record first checks the
' record lock and whether the accounting period allows changes, then asks for confirmation. When
' the record has an automatically generated journal entry, that entry is removed before the record
' itself. Other handlers open the treasury movements form for the selected rows, or view, generate
' and delete journal entries. After generating or deleting entries, the affected grid rows are
' reloaded by their ids.
Imports System.Windows.Forms
Imports Recursos
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlErrores
Imports Avisos
Imports Recursos.Comun.ControlUX
Imports General.CuentasTesoreriaMovimientosForm
Imports General.ComunGeneral.Otros

Public Class CuentasTesoreriaLiquidacionesForm

    ''' <summary>
    ''' When above zero at PostInicializacion, the company filter is forced to this value and
    ''' disabled so the user cannot change it.
    ''' </summary>
    Public Property IdSociedad As Integer
    ''' <summary>
    ''' When above zero, the treasury filter is locked to this value and a search runs straight
    ''' away. The value is also passed on to the edit form.
    ''' </summary>
    Public Property IdTesoreria As Integer

    ''' <summary>
    ''' Owner type sent to every accounting call here: the period check, loading the entry, building
    ''' the entry list and generating entries. It defaults to 20 unless the caller sets another
    ''' value before the form loads.
    ''' </summary>
    Public Property IdTipoPropietarioContabilidad As Integer = 20
    ''' <summary>
    ''' Only used as the movement owner type for the movements form. It has no default, so it stays
    ''' 0 unless the caller assigns it.
    ''' </summary>
    Public Property IdTipoTransaccionTesoreria As Integer

    Public Overrides Sub PreInicializacion()
        Try
            ' Defaults the year filter to the current calendar year, so the first search is
            ' limited to that year.
            uxfltAno.Valor = Date.Today.Year
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        ' Handlers are stored in each button's Tag rather than attached to Click, so a button with
        ' no Tag set here does nothing through this mechanism.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)

        ' Accounting buttons act on the grid's rows through the comma-separated id list built by
        ' CreaListaEnteros.
        uxToolStripButtonVerAsiento.Tag = New EventHandler(AddressOf VerAsiento)
        uxToolStripButtonGenerarAsiento.Tag = New EventHandler(AddressOf GenerarAsiento)
        uxToolStripButtonEliminarAsiento.Tag = New EventHandler(AddressOf EliminarAsiento)

        uxToolStripButtonMovimientosTesoreria.Tag = New EventHandler(AddressOf VerMovimientosTesoreria)
    End Sub

    Public Overrides Sub PostInicializacion()
        Try
            ' Company is set before treasury. If setting Valor raises SelectedValueChanged, the
            ' treasury list is reloaded for this company before the treasury value is applied.
            If IdSociedad > 0 Then
                uxfltSociedad.Checked = True
                uxfltSociedad.Valor = IdSociedad
                uxfltSociedad.Enabled = False
            End If

            If IdTesoreria > 0 Then
                uxfltTesoreria.Checked = True
                uxfltTesoreria.Valor = IdTesoreria
                uxfltTesoreria.Enabled = False

                ' Only a fixed treasury triggers the automatic search. With just a company set,
                ' the user still has to search by hand.
                Buscar(Nothing, Nothing)
            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub Eliminar(sender As Object, e As EventArgs)
        Dim tesoreriasAModificar As New GestorParametros()
        Dim ResultadoComprobacionPermitirModificacionPeriodo As New ContabilidadPermitirModificacionRegistroResultado
        Dim asiento As New ContabilidadAsiento
        Dim drActual As DataRow
        Dim vOpcMsgBox As MsgBoxResult
        Dim sMensajeConfirmación As String

        Try
            If bComprobarBloqueoRegistros AndAlso ComprobarBloqueo(TipoAccionEstandarFormulario.Eliminar) Then Exit Sub

            drActual = CogeRegistroActual(uxgrd)

            'Si no hay ningún registro seleccionado...
            If drActual Is Nothing Then MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar") : Exit Sub

            'Comprobación de que el registro actual no puede borrarse porque se está visualizado
            If AvisoEnUso("No se puede eliminar el registro seleccionado porque se está visualizando.", drActual) Then Exit Sub

            'Comprobación que el registro actual se puede modificar o borrar (porque no esté en un periodo bloqueado_)
            ResultadoComprobacionPermitirModificacionPeriodo = ContabilidadPermitirModificacionRegistro(CInt(drActual.Item("IdSociedad")),
                                                                                                        CDate(IsNullOrNothing(drActual.Item("Fecha"), "01/01/1900")).Year,
                                                                                                        ContabilidadPermitirModificacionRegistroTipoAccion.Eliminar,
                                                                                                        0,
                                                                                                        0,
                                                                                                        IdTipoPropietarioContabilidad,
                                                                                                        CInt(drActual.Item("IdTesoreriaLiquidacion")),
                                                                                                        CDate(IsNullOrNothing(drActual.Item("Fecha"), "01/01/1900")),
                                                                                                        Date.MinValue)

            'Si no puede modificarse el registro avisamos y no permitimos continuar.
            If Not ResultadoComprobacionPermitirModificacionPeriodo.bPermitirModificacion Then
                ' The check above uses the row's company, its IdTesoreriaLiquidacion and its
                ' Fecha. A null Fecha becomes 01/01/1900, so year 1900 is the period tested. When
                ' it refuses, its stated cause is shown and nothing is deleted.
                MsgBox(ResultadoComprobacionPermitirModificacionPeriodo.sCausa, MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            End If

            'Aviso de los asientos adicionales a borrar
            asiento = ContabilidadCargarAsiento(IdTipoPropietarioContabilidad, CInt(drActual.Item("IdTesoreriaLiquidacion")))
            ' Only an entry in automatic generation mode is announced here and deleted later. An
            ' entry with iIdAsiento above zero under any other mode is left untouched and the
            ' plain confirmation text is used.
            If asiento.iIdAsiento > 0 And asiento.iContabilidadModoTrabajo = ContabilidadModoTrabajo.GeneracionAutomaticaAsientos Then
                sMensajeConfirmación = "El registro seleccionado tiene un asiento relacionado. Al eliminarlo se eliminará también el asiento. ¿Confirma la eliminación del registro?"
            Else
                sMensajeConfirmación = "¿Confirma la eliminación del registro?"
            End If

            vOpcMsgBox = MsgBox(sMensajeConfirmación, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirmación")

            'Si se confirma... Pasamos a eliminar el registro.
            If vOpcMsgBox = MsgBoxResult.Yes AndAlso ComprobacionEliminar() Then


                Cursor = Cursors.WaitCursor

                'Si tiene asiento eliminamos el asiento previamente
                If asiento.iIdAsiento > 0 And asiento.iContabilidadModoTrabajo = ContabilidadModoTrabajo.GeneracionAutomaticaAsientos Then
                    ' The entry is deleted before the record. If this call or the record deletion
                    ' throws, the catch logs the error and the row stays in the grid.
                    Execute("up_cb_Asientos_Delete", "@IdAsiento", asiento.iIdAsiento, "@IdIdentidad", GLOBAL_IdIdentidad)
                End If

                'Comienza la eliminación del registro
                Execute(ProcDelete, NombreId, drActual.Item(NombreIdRegistro), "@IdIdentidad", GLOBAL_IdIdentidad)

                ' The database delete has already run, so AcceptChanges drops the row locally
                ' instead of leaving it pending as a deletion.
                drActual.Delete()
                myDataTable.AcceptChanges()

                'Actualiza el cuentaregistros y comprueba el error que se ha producido.
                ActualizaContador()
                Cursor = Cursors.Default
            End If
        Catch ex As Exception
            ' Restores the cursor, which may have been left as WaitCursor when the failure
            ' happened partway through deletion.
            Cursor = Cursors.Default
            Log(ex, Me, True, "No se ha podido borrar el registro.")
        End Try
    End Sub

    Private Sub VerMovimientosTesoreria(sender As Object, e As EventArgs)
        Dim drActual As DataTable
        Dim frm As New CuentasTesoreriaMovimientosForm

        Try
            'Datos generales
            drActual = CogeDataTableRegistrosSeleccionados(uxgrd)

            'Comprobación: Si no hay ningún registro seleccionado...
            If drActual Is Nothing Then
                MsgBox("Seleccione una línea de detalle.", MsgBoxStyle.Information, "Atención")
            Else
                'Abre el formulario
                frm.IdSociedad = uxfltSociedad.Valor
                frm.IdTipoPropietarioMovimiento = IdTipoTransaccionTesoreria
                frm.NombresPropietarioMovimiento = CogeCadenaValores(drActual, uxColumnDescripcion.DataPropertyName, ","c)
                frm.CadenaIdsPropietarioMovimiento = CogeCadenaValores(drActual, uxColumnIdTesoreriaLiquidacion.DataPropertyName, ","c)
                frm.MdiParent = Me.MdiParent
                frm.Show()
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Public Overrides Function CogeFormularioAccion(tipoAccion As Comun.ControlUX.TipoAccionEstandarFormulario) As Comun.ControlUX.GalvaraFormModi20

        ' A new edit form is built for every action type, and tipoAccion is ignored. The company
        ' comes from the current filter value, while the treasury comes from the property and not
        ' the filter.
        Dim Modif As New CuentasTesoreriaLiquidacionesModiForm
        Modif.IdSociedad = uxfltSociedad.Valor
        Modif.IdTesoreria = IdTesoreria
        Modif.MdiParent = Me.MdiParent

        Return Modif
    End Function

    ''' <summary>
    ''' No extra filter parameters are added, so filtering relies entirely on the base form's
    ''' handling of the filter controls.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    Public Overrides Function CargarDatos(id As Object) As Object
        ' Returns Nothing, and DespuesCargarDatos below does nothing, so this form loads no single
        ' record of its own.
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub


    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Left empty, so deletion is handled entirely by Eliminar above.
    ''' </summary>
    Public Overrides Sub EliminarPersonalizado(id As System.Int32)

    End Sub

    Private Sub uxfltSociedad_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles uxfltSociedad.SelectedValueChanged
        Try
            ' Each company change resets the treasury list's @IdSociedad parameter and reloads it,
            ' so only treasuries of that company can be chosen.
            uxfltTesoreria.ParametrosSelect.Parametros("@IdSociedad").Value = CInt(uxfltSociedad.Valor)
            uxfltTesoreria.CargaDatosAhora()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub VerAsiento(ByVal sender As Object, ByVal e As EventArgs)
        Dim MiembroId As String = String.Empty
        Dim CadenaIdsPropietario As String = String.Empty

        Try
            'Generamos las cadena de Ids de Propietario
            MiembroId = CreaListaEnteros(uxgrd, NombreIdRegistro, ",", True)
            CadenaIdsPropietario = ContabilidadCrearCadenaAsientos(IdTipoPropietarioContabilidad, MiembroId)

            ContabilidadVerAsientos(CadenaIdsPropietario, True)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub GenerarAsiento(ByVal sender As Object, ByVal e As EventArgs)
        Dim MiembroId As String

        Try
            MiembroId = CreaListaEnteros(uxgrd, NombreIdRegistro, ",", True)

            ' Once entries are generated or updated, the same id list is sent to ProcSelect as
            ' @CadenaIdsLiquidacionesTesoreria so those rows show their new entry data.
            ContabilidadGenerarModificarAsientos(Me, IdTipoPropietarioContabilidad, MiembroId, True, True)

            'Actualizamos la información del grid
            ActualizaGridVariosRegistros(uxgrd, ProcSelect, NombreIdRegistro, "@CadenaIdsLiquidacionesTesoreria", MiembroId)
        Catch ex As Exception
            ' Resets the cursor in case the generation step left it busy when it failed.
            Me.Cursor = Cursors.Default
            Log(ex, Me)
        End Try
    End Sub

    Private Sub EliminarAsiento(ByVal sender As Object, ByVal e As EventArgs)
        Dim MiembroId As String

        Try
            ' Entries are deleted using the grid's IdAsiento column. The id list is built
            ' afterwards, only to reload those rows so their entry columns reflect the deletion.
            ContabilidadEliminarAsientos(uxgrd, "IdAsiento", True)

            'Actualizamos la información del grid
            MiembroId = CreaListaEnteros(uxgrd, NombreIdRegistro, ",", True)
            ActualizaGridVariosRegistros(uxgrd, ProcSelect, NombreIdRegistro, "@CadenaIdsLiquidacionesTesoreria", MiembroId)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
End Class
