Imports System.Data.SqlClient

Namespace Comun
    Public Module Conexion
        ''' <summary>Seconds a command may run before it is cancelled.</summary>
        Public TiempoEspera As Integer = 30

        ''' <summary>The connection of the program, read from the start's App.config.</summary>
        Public Class ConexionSQL
            Public Property CadenaConexion As String = String.Empty

            Public ReadOnly Property Servidor As String
                Get
                    Return If(CadenaConexion = String.Empty, String.Empty, New SqlConnectionStringBuilder(CadenaConexion).DataSource)
                End Get
            End Property

            Public Property BaseDatos As String
                Get
                    Return If(CadenaConexion = String.Empty, String.Empty, New SqlConnectionStringBuilder(CadenaConexion).InitialCatalog)
                End Get
                Set(ByVal value As String)
                    Dim cadena As New SqlConnectionStringBuilder(CadenaConexion)
                    cadena.InitialCatalog = value
                    CadenaConexion = cadena.ConnectionString
                End Set
            End Property

            Public Property Usuario As String = String.Empty
            Public Property Contrasena As String = String.Empty

            ''' <summary>Points the connection at a server, with the user and password when given.</summary>
            Public Sub Configurar(ByVal servidor As String)
                Dim cadena As New SqlConnectionStringBuilder(CadenaConexion)
                cadena.DataSource = servidor
                cadena.IntegratedSecurity = String.IsNullOrEmpty(Usuario)
                If Not cadena.IntegratedSecurity Then
                    cadena.UserID = Usuario
                    cadena.Password = Contrasena
                End If
                CadenaConexion = cadena.ConnectionString
            End Sub

            ''' <summary>A new connection to SQL Server, still closed: its callers open it (or Fill does).</summary>
            Public Function CogeConexion() As SqlConnection
                Return New SqlConnection(CadenaConexion)
            End Function
        End Class
    End Module
End Namespace
