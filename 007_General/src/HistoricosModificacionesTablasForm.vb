' Sets up a list form whose toolbar buttons carry their action handlers in their Tag, and whose
' detail form for every action is a new HistoricosModificacionesTablasModiForm. PreInicializacion
' copies the grid-menu configuration flag into uxMenuGrid and passes uxToolStripGeneral and the
' delete button to EliminaBotonBarra. The flag must therefore be set before that call to take
' effect. The remaining overrides add no filter, return Nothing for loaded data and let deletion
' pass its check.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos

Imports Comunes.LibConstantesComunes


Public Class HistoricosModificacionesTablasForm

#Region "constantes"

#End Region

#Region "Variables"

    ''' <summary>
    ''' Defaults to True. It is read only in PreInicializacion, so a change made after that call
    ''' does not reach uxMenuGrid.
    ''' </summary>
    Private bPermitirConfiguracionMenuGrid As Boolean = True
#End Region

#Region "Propiedades"
    <System.ComponentModel.Browsable(True), _
   System.ComponentModel.Category("Varios (acceso a datos)"), _
   System.ComponentModel.Description("Obtiene o establece si permite la configuracion del Menu Grid.")> _
   Public Property PermitirConfiguracionMenuGrid() As Boolean
        Get
            Return bPermitirConfiguracionMenuGrid
        End Get
        Set(ByVal value As Boolean)
            bPermitirConfiguracionMenuGrid = value
        End Set
    End Property
#End Region

    Public Overrides Sub PreInicializacion()
        uxMenuGrid.PermitirConfiguracion = bPermitirConfiguracionMenuGrid
        EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonEliminar)

    End Sub

#Region "Construcción y configuración"
    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        ' The base runs first, so any Tag it gives these same buttons is overwritten by the
        ' handlers assigned below.
        MyBase.EstablecerManejadoresAcciones()
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub

#End Region

#Region "Acciones Buscar, Filtrar, Nuevo, Modificar, Ver, Eliminar, Salir"

#End Region

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        ' tipoAccion is not examined, so new, view and modify each get a fresh instance of the
        ' same form.
        Dim fm As New HistoricosModificacionesTablasModiForm

        Return fm

    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        ' Always True, so no condition here ever blocks a deletion.
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub




End Class
