' Designer-side half of a search form built on GalvaraFormBusqueda20, declaring the controls its
' layout uses. These are a file grid's columns, split containers holding query trees and a
' drag-and-drop explanation panel. The grid columns cover identity, folder and type, name,
' versions, per-row action icons, audit users and dates, storage destination, FTP and web access,
' and validity. Dispose releases the designer component container before handing off to the base
' form, and two private fields hold state for the other half of the partial class.
Imports System.Windows.Forms
Imports Recursos
Imports Recursos.ModuloArchivos
Imports Recursos.UtilidadesVarias
Imports Recursos.Constantes
Imports Recursos.Correo_Electronico
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports Recursos.Extensiones

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Archivos2Form
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if releasing the components throws, so the
        ' base form's own cleanup is never skipped.
        Try
            ' Managed components are released only on an explicit Dispose (disposing True); on the
            ' finalizer path they may already be gone. components stays Nothing when no non-visual
            ' component was added.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The same disposing flag is forwarded so the base class disposes its child controls
            ' and window handle consistently.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This group, suffixed 2, repeats the storage mode, destination path, FTP server, FTP user,
    ''' FTP password and web address fields declared again near the end without the suffix.
    ''' </summary>
    Friend WithEvents uxColumnModoGuardado2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRutaDestinoTexto2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnServidorFtp2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnUsuarioFtp2 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The spelling with ñ differs from uxColumnContrasenaFtp below; both names exist, so making
    ''' one match the other would give a duplicate member.
    ''' </summary>
    Friend WithEvents uxColumnContraseñaFtp2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDireccionWeb2 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Because every control is declared WithEvents, handlers elsewhere in the partial class can
    ''' attach with Handles clauses instead of AddHandler.
    ''' </summary>
    Friend WithEvents uxSplitContainerArboles As System.Windows.Forms.SplitContainer
    Friend WithEvents uxSplitContainerArbol_Down As System.Windows.Forms.SplitContainer
    Friend WithEvents uxcmbConsulta_Down As Recursos.LabelCombo
    ''' <summary>
    ''' Two tree types sit in the lower pane, one ArbolConsultas_v2 and one ArbolConsultas, next to
    ''' the query combo declared just above.
    ''' </summary>
    Friend WithEvents uxArbol_v2_Down As ArbolConsultas_v2
    Friend WithEvents uxArbol_V1_Down As ArbolConsultas
    Friend WithEvents uxlblExplicacionDragDrop As System.Windows.Forms.Label
    Friend WithEvents uxPanelExplicacionDragDrop As System.Windows.Forms.Panel
    Friend WithEvents uxColumnCheckBox As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents uxColumnIdArchivoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigoNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdArchivoPadre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCarpeta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnArchivoTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnMostrarOcultar As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Image columns show a picture in each cell instead of text; the row actions to open,
    ''' download, print and e-mail below are also image columns.
    ''' </summary>
    Friend WithEvents uxColumnDibujoCarpeta As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVerVersiones As System.Windows.Forms.DataGridViewImageColumn
    ''' <summary>
    ''' Version total, principal and secundaria are kept as separate text columns.
    ''' </summary>
    Friend WithEvents uxColumnVersionTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVersionPrincipal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVersionSecundaria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIcono As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnAbrir As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnDescargar As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnImprimir As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnEnviarCorreo As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnUsuarioMod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoUsuarioMod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaCreacionArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaModificacionArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaCreacionRegistro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaModificacionRegistro As System.Windows.Forms.DataGridViewTextBoxColumn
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
    Friend WithEvents uxColumnTipoUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnConFechaValidez As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaValidez As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "propiedades"

    ''' <summary>
    ''' As an Integer field it starts at 0 until code elsewhere in the class changes it.
    ''' </summary>
    Private iVisualizadoresDescargados As Integer

    ''' <summary>
    ''' Holds an Archivo reference that stays Nothing until assigned, so readers must check for
    ''' Nothing.
    ''' </summary>
    Private myArchivoSubir As Archivo

#End Region


#Region "GESTIONAR BOTON DESHECHOS"


#End Region


#Region "GRID PEQUENO"



#End Region

End Class
