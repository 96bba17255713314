' Moves file blobs stored in the archivos table to an FTP server and points each record at its FTP
' copy. Load counts the rows with ModoGuardado=2. The start button reloads those rows and hands
' them to a BackgroundWorker. For each row, the worker reloads the blob and clears any earlier
' remote file and folder. It then creates a folder named after the IdArchivo, uploads the file,
' downloads it back and compares the bytes before setting the row to ModoGuardado=4. The worker
' shares myDataTable, iProgresoProceso and iArchivosCorruptos with the UI thread, and it updates
' labels and the progress bar through Invoke-based setters.
Imports Recursos.Declaraciones
Imports Recursos.Comun
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Net
Imports System.IO

Public Class ArchivosBBDDaFTPForm

#Region "Variables"
    ''' <summary>
    ''' Shared by the load, the start button and the worker; each use replaces it with a new command
    ''' on a connection from GLOBAL_Conexion.CogeConexion and closes that connection after the
    ''' query.
    ''' </summary>
    Private mySqlCommand As SqlCommand
    Private mySqlDataAdapter As SqlDataAdapter

    ''' <summary>
    ''' Row count from the latest query, used as the denominator of the worker's 'n de m archivos'
    ''' text.
    ''' </summary>
    Private iNumeroArchivos As Integer

    ''' <summary>
    ''' Rows awaiting transfer; the worker sets processed rows to 4 in this table, so the completion
    ''' handler's count of remaining 2s gives the rows skipped or failed.
    ''' </summary>
    Private myDataTable As New DataTable
    Private WithEvents myHilo As New BackgroundWorker
    ''' <summary>
    ''' Written on the worker thread and copied into uxProgressBar.Value by ProgressChanged, which
    ''' runs on the UI thread.
    ''' </summary>
    Private iProgresoProceso As Long = 0

    ''' <summary>
    ''' Uploads whose downloaded copy did not match the database bytes; reset to zero at each start.
    ''' </summary>
    Private iArchivosCorruptos As Integer = 0
#End Region

#Region "Form"

    ''' <summary>
    ''' The start button stays disabled while the worker runs, so its Enabled state acts as the
    ''' running flag that blocks closing.
    ''' </summary>
    Private Sub ArchivosBBDDaFTPForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If uxbtnIniciar.Enabled = False Then
            e.Cancel = True
            MsgBox("El proceso de subida de archivos al FTP está activado. No se puede cerrar el formulario.", MsgBoxStyle.Exclamation, "Cerrar formulario")
        End If

    End Sub

    ''' <summary>
    ''' Only fills the count label; the worker acts on the table that the start button reloads.
    ''' </summary>
    Private Sub ArchivosBBDDaFTPForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ControlUX.CargaIconos(Me)

        ' Must be set before any ReportProgress call, which otherwise throws.
        myHilo.WorkerReportsProgress = True

        mySqlCommand = New SqlCommand
        mySqlDataAdapter = New SqlDataAdapter

        mySqlCommand.Connection = GLOBAL_Conexion.CogeConexion
        mySqlCommand.Connection.Open()
        mySqlCommand.CommandTimeout = 500
        mySqlCommand.CommandText = "SELECT idarchivo,ModoGuardado FROM archivos WHERE ModoGuardado=2"
        mySqlDataAdapter.SelectCommand = mySqlCommand
        mySqlDataAdapter.Fill(myDataTable)
        mySqlCommand.Connection.Close()

        iNumeroArchivos = myDataTable.Rows.Count
        uxlblTotal.Text = "Nº de archivos: " & iNumeroArchivos.ToString

    End Sub

    Private Sub uxbtnIniciar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnIniciar.Click

        If MsgBox("Este proceso va a tardar varios minutos. ¿Desea continuar?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Atención") = MsgBoxResult.No Then
            Exit Sub
        End If

        ' A new table is loaded so that the run sees the current pending rows, not the ones
        ' counted when the form opened.
        myDataTable = New DataTable

        mySqlCommand = New SqlCommand
        mySqlDataAdapter = New SqlDataAdapter

        mySqlCommand.Connection = GLOBAL_Conexion.CogeConexion
        mySqlCommand.Connection.Open()
        mySqlCommand.CommandTimeout = 500
        mySqlCommand.CommandText = "SELECT idarchivo,ModoGuardado FROM archivos WHERE ModoGuardado=2"
        mySqlDataAdapter.SelectCommand = mySqlCommand
        mySqlDataAdapter.Fill(myDataTable)
        mySqlCommand.Connection.Close()

        iNumeroArchivos = myDataTable.Rows.Count
        uxlblTotal.Text = "Nº de archivos: " & iNumeroArchivos.ToString
        iArchivosCorruptos = 0

        ' The Tag is changed before CargaIconos runs again, and disabling the button keeps
        ' FormClosing from closing the form until RunWorkerCompleted enables it again.
        uxbtnIniciar.Tag = "Refrescar"
        ControlUX.CargaIconos(Me)
        uxbtnIniciar.Enabled = False

        ' RunWorkerAsync throws if the worker is already busy; the disabled button prevents a
        ' second start.
        myHilo.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Runs off the UI thread. The FTP server, user and password come from the first row returned
    ''' for up_ArchivosConfiguracion_Select; if there is no row, the exception is thrown before the
    ''' loop and the run ends with e.Error set. Each row has its own Try, so a failure skips only
    ''' that row.
    ''' </summary>
    Private Sub myHilo_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles myHilo.DoWork

        Dim iNumeroActual As Integer = 0

        Dim bagregarArchivo As Boolean = False

        Dim myDataTableTemp As New DataTable
        Dim mydatatable3 As DataTable = Datos.Select("up_ArchivosConfiguracion_Select")

        Dim sServidorFtp As String = mydatatable3.Rows(0)("ServidorFtp").ToString & "/"

        Dim sUsuarioFtp As String = mydatatable3.Rows(0)("UsuarioFtp").ToString
        Dim sContrasenaFtp As String = mydatatable3.Rows(0)("ContrasenaFtp").ToString


        ' myDataTable holds only ids and modes; each row's Documento and Archivo are fetched
        ' separately below, one id per query.
        For Each dr As DataRow In myDataTable.Rows
            Try

                Dim Idarchivo As Integer = dr.Item("IdArchivo")
                Dim sCarpetaFtp As String
                Dim sDireccionFtp As String

                mySqlCommand = New SqlCommand
                mySqlDataAdapter = New SqlDataAdapter
                myDataTableTemp = New DataTable

                mySqlCommand.Connection = GLOBAL_Conexion.CogeConexion
                mySqlCommand.Connection.Open()
                mySqlCommand.CommandTimeout = 500
                mySqlCommand.CommandText = "SELECT IdArchivo,Documento,Archivo FROM archivos WHERE IdArchivo=" & Idarchivo.ToString
                mySqlDataAdapter.SelectCommand = mySqlCommand
                mySqlDataAdapter.Fill(myDataTableTemp)
                mySqlCommand.Connection.Close()

                ' The counter advances before the null check, so rows without a blob still move
                ' the 'n de m' text forward.
                iNumeroActual = iNumeroActual + 1
                SetTotalText(iNumeroActual.ToString & " de " & iNumeroArchivos.ToString & " archivos")


                ' Rows whose Archivo is null are not touched and stay at ModoGuardado=2.
                If Datos.IsNullOrNothing(myDataTableTemp.Rows(0)("Archivo")) = False Then

                    ' The bar is scaled to the blob length so that its Value counts bytes sent;
                    ' e.g. a 100000-byte file makes Maximum 100000.
                    Me.SetProgressBarMaximo(CType(myDataTableTemp.Rows(0)("Archivo"), Byte()).Length)
                    iProgresoProceso = 0
                    ' The percentage argument is ignored; ProgressChanged copies iProgresoProceso
                    ' instead.
                    myHilo.ReportProgress(10)

                    Me.SetArchivoText("0 de " & uxProgressBar.Maximum.ToString & " bytes")

                    Dim sNombreDocumento As String = myDataTableTemp.Rows(0)("Documento").ToString

                    'Sube el archivo al ftp
                    sCarpetaFtp = "ftp://" & sServidorFtp & IdArchivo & "/"

                    sDireccionFtp = sCarpetaFtp & sNombreDocumento

                    Dim peticionFTP As FtpWebRequest
                    ' The delete and the folder removal each sit in an empty Try because they fail
                    ' when nothing exists yet. The file goes first so the folder is empty when its
                    ' removal is tried, which lets MakeDirectory below succeed for an id that was
                    ' uploaded before.
                    Try
                        peticionFTP = DirectCast(WebRequest.Create(sDireccionFtp), FtpWebRequest)

                        peticionFTP.Credentials = New NetworkCredential(sUsuarioFtp, sContrasenaFtp)

                        peticionFTP.KeepAlive = False 'ftp keepalive
                        peticionFTP.UseBinary = True
                        peticionFTP.Method = WebRequestMethods.Ftp.DeleteFile

                        Dim respuestaFtp As FtpWebResponse = DirectCast(peticionFTP.GetResponse(), FtpWebResponse)
                        respuestaFtp.Close()
                    Catch
                    End Try

                    Try
                        peticionFTP = DirectCast(WebRequest.Create(sCarpetaFtp), FtpWebRequest)

                        peticionFTP.Credentials = New NetworkCredential(sUsuarioFtp, sContrasenaFtp)

                        peticionFTP.KeepAlive = False 'ftp keepalive
                        peticionFTP.UseBinary = True
                        peticionFTP.Method = WebRequestMethods.Ftp.RemoveDirectory

                        Dim respuestaFtp As FtpWebResponse = DirectCast(peticionFTP.GetResponse(), FtpWebResponse)
                        respuestaFtp.Close()
                    Catch
                    End Try


                    ' Not inside its own Try: if the folder cannot be created, the row's Catch
                    ' takes over and the row is left unchanged.
                    peticionFTP = DirectCast(WebRequest.Create(sCarpetaFtp), FtpWebRequest)

                    peticionFTP.Credentials = New NetworkCredential(sUsuarioFtp, sContrasenaFtp)

                    peticionFTP.KeepAlive = False 'ftp keepalive
                    peticionFTP.UseBinary = True
                    peticionFTP.Method = WebRequestMethods.Ftp.MakeDirectory

                    Dim respuestaFtp2 As FtpWebResponse = DirectCast(peticionFTP.GetResponse(), FtpWebResponse)
                    respuestaFtp2.Close()


                    peticionFTP = DirectCast(WebRequest.Create(sDireccionFtp), FtpWebRequest)

                    peticionFTP.Credentials = New NetworkCredential(sUsuarioFtp, sContrasenaFtp)

                    peticionFTP.KeepAlive = False 'ftp keepalive
                    peticionFTP.UseBinary = True
                    peticionFTP.Method = WebRequestMethods.Ftp.UploadFile

                    ' The blob is sent in 32768-byte chunks from a MemoryStream over the same
                    ' array.
                    Dim iBufferSize As Integer = 32768
                    Dim buffer(0 To iBufferSize - 1) As Byte
                    Dim bytesEscritos As Integer


                    Dim bytesArchivo() As Byte = DirectCast(myDataTableTemp.Rows(0)("Archivo"), Byte())

                    Dim mstream As New MemoryStream(bytesArchivo)

                    Using sr As Stream = peticionFTP.GetRequestStream()

                        ' Reading once before the loop and again at its end stops the loop when
                        ' Read returns 0.
                        bytesEscritos = mstream.Read(buffer, 0, iBufferSize)

                        While Not bytesEscritos = 0
                            sr.Write(buffer, 0, bytesEscritos)
                            bytesEscritos = mstream.Read(buffer, 0, iBufferSize)

                            ' Adds the size of the chunk just read for the next pass to the bar's
                            ' current Value; the assignment after the loop sets the bar to full in
                            ' any case.
                            iProgresoProceso = uxProgressBar.Value + bytesEscritos
                            myHilo.ReportProgress(10)
                            SetArchivoText(uxProgressBar.Value.ToString & " de " & uxProgressBar.Maximum.ToString & " bytes")
                        End While

                        iProgresoProceso = uxProgressBar.Maximum
                        myHilo.ReportProgress(10)
                        SetArchivoText(uxProgressBar.Maximum.ToString & " de " & uxProgressBar.Maximum.ToString & " bytes")

                        sr.Close()
                        sr.Dispose()
                    End Using
                    mstream.Close()
                    mstream.Dispose()

                    ' The uploaded file is downloaded into a new MemoryStream so it can be checked
                    ' against the database bytes.
                    peticionFTP = DirectCast(WebRequest.Create(sDireccionFtp), FtpWebRequest)

                    peticionFTP.Credentials = New NetworkCredential(sUsuarioFtp, sContrasenaFtp)

                    peticionFTP.KeepAlive = False 'ftp keepalive
                    peticionFTP.UseBinary = True
                    peticionFTP.Method = WebRequestMethods.Ftp.DownloadFile

                    Dim fstream As New MemoryStream(bytesArchivo)
                    Using respuestaFTP3 As FtpWebResponse = DirectCast(peticionFTP.GetResponse(), FtpWebResponse)

                        Using responsestream As Stream = respuestaFTP3.GetResponseStream()
                            fstream = New MemoryStream
                            Dim buffer2(0 To iBufferSize - 1) As Byte
                            Dim bytesLeidos2 As Integer = 0
                            ' The final zero-length read is also written, which adds nothing, and
                            ' the loop exits after it.
                            Do
                                bytesLeidos2 = responsestream.Read(buffer2, 0, buffer2.Length)
                                fstream.Write(buffer2, 0, bytesLeidos2)
                            Loop While bytesLeidos2 <> 0
                            responsestream.Close()
                            fstream.Flush()
                            responsestream.Close()
                        End Using
                        respuestaFTP3.Close()
                    End Using


                    Dim leng As Integer
                    ' Minus one because VB array bounds are inclusive; e.g. a 5-byte download
                    ' gives leng 4 and an array indexed 0 to 4.
                    leng = CInt(fstream.Length) - 1
                    Dim bytesFTP(0 To leng) As Byte
                    fstream.Seek(0, SeekOrigin.Begin)
                    fstream.Read(bytesFTP, 0, leng + 1)
                    fstream.Flush()
                    fstream.Close()

                    ' A mismatch keeps the blob in the database and counts the file as corrupt.
                    ' The row is still updated to ModoGuardado=4 with the FTP fields either way.
                    If Not ArchivosIguales(bytesFTP, CType(myDataTableTemp.Rows(0)("archivo"), Byte())) Then
                        bagregarArchivo = False
                        iArchivosCorruptos = iArchivosCorruptos + 1
                    Else
                        bagregarArchivo = True

                    End If

                    'Guardar variables en BBDD
                    mySqlCommand.Connection = GLOBAL_Conexion.CogeConexion
                    ' Reuses the command created at the top of this iteration, so its Parameters
                    ' collection holds nothing from an earlier row.
                    mySqlCommand.Connection.Open()
                    mySqlCommand.CommandTimeout = 500

                    ' Archivo is set to NULL only when the copies matched. Tamano is the
                    ' progress maximum, which is the blob length in bytes.
                    mySqlCommand.CommandText = "UPDATE dbo.Archivos SET " & IIf(bagregarArchivo, "Archivo=NULL,", "").ToString &
                    " Tamano=" & uxProgressBar.Maximum &
                    ",ModoGuardado=4" & _
                    ",DireccionFtp=@DireccionFtp, ServidorFtp=@ServidorFtp, UsuarioFtp=@UsuarioFtp, ContrasenaFtp=@ContrasenaFtp" & " WHERE IdArchivo=" & Idarchivo
                    ' DireccionFtp stores the folder URL, not the file URL. ServidorFtp stores the
                    ' server plus the id, e.g. 'host/' and 57 give 'host/57'.
                    mySqlCommand.Parameters.AddWithValue("@DireccionFtp", sCarpetaFtp)
                    mySqlCommand.Parameters.AddWithValue("@ServidorFtp", sServidorFtp & IdArchivo.ToString)
                    mySqlCommand.Parameters.AddWithValue("@UsuarioFtp", sUsuarioFtp)
                    mySqlCommand.Parameters.AddWithValue("@ContrasenaFtp", sContrasenaFtp)
                    mySqlCommand.ExecuteNonQuery()

                    mySqlCommand.Connection.Close()

                    ' Rows set to 4 here drop out of the completion handler's ModoGuardado=2
                    ' count, even when the file was counted as corrupt.
                    dr.Item("ModoGuardado") = 4 'Dejamos que para el siguiente ciclo del bucle no cargue de nuevo el archivo que ya se ha hecho.

                End If


            Catch
                ' Any failure for this row, from the query, the FTP steps or the update, ends here
                ' after the connection is closed, and the loop moves on to the next row.
                If mySqlCommand IsNot Nothing AndAlso mySqlCommand.Connection IsNot Nothing Then mySqlCommand.Connection.Close()
            End Try
        Next

        ' Sets the bar to full after the last row.
        iProgresoProceso = uxProgressBar.Maximum
        myHilo.ReportProgress(100)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread; this is the only place where the worker's progress value reaches the
    ''' control.
    ''' </summary>
    Private Sub myHilo_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles myHilo.ProgressChanged
        uxProgressBar.Value = CInt(iProgresoProceso)
    End Sub

    ''' <summary>
    ''' Rows still at 2 are those with no blob or whose processing threw, while corrupt uploads are
    ''' reported through iArchivosCorruptos. e.Error is set only when an exception escapes the loop,
    ''' such as a missing FTP configuration row.
    ''' </summary>
    Private Sub myHilo_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles myHilo.RunWorkerCompleted

        Dim sCadenaCuentaTamanos As String = ""
        Dim sCadenaCorruptos As String = ""
        Dim sCadenaMensaje As String = ""
        Dim iRegistrosSinArchivo As Integer = myDataTable.Select("ModoGuardado=2").Length

        uxProgressBar.Value = uxProgressBar.Maximum
        uxlblArchivo.Text = uxProgressBar.Value.ToString & " de " & uxProgressBar.Maximum.ToString & " bytes"

        If iRegistrosSinArchivo > 0 Then
            sCadenaCuentaTamanos = vbCrLf & iRegistrosSinArchivo.ToString & " registro(s) no tiene(n) archivo asociado o el proceso no tuvo acceso. "
        End If
        If iArchivosCorruptos > 0 Then
            sCadenaCorruptos = vbCrLf & iArchivosCorruptos & " archivo(s) no se ha(n) subido correctamente al FTP, y no se ha(n) eliminado de la base de datos."
        End If
        If e.Error IsNot Nothing Then
            sCadenaMensaje = "Proceso interrumpido: " & e.Error.Message & " "
        Else
            sCadenaMensaje = "Proceso completado. "
        End If

        MsgBox(sCadenaMensaje & sCadenaCuentaTamanos & sCadenaCorruptos, MsgBoxStyle.Information, "FTP")

        ' Enabling the button again also lets the form close.
        uxbtnIniciar.Enabled = True
        uxbtnIniciar.Tag = "Resumir"
        ControlUX.CargaIconos(Me)

    End Sub

    ''' <summary>
    ''' Invoke calls this same method again on the UI thread, where InvokeRequired is false, so the
    ''' Else branch sets the text.
    ''' </summary>
    Private Sub SetArchivoText(ByVal [text] As String)
        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If Me.uxlblArchivo.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetArchivoText)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.uxlblArchivo.Text = [text]
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as SetArchivoText, applied to the count label.
    ''' </summary>
    Private Sub SetTotalText(ByVal [text] As String)
        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If Me.uxlblTotal.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetTotalText)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.uxlblTotal.Text = [text]
        End If
    End Sub

    ''' <summary>
    ''' Called before the upload starts so the bar's Maximum matches the blob length in bytes.
    ''' </summary>
    Private Sub SetProgressBarMaximo(ByVal Numero As Integer)
        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If Me.uxProgressBar.InvokeRequired Then
            Dim d As New SetNumeroCallback(AddressOf SetProgressBarMaximo)
            Me.Invoke(d, New Object() {Numero})
        Else
            Me.uxProgressBar.Maximum = Numero
        End If
    End Sub

    ''' <summary>
    ''' Delegate types the setters pass to Invoke to run themselves again on the UI thread.
    ''' </summary>
    Delegate Sub SetTextCallback(ByVal [text] As String)
    Delegate Sub SetNumeroCallback(ByVal Numero As Integer)

    ''' <summary>
    ''' XORs the bytes from index 0 through Length-4, leaving out the last three; e.g. {1,2,3,4,5,6}
    ''' gives 1 Xor 2 Xor 3 = 0. With three or fewer bytes the loop does not run, and the result is
    ''' 0.
    ''' </summary>
    Private Function GetCheckSum(ByVal hexData() As Byte) As Byte
        Dim cksum As Byte = Nothing
        Dim firstTime As Boolean = True
        For i As Integer = 0 To hexData.Length - 4
            If firstTime Then
                firstTime = False
                cksum = hexData(i)
            Else
                cksum = cksum Xor hexData(i)
            End If
        Next
        Return cksum
    End Function

    ''' <summary>
    ''' Comparing the lengths first keeps the index loop within both arrays; the function returns
    ''' False at the first differing byte.
    ''' </summary>
    Private Function ArchivosIguales(ByVal a() As Byte, ByVal b() As Byte) As Boolean
        If a.Length <> b.Length Then Return False
        For i As Integer = 0 To a.Length - 1
            If a(i) <> b(i) Then Return False
        Next
        Return True
    End Function

#End Region


End Class
