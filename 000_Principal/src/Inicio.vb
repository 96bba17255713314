Imports System.Configuration
Imports Recursos

''' <summary>The program's start.</summary>
Public Module Inicio

    <STAThread()>
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        ' An error that a screen lets through is logged and told, and the program goes on (as on .NET; Mono would end it).
        AddHandler Application.ThreadException, Sub(sender, e) Comun.ControlErrores.Log(e.Exception, sender)
        Inicializa()
        Application.Run(New PrincipalForm)
    End Sub

    ''' <summary>Sets the framework's globals from App.config and from the files' general configuration.</summary>
    Public Sub Inicializa()
        Dim cadena As ConnectionStringSettings = ConfigurationManager.ConnectionStrings("Conexion")
        GLOBAL_Ruta = My.Application.Info.DirectoryPath
        GLOBAL_Conexion.CadenaConexion = If(cadena Is Nothing, String.Empty, cadena.ConnectionString)
        GLOBAL_IdIdentidad = CInt(Valor("IdIdentidad", "0"))
        GLOBAL_IdUsuario = CInt(Valor("IdUsuario", "0"))
        GLOBAL_IdTipoUsuario = CInt(Valor("IdTipoUsuario", "0"))
        GLOBAL_UsuarioNombre = Valor("UsuarioNombre", String.Empty)
        GLOBAL_IdAplicacion = CInt(Valor("IdAplicacion", "0"))
        ' Notices by event: the list screens load their active generators, which their code sends (true or false).
        GLOBAL_GeneradorEnviosActivo = CBool(Valor("GeneradorEnviosActivo", "False"))
        ' Where new files are kept: the files' general configuration (General's ArchivosConfiguracionModiForm).
        Dim archivos As DataRow = Comun.Datos.SelectRegistro("up_ArchivosConfiguracion_Select")
        GLOBAL_ArchivosTipoAlmacenamientoActual = CType(Campo(archivos, "TipoAlmacenamientoActual", ModuloArchivos.TipoModoGuardado.BaseDatos), ModuloArchivos.TipoModoGuardado)
        GLOBAL_ArchivosDireccionDestino = CStr(Campo(archivos, "RutaDestino", String.Empty))
        GLOBAL_ArchivosDireccionWeb = CStr(Campo(archivos, "DireccionWeb", String.Empty))
        GLOBAL_ArchivosPaginaWebSubir = CStr(Campo(archivos, "PaginaWebSubir", String.Empty))
        GLOBAL_ArchivosServidorFtp = CStr(Campo(archivos, "ServidorFtp", String.Empty))
        GLOBAL_ArchivosUsuarioFtp = CStr(Campo(archivos, "UsuarioFtp", String.Empty))
        GLOBAL_ArchivosContrasenaFtp = CStr(Campo(archivos, "ContrasenaFtp", String.Empty))
    End Sub

    Private Function Campo(ByVal fila As DataRow, ByVal nombre As String, ByVal porDefecto As Object) As Object
        Return If(fila Is Nothing, porDefecto, Comun.Datos.IsNullOrNothing(fila(nombre), porDefecto))
    End Function

    Private Function Valor(ByVal clave As String, ByVal porDefecto As String) As String
        Return If(ConfigurationManager.AppSettings(clave), porDefecto)
    End Function
End Module
