' Declares the designer-generated half of a client search form built on a shared base search form.
' It holds the text and image columns of the results grid, private filter and identifier fields, a
' constructor and a Dispose override. The constructor sets an inherited flag before the designer
' code builds the controls. Dispose releases the designer's component container, then hands off to
' the base class.
Imports System.Data.SqlClient
Imports Recursos
Imports Recursos.BDT
Imports Recursos.Facturacion.Diccionarios
Imports Recursos.PluginsUtilidades
Imports Recursos.SqlHelper

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientesTelrivelForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The columns are declared WithEvents so that handlers in the rest of the partial class can
    ''' attach to them with Handles clauses. The contracts column is an image column and every other
    ''' column holds text.
    ''' </summary>
    Friend WithEvents uxColumnTipoCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnConsultor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdColaborador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnColaborador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnContratos As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnSector As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSectorConcreto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNegociaConvenio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNegociaConvenioSiNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnZona As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCNAE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoClasificacionCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRevisadoComercialSiNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroContactos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroAgenda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroProyectos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroProductos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroEmpleados As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRevisado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdCRM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoTamaño As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoFormaJuridica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoTitularidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnClienteFormacionEmpresarial As System.Windows.Forms.DataGridViewTextBoxColumn

    Private idPersonal As Integer

    ''' <summary>
    ''' These filter fields start as Nothing and False and keep those values until code assigns
    ''' them.
    ''' </summary>
    Private FiltroCaracteristicas_CadenaIds As String
    Private FiltroCaracteristicas_TipoOR As Boolean
    Private sFiltroIdsCentrales As String

    Private _ActivarFiltroConAsociados As Boolean
    Dim _IdCliente As Integer
    Dim _IdClienteLlamada As Integer
    Dim _IdLlamadaCentralita As Integer

    Public Sub New()
        ' BuscarCentral is set before InitializeComponent, so it is already False while the
        ' designer code creates and configures the controls.
        BuscarCentral = False
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the container throws.
        Try
            ' The container is disposed only when disposing is True, and it is skipped if the
            ' designer never created one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
