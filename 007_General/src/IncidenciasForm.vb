' Shows incidents in a grid where each row has a level value. Level 0 rows are counted as
' incidents. Level 1 and 2 rows are blanked, tinted, and shown or hidden by three check boxes.
' PreInicializacion decides whether grouping and the file module are used. PostInicializacion then
' locks the associated and performer filters to the ids the caller set, and searches at once when
' an owner id is given. Picking an owner type reads that type's configuration row, which sets the
' owner picker's query and the search form its button loads through reflection. Delete and the
' edit form both receive the caller-set ids.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos

Public Class IncidenciasForm

#Region " Variables "

    ''' <summary>
    ''' The associated and performer form names come from the "Formulario" column of the owner
    ''' type's configuration row, read in the SelectedValueChanged handlers. The ClickBoton handlers
    ''' load and show the form those names point to.
    ''' </summary>
    Dim sFormulario_Realizador As String
    Dim sFormulario_Asociado As String
    Dim sFormulario_Resolutor As String

    ''' <summary>
    ''' A value above zero makes PostInicializacion preselect and lock the matching type filter. The
    ''' resolver value is only passed on to the edit form in CogeFormularioAccion.
    ''' </summary>
    Dim _IdTipoPropietario_Asociado As Integer
    Dim _IdTipoPropietario_Realizador As Integer
    Dim _IdTipoPropietario_Resolutor As Integer

    ''' <summary>
    ''' When the two owner ids add up to more than zero, PostInicializacion searches right away. A
    ''' set owner id also narrows the owner picker's query to that single owner.
    ''' </summary>
    Dim _IdPropietario_Asociado As Integer
    Dim _IdPropietario_Realizador As Integer

    ''' <summary>
    ''' Both values reach InformacionArchivos only when IdTipoPropietarioArchivo is above zero; with
    ''' zero the file module stays off.
    ''' </summary>
    Dim _IdTipoPropietarioArchivo As Integer
    Dim _IdCampoEspecificoTipoPropietarioArchivosTipos As Integer

    ''' <summary>
    ''' Each of these is sent to the delete procedure only when above zero, and both are always
    ''' copied to the edit form.
    ''' </summary>
    Dim _IdCampoEspecificoTipoPropietario_Incidencia As Integer
    Dim _IdCampoEspecificoTipoPropietario_TipoIncidencia As Integer

    ''' <summary>
    ''' When embedded, ConAgrupados is forced to False in PreInicializacion, and filter visibility
    ''' and grid height are reworked in PostInicializacion.
    ''' </summary>
    Dim _EsFormularioIncrustado As Boolean = False

    Dim _ConAgrupados As Boolean

#End Region

#Region " Propiedades "

    ''' <summary>
    ''' The setters of these properties only store the value. The values are read during
    ''' PreInicializacion, PostInicializacion, deletion and CogeFormularioAccion, so callers must
    ''' set them before the form initialises.
    ''' </summary>
    Public Property IdTipoPropietario_Asociado() As Integer
        Get
            Return _IdTipoPropietario_Asociado
        End Get
        Set(ByVal Value As Integer)
            _IdTipoPropietario_Asociado = Value
        End Set
    End Property

    Public Property IdTipoPropietario_Realizador() As Integer
        Get
            Return _IdTipoPropietario_Realizador
        End Get
        Set(ByVal Value As Integer)
            _IdTipoPropietario_Realizador = Value
        End Set
    End Property

    Public Property IdTipoPropietario_Resolutor() As Integer
        Get
            Return _IdTipoPropietario_Resolutor
        End Get
        Set(ByVal Value As Integer)
            _IdTipoPropietario_Resolutor = Value
        End Set
    End Property

    Public Property IdPropietario_Asociado() As Integer
        Get
            Return _IdPropietario_Asociado
        End Get
        Set(ByVal Value As Integer)
            _IdPropietario_Asociado = Value
        End Set
    End Property

    Public Property IdPropietario_Realizador() As Integer
        Get
            Return _IdPropietario_Realizador
        End Get
        Set(ByVal Value As Integer)
            _IdPropietario_Realizador = Value
        End Set
    End Property

    Public Property IdTipoPropietarioArchivo() As Integer
        Get
            Return _IdTipoPropietarioArchivo
        End Get
        Set(ByVal Value As Integer)
            _IdTipoPropietarioArchivo = Value
        End Set
    End Property


    Public Property IdCampoEspecificoTipoPropietarioArchivosTipos() As Integer
        Get
            Return _IdCampoEspecificoTipoPropietarioArchivosTipos
        End Get
        Set(ByVal Value As Integer)
            _IdCampoEspecificoTipoPropietarioArchivosTipos = Value
        End Set
    End Property


    Public Property IdCampoEspecificoTipoPropietario_Incidencia() As Integer
        Get
            Return _IdCampoEspecificoTipoPropietario_Incidencia
        End Get
        Set(ByVal Value As Integer)
            _IdCampoEspecificoTipoPropietario_Incidencia = Value
        End Set
    End Property

    Public Property IdCampoEspecificoTipoPropietario_TipoIncidencia() As Integer
        Get
            Return _IdCampoEspecificoTipoPropietario_TipoIncidencia
        End Get
        Set(ByVal Value As Integer)
            _IdCampoEspecificoTipoPropietario_TipoIncidencia = Value
        End Set
    End Property


    ''' <summary>
    ''' Establece un formulario normal do un formulario incrustado en otro
    ''' </summary>
    ''' <value>True si esta incrustado en otro formulario, false en caso ocntrario</value>
    ''' <returns>True si esta incrustado en otro formulario, false en caso ocntrario</returns>
    Public Property EsFormularioIncrustado() As Boolean
        Get
            Return _EsFormularioIncrustado
        End Get
        Set(ByVal Value As Boolean)
            _EsFormularioIncrustado = Value
        End Set
    End Property

    ''' <summary>
    ''' An embedded form resets this to False in PreInicializacion, whatever the caller set.
    ''' </summary>
    Public Property ConAgrupados() As Boolean
        Get
            Return _ConAgrupados
        End Get
        Set(ByVal Value As Boolean)
            _ConAgrupados = Value
        End Set
    End Property

#End Region

#Region " PreInicializacion "

    ''' <summary>
    ''' Takes the classification and types buttons off the extra toolbar and then removes that
    ''' toolbar itself, so those screens cannot be opened from here.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        Try
            EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonIncidenciasClasificacion)
            EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonIncidenciasTipos)
            EliminaBarra(uxToolStripOtros)

            ' The file module is configured only when a file owner type was given; its
            ' specific-field id is copied along with it.
            If IdTipoPropietarioArchivo > 0 Then
                Me.InformacionArchivos.IdCampoEspecificoTipoPropietarioArchivosTipos = IdCampoEspecificoTipoPropietarioArchivosTipos
                Me.InformacionArchivos.IdTipoPropietario = IdTipoPropietarioArchivo
                Me.InformacionArchivos.ModuloArchivosActivo = True
            End If

            ' The embedded check runs before the ConAgrupados test, so an embedded form always
            ' ends with the grouping panel and number column hidden.
            If Me.EsFormularioIncrustado Then
                Me.ConAgrupados = False
            End If

            If Not Me.ConAgrupados Then
                uxGroupBoxAgrupados.Visible = False
                uxColumnNumero.Visible = False
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PreInicializacion]")
        End Try
    End Sub

#End Region

#Region " Establecer acciones "

    ''' <summary>
    ''' The base setup runs first; each toolbar button then gets its handler stored in its Tag.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        ' Asignar Handlers a los botones
        MyBase.EstablecerManejadoresAcciones()
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
        uxToolStripButtonIncidenciasClasificacion.Tag = New EventHandler(AddressOf ClasificacionDeIncidencias)
        uxToolStripButtonIncidenciasTipos.Tag = New EventHandler(AddressOf TiposDeIncidencias)
    End Sub

#End Region

#Region " PostInicializacion "

    Public Overrides Sub PostInicializacion()
        Try
            ' The type combo is set before the owner because the owner lookup below uses
            ' MiembroValor and MiembroMostrar, which the type's SelectedValueChanged handler
            ' assigns.
            If IdTipoPropietario_Asociado > 0 Then
                uxfltTipoPropietario_Asociado.Enabled = False
                uxfltTipoPropietario_Asociado.Checked = True

                PonerValor(IdTipoPropietario_Asociado, uxfltTipoPropietario_Asociado.ComboBox)

                If IdPropietario_Asociado > 0 Then
                    uxfltPropietario_Asociado.Enabled = False
                    uxfltPropietario_Asociado.Checked = True

                    ' Valor is set before the display text is looked up. The filter therefore
                    ' keeps the id even when the text cannot be found.
                    uxfltPropietario_Asociado.Valor = IdPropietario_Asociado

                    ' The display text comes from the picker's loaded rows. If no table is loaded,
                    ' or the id is not among its rows, the text box keeps its current content.
                    If uxfltPropietario_Asociado.DataTable IsNot Nothing Then
                        Dim rRegistroUsuario As DataRow = CompruebaValorRegistro(uxfltPropietario_Asociado.DataTable, uxfltPropietario_Asociado.MiembroValor, IdPropietario_Asociado)
                        If rRegistroUsuario IsNot Nothing Then
                            uxfltPropietario_Asociado.TextoTextBox = rRegistroUsuario(uxfltPropietario_Asociado.MiembroMostrar)
                        End If
                    End If
                End If
            End If

            ' Follows the associated block above, except that the performer owner filter is
            ' checked but left enabled.
            If IdTipoPropietario_Realizador > 0 Then
                uxfltTipoPropietario_Realizador.Enabled = False
                uxfltTipoPropietario_Realizador.Checked = True

                PonerValor(IdTipoPropietario_Realizador, uxfltTipoPropietario_Realizador.ComboBox)

                If IdPropietario_Realizador > 0 Then
                    uxfltPropietario_Realizador.Checked = True

                    uxfltPropietario_Realizador.Valor = IdPropietario_Realizador

                    If uxfltPropietario_Realizador.DataTable IsNot Nothing Then
                        Dim rRegistroUsuario As DataRow = CompruebaValorRegistro(uxfltPropietario_Realizador.DataTable, uxfltPropietario_Realizador.MiembroValor, IdPropietario_Realizador)
                        If rRegistroUsuario IsNot Nothing Then
                            uxfltPropietario_Realizador.TextoTextBox = rRegistroUsuario(uxfltPropietario_Realizador.MiembroMostrar)
                        End If
                    End If
                End If
            End If

            ' Runs only for embedded forms; the inner comments give the order these steps need.
            If Me.EsFormularioIncrustado Then
                ' Para que sea visible esto es imprescindible, de otra manera siempre está oculto, no sé porque
                myGroupBoxFiltros.Visible = True

                ' Para que esto sea efectivo se debe hacer despues de hacer visible el GroupBox
                VisibilidadFiltros(myGroupBoxFiltros, myDataGridView, Nothing)

                ' Para que se muestren bien las barras laterales
                uxgrd.Height = uxToolStripContainer.ContentPanel.Height - uxgrd.Top - 2
            End If

            ' If the associated id is 0 and the performer id is 15, the sum is 15 and the grid
            ' fills at once. With both at 0 the user starts the search.
            If IdPropietario_Asociado + IdPropietario_Realizador > 0 Then
                Buscar(Nothing, Nothing)
            End If
            ' Toggling any of the three level check boxes re-applies row visibility to the current
            ' grid.
            AddHandler uxchkDetalle.CheckedChanged, AddressOf OcultarLineas
            AddHandler uxchkFecha.CheckedChanged, AddressOf OcultarLineas
            AddHandler uxchkPersona.CheckedChanged, AddressOf OcultarLineas

            ' When a picker asks for data, it reloads with the ProcSelect and ParametrosSelect
            ' that the type handlers configured.
            AddHandler uxfltPropietario_Asociado.DatosNecesitados, Sub()
                                                                       uxfltPropietario_Asociado.CargaDatos()
                                                                   End Sub

            AddHandler uxfltPropietario_Realizador.DatosNecesitados, Sub()
                                                                         uxfltPropietario_Realizador.CargaDatos()
                                                                     End Sub
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PostInicializacion]")
        End Try
    End Sub

#End Region

#Region " Clasificacion de incidencias "

    ''' <summary>
    ''' Opens the classification screen as a non-modal child of the main MDI window.
    ''' </summary>
    Private Sub ClasificacionDeIncidencias(ByVal sender As Object, ByVal e As EventArgs)
        Try
            With New IncidenciasClasificacionesForm
                .MdiParent = GLOBAL_FormularioPrincipalInstancia
                .Show()
            End With
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[ClasificacionDeIncidencias]")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the generic types screen as a non-modal MDI child with IdTipoDefinicion fixed at 23.
    ''' </summary>
    Private Sub TiposDeIncidencias(ByVal sender As Object, ByVal e As EventArgs)
        Try
            With New TiposForm
                .MdiParent = GLOBAL_FormularioPrincipalInstancia
                .IdTipoDefinicion = 23
                .Show()
            End With
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[TiposDeIncidencias]")
        End Try
    End Sub

#End Region

#Region " Buscar "

    ''' <summary>
    ''' Re-runs the search and then applies the level check boxes to the refreshed rows.
    ''' </summary>
    Private Sub CerradoFormularioAsignar(ByVal sender As Object, ByVal e As EventArgs)
        Busqueda()
        OcultarLineas(Nothing, Nothing)
    End Sub
#End Region

#Region " Cargar nuevos datos "

    ''' <summary>
    ''' Only the level parameter is added, and only when grouping is off. Level 0 is the level that
    ''' OcultarLineas ties to the detail box and that CubrirNumeroIncidencias counts. cadenaFiltrado
    ''' is left as received.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As GestorParametros, ByRef cadenaFiltrado As String)
        Try
            If Not ConAgrupados Then parametros.Add("@NivelMostrar", 0)
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[CogeInformacionFiltros]")
        End Try
    End Sub

    ''' <summary>
    ''' Rows a DataGridView binds start out visible, so the check boxes must be re-applied after
    ''' every search.
    ''' </summary>
    Public Overrides Sub Busqueda()
        MyBase.Busqueda()
        OcultarLineas(Nothing, Nothing)
    End Sub

#End Region

#Region " Eliminar "

    ''' <summary>
    ''' Follows the standard delete flow with extra parameters for the delete procedure.
    ''' bResultadoEliminacion ends True only when the row has been removed from the grid.
    ''' </summary>
    Public Overrides Sub Eliminar(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The update type marks this as a delete, and the notice generator filter below relies
            ' on it. It is set back to NoActualizar after the confirmation block and in the catch
            ' block.
            iTipoActualizacionGrid = TipoActualizacionGrid.DeleteRegistroExterno
            If bComprobarBloqueoRegistros Then
                If ComprobarBloqueo(TipoAccionEstandarFormulario.Eliminar) = True Then Exit Sub
            End If

            bResultadoEliminacion = False

            Dim drRegistroActual As DataRow = CogeRegistroActual(myDataGridView)
            If drRegistroActual Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            End If

            ' A selected row whose id is DBNull ends the method without any message.
            If drRegistroActual(Me.NombreIdRegistro) Is DBNull.Value Then Exit Sub

            If AvisoEnUso("No se puede eliminar el registro seleccionado porque se está visualizando.", drRegistroActual) Then Exit Sub

            ' This check runs only when global document locking is on and this form uses it with a
            ' nonzero document type.
            If GLOBAL_UsoBloqueoDocumentos Then
                If UsoBloqueoDocumento AndAlso IdTipoDocumento <> 0 Then
                    Dim parametro As New GestorParametros
                    parametro.Add("@IdTipoDocumento", IdTipoDocumento)
                    parametro.Add("@IdRegistro", drRegistroActual(Me.NombreIdRegistro))
                    Dim dtBloqueos As DataTable = [Select]("up_BloqueosDocumentos_Select", parametro)
                    If dtBloqueos IsNot Nothing AndAlso dtBloqueos.Rows.Count > 0 Then
                        Dim drRegistro As DataRow
                        Dim bRegistroOtroUsuario As Boolean
                        Dim blRegistroOtroUsuario As Boolean = False

                        ' The scan stops at the first lock held by another identity. For example,
                        ' if the current user is 4 and locks are held by 4 and 9, the second row
                        ' blocks the delete.
                        For Each drRegistro In dtBloqueos.Rows
                            bRegistroOtroUsuario = CInt(drRegistro("IdIdentidad")) <> GLOBAL_IdIdentidad
                            If bRegistroOtroUsuario Then
                                blRegistroOtroUsuario = True
                                Exit For
                            End If
                        Next

                        If blRegistroOtroUsuario Then
                            MsgBox("No se puede eliminar el registro seleccionado porque está bloqueado por otro usuario.", MsgBoxStyle.Exclamation, "Eliminar")
                            Exit Sub
                        End If
                    End If
                End If
            End If

            ' DefaultButton2 makes No the default answer. The style flags are added up and cast
            ' through Integer back to MsgBoxStyle.
            If MsgBox("¿Confirma la eliminación del registro?", CType(CType(MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Exclamation, Integer), MsgBoxStyle), "Confirmación") = MsgBoxResult.Yes Then
                ' ComprobacionEliminar may ask a second question when the incident has several
                ' owners; a No there skips the whole delete.
                If ComprobacionEliminar() Then

                    Me.Cursor = Cursors.WaitCursor

                    ' The current user's lock on the record is released before the delete
                    ' procedure runs, whatever that procedure then returns.
                    If GLOBAL_UsoBloqueoDocumentos OrElse GLOBAL_UsoActividadDocumentos Then
                        If UsoBloqueoDocumento AndAlso IdTipoDocumento <> 0 Then
                            Dim parametro As New GestorParametros
                            parametro.Add("@IdTipoDocumento", IdTipoDocumento)
                            parametro.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                            parametro.Add("@IdRegistro", drRegistroActual(Me.NombreIdRegistro))
                            Execute("up_BloqueosDocumentos_Delete", parametro)
                        End If
                    End If

                    ' If the delete procedure throws, the user sees its message, the cursor is
                    ' restored, and the row stays in the grid.
                    Try
                        Dim parametros As New GestorParametros
                        parametros.Add(NombreId, drRegistroActual(Me.NombreIdRegistro))

                        ' The two specific-field ids are optional parameters, added only when the
                        ' caller set them above zero.
                        If IdCampoEspecificoTipoPropietario_Incidencia > 0 Then
                            parametros.Add("@IdCampoEspecificoTipoPropietario_Incidencia", IdCampoEspecificoTipoPropietario_Incidencia)
                        End If

                        If IdCampoEspecificoTipoPropietario_TipoIncidencia > 0 Then
                            parametros.Add("@IdCampoEspecificoTipoPropietario_TipoIncidencia", IdCampoEspecificoTipoPropietario_TipoIncidencia)
                        End If

                        Execute(ProcDelete, parametros)
                    Catch ex As Exception

                        MsgBox("No se ha podido borrar el registro. " & ex.Message, MsgBoxStyle.Information, "Eliminar registro")
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End Try

                    ' Recogemos los resultados en el DataTable de 
                    ' Configuración del generador de envíos
                    If GLOBAL_GeneradorEnviosActivo Then
                        ' Notices are generated only when the generator table was already loaded
                        ' with rows. It is then re-read for this form's name, and only rows whose
                        ' IdTipo equals the current update type are used.
                        If myDataTableGeneradorEnvios IsNot Nothing Then
                            If myDataTableGeneradorEnvios.Rows.Count > 0 Then
                                ' Recogemos el DataTable relacionado
                                Dim parametros As New GestorParametros
                                parametros.Add("@Activo", 1)
                                parametros.Add("@NombreFormulario", Me.Name)
                                ' Re-reading replaces the cached generator table with the active
                                ' rows for this form.
                                myDataTableGeneradorEnvios = [Select]("up_GeneradorEnvios_Select", parametros)

                                ' Filtramos las filas para mostrar, en este caso avisos
                                myDataTableGeneradorEnvios.DefaultView.RowFilter = "IdTipo = " & iTipoActualizacionGrid

                                ' iRow indexes the filtered copy, and ToTable is rebuilt on each
                                ' pass with the same filter, so each index points to the same
                                ' generator row.
                                If myDataTableGeneradorEnvios.DefaultView.ToTable IsNot Nothing Then
                                    'para cada fila del filtro
                                    Dim iRow As Integer = 0
                                    For iRow = 0 To myDataTableGeneradorEnvios.DefaultView.ToTable.Rows.Count - 1
                                        ' Recogemos los datos del aviso eliminado
                                        Dim drDatosNuevos As DataRow = drRegistroActual.Table.NewRow
                                        Dim iColumn As Integer
                                        For iColumn = 0 To drRegistroActual.Table.Columns.Count - 1
                                            drDatosNuevos(iColumn) = drRegistroActual(iColumn)
                                        Next

                                        GenerarAviso(myDataTableGeneradorEnvios.DefaultView.ToTable, drDatosNuevos, iRow, Nothing)
                                    Next
                                End If
                                ' Limipiamos el filtro del DataTable
                                myDataTableGeneradorEnvios.DefaultView.RowFilter = String.Empty
                            End If
                        End If
                    End If

                    ' The row is removed and changes are accepted locally, so the grid drops it
                    ' without a reload; the counter is then refreshed.
                    drRegistroActual.Delete()
                    myDataTable.AcceptChanges()
                    ActualizaContador()
                    bResultadoEliminacion = True

                    Me.Cursor = Cursors.Default
                End If
            End If
            ' Reached after a confirmed delete, a declined confirmation, or a refused
            ' ComprobacionEliminar.
            iTipoActualizacionGrid = TipoActualizacionGrid.NoActualizar
        Catch ex As Exception
            iTipoActualizacionGrid = TipoActualizacionGrid.NoActualizar
            ControlErrores.Log(ex, Me, True, "No se ha podido borrar la incidencia.")
        End Try
    End Sub

#End Region

#Region " Gestión datos realizador "

    ''' <summary>
    ''' Copies the selected row's Incidencia text into the detail box. With no current row, the box
    ''' keeps its previous text.
    ''' </summary>
    Private Sub uxgrd_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrd.SelectionChanged
        Try
            Dim drRegistroActual As DataRow = CogeRegistroActual(uxgrd)

            If drRegistroActual IsNot Nothing Then
                uxtxtIncidencia.Text = drRegistroActual("Incidencia").ToString
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxgrd_SelectionChanged]")
        End Try
    End Sub
    ''' <summary>
    ''' Re-applies the group-row blanking and colours after each sort.
    ''' </summary>
    Private Sub uxgrd_Sorted(ByVal sender As Object, ByVal e As EventArgs) Handles uxgrd.Sorted
        PintarGrid()
    End Sub

    ''' <summary>
    ''' The owner filter can be used only while its type filter is checked.
    ''' </summary>
    Private Sub uxfltTipoPropietario_Asociado_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltTipoPropietario_Asociado.CheckedChanged
        uxfltPropietario_Asociado.Enabled = uxfltTipoPropietario_Asociado.Checked
    End Sub

    ''' <summary>
    ''' Clears the owner choice, then reads the configuration row for the chosen type. That row
    ''' gives the label, the filter parameter name, the value and display columns, the query
    ''' procedure and the search form name. With no row, ProcSelect is emptied so the picker has no
    ''' query.
    ''' </summary>
    Private Sub uxfltTipoPropietario_Asociado_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltTipoPropietario_Asociado.SelectedValueChanged
        Try
            With uxfltPropietario_Asociado
                .TextoTextBox = ""
                .Valor = 0

                Dim drRegistro As DataRow = SelectRegistro("up_nc_IncidenciasTiposPropietarios_Select", "@IdTipoPropietario", uxfltTipoPropietario_Asociado.Valor)

                If drRegistro IsNot Nothing Then
                    .Texto = drRegistro("Nombre")
                    .NombreParametroFiltrado = drRegistro("ParametroBuscar")
                    .MiembroValor = drRegistro("RegistroId")
                    .MiembroMostrar = drRegistro("RegistroMostrar")
                    .ProcSelect = drRegistro("ProcedimientoSelect")
                    ' For a preset owner, the query parameters are replaced by one parameter named
                    ' by the row's RegistroId value, and the data loads at once.
                    If IdPropietario_Asociado > 0 Then
                        .ParametrosSelect.Parametros.Clear()
                        .ParametrosSelect.Parametros.Add(drRegistro("RegistroId"), IdPropietario_Asociado)
                        .CargaDatos()
                    End If
                    sFormulario_Asociado = drRegistro("Formulario").ToString
                Else
                    .ProcSelect = String.Empty
                End If

            End With

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxfltTipoPropietario_Asociado_SelectedValueChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing until a type has supplied a form name. Otherwise it shows the resolved form as
    ''' a modal dialog in selection mode, then copies the chosen name and id into the filter.
    ''' </summary>
    Private Sub uxfltPropietario_Asociado_ClickBoton(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltPropietario_Asociado.ClickBoton
        If IsNullOrNothing(sFormulario_Asociado, "") = "" Then Exit Sub

        Try
            Dim sMetodo As String
            Dim iPosicion As Integer

            Dim oComprobacion As Object = Nothing
            Dim tTipoFormulario As System.Type = Nothing

            ' The name is split at its last dot. For example, "Modulo.Clientes" loads assembly
            ' "Modulo" and passes "Clientes". A name without a dot is resolved from the entry
            ' assembly.
            iPosicion = Microsoft.VisualBasic.InStrRev(sFormulario_Asociado, ".")
            If iPosicion > 0 Then
                Dim sEnsamblado As String = Microsoft.VisualBasic.Mid(sFormulario_Asociado, 1, iPosicion - 1)
                ' Mid is 1-based. With a 15-character name and the last dot at 7, characters 1–6
                ' form the assembly and the 8 characters from position 8 form the rest.
                sMetodo = Microsoft.VisualBasic.Mid(sFormulario_Asociado, iPosicion + 1, sFormulario_Asociado.Length - iPosicion)

                Dim aAssembly As Reflection.Assembly = Reflection.Assembly.Load(sEnsamblado)
                Comun.WindowsAPI.CogerObjetosParaInvocacion(aAssembly, oComprobacion, tTipoFormulario, sMetodo, Nothing)
            Else
                sMetodo = sFormulario_Asociado
                Comun.WindowsAPI.CogerObjetosParaInvocacion(System.Reflection.Assembly.GetEntryAssembly, oComprobacion, tTipoFormulario, sMetodo, Nothing)
            End If

            ' The object is tried as the newer search form type first, then the older one. The
            ' dialog is modal, so the selected name and id are read after it closes.
            Dim formularioComprobacion2017 As GalvaraFormBusqueda20 = TryCast(oComprobacion, GalvaraFormBusqueda20)
            Dim formularioComprobacion As GalvaraFormBusqueda = TryCast(oComprobacion, GalvaraFormBusqueda)
            If formularioComprobacion2017 IsNot Nothing Then
                formularioComprobacion2017.ModoSeleccion = True
                formularioComprobacion2017.ShowDialog()

                uxfltPropietario_Asociado.TextoTextBox = formularioComprobacion2017.NombreRegistroSeleccionado
                uxfltPropietario_Asociado.Valor = formularioComprobacion2017.IdRegistroSeleccionado
            Else
                formularioComprobacion.ModoSeleccion = True
                formularioComprobacion.ShowDialog()

                uxfltPropietario_Asociado.TextoTextBox = formularioComprobacion.NombreRegistroSeleccionado
                uxfltPropietario_Asociado.Valor = formularioComprobacion.IdRegistroSeleccionado
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxfltPropietario_Asociado_ClickBoton]")
        End Try
    End Sub

    ''' <summary>
    ''' The performer owner filter can be used only while its type filter is checked.
    ''' </summary>
    Private Sub uxfltTipoPropietario_Realizador_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltTipoPropietario_Realizador.CheckedChanged
        uxfltPropietario_Realizador.Enabled = uxfltTipoPropietario_Realizador.Checked
    End Sub

    ''' <summary>
    ''' Works like the associated handler, but preloads for any nonzero IdPropietario_Realizador
    ''' rather than only for positive ones.
    ''' </summary>
    Private Sub uxfltTipoPropietario_Realizador_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltTipoPropietario_Realizador.SelectedValueChanged
        Try
            With uxfltPropietario_Realizador
                .TextoTextBox = ""
                .Valor = 0

                Dim drRegistro As DataRow = SelectRegistro("up_nc_IncidenciasTiposPropietarios_Select", "@IdTipoPropietario", uxfltTipoPropietario_Realizador.Valor)

                If drRegistro IsNot Nothing Then
                    .Texto = drRegistro("Nombre")
                    .NombreParametroFiltrado = drRegistro("ParametroBuscar")
                    .MiembroValor = drRegistro("RegistroId")
                    .MiembroMostrar = drRegistro("RegistroMostrar")
                    .ProcSelect = drRegistro("ProcedimientoSelect")
                    If IdPropietario_Realizador <> 0 Then
                        .ParametrosSelect.Parametros.Clear()
                        .ParametrosSelect.Parametros.Add(drRegistro("RegistroId"), IdPropietario_Realizador)
                        .CargaDatos()
                    End If
                    sFormulario_Realizador = drRegistro("Formulario").ToString
                Else
                    .ProcSelect = String.Empty
                End If

            End With

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxfltTipoPropietario_Realizador_SelectedValueChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' Same resolution and selection steps as the associated picker, driven by
    ''' sFormulario_Realizador.
    ''' </summary>
    Private Sub uxfltPropietario_Realizador_ClickBoton(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltPropietario_Realizador.ClickBoton
        If IsNullOrNothing(sFormulario_Realizador, "") = "" Then Exit Sub

        Try
            Dim sMetodo As String
            Dim iPosicion As Integer

            Dim oComprobacion As Object = Nothing
            Dim tTipoFormulario As System.Type = Nothing

            iPosicion = Microsoft.VisualBasic.InStrRev(sFormulario_Realizador, ".")
            If iPosicion > 0 Then
                Dim sEnsamblado As String = Microsoft.VisualBasic.Mid(sFormulario_Realizador, 1, iPosicion - 1)
                sMetodo = Microsoft.VisualBasic.Mid(sFormulario_Realizador, iPosicion + 1, sFormulario_Realizador.Length - iPosicion)

                Dim aAssembly As Reflection.Assembly = Reflection.Assembly.Load(sEnsamblado)
                Comun.WindowsAPI.CogerObjetosParaInvocacion(aAssembly, oComprobacion, tTipoFormulario, sMetodo, Nothing)
            Else
                sMetodo = sFormulario_Realizador
                Comun.WindowsAPI.CogerObjetosParaInvocacion(System.Reflection.Assembly.GetEntryAssembly, oComprobacion, tTipoFormulario, sMetodo, Nothing)
            End If

            Dim formularioComprobacion2017 As GalvaraFormBusqueda20 = TryCast(oComprobacion, GalvaraFormBusqueda20)
            Dim formularioComprobacion As GalvaraFormBusqueda = TryCast(oComprobacion, GalvaraFormBusqueda)
            If formularioComprobacion2017 IsNot Nothing Then
                formularioComprobacion2017.ModoSeleccion = True
                formularioComprobacion2017.ShowDialog()

                uxfltPropietario_Realizador.TextoTextBox = formularioComprobacion2017.NombreRegistroSeleccionado
                uxfltPropietario_Realizador.Valor = formularioComprobacion2017.IdRegistroSeleccionado
            Else
                formularioComprobacion.ModoSeleccion = True
                formularioComprobacion.ShowDialog()

                uxfltPropietario_Realizador.TextoTextBox = formularioComprobacion.NombreRegistroSeleccionado
                uxfltPropietario_Realizador.Valor = formularioComprobacion.IdRegistroSeleccionado
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxfltPropietario_Realizador_ClickBoton]")
        End Try
    End Sub

#End Region

#Region " Formularios "

    ''' <summary>
    ''' Every action opens the same edit form type, which receives all the caller-set ids. The
    ''' resolver type id is passed as IdTipoPropietario_Resolucion.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        Dim IncidenciasForm As New IncidenciasModiForm
        With IncidenciasForm
            .IdTipoPropietario_Asociado = IdTipoPropietario_Asociado
            .IdTipoPropietario_Realizador = IdTipoPropietario_Realizador
            .IdTipoPropietario_Resolucion = IdTipoPropietario_Resolutor

            .IdPropietario_Asociado = IdPropietario_Asociado
            .IdPropietario_Realizador = IdPropietario_Realizador

            .IdCampoEspecificoTipoPropietario_Incidencia = IdCampoEspecificoTipoPropietario_Incidencia
            .IdCampoEspecificoTipoPropietario_TipoIncidencia = IdCampoEspecificoTipoPropietario_TipoIncidencia
        End With
        Return IncidenciasForm
    End Function

#End Region

#Region " Carga de datos "

    ''' <summary>
    ''' After each load, group rows are formatted first, then level 0 rows are counted into the
    ''' total box.
    ''' </summary>
    Public Overrides Sub DespuesCargarDatos()
        PintarGrid()
        CubrirNumeroIncidencias()
    End Sub

    ''' <summary>
    ''' A grid refresh for a record only re-applies the group-row formatting.
    ''' </summary>
    Public Overrides Sub ActualizaGrid(ByRef id As Integer)
        PintarGrid()
    End Sub

    ''' <summary>
    ''' Level 1 rows keep their date but lose hour, associated owner, type, incident text and
    ''' classification, and are painted khaki. Level 2 rows also get a DBNull date and are painted
    ''' sandy brown. Level 0 rows and any other level are left unchanged.
    ''' </summary>
    Private Sub PintarGrid()
        Try
            For Each dgrRow As DataGridViewRow In uxgrd.Rows
                Select Case CInt(dgrRow.Cells(uxColumnNivel.Name).Value)
                    Case 1
                        dgrRow.Cells(uxColumnHora.Name).Value = String.Empty
                        dgrRow.Cells(uxColumnNombrePropietarioAsociado.Name).Value = String.Empty
                        dgrRow.Cells(uxColumnTipoIncidencia.Name).Value = String.Empty
                        dgrRow.Cells(uxColumnIncidencia.Name).Value = String.Empty
                        dgrRow.Cells(uxColumnClasificadoComo.Name).Value = String.Empty
                        For Each dgrCell As DataGridViewCell In dgrRow.Cells
                            dgrCell.Style.BackColor = Color.Khaki
                        Next

                    Case 2
                        dgrRow.Cells(uxColumnFecha.Name).Value = DBNull.Value
                        dgrRow.Cells(uxColumnHora.Name).Value = String.Empty
                        dgrRow.Cells(uxColumnNombrePropietarioAsociado.Name).Value = String.Empty
                        dgrRow.Cells(uxColumnTipoIncidencia.Name).Value = String.Empty
                        dgrRow.Cells(uxColumnIncidencia.Name).Value = String.Empty
                        dgrRow.Cells(uxColumnClasificadoComo.Name).Value = String.Empty
                        For Each dgrCell As DataGridViewCell In dgrRow.Cells
                            dgrCell.Style.BackColor = Color.SandyBrown
                        Next
                End Select
            Next
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PintarGrid]")
        End Try
    End Sub

#End Region

#Region " Comprobacion eliminar "

    ''' <summary>
    ''' Starts as True and asks for confirmation only when the incident has more than one owner.
    ''' Zero or one owner passes without a question, and any error returns False.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Try
            ComprobacionEliminar = True

            Dim drand As DataRow = CogeRegistroActual(uxgrd)
            If drand Is Nothing Then MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar registro.") : Return False

            ' Número propietarios
            Dim dtPropietariosIncidencia As DataTable = [Select]("up_nc_Incidencias_Propietarios_Select", "@IdIncidencia", drand(Me.NombreIdRegistro))
            If dtPropietariosIncidencia IsNot Nothing AndAlso dtPropietariosIncidencia.Rows.Count > 1 Then
                ComprobacionEliminar = MsgBox("Existe más de un propietario asignado al registro, si elimina se desasignarán, ¿Continuar?." _
                                              , MsgBoxStyle.YesNo, "Eliminar registro.") = MsgBoxResult.Yes
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[ComprobacionEliminar]")
            ComprobacionEliminar = False
        End Try
    End Function

#End Region

#Region " Visualización "

    ''' <summary>
    ''' Level 0 rows follow the detail box, level 1 the date box and level 2 the person box; other
    ''' levels keep their visibility. Binding is suspended during the loop so hiding the row the
    ''' currency manager points at does not raise an error.
    ''' </summary>
    Private Sub OcultarLineas(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If uxgrd.DataSource IsNot Nothing Then

                uxgrd.BindingContext(uxgrd.DataSource).SuspendBinding()
                For Each dgrRow As DataGridViewRow In uxgrd.Rows
                    Select Case CInt(dgrRow.Cells(uxColumnNivel.Name).Value)
                        Case 0
                            dgrRow.Visible = uxchkDetalle.Checked
                        Case 1
                            dgrRow.Visible = uxchkFecha.Checked
                        Case 2
                            dgrRow.Visible = uxchkPersona.Checked
                    End Select
                Next
                uxgrd.BindingContext(uxgrd.DataSource).ResumeBinding()

            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[OcultarLineas]")
        End Try
    End Sub

    ''' <summary>
    ''' Counts every level 0 row, visible or hidden. Rows at levels 1, 0, 0, 2, 0 give a total of 3.
    ''' </summary>
    Private Sub CubrirNumeroIncidencias()
        Try
            Dim iTotal As Integer = 0

            For Each dgrRow As DataGridViewRow In uxgrd.Rows
                If CInt(dgrRow.Cells(uxColumnNivel.Name).Value) = 0 Then
                    iTotal = iTotal + 1
                End If
            Next

            uxtxtTotal.Text = iTotal

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[CubrirNumeroIncidencias]")
        End Try
    End Sub

#End Region

End Class
