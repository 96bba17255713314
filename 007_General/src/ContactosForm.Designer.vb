<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContactosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    Public Sub New()
        Me.EsFormularioIncrustado = False
        Me.IdLlamadaCentralita = 0
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents uxToolStripContainer As System.Windows.Forms.ToolStripContainer
    Friend WithEvents uxStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents uxToolStripStatusLabelFiltro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripStatusLabelRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxGroupBoxFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents uxToolStripGeneral As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents uxToolStripButtonSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripDatos As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonFiltrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonVer As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxbtnBuscar As System.Windows.Forms.Button
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxfltFechaContacto As Recursos.FiltroDateDesdeHasta
    Friend WithEvents ufltTipoContacto As Recursos.FiltroCombo
    Friend WithEvents uxfltEstado As Recursos.FiltroCombo
    Friend WithEvents uxfltRellamada As Recursos.FiltroCombo
    Friend WithEvents uxfltClasificado As Recursos.FiltroCombo
    Friend WithEvents uxGroupBoxTotal As System.Windows.Forms.GroupBox
    Friend WithEvents uxGroupBoxAgrupados As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblRealizador As System.Windows.Forms.Label
    Friend WithEvents uxlblFecha As System.Windows.Forms.Label
    Friend WithEvents uxlblColorPersona As System.Windows.Forms.Label
    Friend WithEvents uxlblColorFecha As System.Windows.Forms.Label
    Friend WithEvents uxlblColorDetalle As System.Windows.Forms.Label
    Friend WithEvents uxchkPersona As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkFecha As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkDetalle As System.Windows.Forms.CheckBox
    Friend WithEvents uxlblPlanificados As System.Windows.Forms.Label
    Friend WithEvents uxlblRealizados As System.Windows.Forms.Label
    Friend WithEvents uxlblTotal As System.Windows.Forms.Label
    Friend WithEvents uxtxtPlanificados As Recursos.TextBoxI
    Friend WithEvents uxtxtRealizados As Recursos.TextBoxI
    Friend WithEvents uxtxtTotal As Recursos.TextBoxI
    Friend WithEvents uxlblObservaciones As System.Windows.Forms.Label
    Friend WithEvents uxtxtObservaciones As Recursos.TextBoxI
    Friend WithEvents uxToolStripOtros As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonContactosClasificacion As System.Windows.Forms.ToolStripButton
    Private sFormulario_Realizador As String
    Private sFormulario_Asociado As String
    Private sFormulario_Subasociado As String
    Private _IdTipoPropietario_Asociado As Integer
    Private _IdTipoPropietario_Realizador As Integer
    Private _IdPropietario_Asociado As Integer
    Private _IdPropietario_Realizador As Integer
    Private _IdPropietario_Subasociado As Integer
    Private _IdTipoPropietario_PersonaContacto As Integer
    Private _IdPropietario_PersonaContacto As Integer
    Private _IdTipoPropietarioArchivo As Integer
    Private _IdCampoEspecificoTipoPropietarioArchivosTipos As Integer
    Private _IdCampoEspecificoTipoPropietario_Contactos As Integer
    Private _IdCampoEspecificoTipoPropietario_TipoContacto As Integer
    Private _EsFormularioIncrustado As Boolean
    Private _ConAgrupados As Boolean
    Private _Pendientes As Boolean
    Private _IdLlamadaCentralita As Integer

    Public Event InicioBusqueda As InicioBusquedaEventHandler
    Public Event FinBusqueda As FinBusquedaEventHandler

    Friend WithEvents uxfltTipoPropietario_Realizador As Recursos.FiltroCombo
    Friend WithEvents uxfltPropietario_Realizador As Recursos.FiltroBuscar
    Friend WithEvents uxfltTipoPropietario_Asociado As Recursos.FiltroCombo
    Friend WithEvents uxfltPropietario_Asociado As Recursos.FiltroBuscar
    Friend WithEvents uxToolStripButtonAsignarPropietario As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonContactosTipos As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxlblDetalle As System.Windows.Forms.Label
    Friend WithEvents uxfltPropietario_Subasociado As Recursos.FiltroBuscar
    Friend WithEvents uxColumnIdContacto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoPropietarioRealizador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoPropietarioAsociado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPropietarioRealizador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPropietarioAsociado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNivel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombrePropietarioRealizador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHora As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumero As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPlanificadoRealizado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPlanificadoRealizadoTexto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombrePropietarioAsociado As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents uxColumnPersonaContacto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnClasificadoComo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRellamada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnObservaciones As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcionContacto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxpnlDetalles As System.Windows.Forms.Panel
End Class
