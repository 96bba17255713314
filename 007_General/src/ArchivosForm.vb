Imports Recursos.UtilidadArchivos
Imports Recursos.Consultas
Imports Recursos.ModuloArchivos
Imports System.IO.Path
Imports Recursos.ModuloWIA
Imports Recursos.GeneralModulo

Partial Public Class ArchivosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

#Region "Constructor"

    ''' <summary>
    ''' InitializeComponent must run first, because the designer controls stay Nothing until it has
    ''' run and any earlier use of them would throw.
    ''' </summary>
    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub

#End Region

#Region "Propiedades no utilizadas"

    Private iIdTipoPropietario As Integer
    Private iIdPropietario As Integer
    Private sNombrePropietario As String
    Private tModoGuardado As Recursos.ModuloArchivos.TipoModoGuardado
    Private sRutaDestino As String
    Private sNombreArchivo As String
    Private bAsignarDesasignarArchivosVisible As Boolean

    Private bAsignarPropietariosVisible As Boolean

    Private bMostrarNoAsignados As Boolean
    Private iIdTipoPropietarioNoAsignado As Integer
    Private iIdPropietarioNoAsignado As Integer
    Private sNombrePropietarioNoAsignado As String

#End Region


#Region "Propiedades"

    Private sFiltroOpenDialog As String
    Private iAnchoMaximo As Integer = 0 'Ancho máximo en píxeles
    Private iAltoMaximo As Integer = 0 'Alto máximo en píxeles
    Private bAutoReducir As Boolean = False 'Valor que indica si se va a auto reducir el tamaño del archivo
    ''' <summary>
    ''' New Decimal() is 0D, so the size limit starts at zero, like the width and height limits
    ''' above.
    ''' </summary>
    Private dTamanoMaximo As Decimal = New Decimal() 'Tamaño máximo del archivo en bytes
    Private bTamanoPequeno As Boolean = False 'indica si el tamaño del archivo es menor o igual que el máximo.
    Private bSinFiltros As Boolean = True 'Indica a la hora de hacerle ejecutar el botón filtrar que se hace de una forma u otra
    Private bModoVisor As Boolean = False 'Indica si estamos en modo visor
    Private bSeleccionarTodo As Boolean = False 'Esta propiedad indica si se seleccionarán todos los archivos al cargar el formulario
    ''' <summary>
    ''' Kept as text rather than a number, and it starts as "0" while the names string starts empty.
    ''' </summary>
    Private sCadenaIdsPropietario As String = "0" 'Guarda el identificador de propietario tratado
    Private sCadenaNombresPropietario As String = "" 'Guarda el nombre de propietario tratado.
    Private bCargarDatosAlIniciar As Boolean = False

    'Lista con los identificadoes de los archivos que han sido insertados con esta ventana
    Private myListOfIdsArchivosInsertados As New List(Of Integer)

    Private iVisualizadoresDescargados As Integer

    Private bPermitirCambiarRegistro As Boolean = True
    Private myListGroupBoxImagenes As New List(Of GroupBox)

    Private bMostrarCheckGuardarBaseDatos As Boolean = False
    Private bOcultarBotonNuevo As Boolean = False
    Private bOcultarBotonModificar As Boolean = False
    Private bOcultarBotonEliminar As Boolean = False
    'Clase hija para modificar los archivos de un propietario a otro

    'Formulario de inserción/actualización de archivos


    Private iIdCampoEspecificoTipoPropietarioArchivosTipos As Integer
    ''' <summary>
    ''' By default only the copy mode is shown; the shortcut and working-folder modes start hidden.
    ''' </summary>
    Private bVerModoCopiadoArchivo As Boolean = True
    Private bVerModoAccesoDirecto As Boolean = False
    Private bVerModoCarpetaTrabajo As Boolean = False

    'Nombre del formulario
    Private sFormulario As String = String.Empty

    Private sNombreAplicacionFirmaElectronica As String
    Private sRolFirmaElectronica As String

    'Direccion web usada para guardar, será la ruta destino
    Private sDireccionWeb As String
    Private bModoGuardadoEnabled As Boolean = False

    Private sServidorFtp As String
    Private sUsuarioFtp As String
    Private sContrasenaFtp As String

#End Region

End Class
