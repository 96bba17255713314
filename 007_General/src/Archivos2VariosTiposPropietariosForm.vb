' Part of a Windows Forms search screen built on GalvaraFormBusqueda20. It declares the filter
' inputs, tool strips, result grid columns and status strip as WithEvents fields, so handlers
' marked with Handles attach to whatever control is assigned to each field. It also declares the
' per-instance state: a viewer, file testers and file managers, counters, flags and lists. The
' constructor calls InitializeComponent to populate those controls. The Dispose override releases
' the components container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Archivos2VariosTiposPropietariosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The status strip's filter label, record-count label and progress bar are separate fields, so
    ''' each can be updated on its own.
    ''' </summary>
    Friend WithEvents uxStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents uxToolStripStatusLabelFiltro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripStatusLabelRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
    ''' <summary>
    ''' These filter controls come from the Recursos library, not WinForms, and feed the search
    ''' inherited from GalvaraFormBusqueda20.
    ''' </summary>
    Friend WithEvents uxfltNombre As Recursos.FiltroText
    Friend WithEvents uxfltPropietario As Recursos.FiltroBuscar
    Friend WithEvents uxgbxFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents uxToolStripGeneral As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents uxToolStripButtonSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripDatos As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonFiltrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonVer As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxbtnBuscar As System.Windows.Forms.Button
    Friend WithEvents uxToolStripContainer As System.Windows.Forms.ToolStripContainer
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxfltTipoPropietario As Recursos.FiltroCombo
    Friend WithEvents uxfltTipoArchivo As Recursos.FiltroCombo
    Friend WithEvents uxToolStripOtros As System.Windows.Forms.ToolStrip
    Friend WithEvents i As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxSaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents uxfltDocumento As Recursos.FiltroText
    Friend WithEvents ufltExtension As Recursos.FiltroText
    Friend WithEvents uxchkMostrarUltimaVersion As System.Windows.Forms.CheckBox
    Friend WithEvents uxfltNombrePropietarios As Recursos.FiltroText
    Friend WithEvents uxtxtCodigo As Recursos.FiltroText
    Friend WithEvents uxfltTextoArchivo As Recursos.FiltroText
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxToolStripButtonCombinarPdf As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Each grid column has its own field, so code can refer to a column by field instead of by
    ''' index or name string.
    ''' </summary>
    Friend WithEvents uxColumnIdArchivoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdArchivoPadre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCarpeta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnArchivoTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPropietarios As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVersionTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVersionPrincipal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVersionSecundaria As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These are image columns, so their cells show pictures rather than text.
    ''' </summary>
    Friend WithEvents uxColumnIcono As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnAbrir As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnDescargar As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnImprimir As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnEnviarCorreo As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnFechaCreacionArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaModificacionArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaCreacionRegistro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumFechaModificacionRegistro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRutaDestino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRutaDestinoOculta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnModoGuardado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnModoTrabajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTamano As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDireccionWeb As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDireccionFtp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnServidorFtp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnUsuarioFtp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnContrasenaFtp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxToolStripButtonImprimirVarios As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonDescargar As System.Windows.Forms.ToolStripButton

    'Contenedor del Formulario de Visualizacion
    Private WithEvents myVisualizador As Recursos.VisualizadorForm

    ''' <summary>
    ''' Created with New at declaration, so the list is never Nothing and starts empty for each form
    ''' instance.
    ''' </summary>
    Private myListOfIdsArchivosInsertados As New List(Of Integer)

#Region "PROHIBIR CAMBIO DE REGISTRO"

    ''' <summary>
    ''' Declared WithEvents, so its events only reach handlers while an instance is assigned; until
    ''' then it is Nothing.
    ''' </summary>
    Private WithEvents TesteoArchivo As Recursos.ModuloArchivos.TesteadorArchivos


    ''' <summary>
    ''' An Integer field, so it starts at 0 with no explicit initializer.
    ''' </summary>
    Private iVisualizadoresDescargados As Integer

    ''' <summary>
    ''' Starts True, so changing the selected record is allowed until something clears this flag.
    ''' </summary>
    Private bPermitirCambiarRegistro As Boolean = True
    ''' <summary>
    ''' Like the ID list, this is created empty at declaration and is never Nothing.
    ''' </summary>
    Private myListGroupBoxImagenes As New List(Of GroupBox)

    ''' <summary>
    ''' Initialized to String.Empty rather than Nothing, so string operations on it need no null
    ''' check.
    ''' </summary>
    Private sFormulario As String = String.Empty


#End Region


    ''' <summary>
    ''' A WithEvents reference: assigning a new instance moves the Handles wiring to that instance
    ''' and unhooks the old one.
    ''' </summary>
    Private WithEvents myArchivoCopiarOtroPropietarioModiForm As ArchivoCopiarOtroPropietarioModiForm

    ''' <summary>
    ''' Two separate GestorArchivos2 fields, both WithEvents, let events from each instance go to
    ''' their own handlers.
    ''' </summary>
    Private WithEvents myGestorArchivos As Recursos.ModuloArchivos.GestorArchivos2
    Private WithEvents myGestorArchivosSubida As Recursos.ModuloArchivos.GestorArchivos2
    ''' <summary>
    ''' Not WithEvents, so this field raises nothing to this form; it only holds a reference.
    ''' </summary>
    Private myArchivoSubir As Recursos.ModuloArchivos.Archivo

    ''' <summary>
    ''' The only step is InitializeComponent, so the control fields stay Nothing until it has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is still disposed even if disposing the
        ' components container throws.
        Try
            ' Components are released only on an explicit Dispose call (disposing True), and only
            ' when the container was created; on the finalizer path, managed objects are left
            ' alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs last, after the form's own container is released, so the base class cleans
            ' up after this form's resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
