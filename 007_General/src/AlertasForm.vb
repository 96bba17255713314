' A list form for alerts that binds its toolbar buttons to the Nuevo, Ver, Modificar, Eliminar,
' Salir, Filtrar and Buscar handlers. Every action opens a fresh AlertasModiForm, and the loading,
' filtering and deletion overrides simply defer to the base class.
Imports Recursos
Imports System.Data.SqlClient
Imports Recursos.Comun.ControlUX
Imports Recursos.TextBoxI

Public Class AlertasForm

    Public Overrides Sub PreInicializacion()
    End Sub

    ''' <summary>
    ''' Each handler is stored in its button's Tag as an EventHandler. The base call comes first, so
    ''' these assignments overwrite any Tag it set on the same buttons.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        Me.uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        Me.uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        Me.uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        Me.uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)

        Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)

    End Sub

    ''' <summary>
    ''' tipoAccion is ignored, so every action type gets a new AlertasModiForm instance.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        Return New AlertasModiForm
    End Function

    ''' <summary>
    ''' Both arguments are ByRef so the base can fill them, and no alert-specific filter is added
    ''' here.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
        MyBase.CogeInformacionFiltros(parametros, cadenaFiltrado)
    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return MyBase.CargarDatos(id)
    End Function

    Public Overrides Sub DespuesCargarDatos()
        MyBase.DespuesCargarDatos()
    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        Return MyBase.ComprobacionEliminar()
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As System.Int32)
        MyBase.EliminarPersonalizado(id)
    End Sub
End Class
