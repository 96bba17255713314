' Wires a search form's toolbar buttons to inherited action handlers and supplies its edit form,
' while leaving filtering, data loading and custom deletion empty.
Imports System.Windows.Forms
Imports Recursos

Public Class SegmentacionPorCampoForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

#Region " Metodos Heredados "
    Public Overrides Sub PreInicializacion()

    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        ' Each button carries its handler as an EventHandler in its Tag; these are set after the
        ' base wiring runs, so they replace any Tag it assigned.
        Me.uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        Me.uxToolStripButtonVer.Tag = New EventHandler(AddressOf [Ver])
        Me.uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        Me.uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Comun.ControlUX.TipoAccionEstandarFormulario) As Comun.ControlUX.GalvaraFormModi20
        ' The action type is ignored, so every action gets a fresh SegmentacionPorCampoModiForm.
        Return New SegmentacionPorCampoModiForm()
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        ' Returns Nothing for every id, so no record is loaded here.
        Return Nothing
    End Function
    Public Overrides Sub DespuesCargarDatos()

    End Sub
    Public Overrides Function ComprobacionEliminar() As Boolean
        ' Always returns True, so this check never blocks a deletion.
        Return True
    End Function
    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub
#End Region

End Class
