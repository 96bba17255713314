' Drives a search form over stored files that can belong to owners of several types, adding owner
' filtering, download, deletion checks and a watch on opened copies. Filters become stored
' procedure parameters, the base search loads the grid, DespuesCargarDatos fills the Propietarios
' column with one extra query, and DataBindingComplete sets icons and tooltips. The owner filter
' is set up from a type row in up_TiposPropietarios_Select, whose form name (sFormulario)
' ClickBoton later uses to build a picker at runtime. When a file lands in the temporary folder, a
' TesteadorArchivos watches it; when it is closed or changed, GuardadoArchivo offers to upload it,
' and the upload's completion deletes the temporary copy.
Option Strict Off
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports System.Windows.Forms
Imports Recursos.ModuloArchivos

Partial Public Class Archivos2VariosTiposPropietariosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    ''' <summary>
    ''' Downloads every selected row with an IdArchivo into one folder the user picks, naming each
    ''' file after its Documento value. Rows with no IdArchivo are skipped, cancelling the dialog
    ''' downloads nothing, and BajarArchivo is asked to work asynchronously and not open the file.
    ''' </summary>
    Private Sub uxToolStripButtonDescargar_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim oOutlook As New Office.GestorOutlook()
        Dim lReg As List(Of DataRow)
        Dim myFolderBrowse As New FolderBrowserDialog
        Dim drReg As DataRow
        Try
            lReg = ControlUX.CogeListaRegistrosSeleccionados(uxgrd)

            ' At least one selected row is needed; otherwise the user is told and nothing else
            ' happens.
            If lReg.Count = 0 Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Descargar archivo.")
                Exit Sub
            End If

            myFolderBrowse.ShowNewFolderButton = True
            If myFolderBrowse.ShowDialog = DialogResult.OK Then
                For Each drReg In lReg
                    If Not Recursos.Comun.Datos.IsNullOrNothing(drReg("IdArchivo")) Then
                        ' A null Documento turns into an empty name, so the target becomes the
                        ' folder path followed by a bare backslash.
                        BajarArchivo(drReg("IdArchivo"), _
                        myFolderBrowse.SelectedPath & "\" & Datos.IsNullOrNothing(drReg("Documento"), ""), True, False)
                    End If
                Next
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, CType(Me, GalvaraFormBusqueda))
        End Try
    End Sub

    ''' <summary>
    ''' Runs after the copy-to-another-owner form saves: it reloads the grid for the saved id,
    ''' selects that row by its IdArchivo column and opens it for modification. The order matters,
    ''' because Modificar acts on the selected row.
    ''' </summary>
    Private Sub myArchivoCopiarOtroPropietarioModiForm_FinGuardado(ByVal sender As Object, ByVal e As System.EventArgs) Handles myArchivoCopiarOtroPropietarioModiForm.FinGuardado
        Dim IdArchivo As Integer = CType(sender, ControlUX.GalvaraFormModi20).Id
        Me.ActualizaGrid(IdArchivo)
        ControlUX.SeleccionaRegistro(uxgrd, "uxColumnIdArchivo", IdArchivo)
        Me.Modificar(Me, System.EventArgs.Empty)
    End Sub


    ''' <summary>
    ''' Returns a new Archivos2ModiForm for every action type, opened read-only (ModoVer) as a child
    ''' of the main MDI window.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        CogeFormularioAccion = New Archivos2ModiForm
        CType(CogeFormularioAccion, GalvaraFormModi).ModoVer = True
        CogeFormularioAccion.MdiParent = GLOBAL_FormularioPrincipalInstancia
    End Function

    Public Overrides Sub Filtrar(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Filtrar(sender, e)
    End Sub

    ''' <summary>
    ''' Adds the owner filter as one composite string, plus the identity whose access limits the
    ''' results, to the search parameters.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)
        Try
            If Not PropietariosArchivos Is Nothing AndAlso PropietariosArchivos.Count > 0 Then
                Dim sValorTemporal As String = String.Empty
                Dim oProp As Propietario
                If PropietariosArchivos.Count > 0 Then
                    For Each oProp In PropietariosArchivos
                        ' Each owner adds "type/owner," and null ids become "0"; for owners (1,5)
                        ' and (2,7) this builds "1/5,2/7,".
                        sValorTemporal = sValorTemporal & Recursos.Comun.Datos.IsNullOrNothing(oProp.IdTipoPropietario, "0") & "/" & Datos.IsNullOrNothing(oProp.IdPropietario, "0") & ","
                    Next
                    ' Drops the trailing comma, leaving "1/5,2/7"; the Count check above makes
                    ' sure the string is never empty here.
                    sValorTemporal = Strings.Left(sValorTemporal, Len(sValorTemporal) - 1)
                    parametros.Add("@CadenaCompuestaPropietarios", sValorTemporal)
                End If
            End If
            ' Added whether or not owners were given, so the search always runs for the current
            ' identity.
            parametros.Add("@IdIdentidadConAcceso", GLOBAL_IdIdentidad)
        Catch ex As Exception
            ControlErrores.Log(ex, CType(Me, GalvaraFormBusqueda))
        End Try
    End Sub

    ''' <summary>
    ''' Returns Nothing for every id.
    ''' </summary>
    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    ''' <summary>
    ''' Fills the Propietarios column after loading, using one query for all visible files rather
    ''' than one query per row.
    ''' </summary>
    Public Overrides Sub DespuesCargarDatos()
        Dim sProc As String = "up_ArchivosPropietarios_Select"
        Dim sParam As String = "@CadenaIdsArchivos"

        Dim dt As DataTable
        Dim sValores As String

        ' Joins the IdArchivo values of the visible grid rows with commas, for example "12,15,40".
        sValores = ControlUX.CreaListaEnterosVisibles(uxgrd, "IdArchivo", ",")

        dt = Datos.Select(sProc, sParam, sValores)

        If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
            ' For each loaded row, filters the result to its IdArchivo and copies Propietarios
            ' from the first match. Rows with no match keep their current value.
            For Each dr As DataRow In myDataTable.Rows
                dt.DefaultView.RowFilter = " IdArchivo = " & dr("IdArchivo")
                If Not dt.DefaultView.ToTable Is Nothing AndAlso dt.DefaultView.ToTable.Rows.Count > 0 Then
                    dr("Propietarios") = dt.DefaultView.ToTable.Rows(0)("Propietarios")
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation before a delete. It returns True only when every question is answered
    ''' Yes or none is needed; if an exception is logged, the function ends without a Return and
    ''' gives False, so the delete is refused.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        'Por defecto la comprobación de eliminar es sencilla
        Try
            Dim dr As DataRow = ControlUX.CogeRegistroActual(uxgrd)
            ' Coger el 'RutaDestino'
            If Datos.IsNullOrNothing(dr("RutaDestino"), String.Empty) <> String.Empty AndAlso _
                 Not IO.Directory.Exists(dr("RutaDestino")) Then
                ' Shown only when the row has a RutaDestino that cannot be reached as a directory;
                ' both No and Cancel stop the delete.
                If MsgBox("No se tiene acceso a la ruta del archivo, ¿Desea de todos modos eliminar el registro sin eliminar el archivo físico? ", MsgBoxStyle.YesNoCancel, "Eliminación") <> MsgBoxResult.Yes Then
                    Return False
                End If
            End If

            ' Coger los propietarios del archivo
            Dim dt As DataTable

            dt = Datos.Select("up_Archivos_Propietarios_Select_Simple", "@IdArchivo", _
                              dr("IdArchivo"))
            ' More than one owner row means the file is shared, so the user must confirm that all
            ' of those links will go.
            If dt.Rows.Count > 1 Then
                If MsgBox("El archivo está asociado a otros registros también.¿Desea eliminarlo de todos modos?", MsgBoxStyle.YesNo, "Eliminación") <> _
                     MsgBoxResult.Yes Then
                    Return False
                End If
            End If

            Return True

        Catch ex As Exception
            ControlErrores.Log(ex, CType(Me, GalvaraFormBusqueda))
        End Try
    End Function

    ''' <summary>
    ''' The specific owner filter can be used only while the owner type filter is checked, and it is
    ''' cleared on every toggle so that a value left over from before is never applied.
    ''' </summary>
    Private Sub uxfltTipoPropietario_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario.CheckedChanged
        uxfltPropietario.Enabled = uxfltTipoPropietario.Checked
        uxfltPropietario.Checked = False

    End Sub

    ''' <summary>
    ''' Changing the owner type clears the chosen owner and sets up the owner picker from that
    ''' type's row: parameter name, value and display columns, select procedure, and the search form
    ''' that ClickBoton will open.
    ''' </summary>
    Private Sub uxfltTipoPropietario_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario.SelectedValueChanged
        Try
            uxfltPropietario.TextoTextBox = ""
            uxfltPropietario.Valor = 0

            Dim dt As DataTable

            dt = Datos.Select("up_TiposPropietarios_Select", "@IdTipoPropietario", _
                              uxfltTipoPropietario.Valor)
            If dt.Rows.Count > 0 Then
                uxfltPropietario.NombreParametroFiltrado = dt.Rows(0)("ParametroBuscar")
                uxfltPropietario.MiembroValor = dt.Rows(0)("RegistroId")
                uxfltPropietario.MiembroMostrar = dt.Rows(0)("RegistroMostrar")
                uxfltPropietario.ProcSelect = dt.Rows(0)("ProcedimientoSelect")
                sFormulario = dt.Rows(0)("Formulario")
            Else
                ' With no type row, the picker loses its procedure and sFormulario becomes empty,
                ' which makes ClickBoton do nothing.
                uxfltPropietario.ProcSelect = String.Empty
                sFormulario = String.Empty

            End If
        Catch ex As Exception
            ControlErrores.Log(ex, CType(Me, GalvaraFormBusqueda))
        End Try
    End Sub
    ''' <summary>
    ''' Opens the owner type's own search form as a modal picker and copies the chosen name and id
    ''' back into the owner filter.
    ''' </summary>
    Private Sub uxfltPropietario_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltPropietario.ClickBoton
        If Datos.IsNullOrNothing(sFormulario, "") <> "" Then

            Try

                Dim oIntFrm As ControlUX.GalvaraFormBusqueda20
                Dim iPunto As Integer
                ' Splits the fully qualified form name at its last dot; for "A.B.Form", iPunto is
                ' 4, so sNamespace is "A.B" and sFrmBusq is "Form".
                iPunto = InStrRev(sFormulario, ".")
                Dim sNamespace As String = Mid(sFormulario, 1, iPunto - 1)
                Dim sFrmBusq As String = Mid(sFormulario, iPunto + 1, sFormulario.Length - iPunto)

                Dim oObjAux As Runtime.Remoting.ObjectHandle
                ' The text before the last dot is passed as the assembly name and the full string
                ' as the type name, so the form's namespace must match the name of its assembly.
                oObjAux = Activator.CreateInstance(sNamespace, sFormulario)

                oIntFrm = CType(oObjAux.Unwrap, ControlUX.GalvaraFormBusqueda20)
                ' Selection mode makes the form return a record (IdRegistroSeleccionado,
                ' NombreRegistroSeleccionado) instead of working as a normal search.
                CType(oIntFrm, ControlUX.GalvaraFormBusqueda).ModoSeleccion = True
                CType(oIntFrm, ControlUX.GalvaraFormBusqueda).ShowDialog()

                uxfltPropietario.TextoTextBox = CType(oIntFrm, ControlUX.GalvaraFormBusqueda).NombreRegistroSeleccionado

                uxfltPropietario.Valor = CType(oIntFrm, ControlUX.GalvaraFormBusqueda).IdRegistroSeleccionado
                oIntFrm.Dispose()
            Catch ex As Exception
                ControlErrores.Log(ex, CType(Me, GalvaraFormBusqueda))
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Writes the byte array to the path, replacing any existing file (FileMode.Create). Errors are
    ''' logged, not rethrown.
    ''' </summary>
    Private Sub DescargarArchivo(ByVal ruta As String, ByVal binario() As Byte)
        Dim oEscritor As IO.FileStream
        Try
            oEscritor = New IO.FileStream(ruta, IO.FileMode.Create)

            oEscritor.Write(binario, 0, binario.Length)
            oEscritor.Close()

        Catch ex As Exception
            ControlErrores.Log(ex, CType(Me, GalvaraFormBusqueda))
        Finally
            ' Runs even after the earlier Close, which does no harm because closing a FileStream
            ' twice is allowed.
            If Not oEscritor Is Nothing Then oEscritor.Close()
        End Try
    End Sub

    Public Overrides Sub Busqueda()
        MyBase.Busqueda()
    End Sub


    ''' <summary>
    ''' Returns the text after the last dot, or "" when there is no dot; for "informe.v2.PDF",
    ''' InStrRev gives 11 and the length is 14, so Right takes 3 characters: "PDF".
    ''' </summary>
    Private Function ExtraerExtension(ByVal Path As String) As String
        Try
            ExtraerExtension = ""

            If InStr(Path, ".") <> 0 Then
                Dim sExtension As String = Microsoft.VisualBasic.Right(Path, Microsoft.VisualBasic.Len(Path) - InStrRev(Path, "."))
                ExtraerExtension = sExtension
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Passes the download to GestorArchivos2 with a new progress bar. The result only says whether
    ''' that call threw: True if not, False after logging if it did.
    ''' </summary>
    Private Function BajarArchivo(ByVal idArchivo As Integer, ByVal direccionDestino As String, ByVal asincrono As Boolean, Optional ByVal abrirArchivo As Boolean = True) As Boolean
        Try
            Dim myGestorArchivos As New Recursos.ModuloArchivos.GestorArchivos2
            BajarArchivo = True

            myGestorArchivos.DescargarArchivo(idArchivo, direccionDestino, New BarraProgresoTransferencia2, asincrono, abrirArchivo)
        Catch ex As Exception
            BajarArchivo = False
            ControlErrores.Log(ex, CType(Me, GalvaraFormBusqueda))
        End Try
    End Function

    ''' <summary>
    ''' Handler for both events of the file watcher (closed, and modification date changed). It acts
    ''' only once the temporary copy is no longer in use; while it is in use nothing happens and the
    ''' watcher stays active, so a later event can try again.
    ''' </summary>
    Private Sub GuardadoArchivo(ByVal sender As Object, ByVal e As FinTransferenciaEventArgs)
        Try
            If TesteoArchivo Is Nothing Then
                Exit Sub
            End If
            'Primero mirar si se ha modificado correctamente
            If TesteoArchivo.ArchivoModificado = TesteadorArchivos.EnumModificado.SI Then
                ' The watcher is stopped before the question is shown, so that new events cannot
                ' open the dialog a second time.
                If Not Recursos.Comun.WindowsAPI.ArchivoEnUso(myArchivoSubir.RutaOrigenAlSubir) Then

                    If Not TesteoArchivo Is Nothing Then
                        TesteoArchivo.FinalizarTesteo()
                        TesteoArchivo = Nothing
                    End If

                    If MsgBox("El archivo ha sido modificado ¿Desea guardar las modificaciones realizadas?", _
                       MsgBoxStyle.YesNoCancel, "Archivo modificado") = MsgBoxResult.Yes Then

                        ' A new uploader is assigned to the field that has the Handles clause, so
                        ' the end of its upload raises TransferenciaFinalizada and that deletes
                        ' the temporary copy.
                        myGestorArchivosSubida = New GestorArchivos2

                        myGestorArchivosSubida.SubirArchivo(myArchivoSubir, Nothing, True)
                    Else
                        ' Borrar el archivo de la ruta temporal

                        Call myGestorArchivosSubida_TransferenciaFinalizada(sender, e)

                    End If
                End If
            ElseIf Not Recursos.Comun.WindowsAPI.ArchivoEnUso(myArchivoSubir.RutaOrigenAlSubir) Then
                ' Unchanged file: the watcher is stopped and the temporary copy is removed
                ' straight away, with no upload.
                If Not TesteoArchivo Is Nothing Then
                    TesteoArchivo.FinalizarTesteo()
                    TesteoArchivo = Nothing
                End If
                ' Borrar el archivo de la ruta temporal

                Call myGestorArchivosSubida_TransferenciaFinalizada(sender, e)
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True)
        End Try

    End Sub


#Region "TESTEO ARCHIVOS"
    ''' <summary>
    ''' After a download, starts watching the copy in the temporary folder. The path joins IdArchivo
    ''' and NombreDocumento with no separator, so id 42 with "a.pdf" becomes "&lt;temp&gt;\42a.pdf".
    ''' </summary>
    Private Sub myGestorArchivos_TransferenciaFinalizada(ByVal sender As Object, ByVal e As Recursos.ModuloArchivos.FinTransferenciaEventArgs) Handles myGestorArchivos.TransferenciaFinalizada
        Dim Path As String = ""

        Try

            Path = sCarpetaTemporalArchivos & "\" & e.IdArchivo & e.NombreDocumento

            ' Checks that the source path (e.Ruta) still exists before watching, since without it
            ' a changed copy could not be saved back.
            If My.Computer.FileSystem.FileExists(Path) Then
                'Chequeo además de que exista la ruta física,
                'que esté disponible el guardar el archivo devuelta.
                If Not My.Computer.FileSystem.FileExists(e.Ruta) Then
                    MsgBox("No tiene acceso a la ruta donde se encuentra el archivo.", MsgBoxStyle.Information, "Abrir")
                    Exit Sub
                End If
                ' Any earlier watcher is detached before it is stopped, so its events no longer
                ' reach GuardadoArchivo once only one file at a time is being watched.
                If Not TesteoArchivo Is Nothing Then
                    RemoveHandler TesteoArchivo.ArchivoCerrado, AddressOf GuardadoArchivo
                    RemoveHandler TesteoArchivo.FechaModificacionCambiada, AddressOf GuardadoArchivo
                    TesteoArchivo.FinalizarTesteo()
                    TesteoArchivo = Nothing
                End If
                ' Copies the transfer details into the watcher so that the upload step knows which
                ' record and save mode the file belongs to.
                TesteoArchivo = New TesteadorArchivos(e.Ruta)
                TesteoArchivo.IdArchivo = e.IdArchivo
                TesteoArchivo.RutaDestino = e.Ruta
                TesteoArchivo.NombreDocumento = e.NombreDocumento
                TesteoArchivo.ModoGuardado = e.ModoGuardado
                AddHandler TesteoArchivo.ArchivoCerrado, AddressOf GuardadoArchivo
                AddHandler TesteoArchivo.FechaModificacionCambiada, AddressOf GuardadoArchivo
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, CType(Me, GalvaraFormBusqueda))
        End Try
    End Sub

    ' Eliminar los archivos temporales después de su descarga
    Private Sub myGestorArchivosSubida_TransferenciaFinalizada(ByVal sender As Object, ByVal e As FinTransferenciaEventArgs) Handles myGestorArchivosSubida.TransferenciaFinalizada
        ' Deletes the transferred file only if it exists and no program holds it open; both checks
        ' run, because And does not short-circuit.
        Try
            If My.Computer.FileSystem.FileExists(e.Ruta) And Not _
                Recursos.Comun.WindowsAPI.ArchivoEnUso(e.Ruta) Then

                My.Computer.FileSystem.DeleteFile(e.Ruta)
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, CType(Me, GalvaraFormBusqueda))
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Chooses the search procedure: when the box is checked, the search also matches descriptions
    ''' (up_Archivos_Select_ConDescripcion).
    ''' </summary>
    Private Sub uxfltTextoArchivo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTextoArchivo.CheckedChanged

        If uxfltTextoArchivo.Checked = True Then
            ProcSelect = "up_Archivos_Select_ConDescripcion"
        Else
            ProcSelect = "up_Archivos_Select"
        End If

    End Sub

    ''' <summary>
    ''' Sends clicks on the action columns (open, download, print, email) to their handlers; clicks
    ''' on any other column do nothing.
    ''' </summary>
    Private Sub uxgrd_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellClick
        Try
            Select Case e.ColumnIndex

                Case uxColumnAbrir.Index
                    AbrirArchivo(sender, e)

                Case uxColumnDescargar.Index
                    DescargarArchivo(sender, e)

                Case uxColumnImprimir.Index
                    Imprimir(sender, e)

                Case uxColumnEnviarCorreo.Index
                    EnviarCorreo(sender, e)

            End Select
        Catch ex As Exception
            ControlErrores.Log(ex, CType(Me, GalvaraFormBusqueda))
        End Try

    End Sub

    Private Sub uxgrd_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles uxgrd.DataBindingComplete
        Try

            ' Icons are worked out only for fewer than 200 rows; with more rows the icon column is
            ' hidden so that binding stays fast.
            If uxgrd.Rows.Count < 200 Then
                uxColumnIcono.Visible = True
                For Each dr As DataGridViewRow In uxgrd.Rows
                    'Extensión del documento.
                    If CInt(Datos.IsNullOrNothing(dr.Cells(uxColumnModoTrabajo.Index).Value, 1)) = 3 Then
                        dr.Cells(uxColumnIcono.Index).Value = _
                                CType(GLOBAL_ResourceManager.GetObject(Datos.IsNullOrNothing("CarpetaAmarilla16", String.Empty)), _
                                Bitmap)
                        Continue For
                    End If

                    ' The extension is lowercased so that "PDF" and "pdf" match the same case;
                    ' unknown extensions and names with no dot get the Ayuda16 icon.
                    Dim ext As String = ExtraerExtension(Datos.IsNullOrNothing(dr.Cells(uxColumnDocumento.Index).Value, "")).ToLower
                    If ext = "pdf" Then
                        dr.Cells(uxColumnIcono.Index).Value = _
                                CType(GLOBAL_ResourceManager.GetObject(Datos.IsNullOrNothing("PDF16", String.Empty)), _
                                Bitmap)
                    ElseIf ext = "doc" OrElse ext = "rtf" OrElse ext = "docx" Then
                        dr.Cells(uxColumnIcono.Index).Value = _
                                CType(GLOBAL_ResourceManager.GetObject(Datos.IsNullOrNothing("Word16", String.Empty)), _
                                Bitmap)
                    ElseIf ext = "xls" OrElse ext = "xlsx" OrElse ext = "xlt" Then
                        dr.Cells(uxColumnIcono.Index).Value = _
                                CType(GLOBAL_ResourceManager.GetObject(Datos.IsNullOrNothing("Excel16", String.Empty)), _
                                Bitmap)
                    ElseIf ext = "msg" Then 'Extension para correos.
                        dr.Cells(uxColumnIcono.Index).Value = _
                                CType(GLOBAL_ResourceManager.GetObject(Datos.IsNullOrNothing("Outlook16", String.Empty)), _
                                Bitmap)
                    ElseIf ext = "jpg" OrElse ext = "png" OrElse ext = "jpeg" Then
                        dr.Cells(uxColumnIcono.Index).Value = _
                                CType(GLOBAL_ResourceManager.GetObject(Datos.IsNullOrNothing("Jpg16", String.Empty)), _
                                Bitmap)
                    Else
                        dr.Cells(uxColumnIcono.Index).Value = _
                                CType(GLOBAL_ResourceManager.GetObject(Datos.IsNullOrNothing("Ayuda16", String.Empty)), _
                                Bitmap)
                    End If
                Next
            Else
                uxColumnIcono.Visible = False
            End If
            ' Tooltips are set for every row, whether or not icons were drawn.
            For Each dr As DataGridViewRow In uxgrd.Rows
                dr.Cells(uxColumnIcono.Index).ToolTipText = "Icono"
                dr.Cells(uxColumnAbrir.Index).ToolTipText = "Abrir"
                dr.Cells(uxColumnDescargar.Index).ToolTipText = "Descargar"
                dr.Cells(uxColumnImprimir.Index).ToolTipText = "Imprimir"
            Next
        Catch ex As Exception
            ControlErrores.LogModulo(ex, Me, True)

        End Try
    End Sub

End Class
