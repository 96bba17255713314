' Contacts search form: it shapes the filters and toolbar from a configuration row and from the
' owner ids it was opened with, relays the base form's asynchronous search events, and colours and
' hides grouped grid rows by their level. PreInicializacion fills the archive and specific-field
' ids and decides whether grouping is on. PostInicializacion locks the owner filters to the ids it
' received and may start a search. The type-change handlers configure each owner filter and keep a
' form name in sFormulario_Asociado, sFormulario_Subasociado or sFormulario_Realizador, which the
' ClickBoton handlers later open. Eliminar deletes a contact after checking locks, then raises the
' configured notices and drops the row locally.
Imports System.Drawing.Printing
Imports Recursos
Imports Recursos.Comun
Imports RecursosGalvara
Imports Recursos.Comun.ControlUX

Partial Public Class ContactosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

#Region "Propiedades"

#End Region

#Region "EstablecerManejadoresAcciones"

    ''' <summary>
    ''' Each configured id is taken from the configuration row only while it is still 0, so a value
    ''' the caller set beforehand wins; for example, a caller-set IdTipoPropietarioArchivo of 5 is
    ''' kept, while 0 becomes the column value, or 0 again when that column is null.
    ''' </summary>
    Public Overrides Sub PreInicializacion()

        Try

            ' Elimina los botones que se usan para asigna propietarios, tipos de contactos y clasificaciones
            Recursos.Comun.ControlUX.EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonAsignarPropietario)
            Recursos.Comun.ControlUX.EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonContactosClasificacion)
            Recursos.Comun.ControlUX.EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonContactosTipos)
            Recursos.Comun.ControlUX.EliminaBarra(uxToolStripOtros)


            ' Asignación de propiedades a partir de configuraciones del sistema - Inicio 
            Try
                ' The configuration read has its own Try, so a failing read leaves the ids as they
                ' were and the rest of the setup still runs.
                Dim objRegistro As DataRow = Comun.Datos.SelectRegistro("up_Contactos_Configuracion_Select")

                If objRegistro IsNot Nothing Then

                    IdTipoPropietarioArchivo = If(IdTipoPropietarioArchivo = 0, CInt(Recursos.Comun.Datos.IsNull(objRegistro("Archivos_IdTipoPropietario"), 0)), IdTipoPropietarioArchivo)
                    IdCampoEspecificoTipoPropietarioArchivosTipos = If(IdCampoEspecificoTipoPropietarioArchivosTipos = 0, CInt(Recursos.Comun.Datos.IsNull(objRegistro("CamposEspecificos_IdTipoPropietario_Archivos"), 0)), IdCampoEspecificoTipoPropietarioArchivosTipos)
                    IdCampoEspecificoTipoPropietario_Contactos = If(IdCampoEspecificoTipoPropietario_Contactos = 0, CInt(Recursos.Comun.Datos.IsNull(objRegistro("CamposEspecificos_IdTipoPropietario_Contactos"), 0)), IdCampoEspecificoTipoPropietario_Contactos)
                    IdCampoEspecificoTipoPropietario_TipoContacto = If(IdCampoEspecificoTipoPropietario_TipoContacto = 0, CInt(Recursos.Comun.Datos.IsNull(objRegistro("CamposEspecificos_IdTipoPropietario_TipoContacto"), 0)), IdCampoEspecificoTipoPropietario_TipoContacto)

                End If

            Catch ex As Exception

            End Try
            ' Asignación de propiedades a partir de configuraciones del sistema - Final


            If IdCampoEspecificoTipoPropietarioArchivosTipos > 0 Then
                ' Only positive ids are handed to InformacionArchivos, so a missing configuration
                ' leaves the archive component with its own defaults.
                InformacionArchivos.IdCampoEspecificoTipoPropietarioArchivosTipos = IdCampoEspecificoTipoPropietarioArchivosTipos
            End If

            ' The archive module is switched on only when an archive owner type is known.
            If IdTipoPropietarioArchivo > 0 Then
                InformacionArchivos.IdTipoPropietario = IdTipoPropietarioArchivo
                InformacionArchivos.ModuloArchivosActivo = True
            End If

            ' Embedded or pending mode turns grouping off; CogeInformacionFiltros then sends
            ' @NivelMostrar = 0 with every search.
            If EsFormularioIncrustado Or Pendientes Then
                ConAgrupados = False
            End If

            ' Without grouping, the group box and number column are hidden and both grouping
            ' checks are cleared, which happens before PostInicializacion attaches OcultarLineas,
            ' so these changes raise no row hiding.
            If Not ConAgrupados Then
                uxGroupBoxAgrupados.Visible = False
                uxchkFecha.Checked = False
                uxchkPersona.Checked = False
                uxColumnNumero.Visible = False
            End If

            ' In pending mode the state filter is forced on with value 0 and locked, so the user
            ' cannot widen the search.
            If Pendientes Then
                uxfltEstado.Checked = True
                ControlUX.PonerValor(0, uxfltEstado.ComboBox)
                uxfltEstado.Enabled = False
            End If

            ' The base form's search thread reports through these handlers, which the form
            ' forwards as its own InicioBusqueda and FinBusqueda events.
            AddHandler myThreadConsulta.InicioBusqueda, AddressOf InicioBusquedaAsincrono

            AddHandler myThreadConsulta.FinBusqueda, AddressOf FinBusquedaAsincrono

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[PreInicializacion]")
        End Try

    End Sub

    ''' <summary>
    ''' Each toolbar button carries its action as an EventHandler in Tag; the base call runs first,
    ''' so any Tag it set on these buttons is replaced here, including on the buttons
    ''' PreInicializacion removed from their bar.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()

        MyBase.EstablecerManejadoresAcciones()
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
        uxToolStripButtonContactosClasificacion.Tag = New EventHandler(AddressOf ContactosClasificacion)
        uxToolStripButtonAsignarPropietario.Tag = New EventHandler(AddressOf AsignarPropietariosContacto)
        uxToolStripButtonContactosTipos.Tag = New EventHandler(AddressOf TiposDeContactos)

    End Sub

    ''' <summary>
    ''' Owner ids passed in fix the matching filters: each is checked and disabled, and the owner's
    ''' display text is looked up in the filter's loaded table.
    ''' </summary>
    Public Overrides Sub PostInicializacion()

        Try

            ' Asignar parámetros de filtros
            If IdTipoPropietario_Asociado > 0 Then
                ' The sub-associated owner is applied only inside this block, so it takes effect
                ' only when an associated owner type was also given.
                uxfltTipoPropietario_Asociado.Enabled = False
                uxfltTipoPropietario_Asociado.Checked = True
                ControlUX.PonerValor(IdTipoPropietario_Asociado, uxfltTipoPropietario_Asociado.ComboBox)

                If IdPropietario_Asociado > 0 Then
                    uxfltPropietario_Asociado.Enabled = False
                    uxfltPropietario_Asociado.Checked = True

                    ' The display text is looked up only when the filter already has a table;
                    ' Valor is set either way, so the filter still carries the id even without a
                    ' visible name.
                    If uxfltPropietario_Asociado.DataTable IsNot Nothing Then
                        Dim obtenerValor = Recursos.Comun.Datos.CompruebaValorRegistro(uxfltPropietario_Asociado.DataTable, uxfltPropietario_Asociado.MiembroValor, IdPropietario_Asociado)

                        If obtenerValor IsNot Nothing Then
                            uxfltPropietario_Asociado.TextoTextBox = obtenerValor.Item(uxfltPropietario_Asociado.MiembroMostrar)
                        End If
                    End If

                    uxfltPropietario_Asociado.Valor = IdPropietario_Asociado

                End If

                If IdPropietario_Subasociado > 0 Then
                    uxfltPropietario_Subasociado.Enabled = False
                    uxfltPropietario_Subasociado.Checked = True

                    If uxfltPropietario_Subasociado.DataTable IsNot Nothing Then
                        Dim obtenerValor = Recursos.Comun.Datos.CompruebaValorRegistro(uxfltPropietario_Subasociado.DataTable, uxfltPropietario_Subasociado.MiembroValor, IdPropietario_Subasociado)

                        If obtenerValor IsNot Nothing Then
                            uxfltPropietario_Subasociado.TextoTextBox = obtenerValor.Item(uxfltPropietario_Subasociado.MiembroMostrar)
                        End If
                    End If

                    uxfltPropietario_Subasociado.Valor = IdPropietario_Subasociado

                End If

            End If

            ' Unlike the associated owner, the performer owner filter is checked but left enabled,
            ' so the user can change it.
            If IdTipoPropietario_Realizador > 0 Then
                uxfltTipoPropietario_Realizador.Enabled = False
                uxfltTipoPropietario_Realizador.Checked = True
                ControlUX.PonerValor(IdTipoPropietario_Realizador, uxfltTipoPropietario_Realizador.ComboBox)

                If IdPropietario_Realizador > 0 Then
                    uxfltPropietario_Realizador.Checked = True

                    If uxfltPropietario_Realizador.DataTable IsNot Nothing Then
                        Dim obtenerValor = Recursos.Comun.Datos.CompruebaValorRegistro(uxfltPropietario_Realizador.DataTable, uxfltPropietario_Realizador.MiembroValor, IdPropietario_Realizador)

                        If obtenerValor IsNot Nothing Then
                            uxfltPropietario_Realizador.TextoTextBox = obtenerValor.Item(uxfltPropietario_Realizador.MiembroMostrar)
                        End If
                    End If

                    uxfltPropietario_Realizador.Valor = IdPropietario_Realizador

                End If

            End If

            ' Embedded mode shows the filters, hides the detail panel and bottom strip, and
            ' stretches the grid to the panel; for example, a 400-pixel panel with the grid top at
            ' 30 gives a height of 400 - 30 - 2 = 368.
            If EsFormularioIncrustado Then
                myGroupBoxFiltros.Visible = True
                Recursos.Comun.ControlUX.VisibilidadFiltros(myGroupBoxFiltros, myDataGridView, Nothing)
                uxpnlDetalles.Visible = False
                uxToolStripContainer.BottomToolStripPanelVisible = False
                uxgrd.Height = uxToolStripContainer.ContentPanel.Height - uxgrd.Top - 2
            End If

            ' A search starts at once when either owner id is set; for example, 12 + 0 = 12 > 0
            ' searches. A sub-associated id alone does not trigger one.
            If IdPropietario_Asociado + IdPropietario_Realizador > 0 Then
                Buscar(Nothing, Nothing)
            End If

            ' The visibility handlers are attached only after the initial values above are in
            ' place, so setting those values does not run OcultarLineas.
            AddHandler uxchkDetalle.CheckedChanged, AddressOf OcultarLineas
            AddHandler uxchkFecha.CheckedChanged, AddressOf OcultarLineas
            AddHandler uxchkPersona.CheckedChanged, AddressOf OcultarLineas

            ' Owner filters fetch their rows only when they ask for them, through CargaDatos.
            AddHandler uxfltPropietario_Asociado.DatosNecesitados, AddressOf PropietarioAsociado_DatosNecesitados
            AddHandler uxfltPropietario_Subasociado.DatosNecesitados, AddressOf PropietarioSubAsociado_DatosNecesitados
            AddHandler uxfltPropietario_Realizador.DatosNecesitados, AddressOf PropietarioRealizador_DatosNecesitados

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[PostInicializacion]")
        End Try

    End Sub

#End Region

#Region "Subrutinas y funciones generales"

    ''' <summary>
    ''' Opens the owner assignment form for the selected contact; rows whose level column is above 0
    ''' are refused, so only level-0 rows can receive assignments.
    ''' </summary>
    Private Sub AsignarPropietariosContacto(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim objFormulario As New ContactosAsignarModiForm
        Dim objRegistro As DataRow

        Try

            objRegistro = ControlUX.CogeRegistroActual(uxgrd)
            ' OrElse stops at a missing row, so the level cast never runs on Nothing.
            If objRegistro Is Nothing OrElse CType(objRegistro(uxColumnNivel.DataPropertyName), Integer) > 0 Then
                MsgBox("Seleccione un registro válido.", MsgBoxStyle.Information, "Asignar registros.")
                Exit Sub
            End If

            objFormulario.Id = objRegistro(NombreIdRegistro)
            objFormulario.Text = "Asignar registros" & " " & "al contacto: '" & objRegistro("DescripcionContacto").ToString & "'"

            ' A disabled type filter means PostInicializacion fixed it, so the assignment form
            ' starts with the same type.
            If uxfltTipoPropietario_Asociado.Enabled = False Then
                objFormulario.uxcmbTipoPropietario_Asociado.Valor = uxfltTipoPropietario_Asociado.Valor
            End If
            If uxfltTipoPropietario_Realizador.Enabled = False Then
                objFormulario.uxcmbTipoPropietario_Realizador.Valor = uxfltTipoPropietario_Realizador.Valor
            End If

            objFormulario.MdiParent = GLOBAL_FormularioPrincipalInstancia
            objFormulario.Show()

            ' The form is shown modelessly, so the grid refresh happens later in
            ' CerradoFormularioAsignar when the user closes it.
            AddHandler objFormulario.FormClosed, AddressOf CerradoFormularioAsignar

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[AsignarPropietariosContacto]")
        End Try

    End Sub

    Private Sub ContactosClasificacion(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim formContactosClasificaciones As New ContactosClasificacionesForm
        formContactosClasificaciones.MdiParent = GLOBAL_FormularioPrincipalInstancia
        formContactosClasificaciones.Show()

    End Sub

    Private Sub TiposDeContactos(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim _FormularioTipos As New TiposForm
        _FormularioTipos.MdiParent = GLOBAL_FormularioPrincipalInstancia
        _FormularioTipos.IdTipoDefinicion = 8
        _FormularioTipos.Show()

    End Sub

    ''' <summary>
    ''' After owners are assigned the list is searched again and the level visibility from the check
    ''' boxes is applied once more.
    ''' </summary>
    Private Sub CerradoFormularioAsignar(sender As Object, e As EventArgs)
        Busqueda()
        OcultarLineas(Nothing, Nothing)
    End Sub

#End Region

#Region "EventosFiltros"

    ''' <summary>
    ''' Only the level parameter is added here; with grouping on no level is sent, and
    ''' cadenaFiltrado is left untouched.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)

        Try

            If ConAgrupados = False Then
                parametros.Add("@NivelMostrar", 0)
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[CogeInformacionFiltros]")
        End Try

    End Sub

#End Region

#Region "EventosToolStripBotones"

    Public Overrides Sub Eliminar(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim myDataRow As DataRow
        Dim myDataTableBloqueo As DataTable
        Dim myDataRowBloqueo As DataRow
        Dim myGestorParametros As Recursos.Comun.Datos.GestorParametros
        Dim myGestorParametrosBloqueo As Recursos.Comun.Datos.GestorParametros
        Dim SiExisteBloqueoConUsuarioDistinto As Boolean

        Try

            ' The update type is set first because the notice filter further down reads it; it
            ' goes back to NoDefinido at the end and in the outer Catch.
            iTipoActualizacionGrid = Actualizaciones.Eliminar

            If bComprobarBloqueoRegistros Then
                If ComprobarBloqueo(TipoAccionEstandarFormulario.Eliminar) Then
                    Exit Sub
                End If
            End If

            ' Starts as False so every early exit reports the deletion as not done.
            bResultadoEliminacion = False

            myDataRow = Recursos.Comun.ControlUX.CogeRegistroActual(myDataGridView)

            If myDataRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            End If

            ' A row with a null id is skipped without a message.
            If myDataRow(NombreIdRegistro) Is System.DBNull.Value Then
                Exit Sub
            End If

            ' AvisoEnUso stops the delete when the record is being viewed, showing the given text.
            If AvisoEnUso("No se puede eliminar el registro seleccionado porque se está visualizando.", myDataRow) Then Exit Sub

            If Declaraciones.GLOBAL_UsoBloqueoDocumentos Then

                If UsoBloqueoDocumento AndAlso IdTipoDocumento <> 0 Then

                    myGestorParametros = New Recursos.Comun.Datos.GestorParametros()
                    myGestorParametros.Add("@IdTipoDocumento", IdTipoDocumento)
                    myGestorParametros.Add("@IdRegistro", myDataRow(NombreIdRegistro))
                    myDataTableBloqueo = Recursos.Comun.Datos.Select("up_BloqueosDocumentos_Select", myGestorParametros)

                    ' Locks held by the current identity do not block; the loop stops at the first
                    ' lock held by a different identity.
                    If myDataTableBloqueo IsNot Nothing AndAlso myDataTableBloqueo.Rows.Count > 0 Then
                        For Each myDataRowBloqueo In myDataTableBloqueo.Rows

                            If CType(myDataRowBloqueo.Item("IdIdentidad"), Integer) _
                                <> Recursos.Declaraciones.GLOBAL_IdIdentidad Then

                                SiExisteBloqueoConUsuarioDistinto = True
                                Exit For

                            End If

                        Next

                        If SiExisteBloqueoConUsuarioDistinto Then
                            MsgBox("No se puede eliminar el registro seleccionado porque está bloqueado por otro usuario.", MsgBoxStyle.Exclamation, "Eliminar")
                            Exit Sub
                        End If

                    End If

                End If

            End If

            ' DefaultButton2 makes No the default answer, so pressing Enter does not delete.
            If MsgBox("¿Confirma la eliminación del registro?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirmación") = MsgBoxResult.Yes Then

                If ComprobacionEliminar() Then

                    Me.Cursor = Cursors.WaitCursor

                    ' The form's own document lock is removed before the delete runs, whenever
                    ' either global lock use or activity tracking is on and the form uses locks
                    ' for a known document type.
                    If GLOBAL_UsoBloqueoDocumentos OrElse GLOBAL_UsoActividadDocumentos Then

                        If UsoBloqueoDocumento AndAlso IdTipoDocumento <> 0 Then

                            myGestorParametrosBloqueo = New Recursos.Comun.Datos.GestorParametros()
                            myGestorParametrosBloqueo.Add("@IdTipoDocumento", IdTipoDocumento)
                            myGestorParametrosBloqueo.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                            myGestorParametrosBloqueo.Add("@IdRegistro", myDataRow(NombreIdRegistro))
                            Recursos.Comun.Datos.Execute("up_BloqueosDocumentos_Delete", myGestorParametrosBloqueo)

                        End If

                    End If

                    Try

                        ' NombreId names the procedure parameter, while NombreIdRegistro names the
                        ' grid column it is read from.
                        myGestorParametros = New Recursos.Comun.Datos.GestorParametros()
                        myGestorParametros.Add(NombreId, myDataRow(NombreIdRegistro))

                        ' The specific-field owner ids are sent only when positive, so a zero from
                        ' the configuration sends no parameter.
                        If IdCampoEspecificoTipoPropietario_Contactos > 0 Then
                            myGestorParametros.Add("@IdCampoEspecificoTipoPropietario_Contactos", IdCampoEspecificoTipoPropietario_Contactos)
                        End If

                        If IdCampoEspecificoTipoPropietario_TipoContacto > 0 Then
                            myGestorParametros.Add("@IdCampoEspecificoTipoPropietario_TipoContacto", IdCampoEspecificoTipoPropietario_TipoContacto)
                        End If

                        Comun.Datos.Execute(ProcDelete, myGestorParametros)

                    Catch ex As Exception
                        ' A failed delete leaves the row in the grid, resets the cursor and keeps
                        ' bResultadoEliminacion False.
                        MsgBox("No se ha podido borrar el registro. " & ex.Message, MsgBoxStyle.Information, "Eliminar registro")
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End Try

                    ' Notices run only when the generator is active and the form already had
                    ' generator rows; the table is then reloaded from the database for this form's
                    ' name, keeping active entries only.
                    If GLOBAL_GeneradorEnviosActivo AndAlso myDataTableGeneradorEnvios IsNot Nothing AndAlso myDataTableGeneradorEnvios.Rows.Count > 0 Then

                        'Teniendo en cuenta los avisos actuales para el formulario hacemos la configuración del
                        Dim myGestorParametros2 As New Recursos.Comun.Datos.GestorParametros
                        myGestorParametros2.Add("@Activo", 1)
                        myGestorParametros2.Add("@NombreFormulario", Name)
                        myDataTableGeneradorEnvios = Recursos.Comun.Datos.Select("up_GeneradorEnvios_Select", myGestorParametros2)

                        ' Only generator entries whose IdTipo equals the current update type
                        ' (Eliminar here) are used.
                        myDataTableGeneradorEnvios.DefaultView.RowFilter = "IdTipo = " & iTipoActualizacionGrid

                        If myDataTableGeneradorEnvios.DefaultView.ToTable IsNot Nothing Then

                            For posi As Integer = 0 To myDataTableGeneradorEnvios.DefaultView.ToTable.Rows.Count - 1
                                Dim myDatarow2 As DataRow
                                ' Each notice gets a detached copy of the row, built in a new row
                                ' of the same table before the original is deleted, so
                                ' GenerarAviso still sees all of the contact's values.
                                myDatarow2 = myDataRow.Table.NewRow
                                For posj As Integer = 0 To myDataRow.Table.Columns.Count - 1
                                    myDatarow2(posj) = myDataRow(posj)
                                Next

                                GenerarAviso(myDataTableGeneradorEnvios.DefaultView.ToTable, myDatarow2, posi, Nothing)
                            Next
                        End If
                        ' The filter is cleared so later uses of the generator table see every
                        ' entry.
                        myDataTableGeneradorEnvios.DefaultView.RowFilter = String.Empty

                    End If

                    ' Delete followed by AcceptChanges removes the row from the table with no
                    ' pending change left, then the counter, hidden lines and colours are
                    ' refreshed for the shorter list.
                    myDataRow.Delete()
                    myDataTable.AcceptChanges()
                    ActualizaContador()
                    OcultarLineas(Nothing, Nothing)
                    PintarGrid()

                    bResultadoEliminacion = True

                    Me.Cursor = Cursors.Default

                End If

            End If
            iTipoActualizacionGrid = Actualizaciones.NoDefinido
        Catch ex As Exception
            iTipoActualizacionGrid = Actualizaciones.NoDefinido
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "No se ha podido borrar el contacto.")
        End Try

    End Sub

#End Region

#Region "EventosDataGridView"

    ''' <summary>
    ''' Clicking the content of the associated owner's name cell opens the contact for modification.
    ''' </summary>
    Private Sub uxgrd_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellContentClick

        Try

            Select Case e.ColumnIndex
                Case uxColumnNombrePropietarioAsociado.Index
                    Modificar(Nothing, Nothing)
            End Select

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxgrd_CellContentClick]")
        End Try

    End Sub

    ''' <summary>
    ''' When no row is current, the observations box keeps the text it had.
    ''' </summary>
    Private Sub uxgrd_SelectionChanged(sender As Object, e As System.EventArgs) Handles uxgrd.SelectionChanged

        Dim objRegistro As DataRow

        Try

            objRegistro = ControlUX.CogeRegistroActual(uxgrd)
            If objRegistro IsNot Nothing Then
                uxtxtObservaciones.Text = objRegistro("Observaciones").ToString
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxgrd_SelectionChanged]")
        End Try

    End Sub

    ''' <summary>
    ''' Level colours are painted again after every sort.
    ''' </summary>
    Private Sub uxgrd_Sorted(sender As Object, e As System.EventArgs) Handles uxgrd.Sorted
        PintarGrid()
    End Sub

#End Region

#Region "EventosCombos"

    ''' <summary>
    ''' The owner filters follow the type check box; passing Nothing keeps the sub-associated type
    ''' and only updates its visibility and enabled state.
    ''' </summary>
    Private Sub uxfltTipoPropietario_Asociado_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles uxfltTipoPropietario_Asociado.CheckedChanged
        uxfltPropietario_Asociado.Enabled = uxfltTipoPropietario_Asociado.Checked
        uxfltPropietario_Subasociado.Enabled = uxfltTipoPropietario_Asociado.Checked
        EstablecerPropietarioSubasociado(Nothing)
    End Sub

    ''' <summary>
    ''' Changing the associated type clears the chosen owner, then reads that type's settings row to
    ''' set the filter's caption, filter parameter, value and display members and its select
    ''' procedure.
    ''' </summary>
    Private Sub uxfltTipoPropietario_Asociado_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles uxfltTipoPropietario_Asociado.SelectedValueChanged

        Dim objFila As DataRow

        Try

            uxfltPropietario_Asociado.TextoTextBox = ""
            uxfltPropietario_Asociado.Valor = 0

            objFila = Comun.Datos.SelectRegistro("up_ContactosTiposPropietarios_Select", _
                                                 "@IdTipoPropietario", uxfltTipoPropietario_Asociado.Valor)

            If objFila IsNot Nothing Then

                uxfltPropietario_Asociado.Texto = objFila("Nombre")
                uxfltPropietario_Asociado.NombreParametroFiltrado = objFila("ParametroBuscar")
                uxfltPropietario_Asociado.MiembroValor = objFila("RegistroId")
                uxfltPropietario_Asociado.MiembroMostrar = objFila("RegistroMostrar")
                uxfltPropietario_Asociado.ProcSelect = objFila("ProcedimientoSelect")

                ' When the form was opened for one owner, the filter loads only that owner, using
                ' the RegistroId column name as the parameter name.
                If IdPropietario_Asociado > 0 Then
                    uxfltPropietario_Asociado.ParametrosSelect.Parametros.Clear()
                    uxfltPropietario_Asociado.ParametrosSelect.Parametros.Add(objFila("RegistroId"), IdPropietario_Asociado)
                    uxfltPropietario_Asociado.CargaDatos()
                End If

                ' The form name is kept for the picker button, and the type's sub-associated type
                ' configures the second filter.
                sFormulario_Asociado = objFila("Formulario").ToString
                Call EstablecerPropietarioSubasociado(objFila("IdTipoPropietarioSubasociado"))

            Else

                ' With no settings row the filter loses its select procedure and 0 is passed as
                ' the sub-associated type.
                uxfltPropietario_Asociado.ProcSelect = String.Empty
                Call EstablecerPropietarioSubasociado(0)

            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxfltTipoPropietario_Asociado_SelectedValueChanged]")
        End Try

    End Sub

#End Region

    ''' <summary>The edit screen of a contact, with the owners this screen was opened for.</summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        Dim formulario As New ContactosModiForm
        formulario.IdTipoPropietario_Asociado = IdTipoPropietario_Asociado
        formulario.IdPropietario_Asociado = IdPropietario_Asociado
        formulario.IdTipoPropietario_Realizador = IdTipoPropietario_Realizador
        formulario.IdPropietario_Realizador = IdPropietario_Realizador
        formulario.IdCampoEspecificoTipoPropietario_Contactos = IdCampoEspecificoTipoPropietario_Contactos
        formulario.IdCampoEspecificoTipoPropietario_TipoContacto = IdCampoEspecificoTipoPropietario_TipoContacto
        Return formulario
    End Function

#Region "Agrupados y propietarios"

    Private Sub InicioBusquedaAsincrono(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent InicioBusqueda(Me, e)
    End Sub

    ''' <summary>After a search: the rows take their level's colour and visibility, and the totals count them.</summary>
    Private Sub FinBusquedaAsincrono(ByVal sender As Object, ByVal e As EventArgs)
        PintarGrid()
        OcultarLineas(Nothing, Nothing)
        CuentaContactos(myDataTable, uxtxtPlanificados, uxtxtRealizados, uxtxtTotal)
        RaiseEvent FinBusqueda(Me, e)
    End Sub

    ''' <summary>
    ''' Rows are shown or hidden by their level, according to the detail, date and person check
    ''' boxes.
    ''' </summary>
    Private Sub OcultarLineas(ByVal sender As Object, ByVal e As EventArgs)
        Try
            MuestraNiveles(uxgrd, uxColumnNivel, uxchkDetalle.Checked, uxchkFecha.Checked, uxchkPersona.Checked)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[OcultarLineas]")
        End Try
    End Sub

    ''' <summary>
    ''' Each level is painted with the back colour of its sample label, so changing a label's colour
    ''' changes the grid palette.
    ''' </summary>
    Private Sub PintarGrid()
        Try
            PintaNiveles(uxgrd, uxColumnNivel, uxlblColorDetalle.BackColor, uxlblColorFecha.BackColor, uxlblColorPersona.BackColor)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[PintarGrid]")
        End Try
    End Sub

    ''' <summary>The sub-associated owner filter shows for an associated type that has one; Nothing keeps the type set before.</summary>
    Private Sub EstablecerPropietarioSubasociado(ByVal idTipoPropietarioSubasociado As Object)
        ' ConfiguraFiltroPropietario returns the form name used by the sub-associated picker
        ' button.
        If idTipoPropietarioSubasociado IsNot Nothing Then
            sFormulario_Subasociado = ConfiguraFiltroPropietario(uxfltPropietario_Subasociado, idTipoPropietarioSubasociado, IdPropietario_Subasociado)
        End If
        ' The filter is shown only when it has a select procedure, and enabled only when it is
        ' shown and the associated type is checked.
        uxfltPropietario_Subasociado.Visible = uxfltPropietario_Subasociado.ProcSelect <> String.Empty
        uxfltPropietario_Subasociado.Enabled = uxfltTipoPropietario_Asociado.Checked AndAlso uxfltPropietario_Subasociado.Visible
    End Sub

    Private Sub PropietarioAsociado_DatosNecesitados(ByVal sender As Object, ByVal e As EventArgs)
        uxfltPropietario_Asociado.CargaDatos()
    End Sub

    Private Sub PropietarioSubAsociado_DatosNecesitados(ByVal sender As Object, ByVal e As EventArgs)
        uxfltPropietario_Subasociado.CargaDatos()
    End Sub

    Private Sub PropietarioRealizador_DatosNecesitados(ByVal sender As Object, ByVal e As EventArgs)
        uxfltPropietario_Realizador.CargaDatos()
    End Sub

    ''' <summary>
    ''' The performer owner filter can be used only while its type filter is checked.
    ''' </summary>
    Private Sub uxfltTipoPropietario_Realizador_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltTipoPropietario_Realizador.CheckedChanged
        uxfltPropietario_Realizador.Enabled = uxfltTipoPropietario_Realizador.Checked
    End Sub

    ''' <summary>
    ''' A new performer type reconfigures the owner filter with the id the form was opened for, and
    ''' keeps the returned form name for the picker button.
    ''' </summary>
    Private Sub uxfltTipoPropietario_Realizador_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltTipoPropietario_Realizador.SelectedValueChanged
        Try
            sFormulario_Realizador = ConfiguraFiltroPropietario(uxfltPropietario_Realizador, uxfltTipoPropietario_Realizador.Valor, IdPropietario_Realizador)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxfltTipoPropietario_Realizador_SelectedValueChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' The picker button opens the form name stored when the associated type was last set.
    ''' </summary>
    Private Sub uxfltPropietario_Asociado_ClickBoton(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltPropietario_Asociado.ClickBoton
        Try
            SeleccionaPropietario(sFormulario_Asociado, uxfltPropietario_Asociado)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxfltPropietario_Asociado_ClickBoton]")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the picker form stored when the performer type was last set.
    ''' </summary>
    Private Sub uxfltPropietario_Realizador_ClickBoton(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltPropietario_Realizador.ClickBoton
        Try
            SeleccionaPropietario(sFormulario_Realizador, uxfltPropietario_Realizador)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxfltPropietario_Realizador_ClickBoton]")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the picker form stored by EstablecerPropietarioSubasociado.
    ''' </summary>
    Private Sub uxfltPropietario_Subasociado_ClickBoton(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltPropietario_Subasociado.ClickBoton
        Try
            SeleccionaPropietario(sFormulario_Subasociado, uxfltPropietario_Subasociado)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxfltPropietario_Subasociado_ClickBoton]")
        End Try
    End Sub

#End Region

End Class
