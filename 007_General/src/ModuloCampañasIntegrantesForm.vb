' Lists the members of one or more campaigns in a search grid and lets the user edit, delete,
' re-assign and inspect them. PreInicializacion reads keys from ModuloCampañasForm.Config to
' decide which optional modules (contacts, files, reports, notices) are switched on and how the
' staff filter loads. PostInicializacion then pre-fills that filter and may run the first search.
' Toolbar actions are attached through the buttons' Tag. Grid clicks open related forms that are
' loaded by reflection from type strings kept in the owner-type configuration. The campaign filter
' stores its selected ids in sFiltroIdsCampaña, which the query filter and the member-state filter
' both read.
Imports Recursos
Imports Recursos.Comun.EnviarEmail
Imports Recursos.ModuloArchivos
Imports Recursos.Comun.Impresiones
Imports System.Data.SqlClient
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Avisos
Imports Recursos.Comun

Public Class ModuloCampañasIntegrantesForm
    Inherits GalvaraFormBusqueda20

    ''' <summary>
    ''' Holds the configured form string for the staff filter's button. When it is empty,
    ''' uxfltPersonal_ClickBoton does nothing.
    ''' </summary>
    Dim sFormulario_Personal As String

    ''' <summary>
    ''' Stays Nothing unless PreInicializacion finds one of the two contact configuration keys
    ''' positive, so the grid handlers check it before use.
    ''' </summary>
    Dim moduloContactos As ModuloContactos

    ''' <summary>
    ''' A positive value set before initialisation locks the campaign filter to this campaign and
    ''' starts a search in PostInicializacion. The value is also passed to the edit form that
    ''' CogeFormularioAccion builds.
    ''' </summary>
    Public Property IdCampaña As Integer

#Region "Override"
    Public Overrides Sub PreInicializacion()
        Try
            ' IsNullOrNothing with a default of 0 means a missing configuration key counts as 0,
            ' which leaves the matching feature switched off. The same pattern repeats for files,
            ' reports and notices below.
            Dim IdTipoPropietarioContactosIntegrante As Integer = IsNullOrNothing(ModuloCampañasForm.Config.instance.getValue("Contactos_IdTipoPropietario_CampañaIntegrante"), 0)

            ' The contacts module is created when either the member contact type or the campaign
            ' person-contact type is positive. If only the second is set, the module still exists
            ' but its contact and listing buttons are hidden by the check below.
            If IdTipoPropietarioContactosIntegrante > 0 Or CInt(IsNullOrNothing(ModuloCampañasForm.Config.instance.
                                                                           getValue("PersonasContacto_IdTipoPropietario_Campaña"), 0)) > 0 _
                                                        Then
                moduloContactos = New ModuloContactos(Me, IdTipoPropietarioContactosIntegrante,
                                 IsNullOrNothing(ModuloCampañasForm.Config.instance.getValue("Contactos_IdTipoPropietarioRealizador"), 0),
                                 IsNullOrNothing(ModuloCampañasForm.Config.instance.getValue("PersonasContacto_IdTipoPropietario_CampañaIntegrante"), 0))
                With moduloContactos
                    ' The realizador owner is the logged-in user only when the user's type equals
                    ' the configured staff type. For any other user it is 0.
                    .IdPropietario_Realizador = If(Declaraciones.GLOBAL_IdTipoUsuario = CInt(IsNullOrNothing(ModuloCampañasForm.Config.instance.getValue("IdTipoUsuarioPersonal"), 0)),
                                                GLOBAL_IdUsuario, 0)
                    If IdTipoPropietarioContactosIntegrante = 0 Then
                        .MostrarBotonesContacto = False
                        .MostrarBotonesListados = False
                    End If
                    .AgregaBarraModulo()
                End With
            End If

            'Archivos
            Dim IdTipoPropiedatarioArchivosCampaña As Integer = IsNullOrNothing(ModuloCampañasForm.Config.instance.getValue("Archivos_IdTipoPropietario_CampañaIntegrante"), 0)
            If IdTipoPropiedatarioArchivosCampaña > 0 Then
                With InformacionArchivos
                    .ModuloArchivosActivo = True
                    .IdTipoPropietario = CInt(ModuloCampañasForm.Config.instance.getValue("Archivos_IdTipoPropietario_CampañaIntegrante"))
                End With
            End If

            'Informes
            Dim IdOrigenImpresionCampaña As Integer = IsNullOrNothing(ModuloCampañasForm.Config.instance.getValue("Informes_IdOrigenImpresion_CampañaIntegrante"), 0)
            ' Reports run with UsarVersion2 and use the configured print origin. The value is read
            ' a second time with CInt, so it must be numeric once it is present.
            If IdOrigenImpresionCampaña > 0 Then
                With InformacionInformes
                    .ModuloInformesActivo = True
                    .UsarVersion2 = True
                    .IdOrigenImpresion = CInt(ModuloCampañasForm.Config.instance.getValue("Informes_IdOrigenImpresion_CampañaIntegrante"))
                End With
            End If

            'Avisos
            Dim IdTipoPropietarioAvisosCampañaIntegrantes As Integer = IsNullOrNothing(ModuloCampañasForm.Config.instance.getValue("Avisos_IdTipoPropietario_CampañaIntegrante"), 0)
            If IdTipoPropietarioAvisosCampañaIntegrantes > 0 Then
                With InformacionAvisos
                    .ModuloAvisosActivo = True
                    .IdTipoPropietario = CInt(ModuloCampañasForm.Config.instance.getValue("Avisos_IdTipoPropietario_CampañaIntegrante"))
                End With
            End If

            'Personal
            uxfltPersonal.ProcSelect = ModuloCampañasForm.Config.instance.getValue("Personal_ProcSelect").ToString
            uxfltPersonal.MiembroValor = ModuloCampañasForm.Config.instance.getValue("Personal_RegistroId").ToString
            uxfltPersonal.MiembroMostrar = ModuloCampañasForm.Config.instance.getValue("Personal_RegistroNombre").ToString
            uxfltPersonal.NombreParametroFiltrado = ModuloCampañasForm.Config.instance.getValue("Personal_ParametroFiltrado").ToString
            uxfltPersonal.AutoCargarDatos = True
            sFormulario_Personal = ModuloCampañasForm.Config.instance.getValue("Personal_Formulario").ToString

            ' When the form opens for a given campaign, the filter is checked, filled with that
            ' campaign's name and disabled so the user cannot change it. If no record is found,
            ' the filter remains checked but has no value.
            If Me.IdCampaña > 0 Then
                uxfltCampaña.Checked = True
                Dim dr As DataRow = Datos.SelectRegistro("up_cp_Campañas_Select", "@IdCampaña", IdCampaña)
                If Not dr Is Nothing Then
                    uxfltCampaña.TextoTextBox = dr.Item("Nombre").ToString
                    uxfltCampaña.Valor = IdCampaña
                    uxfltCampaña.Enabled = False
                End If
            End If

            ' The cross-sales button is removed from the toolbar unless GLOBAL_IdAplicacion equals
            ' 5.
            If GLOBAL_IdAplicacion <> 5 Then EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonVentasCruzadas)

            uxColumnContactos.Image = CType(GLOBAL_ResourceManager.GetObject("TelefonoVerde16"), Image)

            ' The contacts pop-up grid is shown and focused by uxgrd_CellClick. Losing focus hides
            ' it again, so clicking anywhere else closes it.
            AddHandler uxgrdContactos.LostFocus, _
            Sub()
                uxgrdContactos.Visible = False
            End Sub

            ' The state colours are per-cell styles applied by PintaGrid, so they are repainted
            ' after each sort as well as after each data load.
            AddHandler uxgrd.Sorted, _
             Sub()
                 PintaGrid()
             End Sub

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PreInicializacion]")
        End Try
    End Sub


    ''' <summary>
    ''' Actions are stored as EventHandler objects in each button's Tag instead of being attached to
    ''' Click. This runs after the base class's own setup.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        uxToolStripButtonNuevo.Tag = New System.EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New System.EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New System.EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New System.EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New System.EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New System.EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New System.EventHandler(AddressOf Buscar)

        uxToolStripButtonEliminarSeleccionados.Tag = New EventHandler(AddressOf EliminarSeleccionados)
        uxToolStripButtonAñadirIntegrantes.Tag = New EventHandler(AddressOf AñadirIntegrantes)
        uxToolStripButtonAsignarPersonal.Tag = New EventHandler(AddressOf AsignarPersonal)
        uxToolStripButtonVentasCruzadas.Tag = New EventHandler(AddressOf VentasCruzadas)

    End Sub

    ''' <summary>
    ''' When the user is staff, the staff filter is pre-set to the user's own record. Errors in that
    ''' lookup are swallowed by the inner Try, so they never stop the rest of the initialisation.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Try
            If GLOBAL_IdTipoUsuario = CInt(IsNullOrNothing(ModuloCampañasForm.Config.instance.getValue("IdTipoUsuarioPersonal"), 0)) _
                AndAlso GLOBAL_IdUsuario > 0 Then
                Try
                    ' The configured select procedure is called with the configured id column name
                    ' as the parameter name. Checked is set even when no row comes back, which
                    ' leaves the filter checked with no text.
                    Dim dr As DataRow = SelectRegistro(uxfltPersonal.ProcSelect, uxfltPersonal.MiembroValor, GLOBAL_IdUsuario)
                    If Not dr Is Nothing Then
                        uxfltPersonal.TextoTextBox = dr.Item(uxfltPersonal.MiembroMostrar).ToString
                        uxfltPersonal.Valor = GLOBAL_IdUsuario
                    End If
                    uxfltPersonal.Checked = True
                Catch ex As Exception

                End Try
            End If

            EstablecerColumnaLineaMultiple(uxgrd, uxColumnObservacionesIntegrante)

            ' A search runs automatically only when the form was opened for a specific campaign.
            ' Otherwise the user must start one.
            If Me.IdCampaña > 0 Then
                Buscar(Nothing, Nothing)
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PostInicializacion]")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes each selected row after a Yes/No confirmation whose default button is No. A failure
    ''' on one row is recorded in bCorrecto and the loop goes on, so the user sees a single warning
    ''' at the end instead of one per row.
    ''' </summary>
    Private Sub EliminarSeleccionados(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim bCorrecto = True
            If MsgBox("¿Confirma la eliminación de los registros?", MsgBoxStyle.DefaultButton2 + _
                   MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Confirmación") = MsgBoxResult.Yes Then
                Me.Cursor = Cursors.WaitCursor
                For Each drTemp As DataRow In CogeListaRegistrosSeleccionados(uxgrd)
                    Try
                        ' The database delete runs first. The local row is marked deleted and
                        ' AcceptChanges then drops it from myDataTable, so a row whose delete
                        ' failed stays visible. The counter is refreshed after each row.
                        Execute(ProcDelete, NombreId, drTemp.Item(NombreIdRegistro))
                        drTemp.Delete()
                        Me.myDataTable.AcceptChanges()
                        ActualizaContador()
                    Catch dex As Exception
                        bCorrecto = False
                    End Try
                Next
                Me.Cursor = Cursors.Default
            End If
            If Not bCorrecto Then
                MsgBox("No se ha podido borrar algún registro.", MsgBoxStyle.Information, "Eliminar registros")
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[EliminarSeleccionados]")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the add-members form as a non-modal MDI child for the campaign chosen in the filter.
    ''' When that form closes, the search is re-run so the new members appear.
    ''' </summary>
    Private Sub AñadirIntegrantes(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' A campaign value that is zero or negative shows a message and returns before any
            ' form is created.
            If uxfltCampaña.ValorNullableOfInteger > 0 = False Then
                MsgBox("Atención. Seleccione una campaña.", MsgBoxStyle.Information, "Añadir integrantes")
                Exit Sub
            End If

            Dim frm As New ModuloCampañasAñadirIntegrantesModiForm
            AddHandler frm.FormClosed, _
                Sub()
                    Me.Buscar(Nothing, Nothing)
                End Sub
            With frm
                .IdCampaña = uxfltCampaña.ValorNullableOfInteger
                .MdiParent = GLOBAL_FormularioPrincipalInstancia
                .Show()
            End With

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[AñadirIntegrantes]")
        End Try
    End Sub

    ''' <summary>
    ''' Assigns one staff member to all selected members in a single database call. All the selected
    ''' rows must belong to the same campaign, because the staff dialog is opened for that one
    ''' campaign.
    ''' </summary>
    Private Sub AsignarPersonal(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New ModuloCampañasIntegrantesPersonalForm
        Try

            'Miramos si los integrantes son de la misma campaña y si están seleccionados
            Dim dt As DataTable = CogeDataTableRegistrosSeleccionados(uxgrd)
            If dt Is Nothing Then
                MsgBox("Debe de seleccionar al menos un registro.", MsgBoxStyle.Information, "Asignar personal")
            Else
                ' This local shadows the IdCampaña property. Only the campaign of the selected
                ' rows is used here.
                Dim IdCampaña As Integer = 0
                Dim bMismaCampaña As Boolean = True
                ' The first row sets the campaign id and each later row is compared with it. For
                ' example, campaigns 7, 7, 9 give 7, then a match, then a mismatch at 9, which
                ' clears bMismaCampaña.
                For Each dr As DataRow In dt.Rows
                    If IdCampaña > 0 AndAlso CInt(dr.Item("IdCampaña")) <> IdCampaña Then
                        bMismaCampaña = False
                    Else
                        IdCampaña = CInt(dr.Item("IdCampaña"))
                    End If
                Next

                If Not bMismaCampaña Then
                    MsgBox("Atención. Debe de seleccionar integrantes de la misma campaña.", MsgBoxStyle.Information, "Asignar personal")
                Else
                    ' Joins the selected member ids with commas, for example 12,15,20. The update
                    ' procedure receives this as @CadenaIdsCampañaIntegrante.
                    Dim cadenaValores As String = Datos.CogeCadenaValores(dt, NombreIdRegistro, ","c)
                    If Not String.IsNullOrEmpty(cadenaValores) Then
                        With frm
                            .IdCampaña = IdCampaña
                            Dim resultadoDialogo As DialogResult = .ShowDialog(Me)
                            If resultadoDialogo <> System.Windows.Forms.DialogResult.Cancel Then
                                'Pulsado OK
                                If .Personal IsNot DBNull.Value OrElse _
                                        (MsgBox("Atención. No se va a asignar personal,¿Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes) Then
                                    Execute("up_cp_CampañasIntegrantes_Update_Personal", "@CadenaIdsCampañaIntegrante", cadenaValores, _
                                            "@IdCampañaPersonal", .Personal)
                                    ' The grid is updated in place with the chosen name instead of
                                    ' being reloaded. Each selected cell writes to its own row, so
                                    ' every selected row shows the new staff name.
                                    For Each dgColumn As DataGridViewCell In uxgrd.SelectedCells
                                        uxgrd.Rows(dgColumn.RowIndex).Cells(uxColumnCampañaPersonal.Name).Value = .PersonalNombre
                                    Next
                                End If
                            End If
                        End With
                    End If
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[AsignarPersonal]")
        End Try
    End Sub

    ''' <summary>
    ''' Creates the cross-sales form by type name from GeneralFG.dll in GLOBAL_Ruta and fills its
    ''' properties through reflection, because the form is not referenced at compile time. It is
    ''' then shown modally for the current row.
    ''' </summary>
    Private Sub VentasCruzadas(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim drRegistro As DataRow = CogeRegistroActual(uxgrd)
            If drRegistro Is Nothing Then
                MsgBox("Debe de seleccionar un registro.", MsgBoxStyle.Information, "Crear venta cruzada")
            Else
                Dim frm As New Object
                Dim tFormulario As Type = Nothing
                InstanciarObjetoSinReferencia(frm, tFormulario, GLOBAL_Ruta & "\GeneralFG.dll", "VentasCruzadasModiForm")

                ' IdTipoEntidad is set to 1082 for owner type 1 and to 1083 for owner type 3. For
                ' any other owner type the property is left unset.
                If CInt(IsNullOrNothing(drRegistro.Item("IdTipoPropietario"), 0)) = 1 Then
                    tFormulario.GetProperty("IdTipoEntidad").SetValue(frm, 1082, Nothing)
                ElseIf CInt(IsNullOrNothing(drRegistro.Item("IdTipoPropietario"), 0)) = 3 Then
                    tFormulario.GetProperty("IdTipoEntidad").SetValue(frm, 1083, Nothing)
                End If
                tFormulario.GetProperty("IdEntidad").SetValue(frm, drRegistro.Item("IdPropietario"), Nothing)
                tFormulario.GetProperty("NombreEntidad").SetValue(frm, drRegistro.Item("Nombre"), Nothing)

                CType(frm, Form).ShowDialog()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)
        Try
            If uxfltCampaña.Checked AndAlso Not String.IsNullOrEmpty(sFiltroIdsCampaña) Then
                parametros.Add("@CadenaIdsCampaña", sFiltroIdsCampaña)
                CreaCadenaFiltro(cadenaFiltrado, "Campañas IN (" & sFiltroIdsCampaña & ")")

            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[CogeInformacionFiltros]")
        End Try
    End Sub

    ''' <summary>
    ''' Every action type gets the same member edit form. IdCampaña is 0 unless the list was opened
    ''' for a campaign.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        Dim frm As New ModuloCampañasIntegrantesModiForm
        frm.IdCampaña = IdCampaña
        Return frm
    End Function

    ''' <summary>
    ''' The state colours are reapplied after every load, because the new rows start without cell
    ''' styles.
    ''' </summary>
    Public Overrides Sub DespuesCargarDatos()
        PintaGrid()
    End Sub
#End Region

#Region "Grid"
    ''' <summary>
    ''' A click in the contacts column loads the member's contacts into the pop-up grid and places
    ''' it next to the clicked cell. The cursor is reset in Finally even when the query fails.
    ''' </summary>
    Private Sub uxgrd_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellClick
        Try
            Dim drRegistro As DataRow = CogeRegistroActual(uxgrd)
            Me.Cursor = Cursors.WaitCursor

            Select Case e.ColumnIndex
                Case uxColumnContactos.Index
                    Dim gestor As New Datos.GestorParametros
                    ' Contacts are fetched for the configured member owner type and this member's
                    ' id. @NivelMostrar is always 0.
                    gestor.Add("@IdTipoPropietarioAsociado", CInt(IsNullOrNothing(ModuloCampañasForm.Config.instance.getValue("Contactos_IdTipoPropietario_CampañaIntegrante"), 0)))
                    gestor.Add("@IdsPropietarioAsociado", drRegistro.Item(uxColumnIdCampañaIntegrante.DataPropertyName))
                    gestor.Add("@NivelMostrar", 0)
                    uxgrdContactos.AutoGenerateColumns = False
                    uxgrdContactos.DataSource = Datos.Select("up_Contactos_Nuevo_Select", gestor)

                    uxgrdContactos.Visible = True
                    uxgrdContactos.BorderStyle = BorderStyle.FixedSingle
                    ' X is the cell's left edge plus the grid's Left plus the column width, so the
                    ' pop-up opens just right of the cell. Y adds the grid's Top and one row
                    ' height. For example, a cell at (200,40) in a grid at (10,60) with width 24
                    ' and row height 22 gives (234,122).
                    uxgrdContactos.Location = New Point(uxgrd.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True).Location.X +
                            uxgrd.Left + uxColumnContactos.Width, _
                            uxgrd.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True).Location.Y +
                           uxgrd.Top + uxgrd.RowTemplate.Height)

                    ' Focus is needed so that the LostFocus handler set in PreInicializacion can
                    ' hide the pop-up later.
                    uxgrdContactos.Focus()

            End Select
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxgrd_CellClick]")
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches clicks on link-like columns. Header clicks (row -1) are ignored. The owner-type
    ''' column opens the owner's edit form, the document column opens a search filtered by document,
    ''' the name column edits the member, the contact-count columns open contacts and the web column
    ''' opens the address.
    ''' </summary>
    Private Sub uxgrd_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellContentClick
        Try
            If e.RowIndex = -1 Then Exit Sub
            Dim drRegistro As DataRow = CogeRegistroActual(uxgrd)
            Me.Cursor = Cursors.WaitCursor

            Select Case e.ColumnIndex
                Case uxColumnTipoPropietario.Index
                    If Not (drRegistro(uxColumnIdTipoPropietario.DataPropertyName) Is DBNull.Value OrElse _
                        drRegistro(uxColumnIdPropietario.DataPropertyName) Is DBNull.Value) Then

                        ' The owner-type configuration row gives the name of the edit form. If
                        ' there is no row, or the form name is empty, nothing opens.
                        Dim regConf = Datos.SelectRegistro("up_cp_TiposPropietarios_Select", "@IdTipoPropietario", drRegistro(uxColumnIdTipoPropietario.DataPropertyName))
                        If Not regConf Is Nothing AndAlso Not IsNullOrNothingOrEmpty(regConf.Item("FormularioModificacion")) Then
                            Dim asm As System.Reflection.Assembly
                            Dim frm As Object = Nothing
                            Dim tFormulario As System.Type = Nothing

                            Dim cadenaFormularioBusqueda As String = regConf.Item("FormularioModificacion").ToString()
                            Dim cadenaAssembly As String
                            Dim cadenaTemporal As String

                            ' Text before the last dot is loaded as an assembly, and the rest is
                            ' handed to CogerObjetosParaInvocacion. For example,
                            ' Lib.Ventas.ClienteForm loads Lib.Ventas and passes ClienteForm. A
                            ' string with no dot is looked up in the entry assembly.
                            Dim pos As Integer = InStrRev(cadenaFormularioBusqueda, ".")
                            If pos > 0 Then
                                cadenaTemporal = Mid(cadenaFormularioBusqueda, 1, pos - 1)
                                cadenaAssembly = Mid(cadenaFormularioBusqueda, pos + 1, cadenaFormularioBusqueda.Length - pos)

                                asm = System.Reflection.Assembly.Load(cadenaTemporal)
                            Else
                                cadenaAssembly = cadenaFormularioBusqueda
                                asm = System.Reflection.Assembly.GetEntryAssembly()
                            End If

                            WindowsAPI.CogerObjetosParaInvocacion(asm, frm, tFormulario, cadenaAssembly, Nothing)

                            ' The created object is treated either as a GalvaraFormModi20 or as
                            ' the older GalvaraFormModi. Any other type reaches the Else branch
                            ' with formModi set to Nothing, and the exception that follows is
                            ' logged by the Catch.
                            Dim formModi20 = TryCast(frm, GalvaraFormModi20)
                            Dim formModi = TryCast(frm, GalvaraFormModi)

                            If Not formModi20 Is Nothing Then
                                formModi20.Id = drRegistro.Item(uxColumnIdPropietario.DataPropertyName)
                                ' Users allowed to edit this campaign get a FinGuardado handler
                                ' that copies the saved owner data back into the member record.
                                ' Users without permission see the form in read-only mode.
                                If CompruebaPermisoModificar(CInt(drRegistro.Item(uxColumnIdCampaña.DataPropertyName))) Then
                                    AddHandler formModi20.FinGuardado, _
                                    Sub()
                                        RecargarDatosIntegrante(drRegistro)
                                    End Sub
                                Else
                                    formModi20.ModoVer = True
                                End If
                                formModi20.ShowDialog()
                            Else
                                formModi.Id = drRegistro.Item(uxColumnIdPropietario.DataPropertyName)
                                If CompruebaPermisoModificar(CInt(drRegistro.Item(uxColumnIdCampaña.DataPropertyName))) Then
                                    AddHandler formModi.FinGuardado, _
                                    Sub()
                                        RecargarDatosIntegrante(drRegistro)
                                    End Sub
                                Else
                                    formModi.ModoVer = True
                                End If
                                formModi.ShowDialog()
                            End If

                        End If
                    End If

                Case uxColumnDocumento.Index
                    If Not (drRegistro(uxColumnIdTipoPropietario.DataPropertyName) Is DBNull.Value OrElse _
                        drRegistro(uxColumnDocumento.DataPropertyName) Is DBNull.Value) Then

                        ' A form can open only when the owner type configures both a search form
                        ' and the name of the property that filters it by document. That property
                        ' is set through reflection before the form is shown.
                        Dim regConf = Datos.SelectRegistro("up_cp_TiposPropietarios_Select", "@IdTipoPropietario", drRegistro(uxColumnIdTipoPropietario.DataPropertyName))
                        If Not regConf Is Nothing AndAlso Not IsNullOrNothingOrEmpty(regConf.Item("FormularioBusqueda")) _
                                AndAlso Not IsNullOrNothingOrEmpty(regConf.Item("FormularioBusquedaPropiedadFiltroDocumento")) Then
                            Dim asm As System.Reflection.Assembly
                            Dim frm As Object = Nothing
                            Dim tFormulario As System.Type = Nothing

                            Dim cadenaFormularioBusqueda As String = regConf.Item("FormularioBusqueda").ToString()
                            Dim cadenaAssembly As String
                            Dim cadenaTemporal As String

                            Dim pos As Integer = InStrRev(cadenaFormularioBusqueda, ".")
                            If pos > 0 Then
                                cadenaTemporal = Mid(cadenaFormularioBusqueda, 1, pos - 1)
                                cadenaAssembly = Mid(cadenaFormularioBusqueda, pos + 1, cadenaFormularioBusqueda.Length - pos)
                                asm = System.Reflection.Assembly.Load(cadenaTemporal)
                            Else
                                cadenaAssembly = cadenaFormularioBusqueda
                                asm = System.Reflection.Assembly.GetEntryAssembly()
                            End If

                            WindowsAPI.CogerObjetosParaInvocacion(asm, frm, tFormulario, cadenaAssembly, Nothing)

                            Dim formBusquedad20 As GalvaraFormBusqueda20 = TryCast(frm, GalvaraFormBusqueda20)
                            Dim formBusquedad As GalvaraFormBusqueda = TryCast(frm, GalvaraFormBusqueda)

                            If Not formBusquedad20 Is Nothing Then
                                formBusquedad20.GetType().GetProperty(regConf.Item("FormularioBusquedaPropiedadFiltroDocumento").ToString).SetValue(formBusquedad20, drRegistro.Item(uxColumnDocumento.DataPropertyName), Nothing)

                                formBusquedad20.ShowDialog()
                            Else
                                formBusquedad.GetType().GetProperty(regConf.Item("FormularioBusquedaPropiedadFiltroDocumento").ToString).SetValue(formBusquedad, drRegistro.Item(uxColumnDocumento.DataPropertyName), Nothing)

                                formBusquedad.ShowDialog()
                            End If

                        End If
                    End If

                Case uxColumnNombre.Index
                    Modificar(Nothing, Nothing)

                ' Both contact-count columns act like the module's contacts button. They do
                ' nothing when the contacts module was not created.
                Case uxColumnNumContactosPlanificados.Index
                    If Not moduloContactos Is Nothing Then
                        moduloContactos.myBotonContactos.PerformClick()
                    End If
                Case uxColumnNumContactosRealizados.Index
                    If Not moduloContactos Is Nothing Then
                        moduloContactos.myBotonContactos.PerformClick()
                    End If
                Case uxColumnWeb.Index
                    ' A non-empty web value is passed to Process.Start, which hands it to the
                    ' shell to open. An empty value is skipped.
                    If CStr(IsNullOrNothing(uxgrd.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, String.Empty)) <> String.Empty Then Process.Start(CStr(uxgrd.Rows(e.RowIndex).Cells(e.ColumnIndex).Value))

            End Select

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxgrd_CellContentClick]")
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The hidden colour column holds an ARGB integer that becomes the background of the state
    ''' cell. For example, -65536 is 0xFFFF0000, which is opaque red. Rows with a DBNull colour keep
    ''' their current style.
    ''' </summary>
    Private Sub PintaGrid()
        Try
            For Each dgrRow As DataGridViewRow In uxgrd.Rows
                If Not IsDBNull(dgrRow.Cells(uxColumnColor.Name).Value) Then _
                    dgrRow.Cells(uxColumnaCampañaEstadoIntegrante.Name).Style.BackColor = Color.FromArgb(CInt(dgrRow.Cells(uxColumnColor.Name).Value))
            Next
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PintaGrid]")
        End Try
    End Sub

    ''' <summary>
    ''' Saves a member's observations as soon as a cell in that column finishes editing. The same
    ''' text is then copied into the textbox under the grid.
    ''' </summary>
    Private Sub uxgrd_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellEndEdit
        Try
            If e.ColumnIndex = uxColumnObservacionesIntegrante.Index Then
                Dim dr As DataRow = CType(uxgrd.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
                Dim gestor = New Datos.GestorParametros
                gestor.Add("@IdCampañaIntegrante", dr.Item(uxColumnIdCampañaIntegrante.DataPropertyName))
                ' Empty text leaves out the @Observaciones parameter entirely instead of sending
                ' an empty string.
                If Not String.IsNullOrEmpty(dr.Item(uxColumnObservacionesIntegrante.DataPropertyName).ToString) Then
                    gestor.Add("@Observaciones", dr.Item(uxColumnObservacionesIntegrante.DataPropertyName))
                End If

                Datos.Execute("up_cp_CampañasIntegrantes_Update_Observaciones", gestor)

                'actualizamos el textbox de observaciones bajo el grid
                uxtxtObservaciones.Text = dr.Item(uxColumnObservacionesIntegrante.DataPropertyName).ToString

                dr = Nothing
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxgrd_CellEndEdit]")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the current data of the member's owner back into the member record. The owner-type
    ''' configuration supplies the select procedure, the name of the id parameter and, for each
    ''' attribute, the source column name. Only attributes whose column name is configured are sent.
    ''' A missing configuration row or owner row throws inside the Try, so it is only logged and
    ''' nothing is updated.
    ''' </summary>
    Private Sub RecargarDatosIntegrante(ByVal data As DataRow)
        Try
            Dim dr = Datos.SelectRegistro("up_cp_TiposPropietarios_Select", "@IdTipoPropietario", data(uxColumnIdTipoPropietario.DataPropertyName))
            Dim drPropietario = Datos.SelectRegistro(dr.Item("ProcedimientoSelect").ToString, dr.Item("CampoId").ToString, data(uxColumnIdPropietario.DataPropertyName))

            Dim gestor As New Datos.GestorParametros

            gestor.Add("@IdCampañaIntegrante", data(uxColumnIdCampañaIntegrante.DataPropertyName))

            gestor.Add("@Nombre", drPropietario(dr.Item("CampoNombre").ToString))

            ' The document type is converted only when it is configured and the owner's value is
            ' numeric. The Key of ConvertirIdTipoDocumento's result is what gets saved.
            If dr.Item("CampoIdTipoDocumento") IsNot DBNull.Value AndAlso IsNumeric(drPropietario(dr.Item("CampoIdTipoDocumento").ToString)) Then
                Dim resultado = ModuloCampañasAñadirIntegrantesModiForm.ConvertirIdTipoDocumento(drPropietario(dr.Item("CampoIdTipoDocumento").ToString))
                gestor.Add("@IdTipoDocumento", resultado.Key)
            End If

            If dr.Item("CampoDocumento") IsNot DBNull.Value Then gestor.Add("@Documento", drPropietario(dr.Item("CampoDocumento").ToString))
            If dr.Item("CampoRazonSocial") IsNot DBNull.Value Then gestor.Add("@RazonSocial", drPropietario(dr.Item("CampoRazonSocial").ToString))
            If dr.Item("CampoDireccion") IsNot DBNull.Value Then gestor.Add("@Direccion", drPropietario(dr.Item("CampoDireccion").ToString))
            If dr.Item("CampoCodigoPostal") IsNot DBNull.Value Then gestor.Add("@CodigoPostal", drPropietario(dr.Item("CampoCodigoPostal").ToString))
            If dr.Item("CampoPoblacion") IsNot DBNull.Value Then gestor.Add("@Poblacion", drPropietario(dr.Item("CampoPoblacion").ToString))
            If dr.Item("CampoIdProvincia") IsNot DBNull.Value Then gestor.Add("@IdProvincia", drPropietario(dr.Item("CampoIdProvincia").ToString))
            If dr.Item("CampoIdPais") IsNot DBNull.Value Then gestor.Add("@IdPais", drPropietario(dr.Item("CampoIdPais").ToString))
            If dr.Item("CampoTelefono") IsNot DBNull.Value Then gestor.Add("@Telefono", drPropietario(dr.Item("CampoTelefono").ToString))
            If dr.Item("CampoMail") IsNot DBNull.Value Then gestor.Add("@Mail", drPropietario(dr.Item("CampoMail").ToString))
            If dr.Item("CampoFax") IsNot DBNull.Value Then gestor.Add("@Fax", drPropietario(dr.Item("CampoFax").ToString))
            If dr.Item("CampoWeb") IsNot DBNull.Value Then gestor.Add("@Web", drPropietario(dr.Item("CampoWeb").ToString))

            gestor.Add("@IdIdentidad", GLOBAL_IdUsuario)
            Datos.Execute("up_cp_CampañasIntegrantes_Update_DatosPropietario", gestor)

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[RecargarDatosIntegrante]")
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the observations textbox in step with the current row. It is cleared when there is no
    ''' current row.
    ''' </summary>
    Private Sub uxgrd_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrd.SelectionChanged
        Try
            Dim dr As DataRow = CogeRegistroActual(uxgrd)
            If Not dr Is Nothing Then
                uxtxtObservaciones.Text = dr.Item("Observaciones").ToString
            Else
                uxtxtObservaciones.Text = String.Empty
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxgrd_SelectionChanged]")
        End Try
    End Sub

#End Region

#Region "ComboFiltros"

    ''' <summary>
    ''' Opens the configured staff search form modally in selection mode, then copies the chosen
    ''' name and id into the filter. This happens whatever the form returned. The type string is
    ''' split at the last dot in the same way as in the grid handlers.
    ''' </summary>
    Private Sub uxfltPersonal_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltPersonal.ClickBoton
        If CStr(IsNullOrNothing(sFormulario_Personal, "")) <> "" Then
            Try
                Dim frm As Object = Nothing
                Dim tFormulario As System.Type = Nothing

                Dim asm As Reflection.Assembly
                Dim cadena As String = sFormulario_Personal
                Dim cadenaAssembly As String

                Dim pos = InStrRev(cadena, ".")
                If pos > 0 Then
                    Dim cadenaTemporal As String = Mid(cadena, 1, pos - 1)
                    cadenaAssembly = Mid(cadena, pos + 1, cadena.Length - pos)
                    asm = System.Reflection.Assembly.Load(cadenaTemporal)
                Else
                    cadenaAssembly = cadena
                    asm = System.Reflection.Assembly.GetEntryAssembly()
                End If

                WindowsAPI.CogerObjetosParaInvocacion(asm, frm, tFormulario, cadenaAssembly, Nothing)

                Dim formB20 As GalvaraFormBusqueda20 = TryCast(frm, GalvaraFormBusqueda20)
                Dim formB As GalvaraFormBusqueda = TryCast(frm, GalvaraFormBusqueda)

                If Not formB20 Is Nothing Then
                    formB20.ModoSeleccion = True
                    formB20.ShowDialog()

                    uxfltPersonal.TextoTextBox = formB20.NombreRegistroSeleccionado
                    uxfltPersonal.Valor = formB20.IdRegistroSeleccionado
                Else
                    formB.ModoSeleccion = True
                    formB.ShowDialog()

                    uxfltPersonal.TextoTextBox = formB.NombreRegistroSeleccionado
                    uxfltPersonal.Valor = formB.IdRegistroSeleccionado
                End If

            Catch ex As Exception
                ControlErrores.Log(ex, Me, True, "[uxfltPersonal_ClickBoton]")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Comma-separated ids of the chosen campaigns. It is set by AsignacionCompletada for multiple
    ''' choices and by IdSeleccionadoCambiado for a single one, and read by CogeInformacionFiltros
    ''' and the state filter. It starts as Nothing, so readers test it with IsNullOrEmpty.
    ''' </summary>
    Dim sFiltroIdsCampaña As String
    Private Sub uxfltCampaña_FiltrarEstadosIntegrantes(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltCampaña.CheckedChanged
        Try
            If uxfltCampaña.Checked AndAlso Not String.IsNullOrEmpty(sFiltroIdsCampaña) Then
                Dim dt As DataTable = Datos.Select("up_cp_Campañas_EstadosIntegrantes_Select", "@CadenaIdsCampaña", sFiltroIdsCampaña)
                Dim sIds = Datos.CogeCadenaValores(dt, "IdTipoEstadoIntegrante", ","c)
                If uxfltTipoEstado.ParametrosSelect.Parametros.ContainsKey("@IdsTipoIn") Then
                    uxfltTipoEstado.ParametrosSelect.Parametros("@IdsTipoIn").Value = sIds
                Else
                    uxfltTipoEstado.ParametrosSelect.Parametros.Add("@IdsTipoIn", sIds)
                End If
            Else
                If uxfltTipoEstado.ParametrosSelect.Parametros.ContainsKey("@IdsTipoIn") Then uxfltTipoEstado.ParametrosSelect.Parametros("@IdsTipoIn").Value = DBNull.Value
            End If
            uxfltTipoEstado.CargaDatosAhora()
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxfltCampaña_FiltrarEstadosIntegrantes]")
        End Try
    End Sub

    ''' <summary>
    ''' Reads the rows selected in the linked campaign search form that uxfltCampaña_ClickBoton
    ''' created. More than one row shows Varios in the filter. For example, rows 3 and 8 store 3,8.
    ''' No rows, a different linked control or an exception all leave the stored ids empty.
    ''' </summary>
    Private Sub uxfltCampaña_AsignacionCompletada(ByVal sender As Object, ByVal e As Recursos.FiltroBuscar.AsignacionCompletadaEventArgs) Handles uxfltCampaña.AsignacionCompletada
        Try
            Dim frm As ModuloCampañasForm = TryCast(uxfltCampaña.ControlEnlazado, ModuloCampañasForm)
            If Not frm Is Nothing AndAlso frm.RegistrosSeleccionadosDataTable.Rows.Count > 0 Then
                If frm.RegistrosSeleccionadosDataTable.Rows.Count > 1 Then uxfltCampaña.TextoTextBox = "Varios"
                sFiltroIdsCampaña = Datos.CogeCadenaValores(frm.RegistrosSeleccionadosDataTable, frm.NombreIdRegistro, ","c)
            Else
                sFiltroIdsCampaña = String.Empty
            End If
            uxfltCampaña_FiltrarEstadosIntegrantes(Nothing, Nothing)
        Catch ex As Exception
            sFiltroIdsCampaña = String.Empty
            ControlErrores.Log(ex, Me, True, "[uxfltCampaña_AsignacionCompletada]")
        End Try
    End Sub

    ''' <summary>
    ''' A single campaign choice replaces the stored list with that one id. The state filter is then
    ''' refreshed to match.
    ''' </summary>
    Private Sub uxfltCampaña_IdSeleccionadoCambiado(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltCampaña.IdSeleccionadoCambiado
        sFiltroIdsCampaña = uxfltCampaña.Valor.ToString()
        uxfltCampaña_FiltrarEstadosIntegrantes(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' A new campaign search form is linked on each button click. AsignacionCompletada later reads
    ''' its selected rows.
    ''' </summary>
    Private Sub uxfltCampaña_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltCampaña.ClickBoton
        uxfltCampaña.ControlEnlazado = New ModuloCampañasForm()
    End Sub


#End Region

#Region "Permisos"
    ''' <summary>
    ''' Returns True unless the user is staff and a campaign/staff row exists whose PermisoEdicion
    ''' is not 1. A null PermisoEdicion counts as 0, which means no permission. When there is no
    ''' row, or the lookup fails, the method keeps True.
    ''' </summary>
    Private Function CompruebaPermisoModificar(ByVal idCampañaConsulta As Integer) As Boolean
        Dim CompruebaPermisoModificarTable = True
        Try
            If GLOBAL_IdTipoUsuario = CInt(IsNullOrNothing(ModuloCampañasForm.Config.instance.getValue("IdTipoUsuarioPersonal"), 0)) _
                        AndAlso GLOBAL_IdUsuario > 0 Then

                Dim dr As DataRow = Datos.SelectRegistro("up_cp_Campañas_Personal_Select", "@IdCampaña", idCampañaConsulta, "@IdPersonal", GLOBAL_IdUsuario)
                If Not dr Is Nothing Then
                    CompruebaPermisoModificarTable = CInt(Datos.IsNull(dr.Item("PermisoEdicion"), 0)) = 1
                End If
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[CompruebaPermisoModificar]")
        End Try

        Return CompruebaPermisoModificarTable
    End Function

#End Region

End Class
