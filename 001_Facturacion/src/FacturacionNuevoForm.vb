' Designer-generated partial declaration of a search form built on GalvaraFormBusqueda. It
' declares the form's component container, the text columns of a data grid, and three data tables.
' It also holds fields for the billing and training parameters and two private settings. The
' constructor builds the controls through InitializeComponent, and Dispose releases the component
' container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FacturacionNuevoForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

#Region "Declaraciones"

#Region "   Componentes"

    ''' <summary>
    ''' Holds designer components; Dispose releases it only when disposing and it is not Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#End Region
#Region "   Controles"

#End Region

    ''' <summary>
    ''' WithEvents lets handlers attach to these columns through Handles clauses.
    ''' </summary>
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

#Region "   Datos"

    ''' <summary>
    ''' Created at field initialization, so each table exists, empty and without columns, before the
    ''' constructor body runs.
    ''' </summary>
    Private myDataTableDetalle As New DataTable
    Private myDataTableBasicPyme As New DataTable
    Private myDataTableCentroFormacion As New DataTable

#End Region

#Region "   Threads"

#End Region

#End Region


#Region "PlantillaForm_Load"

    ''' <summary>
    ''' Dim at class level makes these fields Private; the numbers start at 0 and the strings at
    ''' Nothing.
    ''' </summary>
    Dim iIdTipoEntidad As Integer
    Dim iMesFacturacion As Integer
    Dim sAñoFacturacion As String
    Dim sPeriodoFormacion As String
    Dim iIdTipoPeriodoFormacion As Integer
    Dim sAñoFormacion As String

    ''' <summary>
    ''' Starts False and Nothing until assigned.
    ''' </summary>
    Private bLlamarAGenerarXMLFacturas As Boolean
    Private sContraseña As String
#End Region

    ''' <summary>
    ''' InitializeComponent must run here so the declared controls exist before the form uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base form is disposed even if releasing the components
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
