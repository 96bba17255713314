' Holds the designer-managed half of a modification form that inherits its base behaviour from
' GalvaraFormModi20. It declares the form's controls: monthly and annual recurrence options,
' text-expansion buttons for address lists and descriptions, lookups for notice type and service
' provider, and a parameters grid. It also declares two Boolean flags and three reflection-related
' fields. Dispose releases the designer's component container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AvisosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

#Region "Esta sección contiene los miembros de datos y el CONSTRUCTOR de la clase"

  Private bDesdeCodigo As Boolean
  ''' <summary>
  ''' Field initializers run after the base constructor and before the body of New, so this is
  ''' already True while InitializeComponent builds the controls.
  ''' </summary>
  Private bCargando As Boolean = True

  ''' <summary>
  ''' The designer requires InitializeComponent to run here, because it creates every WithEvents
  ''' control declared below.
  ''' </summary>
  Public Sub New()
    ' Llamada necesaria para el diseñador.
    InitializeComponent()
  End Sub

#End Region

#Region "Mensajes en la barra de estado ================================================="


#End Region

#Region "Otros miembros de datos ========================================================="

  ''' <summary>
  ''' These fields are typed loosely, as Assembly, Object and Type, and get no value in this part of
  ''' the class.
  ''' </summary>
  Private myGeneralAssembly As Reflection.Assembly
  Private myTiposForm As Object
  Private myType As Type

#End Region

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the components
        ' container throws.
        Try
            ' Managed components are released only on an explicit Dispose call, where disposing is
            ' True. The components field stays Nothing when the designer added no container-owned
            ' components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class bind to these controls. Assigning a
    ''' new instance to a field moves those handlers to the new control automatically.
    ''' </summary>
    Friend WithEvents uxnudFrecuenciaMensualIntervaloRepeticion3 As Recursos.LabelNumeric
    Friend WithEvents uxoptFrecuenciaMensualElXDiaLaborableDeCadaXMeses As System.Windows.Forms.RadioButton
    Friend WithEvents uxgbxFrecuenciaAnual As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbFrecuenciaAnualIdTipoSemanaDelMes As Recursos.LabelCombo
    Friend WithEvents uxoptFrecuenciaAnualElXDiaLaborableDelMesX As System.Windows.Forms.RadioButton
    Friend WithEvents uxcmbFrecuenciaAnualIdTipoDiaDeLaSemana As Recursos.LabelCombo
    Friend WithEvents uxcmbFrecuenciaAnualIdTipoSemanaDelMes1 As Recursos.LabelCombo
    Friend WithEvents uxnudFrecuenciaAnualDiaDelMes As Recursos.LabelNumeric
    Friend WithEvents uxoptFrecuenciaAnualElXDiaSemanaDelMesX As System.Windows.Forms.RadioButton
    Friend WithEvents uxoptFrecuenciaAnualElDiaXDelMesX As System.Windows.Forms.RadioButton
    Friend WithEvents uxcmbFrecuenciaAnualIdTipoMes1 As Recursos.LabelCombo
    Friend WithEvents uxcmbFrecuenciaAnualIdTipoMes2 As Recursos.LabelCombo
    Friend WithEvents uxcmbFrecuenciaAnualIdTipoMes3 As Recursos.LabelCombo
    Friend WithEvents uxbtnAmpliarDescripcion As Recursos.BotonAmpliarTexto
    Friend WithEvents uxbtnAmpliarTexto As Recursos.BotonAmpliarTexto
    Friend WithEvents uxbtnAmpliarListaCCO As Recursos.BotonAmpliarTexto
    Friend WithEvents uxbtnAmpliarListaCC As Recursos.BotonAmpliarTexto
    Friend WithEvents uxbtnAmpliarObservacionesListaDestinatarios As Recursos.BotonAmpliarTexto
    Friend WithEvents uxbtnAmpliarListaDestinatarios As Recursos.BotonAmpliarTexto
    Friend WithEvents uxbtnAmpliarDescripcionEvento As Recursos.BotonAmpliarTexto
    ''' <summary>
    ''' An ErrorProvider shows an icon with a message next to any control it is given an error text
    ''' for.
    ''' </summary>
    Friend WithEvents uxErrorProviderSugerencias As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxfndIdTipoAviso As Recursos.LabelBuscar
    Friend WithEvents uxfndIdProveedorServicio As Recursos.LabelBuscar
    Friend WithEvents uxcmbRequiereParametros As Recursos.LabelCombo
    Friend WithEvents uxbtnVerPlantillaProcedimientoSQL As Recursos.BotonAmpliarTexto
    Friend WithEvents uxcmbEnviarAlFinal As Recursos.LabelCombo
    Friend WithEvents uxcmbIdTipoPropietarioEsSQL As Recursos.LabelCombo
    Friend WithEvents uxfndIdTipoAvisoPorEvento As Recursos.LabelBuscar
    Friend WithEvents uxcmbIdTipoPropietario As Recursos.LabelCombo
    Friend WithEvents uxcmbEsDestinatario As Recursos.LabelCombo
    Friend WithEvents uxpckEnviarAPartirDeHora As Recursos.LabelDate
    Friend WithEvents uxlblNumeroCaracteres As System.Windows.Forms.Label
    Friend WithEvents uxgrdParametros As Recursos.MultiDataGridView
    Friend WithEvents uxColumnIdParametro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreParametro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreCampo As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
