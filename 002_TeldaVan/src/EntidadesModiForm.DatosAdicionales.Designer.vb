#Region "Imports"

Imports System.Windows.Forms
Imports System.Drawing

#End Region

Partial Class EntidadesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

#Region "Designer"

#Region "UI"

    Friend WithEvents uxColumnFaxValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFaxDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFaxPrioridad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFaxIdTipoDatoContacto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFaxIdPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFaxIdTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEmailIdDatoContacto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEmailValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEmailDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEmailPrioridad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEmailIdTipoDatoContacto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEmailIdPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEmailIdTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxlblClienteBasicPyme As System.Windows.Forms.Label
    Friend WithEvents uxcmbClienteBasicPyme As System.Windows.Forms.ComboBox
    Friend WithEvents uxlblProveedorBasicPyme As System.Windows.Forms.Label
    Friend WithEvents uxcmbProveedorBasicPyme As System.Windows.Forms.ComboBox
    Friend WithEvents uxlblFechaEnvioUsuario As System.Windows.Forms.Label
    Friend WithEvents uxpckFechaEnvioUsuario As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxlblIdEntidadEmpresaColaboradoraPrograma As System.Windows.Forms.Label
    Friend WithEvents uxcmbIdEntidadEmpresaColaboradoraPrograma As System.Windows.Forms.ComboBox
    Friend WithEvents uxGroupBoxAmbitoTerritorial As System.Windows.Forms.GroupBox
    Friend WithEvents uxlstProvinciasAsignadas As System.Windows.Forms.ListBox
    Friend WithEvents uxlstProvinciasDisponibles As System.Windows.Forms.ListBox
    Friend WithEvents uxbtnDesasignar As System.Windows.Forms.Button
    Friend WithEvents uxbtnAsignar As System.Windows.Forms.Button
    Friend WithEvents uxchkComunicarAcuerdoMarcoRecibido As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkEnvioAcuerdoMarcoFirmado As System.Windows.Forms.CheckBox
    Friend WithEvents uxlblCargoRepresentante As System.Windows.Forms.Label
    Friend WithEvents uxtxtCargoRepresentante As System.Windows.Forms.TextBox
    Friend WithEvents uxlblDocumentoIdentificacionRepresentante As System.Windows.Forms.Label
    Friend WithEvents uxtxtDocumentoIdentificacionRepresentante As System.Windows.Forms.TextBox
    Friend WithEvents uxtxtCccNumeroCuenta As System.Windows.Forms.TextBox
    Friend WithEvents uxlblCccNumeroCuenta As System.Windows.Forms.Label
    Friend WithEvents uxtxtCccDigitosControl As System.Windows.Forms.TextBox
    Friend WithEvents uxlblCccDigitosControl As System.Windows.Forms.Label
    Friend WithEvents uxtxtCccOficina As System.Windows.Forms.TextBox
    Friend WithEvents uxlblCccOficina As System.Windows.Forms.Label
    Friend WithEvents uxtxtCccEntidad As System.Windows.Forms.TextBox
    Friend WithEvents uxlblCccEntidad As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents uxcmbExportable As Recursos.LabelCombo
    Friend WithEvents uxPanelIban As Recursos.PanelIban
    Friend WithEvents uxfndCliente As Recursos.LabelBuscar
    Friend WithEvents uxcmbPrescriptor As Recursos.LabelCombo
    Friend WithEvents uxcmbConsultor As Recursos.LabelCombo
    Friend WithEvents uxlblConsultorCliente As System.Windows.Forms.Label
    Friend WithEvents uxchkConsultorCliente As System.Windows.Forms.CheckBox
    Friend WithEvents uxcmbConsultorClienteTelrivel As Recursos.LabelCombo
    Friend WithEvents uxcmbPagadorAsesoria As Recursos.LabelCombo

#End Region

    Private WithEvents myThreadCP As Recursos.Comun.Threads.ThreadConsulta

#Region "Propiedades"

    Private _Tipo As RecursosCF.ComunCF.Datos.TipoEntidad
    Public Property Tipo() As RecursosCF.ComunCF.Datos.TipoEntidad
        Get
            Return _Tipo
        End Get
        Set(ByVal value As RecursosCF.ComunCF.Datos.TipoEntidad)
            _Tipo = value
        End Set
    End Property

    Private _TipoDefinicion As RecursosCF.ComunCF.Datos.TipoDefinicion
    Public Property TipoDefinicion() As RecursosCF.ComunCF.Datos.TipoDefinicion
        Get
            Return _TipoDefinicion
        End Get
        Set(ByVal value As RecursosCF.ComunCF.Datos.TipoDefinicion)
            _TipoDefinicion = value
        End Set
    End Property

    Private _IdConsultorModi As Integer
    Private Property IdConsultorModi As Integer
        Get
            Return _IdConsultorModi
        End Get
        Set(value As Integer)
            _IdConsultorModi = value
        End Set
    End Property

#End Region

#End Region

End Class
