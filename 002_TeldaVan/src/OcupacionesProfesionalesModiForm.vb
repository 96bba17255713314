' Declares the controls and private state of a Windows Forms edit form for professional
' occupations that derives from GalvaraFormModi. The constructor builds the designer controls, and
' Dispose releases them. Grid columns, combos, numeric hour fields and finders are exposed as
' WithEvents fields. Private fields hold document file names and extensions, the two status
' captions for a linked document, day and hour counts, and one DataTable per related data set.
Imports System.Data
Imports System.Data.SqlClient
Imports Recursos.ClaseUtilidades
Imports Recursos.Comun.GestionError
Imports Recursos.Comun.DatosServidor
Imports Recursos
Imports Recursos.Comun.ClasesBasicasDatos
Imports Recursos.Constantes
Imports Recursos.FuncionesProp

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class OcupacionesProfesionalesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    ''' <summary>
    ''' InitializeComponent must run first, because it creates every WithEvents control declared
    ''' below; before it runs, those fields are Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if releasing the components throws.
        Try
            ' Managed components are released only on an explicit Dispose (disposing True), not on
            ' the finalizer path. The container is Nothing when the designer created no components
            ' needing it, hence the null check.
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
    ''' WithEvents lets methods attach to these controls' events through Handles clauses. Friend
    ''' keeps them reachable from the rest of the assembly.
    ''' </summary>
    Friend WithEvents uxcmbTipoMaterial As System.Windows.Forms.ComboBox
    Friend WithEvents uxTabPageDocentes As System.Windows.Forms.TabPage
    Friend WithEvents uxbtnEliminarDocente As System.Windows.Forms.Button
    Friend WithEvents uxbtnAnadirDocente As System.Windows.Forms.Button
    Friend WithEvents uxlblDocente As System.Windows.Forms.Label
    Friend WithEvents uxcmbDocente As System.Windows.Forms.ComboBox
    Friend WithEvents uxgrdDocentes As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' These four columns make up the teachers grid: two identifier columns, a staff identifier and
    ''' the displayed teacher name.
    ''' </summary>
    Friend WithEvents uxColumnIdOcupacionProfesionalDocente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdOcupacionProfesional As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPersonal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDocente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxtxtCodigo1 As Recursos.TextBoxI
    Friend WithEvents uxtxtCodigo2 As Recursos.TextBoxI
    Friend WithEvents uxtxtCodigo3 As Recursos.TextBoxI
    Friend WithEvents uxcmbMostrarEnServicioWeb As Recursos.LabelCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents uxtxtRealDecreto As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents uxtxtCodigoEspecialidadFormativa As System.Windows.Forms.TextBox
    Friend WithEvents uxcmbMostrarEnPaginaWeb As Recursos.LabelCombo
    Friend WithEvents uxlblHoras5 As System.Windows.Forms.Label
    Friend WithEvents uxlblHoras4 As System.Windows.Forms.Label
    Friend WithEvents uxlblHoras3 As System.Windows.Forms.Label
    Friend WithEvents uxnudHorasTeleformacion As Recursos.LabelNumeric
    Friend WithEvents uxnudHorasDistancia As Recursos.LabelNumeric
    Friend WithEvents uxnudHorasPresenciales As Recursos.LabelNumeric
    Friend WithEvents uxcmbModalidad As Recursos.LabelCombo
    Friend WithEvents uxfndEntidadImpartidora As Recursos.LabelBuscar
    Friend WithEvents uxfndCertificadoProfesionalidad As Recursos.LabelBuscar
    ''' <summary>
    ''' These columns make up the materials-per-semester grid, pairing hidden identifiers with
    ''' displayed names for material type, manual and shipping type.
    ''' </summary>
    Friend WithEvents uxColumnIdMaterialSemestre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdManual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnManual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoEnvio As System.Windows.Forms.DataGridViewTextBoxColumn

    Private myDataTable As DataTable

    'variables para la gestión de los documentos
    Private sNombreArchivoPF As String
    ''' <summary>
    ''' The file name and extension are stored in separate fields for each of the two document
    ''' kinds, suffixed PF and CP.
    ''' </summary>
    Private sNombreArchivoCP As String
    Private sExtensionArchivoPF As String
    Private sExtensionArchivoCP As String

    ''' <summary>
    ''' These two captions are the only texts the form defines for whether a document is linked.
    ''' </summary>
    Private Const sCadenaDocumentoAsig As String = "(Existe documento enlazado)"
    Private Const sCadenaNoDocumentoAsig As String = "(No existe documento enlazado)"

    ''' <summary>
    ''' These day counts start at 0 until assigned.
    ''' </summary>
    Private iDiasEntregaMaterial As Integer
    Private iDiasRetrasoAlta As Integer
    ''' <summary>
    ''' 182 is half of a 365-day year, truncated (365 / 2 = 182.5).
    ''' </summary>
    Private iDiasPorSemestre As Integer = 182
    Private iTotalHorasSemestre As Integer = 156 '156 Horas por semestre

    'DATATABLES 
    Private myDataTableCertificadoProfesionalidad As DataTable
    ''' <summary>
    ''' Every DataTable field stays Nothing until filled, so code reading one must check it first.
    ''' </summary>
    Private myDataTableProgramaFormativo As DataTable
    Private myDataTableModulos As DataTable
    Private myDataTableMaterialesSemestre As DataTable
    Private myDataTableMaterial As DataTable
    Private myDataTableDocentes As DataTable

End Class
