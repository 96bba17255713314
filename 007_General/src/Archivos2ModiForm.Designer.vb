<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Archivos2ModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxOpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents uxTabPageArchivo As System.Windows.Forms.TabPage
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxgbxVisualizador As System.Windows.Forms.GroupBox
    Friend WithEvents uxTabPageOtros As System.Windows.Forms.TabPage
    Friend WithEvents uxTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents uxlblPunto As System.Windows.Forms.Label
    Friend WithEvents uxgbxEncriptacion As System.Windows.Forms.GroupBox
    Friend WithEvents uxbtnVolverACargar As System.Windows.Forms.Button
    Friend WithEvents uxFolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents uxtxtDireccionWeb As Recursos.LabelText
    Friend WithEvents uxTabPageOcr As System.Windows.Forms.TabPage
    Friend WithEvents uxbtnObtenerOcr As System.Windows.Forms.Button
    Friend WithEvents uxbtnRestablecerDatos As System.Windows.Forms.Button
    Friend WithEvents uxbtnAmpliarDescripcion As System.Windows.Forms.Button
    Friend WithEvents uxtxtOcr As Recursos.LabelText

    Private sXmlPeticion As String
    Private bHerramientasServidor As Boolean
    Private tModoGuardado As Recursos.ModuloArchivos.TipoModoGuardado
    Private sRutaDestino As String
    Private sDireccionWeb As String
    Private sServidorFtp As String
    Private sUsuarioFtp As String
    Private sContrasenaFtp As String
    Private sArchivoOrigen As String
    Private sNombreDocumentoDefinitivo As String
    Private myDataTableArchivoPadre As DataTable
    Private myTabPageDatosEspecificos As TabPage
    Private myCamposTipoArchivo As CamposTipoArchivo
    Private sContraseña As String
    Private myArchivoSubir As Recursos.ModuloArchivos.Archivo
    Private myDataTableOcr As DataTable
    Private myDataTableEscaner As DataTable
End Class
