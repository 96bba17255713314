' Lists treasury transfers between accounts, filtered by company, year and origin and destination
' treasury, with toolbar actions for records and their accounting entries. When the caller sets a
' company or treasury id, PostInicializacion presets and locks those filters, and a treasury id
' also triggers an immediate search. Deletion checks record locks, usage and the accounting-period
' permission, and removes an automatically generated entry before the transfer itself. Generating
' or removing entries works on a comma-separated list of ids taken from the grid, after which only
' those rows are reloaded through the select procedure.
#Region "Option"
Option Explicit On
Option Strict On
#End Region

Public Class CuentasTesoreriaTraspasosForm

#Region "Declaraciones"
    ''' <summary>
    ''' Backing fields for the caller-supplied ids; zero means not set, since PostInicializacion
    ''' only applies values greater than zero.
    ''' </summary>
    Private _IdSociedad As Integer
    Private _IdTesoreria As Integer
    Public Property IdSociedad() As Integer
        Get
            Return _IdSociedad
        End Get
        Set(ByVal value As Integer)
            _IdSociedad = value
        End Set
    End Property

    Public Property IdTesoreria() As Integer
        Get
            Return _IdTesoreria
        End Get
        Set(ByVal value As Integer)
            _IdTesoreria = value
        End Set
    End Property

    ''' <summary>
    ''' Owner type passed to every accounting helper here, so entries are looked up by this type
    ''' together with the transfer id; defaults to 14.
    ''' </summary>
    Public Property TipoPropietarioContabilidad As Integer = 14
#End Region

#Region "Métodos Generados"

    Public Overrides Sub PostInicializacion()
        Try
            ' The year filter starts at the current year.
            uxfltAno.Valor = Date.Today.Year

            ' Locking the company filter keeps the user from switching to another company's data.
            If IdSociedad > 0 Then
                uxfltSociedad.Valor = IdSociedad
                uxfltSociedad.Enabled = False
            End If

            ' Checking the origin filter activates it, so the preset treasury restricts the
            ' search.
            If IdTesoreria > 0 Then
                uxfltTesoreriaOrigen.Checked = True
                uxfltTesoreriaOrigen.Valor = IdTesoreria
                uxfltTesoreriaOrigen.Enabled = False

                ' Runs the search at once so a form opened for a specific treasury appears already
                ' populated.
                Buscar(Nothing, Nothing)
            End If
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The base call runs first, so any Tag it assigns to these buttons is replaced by the handlers
    ''' set here.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        uxToolStripButtonNuevo.Tag = New System.EventHandler(AddressOf Me.Nuevo)
        uxToolStripButtonVer.Tag = New System.EventHandler(AddressOf Me.Ver)
        uxToolStripButtonModificar.Tag = New System.EventHandler(AddressOf Me.Modificar)
        uxToolStripButtonEliminar.Tag = New System.EventHandler(AddressOf Me.Eliminar)
        uxToolStripButtonSalir.Tag = New System.EventHandler(AddressOf Me.Salir)
        uxToolStripButtonFiltrar.Tag = New System.EventHandler(AddressOf Me.Filtrar)
        uxToolStripButtonBuscar.Tag = New System.EventHandler(AddressOf Me.Buscar)
        uxToolStripButtonVerAsiento.Tag = New System.EventHandler(AddressOf Me.VerAsiento)
        uxToolStripButtonGenerarAsiento.Tag = New System.EventHandler(AddressOf Me.GenerarAsiento)
        uxToolStripButtonEliminarAsiento.Tag = New System.EventHandler(AddressOf Me.EliminarAsiento)
    End Sub

    Public Overrides Sub Eliminar(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim oParametros As New Comun.Datos.GestorParametros
        Dim registro As DataRow
        Dim sSql As String
        Dim sMensajeConfirmacion As String
        Dim PermisoModificarRegistro As New ContabilidadPermitirModificacionRegistroResultado
        Dim oAsiento As New ContabilidadAsiento

        Try
            ' Abandons the deletion when lock checking is enabled and the record is blocked.
            If bComprobarBloqueoRegistros AndAlso ComprobarBloqueo(TipoAccionEstandarFormulario.Eliminar) Then Exit Sub

            registro = CogeRegistroActual(uxgrd)
            If registro Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            End If

            ' Refuses deletion while the selected record is being viewed elsewhere.
            If AvisoEnUso("No se puede eliminar el registro seleccionado porque se está visualizando.", registro) Then Exit Sub

            ' Checks the accounting period by company and by the year and date of the transfer. A
            ' null Fecha falls back to 01/01/1900, so the check uses year 1900; that string reads
            ' the same in day-first or month-first order.
            PermisoModificarRegistro = ContabilidadPermitirModificacionRegistro(CType(registro.Item("IdSociedad"), Integer), CDate(Datos.IsNullOrNothing(registro.Item("Fecha"), "01/01/1900")).Year, _
                                                                                            ContabilidadPermitirModificacionRegistroTipoAccion.Eliminar, _
                                                                                            0, 0, TipoPropietarioContabilidad, CType(registro.Item("IdTransaccionTraslado"), Integer), _
                                                                                            CDate(Datos.IsNullOrNothing(registro.Item("Fecha"), "01/01/1900")), Date.MinValue)

            If PermisoModificarRegistro.bPermitirModificacion = False Then
                MsgBox(PermisoModificarRegistro.sCausa,
                            MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            End If

            'Recuperamos el asiento contable del traspaso
            oAsiento = ContabilidadCargarAsiento(TipoPropietarioContabilidad, CType(registro.Item("IdTransaccionTraslado"), Integer))

            ' Only an entry created in automatic-generation mode is deleted along with the
            ' transfer; in other modes the entry is left alone and the plain confirmation is
            ' shown.
            If oAsiento.iIdAsiento > 0 And oAsiento.iContabilidadModoTrabajo = ContabilidadModoTrabajo.GeneracionAutomaticaAsientos Then
                sMensajeConfirmacion = "El registro seleccionado tiene un asiento relacionado. Al eliminarlo se eliminará también el asiento. ¿Confirma la eliminación del registro?"
            Else
                sMensajeConfirmacion = "¿Confirma la eliminación del registro?"
            End If

            If MsgBox(sMensajeConfirmacion, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Confirmación") = MsgBoxResult.Yes Then
                If ComprobacionEliminar() Then
                    Cursor = Cursors.WaitCursor

                    'Eliminamos el asiento relacionado con el traspaso, si existe
                    If oAsiento.iIdAsiento > 0 And oAsiento.iContabilidadModoTrabajo = ContabilidadModoTrabajo.GeneracionAutomaticaAsientos Then
                        ' The same condition as the message is used, so the entry is deleted only
                        ' when the user was warned about it, and it goes before the transfer
                        ' record.
                        Comun.Datos.Execute("up_cb_Asientos_Delete", _
                                            "@IdAsiento", oAsiento.iIdAsiento, "@IdIdentidad", GLOBAL_IdIdentidad)
                    End If

                    Datos.Execute(ProcDelete, NombreId, registro.Item(NombreIdRegistro), _
                                     "@IdIdentidad", GLOBAL_IdIdentidad)

                    ' AcceptChanges after Delete removes the row from myDataTable entirely instead
                    ' of leaving it as a pending deletion, and the counter then reflects the new
                    ' row count.
                    registro.Delete()
                    myDataTable.AcceptChanges()
                    ActualizaContador()

                    Cursor = Cursors.Default
                End If
            End If
        Catch ex As Exception
            ' Restores the cursor, which may have been set to wait before the failure.
            Cursor = Cursors.Default
            Call ControlErrores.Log(ex, Me, True, "No se ha podido borrar el registro.")
        End Try
    End Sub

    ''' <summary>
    ''' The same edit dialog is returned for every action type, carrying over the company and
    ''' treasury ids so it opens in the same context.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        Dim dlg As New CuentasTesoreriaTraspasosModiForm
        dlg.IdSociedad = Me.IdSociedad
        dlg.IdTesoreria = Me.IdTesoreria
        Return dlg
    End Function
#End Region

    Private Sub uxfltSociedad_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltSociedad.SelectedValueChanged
        Try
            Me.uxfltTesoreriaOrigen.ParametrosSelect.Parametros.Item("@IdSociedad").Value = CType(Me.uxfltSociedad.Valor, Integer)
            Me.uxfltTesoreriaOrigen.CargaDatosAhora()

            Me.uxfltTesoreriaDestino.ParametrosSelect.Parametros.Item("@IdSociedad").Value = CType(Me.uxfltSociedad.Valor, Integer)
            Me.uxfltTesoreriaDestino.CargaDatosAhora()
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub VerAsiento(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim sLista As String = String.Empty
        Dim sCadenaAsientos As String = String.Empty

        Try
            ' Turns the grid's transfer ids into the entry string that the viewer expects.
            sLista = CreaListaEnteros(uxgrd, NombreIdRegistro, ",", True)
            sCadenaAsientos = ContabilidadCrearCadenaAsientos(TipoPropietarioContabilidad, sLista)
            ContabilidadVerAsientos(sCadenaAsientos, True)

        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub GenerarAsiento(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim sLista As String
        Try
            sLista = CreaListaEnteros(uxgrd, NombreIdRegistro, ",", True)

            ' Generates or updates entries for the listed transfers, then reloads just those rows
            ' so their entry data shows the result.
            ContabilidadGenerarModificarAsientos(Me, TipoPropietarioContabilidad, sLista, True, True)

            ActualizaGridVariosRegistros(uxgrd, ProcSelect, NombreIdRegistro, "@CadenaIdsTraspasos", sLista)

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Call ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub EliminarAsiento(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim sLista As String
        Try
            ' Entries are removed using the grid's IdAsiento column, and then the affected
            ' transfer rows are reloaded so they no longer show the deleted entries.
            ContabilidadEliminarAsientos(uxgrd, "IdAsiento", True)
            sLista = CreaListaEnteros(uxgrd, NombreIdRegistro, ",", True)

            ActualizaGridVariosRegistros(uxgrd, ProcSelect, NombreIdRegistro, "@CadenaIdsTraspasos", sLista)

        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try
    End Sub

End Class
