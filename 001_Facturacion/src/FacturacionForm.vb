' Partial form class that extends GalvaraFormBusqueda and holds its designer-managed grid columns
' and component container. It also holds three data tables and the billing period, training period
' and password values as instance fields. The constructor builds the controls, and Dispose
' releases the component container before handing off to the base form.
Imports Recursos.ExceptionManager
Imports System.Resources
Imports Recursos.Comun.Threads
Imports Recursos.Comun
Imports General.Constantes
Imports General

Imports Recursos.Comun.ControlUX
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FacturacionForm
    Inherits GalvaraFormBusqueda

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these text-box columns with Handles clauses.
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

    ''' <summary>
    ''' Each table is created with the form instance, so it is never Nothing and starts with no
    ''' columns or rows.
    ''' </summary>
    Private myDataTableDetalle As New DataTable
	Private myDataTableBasicPyme As New DataTable
	Private myDataTableCentroFormacion As New DataTable
    Private iIdTipoEntidad As Integer

	''' <summary>
	''' The billing month is stored as a number but the year as text, so comparing or combining them
	''' needs a conversion.
	''' </summary>
	Private iMesFacturacion As Integer
	Private sAñoFacturacion As String

	Private sPeriodoFormacion As String
	Private iIdTipoPeriodoFormacion As Integer
	Private sAñoFormacion As String

	''' <summary>
	''' This flag starts False until code sets it.
	''' </summary>
	Private bLlamarAGenerarXMLFacturas As Boolean

	Private sContraseña As String

    ''' <summary>
    ''' InitializeComponent must run here, or the WithEvents fields stay Nothing and no controls
    ''' appear.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if releasing the components throws.
        Try
            ' The components are released only on an explicit dispose and only when a container
            ' exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
