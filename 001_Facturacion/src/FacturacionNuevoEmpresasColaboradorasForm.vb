' Declares the state of a search form built on GalvaraFormBusqueda: the Friend WithEvents columns
' of a data grid, three data tables, and private filter fields, along with the form's construction
' and disposal. Beyond setting their initial values, nothing in these declarations reads or writes
' that state. Disposal releases the designer's component container and then always lets the base
' form finish its own cleanup.
Imports Recursos.Comun
Imports Recursos.Comun.Modulos
Imports General
Imports General.Datos.Comun
Imports Recursos
Imports Recursos.Comun.Estilos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Threads
Imports System.Data.SqlClient
Imports General.Datos
Imports Recursos.Comun.Controles
Imports Recursos.Comun.Utilidades
Imports General.TipoEntidadBasicPyme
Imports System.Drawing.Printing
Imports RecursosCF

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FacturacionNuevoEmpresasColaboradorasForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Grid columns are declared WithEvents, so handlers bound with Handles clauses stay attached
    ''' when a field is reassigned. Renaming a column field means renaming every reference to it.
    ''' </summary>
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

#Region "Declaraciones"

#Region "Conjuntos de datos"

    ''' <summary>
    ''' Each table is created empty, with no columns or rows, when the form instance is built, so
    ''' these fields are never Nothing, even before any data is loaded.
    ''' </summary>
    Private myDataTableDetalle As New DataTable
    Private myDataTableBasicPyme As New DataTable
    Private myDataTableCentroFormacion As New DataTable

#End Region

#Region "SubProcesosConsulta"

#End Region

#Region "Filtros"

    ''' <summary>
    ''' Filter fields start at their type defaults: 0 for Integer, Nothing for String and False for
    ''' Boolean. The exceptions are bAgrupado and the decimal below.
    ''' </summary>
    Private iIdTipoEntidad As Integer
    Private iMesFacturacion As Integer
    Private sAñoFacturacion As String
    Private sPeriodoFormacion As String
    Private iIdTipoPeriodoFormacion As Integer
    Private sAñoFormacion As String
    Private bLlamarAGenerarXMLFacturas As Boolean
    Private sContraseña As String
    ''' <summary>
    ''' bAgrupado is the one filter with an explicit default: True until some code sets it to False.
    ''' </summary>
    Private bAgrupado As Boolean = True
    ''' <summary>
    ''' A Decimal field starts at 0D, so a reading taken before any assignment gives zero, not
    ''' Nothing.
    ''' </summary>
    Private dImporteFacturaAnterior As Decimal

#End Region

#End Region

    ''' <summary>
    ''' InitializeComponent runs first so the designer-declared controls and columns exist before
    ''' any later code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components can be Nothing when the designer created no components; AndAlso skips the
            ' call in that case and also when disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because this sits in Finally, the base form is disposed even if releasing components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
