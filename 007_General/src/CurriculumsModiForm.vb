' Declares the designer-side part of a modification form built on GalvaraFormModi20: the data
' controls it holds, four DataTable fields and a loaded flag, its constructor and its cleanup on
' disposal.
Imports Recursos.Items.BL.Facade
Imports Recursos.Items.BE
Imports Recursos
Imports Recursos.Comun.Enumerados
Imports Recursos.Comun
Imports Recursos.Items.BE.Util
Imports Recursos.Items.BL.Util
Imports Recursos.Comun.Util


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CurriculumsModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents uxtxtDescripcion As Recursos.LabelText
    Friend WithEvents uxpckFecha As Recursos.LabelDate
    Friend WithEvents uxgrpDatos As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtCadenaNombresPropietarios As Recursos.LabelText

    Private myDataTableFA As DataTable
    Private myDataTableEP As DataTable
    Private myDataTableI As DataTable
    Private myDataTableM As DataTable
    Private bCargado As Boolean 'Para indicar si ya ha sido cargado él control

    ''' <summary>
    ''' InitializeComponent runs first, so the WithEvents control fields are set before any other
    ''' code touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base class always disposes, even if disposing the
        ' components throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True), and only if
            ' the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
