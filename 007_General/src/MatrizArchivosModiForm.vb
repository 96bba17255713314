' Designer half of a modification form derived from GalvaraFormModi20, holding its component
' container, several DataTable fields and a counter, and building its controls when constructed.
Imports Recursos
Imports RecursosGalvara

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MatrizArchivosModiForm
    Inherits Comun.ControlUX.GalvaraFormModi20

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' Components are released only on an explicit dispose, not on the finalizer path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Private sFormulario As String

    'Datagrids
    Private myTableArchivosTipos As DataTable
    Private myTableTiposIntegrantes As DataTable
    Private myTableTiposIntegrantesTiposArchivosNoRequeridos As DataTable
    Private myTableTiposArchivosEnMatriz As DataTable
    Private myTableRelacionadas As DataTable

    Private sDescripcionTArchivo As String = String.Empty
    Private nextId As Integer = -1

    ''' <summary>
    ''' InitializeComponent must run before any control on the form is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
