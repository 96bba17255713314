' Partial class of a search form derived from GalvaraFormBusqueda, holding designer-style setup
' and the form's state fields. Its constructor and Dispose override handle the form's lifetime,
' and grid columns, data tables and two query threads are declared as fields. Fields for the
' entity type, billing month and year, training period, password and grouping mode hold the state
' that the class's other members read and write. None of these fields are assigned in this file
' except the three DataTables and the grouping flag.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FacturacionNuevoClientesForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

    ''' <summary>
    ''' The constructor's only step is InitializeComponent, which sets up the designer-declared
    ''' members such as the columns below.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees the base class is disposed even if disposing the component
        ' container throws.
        Try
            ' disposing is False when called from a finalizer, so managed components are released
            ' only on an explicit Dispose. The Nothing check covers a form whose container was
            ' never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing through lets the base form apply the same managed versus unmanaged
            ' distinction.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Text columns for the form's DataGridViews. WithEvents allows Handles clauses on their events
    ''' elsewhere in the class.
    ''' </summary>
    Friend WithEvents uxColumnIdProveedorBasicPymeEmpresaColaboradora As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdClienteBasicPymeCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdClienteBasicPymeAsesoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdClienteBasicPymeEmpresaColaboradora As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdContratoFormacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnMes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDocumentoIdentificacionEntidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnOcupacionProfesional As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreApellidosAlumno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombrePeriodo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnExisteRegistroFactura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVersionContrato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdFacturacionBPyme As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdEntidadFR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreEntidadFR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroContratosFR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumFacturaBPymeFR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaFacturaFR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnImporteFR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnImporteTarifas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDiferenciaImporteFacturacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFacCliBPFechaPago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFacCliBPImportePagado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroFacturaGlobe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumFacturaProveedorGlobe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaVencimientoGlobe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnImportePagadoGlobe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnExisteEnGlobe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaGeneracionXML As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFacturableCliente As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "Inicialización de variables"

    ''' <summary>
    ''' The three DataTables are created at declaration, so they are never Nothing before first use.
    ''' Code can clear or refill them instead of testing for Nothing.
    ''' </summary>
    Private myDataTableDetalle As DataTable = New DataTable()
    Private myDataTableBasicPyme As DataTable = New DataTable()
    Private myDataTableCentroFormacion As DataTable = New DataTable()
    ''' <summary>
    ''' Two separate query-thread objects, one per grid, so each grid's load can run and raise
    ''' events on its own. WithEvents lets their events be handled through Handles clauses.
    ''' </summary>
    Private WithEvents myThreadConsultaGridSuperior As Recursos.Comun.Threads.ThreadConsulta
    Private WithEvents myThreadConsultaGridInferior As Recursos.Comun.Threads.ThreadConsulta
    Private iIdTipoEntidad As Integer
    Private iMesFacturacion As Integer
    Private sAñoFacturacion As String
    Private sPeriodoFormacion As String
    Private iIdTipoPeriodoFormacion As Integer
    Private sAñoFormacion As String
    Private bLlamarAGenerarXMLFacturas As Boolean
    Private sContraseña As String
    ''' <summary>
    ''' Explicit False matches the Boolean default, so grouping starts off.
    ''' </summary>
    Private bAgrupado As Boolean = False
    ''' <summary>
    ''' A Decimal field defaults to 0 until assigned.
    ''' </summary>
    Private dImporteFacturaAnterior As Decimal

#End Region

End Class
