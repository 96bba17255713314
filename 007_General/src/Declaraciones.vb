Imports System.Data
Imports System.Data.SqlClient
Imports Recursos.Comun

''' <summary>
''' Process-wide values shared by every form. The ids stay 0 until some caller assigns them.
''' </summary>
Public Module Declaraciones

	''' <summary>
	''' Module fields are shared: there is one copy per process, and every form reads and writes it
	''' without locking, so assigning a new id here changes it for all forms at once. Unlike the
	''' properties below, these six values are stored in this module, not in Recursos.Declaraciones.
	''' </summary>
	Public GLOBAL_IdSociedad As Integer
	Public GLOBAL_IdAlmacen As Integer
	Public GLOBAL_IdCaja As Integer
	Public GLOBAL_IdCentroTrabajo As Integer
	Public GLOBAL_IdPaisEspaña As Integer
	Public GLOBAL_IdAlmacenDestino As Integer

	''' <summary>
	''' This reference field has no initializer, so it is Nothing until assigned, and reading Rows
	''' or Columns before then throws a NullReferenceException.
	''' </summary>
	Public Global_DataTableCentrosTrabajoAsignados As DataTable

	''' <summary>
	''' The framework's globals, reached here as Declaraciones.GLOBAL_…: each one reads and sets Recursos.Declaraciones.
	''' </summary>
	Friend Property GLOBAL_Ruta As String
		Get
			' There is no backing field here: the getter reads the framework's value on every
			' call, so a change made elsewhere through Recursos.Declaraciones shows up here on the
			' next read.
			Return Global.Recursos.Declaraciones.GLOBAL_Ruta
		End Get
		Set(value As String)
			' The setter writes through with no check or notification, so the value set here is
			' what every other reader of Recursos.Declaraciones sees.
			Global.Recursos.Declaraciones.GLOBAL_Ruta = value
		End Set
	End Property
	''' <summary>
	''' Friend limits these wrappers to this assembly, so code in other assemblies must use
	''' Recursos.Declaraciones directly; both paths reach the same value.
	''' </summary>
	Friend Property GLOBAL_Conexion As Conexion.ConexionSQL
		Get
			Return Global.Recursos.Declaraciones.GLOBAL_Conexion
		End Get
		Set(value As Conexion.ConexionSQL)
			Global.Recursos.Declaraciones.GLOBAL_Conexion = value
		End Set
	End Property
	Friend Property GLOBAL_ResourceManager As GestorRecursosImagenes
		Get
			Return Global.Recursos.Declaraciones.GLOBAL_ResourceManager
		End Get
		Set(value As GestorRecursosImagenes)
			Global.Recursos.Declaraciones.GLOBAL_ResourceManager = value
		End Set
	End Property
	Friend Property GLOBAL_FormularioPrincipalInstancia As Form
		Get
			Return Global.Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
		End Get
		Set(value As Form)
			Global.Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia = value
		End Set
	End Property
	Friend Property GLOBAL_IdIdentidad As Integer
		Get
			Return Global.Recursos.Declaraciones.GLOBAL_IdIdentidad
		End Get
		Set(value As Integer)
			Global.Recursos.Declaraciones.GLOBAL_IdIdentidad = value
		End Set
	End Property
	Friend Property GLOBAL_IdUsuario As Integer
		Get
			Return Global.Recursos.Declaraciones.GLOBAL_IdUsuario
		End Get
		Set(value As Integer)
			Global.Recursos.Declaraciones.GLOBAL_IdUsuario = value
		End Set
	End Property
	Friend Property GLOBAL_IdTipoUsuario As Integer
		Get
			Return Global.Recursos.Declaraciones.GLOBAL_IdTipoUsuario
		End Get
		Set(value As Integer)
			Global.Recursos.Declaraciones.GLOBAL_IdTipoUsuario = value
		End Set
	End Property
	Friend Property GLOBAL_UsuarioNombre As String
		Get
			Return Global.Recursos.Declaraciones.GLOBAL_UsuarioNombre
		End Get
		Set(value As String)
			Global.Recursos.Declaraciones.GLOBAL_UsuarioNombre = value
		End Set
	End Property
	Friend Property GLOBAL_IdAplicacionDistribucion As Integer
		Get
			Return Global.Recursos.Declaraciones.GLOBAL_IdAplicacionDistribucion
		End Get
		Set(value As Integer)
			Global.Recursos.Declaraciones.GLOBAL_IdAplicacionDistribucion = value
		End Set
	End Property

	''' <summary>
	''' The type is the framework's TipoModoGuardado enum, so values pass through unchanged, and an
	''' Integer cast to that type is not range-checked here.
	''' </summary>
	Friend Property GLOBAL_ArchivosTipoAlmacenamientoActual As Global.Recursos.ModuloArchivos.TipoModoGuardado
		Get
			Return Global.Recursos.Declaraciones.GLOBAL_ArchivosTipoAlmacenamientoActual
		End Get
		Set(value As Global.Recursos.ModuloArchivos.TipoModoGuardado)
			Global.Recursos.Declaraciones.GLOBAL_ArchivosTipoAlmacenamientoActual = value
		End Set
	End Property
	Friend Property GLOBAL_ArchivosDireccionDestino As String
		Get
			Return Global.Recursos.Declaraciones.GLOBAL_ArchivosDireccionDestino
		End Get
		Set(value As String)
			Global.Recursos.Declaraciones.GLOBAL_ArchivosDireccionDestino = value
		End Set
	End Property
	Friend Property GLOBAL_ArchivosServidorFtp As String
		Get
			Return Global.Recursos.Declaraciones.GLOBAL_ArchivosServidorFtp
		End Get
		Set(value As String)
			Global.Recursos.Declaraciones.GLOBAL_ArchivosServidorFtp = value
		End Set
	End Property
	Friend Property GLOBAL_ArchivosUsuarioFtp As String
		Get
			Return Global.Recursos.Declaraciones.GLOBAL_ArchivosUsuarioFtp
		End Get
		Set(value As String)
			Global.Recursos.Declaraciones.GLOBAL_ArchivosUsuarioFtp = value
		End Set
	End Property
	Friend Property GLOBAL_ArchivosContrasenaFtp As String
		Get
			Return Global.Recursos.Declaraciones.GLOBAL_ArchivosContrasenaFtp
		End Get
		Set(value As String)
			Global.Recursos.Declaraciones.GLOBAL_ArchivosContrasenaFtp = value
		End Set
	End Property
	Friend Property GLOBAL_ArchivosDireccionWeb As String
		Get
			Return Global.Recursos.Declaraciones.GLOBAL_ArchivosDireccionWeb
		End Get
		Set(value As String)
			Global.Recursos.Declaraciones.GLOBAL_ArchivosDireccionWeb = value
		End Set
	End Property
	Friend Property GLOBAL_UsoBloqueoDocumentos As Boolean
		Get
			Return Global.Recursos.Declaraciones.GLOBAL_UsoBloqueoDocumentos
		End Get
		Set(value As Boolean)
			Global.Recursos.Declaraciones.GLOBAL_UsoBloqueoDocumentos = value
		End Set
	End Property

	''' <summary>
	''' As a Const, its value is copied into each caller at compile time, so a change here takes
	''' effect only in assemblies rebuilt afterwards.
	''' </summary>
	Public Const ClaveContraseñaInformesPersonalizados As String = "YOUR_KEY_HERE"
	''' <summary>
	''' The same compile-time rule applies to this constant, and because both are Public, any
	''' assembly that references this one can read them.
	''' </summary>
	Public Const IVContraseñaInformesPersonalizados As String = "YOUR_IV_HERE"

	''' <summary>
	''' Computed once, when the module is first used.
	''' </summary>
	Public sCarpetaTemporalArchivos As String = WindowsAPI.CogerCarpetaTemporalGalvara() & "\ARCHIVOS"

End Module
