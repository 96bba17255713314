' Downloads, views and re-uploads stored files for this file-list form. In viewer mode, ticking a
' grid row builds a group box with an embedded VisualizadorForm for that file. If the file's
' ModoGuardado is not 1, a temporary copy is fetched first. Unticking the row, running a new
' search or closing the form removes those boxes and deletes the temporary copies. When a download
' finishes, a TesteadorArchivos watches the local file, and its closed or date-changed events
' drive GuardadoArchivo, which can upload the edited file as the same record or as a new major or
' minor version. TesteoArchivo and myArchivoSubir are shared form state that these handlers read
' and replace.
Imports Recursos.Comun.Datos
Imports System.IO
Imports System.Data.SqlClient
Imports Recursos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun
Imports Recursos.Declaraciones
Imports Recursos.ModuloArchivos
Imports System.Threading

Partial Public Class Archivos2Form
    Inherits GalvaraFormBusqueda20

    ''' <summary>
    ''' Opens the search form named by sFormulario in selection mode and copies the chosen record
    ''' into the owner filter. sFormulario is split at its last dot, and the part before the dot is
    ''' used as the assembly name, so "Ventas.ClientesForm" loads type "Ventas.ClientesForm" from
    ''' assembly "Ventas". A name with no dot makes Mid throw, and a missing assembly also fails;
    ''' both end in the Catch and are only logged.
    ''' </summary>
    Private Sub uxfltPropietario_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltPropietario.ClickBoton
        ' Nothing happens when no form name is configured.
        If CStr(IsNullOrNothing(sFormulario, "")) <> "" Then
            Try
                Dim sExe, sNamespaceForm, sNameForm As String
                Dim iPosicion As Integer = InStrRev(sFormulario, ".")
                sNamespaceForm = Mid(sFormulario, 1, iPosicion - 1)
                sNameForm = Mid(sFormulario, iPosicion + 1, sFormulario.Length - iPosicion)

                sExe = sNamespaceForm

                ' Generamos instancia del Formulario
                Dim myObjectHandle As System.Runtime.Remoting.ObjectHandle = Activator.CreateInstance(sExe, sFormulario)
                ' The created form must derive from GalvaraFormBusqueda20, otherwise the cast
                ' throws.
                Dim obj As GalvaraFormBusqueda20 = CType(myObjectHandle.Unwrap, GalvaraFormBusqueda20)
                obj.ModoSeleccion = True
                obj.ShowDialog()

                ' The dialog is modal, so the selected name and id are read only after the user
                ' closes it. The form is disposed by hand because ShowDialog does not dispose a
                ' form when it closes.
                Me.uxfltPropietario.TextoTextBox = obj.NombreRegistroSeleccionado
                Me.uxfltPropietario.Valor = obj.IdRegistroSeleccionado
                obj.Dispose()


            Catch ex As Exception
                Log(ex, Me)

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Writes the byte array to ruta, creating the file or truncating an existing one because of
    ''' FileMode.Create. Failures such as a missing folder are logged, not rethrown.
    ''' </summary>
    Private Sub DescargarArchivo(ByVal ruta As String, ByVal binario() As Byte)
        Try
            Using myStream As New FileStream(ruta, FileMode.Create)

                myStream.Write(binario, 0, binario.Length)
                myStream.Close()
            End Using
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' In viewer mode, each ticked row's embedded viewer and temporary copy are removed before the
    ''' base search runs, so no viewer panel is left behind for rows the new results may not
    ''' contain.
    ''' </summary>
    Public Overrides Sub Busqueda()
        If myPropiedadesVisuales.ModoVisor Then
            For Each v_myDataGridViewRow As DataGridViewRow In Me.uxgrd.Rows
                If CBool(v_myDataGridViewRow.Cells("uxColumnCheckBox").Value) Then
                    EliminarImagenEnPanel(v_myDataGridViewRow)
                End If
            Next
        End If
        MyBase.Busqueda()
    End Sub

    ''' <summary>
    ''' Returns the text after the last dot in Path, without the dot, or an empty string when Path
    ''' has no dot. For "C:\doc\informe.pdf" the last dot is at position 15 of 18, so the rightmost
    ''' 3 characters, "pdf", are returned.
    ''' </summary>
    Private Function ExtraerExtension(ByVal Path As String) As String
        Try
            ExtraerExtension = ""
            If InStr(Path, ".") = 0 Then
                Exit Function
            Else
                ExtraerExtension = Strings.Right(Path, Len(Path) - InStrRev(Path, ".")) ''Extrae la extension del archivo
            End If
        Catch ex As Exception
            Log(ex, Me, True, String.Empty)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Returns True once GestorArchivos2.DescargarArchivo returns without throwing. On an exception
    ''' it logs and returns the default False, which is how AnadirImagenEnPanel decides whether to
    ''' point the viewer at the downloaded copy.
    ''' </summary>
    Private Function BajarArchivo(ByVal idArchivo As Integer, ByVal direccionDestino As String, ByVal asincrono As Boolean, Optional ByVal abrirArchivo As Boolean = True) As Boolean
        Try
            Dim Bajar As New GestorArchivos2
            Bajar.DescargarArchivo(idArchivo, direccionDestino, New BarraProgresoTransferencia2, asincrono, abrirArchivo)
            BajarArchivo = True
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Builds one viewer panel for a grid row and adds it to uxTableLayoutPanel. Rows with an empty
    ''' Documento cell get no panel. The group box name carries the file id, and its Tag holds the
    ''' row itself; EliminarImagenEnPanel later compares that row's IdArchivo to find the panel to
    ''' remove.
    ''' </summary>
    Private Sub AnadirImagenEnPanel(ByRef myDataGridViewRowArchivo As DataGridViewRow)
        Try
            iVisualizadoresDescargados = 0
            bPermitirCambiarRegistro = False

            If CStr(IsNullOrNothing(myDataGridViewRowArchivo.Cells(Me.uxColumnDocumento.Index).Value, String.Empty)) <> String.Empty Then
                Dim myGroupBox As New GroupBox
                With myGroupBox
                    .Name = "uxgbxVisualizador" & CStr(myDataGridViewRowArchivo.Cells(Me.uxColumnIdArchivo.Index).Value)
                    .Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
                    .Height = 378
                    .Margin = New Padding(8, 0, 8, 0)
                    .Tag = myDataGridViewRowArchivo
                    .Text = CStr(myDataGridViewRowArchivo.Cells(Me.uxColumnNombre.Index).Value)
                End With

                Me.myListGroupBoxImagenes.Add(myGroupBox)
                Me.uxTableLayoutPanel.Controls.Add(myGroupBox)

                Me.myVisualizador = New VisualizadorForm
                Me.myVisualizador.ModoImagen = Me.myPropiedadesVisuales.ModoVisor
                Me.myVisualizador.Name = "myVisualizador"
                ' Rows with ModoGuardado 1 are shown straight from their stored location, the
                ' hidden destination folder plus the document name. Any other mode is first
                ' downloaded synchronously, without opening, into the temp folder with the id
                ' prefixed to the name. For example, id 42 and "plano.pdf" give
                ' sCarpetaTemporalArchivos\42plano.pdf. If the download fails, Ruta is left unset.
                If CInt(myDataGridViewRowArchivo.Cells(Me.uxColumnModoGuardado.Index).Value) = 1 Then
                    Me.myVisualizador.Ruta = CStr(myDataGridViewRowArchivo.Cells(Me.uxColumnRutaDestinoOculta.Index).Value) & CStr(myDataGridViewRowArchivo.Cells(Me.uxColumnDocumento.Index).Value)
                Else
                    If BajarArchivo(CInt(myDataGridViewRowArchivo.Cells(Me.uxColumnIdArchivo.Index).Value), sCarpetaTemporalArchivos & "\" & CStr(myDataGridViewRowArchivo.Cells(Me.uxColumnIdArchivo.Index).Value) & CStr(myDataGridViewRowArchivo.Cells(Me.uxColumnDocumento.Index).Value), False, False) Then
                        Me.myVisualizador.Ruta = sCarpetaTemporalArchivos & "\" & CStr(myDataGridViewRowArchivo.Cells(Me.uxColumnIdArchivo.Index).Value) & CStr(myDataGridViewRowArchivo.Cells(Me.uxColumnDocumento.Index).Value)
                    End If
                End If
                Me.myVisualizador.CargarProceso = False
                ' The viewer does not delete its own file on close. For ModoGuardado 1 the path is
                ' the stored file itself, and temporary copies are deleted by
                ' EliminarImagenEnPanel after it closes the viewer.
                Me.myVisualizador.EliminarArchivoAlCerrar = False
                AcoplarFormularioAControl(myGroupBox, Me.myVisualizador)

                Dim bAcoplado As Boolean = Me.myVisualizador.ArchivoAcoplado
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Finds the panel whose Tag row has the same IdArchivo as the given row, then removes and
    ''' closes its viewer and deletes the temporary copy. After that it removes and disposes the
    ''' group box and refreshes the layout. The outer loop stops as soon as a group box to remove
    ''' has been recorded, so at most one panel is removed per call.
    ''' </summary>
    Private Sub EliminarImagenEnPanel(ByRef myDataGridViewRowArchivo As DataGridViewRow)
        Try
            Dim myGroupBoxAEliminar As GroupBox = Nothing

            For Each v_Control As Control In Me.uxTableLayoutPanel.Controls
                If TypeOf v_Control Is GroupBox And CInt(CType(v_Control.Tag, DataGridViewRow).Cells("uxColumnIdArchivo").Value) = CInt(myDataGridViewRowArchivo.Cells("uxColumnIdArchivo").Value) Then
                    For Each v1_Control As Control In v_Control.Controls
                        If TypeOf v1_Control Is VisualizadorForm Then
                            With CType(v_Control, GroupBox)
                                .Controls.Remove(v1_Control)
                                With CType(v1_Control, VisualizadorForm)
                                    .Close()
                                    Dim sRuta As String
                                    ' A ModoGuardado 1 path points at the stored file, so an empty
                                    ' path is used to skip deletion. Only temporary copies made by
                                    ' AnadirImagenEnPanel are deleted.
                                    If CInt(CType(CType(v_Control, GroupBox).Tag, DataGridViewRow).Cells(Me.uxColumnModoGuardado.Index).Value) = 1 Then
                                        sRuta = ""
                                    Else
                                        sRuta = .Ruta
                                    End If
                                    If sRuta <> "" Then
                                        If My.Computer.FileSystem.FileExists(sRuta) Then
                                            Dim cont As Integer = 0
                                            ' The closed viewer may still hold the file for a
                                            ' moment, so the loop polls every 100 ms and stops
                                            ' waiting after 21 polls, about 2.1 seconds.
                                            Do While ArchivoEnUso(sRuta)
                                                If cont > 20 Then
                                                    Exit For
                                                End If
                                                Thread.Sleep(100)
                                                cont = cont + 1
                                            Loop
                                            My.Computer.FileSystem.DeleteFile(sRuta)
                                        End If
                                    End If
                                End With
                                myGroupBoxAEliminar = CType(v_Control, GroupBox)
                                Exit For
                            End With
                        End If
                    Next
                End If
                If Not myGroupBoxAEliminar Is Nothing Then
                    Exit For
                End If
            Next
            If Not myGroupBoxAEliminar Is Nothing Then
                Me.uxTableLayoutPanel.Controls.Remove(myGroupBoxAEliminar)
                ' Disposing the group box also disposes any controls still inside it.
                myGroupBoxAEliminar.Dispose()
                myGroupBoxAEliminar = Nothing
                Me.uxTableLayoutPanel.Refresh()
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same cleanup as Busqueda, so ticked viewers are closed and their temporary copies
    ''' deleted when the form closes.
    ''' </summary>
    Private Sub ArchivosForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If myPropiedadesVisuales.ModoVisor Then
            For Each v_myDataGridViewRow As DataGridViewRow In Me.uxgrd.Rows
                If CBool(v_myDataGridViewRow.Cells("uxColumnCheckBox").Value) Then
                    EliminarImagenEnPanel(v_myDataGridViewRow)
                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' Runs after the edit form has saved. The saved id is recorded in
    ''' myListOfIdsArchivosInsertados, the grid is refreshed for that id, and each row carrying it
    ''' gets its icon set again.
    ''' </summary>
    Private Sub myArchivosModiForm_FinGuardado(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles myArchivosModiForm.FinGuardado
        Try
            myListOfIdsArchivosInsertados.Add(CType(myArchivosModiForm, GalvaraFormModi).Id)
            ActualizaGrid(CType(myArchivosModiForm, GalvaraFormModi).Id)

            For Each v_DataGridViewRow As DataGridViewRow In Me.uxgrd.Rows
                ' IsNullOrNothing maps an empty id cell to 0, so rows without an id do not make
                ' CInt throw and never match a saved id.
                If CInt(IsNullOrNothing(v_DataGridViewRow.Cells(Me.uxColumnIdArchivo.Name).Value, 0)) = CType(Me.myArchivosModiForm, GalvaraFormModi).Id Then
                    PonerIconoFila(v_DataGridViewRow)
                End If
            Next
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Decompresses a GZip byte array in 4096-byte chunks into a memory stream and writes the
    ''' result to ruta through ConvertirBinarioEnArchivo. Unlike the other methods here, it catches
    ''' no exceptions, so they reach the caller.
    ''' </summary>
    Private Sub DescomprimirArchivo(ByVal ruta As String, ByVal binario() As Byte)
        'Decompress file contents and then save them into a new file.
        Dim stmIn As New MemoryStream(binario)
        Dim fileContents(stmIn.Length) As Byte
        Dim zipStream As New System.IO.Compression.GZipStream(stmIn, System.IO.Compression.CompressionMode.Decompress, False)
        stmIn.Position = 0
        Dim stmOut As New MemoryStream
        Dim bufferLectura(4095) As Byte
        ' Read returns 0 only at the end of the decompressed data, which ends the loop; a short
        ' read of fewer than 4096 bytes just writes fewer bytes.
        Dim iLeidos As Integer = zipStream.Read(bufferLectura, 0, bufferLectura.Length)
        Do While iLeidos > 0
            stmOut.Write(bufferLectura, 0, iLeidos)
            iLeidos = zipStream.Read(bufferLectura, 0, bufferLectura.Length)
        Loop
        fileContents = stmOut.ToArray()
        stmOut.Close()
        ConvertirBinarioEnArchivo(ruta, fileContents)
        zipStream.Close()
        zipStream.Dispose()
        stmIn.Close()
    End Sub

    ''' <summary>
    ''' Handles both ArchivoCerrado and FechaModificacionCambiada from TesteoArchivo, and does
    ''' nothing in touch mode or when no tester exists. If the file was modified and is no longer
    ''' locked, the tester is stopped and the user chooses how to upload. Option 1 uploads to the
    ''' current record; options 2 and 3 first duplicate it as a new major or minor version. If the
    ''' file was modified but is still locked, nothing happens and the tester stays attached for a
    ''' later event.
    ''' </summary>
    Private Sub GuardadoArchivo(ByVal sender As Object, ByVal e As FinTransferenciaEventArgs)
        Try
            If TesteoArchivo Is Nothing OrElse ModoTactil Then Exit Sub 'Prevenir error en Tactil
            If TesteoArchivo.ArchivoModificado = 1 Then
                If Not ArchivoEnUso(myArchivoSubir.RutaOrigenAlSubir) Then
                    If TesteoArchivo IsNot Nothing Then
                        TesteoArchivo.FinalizarTesteo()
                        TesteoArchivo = Nothing
                    End If
                    Dim myForm As New GestorTransferenciaPreguntaModiForm
                    myForm.ShowDialog()

                    Select Case myForm.OpcionSeleccionada
                        Case 1
                            Dim GestorArchivos As New GestorArchivos2
                            GestorArchivos.SubirArchivo(myArchivoSubir)
                        Case 2
                            Dim myGestorParametros As New GestorParametros
                            ' @IdArchivo is InputOutput, so after Execute the same parameter is
                            ' read back as the duplicate's id. Setting @NuevaVersionPrincipal 1
                            ' and @NuevaVersionSecundaria 0 requests a major version; case 3 swaps
                            ' the two values to request a minor version.
                            myGestorParametros.Add("@IdArchivo", myArchivoSubir.IdArchivo, ParameterDirection.InputOutput)
                            myGestorParametros.Add("@NuevaVersionPrincipal", 1)
                            myGestorParametros.Add("@NuevaVersionSecundaria", 0)
                            myGestorParametros.Add("@CopiamosArchivo", 1)
                            myGestorParametros.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                            Execute("up_Archivos_Insert_Duplicado", myGestorParametros)
                            ' The path is rewritten before IdArchivo is overwritten, because the
                            ' old id is the text being searched for. If id 57 comes back as 58,
                            ' "D:\Archivos\57\informe.docx" becomes "D:\Archivos\58\informe.docx",
                            ' and the upload then goes to the new record's folder.
                            myArchivoSubir.RutaDestino = Replace(myArchivoSubir.RutaDestino, "\" & myArchivoSubir.IdArchivo & "\", "\" & CStr(myGestorParametros("@IdArchivo").Value) & "\")
                            myArchivoSubir.IdArchivo = CInt(IsNullOrNothing(myGestorParametros("@IdArchivo").Value, 0)) 'simulo que estoy trabajando en el id del nuevo archivo para asi guardarme este archivo, en sintesis: le estoy asignando un id de nuevo archivo al gesatorsubir para que lo guarde en esa ruta
                            Dim GestorArchivos As New GestorArchivos2
                            GestorArchivos.SubirArchivo(myArchivoSubir)
                        Case 3
                            Dim GestorArchivos As New GestorArchivos2
                            Dim myGestorParametros As New GestorParametros
                            myGestorParametros.Add("@IdArchivo", myArchivoSubir.IdArchivo, ParameterDirection.InputOutput)
                            myGestorParametros.Add("@NuevaVersionPrincipal", 0)
                            myGestorParametros.Add("@NuevaVersionSecundaria", 1)
                            myGestorParametros.Add("@CopiamosArchivo", 1)
                            myGestorParametros.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                            Execute("up_Archivos_Insert_Duplicado", myGestorParametros)
                            myArchivoSubir.RutaDestino = Replace(myArchivoSubir.RutaDestino, "\" & myArchivoSubir.IdArchivo & "\", "\" & CStr(myGestorParametros("@IdArchivo").Value) & "\")
                            myArchivoSubir.IdArchivo = CInt(IsNullOrNothing(myGestorParametros("@IdArchivo").Value, 0)) 'simulo que estoy trabajando en el id del nuevo archivo para asi guardarme este archivo, en sintesis: le estoy asignando un id de nuevo archivo al gesatorsubir para que lo guarde en esa ruta
                            GestorArchivos = New GestorArchivos2
                            GestorArchivos.SubirArchivo(myArchivoSubir)
                    End Select
                End If
                Exit Sub
            End If

            ' With no modification, the file only needs cleanup. Once it is not locked, the tester
            ' is stopped and the upload-finished handler is reused to delete the local copy.
            If Not ArchivoEnUso(e.Ruta) Then
                If TesteoArchivo IsNot Nothing Then
                    TesteoArchivo.FinalizarTesteo()
                End If
                myGestorArchivosSubida_TransferenciaFinalizada(sender, e)
            End If
        Catch ex As Exception
            Log(ex, Me, True, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' After a download, the local file is watched for edits. Any previous tester is detached from
    ''' GuardadoArchivo before being stopped, so an earlier file can no longer trigger an upload. A
    ''' new TesteadorArchivos is then created with the id, path, document name and save mode taken
    ''' from the event. If the file is not found, the user is told they have no access to its
    ''' location.
    ''' </summary>
    Private Sub myGestorArchivos_TransferenciaFinalizada(ByVal sender As System.Object, ByVal e As FinTransferenciaEventArgs) Handles myGestorArchivos.TransferenciaFinalizada
        Try
            Dim RutaArchivo As String = e.Ruta
            If My.Computer.FileSystem.FileExists(RutaArchivo) Then
                If TesteoArchivo IsNot Nothing Then
                    RemoveHandler TesteoArchivo.ArchivoCerrado, AddressOf GuardadoArchivo
                    RemoveHandler TesteoArchivo.FechaModificacionCambiada, AddressOf GuardadoArchivo
                    TesteoArchivo.FinalizarTesteo()
                End If
                TesteoArchivo = New TesteadorArchivos(RutaArchivo)
                TesteoArchivo.IdArchivo = e.IdArchivo
                TesteoArchivo.RutaDestino = e.Ruta
                TesteoArchivo.NombreDocumento = e.NombreDocumento
                TesteoArchivo.ModoGuardado = e.ModoGuardado
                AddHandler TesteoArchivo.ArchivoCerrado, AddressOf GuardadoArchivo
                AddHandler TesteoArchivo.FechaModificacionCambiada, AddressOf GuardadoArchivo
            Else
                MsgBox("No tiene acceso a la ruta donde se encuentra el archivo.", MsgBoxStyle.Information, "Abrir")
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the local file once a transfer has finished, but only when the file exists and is
    ''' not locked; a locked file is left in place.
    ''' </summary>
    Private Sub myGestorArchivosSubida_TransferenciaFinalizada(ByVal sender As Object, ByVal e As FinTransferenciaEventArgs) Handles myGestorArchivosSubida.TransferenciaFinalizada
        Try
            If My.Computer.FileSystem.FileExists(e.Ruta) And Not ArchivoEnUso(e.Ruta) Then
                My.Computer.FileSystem.DeleteFile(e.Ruta)
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub


    ''' <summary>
    ''' Switches the stored procedure used by searches: the ConDescripcion variant when the text
    ''' filter is ticked, the plain one otherwise.
    ''' </summary>
    Private Sub uxfltTextoArchivo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltTextoArchivo.CheckedChanged
        If Me.uxfltTextoArchivo.Checked = True Then
            ProcSelect = "up_Archivos_Select_ConDescripcion"
        Else
            ProcSelect = "up_Archivos_Select"
        End If
    End Sub
    ''' <summary>
    ''' In viewer mode, a click on the checkbox column toggles the cell in code and then adds or
    ''' removes that row's viewer panel to match. Rows with no IdArchivo are ignored, so their
    ''' checkbox never changes.
    ''' </summary>
    Private Sub uxgrd_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellContentClick
        Try
            uxgrd.SuspendLayout()
            If myPropiedadesVisuales.ModoVisor Then
                If e.ColumnIndex = Me.uxColumnCheckBox.Index Then
                    If Not IsNullOrNothing(Me.uxgrd.Rows(e.RowIndex).Cells(Me.uxColumnIdArchivo.Name).Value) Then
                        Me.uxgrd.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not CBool(Me.uxgrd.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                        If CBool(Me.uxgrd.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                            AnadirImagenEnPanel(Me.uxgrd.Rows(e.RowIndex))
                        Else
                            EliminarImagenEnPanel(Me.uxgrd.Rows(e.RowIndex))
                        End If
                    End If
                End If
            End If
            uxgrd.ResumeLayout()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Sends a click to the open, download, print, email, versions or viewer action according to
    ''' its column. Header and row-header clicks (index -1) and clicks with no current data row are
    ''' ignored. The email action runs only for rows that have an IdArchivo.
    ''' </summary>
    Private Sub uxgrd_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles uxgrd.CellClick
        Try
            Dim v_dataRow As DataRow = CogeRegistroActual(uxgrd)
            If e.RowIndex < 0 Or e.ColumnIndex < 0 Then
                Exit Sub
            End If
            If v_dataRow Is Nothing Then
                Exit Sub
            End If
            Select Case e.ColumnIndex
                Case Me.uxColumnAbrir.Index
                    AbrirArchivo(sender, e)
                    Exit Sub
                Case Me.uxColumnDescargar.Index
                    DescargarArchivo(sender, e)
                    Exit Sub
                Case Me.uxColumnImprimir.Index
                    Imprimir(sender, e)
                    Exit Sub
                Case Me.uxColumnEnviarCorreo.Index
                    If Not Recursos.Comun.Datos.IsNullOrNothing(v_dataRow.Item("IdArchivo")) Then
                        EnviarCorreo(sender, e)
                    End If
                Case Me.uxColumnVerVersiones.Index
                    VerVersiones(sender, e)
                    Exit Sub
                Case Me.uxColumnMostrarOcultar.Index
                    ' Rows with a "+" or "-" marker act as group headers for a file type. Clicking
                    ' one shows ("+") or hides ("-") each unmarked row whose type matches the
                    ' header's NombreArchivoTipo; an empty type compares as "Sin asignar". The
                    ' marker is then flipped.
                    Dim sMostrarOcultar As String = CStr(IsNullOrNothing(v_dataRow.Item("MostrarOcultar"), ""))
                    If sMostrarOcultar = String.Empty Then
                        Exit Sub
                    End If
                    ' The current cell is cleared first because DataGridView refuses to hide the
                    ' row that holds the current cell.
                    Me.uxgrd.CurrentCell = Nothing
                    For i As Integer = 0 To Me.uxgrd.Rows.Count - 1
                        If CStr(IsNullOrNothing(Me.uxgrd.Rows(i).Cells(Me.uxColumnMostrarOcultar.Name).Value, "")) = String.Empty Then
                            If CStr(IsNullOrNothing(Me.uxgrd.Rows(i).Cells(Me.uxColumnArchivoTipo.Name).Value, "Sin asignar")) = CStr(v_dataRow.Item("NombreArchivoTipo")) Then
                                If sMostrarOcultar = "+" Then
                                    Me.uxgrd.Rows(i).Visible = True
                                Else
                                    Me.uxgrd.Rows(i).Visible = False
                                End If
                            End If
                        End If
                    Next
                    If sMostrarOcultar = "+" Then
                        v_dataRow.Item("MostrarOcultar") = "-"
                    Else
                        v_dataRow.Item("MostrarOcultar") = "+"
                    End If
                    Exit Sub
                Case Me.uxColumnIcono.Index
                    MostrarEnVisualizador(sender, e)
                    Exit Sub
            End Select
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
End Class
