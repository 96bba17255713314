' Declares the designer-side part of a form derived from GalvaraFormBusqueda20: disposal of its
' component container, three text columns for an errors grid, private state fields and status
' bitmaps, and a constructor that builds the controls.
Imports System.Data

Imports Avisos.ComunAvisos

Imports Recursos
Imports Recursos.DataGridView
Imports Rrhh.Galvara.SimpleType

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AvisosRegistroForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's disposal run even if disposing the component
        ' container throws.
        Try
            ' components can be Nothing when the designer created none; when disposing is False
            ' (finalizer path), managed components are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents uxColumnErroresFechaEnvioReal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnErroresDescripcionError As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnErroresOrigenInsercion As System.Windows.Forms.DataGridViewTextBoxColumn

#Region " Variables miembro "
    Private bCargando As Boolean

    Private bDesdeCodigo As Boolean
    Private myDataTableErrores As DataTable

    Private myBitmapPuntoAmarillo As Bitmap
    Private myBitmapPuntoNaranja As Bitmap
    Private myBitmapPuntoVerde As Bitmap
    Private myBitmapPuntoRojo As Bitmap
    Private myBitmapPuntoAzul As Bitmap

    Private iIdAviso As Integer
    Private iIdTipoAvisoPorEvento As DatosAvisos.TiposAvisoPorEvento
    Private iIdTipoPropietarioArchivosAdjuntos As Integer
    Private iModoGuardado As Integer
    Private iIdTipoPropietario As Integer
    Private iIdPropietario As Integer
    ''' <summary>
    ''' Nullable, so it holds three states: not set (Nothing), True or False.
    ''' </summary>
    Private bEsDestinatario As Boolean?


    ''' <summary>
    ''' Both strings start empty rather than Nothing, so appending to them needs no null check.
    ''' </summary>
    Private sCadenaParaAñadirATitulo As String = String.Empty
    Private sCadenaIdsEjecuciones As String = String.Empty
#End Region

    ''' <summary>
    ''' InitializeComponent must run before any other setup, because it creates the controls that
    ''' other members refer to.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
