' Declares the designer-generated half of a partial Windows Forms class derived from
' GalvaraFormModi. It holds the control fields (labels, combo boxes, date pickers, grids, buttons
' and Recursos composite controls) together with the integer, Boolean, DataTable and
' ThreadConsulta fields that make up the form's state. Every control, ThreadConsulta and form
' field is declared WithEvents, so methods of the class can bind to their events with Handles
' clauses. Because the class is Partial, any other declaration of ContratosFormacionModiForm in
' the project shares these Private fields.
Imports Recursos.Comun.Threads
Imports Recursos.Comun.Funciones
Imports System.Data.SqlTypes
Imports General

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ContratosFormacionModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these controls directly. WithEvents
    ''' keeps Handles-bound methods attached when a field is given a new control instance, and
    ''' detaches them from the old one.
    ''' </summary>
    Friend WithEvents uxlblIdProvinciaCentroTrabajoEntidadCliente As System.Windows.Forms.Label
    Friend WithEvents uxcmbIdProvinciaCentroTrabajoEntidadCliente As System.Windows.Forms.ComboBox
    Friend WithEvents uxlblEntidadBancaria As System.Windows.Forms.Label
    Friend WithEvents uxpckFechaFinContratoPadre As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxlblFechaFinContratoPadre As System.Windows.Forms.Label
    Friend WithEvents uxpckFechaInicioContratoPadre As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxlblFechaInicioContratoPadre As System.Windows.Forms.Label
    Friend WithEvents uxcmbSuponeIncrementoPlantillaAlumno As Recursos.ComboBoxI
    Friend WithEvents uxlblSuponeIncrementoPlantillaAlumno As System.Windows.Forms.Label
    Friend WithEvents uxchkIncorporadoTalleresAlumno As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkDiscapacidadAlumno As System.Windows.Forms.CheckBox
    Friend WithEvents uxcmbEsoAlumno As Recursos.LabelCombo
    Friend WithEvents uxchkFacturable As Recursos.CheckBoxI
    Friend WithEvents uxgbxEmpresaFacturacion As System.Windows.Forms.GroupBox
    Friend WithEvents uxfndEntidadFacturacion As Recursos.LabelBuscar
    Friend WithEvents uxfndIdConvenio As Recursos.LabelBuscar
    Friend WithEvents uxnudHorasMaximasFacturables As Recursos.LabelNumeric
    Friend WithEvents uxlblCccEntidadCliente As System.Windows.Forms.Label
    Friend WithEvents uxbtnGenerarIban As System.Windows.Forms.Button
    Friend WithEvents uxbtnGenerarCuentaBancaria As System.Windows.Forms.Button
    Friend WithEvents uxPanelIbanEntidadCliente As Recursos.PanelIban
    ''' <summary>
    ''' This field is typed as a control-like component from the Recursos library and is also
    ''' declared WithEvents, so its events can be bound with Handles like those of the visual
    ''' controls.
    ''' </summary>
    Friend WithEvents GalvaraSeguridadSrv1 As Recursos.com.zalmevia.seguridad.GalvaraSeguridadSrv
    Friend WithEvents uxcmbPrescriptor As Recursos.LabelCombo
    Friend WithEvents uxcmbConsultor As Recursos.LabelCombo
    Friend WithEvents uxtabPageInterrupciones As System.Windows.Forms.TabPage
    Friend WithEvents uxbtnModificarInterrupciones As System.Windows.Forms.Button
    Friend WithEvents uxpckFechaFinInterrupcion As Recursos.LabelDate
    Friend WithEvents uxpckFechaInicioInterrupcion As Recursos.LabelDate
    Friend WithEvents uxbtnEliminarInterrupciones As System.Windows.Forms.Button
    Friend WithEvents uxbtnAñadirInterrupciones As System.Windows.Forms.Button
    Friend WithEvents uxgrdInterrupciones As System.Windows.Forms.DataGridView
    Friend WithEvents uxtxtMotivoInterrupcion As Recursos.LabelText
    Friend WithEvents uxcmbCentroFormacion As Recursos.LabelCombo
    ''' <summary>
    ''' These are plain text columns, so any dates or ids shown through them are displayed as text
    ''' unless formatted elsewhere in the class.
    ''' </summary>
    Friend WithEvents uxColumnIdContratoFormacionInterrupcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaInicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaFin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnMotivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxcmbEmpresaColaboradora As Recursos.LabelCombo
    Friend WithEvents uxtxtHorarioFormativo As Recursos.LabelText
    Friend WithEvents uxfndAsesoria As Recursos.LabelBuscar
    Friend WithEvents uxfndOcupacionProfesional As Recursos.LabelBuscar
    Friend WithEvents uxchkAnulado As Recursos.CheckBoxI
    Friend WithEvents uxcmbEntidadDeudoraComision As Recursos.LabelCombo
    Friend WithEvents uxbtnSeleccionaContrato As System.Windows.Forms.Button
    Friend WithEvents uxtabPageCambiosContratosFormacion As System.Windows.Forms.TabPage
    Friend WithEvents uxcmbCentroFormacionFinal As Recursos.LabelCombo
    Friend WithEvents uxcmbCentroFormacionInicial As Recursos.LabelCombo
    Friend WithEvents uxbtnModificarCambioCentroFormacion As System.Windows.Forms.Button
    Friend WithEvents uxpckFechaCambio As Recursos.LabelDate
    Friend WithEvents uxbtnEliminarCambioCentroFormacion As System.Windows.Forms.Button
    Friend WithEvents uxbtnAnadirCambioCentroFormacion As System.Windows.Forms.Button
    Friend WithEvents uxgrdCambiosCentroFormacion As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnIdContratoFormacionCambioContrato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaCambio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdEntidadCentroFormacionInicial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdEntidadCentroFormacionFinal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCentroFormacionInicial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCentroFormacionFinal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxchkBajaRealTelrivel As System.Windows.Forms.CheckBox
    Friend WithEvents uxpckFechaBaja As Recursos.LabelDate

    ''' <summary>
    ''' Integer fields start at 0 until assigned, so a value of 0 cannot be told apart from an id
    ''' that was never set.
    ''' </summary>
    Private iIdEntidadCliente As Integer
    Private iIdAlumno As Integer
    Private iIdEntidadCentroFormacion As Integer
    Private iIdConsultorModi As Integer
    Private iIdPrescriptorModi As Integer
    Private iIdEntidadCentroFormacionModi As Integer
    Private iIdEmpresaColaboradoraModi As Integer
    Private iIdCentroDeudorModi As Integer

    ''' <summary>
    ''' Boolean fields start as False, so any save step gated on these flags does nothing until some
    ''' code sets them to True.
    ''' </summary>
    Private bGuardarEntidadCliente As Boolean
    Private bGuardarAlumno As Boolean

    ''' <summary>
    ''' DataTable fields start as Nothing, so reading Rows or Columns before one is assigned raises
    ''' a NullReferenceException.
    ''' </summary>
    Private myDataTableContrato As DataTable
    Private myDataTableEntidadCentroFormacion As DataTable
    Private myDataTableCPEntidadCliente As DataTable
    Private myDataTableCPAlumno As DataTable
    Private myDataTableCPEntidadCentroFormacion As DataTable
    Private myDataTableCPInterrupciones As DataTable
    Private myDataTableCFCambiosContrato As DataTable

    ''' <summary>
    ''' Assigning a new ThreadConsulta to one of these WithEvents fields moves every Handles-bound
    ''' handler to the new instance. Events raised afterwards by the instance it replaced no longer
    ''' reach this form.
    ''' </summary>
    Private WithEvents myThreadContrato As ThreadConsulta
    Private WithEvents myThreadEntidadCliente As ThreadConsulta
    Private WithEvents myThreadAlumno As ThreadConsulta
    Private WithEvents myThreadEntidadCentroFormacion As ThreadConsulta
    Private WithEvents myThreadCPEntidadCliente As ThreadConsulta
    Private WithEvents myThreadCPAlumno As ThreadConsulta
    Private WithEvents myThreadCPEntidadCentroFormacion As ThreadConsulta

    ''' <summary>
    ''' Starts at 0 like the other integer fields, so 0 also stands for no earlier selection.
    ''' </summary>
    Private iIdConvenioSeleccionadoPreviamente As Integer
    ''' <summary>
    ''' Starts at 0, which is the value any check for "nothing selected in the grid" would have to
    ''' treat as empty.
    ''' </summary>
    Private iIdContratoFormacionInterrupcionSeleccionado As Integer

    ''' <summary>
    ''' Handlers bound to this form's events with Handles run only while this field holds that form
    ''' instance. Setting it to Nothing or to another form moves the binding.
    ''' </summary>
    Private WithEvents myContratosForm As ContratosFormacionForm

End Class
