Public Class BloqueosRegistrosForm

	'Constructor
	Public Sub New()
		InitializeComponent()
	End Sub

	'Prepara las propiedades y otras cosas
	Public Overrides Sub PreInicializacion()
	End Sub


	''' <summary>
	''' Establece los manejadores a los eventos de la botonera estándar
	''' </summary>
	Public Overrides Sub EstablecerManejadoresAcciones()
		MyBase.EstablecerManejadoresAcciones()
		' Each toolbar button's Tag holds the handler for its standard action; these are assigned
		' after the base setup has run.
		Me.uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
		Me.uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
		Me.uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
		Me.uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
		Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
		Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
		Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
	End Sub

	''' <summary>
	''' Gestiona el formulario detalle a cargar dependiendo de la acción estándar que se carga
	''' </summary>
	''' <param name="tipoAccion">Acción estándar del formulario</param>
	Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As _
	 Recursos.Comun.ControlUX.GalvaraFormModi20
		' The same detail form is returned whatever tipoAccion is, so new, view, change and delete
		' all open BloqueosRegistrosModiForm.
		Dim fMod As New BloqueosRegistrosModiForm
		Return fMod
	End Function

	''' <summary>
	''' Procedimiento en el que se obtienen los parámetros de los filtros 
	''' </summary>
	Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
	End Sub

	''' <summary>
	''' Carga los datos de un registro indicado por su id
	''' </summary>
	''' <param name="id">Id del registro a cargar</param>
	Public Overrides Function CargarDatos(ByVal id As Object) As Object
		' Nothing is returned for every id; this form loads no single record itself.
		Return Nothing
	End Function

	''' <summary>
	''' Realiza las acciones posteriores a haber cargado los datos
	''' </summary>
	Public Overrides Sub DespuesCargarDatos()
	End Sub

	''' <summary>
	''' Permite realizar comprobaciones sobre la posibilidad de eliminar o no el elemento
	''' </summary>
	''' <returns>Devuelve un booleano verdadero si debe continuar con el borrado,false en caso contrario</returns>
	Public Overrides Function ComprobacionEliminar() As Boolean
		' No check is made here, so every delete request goes ahead.
		Return True
	End Function

	''' <summary>
	''' Realiza algún tipo de proceso posterior al borrado del registro sobre BD
	''' </summary>
	''' <param name="id">Id del elemento que se ha borrado</param>
	Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
	End Sub
End Class
