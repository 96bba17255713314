Imports Recursos.Comun
Imports Recursos.Comun.Datos

Namespace ModuloArchivos
    ''' <summary>Creates, stores, fetches, opens and deletes the documents of the files module
    ''' (procedures up_Archivos_*), keeping their content in the database, in a folder, on a web
    ''' address or on an FTP server.</summary>
    Public Class GestorArchivos2

        Public Delegate Sub AccionDelegate(ByVal sender As Object, ByVal e As EventArgs)

        Public Event TransferenciaFinalizada(ByVal sender As Object, ByVal e As FinTransferenciaEventArgs)

        Private Shared Function Valor(ByVal v As Object) As Object
            If v Is Nothing OrElse (TypeOf v Is String AndAlso CStr(v) = String.Empty) Then Return DBNull.Value
            Return v
        End Function

        ''' <summary>The content to store: the bytes given, or those of the file to upload.</summary>
        Private Shared Function Contenido(ByVal archivo As Archivo) As Byte()
            If archivo.ArchivoBinario IsNot Nothing Then Return archivo.ArchivoBinario
            If Not String.IsNullOrEmpty(archivo.RutaOrigenAlSubir) AndAlso IO.File.Exists(WindowsAPI.RutaLocal(archivo.RutaOrigenAlSubir)) Then Return ConvertirArchivoEnBinario(archivo.RutaOrigenAlSubir)
            Return Nothing
        End Function

        Private Shared Function Parametros(ByVal archivo As Archivo, ByVal datos As Byte()) As GestorParametros
            Dim gestor As New GestorParametros
            gestor.Add("@IdArchivo", archivo.IdArchivo, ParameterDirection.InputOutput)
            gestor.Add("@Nombre", archivo.Nombre)
            gestor.Add("@Documento", archivo.Documento)
            gestor.Add("@Archivo", If(archivo.ModoGuardado = TipoModoGuardado.BaseDatos AndAlso datos IsNot Nothing, CObj(datos), DBNull.Value), SqlDbType.VarBinary)
            gestor.Add("@RutaDestino", Valor(archivo.RutaDestino))
            gestor.Add("@IdArchivoTipo", If(archivo.IdArchivoTipo = 0, DBNull.Value, CObj(archivo.IdArchivoTipo)))
            gestor.Add("@IdArchivoPadre", If(archivo.IdArchivoPadre = 0, DBNull.Value, CObj(archivo.IdArchivoPadre)))
            gestor.Add("@VersionPrincipal", archivo.VersionPrincipal)
            gestor.Add("@VersionSecundaria", archivo.VersionSecundaria)
            gestor.Add("@FechaCreacionArchivo", Valor(archivo.FechaCreacionArchivo))
            gestor.Add("@FechaModificacionArchivo", Valor(archivo.FechaModificacionArchivo))
            gestor.Add("@ModoTrabajo", CInt(archivo.ModoTrabajo))
            gestor.Add("@ModoGuardado", CInt(archivo.ModoGuardado))
            gestor.Add("@Tamano", If(archivo.Tamano = 0 AndAlso datos IsNot Nothing, datos.LongLength, archivo.Tamano))
            gestor.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            Return gestor
        End Function

        ''' <summary>Inserts the document, stores its content and links its owners. Returns its new id.</summary>
        Public Function CrearArchivo(ByVal archivo As Archivo, Optional ByVal barra As Object = Nothing, Optional ByVal asincrono As Boolean = False) As Integer
            Dim datos As Byte() = Contenido(archivo)
            Dim gestor As GestorParametros = Parametros(archivo, datos)
            Execute("up_Archivos_Insert", gestor)
            archivo.IdArchivo = CInt(IsNullOrNothing(gestor("@IdArchivo").Value, 0))
            If archivo.ModoGuardado <> TipoModoGuardado.BaseDatos AndAlso datos IsNot Nothing Then Guarda(archivo, datos)
            If archivo.IdPropietario <> 0 Then AsignarPropietarioAArchivo(archivo.IdTipoPropietario, archivo.IdPropietario, archivo.IdArchivo)
            For Each id As String In CogeListaValores(archivo.CadenaIdsPropietarios, ","c)
                If CInt(id) <> 0 AndAlso CInt(id) <> archivo.IdPropietario Then AsignarPropietarioAArchivo(archivo.IdTipoPropietario, CInt(id), archivo.IdArchivo)
            Next
            If archivo.EliminarArchivoOrigen AndAlso Not String.IsNullOrEmpty(archivo.RutaOrigenAlSubir) Then IO.File.Delete(WindowsAPI.RutaLocal(archivo.RutaOrigenAlSubir))
            RaiseEvent TransferenciaFinalizada(Me, New FinTransferenciaEventArgs(archivo.RutaOrigenAlSubir, archivo.IdArchivo, archivo.Documento, archivo.ModoGuardado))
            Return archivo.IdArchivo
        End Function

        ''' <summary>Saves the document's record and, when a file to upload is given, its content.</summary>
        Public Sub ModificarArchivo(ByVal archivo As Archivo)
            Dim datos As Byte() = Contenido(archivo)
            Execute("up_Archivos_Update", Parametros(archivo, datos))
            If archivo.ModoGuardado <> TipoModoGuardado.BaseDatos AndAlso datos IsNot Nothing Then Guarda(archivo, datos)
        End Sub

        ''' <summary>Stores the content of the file to upload (RutaOrigenAlSubir) where the document keeps it.</summary>
        Public Sub SubirArchivo(ByVal archivo As Archivo, Optional ByVal barra As Object = Nothing, Optional ByVal asincrono As Boolean = False)
            Dim datos As Byte() = Contenido(archivo)
            If datos Is Nothing Then Throw New IO.FileNotFoundException("No se encuentra el archivo a subir.", archivo.RutaOrigenAlSubir)
            If archivo.ModoGuardado = TipoModoGuardado.BaseDatos Then
                Execute("up_Archivos_Update_ArchivoVarbinary", "@IdArchivo", archivo.IdArchivo, "@Archivo", datos)
            Else
                Guarda(archivo, datos)
            End If
            RaiseEvent TransferenciaFinalizada(Me, New FinTransferenciaEventArgs(archivo.RutaOrigenAlSubir, archivo.IdArchivo, archivo.Documento, archivo.ModoGuardado))
        End Sub

        ''' <summary>Fetches the document's content into a local file, opening it when asked.</summary>
        Public Sub DescargarArchivo(ByVal idArchivo As Integer, ByVal rutaLocal As String, Optional ByVal barra As Object = Nothing, Optional ByVal asincrono As Boolean = False, Optional ByVal abrir As Boolean = False)
            Dim fila As DataRow = SelectRegistro("up_Archivos_Select_ConVarbinary", "@IdArchivo", idArchivo)
            If fila Is Nothing Then Throw New InvalidOperationException("No existe el archivo " & idArchivo & ".")
            Dim archivo As Archivo = DesdeRegistro(fila)
            Dim destino As String = WindowsAPI.RutaLocal(rutaLocal)
            Dim carpeta As String = IO.Path.GetDirectoryName(destino)
            If Not String.IsNullOrEmpty(carpeta) Then IO.Directory.CreateDirectory(carpeta)
            Select Case archivo.ModoGuardado
                Case TipoModoGuardado.BaseDatos
                    ConvertirBinarioEnArchivo(destino, If(fila.Table.Columns.Contains("Archivo"), fila("Archivo"), Nothing))
                Case TipoModoGuardado.FTP, TipoModoGuardado.Web
                    Using cliente As New Net.WebClient
                        If archivo.UsuarioFtp <> String.Empty Then cliente.Credentials = New Net.NetworkCredential(archivo.UsuarioFtp, archivo.ContrasenaFtp)
                        cliente.DownloadFile(Direccion(archivo), destino)
                    End Using
                Case Else
                    IO.File.Copy(RutaCompleta(archivo), destino, True)
            End Select
            If abrir Then Abre(destino)
            RaiseEvent TransferenciaFinalizada(Me, New FinTransferenciaEventArgs(rutaLocal, archivo.IdArchivo, archivo.Documento, archivo.ModoGuardado))
        End Sub

        ''' <summary>Opens a web address, a folder or a stored file with the program the system gives it.</summary>
        Public Sub AbrirArchivo(ByVal archivo As Archivo)
            Select Case archivo.ModoTrabajo
                Case TipoModoTrabajo.AccesoDirecto
                    Abre(If(archivo.Documento <> String.Empty AndAlso archivo.RutaDestino = String.Empty, archivo.Documento, RutaCompleta(archivo)))
                Case TipoModoTrabajo.CarpetaTrabajo
                    Abre(WindowsAPI.RutaLocal(archivo.RutaDestino))
                Case Else
                    If archivo.ModoGuardado = TipoModoGuardado.Ruta AndAlso IO.File.Exists(RutaCompleta(archivo)) Then
                        Abre(RutaCompleta(archivo))
                    Else
                        DescargarArchivo(archivo.IdArchivo, IO.Path.Combine(WindowsAPI.CogerCarpetaTemporalGalvara(), archivo.IdArchivo & archivo.Documento), Nothing, False, True)
                    End If
            End Select
        End Sub

        ''' <summary>Deletes the document and, when asked, the file that holds its content.</summary>
        Public Sub EliminarArchivo(ByVal idArchivo As Integer, ByVal eliminarFisico As Boolean)
            Dim fila As DataRow = SelectRegistro("up_Archivos_Select", "@IdArchivo", idArchivo)
            Execute("up_Archivos_Delete", "@IdArchivo", idArchivo, "@IdIdentidad", GLOBAL_IdIdentidad)
            If eliminarFisico AndAlso fila IsNot Nothing Then
                Dim archivo As Archivo = DesdeRegistro(fila)
                If archivo.ModoGuardado = TipoModoGuardado.Ruta AndAlso IO.File.Exists(RutaCompleta(archivo)) Then IO.File.Delete(RutaCompleta(archivo))
            End If
        End Sub

        Public Function ObtenerArchivos(ByVal parametros As GestorParametros) As DataTable
            Return [Select]("up_Archivos_Select", parametros)
        End Function

        ''' <summary>Links a document to an owner record.</summary>
        Public Sub AsignarPropietarioAArchivo(ByVal idTipoPropietario As Integer, ByVal idPropietario As Integer, ByVal idArchivo As Integer)
            Dim gestor As New GestorParametros
            gestor.Add("@IdArchivoPropietario", 0, ParameterDirection.InputOutput)
            gestor.Add("@IdArchivo", idArchivo)
            gestor.Add("@IdTipoPropietario", idTipoPropietario)
            gestor.Add("@IdPropietario", idPropietario)
            gestor.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            Execute("up_Archivos_Propietarios_Insert", gestor)
        End Sub

        Private Shared Function DesdeRegistro(ByVal fila As DataRow) As Archivo
            Dim campo = Function(nombre As String) If(fila.Table.Columns.Contains(nombre), fila(nombre), Nothing)
            Return New Archivo With {
                .IdArchivo = CInt(IsNullOrNothing(campo("IdArchivo"), 0)),
                .Documento = CogeTextoSinNulos(campo("Documento")),
                .Nombre = CogeTextoSinNulos(campo("Nombre")),
                .RutaDestino = CogeTextoSinNulos(campo("RutaDestino")),
                .ModoGuardado = CType(CInt(IsNullOrNothing(campo("ModoGuardado"), TipoModoGuardado.BaseDatos)), TipoModoGuardado),
                .ModoTrabajo = CType(CInt(IsNullOrNothing(campo("ModoTrabajo"), TipoModoTrabajo.Archivo)), TipoModoTrabajo),
                .ServidorFtp = CogeTextoSinNulos(campo("ServidorFtp")),
                .UsuarioFtp = CogeTextoSinNulos(campo("UsuarioFtp")),
                .ContrasenaFtp = CogeTextoSinNulos(campo("ContrasenaFtp")),
                .DireccionWeb = CogeTextoSinNulos(campo("DireccionWeb"))}
        End Function

        Private Shared Function RutaCompleta(ByVal archivo As Archivo) As String
            Return WindowsAPI.RutaLocal(IO.Path.Combine(If(archivo.RutaDestino, String.Empty), If(archivo.Documento, String.Empty)))
        End Function

        ''' <summary>The address of the content on the FTP server or the web.</summary>
        Private Shared Function Direccion(ByVal archivo As Archivo) As String
            Dim servidor As String = If(archivo.ModoGuardado = TipoModoGuardado.FTP, "ftp://" & archivo.ServidorFtp.TrimEnd("/"c), archivo.DireccionWeb.TrimEnd("/"c))
            Return servidor & "/" & archivo.RutaDestino.Replace("\"c, "/"c).Trim("/"c) & "/" & archivo.Documento
        End Function

        ''' <summary>Writes the content where the document keeps it: its folder, the FTP server or the web.</summary>
        Private Shared Sub Guarda(ByVal archivo As Archivo, ByVal datos As Byte())
            Select Case archivo.ModoGuardado
                Case TipoModoGuardado.FTP, TipoModoGuardado.Web
                    Using cliente As New Net.WebClient
                        If archivo.UsuarioFtp <> String.Empty Then cliente.Credentials = New Net.NetworkCredential(archivo.UsuarioFtp, archivo.ContrasenaFtp)
                        cliente.UploadData(Direccion(archivo), datos)
                    End Using
                Case Else
                    If String.IsNullOrEmpty(archivo.RutaDestino) Then Return
                    ConvertirBinarioEnArchivo(RutaCompleta(archivo), datos)
            End Select
        End Sub

        Private Shared Sub Abre(ByVal ruta As String)
            Process.Start(New ProcessStartInfo(ruta) With {.UseShellExecute = True})
        End Sub
    End Class
End Namespace
