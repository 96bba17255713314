Imports System.Data
Imports System.Data.SqlClient
Imports Recursos.Comun

''' <summary>
''' Process-wide values shared by every form. The ids stay 0 until some caller assigns them.
''' </summary>
Public Module Declaraciones

	Public GLOBAL_IdSociedad As Integer
	Public GLOBAL_IdAlmacen As Integer
	Public GLOBAL_IdCaja As Integer
	Public GLOBAL_IdCentroTrabajo As Integer
	Public GLOBAL_IdPaisEspaña As Integer
	Public GLOBAL_IdAlmacenDestino As Integer

	Public Global_DataTableCentrosTrabajoAsignados As DataTable

	Public Const ClaveContraseñaInformesPersonalizados As String = "YOUR_KEY_HERE"
	Public Const IVContraseñaInformesPersonalizados As String = "YOUR_IV_HERE"

	''' <summary>
	''' Computed once, when the module is first used.
	''' </summary>
	Public sCarpetaTemporalArchivos As String = WindowsAPI.CogerCarpetaTemporalGalvara() & "\ARCHIVOS"

End Module
