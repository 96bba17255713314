Namespace ModuloArchivos
    ''' <summary>What a files list shows.</summary>
    Public Class PropiedadesVisualesBusqueda
        Public Property CargarDatosAlIniciar As Boolean = True
        Public Property ModoVisor As Boolean
        Public Property OcultarFiltros As Boolean
        Public Property OcultarBotonAsignarDesasignarArchivosVisible As Boolean
        Public Property OcultarBotonAsignarPropietariosVisible As Boolean
        Public Property ModoGuardadoDeshabilitado As Boolean
        Public Property OcultarBotonEliminar As Boolean
        Public Property OcultarBotonModificar As Boolean
        Public Property OcultarBotonNuevo As Boolean
        Public Property SeleccionarTodo As Boolean
        Public Property MostrandoMultiples As Boolean
    End Class
End Namespace
