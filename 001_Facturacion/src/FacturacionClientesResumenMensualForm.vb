' A search form built on GalvaraFormBusqueda20. It stores a handler for each toolbar button in
' that button's Tag and removes the toolbar grip before the form initializes. Its filter, load and
' after-load overrides add nothing beyond that.
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.Eventos
Imports Recursos.Comun.Constantes
Imports Recursos.Comun.Mensajes
Imports Recursos.Comun.Mensajes.Constantes
Imports Recursos.Datos
Imports Recursos.Comun.ProgressBar
Imports Recursos.Comun.Extensiones

Public Class FacturacionClientesResumenMensualForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

#Region " Manejadores "

    ''' <summary>
    ''' The base method runs first, so any Tag it sets on these buttons is then replaced. Each Tag
    ''' ends up holding an EventHandler delegate bound to the method named after the button's
    ''' action.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub
#End Region

#Region " Iniciar formulario "

    Public Overrides Sub PreInicializacion()
        ' Quitar escalera del ToolStrip
        EliminaBarra(uxToolStripGeneral)
    End Sub

    ''' <summary>
    ''' Leaves both ByRef arguments untouched, so callers get back exactly the parameters and filter
    ''' string they passed in.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    ''' <summary>
    ''' Ignores id and returns Nothing for every call.
    ''' </summary>
    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub

#End Region

End Class
