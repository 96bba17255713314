' Holds the control references and working fields of a calendar editing form built on the shared
' GalvaraFormModi20 base form. The WithEvents fields give event handlers access to two date
' pickers, add, modify and delete buttons for schedule entries, a panel, and a grid with two
' parallel sets of columns. Two DataTables, a checkbox array and several integer and string fields
' keep state between handlers. Construction runs InitializeComponent first, and disposal releases
' the component container before the base form cleans up.
Imports Recursos
Imports Recursos.BD
Imports Recursos.Galvara_Types
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.CompilerServices
Imports Recursos.Entorno

Imports Recursos.Comun

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CalendariosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Both pickers are declared WithEvents, so methods with Handles clauses can react to their
    ''' changes.
    ''' </summary>
    Friend WithEvents uxpckHorarioFin As Recursos.LabelDate
    Friend WithEvents uxpckHorarioInicio As Recursos.LabelDate
    Friend WithEvents uxbtnModificarHorario As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminarHorario As System.Windows.Forms.Button
    Friend WithEvents uxbtnAñadirHorario As System.Windows.Forms.Button
    Friend WithEvents uxgrdHorario As System.Windows.Forms.DataGridView
    Friend WithEvents uxpnlFormCalendario As System.Windows.Forms.Panel
    ''' <summary>
    ''' Each Horario column has a Dias counterpart below, covering the same fields: day, period,
    ''' date, weekday number and name, start and end time, hours, description, notes, color value
    ''' and color.
    ''' </summary>
    Friend WithEvents uxColumnHorarioDia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHorarioPeriodo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHorarioFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHorarioDiaSemana As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHorarioNombreDiaSemana As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHorarioHoraInicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHorarioHoraFin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHorarioNumeroHoras As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHorarioDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHorarioObservaciones As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHorarioValorColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHorarioColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDiasIdCalendarioDia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDiasIdCalendarioPeriodo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDiasFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDiasDiaSemana As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDiasNombreDiaSemana As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDiasHoraInicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDiasHoraFin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDiasNumeroHoras As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDiasDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDiasObservacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDiasValorColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDiasColor As System.Windows.Forms.DataGridViewTextBoxColumn

#Region " Variables "
    ''' <summary>
    ''' Both period ids start at zero, as VB Integer fields do, until code assigns them.
    ''' </summary>
    Dim IdUltimoPeriodo As Integer
    Dim IdUltimoPeriodoBD As Integer

    ' Tabla que contendrá los datos de la tabla de la base de datos 
    Private myTablaPeriodos As New DataTable
    ''' <summary>
    ''' Created empty with the form, like myTablaPeriodos, so neither table is Nothing before it is
    ''' filled.
    ''' </summary>
    Private myTablaDias As New DataTable

    Private iIdTipoPropietario As Integer

    ''' <summary>
    ''' Declared without a size, so the array is Nothing until assigned, and indexing it before then
    ''' throws.
    ''' </summary>
    Private myArrayCheckBoxDias() As Recursos.CheckBoxI

#End Region

    ''' <summary>
    ''' The string field starts as Nothing until it is assigned.
    ''' </summary>
    Private _IdCalendarioTipoUsuario As Integer
    Private _IdCalendarioTipoPredefinido As Integer
    Private _CadenaIdsPropietarios As String

    ''' <summary>
    ''' InitializeComponent follows the designer pattern of creating the controls, so code added
    ''' here belongs after it, once the control fields are set.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is released only on an explicit dispose, not from a finalizer, and
            ' only if it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally, the base dispose still runs when releasing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
