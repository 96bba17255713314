' Defines the designer-managed part of a Windows Forms search form derived from
' GalvaraFormBusqueda: a component container, the text and image grid columns, three data tables,
' two query-thread objects, period and entity values, two print-form references and a few flags.
' Disposal releases the component container before handing off to the base form. The constructor
' calls InitializeComponent, so every field initializer here has already run by the time that call
' starts.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FacturacionNuevoAsesoriasForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if disposing the container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone. The Nothing check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    ''' <summary>
    ''' WithEvents lets methods attach to each column's events through Handles clauses. Replacing a
    ''' column instance moves those handlers to the new one.
    ''' </summary>
    Friend WithEvents uxColumnContrato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDiasPeriodo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHorasPeriodo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVerTarifas As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnUnidadesTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEsoAlumno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnImportePagado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPorcentaje As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroFactura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnImporteFactura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDiferenciaImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNivelAgrupado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdProveedorBasicPymeCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdProveedorBasicPymeAsesoria As System.Windows.Forms.DataGridViewTextBoxColumn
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

    ''' <summary>
    ''' These tables are created when the form is constructed, so code can fill them without first
    ''' checking for Nothing.
    ''' </summary>
    Private myDataTableDetalle As New DataTable
    Private myDataTableBasicPyme As New DataTable
    Private myDataTableCentroFormacion As New DataTable

    ''' <summary>
    ''' The two query objects are separate WithEvents fields, so each query raises its own events
    ''' and can run apart from the other.
    ''' </summary>
    Private WithEvents myThreadConsultaGridSuperior As Recursos.Comun.Threads.ThreadConsulta
    Private WithEvents myThreadConsultaGridInferior As Recursos.Comun.Threads.ThreadConsulta

    ''' <summary>
    ''' Month and type id default to 0, and the year and period strings default to Nothing, until
    ''' code assigns them.
    ''' </summary>
    Private iIdTipoEntidad As Integer
    Private iMesFacturacion As Integer
    Private sAñoFacturacion As String
    Private sPeriodoFormacion As String
    Private iIdTipoPeriodoFormacion As Integer
    Private sAñoFormacion As String

    ''' <summary>
    ''' Two separate print-form references let each one's events be handled on its own through
    ''' Handles clauses.
    ''' </summary>
    Private WithEvents myInformesImpresion2FormClientes As General.InformesImpresion2Form
    Private WithEvents myInformesImpresion2FormFacturas As General.InformesImpresion2Form

    ''' <summary>
    ''' This flag starts as False. The password string starts as Nothing until it is assigned.
    ''' </summary>
    Private bLlamarAGenerarXMLFacturas As Boolean
    Private sContraseña As String

    ''' <summary>
    ''' Grouping starts switched on. The previous invoice amount starts at 0D.
    ''' </summary>
    Private bAgrupado As Boolean = True
    Private dImporteFacturaAnterior As Decimal

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
