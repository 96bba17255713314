#Region "Imports"

Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Mensajes

Imports Facturacion.Datos
Imports RecursosCF.ComunCF.Datos
Imports RecursosCF.ComunCF.Funciones
Imports TeldaVan.Datos.Plantillas
Imports RecursosCF.ComunCF.Mensajes
Imports Recursos.Comun.Datos

Imports General.Datos.Globalization

Imports RecursosCF.ComunCF
Imports RecursosCF.ComunCF.ControlUX
Imports RecursosCF.ComunCF.Imagen.ImagenActiveX
Imports RecursosCF.ComunCF.Imagen.Estructuras
Imports TeldaVan.Datos.Entidades

Imports Recursos.Comun.FTP
Imports Recursos.Comun.Datos.ConstantesComun
Imports Recursos.Comun.Imagen.ImagenActiveX
Imports Recursos.Comun.Imagen.Estructuras

#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EntidadesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    ''' <summary>
    ''' Every control field below stays Nothing until InitializeComponent has run, so no code that
    ''' touches a control may run before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' may already have been finalized, so the container is only touched on an explicit
            ' Dispose. The Nothing check covers a form with no container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Dispose runs in Finally so the form's own window and resources are released
            ' even when disposing the component container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "  Variables miembro  "

    ''' <summary>
    ''' These tables are Nothing until something assigns them, so any code that can run before the
    ''' data is loaded must check for Nothing.
    ''' </summary>
    Private myDataTable As DataTable
    ''' <summary>
    ''' The available and assigned province lists are kept as two separate tables so that moving a
    ''' province between the two list boxes can move its row from one table to the other.
    ''' </summary>
    Private myDataTableProvinciasDisponibles As DataTable
    Private myDataTableProvinciasAsignadas As DataTable

    ''' <summary>
    ''' The tooltip is created along with the form, before InitializeComponent runs, so it exists as
    ''' soon as the constructor finishes.
    ''' </summary>
    Private myToolTipLogoEntidad As New ToolTip
    ''' <summary>
    ''' This width is 0 until something assigns it, so any size check that uses it must not run
    ''' before it is set.
    ''' </summary>
    Private iAnchuraMaximaLogotipoEntidad As Int32

    ''' Variables miembro para controlar que tipo de Entidad y que Definición de Proyecto se estan creando.
    ''' Definen los datos que se cargan en los diferentes controles y que tablas se ven afectadas / infieren 
    Private myDataTableCP As DataTable

#End Region

End Class
