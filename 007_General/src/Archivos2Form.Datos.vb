' Serves as the search form for stored files. It opens the selected file in a single reused viewer
' window, downloading a temporary copy when none is cached. It builds the edit form from this
' form's settings and duplicates a record through stored procedures, copying the physical file
' into a folder named after the new id. It also turns the filter controls into procedure
' parameters and, after loading, groups rows under collapsible file-type header rows. Before a
' delete it asks for confirmation, and it points the owner lookup at the owner type chosen in the
' filter. State shared across calls: myVisualizadorGrandeForm is created once and reused, the
' Archivos value is handed to the next edit form and then cleared, and the myPropiedades* objects
' feed every child form.
Imports Recursos
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun
Imports Recursos.ModuloArchivos
Imports System.IO

Partial Public Class Archivos2Form
    Inherits GalvaraFormBusqueda20


    ''' <summary>
    ''' Opens the current grid row in the shared viewer; with no row selected it does nothing. The
    ''' viewer is created lazily on first use, 450 wide, and kept in myVisualizadorGrandeForm for
    ''' later calls.
    ''' </summary>
    Private Sub MostrarEnVisualizador(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim dr As DataRow = CogeRegistroActual(uxgrd)
            If dr Is Nothing Then Exit Sub

            If myVisualizadorGrandeForm Is Nothing Then
                myVisualizadorGrandeForm = New VisualizadorForm
                myVisualizadorGrandeForm.Width = 450
            End If
            ' Layout is suspended here and resumed in both branches below, whether or not the file
            ' could be obtained.
            myVisualizadorGrandeForm.SuspendLayout()
            If myVisualizadorGrandeForm.Visible = False Then
                myVisualizadorGrandeForm.Visible = True
            End If

            ' Cache path is the temp folder plus id and document with no separator between them:
            ' IdArchivo 15 and document "plano.pdf" give "<temp>\15plano.pdf". An existing file at
            ' that path is reused without downloading.
            Dim ruta As String = sCarpetaTemporalArchivos & _
                    "\" & dr("IdArchivo") & dr.Item(uxColumnDocumento.DataPropertyName)
            If Not System.IO.File.Exists(ruta) Then
                BajarArchivo(dr("IdArchivo"), ruta, False, False)
            End If

            ' Checked again because the download may not have produced the file; in that case the
            ' viewer is left as it was, only resuming layout.
            If System.IO.File.Exists(ruta) Then
                With myVisualizadorGrandeForm
                    .MdiParent = GLOBAL_FormularioPrincipalInstancia
                    .Name = "myVisualizadorForm"
                    .Text = "Visualizador: " & dr.Item(uxColumnNombre.DataPropertyName)
                    .ModoImagen = True

                    ' Placement happens after MdiParent is set; with StartPosition Manual,
                    ' WinForms keeps the location set here instead of choosing one on Show.
                    RecolocarVisualizadorForm()

                    .StartPosition = FormStartPosition.Manual
                    .CargarProceso = True
                    .EliminarArchivoAlCerrar = False
                    .Ruta = ruta
                    ' Ruta must be assigned before RecargarArchivo so the reload reads the new
                    ' path.
                    .RecargarArchivo()
                    .ResumeLayout()
                    .Show()
                End With
            Else
                myVisualizadorGrandeForm.ResumeLayout()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' After the copy-to-other-owner form saves, the grid is refreshed for the saved id first so
    ''' that the row exists when it is selected, then the modify action runs on that row.
    ''' </summary>
    Private Sub myArchivoCopiarOtroPropietarioModiForm_FinGuardado(ByVal sender As Object, ByVal e As System.EventArgs) Handles myArchivoCopiarOtroPropietarioModiForm.FinGuardado
        Dim idArchivo As Integer = CType(sender, GalvaraFormModi).Id
        ActualizaGrid(idArchivo)
        SeleccionaRegistro(uxgrd, uxColumnIdArchivo.Name, idArchivo)
        Modificar(Me, System.EventArgs.Empty)

    End Sub

    ''' <summary>
    ''' Crear y modificar un elemento
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        ' Every call builds a new edit form. Both myArchivosModiForm and myModiForm refer to it,
        ' and its settings are copied one by one from this search form's property groups.
        myArchivosModiForm = New Archivos2ModiForm
        With myArchivosModiForm
            .PropiedadesVisuales.ModoGuardadoDeshabilitado = myPropiedadesVisuales.ModoGuardadoDeshabilitado

            .PropiedadesImagenes.AltoMaximo = myPropiedadesImagenes.AltoMaximo
            .PropiedadesImagenes.AnchoMaximo = myPropiedadesImagenes.AnchoMaximo
            .PropiedadesImagenes.AutoReducir = myPropiedadesImagenes.AutoReducir

            .PropiedadesDatos.IdTipoPropietario = myPropiedadesDatos.IdTipoPropietario
            .PropiedadesDatos.IdPropietario = myPropiedadesDatos.IdPropietario
            .PropiedadesDatos.NombrePropietario = myPropiedadesDatos.NombrePropietario
            .PropiedadesDatos.CadenaIdsPropietario = myPropiedadesDatos.CadenaIdsPropietario
            .PropiedadesDatos.CadenaNombresPropietario = myPropiedadesDatos.CadenaNombresPropietario
            .PropiedadesDatos.IdTipoPropietarioCargarTiposArchivos = myPropiedadesDatos.IdTipoPropietarioCargarTiposArchivos
            .PropiedadesDatos.IdCampoEspecificoTipoPropietarioArchivosTipos = myPropiedadesDatos.IdCampoEspecificoTipoPropietarioArchivosTipos
            .PropiedadesDatos.NombreArchivo = myPropiedadesDatos.NombreArchivo

            .PropiedadesVarias.FiltroOpenDialog = myPropiedadesVarias.FiltroOpenDialog
            .PropiedadesVarias.TamanoMaximoArchivoBytes = myPropiedadesVarias.TamanoMaximoArchivoBytes
            .PropiedadesVarias.HabilitarReconocerTextoArchivo = myPropiedadesVarias.HabilitarReconocerTextoArchivo

            ' Only on insert does the edit form open the file dialog straight away; edits keep the
            ' existing file.
            If tipoAccion = TipoAccionEstandarFormulario.Insertar Then
                .PropiedadesVarias.AbrirOpenFileDialogDirectamente = True
            End If

            .PropiedadesModosTrabajoVisibles.VerModoAccesoDirecto = myPropiedadesModosTrabajoVisibles.VerModoAccesoDirecto
            .PropiedadesModosTrabajoVisibles.VerModoCarpetaTrabajo = myPropiedadesModosTrabajoVisibles.VerModoCarpetaTrabajo
            .PropiedadesModosTrabajoVisibles.VerModoCopiadoArchivo = myPropiedadesModosTrabajoVisibles.VerModoCopiadoArchivo

            ' Archivos is passed to this form and cleared, so the next edit form does not receive
            ' the same list.
            .Archivos = Archivos
            Archivos = ""

        End With
        myModiForm = myArchivosModiForm
        Return myModiForm
    End Function


    ''' <summary>
    ''' Hace visible o invisible la zona de filtrado
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub Filtrar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Toggles the filter box and moves the split container below it, or back up to its
            ' top. Hiding grows the container by the box height only if the content panel has
            ' room. Example: panel 500, container 420, box 100 gives 520 > 500, so the height is
            ' clamped to 496.
            uxgbxFiltros.Visible = Not uxgbxFiltros.Visible

            If uxgbxFiltros.Visible Then
                uxSplitContainerRaiz.Height = uxSplitContainerRaiz.Height - uxgbxFiltros.Height
                uxSplitContainerRaiz.Top = uxgbxFiltros.Top + uxgbxFiltros.Height
            Else
                If uxToolStripContainer.ContentPanel.Height >= uxSplitContainerRaiz.Height + uxgbxFiltros.Height Then
                    uxSplitContainerRaiz.Height = uxSplitContainerRaiz.Height + uxgbxFiltros.Height
                Else
                    uxSplitContainerRaiz.Height = uxToolStripContainer.ContentPanel.Height - 4
                End If
                uxSplitContainerRaiz.Top = uxgbxFiltros.Top
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[Filtrar]")
        End Try

    End Sub



    ''' <summary>
    ''' Duplicates a file record and returns the new IdArchivo. Early exits (no row, null id,
    ''' shortcut or work folder) return the Integer default 0, as do the explicit
    ''' access/missing-source failures and any logged exception. copiamosArchivo = 1 also copies the
    ''' physical file.
    ''' </summary>
    Private Function DuplicarRegistro(ByVal nuevaVersionPrincipal As Integer, ByVal nuevaVersionSecundaria As Integer, ByVal copiamosArchivo As Integer, ByVal nuevoNombre As String, _
                                ByVal nuevoDocumento As String, ByVal preguntarSiModificarNuevoArchivo As Boolean, Optional ByVal dataRowDuplicar As DataRow = Nothing, Optional ByVal modificarUltimaVersion As Integer = 1) As Integer
        Dim gestor As New GestorParametros
        Try

            Dim dr As DataRow
            ' A caller-supplied row takes precedence over the grid selection, so records that are
            ' not selected can be duplicated.
            If Not dataRowDuplicar Is Nothing Then
                dr = dataRowDuplicar
            Else
                dr = CogeRegistroActual(uxgrd)
            End If
            If dr Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Copiar archivo")
                Exit Function
            End If
            If dr(NombreIdRegistro) Is DBNull.Value Then Exit Function

            ' A null ModoTrabajo is treated as a plain file.
            Select Case IsNullOrNothing(dr("ModoTrabajo"), TipoModoTrabajo.Archivo)
                Case TipoModoTrabajo.AccesoDirecto
                    MsgBox("Los accesos directos no se pueden copiar.", MsgBoxStyle.Information, "Copiar archivo")
                    Exit Function

                Case TipoModoTrabajo.CarpetaTrabajo
                    MsgBox("Las carpetas de trabajo no se pueden copiar.", MsgBoxStyle.Information, "Copiar archivo")
                    Exit Function
                Case TipoModoTrabajo.Archivo
                    Dim nuevaRuta As String = IsNullOrNothing(dr!RutaDestino, "")

                    Try
                        'Comprobamos que se tiene acceso a la ruta
                        If copiamosArchivo = 1 And Not dr.Item("RutaDestino") Is DBNull.Value Then
                            If dr!ModoGuardado = ModuloArchivos.TipoModoGuardado.COPIAR Then
                                If File.Exists(dr.Item("RutaDestino")) OrElse dr.Item("Archivo") IsNot Nothing Then
                                    Dim rutaCreacion As String = String.Empty
                                    Dim resultado As Integer
                                    ' A trailing backslash is stripped before the folder test:
                                    ' "C:\Docs\15\" gives resultado 1 and rutaCreacion
                                    ' "C:\Docs\15"; a path without one is used as is.
                                    If nuevaRuta = "" OrElse nuevaRuta.EndsWith("\") = False Then
                                        resultado = 0
                                    Else
                                        resultado = 1
                                    End If
                                    rutaCreacion = IIf(resultado, Mid(nuevaRuta, 1, Len(nuevaRuta) - 1), nuevaRuta)
                                    ' A missing folder is created; an existing one is tested by
                                    ' creating and deleting a "PruebaGalvara" subfolder, which
                                    ' fails without write permission.
                                    If Not My.Computer.FileSystem.DirectoryExists(rutaCreacion) Then
                                        My.Computer.FileSystem.CreateDirectory(rutaCreacion)
                                    Else
                                        Dim direc As IO.DirectoryInfo = New IO.DirectoryInfo(rutaCreacion)
                                        If direc.CreateSubdirectory("PruebaGalvara") IsNot Nothing Then
                                            IO.Directory.Delete(rutaCreacion + "\PruebaGalvara")
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Catch
                        MsgBox("El archivo no se ha podido copiar, no se pudo acceder a la ruta para guardarlo. La ruta es: """ & nuevaRuta & """", MsgBoxStyle.Information, "Crear archivo")
                        Return 0
                    End Try

                    ' Same copy condition as the probe above; a null ModoGuardado counts as 0,
                    ' which matches neither mode, so the source-file check is skipped.
                    If copiamosArchivo = 1 And Not dr.Item("RutaDestino") Is DBNull.Value Then
                        ' Only a file kept in a folder must be found there before its copy is made.
                        Dim modoGuardadoOrigen As Integer = CInt(IsNullOrNothing(dr!ModoGuardado, 0))
                        If (modoGuardadoOrigen = TipoModoGuardado.Ruta OrElse modoGuardadoOrigen = TipoModoGuardado.COPIAR) AndAlso _
                           Not File.Exists(dr!RutaDestino & dr!Documento) Then
                            MsgBox("El archivo no se ha podido copiar, no se encontró el archivo de origen.", MsgBoxStyle.Information, "Copiar archivo")
                            Return 0
                        End If
                    End If

                    ' @IdArchivo is InputOutput: it sends the source id and, after the procedure
                    ' runs, holds the new record's id (for example 15 in, 42 out). Name and
                    ' document parameters are omitted when empty.
                    gestor.Add("@IdArchivo", dr!IdArchivo, ParameterDirection.InputOutput)
                    gestor.Add("@NuevaVersionPrincipal", nuevaVersionPrincipal)
                    gestor.Add("@NuevaVersionSecundaria", nuevaVersionSecundaria)
                    gestor.Add("@CopiamosArchivo", copiamosArchivo)
                    gestor.Add("@ModificarUltimaVersion", modificarUltimaVersion)
                    gestor.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                    If Not String.IsNullOrEmpty(nuevoNombre) Then
                        gestor.Add("@NuevoNombre", nuevoNombre)
                    End If

                    If Not String.IsNullOrEmpty(nuevoDocumento) Then
                        gestor.Add("@NuevoDocumento", nuevoDocumento)
                    End If
                    Execute("up_Archivos_Insert_Duplicado", gestor)

                    ' The grid is refreshed for the new id before the physical copy.
                    ActualizaGrid(gestor.Item("@IdArchivo").Value)

                    If copiamosArchivo = 1 And Not dr.Item("RutaDestino") Is DBNull.Value Then
                        ' The new folder replaces the "\<oldId>\" segment with the new id:
                        ' "C:\Docs\15\" becomes "C:\Docs\42\". A path without that segment comes
                        ' back unchanged.
                        Dim reemplazarCarpeta As String = Replace(dr.Item("RutaDestino"), "\" & dr!IdArchivo & "\", "\" & gestor.Item("@IdArchivo").Value & "\")
                        If Not My.Computer.FileSystem.DirectoryExists(reemplazarCarpeta) Then
                            My.Computer.FileSystem.CreateDirectory(reemplazarCarpeta)
                        End If

                        ' Overwrites any file of the same name in the target folder; then the new
                        ' record's RutaDestino is updated to that folder.
                        File.Copy(dr!RutaDestino & dr!Documento, reemplazarCarpeta & dr!Documento, True)
                        Execute("up_Archivos_Update_RutaDestino", "@IdArchivo", gestor.Item("@IdArchivo").Value, "@RutaDestino", reemplazarCarpeta)
                    End If
                    If preguntarSiModificarNuevoArchivo Then
                        ' Only Yes opens the copy for editing; No and Cancel both just return the
                        ' new id.
                        If MsgBox("El archivo se ha copiado correctamente,¿desea modificarlo?", MsgBoxStyle.YesNoCancel, "Copiar archivo") = _
                            MsgBoxResult.Yes Then

                            ' The child edit form gets fresh property objects carrying only a
                            ' subset of this form's settings; its parent id comes from the source
                            ' row, 0 if null.
                            Dim hijoModiForm As New Archivos2ModiForm
                            Dim propiedadesDatosHijo As New PropiedadesDatosModi
                            Dim propiedadesImagenesHijo As New PropiedadesImagenes
                            Dim propiedadesVariasHijo As New PropiedadesVariasModi
                            With propiedadesDatosHijo
                                .CadenaIdsArchivosInsertados = gestor.Item("@IdArchivo").Value
                                .NombreArchivo = myPropiedadesDatos.NombreArchivo
                                .IdTipoPropietario = myPropiedadesDatos.IdTipoPropietario
                                .IdPropietario = myPropiedadesDatos.IdPropietario
                                .CadenaIdsPropietario = myPropiedadesDatos.CadenaIdsPropietario
                                .CadenaNombresPropietario = myPropiedadesDatos.CadenaNombresPropietario
                                .IdCampoEspecificoTipoPropietarioArchivosTipos = myPropiedadesDatos.IdCampoEspecificoTipoPropietarioArchivosTipos
                                .IdArchivoPadre = IsNullOrNothing(dr.Item(uxColumnIdArchivoPadre.DataPropertyName), 0)
                            End With
                            With propiedadesImagenesHijo
                                .AltoMaximo = myPropiedadesImagenes.AltoMaximo
                                .AnchoMaximo = myPropiedadesImagenes.AnchoMaximo
                                .AutoReducir = myPropiedadesImagenes.AutoReducir
                            End With
                            With propiedadesVariasHijo
                                .FiltroOpenDialog = myPropiedadesVarias.FiltroOpenDialog
                                .TamanoMaximoArchivoBytes = myPropiedadesVarias.TamanoMaximoArchivoBytes
                            End With
                            With hijoModiForm
                                .Id = CType(gestor.Item("@IdArchivo").Value, Integer)
                                .PropiedadesDatos = propiedadesDatosHijo
                                .PropiedadesImagenes = propiedadesImagenesHijo
                                .PropiedadesVarias = propiedadesVariasHijo
                                .MdiParent = GLOBAL_FormularioPrincipalInstancia
                                .Show()
                            End With
                            ' Show is non-modal, so this refresh runs immediately after opening,
                            ' not after the user finishes editing.
                            ActualizaGrid(gestor.Item("@IdArchivo").Value)

                        End If
                    End If
            End Select
            ' Returns the id that the duplicate procedure wrote back into @IdArchivo.
            Return gestor.Item("@IdArchivo").Value
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Function


    ''' <summary>
    ''' Carga la información de los filtros
    ''' </summary>
    ''' <param name="parametros"></param>
    ''' <param name="cadenaFiltrado"></param>
    ''' <remarks></remarks>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
        Try
            ' Each filter adds its parameter only when active; @IdIdentidadConAcceso is added
            ' every time the method completes.
            If myPropiedadesVarias.MostrarArchivosNoAsignadosPropietario Then
                parametros.Add("@RegistrosNoAsignados", 1)
                parametros.Add("@IdPropietarioNoAsignado", myPropiedadesDatos.IdPropietario)
                parametros.Add("@IdTipoPropietarioNoAsignado", myPropiedadesDatos.IdTipoPropietario)
            End If

            If uxchkMostrarUltimaVersion.Checked Then
                parametros.Add("@UltimaVersion", 1)
            End If

            ' Only the exact string "0" suppresses the owner list; null becomes empty, which is
            ' not "0", so the parameter is still added.
            If IsNullOrNothing(myPropiedadesDatos.CadenaIdsPropietario, String.Empty) <> "0" Then
                parametros.Add("@CadenaIdsPropietario", myPropiedadesDatos.CadenaIdsPropietario)
            End If

            If myPropiedadesDatos.PropietariosArchivos IsNot Nothing AndAlso myPropiedadesDatos.PropietariosArchivos.Count > 0 Then
                Dim cadenaCompuesta As String = String.Empty
                If myPropiedadesDatos.PropietariosArchivos.Count > 0 Then
                    ' Builds "type/id" pairs joined by commas, nulls becoming "0": owners (3,15)
                    ' and (5,8) give "3/15,5/8,", and the trailing comma is then cut. The outer
                    ' Count check guarantees at least one pair, so Left never gets a negative
                    ' length.
                    For Each filaPropietario As Propietario In myPropiedadesDatos.PropietariosArchivos
                        cadenaCompuesta += IsNullOrNothing(filaPropietario.IdTipoPropietario, "0") & "/" & IsNullOrNothing(filaPropietario.IdPropietario, "0") & ","
                    Next
                    cadenaCompuesta = Strings.Left(cadenaCompuesta, Len(cadenaCompuesta) - 1)


                End If
                parametros.Add("@CadenaCompuestaPropietarios", cadenaCompuesta)
            End If

            parametros.Add("@IdIdentidadConAcceso", GLOBAL_IdIdentidad)

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub


    ''' <summary>
    ''' Carga los datos que no se recargan automáticamente con el grid
    ''' </summary>
    ''' <param name="id"></param>
    ''' <remarks></remarks>
    Public Overrides Function CargarDatos(ByVal id As Object) As Object

    End Function

    ''' <summary>
    ''' Después de cargar los datos metemos la línea para varias selecciones de carpeta
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub DespuesCargarDatos()
        Dim linea As DataRow
        Try
            'Selección de imágenes al cargar el formulario
            If myPropiedadesVisuales.ModoVisor = True Then
                ' In viewer mode with select-all, every row is ticked and its image added to the
                ' panel.
                If myPropiedadesVisuales.SeleccionarTodo = True Then
                    For Each fila As DataGridViewRow In uxgrd.Rows
                        fila.Cells("uxColumnCheckBox").Value = True
                        AnadirImagenEnPanel(fila)
                    Next
                End If
            End If


            Dim cadenaAnterior As String = String.Empty
            'Miramos si hay elementos con asociación de tipos de archivo activada
            If AgruparPorTipoArchivo = True AndAlso GLOBAL_IdAplicacion = 2 Then
                If myDataTable.Select("NombreArchivoTipo <>'Sin asignar'").Length > 0 Then
                    uxColumnMostrarOcultar.Visible = True
                    uxColumnDibujoCarpeta.Visible = True
                    myDataTable.DefaultView.Sort = "NombreArchivoTipo"
                    ' Iterates a sorted copy so that adding header rows to myDataTable does not
                    ' disturb the loop. Null or empty type names fall under "Sin asignar". Types
                    ' A, A, B yield two headers, A and B, each without IdArchivo and marked "+".
                    Dim tabla As DataTable = myDataTable.DefaultView.ToTable
                    For Each row As DataRow In tabla.Rows
                        If IsNullOrNothingOrEmpty(row("NombreArchivoTipo"), "Sin asignar") <> cadenaAnterior Then
                            cadenaAnterior = IsNullOrNothingOrEmpty(row("NombreArchivoTipo"), "Sin asignar")
                            linea = myDataTable.NewRow
                            linea.Item("NombreArchivoTipo") = cadenaAnterior
                            linea.Item("Documento") = cadenaAnterior
                            linea.Item("MostrarOcultar") = "+"
                            myDataTable.Rows.Add(linea)
                        End If
                    Next
                    ' Sorting by type and then id puts each header first in its group, since null
                    ' IdArchivo sorts before any value in a DataView.
                    myDataTable.DefaultView.Sort = "NombreArchivoTipo,IdArchivo"

                    ' A DataGridView row holding the current cell cannot be hidden, so the current
                    ' cell is cleared first.
                    uxgrd.CurrentCell = Nothing
                    'Ocultamos las filas de documento
                    For fila As Integer = 0 To uxgrd.Rows.Count - 1
                        ' Rows without IdArchivo are the headers and stay visible; file rows are
                        ' hidden, so every group starts collapsed.
                        If IsNullOrNothing(CType(uxgrd.Rows(fila).Cells(uxColumnIdArchivo.Name), DataGridViewCell).Value) Then
                            CType(uxgrd.Rows(fila), DataGridViewRow).Visible = True
                        Else
                            CType(uxgrd.Rows(fila), DataGridViewRow).Visible = False
                        End If
                    Next
                End If
            End If

            ' Icons are set whether or not grouping ran.
            PonerIconos(Nothing, Nothing)

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Comprueba si se puede eliminar el elemento
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Try
            ' Returns True only after every confirmation passes; a logged exception returns the
            ' Boolean default False.
            Dim dr As DataRow = CogeRegistroActual(uxgrd)

            'Comprobamos que se tiene acceso a la ruta
            If IsNullOrNothing(dr.Item("RutaDestino"), String.Empty) <> String.Empty Then
                ' If a destination path is stored but the folder can't be reached, anything but
                ' Yes cancels the delete.
                If Not Directory.Exists(dr.Item("RutaDestino")) Then
                    If MsgBox("No se tiene acceso a la ruta del archivo, ¿Desea de todos modos eliminar el registro sin eliminar el archivo físico? ", MsgBoxStyle.YesNoCancel, "Eliminación") <> MsgBoxResult.Yes Then
                        Return False
                    End If
                End If
            End If


            ' More than one owner row means the file is shared; the user must confirm with Yes to
            ' continue.
            Dim tabla As DataTable = Datos.Select("up_Archivos_Propietarios_Select_Simple", "@IdArchivo", dr!IdArchivo)
            If tabla.Rows.Count > 1 Then
                If MsgBox("El archivo está asociado a otros registros también.¿Desea eliminarlo de todos modos?", MsgBoxStyle.YesNo, "Eliminación") <> MsgBoxResult.Yes Then
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Function

    Private Sub uxfltTipoPropietario_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltTipoPropietario.CheckedChanged
        ' The owner filter is usable only while the type filter is checked, and it is unchecked on
        ' every change.
        uxfltPropietario.Enabled = uxfltTipoPropietario.Checked
        uxfltPropietario.Checked = False
    End Sub

    Private Sub uxfltTipoPropietario_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxfltTipoPropietario.SelectedValueChanged
        Try
            ' The previous owner belonged to the previous type, so the selection is cleared before
            ' the lookup is reconfigured.
            uxfltPropietario.TextoTextBox = ""
            uxfltPropietario.Valor = 0


            ' The configuration row for the chosen type supplies the search parameter name, the
            ' value and display columns, the select procedure and the form name kept in
            ' sFormulario; only the first row is read.
            Dim tablaParametros As DataTable = Datos.Select("up_TiposPropietarios_Select", "@IdTipoPropietario", uxfltTipoPropietario.Valor)

            If tablaParametros.Rows.Count > 0 Then
                uxfltPropietario.NombreParametroFiltrado = tablaParametros.Rows(0)!ParametroBuscar
                uxfltPropietario.MiembroValor = tablaParametros.Rows(0)!RegistroId
                uxfltPropietario.MiembroMostrar = tablaParametros.Rows(0)!RegistroMostrar
                uxfltPropietario.ProcSelect = tablaParametros.Rows(0).Item("ProcedimientoSelect")
                sFormulario = CStr(tablaParametros.Rows(0).Item("Formulario"))

            Else
                ' With no configuration row for the type, the owner lookup gets no procedure and
                ' no search form.
                uxfltPropietario.ProcSelect = String.Empty
                sFormulario = String.Empty
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

End Class
