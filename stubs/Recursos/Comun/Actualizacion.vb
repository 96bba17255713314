Imports System.Net

Namespace Comun
    ''' <summary>Files on an FTP server, addressed as ftp://user:password@server/path: list, delete.</summary>
    Public Module Actualizacion

        ''' <summary>A request to the address, with the user and password it carries as credentials.</summary>
        Private Function Peticion(ByVal direccion As String, ByVal metodo As String) As FtpWebRequest
            Dim uri As New Uri(direccion)
            Dim sinUsuario As New UriBuilder(uri) With {.UserName = String.Empty, .Password = String.Empty}
            Dim solicitud As FtpWebRequest = CType(WebRequest.Create(sinUsuario.Uri), FtpWebRequest)
            If uri.UserInfo <> String.Empty Then
                Dim partes As String() = uri.UserInfo.Split(":"c)
                solicitud.Credentials = New NetworkCredential(Uri.UnescapeDataString(partes(0)), If(partes.Length > 1, Uri.UnescapeDataString(partes(1)), String.Empty))
            End If
            solicitud.Method = metodo
            solicitud.Proxy = Nothing
            solicitud.KeepAlive = False
            Return solicitud
        End Function

        ''' <summary>The names of the files in an FTP folder.</summary>
        Public Function CogeListaArchivosFtp(ByVal direccion As String) As List(Of String)
            Dim lista As New List(Of String)
            Using respuesta As WebResponse = Peticion(direccion, WebRequestMethods.Ftp.ListDirectory).GetResponse(),
                  lector As New IO.StreamReader(respuesta.GetResponseStream())
                Do While Not lector.EndOfStream
                    Dim linea As String = lector.ReadLine().Trim()
                    If linea <> String.Empty Then lista.Add(linea.Substring(linea.LastIndexOf("/"c) + 1))
                Loop
            End Using
            Return lista
        End Function

        ''' <summary>Deletes a file on the FTP server; False when the server refuses it.</summary>
        Public Function EliminaArchivo(ByVal direccion As String) As Boolean
            Try
                Peticion(direccion, WebRequestMethods.Ftp.DeleteFile).GetResponse().Close()
                Return True
            Catch ex As WebException
                ControlErrores.LogModulo(ex, Nothing, False, "[EliminaArchivo]")
                Return False
            End Try
        End Function

        ''' <summary>Removes a folder of the FTP server; False when the server refuses it.</summary>
        Public Function EliminaCarpeta(ByVal direccion As String) As Boolean
            Try
                Peticion(direccion.TrimEnd("/"c), WebRequestMethods.Ftp.RemoveDirectory).GetResponse().Close()
                Return True
            Catch ex As WebException
                ControlErrores.LogModulo(ex, Nothing, False, "[EliminaCarpeta]")
                Return False
            End Try
        End Function
    End Module
End Namespace
