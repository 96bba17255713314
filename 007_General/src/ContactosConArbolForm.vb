' Declares the designer-generated half of a search form built on GalvaraFormBusqueda20. The form
' holds toolbars for general, data and other actions, a filter group, a results grid with fixed
' columns, a totals group and an observations box, all laid out in nested split containers with
' two tree controls. Alongside the controls it keeps the form's own state: form-name strings and
' integer ids for the realizador, asociado, subasociado and contact-person owner roles, plus a few
' flags. The constructor sets two defaults and then builds the controls, and Dispose releases the
' component container before handing off to the base form.
Imports System.ComponentModel
Imports Recursos

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ContactosConArbolForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent fills every WithEvents field; before it runs they are Nothing. Assigning
    ''' a WithEvents field is what attaches any Handles-clause handlers to that control.
    ''' </summary>
    Friend WithEvents uxToolStripContainer As System.Windows.Forms.ToolStripContainer
    Friend WithEvents uxStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents uxToolStripStatusLabelFiltro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripStatusLabelRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
    ''' <summary>
    ''' The results grid; the column fields declared further down belong to it.
    ''' </summary>
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxGroupBoxFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents uxToolStripGeneral As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents uxToolStripButtonSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripDatos As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonFiltrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonVer As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxbtnBuscar As System.Windows.Forms.Button
    ''' <summary>
    ''' The filter controls that follow use the project's own Filtro types rather than plain
    ''' WinForms controls, so their behaviour comes from Recursos.
    ''' </summary>
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxfltFechaContacto As Recursos.FiltroDateDesdeHasta
    Friend WithEvents ufltTipoContacto As Recursos.FiltroCombo
    Friend WithEvents uxfltEstado As Recursos.FiltroCombo
    Friend WithEvents uxfltRellamada As Recursos.FiltroCombo
    Friend WithEvents uxfltClasificado As Recursos.FiltroCombo
    Friend WithEvents uxGroupBoxTotal As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblPlanificados As System.Windows.Forms.Label
    Friend WithEvents uxlblRealizados As System.Windows.Forms.Label
    Friend WithEvents uxlblTotal As System.Windows.Forms.Label
    ''' <summary>
    ''' The three TextBoxI fields are shown inside the totals group, next to the labels declared
    ''' just above them.
    ''' </summary>
    Friend WithEvents uxtxtPlanificados As Recursos.TextBoxI
    Friend WithEvents uxtxtRealizados As Recursos.TextBoxI
    Friend WithEvents uxtxtTotal As Recursos.TextBoxI
    Friend WithEvents uxtxtObservaciones As Recursos.TextBoxI
    Friend WithEvents uxToolStripOtros As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonContactosClasificacion As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxfltTipoPropietario_Realizador As Recursos.FiltroCombo
    Friend WithEvents uxfltPropietario_Realizador As Recursos.FiltroBuscar
    Friend WithEvents uxfltTipoPropietario_Asociado As Recursos.FiltroCombo
    Friend WithEvents uxfltPropietario_Asociado As Recursos.FiltroBuscar
    Friend WithEvents uxToolStripButtonAsignarPropietario As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonContactosTipos As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxfltPropietario_Subasociado As Recursos.FiltroBuscar
    ''' <summary>
    ''' Each grid column has its own field so code can reach a column by name instead of by index or
    ''' header text.
    ''' </summary>
    Friend WithEvents uxColumnIdContacto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoPropietarioRealizador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoPropietarioAsociado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPropietarioRealizador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPropietarioAsociado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNivel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombrePropietarioRealizador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHora As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPlanificadoRealizado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPlanificadoRealizadoTexto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This is the only link column in the grid. Clicking its link raises the grid's
    ''' CellContentClick event rather than a plain edit.
    ''' </summary>
    Friend WithEvents uxColumnNombrePropietarioAsociado As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents uxColumnPersonaContacto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnClasificadoComo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRellamada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnObservaciones As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcionContacto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxSplitContainerArbol As System.Windows.Forms.SplitContainer
    Friend WithEvents uxcmbConsulta As Recursos.LabelCombo
    ''' <summary>
    ''' Two tree controls of different types, ArbolConsultas_v2 and ArbolConsultas, are both
    ''' declared and can both be present on the form.
    ''' </summary>
    Friend WithEvents uxArbol_v2 As ArbolConsultas_v2
    Friend WithEvents uxArbol_v1 As ArbolConsultas
    Friend WithEvents uxgbxObservaciones As System.Windows.Forms.GroupBox
    Friend WithEvents uxSplitContainerDetalles As System.Windows.Forms.SplitContainer
    Friend WithEvents uxSplitContainerRaiz As System.Windows.Forms.SplitContainer

    ''' <summary>
    ''' Form names are kept per owner role, so realizador, asociado and subasociado can each refer
    ''' to a different form.
    ''' </summary>
    Private sFormulario_Realizador As String
    Private sFormulario_Asociado As String
    Private sFormulario_Subasociado As String

    ''' <summary>
    ''' These ids start at 0 until something assigns them. Zero is therefore the value in force for
    ''' any role or type that has not been set.
    ''' </summary>
    Private _IdTipoPropietario_Asociado As Integer
    Private _IdTipoPropietario_Realizador As Integer
    Private _IdPropietario_Asociado As Integer
    Private _IdPropietario_Realizador As Integer
    Private _IdPropietario_Subasociado As Integer
    Private _IdTipoPropietario_PersonaContacto As Integer
    Private _IdPropietario_PersonaContacto As Integer
    Private _IdTipoPropietarioArchivo As Integer
    Private _IdCampoEspecificoTipoPropietarioArchivosTipos As Integer
    Private _IdCampoEspecificoTipoPropietario_Contactos As Integer
    Private _IdCampoEspecificoTipoPropietario_TipoContacto As Integer
    ''' <summary>
    ''' The Boolean flags start as False unless they are assigned.
    ''' </summary>
    Private _EsFormularioIncrustado As Boolean
    Private _ConAgrupados As Boolean
    Private _Pendientes As Boolean
    Private _IdLlamadaCentralita As Integer

    ''' <summary>
    ''' Subscribers must match the InicioBusquedaEventHandler and FinBusquedaEventHandler delegate
    ''' signatures.
    ''' </summary>
    Public Event InicioBusqueda As InicioBusquedaEventHandler
    Public Event FinBusqueda As FinBusquedaEventHandler

    ''' <summary>
    ''' Both defaults are assigned before InitializeComponent, so they are set while every control
    ''' field is still Nothing.
    ''' </summary>
    Public Sub New()
        EsFormularioIncrustado = False
        IdLlamadaCentralita = 0
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Dispose run even if disposing the component container
        ' throws.
        Try
            ' components stays Nothing when the designer added nothing that needs the container.
            ' When disposing is False the call comes from the finalizer, so managed objects are
            ' left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base class gets the same disposing flag, so it follows the same managed versus
            ' finalizer path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
