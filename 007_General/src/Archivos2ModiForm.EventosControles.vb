' Event handlers and helpers for the Archivos2ModiForm file-record edit form. The scan button
' starts a scanner program and reads its results as XML over a named pipe into myDataTableEscaner,
' then fills the origin and name fields. The open button toggles the viewer: it shows a changed
' origin, opens a folder in Explorer, or downloads a stored file to the temporary folder to view
' it. The work-mode and storage-mode combos choose which destination fields are visible and fill
' them from the owner-type settings loaded by CargamosConfiguracionTipoPropietario, or from the
' global settings when those are empty. The form-level flags bCargando, bNuevoRegistro and
' bArchivoModificado and the row myDataTable.Rows(0) are shared across the handlers, and the
' temporary copy is deleted when the form closes.
Imports Recursos
Imports Recursos.Comun

Partial Public Class Archivos2ModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' Scales the image to fit inside Width x Height while keeping its aspect ratio, centres it,
    ''' and fills the margins with white. For example, 400x200 into 100x100 gives nPercentW 0.25 and
    ''' nPercentH 0.5, so 0.25 is used, destY = (100 - 50) / 2 = 25, and the image is drawn at
    ''' 100x50 from (0,25). Any exception returns Nothing, so callers must check the result.
    ''' </summary>
    Private Shared Function FixedSize(ByVal imgPhoto As System.Drawing.Image, ByVal Width As Integer, ByVal Height As Integer) As System.Drawing.Image
        Try
            Dim sourceWidth As Integer = imgPhoto.Width
            Dim sourceHeight As Integer = imgPhoto.Height
            Dim sourceX As Integer = 0
            Dim sourceY As Integer = 0
            Dim destX As Integer = 0
            Dim destY As Integer = 0
            Dim nPercent As Double = 0
            Dim nPercentW As Double = 0
            Dim nPercentH As Double = 0

            nPercentW = (CDbl(Width) / CDbl(sourceWidth))
            nPercentH = (CDbl(Height) / CDbl(sourceHeight))
            ' The smaller ratio is used so the whole image fits. Only the offset on the other axis
            ' is non-zero, which centres the image there.
            If nPercentH < nPercentW Then
                nPercent = nPercentH
                destX = CInt(((Width - (sourceWidth * nPercent)) / 2))
            Else
                nPercent = nPercentW
                destY = CInt(((Height - (sourceHeight * nPercent)) / 2))
            End If


            Dim destWidth As Integer = CInt((sourceWidth * nPercent))
            Dim destHeight As Integer = CInt((sourceHeight * nPercent))

            ' The result is always exactly Width x Height at 24 bpp with no alpha, so the white
            ' Clear below becomes the visible letterbox bars.
            Dim bmPhoto As New System.Drawing.Bitmap(Width, Height, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
            bmPhoto.SetResolution(100, 100)

            Dim grPhoto As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(bmPhoto)
            grPhoto.Clear(System.Drawing.Color.White)
            grPhoto.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic

            grPhoto.DrawImage(imgPhoto, New Rectangle(destX, destY, destWidth, destHeight), New Rectangle(sourceX, sourceY, sourceWidth, sourceHeight), System.Drawing.GraphicsUnit.Pixel)

            ' Only the Graphics object is disposed here. The returned bitmap belongs to the
            ' caller.
            grPhoto.Dispose()
            Return bmPhoto
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Closes the form only once no ProgresoTransferencia control on the transfer-manager form is
    ''' still EnCurso. Its signature takes FinTransferenciaEventArgs so it can run when each
    ''' transfer ends, and the last transfer to finish closes the form. Only direct children of that
    ''' form's Controls collection are checked.
    ''' </summary>
    Private Sub ComprobarTodosProcesosCorrectos(ByRef sender As Object, ByRef e As ModuloArchivos.FinTransferenciaEventArgs)
        For Each oControl As Control In ModuloArchivos.TransferirArchivo.GestorTransferencias2Form.Controls
            If TypeOf (oControl) Is ProgresoTransferencia Then
                If CType(oControl, ProgresoTransferencia).Estado = ProgresoTransferencia.enumEstado.EnCurso Then
                    Exit Sub
                End If
            End If
        Next
        Me.Close()
    End Sub

    ''' <summary>
    ''' Hides the form first. When no origin path is passed, it shows the open dialog with the
    ''' configured filter, and an empty FileName (cancel) closes the form without saving. Otherwise
    ''' it saves through GuardarDatos with a new GestorEnlaces and then closes. Exceptions are
    ''' logged with LogModulo.
    ''' </summary>
    Private Sub AbrirFileDialog(Optional ByVal DireccionArchivoOrigen As String = "")
        Dim oOpenFileDialog As New OpenFileDialog
        Dim oControlArchivo As New ControlArchivo
        Try
            Visible = False
            If DireccionArchivoOrigen = String.Empty Then
                oOpenFileDialog.Filter = myPropiedadesVarias.FiltroOpenDialog
                oOpenFileDialog.ShowDialog()
                If oOpenFileDialog.FileName = "" Then
                    oOpenFileDialog = Nothing
                    Me.Close()
                    Exit Sub
                End If
            End If
            GuardarDatos(New Datos.GestorEnlaces)
            Me.Close()
        Catch ex As Exception
            ControlErrores.LogModulo(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the storage settings for myPropiedadesDatos.IdTipoPropietario from the first row the
    ''' procedure returns, turning null columns into empty strings. When no row comes back, every
    ''' value is taken from the global declarations instead. The combo handlers later read
    ''' tModoGuardado and the destination strings set here.
    ''' </summary>
    Private Sub CargamosConfiguracionTipoPropietario()
        Dim oTable As DataTable = Datos.Select("up_ArchivosTiposPropietariosConfiguracion_Select", "@IdTipoPropietario", myPropiedadesDatos.IdTipoPropietario)
        If oTable.Rows.Count > 0 Then
            With oTable.Rows(0)
                tModoGuardado = CInt(.Item("TipoAlmacenamientoActual"))
                sRutaDestino = CStr(Datos.IsNullOrNothing(.Item("RutaDestino"), ""))
                sServidorFtp = CStr(Datos.IsNullOrNothing(.Item("ServidorFtp"), ""))
                sUsuarioFtp = CStr(Datos.IsNullOrNothing(.Item("UsuarioFtp"), ""))
                sContrasenaFtp = CStr(Datos.IsNullOrNothing(.Item("ContrasenaFtp"), ""))
                sDireccionWeb = CStr(Datos.IsNullOrNothing(.Item("DireccionWeb"), ""))
            End With
        Else
            tModoGuardado = Recursos.Declaraciones.GLOBAL_ArchivosTipoAlmacenamientoActual
            sRutaDestino = Recursos.Declaraciones.GLOBAL_ArchivosDireccionDestino
            sServidorFtp = Recursos.Declaraciones.GLOBAL_ArchivosServidorFtp
            sUsuarioFtp = Recursos.Declaraciones.GLOBAL_ArchivosUsuarioFtp
            sContrasenaFtp = Recursos.Declaraciones.GLOBAL_ArchivosContrasenaFtp
            sDireccionWeb = Recursos.Declaraciones.GLOBAL_ArchivosDireccionWeb
        End If
    End Sub

    ''' <summary>
    ''' Returns the text after the last dot, without the dot. For "C:\x\doc.pdf" (length 12)
    ''' InStrRev gives 9, longitud is 3, and the result is "pdf". A path with no dot returns an
    ''' empty string, and so does a trailing dot, because longitud is then 0.
    ''' </summary>
    Private Function ExtraerExtension(ByVal Path As String) As String
        Try
            Dim sExtension As String = ""
            If InStr(Path, ".") <> 0 Then
                Dim indice As Integer = InStrRev(Path, ".")
                Dim longitud As Integer = Len(Path) - indice
                sExtension = Strings.Right(Path, longitud)
            End If
            Return sExtension
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, String.Empty)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Gets pages from the external scanner program. The client connects after the program starts
    ''' and reads the whole XML stream, then builds the origin list and name list from the returned
    ''' rows.
    ''' </summary>
    Private Sub uxbtnEscanear_Click(sender As Object, e As EventArgs) Handles uxbtnEscanear.Click
        Dim sDirectorio As String = ""
        Dim oDataSet As DataSet
        Dim pipeClient As IO.Pipes.NamedPipeClientStream = Nothing
        Dim read As IO.StreamReader = Nothing

        Try
            Try
                sDirectorio = My.Application.Info.DirectoryPath

                ' A read-only client on the local pipe. The scanner program must create the server
                ' end with this same name.
                pipeClient = New System.IO.Pipes.NamedPipeClientStream("localhost", "PipeEscaner", System.IO.Pipes.PipeDirection.In, System.IO.Pipes.PipeOptions.None)

                Process.Start(sDirectorio + "\Escaneado.exe")
                Try
                    ' Waits up to 10000 ms for the server. If it fails, a message is shown and the
                    ' sub exits before any field changes.
                    pipeClient.Connect(10000)
                Catch ex As Exception
                    MsgBox("No se puede establecer conexion con el Pipe del escaner: " & ex.ToString)
                    Exit Sub
                End Try
                read = New IO.StreamReader(pipeClient)
                oDataSet = New DataSet
                ' The whole pipe stream is parsed as one XML DataSet, and only its first table is
                ' kept.
                oDataSet.ReadXml(read)
                myDataTableEscaner = oDataSet.Tables(0)
            Catch ex As Exception
                ' The rethrow sends errors to the outer handler for logging. The Finally still
                ' disposes the reader and pipe first.
                Throw
            Finally
                If read IsNot Nothing Then read.Dispose()
                If pipeClient IsNot Nothing Then pipeClient.Dispose()
            End Try
            If myDataTableEscaner IsNot Nothing Then
                ' The first scanned row's full path becomes the visible origin.
                uxtxtArchivoOrigen.Valor = Datos.IsNullOrNothing(myDataTableEscaner.Rows.Item(0).Item("RutaCompleta"), "")

                Dim docPrimera As String = ""
                Dim docNoPrimera As String = ""
                Dim RutaPrimera As String = ""
                Dim RutaNoPrimera As String = ""

                ' Builds two comma-joined lists with a leading comma that is removed afterwards.
                ' For example, rows with Imagen "p1.jpg" and "p2.jpg" and RutaCompleta
                ' "C:\s\p1.jpg" and "C:\s\p2.jpg" give Archivos "C:\s\p1.jpg,C:\s\p2.jpg" and the
                ' name "p1,p2".
                For Each drRow As DataRow In myDataTableEscaner.Rows
                    docPrimera = Datos.IsNullOrNothing(drRow.Item("Imagen"), "")
                    ' Removes the extension by keeping the characters before the last dot in
                    ' Imagen.
                    docNoPrimera = Mid(docPrimera, 1, InStrRev(docPrimera, ".") - 1)
                    RutaNoPrimera = RutaNoPrimera + "," + docNoPrimera
                    docPrimera = Datos.IsNullOrNothing(drRow.Item("RutaCompleta"), "")
                    RutaPrimera = RutaPrimera + "," + docPrimera
                Next
                Archivos = (RutaPrimera).Remove(0, 1)
                uxtxtNombre.Valor = (RutaNoPrimera).Remove(0, 1)
            End If
            ' The scanner's files are never offered for deletion. bArchivoModificado makes the
            ' open button view the new origin instead of the stored file.
            uxchkEliminarArchivoOrigen.Checked = False
            uxchkEliminarArchivoOrigen.Enabled = False
            bArchivoModificado = True
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Works as a toggle: if the viewer is visible it is hidden. Otherwise the file to show depends
    ''' on whether the origin was changed in this session and on the selected work mode.
    ''' </summary>
    Private Sub uxbtnAbrir_Click(sender As Object, e As EventArgs) Handles uxbtnAbrir.Click
        Try
            Dim sDocumento As String = ""

            If bVisualizadorVisible Then
                OcultarVisualizador()
            Else
                If bArchivoModificado Then
                    Select Case CInt(uxcmbModoTrabajo.Valor)
                        Case ModuloArchivos.TipoModoTrabajo.LocalACarga, ModuloArchivos.TipoModoTrabajo.RemotoACarga
                            VisualizarArchivo(uxtxtArchivoOrigen.Valor, True)
                        Case ModuloArchivos.TipoModoTrabajo.RemotoACarpeta
                            ' The "/root," argument makes Explorer open with the origin folder as
                            ' its root. The viewer is hidden and VisualizarVisualizador is
                            ' skipped.
                            Shell("explorer.exe /root,""" & uxtxtArchivoOrigen.Valor & """", AppWinStyle.NormalFocus)
                            OcultarVisualizador()
                            Exit Sub
                    End Select
                Else
                    ' Stored files are only opened for saved records. A new record (Id 0) goes
                    ' straight to VisualizarVisualizador.
                    If Not Id = 0 Then
                        Select Case CInt(uxcmbModoTrabajo.Valor)
                            Case ModuloArchivos.TipoModoTrabajo.RemotoACarpeta
                                Shell("explorer.exe /root,""" & CStr(myDataTable.Rows(0).Item("RutaDestino")) & """", AppWinStyle.NormalFocus)
                                OcultarVisualizador()
                                Exit Sub
                            Case ModuloArchivos.TipoModoTrabajo.RemotoACarga
                                ' The path is RutaDestino joined directly to Documento, so the
                                ' stored RutaDestino must end with a separator.
                                VisualizarArchivo(CStr(Datos.IsNullOrNothing(myDataTable.Rows(0).Item("RutaDestino"), "")) & CStr(Datos.IsNullOrNothing(myDataTable.Rows(0).Item("Documento"), "")), True)
                            Case ModuloArchivos.TipoModoTrabajo.LocalACarga
                                Dim dr As DataRow = myDataTable.Rows(0)
                                Dim oTable As DataTable
                                ' The combo mode selects this branch, but the action depends on
                                ' the ModoTrabajo stored in the row.
                                Select Case CInt(dr.Item("ModoTrabajo"))
                                    Case ModuloArchivos.TipoModoTrabajo.LocalACarga
                                        oTable = Datos.Select("up_Archivos_Propietarios_Select_Simple", "@IdArchivo", dr.Item("IdArchivo"))
                                        ' Warns when the same file is linked to more than one
                                        ' owner record. Any answer other than Yes exits before the
                                        ' download and before the viewer is shown.
                                        If oTable.Rows.Count > 1 Then
                                            If MsgBox("Vas a modificar un archivo que está asignado a " & oTable.Rows.Count & " registros distintos." & vbNewLine & "¿Desea continuar?", MsgBoxStyle.YesNoCancel, "Modificar") <> MsgBoxResult.Yes Then
                                                Exit Sub
                                            End If
                                        End If
                                        ' SI ES DE TIPO CARGA, DESCARGAMOS EL ARCHIVO A LA CARPETA TEMPORAL.
                                        sDocumento = Declaraciones.sCarpetaTemporalArchivos & "\" & CStr(dr.Item("IdArchivo")) & CStr(dr.Item("Documento"))
                                        ' myArchivoSubir describes the file and its storage
                                        ' settings so the edited temporary copy can be uploaded
                                        ' again later. Its RutaOrigenAlSubir is the same path the
                                        ' download writes to.
                                        myArchivoSubir = New ModuloArchivos.Archivo
                                        With myArchivoSubir
                                            .IdArchivo = dr.Item("IdArchivo")
                                            .Documento = Datos.IsNullOrNothing(dr.Item("Documento"), String.Empty)
                                            .ModoGuardado = dr.Item("ModoGuardado")
                                            .RutaDestino = Datos.IsNullOrNothing(dr.Item("RutaDestino"), String.Empty)
                                            .CampoNombreArchivo = "Documento"
                                            .CampoArchivo = "Archivo"
                                            .CampoId = "IdArchivo"
                                            .NombreTabla = "Archivos"
                                            .RutaOrigenAlSubir = sDocumento
                                            .ServidorFtp = Datos.IsNullOrNothing(dr.Item("ServidorFtp"), String.Empty)
                                            .UsuarioFtp = Datos.IsNullOrNothing(dr.Item("UsuarioFtp"), String.Empty)
                                            .ContrasenaFtp = Datos.IsNullOrNothing(dr.Item("ContrasenaFtp"), String.Empty)
                                            .DireccionWeb = Datos.IsNullOrNothing(dr.Item("DireccionWeb"), String.Empty)
                                        End With
                                        myGestorArchivos = New ModuloArchivos.GestorArchivos2
                                        ' Downloads to sCarpetaTemporalArchivos\ followed by
                                        ' IdArchivo and then Documento. For example, IdArchivo 42
                                        ' and "informe.pdf" give "...\42informe.pdf", which is the
                                        ' same path the FormClosed handler deletes.
                                        myGestorArchivos.DescargarArchivo(dr.Item("IdArchivo"), Declaraciones.sCarpetaTemporalArchivos & "\" & CStr(dr.Item("IdArchivo")) & CStr(dr.Item("Documento")), Nothing, False, False)
                                        VisualizarArchivo(Declaraciones.sCarpetaTemporalArchivos & "\" & CStr(dr.Item("IdArchivo")) & CStr(dr.Item("Documento")), True)
                                    Case ModuloArchivos.TipoModoTrabajo.RemotoACarga, ModuloArchivos.TipoModoTrabajo.RemotoACarpeta
                                        Dim myArchivo As ModuloArchivos.Archivo
                                        myArchivo = New ModuloArchivos.Archivo
                                        With myArchivo
                                            .IdArchivo = dr.Item("IdArchivo")
                                            .Documento = Datos.IsNullOrNothing(dr.Item("Documento"), String.Empty)
                                            .ModoTrabajo = dr.Item("ModoTrabajo")
                                            .ModoGuardado = dr.Item("ModoGuardado")
                                            .RutaDestino = Datos.IsNullOrNothing(dr.Item("RutaDestino"), String.Empty)
                                        End With
                                        Dim oGestorArchivos2 As ModuloArchivos.GestorArchivos2 = New ModuloArchivos.GestorArchivos2
                                        ' Files in the remote modes are not downloaded.
                                        ' GestorArchivos2.AbrirArchivo opens them from the row's
                                        ' data.
                                        oGestorArchivos2.AbrirArchivo(myArchivo)
                                End Select
                        End Select
                    End If
                End If
                ' This line is reached in every case except the Explorer branches and a cancelled
                ' sharing warning.
                VisualizarVisualizador()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Expects row 0 of myDataTable to exist whenever the record is not new. The path it builds
    ''' matches the download target used by uxbtnAbrir_Click.
    ''' </summary>
    Private Sub ArchivosModiForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Cleanup applies only to existing records with a Documento. It deletes the copy at
            ' sCarpetaTemporalArchivos\IdArchivo & Documento and skips it while the file is in use, so an open
            ' viewer doesn't make DeleteFile throw.
            If Not bNuevoRegistro Then
                If Not CStr(Datos.IsNullOrNothing(myDataTable.Rows(0).Item("Documento"), String.Empty)) = String.Empty Then
                    If My.Computer.FileSystem.FileExists(Declaraciones.sCarpetaTemporalArchivos & "\" & CStr(myDataTable.Rows(0).Item("IdArchivo")) & CStr(myDataTable.Rows(0).Item("Documento"))) Then
                        If Not WindowsAPI.ArchivoEnUso(Declaraciones.sCarpetaTemporalArchivos & "\" & CStr(myDataTable.Rows(0).Item("IdArchivo")) & CStr(myDataTable.Rows(0).Item("Documento"))) Then
                            My.Computer.FileSystem.DeleteFile(Declaraciones.sCarpetaTemporalArchivos & "\" & CStr(myDataTable.Rows(0).Item("IdArchivo")) & CStr(myDataTable.Rows(0).Item("Documento")))
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxtxtNombre_TextChangedTextBox(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtNombre.TextChangedTextBox
        Try
            'Habilitamos el check de 'Mantener nombre original' solo si el Nombre está relleno
            If Not uxtxtNombre.Valor = String.Empty Then
                uxchkIgualarNombre.Enabled = True
            Else
                uxchkIgualarNombre.Enabled = False
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing while bCargando is set, so values loaded from the record aren't overwritten. In
    ''' each mode only the matching destination field is shown. uxtxtRutaDestino.Valor is set in
    ''' every mode, even while hidden, and holds the web address or FTP server in those modes.
    ''' </summary>
    Private Sub uxcmbModoGuardado_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbModoGuardado.SelectedValueChanged
        Try
            If bCargando = False Then
                Select Case CInt(uxcmbModoGuardado.Valor)
                    Case ModuloArchivos.TipoModoGuardado.Rutas
                        uxtxtRutaDestino.Visible = True
                        uxtxtDireccionWeb.Visible = False
                        uxtxtDireccionFtp.Visible = False
                        ' An empty per-owner-type value falls back to the global setting.
                        uxtxtRutaDestino.Valor = IIf(Datos.IsNullOrNothingOrEmpty(sRutaDestino), Recursos.Declaraciones.GLOBAL_ArchivosDireccionDestino, sRutaDestino)
                    Case ModuloArchivos.TipoModoGuardado.RutasPorDefecto
                        uxtxtRutaDestino.Visible = False
                        uxtxtDireccionWeb.Visible = False
                        uxtxtDireccionFtp.Visible = False
                        If Not myDataTable Is Nothing AndAlso myDataTable.Rows.Count > 0 Then
                            ' A saved RutaDestino takes priority. When it is null, the path is
                            ' built from the owner-type folder plus the record Id, so "D:\Arch\"
                            ' and Id 15 give "D:\Arch\15\".
                            uxtxtRutaDestino.Valor = Datos.IsNullOrNothing(myDataTable.Rows(0).Item("RutaDestino"), sRutaDestino & Id & "\")
                        Else
                            uxtxtRutaDestino.Valor = sRutaDestino
                        End If
                    Case ModuloArchivos.TipoModoGuardado.Web
                        uxtxtRutaDestino.Visible = False
                        uxtxtDireccionWeb.Visible = True
                        uxtxtDireccionFtp.Visible = False
                        uxtxtRutaDestino.Valor = IIf(Datos.IsNullOrNothingOrEmpty(sDireccionWeb), Recursos.Declaraciones.GLOBAL_ArchivosDireccionWeb, sDireccionWeb)
                    Case ModuloArchivos.TipoModoGuardado.Ftp
                        uxtxtRutaDestino.Visible = False
                        uxtxtDireccionWeb.Visible = False
                        uxtxtDireccionFtp.Visible = True
                        uxtxtRutaDestino.Valor = IIf(Datos.IsNullOrNothingOrEmpty(sServidorFtp), Recursos.Declaraciones.GLOBAL_ArchivosServidorFtp, sServidorFtp)
                End Select
                ' For new records the chosen mode is written straight into the pending row so it
                ' is saved with the record.
                If bNuevoRegistro AndAlso myDataTable.Rows.Count > 0 Then
                    myDataTable.Rows(0).Item("ModoGuardado") = uxcmbModoGuardado.Valor
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the origin label and which storage controls are shown for each work mode. In
    ''' LocalACarga the storage combo is reset to the owner-type default, which can raise
    ''' uxcmbModoGuardado_SelectedValueChanged to set the destination fields. The remote modes hide
    ''' every destination field.
    ''' </summary>
    Private Sub uxcmbModoTrabajo_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbModoTrabajo.SelectedValueChanged
        Try
            Select Case CInt(uxcmbModoTrabajo.Valor)
                Case ModuloArchivos.TipoModoTrabajo.LocalACarga
                    uxtxtArchivoOrigen.Texto = "Archivo"
                    uxtxtDireccionWeb.Visible = False
                    uxchkEliminarArchivoOrigen.Visible = True
                    uxchkIgualarNombre.Visible = True
                    uxcmbModoGuardado.Visible = True
                    uxcmbModoGuardado.Valor = CInt(tModoGuardado)
                Case ModuloArchivos.TipoModoTrabajo.RemotoACarga
                    uxtxtArchivoOrigen.Texto = "Archivo"
                    uxtxtRutaDestino.Visible = False
                    uxtxtDireccionWeb.Visible = False
                    uxtxtDireccionFtp.Visible = False
                    uxchkEliminarArchivoOrigen.Visible = False
                    uxchkIgualarNombre.Visible = False
                    uxcmbModoGuardado.Visible = False
                Case ModuloArchivos.TipoModoTrabajo.RemotoACarpeta
                    uxtxtArchivoOrigen.Texto = "Carpeta"
                    uxtxtRutaDestino.Visible = False
                    uxtxtDireccionWeb.Visible = False
                    uxtxtDireccionFtp.Visible = False
                    uxchkEliminarArchivoOrigen.Visible = False
                    uxchkIgualarNombre.Visible = False
                    uxcmbModoGuardado.Visible = False
            End Select
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The picker is enabled whenever the checkbox changes. Its DateChecked state is synced only
    ''' outside loading, so a loaded date keeps its stored checked state.
    ''' </summary>
    Private Sub uxchkConFechaValidez_CheckedChanged(sender As Object, e As EventArgs) Handles uxchkConFechaValidez.CheckedChanged
        uxpckFechaValidez.Enabled = uxchkConFechaValidez.Checked
        If Not bCargando Then
            uxpckFechaValidez.DateChecked = uxchkConFechaValidez.Checked
        End If
    End Sub

End Class
