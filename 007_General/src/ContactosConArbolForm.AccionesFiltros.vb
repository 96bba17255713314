' Search screen for contacts. PreInicializacion trims the toolbar, reads the contacts
' configuration row and sets the grouping and pending modes. PostInicializacion locks the owner
' filters to the owner ids the screen was opened with and can start a search straight away. Owner
' filtering works in two steps: choosing an owner type reconfigures the owner picker, and the
' picker's button opens the selection form stored for that type. Eliminar chains lock checks,
' confirmation, document lock release, the delete procedure and notice generation before removing
' the grid row. After each search, the grid's level column drives row colour and visibility, and
' the totals are recounted.
Imports Recursos
Imports Recursos.Declaraciones
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.WindowsAPI
Imports Recursos.Comun.Datos
Imports Recursos.Comun.Datos.GestorParametros
Imports Recursos.Comun.ControlErrores


Partial Public Class ContactosConArbolForm : Inherits GalvaraFormBusqueda20

    Public Overrides Sub PreInicializacion()

        Try
            'Eliminamos determinados botones
            EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonAsignarPropietario)
            EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonContactosClasificacion)
            EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonContactosTipos)
            EliminaBarra(uxToolStripOtros)

            'En el caso de que la configuración de documentos esté activa, buscamos el tipo de propietario de documentos asociados al formulario
            'Y los distintos campos específicos
            Try
                ' Each id is taken from the configuration only while it is still 0, so a value set
                ' before PreInicializacion runs is kept. For example, IdTipoPropietarioArchivo = 5
                ' stays 5, while 0 with a column value of 12 becomes 12. A NULL column yields 0
                ' through IsNull. Any failure while reading is swallowed by the empty Catch, and
                ' the ids stay as they were.
                Dim oDatosConfiguracionContactos As DataRow
                oDatosConfiguracionContactos = SelectRegistro("up_Contactos_Configuracion_Select")
                If Not oDatosConfiguracionContactos Is Nothing Then
                    IdTipoPropietarioArchivo = If(IdTipoPropietarioArchivo = 0, CInt(IsNull(oDatosConfiguracionContactos("Archivos_IdTipoPropietario"), 0)), IdTipoPropietarioArchivo)
                    IdCampoEspecificoTipoPropietarioArchivosTipos = If(IdCampoEspecificoTipoPropietarioArchivosTipos = 0, CInt(IsNull(oDatosConfiguracionContactos("CamposEspecificos_IdTipoPropietario_Archivos"), 0)), IdCampoEspecificoTipoPropietarioArchivosTipos)
                    IdCampoEspecificoTipoPropietario_Contactos = If(IdCampoEspecificoTipoPropietario_Contactos = 0, CInt(IsNull(oDatosConfiguracionContactos("CamposEspecificos_IdTipoPropietario_Contactos"), 0)), IdCampoEspecificoTipoPropietario_Contactos)
                    IdCampoEspecificoTipoPropietario_TipoContacto = If(IdCampoEspecificoTipoPropietario_TipoContacto = 0, CInt(IsNull(oDatosConfiguracionContactos("CamposEspecificos_IdTipoPropietario_TipoContacto"), 0)), IdCampoEspecificoTipoPropietario_TipoContacto)
                End If
            Catch ex As Exception

            End Try
            ' Only positive ids reach InformacionArchivos, and the file module is switched on only
            ' when a file owner type is known.
            If IdCampoEspecificoTipoPropietarioArchivosTipos > 0 Then
                Me.InformacionArchivos.IdCampoEspecificoTipoPropietarioArchivosTipos = IdCampoEspecificoTipoPropietarioArchivosTipos
            End If
            If IdTipoPropietarioArchivo > 0 Then
                Me.InformacionArchivos.IdTipoPropietario = IdTipoPropietarioArchivo
                Me.InformacionArchivos.ModuloArchivosActivo = True
            End If


            ' Embedded and pending screens never group. Without grouping, the number column is
            ' hidden, and CogeInformacionFiltros later sends @NivelMostrar = 0.
            If EsFormularioIncrustado Or Pendientes Then
                ConAgrupados = False
            End If
            If Not ConAgrupados Then
                uxColumnNumero.Visible = False
            End If

            If Pendientes Then
                ' Pending mode fixes the state filter on value 0 and disables it, so the user
                ' cannot change that part of the search.
                uxfltEstado.Checked = True
                PonerValor(0, uxfltEstado.ComboBox)
                uxfltEstado.Enabled = False
            End If

            ' The type test is on the running instance, so only ContactosModoArbolForm and its
            ' subclasses keep the tree and details panels; any other instance collapses them.
            If Not TypeOf Me Is ContactosModoArbolForm Then
                uxSplitContainerArbol.Panel2Collapsed = True
                uxSplitContainerDetalles.Panel1Collapsed = True
            End If

            ' Para cuando finaliza el Thread de la Consulta
            AddHandler myThreadConsulta.InicioBusqueda, AddressOf InicioConsulta
            AddHandler myThreadConsulta.FinBusqueda, AddressOf FinConsulta

        Catch ex As Exception
            Log(ex, Me, True, "[PreInicializacion]")
        End Try

    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        ' The base handlers are set first, so the Tag delegates assigned here replace any that the
        ' base call put on the same buttons.
        MyBase.EstablecerManejadoresAcciones()
        Me.uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        Me.uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        Me.uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        Me.uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
        Me.uxToolStripButtonContactosClasificacion.Tag = New EventHandler(AddressOf ContactosClasificacion)
        Me.uxToolStripButtonAsignarPropietario.Tag = New EventHandler(AddressOf AsignarPropietariosContacto)
        Me.uxToolStripButtonContactosTipos.Tag = New EventHandler(AddressOf TiposDeContactos)
    End Sub

    Public Overrides Sub PostInicializacion()
        Try


            Dim dr As DataRow
            Dim oFiltro As FiltroBuscar
            Dim oTabla As DataTable
            ' When a caller fixes an associated owner type, the type filter is checked and
            ' disabled. A positive owner id (and sub-associated id) locks those pickers too. The
            ' sub-associated id is only applied inside this branch, so it is ignored when no
            ' associated type is given.
            If IdTipoPropietario_Asociado > 0 Then
                uxfltTipoPropietario_Asociado.Enabled = False
                uxfltTipoPropietario_Asociado.Checked = True
                PonerValor(IdTipoPropietario_Asociado, uxfltTipoPropietario_Asociado.ComboBox)
                If IdPropietario_Asociado > 0 Then
                    uxfltPropietario_Asociado.Enabled = False
                    uxfltPropietario_Asociado.Checked = True
                    If uxfltPropietario_Asociado.DataTable IsNot Nothing Then
                        oFiltro = uxfltPropietario_Asociado
                        oTabla = oFiltro.DataTable
                        ' The display text comes from the MiembroMostrar column of the row whose
                        ' MiembroValor equals the id. With no matching row the text is left
                        ' unchanged, but Valor is still set below.
                        dr = CompruebaValorRegistro(oTabla, uxfltPropietario_Asociado.MiembroValor, IdPropietario_Asociado)
                        oFiltro.DataTable = oTabla
                        If Not dr Is Nothing Then
                            uxfltPropietario_Asociado.TextoTextBox = dr(uxfltPropietario_Asociado.MiembroMostrar)
                        End If
                    End If
                    uxfltPropietario_Asociado.Valor = IdPropietario_Asociado
                End If
                If IdPropietario_Subasociado > 0 Then
                    uxfltPropietario_Subasociado.Enabled = False
                    uxfltPropietario_Subasociado.Checked = True
                    If uxfltPropietario_Subasociado.DataTable IsNot Nothing Then
                        oFiltro = uxfltPropietario_Subasociado
                        oTabla = oFiltro.DataTable
                        dr = CompruebaValorRegistro(oTabla, uxfltPropietario_Subasociado.MiembroValor, IdPropietario_Subasociado)
                        oFiltro.DataTable = oTabla
                        If Not dr Is Nothing Then
                            uxfltPropietario_Subasociado.TextoTextBox = dr(uxfltPropietario_Subasociado.MiembroMostrar)
                        End If
                    End If
                    uxfltPropietario_Subasociado.Valor = IdPropietario_Subasociado
                End If
            End If

            If IdTipoPropietario_Realizador > 0 Then
                uxfltTipoPropietario_Realizador.Enabled = False
                uxfltTipoPropietario_Realizador.Checked = True
                PonerValor(IdTipoPropietario_Realizador, uxfltTipoPropietario_Realizador.ComboBox)
                ' Unlike the associated pickers, the realizer owner picker is checked but stays
                ' enabled, so the user can still change it.
                If IdPropietario_Realizador > 0 Then
                    uxfltPropietario_Realizador.Checked = True
                    If uxfltPropietario_Realizador.DataTable IsNot Nothing Then
                        oFiltro = uxfltPropietario_Realizador
                        oTabla = oFiltro.DataTable
                        dr = CompruebaValorRegistro(oTabla, uxfltPropietario_Realizador.MiembroValor, IdPropietario_Realizador)
                        oFiltro.DataTable = oTabla
                        If Not dr Is Nothing Then
                            uxfltPropietario_Realizador.TextoTextBox = dr(uxfltPropietario_Realizador.MiembroMostrar)
                        End If
                    End If
                    uxfltPropietario_Realizador.Valor = IdPropietario_Realizador
                End If
            End If

            ' An embedded screen applies its filters once, hides the bottom toolbar and collapses
            ' the second panel of the root splitter.
            If EsFormularioIncrustado Then
                Filtrar(Nothing, Nothing)
                uxToolStripContainer.BottomToolStripPanelVisible = False
                uxSplitContainerRaiz.Panel2Collapsed = True
            End If
            ' The two ids are added. For example, Asociado 0 and Realizador 7 give 7, so a search
            ' runs at once; with both at 0 no search starts.
            If Me.IdPropietario_Asociado + Me.IdPropietario_Realizador > 0 Then
                Buscar(Nothing, Nothing)
            End If
            ' The DatosNecesitados handlers are attached only after the preset values above, so
            ' any such event raised while presetting is not handled by them.
            AddHandler uxfltPropietario_Asociado.DatosNecesitados, AddressOf CogeDatoPropietario_Asociado
            AddHandler uxfltPropietario_Subasociado.DatosNecesitados, AddressOf CogeDatoPropietario_Subasociado
            AddHandler uxfltPropietario_Realizador.DatosNecesitados, AddressOf CogeDatoPropietario_Realizador

        Catch ex As Exception
            Log(ex, Me, True, "[PostInicializacion]")
        End Try

    End Sub

    Private Sub ContactosClasificacion(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New ContactosClasificacionesForm
        frm.MdiParent = GLOBAL_FormularioPrincipalInstancia
        ' The classification screen opens as a non-modal MDI child of the main form; nothing here
        ' waits for it or refreshes on close.
        frm.Show()
    End Sub

    Private Sub TiposDeContactos(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New TiposForm
        frm.MdiParent = GLOBAL_FormularioPrincipalInstancia
        frm.IdTipoDefinicion = 8
        frm.Show()
    End Sub

    Private Sub AsignarPropietariosContacto(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New ContactosAsignarModiForm
        Dim drActual As DataRow
        Try

            drActual = CogeRegistroActual(uxgrd)
            ' Only level-0 rows can be assigned. No selection, or a row with a level above 0, gets
            ' a message and stops here.
            If drActual Is Nothing OrElse CInt(drActual(uxColumnNivel.DataPropertyName)) > 0 Then
                MsgBox("Seleccione un registro válido.", MsgBoxStyle.Information, "Asignar registros.")
                Exit Sub
            End If
            frm.Id = drActual(Me.NombreIdRegistro)
            frm.Text = "Asignar registros al contacto: '" & drActual("DescripcionContacto").ToString & "'"
            ' A disabled type filter means PostInicializacion locked it, so that fixed type is
            ' carried into the assign form's combos.
            If Not uxfltTipoPropietario_Asociado.Enabled Then
                frm.uxcmbTipoPropietario_Asociado.Valor = uxfltTipoPropietario_Asociado.Valor
            End If
            If Not uxfltTipoPropietario_Realizador.Enabled Then
                frm.uxcmbTipoPropietario_Realizador.Valor = uxfltTipoPropietario_Realizador.Valor
            End If
            frm.MdiParent = GLOBAL_FormularioPrincipalInstancia
            frm.Show()
            ' The close handler is attached after Show. When the assign form closes, the list is
            ' searched again and its group rows are re-hidden.
            AddHandler frm.FormClosed, AddressOf CerradoFormularioAsignar
        Catch ex As Exception
            Log(ex, Me, True, "[AsignarPropietariosContacto]")
        End Try
    End Sub

    Private Sub CerradoFormularioAsignar(ByVal sender As Object, ByVal e As EventArgs)
        Busqueda()
        OcultarLineas(Nothing, Nothing)
    End Sub

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As GestorParametros, ByRef cadenaFiltrado As String)
        Try
            ' When grouping is off, @NivelMostrar is sent with 0; otherwise nothing is added.
            ' cadenaFiltrado is never changed here.
            If Not ConAgrupados Then
                parametros.Add("@NivelMostrar", 0)
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[CogeInformacionFiltros]")
        End Try
    End Sub

    Public Overrides Sub Eliminar(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' iTipoActualizacionGrid holds 2 while deleting and is used below as the IdTipo filter
            ' on notice templates. It returns to -1 after a normal finish or an exception.
            iTipoActualizacionGrid = 2
            Dim oGestorParametros As GestorParametros
            Dim drActual As DataRow
            Dim oTableDocumentos As DataTable
            'Comprobaciones de bloqueo 
            If bComprobarBloqueoRegistros Then
                If ComprobarBloqueo(TipoAccionEstandarFormulario.Eliminar) Then
                    Exit Sub
                End If
            End If

            'Ponemos a falso el valor de resultado de la eliminación
            bResultadoEliminacion = False

            'Si en el formulario hay un bloqueo de documentos, miraremos si el registro tiene documentos, y si están siendo utilizados. 
            'Si esta es de que no tiene documentos, o de que los documentos están siendo utilizados, intentaremos desbloquearlos.
            drActual = CogeRegistroActual(myDataGridView)
            If drActual Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            End If
            ' A row whose id is DBNull is ignored without any message.
            If drActual(Me.NombreIdRegistro) Is DBNull.Value Then
                Exit Sub
            End If
            'Si el contacto que queremos eliminar se está visualizando en otro formulario (o en el actual), lanzamos el aviso y no dejamos borrarlo
            If AvisoEnUso("No se puede eliminar el registro seleccionado porque se está visualizando.", drActual) Then
                Exit Sub
            End If

            ' Before asking for confirmation, any document lock on this record held by another
            ' identity blocks the delete; locks held by GLOBAL_IdIdentidad do not. For example,
            ' lock rows for identities 3 and 9, with the current identity 3, stop at row 9.
            If GLOBAL_UsoBloqueoDocumentos Then
                If UsoBloqueoDocumento Then
                    If Me.IdTipoDocumento <> 0 Then
                        oGestorParametros = New GestorParametros
                        oGestorParametros.Add("@IdTipoDocumento", Me.IdTipoDocumento)
                        oGestorParametros.Add("@IdRegistro", drActual(Me.NombreIdRegistro))
                        oTableDocumentos = Datos.Select("up_BloqueosDocumentos_Select", oGestorParametros)
                        If Not oTableDocumentos Is Nothing AndAlso oTableDocumentos.Rows.Count > 0 Then
                            Dim drDocumento As DataRow
                            Dim bBloqueado As Boolean
                            For Each drDocumento In oTableDocumentos.Rows
                                If CInt(drDocumento("IdIdentidad")) <> GLOBAL_IdIdentidad Then
                                    bBloqueado = True
                                    Exit For
                                End If
                            Next
                            If bBloqueado Then
                                MsgBox("No se puede eliminar el registro seleccionado porque está bloqueado por otro usuario.", MsgBoxStyle.Exclamation, "Eliminar")
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End If
            ' DefaultButton2 makes No the default answer, so pressing Enter does not delete.
            If MsgBox("¿Confirma la eliminación del registro?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirmación") = MsgBoxResult.Yes Then
                If ComprobacionEliminar() Then
                    Me.Cursor = Cursors.WaitCursor
                    ' This release also runs when only activity documents are in use, unlike the
                    ' lock check above, and it deletes only the current identity's locks for this
                    ' record.
                    If GLOBAL_UsoBloqueoDocumentos OrElse GLOBAL_UsoActividadDocumentos Then
                        If UsoBloqueoDocumento Then
                            If Me.IdTipoDocumento <> 0 Then
                                oGestorParametros = New GestorParametros
                                oGestorParametros.Add("@IdTipoDocumento", Me.IdTipoDocumento)
                                oGestorParametros.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                                oGestorParametros.Add("@IdRegistro", drActual(Me.NombreIdRegistro))
                                Execute("up_BloqueosDocumentos_Delete", oGestorParametros)
                            End If
                        End If
                    End If
                    Try
                        ' The field-specific owner-type ids go to the delete procedure only when
                        ' positive. If the procedure fails, the message is shown and the method
                        ' ends without touching the grid, so bResultadoEliminacion stays False.
                        oGestorParametros = New GestorParametros
                        oGestorParametros.Add(Me.NombreId, drActual(Me.NombreIdRegistro))
                        If IdCampoEspecificoTipoPropietario_Contactos > 0 Then
                            oGestorParametros.Add("@IdCampoEspecificoTipoPropietario_Contactos", Me.IdCampoEspecificoTipoPropietario_Contactos)
                        End If
                        If IdCampoEspecificoTipoPropietario_TipoContacto > 0 Then
                            oGestorParametros.Add("@IdCampoEspecificoTipoPropietario_TipoContacto", Me.IdCampoEspecificoTipoPropietario_TipoContacto)
                        End If
                        Execute(Me.ProcDelete, oGestorParametros)

                    Catch ex As Exception
                        MsgBox("No se ha podido borrar el registro. " & ex.Message, MsgBoxStyle.Information, "Eliminar registro")
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End Try

                    ' Notices run only when templates were already loaded. The active templates
                    ' for this form's Name are reloaded and filtered to IdTipo =
                    ' iTipoActualizacionGrid (2). For each filtered template, a detached copy of
                    ' the row, built in the same table, goes to GenerarAviso with the template's
                    ' index. The copy is taken before drActual.Delete, so its values are still
                    ' readable.
                    If GLOBAL_GeneradorEnviosActivo Then
                        If Not myDataTableGeneradorEnvios Is Nothing AndAlso myDataTableGeneradorEnvios.Rows.Count > 0 Then
                            Dim oParametros As New GestorParametros
                            oParametros.Add("@Activo", 1)
                            oParametros.Add("@NombreFormulario", Me.Name)
                            myDataTableGeneradorEnvios = Datos.Select("up_GeneradorEnvios_Select", oParametros)
                            myDataTableGeneradorEnvios.DefaultView.RowFilter = "IdTipo = " & iTipoActualizacionGrid
                            If myDataTableGeneradorEnvios.DefaultView.ToTable IsNot Nothing Then
                                Dim drNuevo As DataRow
                                Dim iNumeroRegistrosPlantillaEnvios As Integer
                                Dim iContadorColumnas As Integer
                                For iNumeroRegistrosPlantillaEnvios = 0 To myDataTableGeneradorEnvios.DefaultView.ToTable.Rows.Count - 1
                                    drNuevo = drActual.Table.NewRow
                                    For iContadorColumnas = 0 To drActual.Table.Columns.Count - 1
                                        drNuevo(iContadorColumnas) = drActual(iContadorColumnas)
                                    Next iContadorColumnas

                                    GenerarAviso(myDataTableGeneradorEnvios.DefaultView.ToTable, drNuevo, iNumeroRegistrosPlantillaEnvios, Nothing)
                                Next iNumeroRegistrosPlantillaEnvios
                            End If
                            ' Clearing the filter leaves the reloaded template table unfiltered
                            ' for later uses.
                            myDataTableGeneradorEnvios.DefaultView.RowFilter = String.Empty
                        End If
                    End If
                    ' Delete followed by AcceptChanges drops the row for good from the table
                    ' state. The counter, group visibility and colours are then refreshed.
                    drActual.Delete()
                    myDataTable.AcceptChanges()
                    ActualizaContador()
                    OcultarLineas(Nothing, Nothing)
                    PintarGrid()
                    bResultadoEliminacion = True
                    Me.Cursor = Cursors.Default
                End If
            End If
            iTipoActualizacionGrid = -1
        Catch ex As Exception
            iTipoActualizacionGrid = -1
            Me.Cursor = Cursors.Default
            Log(ex, Me, True, "No se ha podido borrar el contacto.")
        End Try

    End Sub

    Private Sub uxgrd_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellContentClick
        Try
            ' Clicking content in the associated owner name column opens the current row for
            ' editing, like the Modificar button.
            Select Case e.ColumnIndex
                Case uxColumnNombrePropietarioAsociado.Index
                    Modificar(Nothing, Nothing)
            End Select
        Catch ex As Exception
            Log(ex, Me, True, "[uxgrd_CellContentClick]")
        End Try
    End Sub

    Private Sub uxgrd_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrd.SelectionChanged
        Try
            Dim drFila As DataRow = CogeRegistroActual(uxgrd)
            ' The observations box follows the selected row; with no row, the previous text stays.
            If drFila IsNot Nothing Then
                uxtxtObservaciones.Text = drFila("Observaciones").ToString
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxgrd_SelectionChanged]")
        End Try
    End Sub

    Private Sub uxgrd_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrd.Sorted
        ' The level colours are reapplied after every sort, so they follow the rows' new order.
        PintarGrid()
    End Sub

    Private Sub uxfltTipoPropietario_Asociado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario_Asociado.CheckedChanged
        'Activar o desacticar controles...
        uxfltPropietario_Asociado.Enabled = uxfltTipoPropietario_Asociado.Checked
        ' Both owner pickers follow the type checkbox. Passing Nothing keeps the current
        ' sub-associated type and only recomputes its visibility and enabled state, so that picker
        ' is enabled only if it also has a select procedure.
        uxfltPropietario_Subasociado.Enabled = uxfltTipoPropietario_Asociado.Checked
        EstablecerPropietarioSubasociado(Nothing)
    End Sub

    Private Sub uxfltTipoPropietario_Asociado_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario_Asociado.SelectedValueChanged
        Try
            ' The previous owner is cleared first, because an id from another owner type would not
            ' match the new lookup.
            uxfltPropietario_Asociado.TextoTextBox = ""
            uxfltPropietario_Asociado.Valor = 0
            Dim dr As DataRow
            dr = SelectRegistro("up_ContactosTiposPropietarios_Select", "@IdTipoPropietario", uxfltTipoPropietario_Asociado.Valor)
            ' The type's row configures the picker's caption, filter parameter name, value and
            ' display columns, and select procedure. It also gives the selection form name and the
            ' sub-associated type. With no row, the picker loses its procedure and the
            ' sub-associated filter is reset with type 0.
            If Not dr Is Nothing Then
                uxfltPropietario_Asociado.Texto = dr("Nombre")
                uxfltPropietario_Asociado.NombreParametroFiltrado = dr("ParametroBuscar")
                uxfltPropietario_Asociado.MiembroValor = dr("RegistroId")
                uxfltPropietario_Asociado.MiembroMostrar = dr("RegistroMostrar")
                uxfltPropietario_Asociado.ProcSelect = dr("ProcedimientoSelect")
                ' With a preset owner id, the data is loaded at once, restricted to that id. The
                ' RegistroId column name is used as the parameter name, so the filter has a
                ' DataTable in which to look the id up.
                If IdPropietario_Asociado > 0 Then
                    uxfltPropietario_Asociado.ParametrosSelect.Parametros.Clear()
                    uxfltPropietario_Asociado.ParametrosSelect.Parametros.Add(dr("RegistroId"), IdPropietario_Asociado)
                    uxfltPropietario_Asociado.CargaDatos()
                End If
                sFormulario_Asociado = dr("Formulario").ToString
                EstablecerPropietarioSubasociado(dr("IdTipoPropietarioSubasociado"))

            Else
                uxfltPropietario_Asociado.ProcSelect = String.Empty
                EstablecerPropietarioSubasociado(0)
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxfltTipoPropietario_Asociado_SelectedValueChanged]")
        End Try
    End Sub

    Private Sub uxfltPropietario_Asociado_ClickBoton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltPropietario_Asociado.ClickBoton
        ' sFormulario_Asociado is either "Assembly.Form" or a bare form name. InStrRev finds the
        ' last dot, so "A.B.Form" gives position 4: assembly Mid(s, 1, 3) = "A.B" and form Mid(s,
        ' 5, 4) = "Form". A name without a dot is looked for in the entry assembly.
        If CStr(IsNullOrNothing(sFormulario_Asociado, "")) <> "" Then
            Try

                Dim oObjetoForm As Object = Nothing
                Dim oTipoForm As Type = Nothing
                Dim iPosicion As Integer = InStrRev(sFormulario_Asociado, ".")
                Dim sNombreformulario As String
                Dim oEnsamblado As System.Reflection.Assembly

                If iPosicion > 0 Then
                    Dim sEnsamblado As String
                    sEnsamblado = Mid(sFormulario_Asociado, 1, iPosicion - 1)
                    sNombreformulario = Mid(sFormulario_Asociado, iPosicion + 1, sFormulario_Asociado.Length - iPosicion)
                    oEnsamblado = System.Reflection.Assembly.Load(sEnsamblado)
                Else
                    sNombreformulario = sFormulario_Asociado
                    oEnsamblado = System.Reflection.Assembly.GetEntryAssembly()
                End If

                ' The instance used below comes from this call, which receives oObjetoForm and
                ' oTipoForm to fill.
                CogerObjetosParaInvocacion(oEnsamblado, oObjetoForm, oTipoForm, sNombreformulario, Nothing)

                Dim objFrmBusquedaMejorado As GalvaraFormBusqueda20
                Dim objFrmBusqueda As GalvaraFormBusqueda

                ' GalvaraFormBusqueda20 is tried first. Any other object is handled through the
                ' GalvaraFormBusqueda branch.
                objFrmBusquedaMejorado = TryCast(oObjetoForm, GalvaraFormBusqueda20)
                objFrmBusqueda = TryCast(oObjetoForm, GalvaraFormBusqueda)

                ' The selection form is shown modally. After it closes, its selected name and id
                ' are copied into the picker and it is disposed. Any exception is logged and
                ' leaves the picker as it was.
                If objFrmBusquedaMejorado IsNot Nothing Then
                    objFrmBusquedaMejorado.ModoSeleccion = True
                    objFrmBusquedaMejorado.ShowDialog()

                    uxfltPropietario_Asociado.TextoTextBox = objFrmBusquedaMejorado.NombreRegistroSeleccionado
                    uxfltPropietario_Asociado.Valor = objFrmBusquedaMejorado.IdRegistroSeleccionado
                    objFrmBusquedaMejorado.Dispose()
                Else

                    objFrmBusqueda.ModoSeleccion = True
                    objFrmBusqueda.ShowDialog()

                    uxfltPropietario_Asociado.TextoTextBox = objFrmBusqueda.NombreRegistroSeleccionado
                    uxfltPropietario_Asociado.Valor = objFrmBusqueda.IdRegistroSeleccionado
                    objFrmBusqueda.Dispose()
                End If


            Catch ex As Exception
                Log(ex, Me, True, "[uxfltPropietario_Asociado_ClickBoton]")
                Exit Sub
            End Try
        End If
    End Sub


    ''' <summary>The edit screen of a contact, with the owners this screen was opened for.</summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        ' The same edit form is built for every tipoAccion. It also receives both field-specific
        ' owner-type ids read in PreInicializacion.
        Dim formulario As New ContactosModiForm
        formulario.IdTipoPropietario_Asociado = IdTipoPropietario_Asociado
        formulario.IdPropietario_Asociado = IdPropietario_Asociado
        formulario.IdTipoPropietario_Realizador = IdTipoPropietario_Realizador
        formulario.IdPropietario_Realizador = IdPropietario_Realizador
        formulario.IdCampoEspecificoTipoPropietario_Contactos = IdCampoEspecificoTipoPropietario_Contactos
        formulario.IdCampoEspecificoTipoPropietario_TipoContacto = IdCampoEspecificoTipoPropietario_TipoContacto
        Return formulario
    End Function

#Region " Agrupados y propietarios "

    Private Sub InicioConsulta(ByVal sender As Object, ByVal e As EventArgs)
        ' The thread's start is re-raised with this form as sender, so listeners never see the
        ' thread object.
        RaiseEvent InicioBusqueda(Me, e)
    End Sub

    ''' <summary>After a search: the rows take their level's colour and visibility, and the totals count them.</summary>
    Private Sub FinConsulta(ByVal sender As Object, ByVal e As EventArgs)
        PintarGrid()
        OcultarLineas(Nothing, Nothing)
        ' The three text boxes get their counts from myDataTable before FinBusqueda is raised, so
        ' listeners see the updated totals.
        CuentaContactos(myDataTable, uxtxtPlanificados, uxtxtRealizados, uxtxtTotal)
        RaiseEvent FinBusqueda(Me, e)
    End Sub

    ''' <summary>The group rows (dates, persons) show only when the screen groups.</summary>
    Private Sub OcultarLineas(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Failures are only logged, so hiding rows can never stop a search's end or a refresh.
            MuestraNiveles(uxgrd, uxColumnNivel, True, ConAgrupados, ConAgrupados)
        Catch ex As Exception
            Log(ex, Me, True, "[OcultarLineas]")
        End Try
    End Sub

    Private Sub PintarGrid()
        Try
            ' Painting errors are logged and swallowed; FinConsulta, the sort handler and Eliminar
            ' continue after them.
            PintaNiveles(uxgrd, uxColumnNivel, Color.White, Color.Khaki, Color.SandyBrown)
        Catch ex As Exception
            Log(ex, Me, True, "[PintarGrid]")
        End Try
    End Sub

    ''' <summary>The sub-associated owner filter shows for an associated type that has one; Nothing keeps the type set before.</summary>
    Private Sub EstablecerPropietarioSubasociado(ByVal idTipoPropietarioSubasociado As Object)
        If idTipoPropietarioSubasociado IsNot Nothing Then
            ' ConfiguraFiltroPropietario returns the selection form name, which is kept for the
            ' sub-associated picker's button. The picker is visible only when it ended up with a
            ' select procedure, and enabled only when it is also visible and the associated type
            ' is checked.
            sFormulario_Subasociado = ConfiguraFiltroPropietario(uxfltPropietario_Subasociado, idTipoPropietarioSubasociado, IdPropietario_Subasociado)
        End If
        uxfltPropietario_Subasociado.Visible = uxfltPropietario_Subasociado.ProcSelect <> String.Empty
        uxfltPropietario_Subasociado.Enabled = uxfltTipoPropietario_Asociado.Checked AndAlso uxfltPropietario_Subasociado.Visible
    End Sub

    Private Sub CogeDatoPropietario_Asociado(ByVal sender As Object, ByVal e As EventArgs)
        ' The three DatosNecesitados handlers reload their picker's data on demand once
        ' PostInicializacion has attached them.
        uxfltPropietario_Asociado.CargaDatos()
    End Sub

    Private Sub CogeDatoPropietario_Subasociado(ByVal sender As Object, ByVal e As EventArgs)
        uxfltPropietario_Subasociado.CargaDatos()
    End Sub

    Private Sub CogeDatoPropietario_Realizador(ByVal sender As Object, ByVal e As EventArgs)
        uxfltPropietario_Realizador.CargaDatos()
    End Sub

    Private Sub uxfltTipoPropietario_Realizador_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltTipoPropietario_Realizador.CheckedChanged
        ' Only the picker's enabled state follows the checkbox; its value and configuration are
        ' kept.
        uxfltPropietario_Realizador.Enabled = uxfltTipoPropietario_Realizador.Checked
    End Sub

    Private Sub uxfltTipoPropietario_Realizador_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltTipoPropietario_Realizador.SelectedValueChanged
        Try
            ' The realizer picker is configured through the shared helper, with the preset
            ' realizer id, and the returned form name is stored for its button.
            sFormulario_Realizador = ConfiguraFiltroPropietario(uxfltPropietario_Realizador, uxfltTipoPropietario_Realizador.Valor, IdPropietario_Realizador)
        Catch ex As Exception
            Log(ex, Me, True, "[uxfltTipoPropietario_Realizador_SelectedValueChanged]")
        End Try
    End Sub

    Private Sub uxfltPropietario_Realizador_ClickBoton(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltPropietario_Realizador.ClickBoton
        Try
            ' The realizer and sub-associated buttons share SeleccionaPropietario, each with the
            ' form name stored when its type was configured; failures are only logged.
            SeleccionaPropietario(sFormulario_Realizador, uxfltPropietario_Realizador)
        Catch ex As Exception
            Log(ex, Me, True, "[uxfltPropietario_Realizador_ClickBoton]")
        End Try
    End Sub

    Private Sub uxfltPropietario_Subasociado_ClickBoton(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltPropietario_Subasociado.ClickBoton
        Try
            SeleccionaPropietario(sFormulario_Subasociado, uxfltPropietario_Subasociado)
        Catch ex As Exception
            Log(ex, Me, True, "[uxfltPropietario_Subasociado_ClickBoton]")
        End Try
    End Sub

#End Region

End Class
