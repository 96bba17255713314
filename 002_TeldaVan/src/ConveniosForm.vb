' Search form that wires its toolbar buttons to handler methods and hands out a new
' ConveniosModiForm for each action; its filtering, loading and deletion hooks are empty or return
' fixed values.
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports System.Windows.Forms
Public Class ConveniosForm
    Inherits IntecoFormBusqueda20


    Public Overrides Sub PreInicializacion()

    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        ' Each button's Tag receives an EventHandler delegate, set after the base setup has run.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub
    ''' <summary>
    ''' The tipoAccion argument is ignored, so every action type gets its own fresh
    ''' ConveniosModiForm.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As IntecoFormModi20
        Dim objetoModificacion As ConveniosModiForm
        objetoModificacion = New ConveniosModiForm
        Return objetoModificacion
    End Function


    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    ''' <summary>
    ''' Returns Nothing for any id.
    ''' </summary>
    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub

    ''' <summary>
    ''' Always returns True, so this check never blocks a delete.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' The body is empty, so the id is not used.
    ''' </summary>
    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub
End Class
