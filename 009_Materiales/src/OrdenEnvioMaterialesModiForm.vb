' Declares the controls and form-level state of an editing form for a materials shipping order,
' built on GalvaraFormModi20, with a Dispose override that frees the designer's component
' container before disposing the base form. The controls fall into a general block (address type,
' shipping date, notes), two parallel address blocks each with a name and phone, a shipment types
' grid with add and remove buttons, a materials grid, and a manuals grid with add, modify and
' remove buttons plus a quantity field. Four DataTables hold the order's data, and a Boolean flag
' starts out True.
Imports RecursosGalvara
Imports Recursos
Imports Base
Imports Comunes


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class OrdenEnvioMaterialesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally guarantees the base form is disposed even when disposing the container
        ' throws, so the form's own resources are released either way.
        Try
            ' Components are released only on an explicit Dispose, because when disposing is False
            ' the call comes from finalization and managed objects must not be touched; components
            ' stays Nothing if the designer created none.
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
    ''' WithEvents lets these controls' events be handled through Handles clauses, and assigning a
    ''' new instance to one of these fields moves its handlers to that instance.
    ''' </summary>
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbTipoDireccionEnvio As Recursos.LabelCombo
    Friend WithEvents uxpckFechaEnvio As Recursos.LabelDate
    Friend WithEvents uxtxtObservaciones As Recursos.LabelText
    Friend WithEvents uxgbxDireccionEnvio As System.Windows.Forms.GroupBox
    Friend WithEvents uxfndContratoFormacion As Recursos.LabelBuscar
    ''' <summary>
    ''' Country, province, country code, postal code, town code, town and address together form one
    ''' address block; the controls suffixed EnvioMaterial repeat the same set as a second address.
    ''' </summary>
    Friend WithEvents uxcmbPais As Recursos.LabelCombo
    Friend WithEvents uxcmbProvincia As Recursos.LabelCombo
    Friend WithEvents uxtxtCodigoPais As Recursos.LabelText
    Friend WithEvents uxtxtCodigoPostal As Recursos.LabelText
    Friend WithEvents uxtxtCodigoPoblacion As Recursos.LabelText
    Friend WithEvents uxtxtPoblacion As Recursos.LabelText
    Friend WithEvents uxtxtDireccion As Recursos.LabelText
    Friend WithEvents uxcmbTipoEnvio As Recursos.LabelCombo
    Friend WithEvents uxbtnAñadirTipoEnvio As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminarTipoEnvio As System.Windows.Forms.Button
    ''' <summary>
    ''' Besides the display column, this grid holds two Id-named columns, so each row keeps its
    ''' identifiers next to the visible shipment type text.
    ''' </summary>
    Friend WithEvents uxgrdTiposEnvio As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnIdContratoFormacionOrdenEnvioMaterialTipoEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxgbxDatosEnvio As System.Windows.Forms.GroupBox
    Friend WithEvents uxgrdMateriales As System.Windows.Forms.DataGridView
    Friend WithEvents uxpckFechaExpedicion As Recursos.LabelDate
    Friend WithEvents uxcmbPaisEnvioMaterial As Recursos.LabelCombo
    Friend WithEvents uxcmbProvinciaEnvioMaterial As Recursos.LabelCombo
    Friend WithEvents uxtxtCodigoPaisEnvioMaterial As Recursos.LabelText
    Friend WithEvents uxtxtCodigoPostalEnvioMaterial As Recursos.LabelText
    Friend WithEvents uxtxtCodigoPoblacionEnvioMaterial As Recursos.LabelText
    Friend WithEvents uxtxtPoblacionEnvioMaterial As Recursos.LabelText
    Friend WithEvents uxtxtDireccionEnvioMaterial As Recursos.LabelText
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxtxtNombreEnvioMaterial As Recursos.LabelText
    Friend WithEvents uxtxtNombreEnvio As Recursos.LabelText
    Friend WithEvents uxgbxMateriales As System.Windows.Forms.GroupBox
    Friend WithEvents uxbtnAñadirAutomaticamente As System.Windows.Forms.Button
    Friend WithEvents uxnudCantidad As Recursos.LabelNumeric
    Friend WithEvents uxfndManual As Recursos.LabelBuscar
    Friend WithEvents uxbtnEliminarManual As System.Windows.Forms.Button
    Friend WithEvents uxbtnAñadirManual As System.Windows.Forms.Button
    Friend WithEvents uxbtnModificarManual As System.Windows.Forms.Button
    ''' <summary>
    ''' The manuals grid carries three Id-named columns beside the manual name.
    ''' </summary>
    Friend WithEvents uxgrdManuales As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnIdContratoFormacionOrdenEnvioMaterialesLinea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdContratoFormacionOrdenEnvioMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdManual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnManual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxtxtTelefono As Recursos.LabelText
    Friend WithEvents uxtxtTelefonoEnvioMaterial As Recursos.LabelText

#Region " Declaraciones "

    ' DataTables para los datos que conforman la Orden de Envio de Materiales (MultipleDataTable)
    Private myDataTableTiposEnvio As DataTable
    Private myDataTableContrato As DataTable
    Private myDataTableOrdenEnvioManuales As DataTable
    Private myDataTableMateriales As DataTable

    ' Comprueba si se están cargando los datos en el formulario, para no entrar en el 
    ' cambio de pais, cambio de provincia y cambio de poblacion
    Private bCargandoFormulario As Boolean = True

#End Region

End Class
