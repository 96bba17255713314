' Holds the state of a search form derived from GalvaraFormBusqueda: designer grid columns, a
' toolbar button, a DataTable, a ThreadConsulta, a GestorParametros and six ContratosFormacion
' child forms. The thread and the child forms are WithEvents fields, so their events reach this
' class through Handles clauses. A trimestre, a year and a call-origin value are kept alongside
' them.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Historicos
Imports Recursos.Comun.Threads
Imports Recursos.Comun.Datos
Imports Recursos.Comun.Excel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ContratosFormacionForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Columns come in ConOrdenEnvio/ConEnvio pairs, one pair for each number from 2 to 6.
    ''' </summary>
    Friend WithEvents uxColumn2ConOrdenEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumn2ConEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumn3ConOrdenEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumn3ConEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumn4ConOrdenEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumn4ConEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumn5ConOrdenEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumn5ConEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumn6ConOrdenEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumn6ConEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCertificacionFormacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaEnvioCertificacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoOrigenInsert As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoOrigenUpdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnConEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEntidadDeudoraComision As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Declared WithEvents, so a Click handler can attach to it with a Handles clause.
    ''' </summary>
    Friend WithEvents uxToolStripButtonCargarExamenes As System.Windows.Forms.ToolStripButton

    'atributos de la clase
    Dim myDataTable As DataTable
    ''' <summary>
    ''' Because it is WithEvents, assigning a new ThreadConsulta here moves this form's Handles
    ''' methods to the new instance and detaches them from the old one.
    ''' </summary>
    Dim WithEvents myThreadConsulta As ThreadConsulta
    Dim myGestorParametros As GestorParametros

    ''' <summary>
    ''' Each child-form field is WithEvents: its events reach this form only while the field holds
    ''' that instance, and setting it to Nothing unhooks them.
    ''' </summary>
    Dim WithEvents myModiForm As ContratosFormacionModiForm
    Dim WithEvents myBajaModiForm As ContratosFormacionBajaModiForm
    Dim WithEvents myDocumentosModiForm As ContratosFormacionDocumentosModiForm
    Dim WithEvents myEventosModiForm As ContratosFormacionEventosModiForm

    Dim WithEvents myComunicacionBajaModiForm As ContratosFormacionComunicacionBajaModiForm
    Dim WithEvents myComunicacionAlumnosTrimestreModiForm As ContratosFormacionComunicacionAlumnosTrimestreModiForm

    ''' <summary>
    ''' Both hold 0 until assigned.
    ''' </summary>
    Private iTrimestre As Integer
    Private iAño As Integer

    ''' <summary>
    ''' Until assigned, this holds the enum's zero value.
    ''' </summary>
    Private iOrigenLlamada As EnumOrigenLlamada

End Class
