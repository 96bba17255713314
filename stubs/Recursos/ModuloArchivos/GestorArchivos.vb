Imports Recursos.Comun
Imports Recursos.ModuloArchivos

''' <summary>The first files engine: copies one file up to (Subir) or down from its store (a path,
''' a table's column through its procedures, a web address or an FTP server, where an upload goes
''' into the record's folder, ServidorFtp/IdRegistro/).</summary>
Public Class GestorArchivos

    Public Class FinTransferenciaEventArgs
        Inherits EventArgs
        Public Property Origen As String
        Public Property Destino As String
        Public Property Correcto As Boolean
    End Class

    ''' <summary>The window that holds the progress of the transfers.</summary>
    Public Shared ReadOnly Property GestorArchivosForm As New Form With {.Text = "Transferencias"}

    Public Event FinTransferencia(ByVal sender As Object, ByVal e As FinTransferenciaEventArgs)

    Public Property Subir As Boolean
    Public Property Origen As String = String.Empty
    Public Property Destino As String = String.Empty
    Public Property Tipo As TipoModoGuardado = TipoModoGuardado.Ruta
    ''' <summary>The column that holds the file's name (database mode).</summary>
    Public Property NombreArchivo As String = String.Empty
    ''' <summary>The file's name.</summary>
    Public Property NombreArchivoValor As String = String.Empty
    Public Property Tabla As String = String.Empty
    Public Property Campo As String = String.Empty
    Public Property IdRegistroNombre As String = String.Empty
    Public Property IdRegistro As Integer
    Public Property PaginaWeb As String = String.Empty
    Public Property ServidorFtp As String = String.Empty
    Public Property UsuarioFtp As String = String.Empty
    Public Property ContrasenaFtp As String = String.Empty
    Public Property EliminarArchivoOrigen As Boolean
    Public Property EliminarCarpetaArchivoOrigen As Boolean

    Private myCopiaIniciada As Boolean

    Private Function Cliente() As Net.WebClient
        Dim c As New Net.WebClient
        If UsuarioFtp <> String.Empty Then c.Credentials = New Net.NetworkCredential(UsuarioFtp, ContrasenaFtp)
        Return c
    End Function

    ''' <summary>The server's folder of the file: the record's one (IdRegistro) for an upload.</summary>
    Private Function CarpetaFtp() As String
        Return "ftp://" & ServidorFtp.Replace("ftp://", String.Empty).TrimEnd("/"c) & "/" & If(Subir, IdRegistro & "/", String.Empty)
    End Function

    ''' <summary>Makes the record's folder on the server; one already there is no error.</summary>
    Private Sub CreaCarpetaFtp()
        Dim peticion As Net.WebRequest = Net.WebRequest.Create(CarpetaFtp())
        peticion.Method = Net.WebRequestMethods.Ftp.MakeDirectory
        If UsuarioFtp <> String.Empty Then peticion.Credentials = New Net.NetworkCredential(UsuarioFtp, ContrasenaFtp)
        Try
            peticion.GetResponse().Close()
        Catch ex As Net.WebException When TypeOf ex.Response Is Net.FtpWebResponse AndAlso CType(ex.Response, Net.FtpWebResponse).StatusCode = Net.FtpStatusCode.ActionNotTakenFileUnavailable
        End Try
    End Sub

    Private Function DireccionRemota() As String
        If Tipo = TipoModoGuardado.FTP Then Return CarpetaFtp() & NombreArchivoValor
        ' An upload names the page's folder; a download, the file's own address.
        Return If(Subir, PaginaWeb.TrimEnd("/"c) & "/" & NombreArchivoValor, PaginaWeb)
    End Function

    ''' <summary>Runs the copy, then raises FinTransferencia.</summary>
    Public Sub InicializarCopia()
        myCopiaIniciada = True
        Dim origenLocal As String = WindowsAPI.RutaLocal(Origen), destinoLocal As String = WindowsAPI.RutaLocal(Destino)
        If Subir Then
            Select Case Tipo
                Case TipoModoGuardado.BaseDatos
                    Datos.Execute("up_" & Tabla & "_Update_" & Campo & "Varbinary", "@" & IdRegistroNombre, IdRegistro, "@" & Campo, Datos.ConvertirArchivoEnBinario(Origen))
                Case TipoModoGuardado.FTP, TipoModoGuardado.Web
                    If Tipo = TipoModoGuardado.FTP Then CreaCarpetaFtp()
                    Using c As Net.WebClient = Cliente()
                        c.UploadFile(DireccionRemota(), origenLocal)
                    End Using
                Case Else
                    Dim carpeta As String = IO.Path.GetDirectoryName(destinoLocal)
                    If Not String.IsNullOrEmpty(carpeta) Then IO.Directory.CreateDirectory(carpeta)
                    IO.File.Copy(origenLocal, destinoLocal, True)
            End Select
            If EliminarArchivoOrigen AndAlso IO.File.Exists(origenLocal) Then IO.File.Delete(origenLocal)
            If EliminarCarpetaArchivoOrigen AndAlso IO.Directory.Exists(IO.Path.GetDirectoryName(origenLocal)) Then IO.Directory.Delete(IO.Path.GetDirectoryName(origenLocal), True)
        Else
            Select Case Tipo
                Case TipoModoGuardado.BaseDatos
                    Dim fila As DataRow = Datos.SelectRegistro("up_" & Tabla & "_Select_ConVarbinary", "@" & IdRegistroNombre, IdRegistro)
                    If fila Is Nothing Then Throw New InvalidOperationException("No existe el registro " & IdRegistro & ".")
                    Datos.ConvertirBinarioEnArchivo(Destino, fila(Campo))
                Case TipoModoGuardado.FTP, TipoModoGuardado.Web
                    Using c As Net.WebClient = Cliente()
                        c.DownloadFile(DireccionRemota(), destinoLocal)
                    End Using
                Case Else
                    IO.File.Copy(origenLocal, destinoLocal, True)
            End Select
        End If
        myCopiaIniciada = False
        RaiseEvent FinTransferencia(Me, New FinTransferenciaEventArgs With {.Origen = Origen, .Destino = Destino, .Correcto = True})
    End Sub

    ''' <summary>After a failure: removes what an unfinished copy left at the destination and reports the end.</summary>
    Public Sub ProcesoErroneo()
        Dim destinoLocal As String = WindowsAPI.RutaLocal(Destino)
        If myCopiaIniciada AndAlso Not Subir AndAlso Not String.IsNullOrEmpty(destinoLocal) AndAlso IO.File.Exists(destinoLocal) Then IO.File.Delete(destinoLocal)
        myCopiaIniciada = False
        RaiseEvent FinTransferencia(Me, New FinTransferenciaEventArgs With {.Origen = Origen, .Destino = Destino, .Correcto = False})
    End Sub
End Class
