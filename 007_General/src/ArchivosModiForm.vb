' Holds the designer-side half of a Windows Forms edit form built on GalvaraFormModi20, which is
' used to enter and store a file record. It declares the hosted controls as WithEvents fields,
' including tabs, file and folder dialogs, scan and open buttons, version numerics and a viewer
' group box. It also keeps the private state the form's logic reads and writes. The constructor
' must run InitializeComponent before any control field is used, and Dispose releases the designer
' container before handing off to the base form.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.BD
Imports Recursos.BD.EntityFramework
Imports Recursos.MantenimientoTablas
Imports Recursos.Forms
Imports Recursos.ModuloArchivos
Imports Recursos.ModuloArchivos.Almacen
Imports Recursos.GestorDocumental
Imports Recursos.OperacionesComunes
Imports Recursos.VisorFicheros
Imports Recursos.MenuGrid
Imports Recursos.Security
Imports Recursos.Comun.LabelObligatorios
Imports Recursos.BarCode

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ArchivosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' Because these fields are WithEvents, any method in the class with a Handles clause naming
    ''' one is attached to whatever instance the field holds, and assigning a new control moves
    ''' those handlers to it.
    ''' </summary>
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxOpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents uxTabControl As System.Windows.Forms.TabControl
    Friend WithEvents uxTabPageArchivo As System.Windows.Forms.TabPage
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxpckFechaModificacionRegistro As Recursos.LabelDate
    Friend WithEvents uxpckFechaCreacionRegistro As Recursos.LabelDate
    Friend WithEvents uxchkEliminarArchivoOrigen As System.Windows.Forms.CheckBox
    Friend WithEvents uxtxtRutaDestino As Recursos.LabelText
    Friend WithEvents uxbtnEscanear As System.Windows.Forms.Button
    Friend WithEvents uxgbxVisualizador As System.Windows.Forms.GroupBox
    Friend WithEvents uxbtnExaminar As System.Windows.Forms.Button
    Friend WithEvents uxtxtArchivoOrigen As Recursos.LabelText
    Friend WithEvents uxcmbTipoArchivo As Recursos.LabelCombo
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxpckFechaModificacionArchivo As Recursos.LabelDate
    Friend WithEvents uxpckFechaCreacionArchivo As Recursos.LabelDate
    Friend WithEvents uxTabPageOtros As System.Windows.Forms.TabPage
    Friend WithEvents uxTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents uxchkIgualarNombre As System.Windows.Forms.CheckBox
    Friend WithEvents uxnudVersionSecundaria As Recursos.LabelNumeric
    Friend WithEvents uxlblPunto As System.Windows.Forms.Label
    Friend WithEvents uxnudVersionPrincipal As Recursos.LabelNumeric
    Friend WithEvents uxbtnAbrir As System.Windows.Forms.Button
    Friend WithEvents uxgbxEncriptacion As System.Windows.Forms.GroupBox
    Friend WithEvents uxbtnVolverACargar As System.Windows.Forms.Button
    Friend WithEvents uxcmbModoTrabajo As Recursos.LabelCombo
    Friend WithEvents uxFolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents uxtxtCadenaNombresPropietarios As Recursos.LabelText
    Friend WithEvents uxcmbModoGuardado As Recursos.LabelCombo
    Friend WithEvents uxtxtDireccionWeb As Recursos.LabelText
    Friend WithEvents uxtxtDireccionFtp As Recursos.LabelText

#Region "Declaraciones"

    ''' <summary>
    ''' Both helpers are created by field initializers, so they exist before the constructor body
    ''' and InitializeComponent run; WithEvents lets their events be caught with Handles clauses.
    ''' </summary>
    Private WithEvents myVisualizador As New Recursos.VisualizadorForm
    Private WithEvents myHerramientasServidor As New Recursos.Comun.HerramientasServidor

    ''' <summary>
    ''' At class level, Dim declares a Private field, just like the Private declarations around it.
    ''' </summary>
    Dim sXmlPeticion As String
    Dim bArchivoModificado As Boolean = False
    Dim bHerramientasServidor As Boolean

    Private iIdTipoPropietario As Integer
    Private iIdPropietario As Integer
    Private sNombrePropietario As String = ""

    Private sRutaDestino As String
    Private sNombreArchivo As String
    Private tModoGuardado As Recursos.ModuloArchivos.TipoModoGuardado
    Private sFiltroOpenDialog As String
    ''' <summary>
    ''' The size limits and the auto-reduce flag start at zero and False until the form's logic sets
    ''' them.
    ''' </summary>
    Private iAnchoMaximo As Integer = 0
    Private iAltoMaximo As Integer = 0
    Private bAutoReducir As Boolean = False
    Private dTamanoMaximo As Decimal = 0
    Private bNuevoRegistro As Boolean = False
    Private bGuardarRegistro As Boolean = False
    Private bScaneado As Boolean = False
    Private sArchivoOrigen As String
    Private sNombreDocumentoDefinitivo As String
    ''' <summary>
    ''' This string starts as "0" rather than empty, so code that reads it before it is assigned
    ''' gets that text.
    ''' </summary>
    Private sCadenaIdsPropietario As String = "0"
    Private sCadenaNombresPropietario As String = ""
    Private iIdTipoArchivo As Integer = 0
    Private bAbrirOpenFileDialogDirectamente As Boolean = False
    Private bGuardarDirectamente As Boolean = False
    Private myListCamposTipoTarea As New List(Of Recursos.LabelText)
    Private myDataTableArchivoPadre As Data.DataTable
    Private myTabPageDatosEspecificos As TabPage
    Private myCamposTipoArchivo As CamposTipoArchivo
    ''' <summary>
    ''' This flag is True from construction, before any loading code runs.
    ''' </summary>
    Private bCargando As Boolean = True
    Private iIdCampoEspecificoTipoPropietarioArchivosTipos As Integer
    Private myListCampos As New List(Of ComunGeneral.Otros.CamposEspecificos)
    Private sContraseña As String
    ''' <summary>
    ''' Only the first of these three display flags starts True.
    ''' </summary>
    Dim bVerModoCopiadoArchivo As Boolean = True
    Dim bVerModoAccesoDirecto As Boolean = False
    Dim bVerModoCarpetaTrabajo As Boolean = False
#End Region

#Region "Propiedades"
    ''' <summary>
    ''' Despite the region name, these are private fields, not properties. The file manager has no
    ''' initializer, so it stays Nothing and raises no handled events until something assigns it.
    ''' </summary>
    Private WithEvents myGestorArchivos As Recursos.GestorArchivos
    Private bEliminarArchivoRutaDestino As Boolean = False
    Private bEliminarCarpetaRutaDestino As Boolean = False
    Private iVersionPrincipal As Integer
    Private iVersionSecundaria As Integer
    Private iIdArchivoPadre As Integer
    Private sDireccionWeb As String
    Private bModoGuardadoEnabled As Boolean = False
    Private sServidorFtp As String
    Private sUsuarioFtp As String
    Private sContrasenaFtp As String
#End Region

    ''' <summary>
    ''' InitializeComponent must run first so that the control fields above are populated before the
    ''' instance is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' With Just My Code enabled, this attribute makes the debugger step over the method.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form's Dispose still runs even if disposing the
        ' container throws.
        Try
            ' The container is released only on an explicit Dispose call (disposing True), not
            ' from finalization, and it is checked for Nothing because it may never have been
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
