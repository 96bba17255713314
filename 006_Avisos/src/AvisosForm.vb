''' <summary>
''' Formulario de integración para la gestión de Avisos
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AvisosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

#Region "Atributos y Constantes"

    'Para controlar que se llega al evento de guardado desde el formulario de edición (alta o modificación)
    Private bDesdeCodigo As Boolean

    Private iIdTipoPropietarioArchivosAdjuntos As Integer

    'Para controlar si el proceso de guardado se ha realizado al primer o al segundo botón de guardar
    Private iModoGuardado As Integer

#End Region

    ''' <summary>
    ''' InitializeComponent must run first. Every WithEvents field below stays Nothing until it
    ''' creates the control, and a Handles clause only binds once its field is assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The debugger steps over this method. Dispose(True) comes from an explicit Dispose call,
    ''' while Dispose(False) comes from the finalizer, when other managed objects may already have
    ''' been collected.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form still releases its handles and child controls
        ' even if disposing the components container throws.
        Try
            ' The components container stays Nothing when the designer placed no non-visual
            ' components on the form, so it is checked before use. On the finalizer path it is
            ' left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This always runs, and only after the components container has been handled, so the
            ' base form is disposed last.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
