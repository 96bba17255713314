Imports Recursos
Imports Recursos.Comun
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ContabilidadAsientosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents uxColumnIdTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCreadoPor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCreador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxfltTipoPropietarioCreador As Recursos.FiltroCombo
    Friend WithEvents uxToolStripButtonModificarTiposDeDiario As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxfltNumeroIntroduccionDesde As Recursos.FiltroNumeric
    Friend WithEvents uxnudNumeroIntroduccionHasta As Recursos.LabelNumeric
    Friend WithEvents uxToolStripInformes As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonImpresionInformes As System.Windows.Forms.ToolStripButton

#Region "Datos"
    Private iIdSociedad As Integer
    Private iIdEjercicio As Integer
    Private iNumeroAsientoDesde As Integer
    Private iNumeroAsientoHasta As Integer
    'Voy a añadir esta variable porque cuando se realiza un traspaso de saldos de rappel, no me interesa filtrar por la fecha 
    'Junto al código anterior, filtrará por la cadena de Ids de asientos
    Private bFiltrarSoloPorCadenaIdsAsientos As Boolean = False
    Private sCadenaIdsAsientos As String
    'Si se desea buscar desde un asiento a partir de un cuenta contable hasta otra
    Private sCodigoCuentaContableDesde As String
    Private sCodigoCuentaContableHasta As String
    Private bOcultarFiltros As Boolean = False
    Private bBuscarAlIniciar As Boolean

    ''' <summary>
    ''' Explicitly starts at 0, the same value an Integer field gets without an initializer.
    ''' </summary>
    Private iIdTipoPropietarioArchivos As Integer = 0
    Private iIdCampoEspecificoTipoPropietarioArchivosTipos As Integer

    ''' <summary>
    ''' Boolean fields start as False in Visual Basic anyway, so this initializer and the missing
    ''' one on the next field give the same starting value.
    ''' </summary>
    Private bOcultarFormularioModificacionAsientos As Boolean = False
    Private bMostrarFormularioModificacionAsientos As Boolean

#End Region

    ''' <summary>
    ''' InitializeComponent creates and assigns every WithEvents control. Until it runs, those
    ''' fields are Nothing and no Handles method is attached to them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base class release its own resources even if disposing the
        ' components container throws.
        Try
            ' When disposing is False the call comes from the finalizer, so the managed components
            ' are left alone. The Nothing check covers a container that was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
