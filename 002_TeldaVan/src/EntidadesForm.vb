' Designer part of a search form built on GalvaraFormBusqueda, holding a result table, a query
' thread and an edit form whose events the class can handle, plus the entity type and definition
' it works on.
Imports Recursos
Imports Recursos.Conexion
Imports Recursos.Comun
Imports Recursos.Comun.Filtros
Imports Recursos.Comun.Servicios
Imports Recursos.Comun.SQL
Imports Recursos.Comun.Excepciones
Imports Recursos.Comun.Threads
Imports RecursosCF.ComunCF
Imports RecursosCF.ComunCF.Datos
Imports Recursos.ControlesUsuario

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EntidadesForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Starts as an empty table, not Nothing.
    ''' </summary>
    Private myDataTable As DataTable = New DataTable
    ''' <summary>
    ''' WithEvents reattaches any Handles-clause handlers each time a new instance is assigned.
    ''' </summary>
    Private WithEvents myThreadConsulta As Recursos.Comun.Threads.ThreadConsulta
    Private WithEvents myModiForm As EntidadesModiForm

    Private TipoEntidad As RecursosCF.ComunCF.Datos.TipoEntidad
    Private TipoDefinicionEntidad As RecursosCF.ComunCF.Datos.TipoDefinicion

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
