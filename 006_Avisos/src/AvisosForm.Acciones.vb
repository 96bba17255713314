' Lists notices in a search grid and wires each toolbar button to an action on the selected
' notice: view, edit, delete, enable or disable, send, attachments, send log, send order and send
' origins. PreInicializacion sets bDesdeCodigo when a debugger is attached, and that flag then
' governs the rest of the form. It reveals hidden legend and id columns, lifts the read-only
' restriction for access type 13 and drops the access-type filter. PintarGrid turns each row's
' numeric codes into icons and colours. It runs after data loads, single-row refreshes, deletions
' and every sort, so the decoration stays in step with the rows shown.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX

Partial Public Class AvisosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

#Region " Propiedades "
    ''' <summary>
    ''' Owner-type id that ArchivosAdjuntos passes through reflection to the attachments form as
    ''' IdTipoPropietario.
    ''' </summary>
    Public Property IdTipoPropietarioArchivosAdjuntos() As Integer
        Get
            Return Me.iIdTipoPropietarioArchivosAdjuntos
        End Get
        Set(value As Integer)
            Me.iIdTipoPropietarioArchivosAdjuntos = value
        End Set
    End Property

    ''' <summary>
    ''' Save mode forwarded unchanged to the attachments form's ModoGuardado property in
    ''' ArchivosAdjuntos.
    ''' </summary>
    Public Property ModoGuardado() As Integer
        Get
            Return Me.iModoGuardado
        End Get
        Set(value As Integer)
            Me.iModoGuardado = value
        End Set
    End Property
#End Region

#Region " Eventos estándares "
    ''' <summary>
    ''' Runs before the other initialisation hooks, so bDesdeCodigo is already set when
    ''' PostInicializacion, CogeInformacionFiltros and the action handlers read it.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        Try
            ' When a debugger is attached, every read-only and visibility restriction guarded by
            ' Not bDesdeCodigo is skipped.
            If System.Diagnostics.Debugger.IsAttached Then bDesdeCodigo = True
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The base handlers are set first, and each button's Tag then receives the handler for this
    ''' form's action. Visual Basic identifiers are case-insensitive, so lower-case names such as
    ''' modificar and eliminar bind to the overrides below.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        Me.uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        Me.uxToolStripButtonVer.Tag = New EventHandler(AddressOf ver)
        Me.uxToolStripButtonModificar.Tag = New EventHandler(AddressOf modificar)
        Me.uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf eliminar)
        Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf salir)
        Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf filtrar)
        Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf buscar)
        Me.uxToolStripButtonEnviarAvisosSeleccionados.Tag = New EventHandler(AddressOf EnviarAvisosSeleccionados)
        Me.uxToolStripButtonActivarDesactivar.Tag = New EventHandler(AddressOf ActivarDesactivar)
        Me.uxToolStripButtonRegistroAvisos.Tag = New EventHandler(AddressOf RegistroAvisos)
        Me.uxToolStripButtonOrdenEnvio.Tag = New EventHandler(AddressOf OrdenEnvio)
        Me.uxToolStripButtonOrigenesEnvioAviso.Tag = New EventHandler(AddressOf OrigenesEnvioAviso)
        Me.uxToolStripButtonArchivosAdjuntos.Tag = New EventHandler(AddressOf ArchivosAdjuntos)
    End Sub

    ''' <summary>
    ''' Only under a debugger are the non-visible legend and the IdAviso column shown; otherwise
    ''' they keep their designer visibility.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Try
            If bDesdeCodigo Then
                Me.uxgbxLeyendaNoVisible.Visible = True
                Me.uxColumnIdAviso.Visible = True
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Edit is refused for notices of access type 13 and the viewer opens instead. The message
    ''' shown there calls them read-only.
    ''' </summary>
    Public Overrides Sub Modificar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim dRegistro As DataRow = CogeRegistroActual(Me.uxgrdAvisos)
            If dRegistro Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Atención")
                Exit Sub
            ElseIf Not bDesdeCodigo AndAlso CInt(dRegistro(Me.uxColumnIdTipoAccesoAviso.DataPropertyName)) = 13 Then
                MsgBox("El aviso seleccionado es de sólo lectura. Se abrirá el formulario en modo ""Ver"".", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Atención")
                ' Exit Sub stops the base Modificar from also running after the view form opens.
                MyBase.Ver(sender, e)
                Exit Sub
            End If
            MyBase.Modificar(sender, e)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a modal send dialog for the notices whose ids are gathered from the grid. Once the
    ''' dialog closes, those grid rows are reloaded.
    ''' </summary>
    Private Sub EnviarAvisosSeleccionados(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim dRegistros As DataRow = CogeRegistroActual(Me.uxgrdAvisos)
            ' The current row is checked only as a guard that something is selected; the ids
            ' themselves come from CreaListaEnteros.
            If dRegistros Is Nothing Then
                MsgBox("Seleccione al menos un registro.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Atención")
                Exit Sub
            End If
            Dim dtRegistros As DataTable = CogeDataTableRegistrosSeleccionados(Me.uxgrdAvisos)
            ' Cargamos un objeto de tipo Avisos.AvisosEnviarAvisosModiForm
            Dim oAvisosEnviarAvisosModiForm As New AvisosEnviarAvisosModiForm
            ' Builds a comma-separated list from the IdAviso column. The same string feeds the
            ' dialog and the later refresh, so both work on the same notices.
            Dim cadenaIdsAvisos As String = CreaListaEnteros(Me.uxgrdAvisos, Me.uxColumnIdAviso.DataPropertyName, ",")
            oAvisosEnviarAvisosModiForm.CadenaIdsAvisos = cadenaIdsAvisos

            ' ShowDialog blocks, so the refresh below runs only after the user closes the dialog.
            ' The explicit Dispose is needed because a form shown modally is not disposed on
            ' close.
            oAvisosEnviarAvisosModiForm.ShowDialog()
            oAvisosEnviarAvisosModiForm.Dispose()
            ' Re-runs ProcSelect with @CadenaIdsAvisos set to the id list, so only the affected
            ' rows are reloaded.
            ActualizaGridVariosRegistros(Me.uxgrdAvisos, Me.ProcSelect, Me.NombreIdRegistro, "@CadenaIdsAvisos", cadenaIdsAvisos)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' This override handles the whole deletion itself and does not call the base Eliminar.
    ''' </summary>
    Public Overrides Sub Eliminar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim dRegistro As DataRow = CogeRegistroActual(Me.uxgrdAvisos)
            If dRegistro Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Atención")
                Exit Sub
            End If

            If MsgBox("¿Confirma que desea eliminar el aviso seleccionado?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Pregunta") = MsgBoxResult.Yes Then
                ' The id is read from the NombreIdRegistro column. The same value is used to look
                ' up the attachments and to run ProcDelete.
                Dim IdTest As Integer = IsNullOrNothing(dRegistro(Me.NombreIdRegistro), 0)
                ' The attachments are deleted before the notice row. If reflection or an attachment
                ' deletion throws, the catch only logs it, and the notice row is neither deleted
                ' nor removed from the grid.

                'Eliminamos también los archivos adjuntos
                Dim ogenerico As Object = Nothing
                Dim otipoGenerico As Type = Nothing
                ' The file manager is created by reflection from a DLL under GLOBAL_Ruta, with no
                ' compile-time reference, so every member below is reached by name.
                InstanciarObjetoSinReferencia(ogenerico, otipoGenerico, GLOBAL_Ruta & "\RecursosGalvara.dll", "GestorArchivos2")
                Dim oParametrosBuscar2 As New Datos.GestorParametros
                oParametrosBuscar2.Add("@IdTipoPropietario", Recursos.GLOBAL_IdTipoPropietarioAvisos)
                oParametrosBuscar2.Add("@IdPropietario", IdTest)
                ' Attachments are looked up by owner type and owner id through a GestorParametros
                ' object, and come back as a DataTable with an IdArchivo column.
                Dim dtResultado As DataTable = DirectCast(otipoGenerico.InvokeMember("ObtenerArchivos", Reflection.BindingFlags.InvokeMethod, Nothing, ogenerico, New Object() {oParametrosBuscar2}), DataTable)
                For Each drArchivo As DataRow In dtResultado.Rows
                    ' Each attachment is deleted in turn by IdArchivo. If the method name is not
                    ' found, GetMethod returns Nothing, the call throws, and the catch stops the
                    ' deletion before the notice row.
                    otipoGenerico.GetMethod("EliminarArchivo").Invoke(ogenerico, New Object() {CInt(drArchivo("IdArchivo")), Nothing})
                Next

                ' The notice row is deleted only after every attachment deletion has returned.
                Execute(Me.ProcDelete, Me.NombreId, IdTest)

                ' The row is removed from the grid locally rather than reloaded. The grid is then
                ' repainted so that row styling matches again.
                EliminarRegistro(Me.uxgrdAvisos)
                ' Pintar grid
                PintarGrid()
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the active state of the current notice through
    ''' up_av_Avisos_Update_ActivarDesactivar, passing the user's identity. It then refreshes that
    ''' single row.
    ''' </summary>
    Private Sub ActivarDesactivar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim dRegistro As DataRow = CogeRegistroActual(Me.uxgrdAvisos)
            If dRegistro Is Nothing Then
                MsgBox("Seleccione al menos un registro.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Atención")
                Exit Sub
            End If

            ' The prompt verb comes from the Activo cell. Example: Activo = 1 gives "desactivar",
            ' while 0 or any other value gives "activar".
            Dim accion As String = IIf(CInt(dRegistro(Me.uxColumnActivo.DataPropertyName)) = 1, "desactivar", "activar")
            If MsgBox("¿Confirma que desea " & accion & " el aviso seleccionado?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Pregunta") = MsgBoxResult.Yes Then
                ' Only the notice id and identity are sent, so the stored procedure decides the
                ' new state. The displayed verb depends on the grid value read before the call.
                Recursos.Comun.Datos.Execute("up_av_Avisos_Update_ActivarDesactivar", _
                                       "@IdAviso", dRegistro(Me.uxColumnIdAviso.DataPropertyName), _
                                       "@IdIdentidad", Recursos.GLOBAL_IdIdentidad)
                ' Calls the ActualizaGrid override, which reloads the row and repaints the grid.
                ActualizaGrid(CInt(dRegistro(Me.uxColumnIdAviso.DataPropertyName)))
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the send-log form as a non-modal MDI child.
    ''' </summary>
    Private Sub RegistroAvisos(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As AvisosRegistroForm = New AvisosRegistroForm
        Try
            Dim dRegistro As DataRow = CogeRegistroActual(Me.uxgrdAvisos)
            ' With no selection the form still opens, with IdAviso left at whatever the form sets
            ' itself.
            If dRegistro IsNot Nothing Then
                f.IdAviso = CInt(dRegistro(Me.NombreIdRegistro))
            End If
            f.MdiParent = Me.MdiParent
            f.Show()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Needs no selection; it opens the send-order form as a non-modal MDI child.
    ''' </summary>
    Private Sub OrdenEnvio(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim f As AvisosOrdenEnvioModiForm = New AvisosOrdenEnvioModiForm
        Try
            f.MdiParent = Me.MdiParent
            f.Show()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub


    ''' <summary>
    ''' Requires a selected notice, whose id is passed to the origins form before it is shown.
    ''' </summary>
    Private Sub OrigenesEnvioAviso(sender As Object, e As EventArgs)
        Dim f As New AvisosOrigenesEnvioAvisosForm
        Try
            Dim dRegistro As DataRow = CogeRegistroActual(Me.uxgrdAvisos)
            If dRegistro Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Atención")
                Exit Sub
            End If
            f.IdAviso = CInt(dRegistro(Me.NombreIdRegistro))

            f.MdiParent = Me.MdiParent
            f.Show()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a generic attachments form loaded by reflection from General.dll, bound to the
    ''' selected notice as its owner.
    ''' </summary>
    Private Sub ArchivosAdjuntos(ByVal sender As Object, ByVal e As EventArgs)
        Dim oGenerico As Object = Nothing
        Dim otipoGenerico As Type = Nothing
        Try
            Dim dRegistro As DataRow = CogeRegistroActual(Me.uxgrdAvisos)
            If dRegistro Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Atención")
                Exit Sub
            End If

            'Debemos cargar un formulario genérico asignando un ID de propietario y otros propiedades del formulario
            InstanciarObjetoSinReferencia(oGenerico, otipoGenerico, GLOBAL_Ruta & "\General.dll", "ArchivosForm")

            ' Properties are set by name. If a property name does not exist, GetProperty returns
            ' Nothing, the SetValue call throws, and the catch logs it without opening the form.
            otipoGenerico.GetProperty("IdTipoPropietario").SetValue(oGenerico, Me.iIdTipoPropietarioArchivosAdjuntos, Nothing)
            otipoGenerico.GetProperty("IdPropietario").SetValue(oGenerico, CInt(dRegistro(Me.NombreIdRegistro)), Nothing)
            otipoGenerico.GetProperty("NombrePropietario").SetValue(oGenerico, CStr(dRegistro(Me.uxColumnNombre.DataPropertyName)), Nothing)
            otipoGenerico.GetProperty("ModoGuardado").SetValue(oGenerico, Me.iModoGuardado, Nothing)
            otipoGenerico.GetProperty("AsignarPropietariosVisible").SetValue(oGenerico, False, Nothing)
            otipoGenerico.GetProperty("MostrarNoAsignados").SetValue(oGenerico, False, Nothing)
            otipoGenerico.GetProperty("MdiParent").SetValue(oGenerico, GLOBAL_FormularioPrincipalInstancia, Nothing)
            otipoGenerico.GetProperty("CargarDatosAlIniciar").SetValue(oGenerico, True, Nothing)

            ' Si estamos desde NO visual studio, se comprueba que el aviso sea de sólo lectura para bloquear controles
            If Not bDesdeCodigo AndAlso CInt(dRegistro(Me.uxColumnIdTipoAccesoAviso.DataPropertyName)) = 13 Then
                ' For access type 13 outside the debugger, the message is shown first. The new,
                ' modify and delete buttons are then hidden, so the attachments open for viewing
                ' only.
                MsgBox("El aviso seleccionado es de sólo lectura. No pueden editarse los archivos adjuntos.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Atención")
                otipoGenerico.GetProperty("OcultarBotonNuevo").SetValue(oGenerico, True, Nothing)
                otipoGenerico.GetProperty("OcultarBotonModificar").SetValue(oGenerico, True, Nothing)
                otipoGenerico.GetProperty("OcultarBotonEliminar").SetValue(oGenerico, True, Nothing)
            End If

            ' The form is shown non-modally. All configuration, including the button hiding, must
            ' be done before this call.
            DirectCast(oGenerico, GalvaraForm).Show()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' After the base reloads the row, the grid is repainted so its icons and colours match the new
    ''' values.
    ''' </summary>
    Public Overrides Sub ActualizaGrid(ByRef id As Integer)
        MyBase.ActualizaGrid(id)
        PintarGrid()
    End Sub

    ''' <summary>
    ''' Every action type gets a fresh AvisosModiForm; tipoAccion does not change the form chosen.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        Dim f As New AvisosModiForm
        Return f
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
        Try
            If Not bDesdeCodigo Then
                ' The list is passed as one comma-separated string parameter.
                parametros.Add("@CadenaIdsTipoAccesoAviso", "11,13")
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Returns Nothing without loading anything.
    ''' </summary>
    Public Overrides Function CargarDatos(id As Object) As Object
        Return Nothing
    End Function

    ''' <summary>
    ''' Decoration is applied only after the base has filled the grid.
    ''' </summary>
    Public Overrides Sub DespuesCargarDatos()
        Try
            PintarGrid()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Approves deletion in every case.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(id As Integer)
    End Sub
#End Region

#Region " Eventos "
    ''' <summary>
    ''' After the base filter runs, the legend's visibility is set against the filtered grid.
    ''' </summary>
    Public Overrides Sub Filtrar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            MyBase.Filtrar(sender, e)
            VisibilidadLeyenda(Me.uxgbxLeyenda, Me.uxgrdAvisos)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Maps the numeric codes in hidden columns to icons and colours in each row. A code with no
    ''' matching Case leaves that cell as it was. A null or non-numeric code makes CInt throw, and
    ''' the catch stops painting the remaining rows.
    ''' </summary>
    Private Sub PintarGrid()
        Try
            ' Each row is painted afresh from its own cell values, so the method can be re-run
            ' after any reload or sort.
            For Each dr As DataGridViewRow In Me.uxgrdAvisos.Rows
                ' Pintado de icono del tipo de envío
                Select Case CInt(dr.Cells(Me.uxColumnIdTipoEnvio.Index).Value)
                    ' Send type 4 selects the image of uxlblAvisoPorMailImagen, 6 that of
                    ' uxlblAvisoPorSmsImagen and 5 that of uxlblAvisoPorFaxImagen. The images come
                    ' from labels on the form, not from resources.
                    Case 4
                        CType(dr.Cells(Me.uxColumnTipoEnvioImagen.Index), DataGridViewImageCell).Value = Me.uxlblAvisoPorMailImagen.Image
                    Case 6
                        CType(dr.Cells(Me.uxColumnTipoEnvioImagen.Index), DataGridViewImageCell).Value = Me.uxlblAvisoPorSmsImagen.Image
                    Case 5
                        CType(dr.Cells(Me.uxColumnTipoEnvioImagen.Index), DataGridViewImageCell).Value = Me.uxlblAvisoPorFaxImagen.Image
                End Select

                ' Pintado de icono del estado del aviso
                Select Case CInt(dr.Cells(Me.uxColumnActivo.Index).Value)
                    ' Activo 0 or 1 selects the inactive or active icon; this is the same column
                    ' ActivarDesactivar reads.
                    Case 0
                        CType(dr.Cells(Me.uxColumnActivoImagen.Index), DataGridViewImageCell).Value = Me.uxlblAvisoDesactivadoImagen.Image
                    Case 1
                        CType(dr.Cells(Me.uxColumnActivoImagen.Index), DataGridViewImageCell).Value = Me.uxlblAvisoActivoImagen.Image
                End Select

                ' Pintado de icono de la existencia de archivos adjuntos
                Select Case CInt(dr.Cells(Me.uxColumnTieneArchivosAdjuntos.Index).Value)
                    Case 0
                        CType(dr.Cells(Me.uxColumnTieneArchivosAdjuntosImagen.Index), DataGridViewImageCell).Value = Me.uxlblAvisoSinAdjuntosImagen.Image
                    Case 1
                        CType(dr.Cells(Me.uxColumnTieneArchivosAdjuntosImagen.Index), DataGridViewImageCell).Value = Me.uxlblAvisoConAdjuntosImagen.Image
                End Select

                ' Pintado del tipo de ejecución
                Select Case CInt(dr.Cells(Me.uxColumnIdTipoEjecucion.Index).Value)
                    ' Execution type 1 or 2 colours only the background of the Programacion cell,
                    ' because the start and end column index passed are the same.
                    Case 1
                        PintarFilaGrid(dr, Me.uxColumnProgramacion.Index, Me.uxColumnProgramacion.Index, Me.uxlblEjecucionPeriodicaColor.BackColor, TipoColor.Fondo)
                    Case 2
                        PintarFilaGrid(dr, Me.uxColumnProgramacion.Index, Me.uxColumnProgramacion.Index, Me.uxlblEjecucionPorEventoColor.BackColor, TipoColor.Fondo)
                End Select

                ' Pintado del estado de bloqueado... Lo realizamos por info de dataset
                Select Case CInt(dr.Cells(Me.uxColumnIdTipoAccesoAviso.Index).Value)
                    ' Access type 12 colours the text of the whole row with the foreground colour
                    ' and font style of uxlblNoVisibleColor, and shows the unlocked icon.
                    Case 12
                        ' Pintado de registro según su tipo de acceso (no visible)
                        PintarFilaGrid(dr, Me.uxlblNoVisibleColor.ForeColor, TipoColor.TextoLetra, Me.uxlblNoVisibleColor.Font.Style)
                        CType(dr.Cells(Me.uxColumnIdTipoAccesoAvisoImagen.Index), DataGridViewImageCell).Value = Me.uxlblAvisoNoBloqueadoImagen.Image
                    Case 13
                        CType(dr.Cells(Me.uxColumnIdTipoAccesoAvisoImagen.Index), DataGridViewImageCell).Value = Me.uxlblAvisoBloqueadoImagen.Image
                    ' Any other access type resets the row's text to the grid's default colour and
                    ' style. This matters because repainting happens in place, so a row that
                    ' earlier held access type 12 would otherwise keep its special styling.
                    Case Else
                        ' El Else se agrega para dejar un estilo coherente... ya que si se pinto en negrita y cursiva... pinta lo que había por defecto.
                        PintarFilaGrid(dr, Me.uxgrdAvisos.DefaultCellStyle.ForeColor, TipoColor.TextoLetra, Me.uxgrdAvisos.DefaultCellStyle.Font.Style)
                        CType(dr.Cells(Me.uxColumnIdTipoAccesoAvisoImagen.Index), DataGridViewImageCell).Value = Me.uxlblAvisoNoBloqueadoImagen.Image
                End Select
            Next
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Painting is reapplied after every sort, so icons and colours stay matched to the codes of
    ''' the rows as now ordered.
    ''' </summary>
    Private Sub uxgrdAvisos_Sorted(sender As Object, e As EventArgs) Handles uxgrdAvisos.Sorted
        Try
            PintarGrid()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
#End Region

End Class
