' Reads single configuration values by name and defines fixed numbers for named categories such as
' tax control periods, definition types, months, identity documents and file owners.
' CargaValorConfiguracion calls up_Configuracion_Select through the parameter and query helpers in
' Comun.Datos and returns the Valor column as text. The same number appears in several enums, for
' example 24 in TiposControlIVA.Mensual and in
' TiposDefinicion.TipoOperarioOperacionesMantenimiento. A value therefore only has meaning within
' its own enum.
Imports Recursos
Imports System.Data
Imports System.Data.SqlClient

Namespace ComunGeneral
	Public Class Datos


		''' <summary>
		''' Returns Nothing both when no row matches and when the query throws, because the Catch is
		''' empty, so callers cannot tell the two apart. A DBNull Valor becomes an empty string
		''' through ToString.
		''' </summary>
		Public Shared Function CargaValorConfiguracion(nombre As String) As String

			' Comun.Datos is written in full because, inside this class, a plain Datos refers to
			' ComunGeneral.Datos itself.
			Dim oParam As New Comun.Datos.GestorParametros
			Dim dr As DataRow

			Try
				oParam.Add("@Nombre", nombre)
				dr = Comun.Datos.SelectRegistro("up_Configuracion_Select", oParam)
				If dr Is Nothing Then
					Return Nothing
				End If

				Dim sValor As String = dr("Valor").ToString
				Return sValor
			Catch

			End Try
			Return Nothing

		End Function


		Public enum TiposControlIVA
			Mensual = 24
			Trimestral = 25
		End Enum

		Public enum TiposControlIRPF
			Mensual = 26
			Trimestral = 27
		End Enum

		''' <summary>
		''' TiposCampana (11) and TiposCampaña (20) are separate members with different values, so
		''' the spelling chosen decides the number.
		''' </summary>
		Public Enum TiposDefinicion
			UnidadMedida = 1
			AmbitoTerritorial = 2
			NivelConocimientos = 3
			SituacionLaboral = 4
			Estudios = 5
			TiposZonasGeográficas = 6
			TiposAlertas = 7
			TiposMedio = 8
			TipoIncidencia = 9
			TiposArchivo = 10
			TiposCampana = 11
			TiposHora = 12
			TiposTurno = 13
			TiposDeDiario = 14
			TiposDeAreas = 15
			TiposEstadoContactos = 16
			TiposCampaña = 20
			TiposEstadoCampaña = 21
			TiposEstadoIntegranteCampaña = 22
			ModuloIncidencia = 23
			TipoOperarioOperacionesMantenimiento = 24
			TipoFamiliaOperacionesMantenimiento = 25
			TipoAnonimoMedio = 26
			TipoAnonimoSeccion = 27
		End Enum

		Enum Titulaciones
			Otros = 3
		End Enum

		Enum AmbitosTerritoriales
			Estatal = 6
			VariasCCAA = 7
			Autonomico = 8
			Interprovincial = 9
			Provincial = 10
			Otros = 11
		End Enum

		Enum UnidadesMedida
			Longitud = 1
			Masa = 2
			Intensidad = 3
			Tiempo = 4
			Cantidad = 5
		End Enum

		Enum NivelesConocimiento
			SinConocimiento = 12
			Basico = 13
			Intermedio = 14
			Avanzado = 15
		End Enum

		Enum TiposSexo
			Hombre = 32
			Mujer = 33
		End Enum

		Enum Meses
			Enero = 34
			Febrero = 35
			Marzo = 36
			Abril = 37
			Mayo = 38
			Junio = 39
			Julio = 40
			Agosto = 41
			Septiembre = 42
			Octubre = 43
			Noviembre = 44
			Diciembre = 45
		End Enum

		Enum Trimestres
			PrimerTrimestre = 46
			SegundoTrimestre = 47
			TercerTrimestre = 48
			CuartoTrimestre = 49
		End Enum

		Enum PermisosConduccion
			B = 1
			A = 2
			C = 3
			D = 4
			E = 5
			LicenciaLCC = 6
			A1 = 7
			BE = 8
			C1 = 9
			C1E = 10
			CE = 11
			D1 = 12
			D1E = 13
			DE = 14
			AutorizacionBTP = 15
		End Enum

		Enum SituacionesLaborales
			Autonomo = 16
			Desempleado = 17
			EmpleadoCuentaAjena = 18
		End Enum

		Enum Estudios
			SinTitulacion = 19
			GraduadoEscolar = 20
			ESO = 21
			Bachiller = 22
			CicloGradoMedioFPI = 23
			CicloGradoSuperiorFPII = 24
			EducacionUniversitaria1Grado = 25
			EducacionUniversitaria2Grado = 26
			EducacionUniversitaria3Grado = 27
			Otros = 28
			Master = 29
			Postgrado = 30
		End Enum

		Enum ProgramasExportacionFacturas
			Contaplus = 22
			CAIconta = 23
		End Enum

		Enum TiposZonasGeograficas
			Comerciales = 31
			Curriculums = 32
		End Enum

		Enum TiposMedio
			LlamadaTelefonica = 52
			Mail = 53
			Fax = 54
			SMS = 55
		End Enum

		Enum TiposEstadoContactos
			Emitido = 80
			Recibido = 81
		End Enum

		Enum TiposPropietariosCalendario
			Personal = 1
			Clientes = 2
			Proveedores = 3
			Sociedad = 4
			CentrosTrabajo = 5
		End Enum

		Enum TiposMarcadores
			Punteo = 1
			Criterio = 2
			PunteoAvanzado = 3
		End Enum

		Enum DocumentosIdentificacion
			DNI = 28
			CIF = 29
			Pasaporte = 30
			NIE = 31
			Otros = 58
			SinAsignar = 59
		End Enum

		''' <summary>
		''' These owner numbers (50 to 52) differ from those in TiposPropietariosCalendario and
		''' TiposPropietariosArchivos, which number clients and suppliers from 1. Map between these
		''' enums by name, not by value.
		''' </summary>
		Enum TipoPropietario
			Sociedad = 50
			Cliente = 51
			Proveedor = 52

		End Enum

		Enum TiposArchivo
			ArchivosPresupuestosTareasPadre = 56
			ArchivosCurriculumsPadre = 57
			Presupuestos = 58
			Tareas = 59
			Curriculumns = 60
		End Enum

		Enum TiposPropietariosArchivos
			Presupuestos = 1
			Tareas = 2
			Articulos = 3
			Clientes = 4
			Proveedores = 5
			PresupuestosLineas = 6
			ArchivosArbol = 7
		End Enum

		Enum TiposCamposEspecificos
			Texto = 54
			Numerico = 55
			Valores = 56
			Fecha = 57
			Arbol = 87
		End Enum

		''' <summary>
		''' Values are not contiguous: 2, 10 and 12 to 20 have no member, so a numeric range does
		''' not list the members.
		''' </summary>
		Enum TiposCerradosDefinicion
			PermisosConducción = 1
			ProgramasExportacionFacturas = 3
			TipoControlIVA = 4
			TipoControlIRPF = 5
			DocumentoIdentificacion = 6
			TipoSexo = 7
			Meses = 8
			Trimestres = 9
			TiposCamposEspecificos = 11
			TiposEstadoArchivoMatrizArchivos = 21
		End Enum

		''' <summary>
		''' Values 105 to 108 are above every other value defined in this class, so these members
		''' share no number with the other enums.
		''' </summary>
		Enum TiposEstadoArchivoMatrizArchivos
			NoRevisado = 105
			NoRequerido = 106
			NoValido = 107
			Valido = 108
		End Enum

	End Class

End Namespace
