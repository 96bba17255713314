' Downloads stored file records to disk and, in viewer mode, shows the file of each checked grid
' row inside its own group box in a table layout panel. Checking a row's checkbox cell calls
' AnadirImagenEnPanel. That method either points a VisualizadorForm at the file's local path or
' has BajarArchivo copy the file into the temporary folder first, then docks the viewer in a new
' group box whose Tag holds the row. Unchecking a row, or closing the form, calls
' EliminarImagenEnPanel, which finds that group box by the row's IdArchivo, closes the viewer,
' deletes any temporary copy and removes the box. The synchronous path of BajarArchivo reads the
' record through up_Archivos_Select_ConVarbinary and takes the content from the varbinary column,
' from FTP or from disk.
Partial Public Class ArchivosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20


#Region "Baja y Extraer archivos"
    ''' <summary>
    ''' Copies a stored file to direccionDestino. Returns False when the synchronous path finds
    ''' the destination open or the source file missing, or when an exception is logged. Every other
    ''' outcome returns True, including an empty query result.
    ''' </summary>
    Private Function BajarArchivo(ByVal idArchivo As Integer, ByVal direccionDestino As String, ByVal direccionOrigen As String, ByVal modoGuardado As Recursos.ModuloArchivos.TipoModoGuardado, ByVal nombreArchivo As String, ByVal servidorFtp As String, ByVal usuarioFtp As String, ByVal contrasenaFtp As String, ByVal asincrono As Boolean, Optional ByVal abrirArchivo As Boolean = True) As Boolean
        Dim bArchivoEncontrado As Boolean = True
        Try
            ' The asynchronous path only configures a GestorArchivos and starts the copy, then
            ' returns True without waiting, so the result says nothing about whether the copy
            ' succeeds.
            If asincrono Then
                Dim myGestorArchivos = New Recursos.GestorArchivos()
                With myGestorArchivos
                    .Subir = False
                    .Destino = direccionDestino
                    .Tipo = modoGuardado
                    .NombreArchivo = nombreArchivo
                    .NombreArchivoValor = nombreArchivo
                    ' Each storage mode fills a different set of source properties; only the FTP
                    ' case also carries credentials.
                    Select Case modoGuardado
                        Case Recursos.ModuloArchivos.TipoModoGuardado.RutaLocal
                            .Origen = direccionOrigen
                        Case Recursos.ModuloArchivos.TipoModoGuardado.RutaBaseDatos
                            .Tabla = "Archivos"
                            .Campo = "Archivo"
                            .IdRegistroNombre = "IdArchivo"
                            .IdRegistro = idArchivo
                            ' For a database copy the name given to GestorArchivos becomes the
                            ' literal "Documento", replacing the caller's nombreArchivo set above,
                            ' while NombreArchivoValor keeps the caller's name.
                            .NombreArchivo = "Documento"
                        Case Recursos.ModuloArchivos.TipoModoGuardado.RutaWeb
                            .PaginaWeb = direccionOrigen
                        Case Recursos.ModuloArchivos.TipoModoGuardado.RutaFtp
                            ' Here the id is appended straight to servidorFtp, so the caller's
                            ' server string must already end with "/" to yield a folder such as
                            ' "servidor/42/".
                            .ServidorFtp = servidorFtp + CStr(idArchivo) + "/"
                            .UsuarioFtp = usuarioFtp
                            .ContrasenaFtp = contrasenaFtp
                            .NombreArchivoValor = nombreArchivo
                            .Origen = direccionOrigen
                    End Select
                    .InicializarCopia()
                End With
            Else
                ' The stored procedure returns the record with its varbinary Archivo column plus
                ' the RutaDestino and Documento columns used below.
                Dim myDataTable As DataTable = Recursos.Comun.Datos.Select("up_Archivos_Select_ConVarbinary", "@IdArchivo", idArchivo)
                If myDataTable.Rows.Count > 0 Then
                    ' A null Archivo means the content lives outside the database: on the FTP
                    ' server for a file kept there, else on disk at RutaDestino plus Documento.
                    If myDataTable.Rows.Item(0).Item("Archivo") Is DBNull.Value Then
                        ' An existing destination that another process holds open would make the
                        ' copy fail, so the user is told and the function returns False before
                        ' anything is written.
                        If My.Computer.FileSystem.FileExists(direccionDestino) Then
                            If Recursos.Comun.WindowsAPI.ArchivoEnUso(direccionDestino) Then
                                MsgBox("El archivo está abierto.", MsgBoxStyle.Information, "Abrir")
                                bArchivoEncontrado = False
                                Exit Function
                            End If
                        End If
                        ' A file kept on FTP is fetched from its own folder of the server, "servidor/42/"
                        ' for id 42. Otherwise RutaDestino and Documento are joined with no separator,
                        ' so RutaDestino must end with one.
                        If modoGuardado = Recursos.ModuloArchivos.TipoModoGuardado.RutaFtp Then
                            Dim myGestorArchivos As New Recursos.GestorArchivos With {.Subir = False, .Destino = direccionDestino, .Tipo = modoGuardado, .NombreArchivo = nombreArchivo, .NombreArchivoValor = nombreArchivo, .Origen = direccionOrigen,
                                                                                     .ServidorFtp = servidorFtp.TrimEnd("/"c) + "/" + CStr(idArchivo) + "/", .UsuarioFtp = usuarioFtp, .ContrasenaFtp = contrasenaFtp}
                            myGestorArchivos.InicializarCopia()
                        ElseIf My.Computer.FileSystem.FileExists(CStr(myDataTable.Rows.Item(0).Item("RutaDestino")) & CStr(myDataTable.Rows.Item(0).Item("Documento"))) Then
                            ' Passing True lets a copy left by an earlier download of the same
                            ' record be overwritten.
                            System.IO.File.Copy(CStr(myDataTable.Rows.Item(0).Item("RutaDestino")) & CStr(myDataTable.Rows.Item(0).Item("Documento")), direccionDestino, True)
                        Else
                            MsgBox("No se encontró el archivo en la ruta: " & vbCrLf & CStr(myDataTable.Rows.Item(0).Item("RutaDestino")) & CStr(myDataTable.Rows.Item(0).Item("Documento")), MsgBoxStyle.Information, "Abrir")
                            bArchivoEncontrado = False
                            Exit Function
                        End If
                    Else
                        ' Content stored in the database is written straight to the destination
                        ' path.
                        Recursos.Comun.Datos.ConvertirBinarioEnArchivo(direccionDestino, myDataTable.Rows.Item(0).Item("Archivo"))
                    End If
                    ' AnadirImagenEnPanel passes False here because it only needs the file on disk
                    ' for its viewer, not opened in Explorer.
                    If abrirArchivo Then
                        Shell("explorer.exe root = """ & direccionDestino & """", AppWinStyle.NormalFocus)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any failure in either path is logged against this form and reported as False.
            Recursos.Comun.ControlErrores.Log(ex, Me)
            bArchivoEncontrado = False
        End Try
        Return bArchivoEncontrado
    End Function
#End Region

#Region "Checar los archivos modo visor"
    ''' <summary>
    ''' Only clicks on the checkbox column in viewer mode act; the handler flips the cell value
    ''' itself and then adds or removes the matching viewer according to the new state.
    ''' </summary>
    Private Sub uxgrd_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellContentClick
        ' Layout is suspended so that adding or removing a group box and its docked viewer redraws
        ' once.
        uxgrd.SuspendLayout()
        If (bModoVisor AndAlso e.ColumnIndex = uxColumnCheckBox.Index) Then
            uxgrd.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not CType(uxgrd.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, Boolean)
            If (CType(uxgrd.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, Boolean)) Then
                AnadirImagenEnPanel(uxgrd.Rows(e.RowIndex))
            Else
                EliminarImagenEnPanel(uxgrd.Rows(e.RowIndex))
            End If
        End If
        uxgrd.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Builds one viewer per checked row, named and tagged with its row so that
    ''' EliminarImagenEnPanel can find it again. Rows with an empty Documento get no group box.
    ''' </summary>
    Private Sub AnadirImagenEnPanel(ByRef myDataGridViewRowArchivo As DataGridViewRow)
        Try
            iVisualizadoresDescargados = 0
            bPermitirCambiarRegistro = False
            Dim iIdArchivo As Integer = 1
            If (iIdArchivo > 50) Then
                Return
            End If
            If (Recursos.Comun.Datos.IsNullOrNothing(myDataGridViewRowArchivo.Cells(uxColumnDocumento.Index).Value, String.Empty) <> String.Empty) Then
                Dim myGroupboxImagen As GroupBox = New GroupBox()
                With myGroupboxImagen
                    ' The box name ends with the IdArchivo, e.g. "uxgbxVisualizador42".
                    .Name = "uxgbxVisualizador" & CStr(myDataGridViewRowArchivo.Cells(uxColumnIdArchivo.Index).Value)
                    .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                    .Height = 378
                    .Margin = New Padding(8, 0, 8, 0)
                    .Tag = myDataGridViewRowArchivo
                    .Text = myDataGridViewRowArchivo.Cells(uxColumnNombre.Index).Value
                End With
                ' The box is tracked in myListGroupBoxImagenes as well as placed in the panel.
                myListGroupBoxImagenes.Add(myGroupboxImagen)
                uxTableLayoutPanel.Controls.Add(myGroupboxImagen)
                myVisualizador = New Recursos.VisualizadorForm()
                myVisualizador.ModoImagen = bModoVisor
                myVisualizador.Name = "myVisualizador"
                ' A locally stored file is shown in place from its hidden RutaDestino column plus
                ' Documento, with nothing copied.
                If CType(myDataGridViewRowArchivo.Cells(uxColumnModoGuardado.Index).Value, Integer) = Recursos.ModuloArchivos.TipoModoGuardado.RutaLocal Then
                    myVisualizador.Ruta = CStr(myDataGridViewRowArchivo.Cells(uxColumnRutaDestinoOculta.Index).Value) & CStr(myDataGridViewRowArchivo.Cells(uxColumnDocumento.Index).Value)
                ElseIf BajarArchivo(myDataGridViewRowArchivo.Cells(uxColumnIdArchivo.Index).Value, Declaraciones.sCarpetaTemporalArchivos & "\" & CStr(myDataGridViewRowArchivo.Cells(uxColumnIdArchivo.Index).Value) & CStr(myDataGridViewRowArchivo.Cells(uxColumnDocumento.Index).Value), "", myDataGridViewRowArchivo.Cells(uxColumnModoGuardado.Index).Value, Recursos.Comun.Datos.IsNullOrNothing(myDataGridViewRowArchivo.Cells(uxColumnDocumento.Index).Value, ""), Recursos.Comun.Datos.IsNullOrNothing(myDataGridViewRowArchivo.Cells(uxColumnServidorFtp.Index).Value, ""), Recursos.Comun.Datos.IsNullOrNothing(myDataGridViewRowArchivo.Cells(uxColumnUsuarioFtp.Index).Value, ""), Recursos.Comun.Datos.IsNullOrNothing(myDataGridViewRowArchivo.Cells(uxColumnContrasenaFtp.Index).Value, ""), False, False) Then
                    myVisualizador.Ruta = Declaraciones.sCarpetaTemporalArchivos & "\" & CStr(myDataGridViewRowArchivo.Cells(uxColumnIdArchivo.Index).Value) & CStr(myDataGridViewRowArchivo.Cells(uxColumnDocumento.Index).Value)
                Else
                    RutaDestino = ""
                End If
                myVisualizador.CargarProceso = False
                ' The viewer does not delete its file on close. EliminarImagenEnPanel removes the
                ' temporary copy instead, and it leaves local originals alone.
                myVisualizador.EliminarArchivoAlCerrar = False

                ' Docks the viewer form inside the new group box, which is what makes it visible
                ' in the panel.
                Recursos.Comun.ControlUX.AcoplarFormularioAControl(CType(myGroupboxImagen, Control), CType(myVisualizador, Recursos.Comun.ControlUX.GalvaraForm))
                Dim formEnGroupbox = myVisualizador.ArchivoAcoplado
            End If
            iIdArchivo += 1
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Matches group boxes by the IdArchivo stored in the Tag row, closes the docked
    ''' VisualizadorForm and deletes the copy it showed, then removes and disposes the box.
    ''' </summary>
    Private Sub EliminarImagenEnPanel(ByRef myDataGridViewRowArchivo As DataGridViewRow)
        Try
            Dim myGroupboxImagen As GroupBox = Nothing
            For Each myControl As Control In uxTableLayoutPanel.Controls
                If TypeOf myControl Is GroupBox And CInt(CType(myControl.Tag, DataGridViewRow).Cells("uxColumnIdArchivo").Value) = CInt(myDataGridViewRowArchivo.Cells("uxColumnIdArchivo").Value) Then
                    For Each formulario As Control In myControl.Controls
                        If (TypeOf formulario Is Recursos.VisualizadorForm) Then
                            Dim myRowDestino As DataGridViewRow = CType(CType(myControl, GroupBox).Tag, DataGridViewRow)
                            CType(myControl, GroupBox).Controls.Remove(formulario)
                            Dim myVisualizadorArchivosForm As Recursos.VisualizadorForm = CType(formulario, Recursos.VisualizadorForm)
                            myVisualizadorArchivosForm.Close()
                            Dim sRutaEliminar As String
                            ' A local file is the original itself, so its path is left empty and
                            ' it is never deleted.
                            If CType(myRowDestino.Cells(uxColumnModoGuardado.Index).Value, Integer) = Recursos.ModuloArchivos.TipoModoGuardado.RutaLocal Then
                                sRutaEliminar = ""
                            Else
                                sRutaEliminar = myVisualizadorArchivosForm.Ruta
                            End If
                            If sRutaEliminar <> "" Then
                                If My.Computer.FileSystem.FileExists(sRutaEliminar) Then
                                    Dim iIntentos As Integer = 0
                                    ' Waits for the closing viewer to release the file. Checks run
                                    ' at iIntentos 0 to 20 with a 100 ms sleep each, about 2.1 s
                                    ' in all, and the 22nd in-use check gives up.
                                    While (Recursos.Comun.WindowsAPI.ArchivoEnUso(sRutaEliminar))
                                        If iIntentos > 20 Then
                                            ' Giving up skips both the delete and the assignment
                                            ' of myGroupboxImagen, so the loop moves on and this
                                            ' group box stays in the panel.
                                            GoTo Desactivado
                                        End If
                                        System.Threading.Thread.Sleep(100)
                                        iIntentos += 1
                                    End While
                                    My.Computer.FileSystem.DeleteFile(sRutaEliminar)
                                End If
                            End If
                            myGroupboxImagen = CType(myControl, GroupBox)
                            ' Jumps past the rest of both loops once the box is found, so it is
                            ' removed from the panel outside the iteration over its Controls
                            ' collection.
                            GoTo Salir
                        End If
                    Next
Desactivado:
                End If
                If Not myGroupboxImagen Is Nothing Then
                    Exit For
                End If
            Next
Salir:
            ' The box is taken out of the panel before Dispose so the layout no longer refers to a
            ' disposed control.
            If Not myGroupboxImagen Is Nothing Then
                uxTableLayoutPanel.Controls.Remove(myGroupboxImagen)
                myGroupboxImagen.Dispose()
                myGroupboxImagen = Nothing
                uxTableLayoutPanel.Refresh()
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same removal for every row still checked, so temporary copies made for viewing are
    ''' deleted when the form closes in viewer mode.
    ''' </summary>
    Private Sub ArchivosForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If (bModoVisor) Then
            For Each myDataGridViewRow As DataGridViewRow In uxgrd.Rows
                If (myDataGridViewRow.Cells("uxColumnCheckBox").Value) Then
                    EliminarImagenEnPanel(myDataGridViewRow)
                End If
            Next
        End If
    End Sub

    Private Sub myArchivosModiForm_FinGuardado(sender As Object, e As System.EventArgs) Handles myArchivosModiForm.FinGuardado
        ' Records the Id of each file that the edit form finished saving.
        myListOfIdsArchivosInsertados.Add(myArchivosModiForm.Id)
    End Sub

    ''' <summary>
    ''' Expands GZip data held in memory and writes the result to ruta through
    ''' ConvertirBinarioEnArchivo.
    ''' </summary>
    Private Sub DescomprimirArchivo(ByVal ruta As String, ByVal binario() As Byte)
        Dim ms = New IO.MemoryStream(binario)
        Dim zipStream As System.IO.Compression.GZipStream = New System.IO.Compression.GZipStream(ms, IO.Compression.CompressionMode.Decompress, False)
        Dim msSalida = New IO.MemoryStream()
        ' Decompression proceeds in 4 KB chunks until Read returns 0, and each chunk is appended
        ' to msSalida.
        Dim bufer(4095) As Byte
        ms.Position = 0
        Dim iLeidos As Integer = zipStream.Read(bufer, 0, bufer.Length)
        While iLeidos > 0
            msSalida.Write(bufer, 0, iLeidos)
            iLeidos = zipStream.Read(bufer, 0, bufer.Length)
        End While
        ' The whole decompressed content is held in memory as one array before it is written, so
        ' memory use grows with the expanded size.
        Dim archivoDescomprimido() As Byte = msSalida.ToArray()
        msSalida.Close()
        Recursos.Comun.Datos.ConvertirBinarioEnArchivo(ruta, archivoDescomprimido)

        zipStream.Close()
        zipStream.Dispose()
        ms.Close()
    End Sub

#End Region

End Class
