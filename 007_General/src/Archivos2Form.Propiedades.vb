' Declares the state of the archive search form: helper objects bound to events, working lists and
' flags, and five settings objects grouped by concern (images, visible work modes, visuals, data
' and miscellaneous). Each settings object is created along with its field, exposed through a
' read/write property, and given defaults by the constructor once InitializeComponent has built
' the controls. Callers can adjust these settings through the properties after construction.
' Assigning a whole new object through a property discards the defaults the constructor wrote into
' the previous one.
Imports Recursos.Comun
Imports Recursos.ModuloArchivos
Partial Public Class Archivos2Form
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

#Region "Controles"
#End Region

#Region "Variables"
    ''' <summary>
    ''' WithEvents lets methods with Handles clauses on this field receive the object's events.
    ''' Assigning a new instance moves the subscription to that instance, and setting the field to
    ''' Nothing drops it.
    ''' </summary>
    Private WithEvents myVisualizador As Recursos.VisualizadorForm
    Private WithEvents TesteoArchivo As Recursos.ModuloArchivos.TesteadorArchivos
    Private WithEvents myArchivoCopiarOtroPropietarioModiForm As ArchivoCopiarOtroPropietarioModiForm

    Private WithEvents myArchivosModiForm As Archivos2ModiForm
    ''' <summary>
    ''' Two fields of the same manager type are kept so that the events of each instance can be
    ''' handled by separate Handles clauses.
    ''' </summary>
    Private WithEvents myGestorArchivos As Recursos.ModuloArchivos.GestorArchivos2
    Private WithEvents myGestorArchivosSubida As Recursos.ModuloArchivos.GestorArchivos2

    ''' <summary>
    ''' The list is created empty along with the form, so code can add to it without first checking
    ''' for Nothing.
    ''' </summary>
    Private myListOfIdsArchivosInsertados As New List(Of Integer)
    Private bPermitirCambiarRegistro As Boolean = True
    Private myListGroupBoxImagenes As New List(Of GroupBox)
    Private sFormulario As String = String.Empty
    ''' <summary>
    ''' The settings objects are created here rather than in the constructor, so they already exist
    ''' when the constructor writes their defaults.
    ''' </summary>
    Private myPropiedadesImagenes As New Recursos.ModuloArchivos.PropiedadesImagenes
    Private myPropiedadesModosTrabajoVisibles As New Recursos.ModuloArchivos.PropiedadesModosTrabajoVisibles
    Private myPropiedadesVisuales As New Recursos.ModuloArchivos.PropiedadesVisualesBusqueda
    Private myPropiedadesDatos As New Recursos.ModuloArchivos.PropiedadesDatosBusqueda
    Private myPropiedadesVarias As New Recursos.ModuloArchivos.PropiedadesVariasBusqueda
#End Region

#Region "Propiedades"
    ''' <summary>
    ''' The setter stores the given reference without checking it, so passing Nothing leaves the
    ''' field Nothing. The other settings properties follow the same pattern.
    ''' </summary>
    Public Property PropiedadesImagenes As Recursos.ModuloArchivos.PropiedadesImagenes
        Get
            Return myPropiedadesImagenes
        End Get
        Set(value As Recursos.ModuloArchivos.PropiedadesImagenes)
            myPropiedadesImagenes = value
        End Set
    End Property

    Public Property PropiedadesVisuales As Recursos.ModuloArchivos.PropiedadesVisualesBusqueda
        Get
            Return myPropiedadesVisuales
        End Get
        Set(value As Recursos.ModuloArchivos.PropiedadesVisualesBusqueda)
            myPropiedadesVisuales = value
        End Set
    End Property

    Public Property PropiedadesModosTrabajoVisibles As Recursos.ModuloArchivos.PropiedadesModosTrabajoVisibles
        Get
            Return myPropiedadesModosTrabajoVisibles
        End Get
        Set(value As Recursos.ModuloArchivos.PropiedadesModosTrabajoVisibles)
            myPropiedadesModosTrabajoVisibles = value
        End Set
    End Property

    Public Property PropiedadesDatos As Recursos.ModuloArchivos.PropiedadesDatosBusqueda
        Get
            Return myPropiedadesDatos
        End Get
        Set(value As Recursos.ModuloArchivos.PropiedadesDatosBusqueda)
            myPropiedadesDatos = value
        End Set
    End Property

    Public Property PropiedadesVarias As Recursos.ModuloArchivos.PropiedadesVariasBusqueda
        Get
            Return myPropiedadesVarias
        End Get
        Set(value As Recursos.ModuloArchivos.PropiedadesVariasBusqueda)
            myPropiedadesVarias = value
        End Set
    End Property

    ''' <summary>
    ''' These auto-properties have no initializer, so the Booleans start False and the strings and
    ''' the RadioButton start as Nothing.
    ''' </summary>
    Public Property ExistePanelArchivosAsignados As Boolean
    Public Property TextoFormularioProcedencia As String
    Public Property Archivos As String
    Public Property AgruparPorTipoArchivo As Boolean
    Public Property ModoTactil As Boolean
    Public Property OptionButtonCrearArchivo As RadioButton
#End Region

#Region "Constructor"
    ''' <summary>
    ''' InitializeComponent runs first so the designer controls exist. Each settings object then
    ''' gets its defaults here, which overwrite any values its own class had set.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        With myPropiedadesVisuales
            .CargarDatosAlIniciar = True
            .ModoGuardadoDeshabilitado = True
            .ModoVisor = False
            .OcultarBotonAsignarDesasignarArchivosVisible = True
            .OcultarBotonAsignarPropietariosVisible = True
            .OcultarBotonEliminar = False
            .OcultarBotonModificar = False
            .OcultarBotonNuevo = False
            .OcultarFiltros = True
            .SeleccionarTodo = False
        End With
        With myPropiedadesImagenes
            .AltoMaximo = 0
            .AnchoMaximo = 0
            .AutoReducir = False
        End With
        With myPropiedadesModosTrabajoVisibles
            .VerModoAccesoDirecto = True
            .VerModoCarpetaTrabajo = True
            .VerModoCopiadoArchivo = True
        End With
        With myPropiedadesVarias
            .FiltroOpenDialog = ""
            .MostrarArchivosNoAsignadosPropietario = False
            .NombreAplicacionFirmaElectronica = ""
            .RolFirmaElectronica = ""
            .TamanoMaximoArchivoBytes = 0
            .HabilitarReconocerTextoArchivo = False
        End With
        ' CadenaIdsPropietario starts as "0", in line with IdPropietario = 0, while the other
        ' strings start empty.
        With myPropiedadesDatos
            .IdTipoPropietario = 0
            .IdPropietario = 0
            .IdCampoEspecificoTipoPropietarioArchivosTipos = 0
            .NombreArchivo = ""
            .NombrePropietario = ""
            .CadenaIdsArchivosInsertados = ""
            .CadenaIdsPropietario = "0"
            .CadenaNombresPropietario = ""
        End With
    End Sub
#End Region

End Class
