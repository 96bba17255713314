' Searches and lists incidents in a grid whose rows come at three levels: single incidents, date
' group rows and person group rows. The user can filter them by the kind and identity of an
' associated owner and of a performer. Callers set the preset properties before the form
' initializes: PreInicializacion shapes the layout, and PostInicializacion applies the presets to
' the filters and may start a search. The Busqueda override reapplies the level checkboxes through
' OcultarLineas after each base search, and DespuesCargarDatos then blanks and colors the group
' rows and counts the incident rows. Each owner filter takes its lookup procedure and picker form
' from a configuration row read when its owner type changes, and the picker is created by
' reflection from that form name. Deletion checks document locks and extra owners, calls the
' delete procedure and feeds any configured notice generators before removing the row from the
' grid.
Imports Recursos
Imports Recursos.Declaraciones
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports System.Reflection
Imports System.Data.SqlClient
Imports Recursos.Comun.ControlErrores
Imports System.Linq

Public Class IncidenciasConArbolForm
    Inherits GalvaraFormBusqueda20

    ''' <summary>
    ''' Name of the picker form for the performer owner, either as Assembly.Form or as a bare form
    ''' name. It is set from the configuration row's Formulario column when the performer type
    ''' changes and read by uxfltPropietario_Realizador_ClickBoton, where an empty value makes the
    ''' button do nothing.
    ''' </summary>
    Private sFormulario_Realizador As String
    ''' <summary>
    ''' Same as sFormulario_Realizador but for the associated owner, read by
    ''' uxfltPropietario_Asociado_ClickBoton.
    ''' </summary>
    Private sFormulario_Asociado As String
    Private sFormulario_Resolutor As String


    ''' <summary>
    ''' Preset values read during initialization. A type id above zero checks, locks and selects the
    ''' matching type filter in PostInicializacion, and all of these values are handed to the edit
    ''' form built by CogeFormularioAccion.
    ''' </summary>
    Public Property IdTipoPropietario_Asociado As Integer
    Public Property IdTipoPropietario_Realizador As Integer
    Public Property IdTipoPropietario_Resolutor As Integer
    ''' <summary>
    ''' A preset owner id above zero, together with its type, checks the owner filter, restricts its
    ''' lookup to that single record and triggers an initial search.
    ''' </summary>
    Public Property IdPropietario_Asociado As Integer
    Public Property IdPropietario_Realizador As Integer
    ''' <summary>
    ''' Above zero, this turns on the file module of InformacionArchivos in PreInicializacion, with
    ''' this owner type and IdCampoEspecificoTipoPropietarioArchivosTipos.
    ''' </summary>
    Public Property IdTipoPropietarioArchivo As Integer
    Public Property IdCampoEspecificoTipoPropietarioArchivosTipos As Integer
    ''' <summary>
    ''' These two are sent as extra delete parameters in Eliminar only when above zero, and they are
    ''' always handed to the edit form.
    ''' </summary>
    Public Property IdCampoEspecificoTipoPropietario_Incidencia As Integer
    Public Property IdCampoEspecificoTipoPropietario_TipoIncidencia As Integer

    ''' <summary>
    ''' When True the form runs embedded: grouping is turned off, the filter group is toggled, the
    ''' bottom toolbar panel is hidden and the second panel of the root split is collapsed.
    ''' </summary>
    Public Property EsFormularioIncrustado As Boolean = False

    Public Property ConAgrupados As Boolean


    ''' <summary>
    ''' Removes the classification and type buttons along with their toolbar, then adjusts the
    ''' layout from the preset properties. Any error is logged rather than stopping the form.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        Try

            EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonIncidenciasClasificacion)
            EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonIncidenciasTipos)
            EliminaBarra(uxToolStripOtros)


            If IdTipoPropietarioArchivo > 0 Then
                InformacionArchivos.IdCampoEspecificoTipoPropietarioArchivosTipos = IdCampoEspecificoTipoPropietarioArchivosTipos
                InformacionArchivos.IdTipoPropietario = IdTipoPropietarioArchivo
                InformacionArchivos.ModuloArchivosActivo = True
            End If


            ' Embedded forms override whatever the caller set for ConAgrupados, so this must stay
            ' before the visibility check below.
            If EsFormularioIncrustado Then
                ConAgrupados = False

            End If
            If Not ConAgrupados Then
                uxGroupBoxAgrupados.Visible = False
                uxColumnNumero.Visible = False
            End If

            ' Only instances of IncidenciasModoArbolForm keep the tree panel and the details side
            ' panel; any other instance collapses both.
            If Not (TypeOf Me Is IncidenciasModoArbolForm) Then
                uxSplitContainerArbol.Panel2Collapsed = True
                uxSplitContainerDetalles.Panel1Collapsed = True
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[PreInicializacion]")
        End Try
    End Sub

    ''' <summary>
    ''' Each toolbar button's Tag holds the handler it runs. The base class is called first, so
    ''' these assignments replace any Tag it set on the same buttons.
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

        uxToolStripButtonIncidenciasClasificacion.Tag = New EventHandler(AddressOf ClasificacionDeIncidencias)
        uxToolStripButtonIncidenciasTipos.Tag = New EventHandler(AddressOf TiposDeIncidencias)
    End Sub
    ''' <summary>
    ''' Turns the presets into filter states. Type filters are disabled so the user cannot change
    ''' them. The associated owner filter is disabled too, while the performer owner filter is only
    ''' checked and stays editable.
    ''' </summary>
    Public Overrides Sub PostInicializacion()


        Try

            If IdTipoPropietario_Asociado > 0 Then
                uxfltTipoPropietario_Asociado.Enabled = False
                uxfltTipoPropietario_Asociado.Checked = True
                PonerValor(IdTipoPropietario_Asociado, uxfltTipoPropietario_Asociado.ComboBox)


                If IdPropietario_Asociado > 0 Then
                    uxfltPropietario_Asociado.Enabled = False
                    uxfltPropietario_Asociado.Checked = True
                    uxfltPropietario_Asociado.Valor = IdPropietario_Asociado
                    ' If no data has been loaded into the owner filter, its DataTable is Nothing
                    ' and only the id is set, so the displayed text stays empty.
                    If uxfltPropietario_Asociado.DataTable IsNot Nothing Then
                        ' CompruebaValorRegistro looks up the row whose MiembroValor column
                        ' matches the preset id, so the box can show its MiembroMostrar text; with
                        ' no match the text is left as it was.
                        Dim dr As DataRow = CompruebaValorRegistro(uxfltPropietario_Asociado.DataTable, uxfltPropietario_Asociado.MiembroValor, IdPropietario_Asociado)

                        If dr IsNot Nothing Then
                            uxfltPropietario_Asociado.TextoTextBox = dr.Item(uxfltPropietario_Asociado.MiembroMostrar)
                        End If
                    End If

                End If

            End If
            If IdTipoPropietario_Realizador > 0 Then
                uxfltTipoPropietario_Realizador.Enabled = False
                uxfltTipoPropietario_Realizador.Checked = True
                PonerValor(IdTipoPropietario_Realizador, uxfltTipoPropietario_Realizador.ComboBox)

                If IdPropietario_Realizador > 0 Then
                    uxfltPropietario_Realizador.Checked = True
                    uxfltPropietario_Realizador.Valor = IdPropietario_Realizador
                    If uxfltPropietario_Realizador.DataTable IsNot Nothing Then
                        Dim dr As DataRow = CompruebaValorRegistro(uxfltPropietario_Realizador.DataTable, uxfltPropietario_Realizador.MiembroValor, IdPropietario_Realizador)
                        If dr IsNot Nothing Then
                            uxfltPropietario_Realizador.TextoTextBox = dr.Item(uxfltPropietario_Realizador.MiembroMostrar)
                        End If
                    End If
                End If
            End If

            ' Filtrar toggles the filter group, so this single call flips its visibility from
            ' whatever state it had.
            If EsFormularioIncrustado Then

                Filtrar(Nothing, Nothing)
                uxToolStripContainer.BottomToolStripPanelVisible = False
                uxSplitContainerRaiz.Panel2Collapsed = True
            End If

            ' Runs an initial search when either owner is preset; for example 12 + 0 = 12 > 0
            ' triggers it.
            If IdPropietario_Asociado + IdPropietario_Realizador > 0 Then
                Buscar(Nothing, Nothing)
            End If
            ' Attached only at this point, so any CheckedChanged or DatosNecesitados events raised
            ' during the steps above reach none of these handlers.
            AddHandler uxchkDetalle.CheckedChanged, AddressOf OcultarLineas
            AddHandler uxchkFecha.CheckedChanged, AddressOf OcultarLineas
            AddHandler uxchkPersona.CheckedChanged, AddressOf OcultarLineas

            ' Each owner filter loads its own data through CargaDatos when it raises
            ' DatosNecesitados, using the ProcSelect set by its type's SelectedValueChanged
            ' handler.
            AddHandler uxfltPropietario_Asociado.DatosNecesitados, AddressOf uxfltPropietario_Asociado.CargaDatos
            AddHandler uxfltPropietario_Realizador.DatosNecesitados, AddressOf uxfltPropietario_Realizador.CargaDatos

        Catch ex As Exception
            Log(ex, Me, True, "[PostInicializacion]")
        End Try


    End Sub

    ''' <summary>
    ''' Opens the classification maintenance form as a non-modal MDI child of the main form. The
    ''' local reference is dropped at once, so this form keeps no link to it.
    ''' </summary>
    Private Sub ClasificacionDeIncidencias(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            Dim gc As New IncidenciasClasificacionesForm

            gc.MdiParent = GLOBAL_FormularioPrincipalInstancia
            gc.Show()
            gc = Nothing
        Catch ex As Exception
            Log(ex, Me, True, "[ClasificacionDeIncidencias]")
        End Try

    End Sub

    ''' <summary>
    ''' Opens the type maintenance form as a non-modal MDI child, restricted to a single type
    ''' definition.
    ''' </summary>
    Private Sub TiposDeIncidencias(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            Dim gc As New TiposForm

            gc.MdiParent = GLOBAL_FormularioPrincipalInstancia
            gc.IdTipoDefinicion = 23 ' Tipos de incidencias
            gc.Show()
            gc = Nothing
        Catch ex As Exception
            Log(ex, Me, True, "[TiposDeIncidencias]")
        End Try

    End Sub


    ''' <summary>
    ''' Refreshes the grid after a form closes: it runs the search again and reapplies the level
    ''' checkboxes.
    ''' </summary>
    Private Sub CerradoFormularioAsignar(ByVal sender As Object, ByVal e As System.EventArgs)
        Busqueda()
        OcultarLineas(Nothing, Nothing)
    End Sub

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As GestorParametros, ByRef cadenaFiltrado As String)

        Try
            If Not ConAgrupados Then parametros.Add("@NivelMostrar", 0)

        Catch ex As Exception
            Log(ex, Me, True, "[CogeInformacionFiltros]")
        End Try

    End Sub
    ''' <summary>
    ''' After the base search, hides the rows whose level checkbox is cleared, so every new result
    ''' set respects the current checkboxes.
    ''' </summary>
    Public Overrides Sub Busqueda()
        MyBase.Busqueda()

        OcultarLineas(Nothing, Nothing)

    End Sub
    ''' <summary>
    ''' Deletes the selected incident in stages: selection and in-use checks, the document lock
    ''' check, user confirmation plus ComprobacionEliminar, release of this user's lock, the delete
    ''' procedure, notices from configured generators, and finally removal of the row from the local
    ''' table. bResultadoEliminacion becomes True only when all of these stages complete.
    ''' </summary>
    Public Overrides Sub Eliminar(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim bBloqueado As Boolean
        Dim drRegistroActual As DataRow
        Dim dtBloqueosDocumento As DataTable
        Dim drBloqueosDocumento As DataRow

        Try

            ' Set first because the notice step below filters generators by IdTipo equal to this
            ' value.
            Me.iTipoActualizacionGrid = TipoActualizacionGridEnum.Borrado

            If bComprobarBloqueoRegistros Then
                If ComprobarBloqueo(TipoAccionEstandarFormulario.Borrado) Then Return
            End If

            Me.bResultadoEliminacion = False

            drRegistroActual = CogeRegistroActual(myDataGridView)
            If drRegistroActual Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            Else
                ' A row with a null id is skipped without any message.
                If drRegistroActual.Item(NombreIdRegistro) Is DBNull.Value Then Exit Sub
                If AvisoEnUso("No se puede eliminar el registro seleccionado porque se está visualizando.", drRegistroActual) Then Exit Sub
            End If


            'Control de Bloqueos a nivel de Documentos
            If GLOBAL_UsoBloqueoDocumentos AndAlso UsoBloqueoDocumento AndAlso IdTipoDocumento <> 0 Then
                Dim gp As New GestorParametros

                gp.Add("@IdTipoDocumento", IdTipoDocumento)
                gp.Add("@IdRegistro", drRegistroActual.Item(NombreIdRegistro))
                dtBloqueosDocumento = [Select]("up_BloqueosDocumentos_Select", gp)

                ' Any lock row held by another identity blocks the delete, while locks held by the
                ' current identity do not. A missing or empty result means there are no locks.
                If dtBloqueosDocumento IsNot Nothing AndAlso dtBloqueosDocumento.Rows.Count > 0 Then

                    For Each drBloqueosDocumento In dtBloqueosDocumento.Rows

                        If CInt(drBloqueosDocumento.Item("IdIdentidad")) <> GLOBAL_IdIdentidad Then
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

            ' Because of AndAlso, ComprobacionEliminar runs, and may ask its own question, only
            ' after the user answers Yes. The default button is No.
            If MsgBox("¿Confirma la eliminación del registro?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Confirmación") = MsgBoxResult.Yes AndAlso ComprobacionEliminar() Then
                Cursor = Cursors.WaitCursor

                ' The current user's lock on this record is released before deleting whenever
                ' either lock tracking or activity tracking is on globally.
                If GLOBAL_UsoBloqueoDocumentos OrElse GLOBAL_UsoActividadDocumentos Then
                    If UsoBloqueoDocumento AndAlso IdTipoDocumento <> 0 Then
                        Dim gp As New GestorParametros

                        gp.Add("@IdTipoDocumento", IdTipoDocumento)
                        gp.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                        gp.Add("@IdRegistro", drRegistroActual.Item(NombreIdRegistro))

                        Execute("up_BloqueosDocumentos_Delete", gp)
                    End If
                End If

                Try
                    Dim gp As New GestorParametros

                    ' The id goes under the parameter name NombreId, taking its value from the
                    ' NombreIdRegistro column of the selected row.
                    gp.Add(NombreId, drRegistroActual.Item(NombreIdRegistro))

                    If IdCampoEspecificoTipoPropietario_Incidencia > 0 Then
                        gp.Add("@IdCampoEspecificoTipoPropietario_Incidencia", IdCampoEspecificoTipoPropietario_Incidencia)

                    End If
                    If IdCampoEspecificoTipoPropietario_TipoIncidencia > 0 Then
                        gp.Add("@IdCampoEspecificoTipoPropietario_TipoIncidencia", IdCampoEspecificoTipoPropietario_TipoIncidencia)

                    End If

                    Execute(ProcDelete, gp)
                Catch ex As Exception 'Llave foránea. El registro está siendo usado
                    ' Any failure here shows the server message and ends the method with the
                    ' cursor restored, leaving bResultadoEliminacion False and the row still in
                    ' the grid.
                    MsgBox("No se ha podido borrar el registro. " & ex.Message, MsgBoxStyle.Information, "Eliminar registro")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End Try

                ' Notices are generated only when the generator feature is on and the form already
                ' holds generator rows. The table is then reloaded with the active generators for
                ' this form's name.
                If GLOBAL_GeneradorEnviosActivo AndAlso myDataTableGeneradorEnvios IsNot Nothing AndAlso myDataTableGeneradorEnvios.Rows.Count > 0 Then
                    Dim gp As GestorParametros
                    Dim drNueva As DataRow
                    Dim iFila As Integer
                    Dim iColumna As Integer

                    gp = New GestorParametros
                    gp.Add("@Activo", 1)
                    gp.Add("@NombreFormulario", Me.Name)
                    myDataTableGeneradorEnvios = [Select]("up_GeneradorEnvios_Select", gp)
                    ' Keeps only the generators whose IdTipo equals the numeric value of the
                    ' update type set at the start of Eliminar.
                    myDataTableGeneradorEnvios.DefaultView.RowFilter = "IdTipo = " & Me.iTipoActualizacionGrid

                    If myDataTableGeneradorEnvios.DefaultView.ToTable IsNot Nothing Then
                        For iFila = 0 To myDataTableGeneradorEnvios.DefaultView.ToTable.Rows.Count - 1
                            ' Each generator gets a fresh detached copy of the row, built from the
                            ' same table schema column by column, so its data is still available
                            ' after the Delete below.
                            drNueva = drRegistroActual.Table.NewRow

                            For iColumna = 0 To drRegistroActual.Table.Columns.Count - 1
                                drNueva.Item(iColumna) = drRegistroActual.Item(iColumna)
                            Next

                            Me.GenerarAviso(myDataTableGeneradorEnvios.DefaultView.ToTable, drNueva, iFila, Nothing)
                        Next
                    End If

                    ' Clearing the filter leaves the reloaded table unfiltered for later use.
                    myDataTableGeneradorEnvios.DefaultView.RowFilter = String.Empty
                End If

                ' Delete followed by AcceptChanges removes the row from myDataTable outright
                ' instead of leaving it marked as deleted. ActualizaContador then refreshes the
                ' count.
                drRegistroActual.Delete()
                myDataTable.AcceptChanges()
                ActualizaContador()

                Me.bResultadoEliminacion = True
                Me.Cursor = Cursors.Default

            End If

            ' Reset so that later grid updates are not treated as deletions; this also runs when
            ' the user declines the confirmation.
            Me.iTipoActualizacionGrid = TipoActualizacionGridEnum.ActualizaciónDesconocida


        Catch ex As Exception
            Me.iTipoActualizacionGrid = TipoActualizacionGridEnum.ActualizaciónDesconocida
            Log(ex, Me, True, "No se ha podido borrar la incidencia.")
        End Try

    End Sub

    ''' <summary>
    ''' Shows the full text of the selected row's Incidencia column in the text box. With no current
    ''' row, the box keeps its previous text.
    ''' </summary>
    Private Sub uxgrd_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrd.SelectionChanged

        Try

            Dim drRegistroActual As DataRow

            drRegistroActual = CogeRegistroActual(uxgrd)

            If drRegistroActual IsNot Nothing Then

                uxtxtIncidencia.Text = drRegistroActual("Incidencia").ToString

            End If

        Catch ex As Exception
            Log(ex, Me, True, "[uxgrd_SelectionChanged]")
        End Try

    End Sub

    ''' <summary>
    ''' Sorting reorders the rows, so group colors and blanked cells are applied again.
    ''' </summary>
    Private Sub uxgrd_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrd.Sorted
        PintarGrid()
    End Sub

    ''' <summary>
    ''' The owner filter is usable only while its type filter is checked.
    ''' </summary>
    Private Sub uxfltTipoPropietario_Asociado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario_Asociado.CheckedChanged
        uxfltPropietario_Asociado.Enabled = uxfltTipoPropietario_Asociado.Checked
    End Sub

    ''' <summary>
    ''' Reconfigures the associated owner filter for the newly chosen type. The previous selection
    ''' is cleared first. The configuration row for the type then supplies the caption, the search
    ''' parameter name, the value and display columns, the lookup procedure and the picker form
    ''' name.
    ''' </summary>
    Private Sub uxfltTipoPropietario_Asociado_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario_Asociado.SelectedValueChanged
        Dim drSel As DataRow

        Try

            With uxfltPropietario_Asociado
                .TextoTextBox = ""
                .Valor = 0

                drSel = SelectRegistro("up_nc_IncidenciasTiposPropietarios_Select", "@IdTipoPropietario", uxfltTipoPropietario_Asociado.Valor)

                If drSel IsNot Nothing Then

                    .Texto = drSel("Nombre")
                    .NombreParametroFiltrado = drSel("ParametroBuscar")

                    .MiembroValor = drSel("RegistroId")
                    .MiembroMostrar = drSel("RegistroMostrar")
                    .ProcSelect = drSel("ProcedimientoSelect")
                    ' With a preset owner, the lookup is restricted to that one record. The
                    ' parameter is named by the RegistroId column's value, so a RegistroId of X
                    ' with preset 12 sends X = 12 and loads only that record.
                    If IdPropietario_Asociado > 0 Then

                        .ParametrosSelect.Parametros.Clear()
                        .ParametrosSelect.Parametros.Add(drSel("RegistroId"), IdPropietario_Asociado)

                        .CargaDatos()
                    End If

                    sFormulario_Asociado = drSel.Item("Formulario").ToString

                Else
                    ' An unknown type leaves the filter without a lookup procedure and makes the
                    ' picker button do nothing.
                    .ProcSelect = String.Empty
                    sFormulario_Asociado = String.Empty
                End If

            End With

        Catch ex As Exception
            Log(ex, Me, True, "[uxfltTipoPropietario_Asociado_SelectedValueChanged]")
        End Try

    End Sub

    ''' <summary>
    ''' Opens the picker form named in sFormulario_Asociado by reflection, in selection mode, then
    ''' copies the chosen name and id into the owner filter.
    ''' </summary>
    Private Sub uxfltPropietario_Asociado_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltPropietario_Asociado.ClickBoton

        If IsNullOrNothing(sFormulario_Asociado, "") <> "" Then

            Try
                Dim dot As Integer = 0
                Dim sensamblado As String
                Dim sformulario As String

                Dim ensamblado As System.Reflection.Assembly
                Dim tipoObjeto As System.Type = Nothing
                Dim objeto As Object = Nothing

                Dim intefazFormulario As Comun.ControlUX.GalvaraFormBusqueda20
                Dim intefazFormulario10 As Comun.ControlUX.GalvaraFormBusqueda

                ' The last dot splits the assembly from the form. For "A.B.Form", InStrRev returns
                ' 4, so the assembly is "A.B" and Mid(s, 5, 8 - 4) gives "Form". With no dot, the
                ' form is looked up in the entry assembly.
                dot = InStrRev(sFormulario_Asociado, ".")

                If dot > 0 Then
                    sensamblado = Mid(sFormulario_Asociado, 1, dot - 1)
                    sformulario = Mid(sFormulario_Asociado, dot + 1, sFormulario_Asociado.Length - dot)
                    ensamblado = Assembly.Load(sensamblado)
                Else
                    sformulario = sFormulario_Asociado
                    ensamblado = System.Reflection.Assembly.GetEntryAssembly
                End If

                ' objeto is relied on to hold the created form after this call.
                WindowsAPI.CogerObjetosParaInvocacion(ensamblado, objeto, tipoObjeto, sformulario)

                intefazFormulario = TryCast(objeto, Comun.ControlUX.GalvaraFormBusqueda20)

                intefazFormulario10 = TryCast(objeto, Comun.ControlUX.GalvaraFormBusqueda)
                ' The newer GalvaraFormBusqueda20 base is tried first. If the object is neither
                ' type, the call on the older type throws and is logged.
                If intefazFormulario IsNot Nothing Then

                    intefazFormulario.ModoSeleccion = True
                    intefazFormulario.ShowDialog()

                    ' Name and id are read after the dialog closes and copied whatever the dialog
                    ' result, then the picker is disposed.
                    uxfltPropietario_Asociado.TextoTextBox = intefazFormulario.NombreRegistroSeleccionado
                    uxfltPropietario_Asociado.Valor = intefazFormulario.IdRegistroSeleccionado
                    intefazFormulario.Dispose()

                Else

                    intefazFormulario10.ModoSeleccion = True
                    intefazFormulario10.ShowDialog()

                    uxfltPropietario_Asociado.TextoTextBox = intefazFormulario10.NombreRegistroSeleccionado
                    uxfltPropietario_Asociado.Valor = intefazFormulario10.IdRegistroSeleccionado
                    intefazFormulario10.Dispose()

                End If

            Catch ex As Exception
                Log(ex, Me, True, "[uxfltPropietario_Asociado_ClickBoton]")
            End Try

        End If

    End Sub

    Private Sub uxfltTipoPropietario_Realizador_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario_Realizador.CheckedChanged
        uxfltPropietario_Realizador.Enabled = uxfltTipoPropietario_Realizador.Checked
    End Sub

    ''' <summary>
    ''' Mirrors the associated owner handler, except that a preset performer id restricts the lookup
    ''' whenever it is non-zero, not only when it is above zero.
    ''' </summary>
    Private Sub uxfltTipoPropietario_Realizador_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario_Realizador.SelectedValueChanged
        Dim drSel As DataRow

        Try

            With uxfltPropietario_Realizador
                .TextoTextBox = ""
                .Valor = 0
                drSel = SelectRegistro("up_nc_IncidenciasTiposPropietarios_Select", "@IdTipoPropietario", uxfltTipoPropietario_Realizador.Valor)

                If drSel IsNot Nothing Then

                    .Texto = drSel("Nombre")

                    .NombreParametroFiltrado = drSel("ParametroBuscar")

                    .MiembroValor = drSel("RegistroId")
                    .MiembroMostrar = drSel("RegistroMostrar")
                    .ProcSelect = drSel("ProcedimientoSelect")
                    If IdPropietario_Realizador <> 0 Then

                        .ParametrosSelect.Parametros.Clear()
                        .ParametrosSelect.Parametros.Add(drSel("RegistroId"), IdPropietario_Realizador)
                        .CargaDatos()
                    End If

                    sFormulario_Realizador = drSel.Item("Formulario").ToString

                Else
                    .ProcSelect = String.Empty
                    sFormulario_Realizador = String.Empty
                End If

            End With

        Catch ex As Exception
            Log(ex, Me, True, "[uxfltTipoPropietario_Realizador_SelectedValueChanged]")
        End Try

    End Sub

    ''' <summary>
    ''' Same picker flow as uxfltPropietario_Asociado_ClickBoton, using sFormulario_Realizador and
    ''' filling the performer filter.
    ''' </summary>
    Private Sub uxfltPropietario_Realizador_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltPropietario_Realizador.ClickBoton
        If IsNullOrNothing(sFormulario_Realizador, "") <> "" Then


            Try
                Dim dot As Integer = 0
                Dim sensamblado As String
                Dim sformulario As String

                Dim ensamblado As System.Reflection.Assembly
                Dim tipoObjeto As System.Type = Nothing
                Dim objeto As Object = Nothing

                Dim intefazFormulario As Comun.ControlUX.GalvaraFormBusqueda20
                Dim intefazFormulario10 As Comun.ControlUX.GalvaraFormBusqueda

                dot = InStrRev(sFormulario_Realizador, ".")

                If dot > 0 Then
                    sensamblado = Mid(sFormulario_Realizador, 1, dot - 1)
                    sformulario = Mid(sFormulario_Realizador, dot + 1, sFormulario_Realizador.Length - dot)
                    ensamblado = Assembly.Load(sensamblado)
                Else
                    sformulario = sFormulario_Realizador
                    ensamblado = System.Reflection.Assembly.GetEntryAssembly
                End If

                WindowsAPI.CogerObjetosParaInvocacion(ensamblado, objeto, tipoObjeto, sformulario)

                intefazFormulario = TryCast(objeto, Comun.ControlUX.GalvaraFormBusqueda20)

                intefazFormulario10 = TryCast(objeto, Comun.ControlUX.GalvaraFormBusqueda)
                If intefazFormulario IsNot Nothing Then

                    intefazFormulario.ModoSeleccion = True
                    intefazFormulario.ShowDialog()

                    uxfltPropietario_Realizador.TextoTextBox = intefazFormulario.NombreRegistroSeleccionado
                    uxfltPropietario_Realizador.Valor = intefazFormulario.IdRegistroSeleccionado
                    intefazFormulario.Dispose()

                Else

                    intefazFormulario10.ModoSeleccion = True
                    intefazFormulario10.ShowDialog()

                    uxfltPropietario_Realizador.TextoTextBox = intefazFormulario10.NombreRegistroSeleccionado
                    uxfltPropietario_Realizador.Valor = intefazFormulario10.IdRegistroSeleccionado
                    intefazFormulario10.Dispose()

                End If

            Catch ex As Exception
                Log(ex, Me, True, "[uxfltPropietario_Realizador_ClickBoton]")
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Toggles the filter group and moves the root split container into the space the filters
    ''' leave. When showing, with grid 669 and filters 98, the grid becomes 571 and its top moves
    ''' just below the filters.
    ''' </summary>
    Public Overrides Sub Filtrar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            uxGroupBoxFiltros.Visible = Not uxGroupBoxFiltros.Visible


            If uxGroupBoxFiltros.Visible Then
                uxSplitContainerRaiz.Height = uxSplitContainerRaiz.Height - uxGroupBoxFiltros.Height
                uxSplitContainerRaiz.Top = uxGroupBoxFiltros.Top + uxGroupBoxFiltros.Height
            Else
                ' When hiding, the grid grows by the filter height but never past the content
                ' panel minus 4. With content 683, grid 571 and filters 98: 571 + 98 = 669 ≤ 679,
                ' so the height becomes 669.
                If uxToolStripContainer.ContentPanel.Height - 4 >= uxSplitContainerRaiz.Height + uxGroupBoxFiltros.Height Then
                    uxSplitContainerRaiz.Height = uxSplitContainerRaiz.Height + uxGroupBoxFiltros.Height
                Else
                    ' With content 683, grid 600 and filters 98, 698 exceeds 679, so the height is
                    ' capped at 679.
                    uxSplitContainerRaiz.Height = uxToolStripContainer.ContentPanel.Height - 4
                End If

                uxSplitContainerRaiz.Top = uxGroupBoxFiltros.Top
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[Filtrar]")
        End Try
    End Sub

    ''''Métodos heredados base de la plantilla.
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20

        ' The same edit form is returned for every action type. It carries this form's presets, so
        ' it starts with the same owners and field ids; the resolver type is passed as
        ' IdTipoPropietario_Resolucion.
        Dim fr As New IncidenciasModiForm


        With fr
            .IdTipoPropietario_Asociado = IdTipoPropietario_Asociado
            .IdTipoPropietario_Realizador = IdTipoPropietario_Realizador
            .IdTipoPropietario_Resolucion = IdTipoPropietario_Resolutor

            .IdPropietario_Asociado = IdPropietario_Asociado
            .IdPropietario_Realizador = IdPropietario_Realizador
            .IdCampoEspecificoTipoPropietario_Incidencia = IdCampoEspecificoTipoPropietario_Incidencia
            .IdCampoEspecificoTipoPropietario_TipoIncidencia = IdCampoEspecificoTipoPropietario_TipoIncidencia
        End With
        Return fr


    End Function
    ''' <summary>
    ''' Group rows are painted first, and then the incident rows are counted from the level column.
    ''' </summary>
    Public Overrides Sub DespuesCargarDatos()
        PintarGrid()
        CubrirNumeroIncidencias()

    End Sub
    ''' <summary>
    ''' Any grid update repaints the group rows.
    ''' </summary>
    Public Overrides Sub ActualizaGrid(ByRef id As Integer)
        PintarGrid()
    End Sub

    ''' <summary>
    ''' Styles the group rows from their Nivel cell: date rows keep only the date and are colored
    ''' Khaki, and person rows lose the date too and are colored SandyBrown. Incident rows are left
    ''' as they are. A Nivel value that CInt cannot convert, such as DBNull, throws, which stops the
    ''' pass at that row and logs the error.
    ''' </summary>
    Private Sub PintarGrid()
        Dim dgr As DataGridViewRow

        Try

            For Each dgr In uxgrd.Rows
                Select Case CInt(dgr.Cells(uxColumnNivel.Name).Value)

                    Case TipoNivelIncidencia.Fecha

                        dgr.Cells(uxColumnHora.Name).Value = String.Empty
                        dgr.Cells(uxColumnNombrePropietarioAsociado.Name).Value = String.Empty
                        dgr.Cells(uxColumnTipoIncidencia.Name).Value = String.Empty
                        dgr.Cells(uxColumnIncidencia.Name).Value = String.Empty
                        dgr.Cells(uxColumnClasificadoComo.Name).Value = String.Empty

                        For Each dgc As DataGridViewCell In dgr.Cells
                            dgc.Style.BackColor = Drawing.Color.Khaki

                        Next
                    Case TipoNivelIncidencia.Persona

                        ' The date cell gets DBNull, while the other cleared cells get an empty
                        ' string.
                        dgr.Cells(uxColumnFecha.Name).Value = DBNull.Value
                        dgr.Cells(uxColumnHora.Name).Value = String.Empty
                        dgr.Cells(uxColumnNombrePropietarioAsociado.Name).Value = String.Empty
                        dgr.Cells(uxColumnTipoIncidencia.Name).Value = String.Empty
                        dgr.Cells(uxColumnIncidencia.Name).Value = String.Empty
                        dgr.Cells(uxColumnClasificadoComo.Name).Value = String.Empty

                        For Each dgc As DataGridViewCell In dgr.Cells
                            dgc.Style.BackColor = Drawing.Color.SandyBrown

                        Next

                End Select
            Next


        Catch ex As Exception
            Log(ex, Me, True, "[PintarGrid]")
        End Try

    End Sub

    ''' <summary>
    ''' Asks for confirmation when the incident has more than one owner, since deleting unassigns
    ''' them. With 0 or 1 owners it returns True without asking. Errors return False, which keeps
    ''' Eliminar from deleting.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Dim lRes As Boolean
        Dim drRegistroActual As DataRow

        Try
            lRes = True

            drRegistroActual = CogeRegistroActual(uxgrd)


            If drRegistroActual Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar registro.")
                ' Exit Try skips the owner query and leaves lRes True.
                Exit Try
            End If

            Dim dtPropietarios As DataTable = [Select]("up_nc_Incidencias_Propietarios_Select", "@IdIncidencia", drRegistroActual.Item(NombreIdRegistro))


            If dtPropietarios IsNot Nothing AndAlso dtPropietarios.Rows.Count > 1 Then
                lRes = MsgBox("Existe más de un propietario asignado al registro, si elimina se desasignarán, ¿Continuar?.", MsgBoxStyle.YesNo, "Eliminar registro.") = MsgBoxResult.Yes
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[ComprobacionEliminar]")
            lRes = False
        End Try

        Return lRes

    End Function


    ''' <summary>
    ''' Shows or hides each row according to the checkbox for its level. Binding is suspended during
    ''' the loop because a bound DataGridView refuses to hide the row at the currency manager's
    ''' current position. With no data source, nothing is done.
    ''' </summary>
    Private Sub OcultarLineas(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim dgr As DataGridViewRow

        Try
            If uxgrd.DataSource IsNot Nothing Then
                uxgrd.BindingContext(uxgrd.DataSource).SuspendBinding()

                For Each dgr In uxgrd.Rows
                    Select Case CInt(dgr.Cells(uxColumnNivel.Name).Value)

                        Case TipoNivelIncidencia.Detalle
                            dgr.Visible = uxchkDetalle.Checked

                        Case TipoNivelIncidencia.Fecha
                            dgr.Visible = uxchkFecha.Checked

                        Case TipoNivelIncidencia.Persona
                            dgr.Visible = uxchkPersona.Checked

                    End Select
                Next

                uxgrd.BindingContext(uxgrd.DataSource).ResumeBinding()

            End If

        Catch ex As Exception
            Log(ex, Me, True, "[OcultarLineas]")
        End Try

    End Sub

    ''' <summary>
    ''' Counts the rows at the Detalle level, hidden ones included, and shows the total; with 2
    ''' person, 3 date and 10 incident rows it shows 10.
    ''' </summary>
    Private Sub CubrirNumeroIncidencias()
        Dim iTotal As Integer = 0
        Dim dgr As DataGridViewRow

        Try
            For Each dgr In uxgrd.Rows

                If CInt(dgr.Cells(uxColumnNivel.Name).Value) = TipoNivelIncidencia.Detalle Then iTotal += 1
            Next

            uxtxtTotal.Text = iTotal

        Catch ex As Exception
            Log(ex, Me, True, "[CubrirNumeroIncidencias]")
        End Try

    End Sub

    ''' <summary>The levels of the grid's rows: an incident, a date group, a person group.</summary>
    Private Enum TipoNivelIncidencia
        ''' <summary>
        ''' Without explicit values the members are 0, 1 and 2 in declaration order. The Nivel
        ''' column is compared against them through CInt, so reordering them changes how every row
        ''' is classified.
        ''' </summary>
        Detalle
        Fecha
        Persona
    End Enum

End Class
