<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArchivosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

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

    Friend WithEvents uxStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents uxToolStripStatusLabelFiltro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripStatusLabelRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents uxfltNombre As Recursos.FiltroText
    Friend WithEvents uxfltPropietario As Recursos.FiltroBuscar
    Friend WithEvents uxgbxFiltros As System.Windows.Forms.GroupBox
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
    Friend WithEvents uxToolStripContainer As System.Windows.Forms.ToolStripContainer
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxfltTipoPropietario As Recursos.FiltroCombo
    Friend WithEvents uxfltTipoArchivo As Recursos.FiltroCombo
    Friend WithEvents uxToolStripOtros As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonAsignarPropietario As System.Windows.Forms.ToolStripButton
    Friend WithEvents i As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxSaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents uxToolStripButtonAsignarArchivos As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonDeasignarArchivos As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxfltDocumento As Recursos.FiltroText
    Friend WithEvents ufltExtension As Recursos.FiltroText
    Friend WithEvents uxchkMostrarUltimaVersion As System.Windows.Forms.CheckBox
    Friend WithEvents uxSplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents uxTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents uxfltNombrePropietarios As Recursos.FiltroText
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxToolStripButtonDuplicar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonCopiarPropietario As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonEnviarCorreo As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxtxtCodigo As Recursos.FiltroText
    Friend WithEvents uxToolStripButtonFirmarArchivo As System.Windows.Forms.ToolStripButton

    Friend WithEvents uxColumnCheckBox As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents uxColumnIdArchivoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdArchivoPadre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCarpeta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnArchivoTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVersionTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVersionPrincipal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVersionSecundaria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIcono As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnAbrir As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnDescargar As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnImprimir As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnEnviarCorreo As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnFechaCreacionArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaModificacionArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaCreacionRegistro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumFechaModificacionRegistro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRutaDestino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRutaDestinoOculta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnModoGuardado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnModoTrabajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTamano As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDireccionWeb As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDireccionFtp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnServidorFtp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnUsuarioFtp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnContrasenaFtp As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
