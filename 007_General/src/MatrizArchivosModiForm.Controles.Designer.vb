Partial Class MatrizArchivosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Protected Friend WithEvents uxcmbTipoArchivo As Recursos.LabelCombo
    Friend WithEvents uxtxtDescripcion As Recursos.LabelText
    Friend WithEvents uxfndPropietario As Recursos.LabelBuscar
    Public WithEvents uxcmbTipoPropietario As Recursos.LabelCombo
    Friend WithEvents uxgrdTiposArchivos As System.Windows.Forms.DataGridView
    Friend WithEvents uxbtnEliminarTipoArchivo As System.Windows.Forms.Button
    Friend WithEvents uxbtnAnadirTipoArchivo As System.Windows.Forms.Button
    Public WithEvents uxcmbTipoPropietarioIntegrantes As Recursos.LabelCombo
    Friend WithEvents uxchkActivarAviso As System.Windows.Forms.CheckBox
    Friend WithEvents uxgbxTiposArchivo As System.Windows.Forms.GroupBox
    Friend WithEvents uxgbxTiposIntegrantes As System.Windows.Forms.GroupBox
    Friend WithEvents uxgrdTiposArchivoPorTipo As System.Windows.Forms.DataGridView
    Friend WithEvents uxtxtNombreTipo As Recursos.LabelText
    Friend WithEvents uxgrdTipos As System.Windows.Forms.DataGridView
    Friend WithEvents uxbtnAñadirTipo As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminarTipo As System.Windows.Forms.Button
    Friend WithEvents uxbtnAsociarTipoArchivo As System.Windows.Forms.Button
    Friend WithEvents uxbtnDesasociarTipoArchivo As System.Windows.Forms.Button
    Friend WithEvents uxColumnNoRequeridosIdMatrizArchivoTipoIntegrante_TiposArchivosNoRequeridos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNoRequeridosIdMatrizArchivoTipoIntegrante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNoRequeridosIdMatrizArchivoTipoArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNoRequeridosTipoArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents uxColumnTiposIdMatrizArchivoTipoIntegrante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTiposNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTiposIdMatrizArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxgbxTiposArchivoEnMatriz As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtTipoArchivoEnMatriz As Recursos.LabelText
    Friend WithEvents uxbtnAñadirTipoArchivoEnMatriz As System.Windows.Forms.Button
    Friend WithEvents uxbtnBorrarTipoArchivoEnMatriz As System.Windows.Forms.Button
    Friend WithEvents uxgrdTiposArchivoEnMatriz As System.Windows.Forms.DataGridView
    Friend WithEvents uxgbxMatricesRelacionadas As System.Windows.Forms.GroupBox
    Friend WithEvents uxbtnAñadirMatrizRelacionada As System.Windows.Forms.Button
    Friend WithEvents uxbtnBorrarMatrizRelacionada As System.Windows.Forms.Button
    Friend WithEvents uxgrdMatricesRelacionadas As System.Windows.Forms.DataGridView
    Friend WithEvents uxcmbMatrizRelacionada As Recursos.LabelCombo
    Friend WithEvents uxColumnTipoArchivoEnMatriz_IdTipoArchivoEnMatriz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoArchivoEnMatriz_Nombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoArchivoEnMatriz_IdMatrizArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRelacionadas_IdMatrizArchivoRelacionadas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRelacionadas_MatrizArchivoDestino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRelacionadas_IdMatrizArchivoDestino As System.Windows.Forms.DataGridViewTextBoxColumn
    Protected Friend WithEvents uxcmbPublicar As Recursos.LabelCombo
    Protected Friend WithEvents uxcmbTipoArchivoEnMatriz As Recursos.LabelCombo
    Friend WithEvents uxtxtObservacionesWeb As Recursos.LabelText
    Friend WithEvents uxbtnModificarTipoArchivo As System.Windows.Forms.Button
    Friend WithEvents uxColumnIdMatrizArchivoTipoArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcionArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPublicar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPublicarTexto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnObservacionesWeb As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoArchivoEnMatriz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoArchivoEnMatriz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxchkActivarAvisoCrearUsuarioWebIntegrante As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkActivo As System.Windows.Forms.CheckBox

    Private _IdTipoPropietario As Integer
    Public Property IdTipoPropietario() As Integer
        Get
            Return _IdTipoPropietario
        End Get
        Set(ByVal Value As Integer)
            _IdTipoPropietario = Value
        End Set
    End Property

    Private _IdPropietario As Integer
    Public Property IdPropietario() As Integer
        Get
            Return _IdPropietario
        End Get
        Set(ByVal Value As Integer)
            _IdPropietario = Value
        End Set
    End Property

    Private _NombrePropietario As String
    Public Property NombrePropietario() As String
        Get
            Return _NombrePropietario
        End Get
        Set(ByVal Value As String)
            _NombrePropietario = Value
        End Set
    End Property
End Class
