' Replacement of the framework's global declarations: the values that the program's start sets
' and that every screen reads.
Public Module Declaraciones
    Public GLOBAL_Ruta As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c)
    Public GLOBAL_Conexion As New Comun.Conexion.ConexionSQL
    Public GLOBAL_ResourceManager As New Comun.GestorRecursosImagenes
    Public GLOBAL_FormularioPrincipalInstancia As Form
    Public GLOBAL_IdIdentidad As Integer
    Public GLOBAL_IdUsuario As Integer
    Public GLOBAL_IdTipoUsuario As Integer
    Public GLOBAL_UsuarioNombre As String = String.Empty
    Public GLOBAL_IdAplicacion As Integer
    Public GLOBAL_IdAplicacionDistribucion As Integer
    Public GLOBAL_IdTipoPropietarioAvisos As Integer
    Public GLOBAL_TiempoDiseno As Boolean
    Public GLOBAL_IdTipoPropietarioRegistroAvisos As Integer
    Public GLOBAL_GeneradorEnviosActivo As Boolean
    Public GLOBAL_VentanaControlErroresPersonalizada As Boolean
    Public GLOBAL_OdbcTemporalAplicacion As String = String.Empty
    ' Where and how the files module keeps documents.
    Public GLOBAL_ArchivosTipoAlmacenamientoActual As ModuloArchivos.TipoModoGuardado = ModuloArchivos.TipoModoGuardado.BaseDatos
    Public GLOBAL_ArchivosDireccionDestino As String = String.Empty
    Public GLOBAL_ArchivosServidorFtp As String = String.Empty
    Public GLOBAL_ArchivosUsuarioFtp As String = String.Empty
    Public GLOBAL_ArchivosContrasenaFtp As String = String.Empty
    Public GLOBAL_ArchivosDireccionWeb As String = String.Empty
    Public GLOBAL_ArchivosPaginaWebSubir As String = String.Empty
    Private myArchivosConfiguracionExtensiones As DataTable
    ''' <summary>The files module's rules per extension (size limit, compression), read from the database when first needed.</summary>
    Public Property GLOBAL_ArchivosConfiguracionExtensiones As DataTable
        Get
            If myArchivosConfiguracionExtensiones Is Nothing Then myArchivosConfiguracionExtensiones = Comun.Datos.Select("up_ArchivosConfiguracionExtensiones_Select")
            Return myArchivosConfiguracionExtensiones
        End Get
        Set(ByVal value As DataTable)
            myArchivosConfiguracionExtensiones = value
        End Set
    End Property
    Public GLOBAL_UsoBloqueoDocumentos As Boolean
    Public GLOBAL_UsoActividadDocumentos As Boolean
    ''' <summary>True while tests run: errors are logged but no modal box waits for the user.</summary>
    Public GLOBAL_SinMensajes As Boolean
End Module
