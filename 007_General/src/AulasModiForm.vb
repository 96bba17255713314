' Designer-generated partial declaration of a form that inherits GalvaraFormModi20. It declares
' the form's controls: text fields, tab pages, three data grids with their columns, day-of-week
' check boxes, buttons and a time picker. It also declares private state fields, including
' DataTables, flags and Id values. Dispose is the only method; it releases the designer's
' component container and then the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AulasModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure MyBase.Dispose runs even if disposing the container throws, so
        ' the inherited form still frees its own resources.
        Try
            ' The container is disposed only on an explicit Dispose call (disposing True), not
            ' during finalization, and only when it exists; the Nothing check avoids a
            ' NullReferenceException when no container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events with Handles clauses; assigning a new
    ''' instance to a field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxtxtSuperficie As Recursos.LabelText
    Friend WithEvents uxtxtCapacidadAlumnos As Recursos.LabelText
    Friend WithEvents uxtxtDescripcion As Recursos.LabelText
    ''' <summary>
    ''' The five DataGridViewTextBoxColumn fields that follow are declared with this grid and belong
    ''' with it by name.
    ''' </summary>
    Friend WithEvents uxgrdPropietarios As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnPropietariosIdAulaPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPropietariosIdTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPropietariosIdPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPropietariosTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPropietariosPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxfndPropietario As Recursos.LabelBuscar
    Friend WithEvents uxcmbTipoPropietario As Recursos.LabelCombo
    Friend WithEvents uxbtnAñadirPropietario As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminarPropietario As System.Windows.Forms.Button
    Friend WithEvents uxcmbPropietario As Recursos.LabelCombo
    Friend WithEvents uxlblHorasAsignadas As System.Windows.Forms.Label
    Friend WithEvents uxlblNumeroHorasAsignadas As System.Windows.Forms.Label
    Friend WithEvents uxpckHora As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxgrdHorarioDias As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' This is the only column field declared for this grid.
    ''' </summary>
    Friend WithEvents uxColumnCabeceras As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxchkDomingo As Recursos.CheckBoxI
    Friend WithEvents uxchkSabado As Recursos.CheckBoxI
    Friend WithEvents uxchkViernes As Recursos.CheckBoxI
    Friend WithEvents uxchkJueves As Recursos.CheckBoxI
    Friend WithEvents uxchkMiercoles As Recursos.CheckBoxI
    Friend WithEvents uxchkMartes As Recursos.CheckBoxI
    Friend WithEvents uxchkLunes As Recursos.CheckBoxI
    Friend WithEvents uxlblDiaSemana As System.Windows.Forms.Label
    Friend WithEvents uxtxtDescripcionHorario As Recursos.LabelText
    Friend WithEvents uxbtnEquipamientoEliminar As System.Windows.Forms.Button
    Friend WithEvents uxbtnEquipamientoNuevo As System.Windows.Forms.Button
    Friend WithEvents uxtxtOtrosMateriales As Recursos.LabelText
    Friend WithEvents uxTabControl As System.Windows.Forms.TabControl
    Friend WithEvents uxTabPagePropietarios As System.Windows.Forms.TabPage
    Friend WithEvents uxTabPageHorarioDias As System.Windows.Forms.TabPage
    Friend WithEvents uxtxtDiasUso As Recursos.LabelText
    Friend WithEvents uxTabPageEquipamientoCentro As System.Windows.Forms.TabPage
    Friend WithEvents uxtxtSituacionEnCentro As Recursos.LabelText
    Friend WithEvents uxtxtObservaciones As Recursos.LabelText
    Friend WithEvents uxgrdEquipamiento As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' The four column fields that follow are declared with this grid and belong with it by name.
    ''' </summary>
    Friend WithEvents uxColumnIdAulaTipoMaterial2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoMaterial2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoMaterial2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcion2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxtxtHorarioUtilizacion As Recursos.LabelText
    Friend WithEvents uxtxtDescripcionMaterial As Recursos.LabelText
    Friend WithEvents uxPanelDireccion As Recursos.PanelDireccion

#Region "Atributos"

    ''' <summary>
    ''' A Date field starts at Date.MinValue until it is assigned.
    ''' </summary>
    Private dtFecha As Date
    Private sFormulario As String
    ''' <summary>
    ''' These DataTable fields hold Nothing until assigned, so any code that reads them before then
    ''' must check for Nothing.
    ''' </summary>
    Private myTablePropietarios As DataTable
    Private myDataTableDias As DataTable
    Private myDataTableTipoMateriales As DataTable
    Private sCadenaIdsPlanificacionDiariaDiasEliminados As String

    ''' <summary>
    ''' Both Boolean flags start as False.
    ''' </summary>
    Private bInicializando As Boolean
    Private bCambiosRealizados As Boolean

#End Region

#Region " Propiedades "

    ''' <summary>
    ''' Both search-form fields are WithEvents, so their events can be handled through Handles
    ''' clauses; each is Nothing until an instance is assigned.
    ''' </summary>
    Friend WithEvents myFormulario20 As Recursos.Comun.ControlUX.GalvaraFormBusqueda20
    Friend WithEvents myFormulario As Recursos.Comun.ControlUX.GalvaraFormBusqueda
    ''' <summary>
    ''' The Integer backing fields default to 0 and the String field to Nothing, so a value of 0
    ''' cannot be told apart from one that was never set.
    ''' </summary>
    Private _IdTipoPropietario As Integer
    Private _IdPropietario As Integer
    Private _CIF_Propietario As String
#End Region

End Class
