' Partial designer half of an accounting-entry editing form that derives from the shared Recursos
' modification form. The constructor builds the controls through InitializeComponent, and Dispose
' releases the designer's component container before handing off to the base class. The fields
' declare the entry header controls, the line editing controls, the lines grid with its columns,
' the imbalance totals box and a context menu. They also hold form-level flags, the selected
' company and fiscal year, and a DataTable for the entry lines.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ContabilidadAsientosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' InitializeComponent creates and assigns every WithEvents control field, so none of them may
    ''' be read before this call returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form still disposes itself even if releasing the
        ' component container throws.
        Try
            ' When disposing is False the call comes from finalization and managed components must
            ' not be touched; components is Nothing when no designer component needed a container.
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
    ''' Two separate ErrorProvider instances keep separate sets of error icons, so marks set on one
    ''' can be cleared without touching those on the other.
    ''' </summary>
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbxAsiento As System.Windows.Forms.GroupBox
    Friend WithEvents uxgbxLineas As System.Windows.Forms.GroupBox
    Friend WithEvents uxbtnSubir As System.Windows.Forms.Button
    Friend WithEvents uxbtnBajar As System.Windows.Forms.Button
    Friend WithEvents uxbtnAmpliarDescripcion As System.Windows.Forms.Button
    Friend WithEvents uxbtnRestablecerDatosLinea As System.Windows.Forms.Button
    Friend WithEvents uxtxtDescripcion As Recursos.LabelText
    Friend WithEvents uxnudHaber As Recursos.LabelNumeric
    Friend WithEvents uxnudDebe As Recursos.LabelNumeric
    Friend WithEvents uxpckFecha As Recursos.LabelDate
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxnudNumeroAsiento As Recursos.LabelNumeric
    Friend WithEvents uxcmbEjercicio As Recursos.LabelCombo
    Friend WithEvents uxcmbSociedad As General.LabelComboSociedad
    Friend WithEvents uxfndContrapartida As Recursos.LabelBuscar
    Friend WithEvents uxfndCuentaContable As Recursos.LabelBuscar
    Friend WithEvents uxbtnEliminar As System.Windows.Forms.Button
    Friend WithEvents uxbtnAñadir As System.Windows.Forms.Button
    Friend WithEvents uxbtnModificar As System.Windows.Forms.Button
    Friend WithEvents uxErrorProviderDescuadre As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxgbxDescuadre As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblEuro As System.Windows.Forms.Label
    Friend WithEvents uxtxtDescuadre As Recursos.LabelText
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents uxtxtHaber As Recursos.LabelText
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents uxtxtDebe As Recursos.LabelText
    Friend WithEvents uxgbxInformacionAsiento As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblInformacionAsiento As System.Windows.Forms.Label
    Friend WithEvents uxfndDescripcionLinea As Recursos.LabelBuscar
    Friend WithEvents uxnudNumeroIntroduccion As Recursos.LabelNumeric
    Friend WithEvents uxchkRecibirLineasDesde As System.Windows.Forms.CheckBox
    Friend WithEvents uxContextMenuStripRecibirLineasDesde As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents uxToolStripMenuItemPlantillas As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Each DataGridViewTextBoxColumn field belongs to uxgrd; a column's own settings decide
    ''' whether it is shown and which data it binds to.
    ''' </summary>
    Friend WithEvents uxColumnIdAsientoLinea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdCuentaContable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdCuentaContableContrapartida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroOrden As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigoCuentaCotable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDebe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHaber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigoCuentaCotableContrapartida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxcmbTipoDiario As Recursos.LabelCombo
    Friend WithEvents uxcmbProvisional As Recursos.LabelCombo

#Region "Variables"
    ''' <summary>
    ''' bCargando starts as True, so anything that tests it treats the form as still loading until
    ''' code sets it to False.
    ''' </summary>
    Dim bCargando As Boolean = True
    Dim bGuardando As Boolean = False
    Dim bLineaModificada As Boolean = False
    ''' <summary>
    ''' The Integer fields default to 0 until assigned.
    ''' </summary>
    Dim iFilaSeleccionada As Integer
    Dim bCambiandoDeFila As Boolean = False

    Dim iIdSociedad As Integer
    Dim iIdEjercicio As Integer
    ''' <summary>
    ''' The String fields start as Nothing, not as an empty string.
    ''' </summary>
    Dim sDescripcion As String
    Dim sFecha As String

    ''' <summary>
    ''' The lines table starts as Nothing, so it must be assigned before any code reads its rows or
    ''' binds it to the grid.
    ''' </summary>
    Dim myDataTableLineasAsiento As DataTable


    Dim iIdTipoPropietario As Integer
    Dim iIdPropietario As Integer

#End Region

End Class
