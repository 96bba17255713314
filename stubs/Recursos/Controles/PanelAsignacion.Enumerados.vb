Partial Public Class PanelAsignacion
    ''' <summary>Which buttons move records between the lists; the names of one set share its value.</summary>
    Public Enum VisibilidadBotones
        Ambos
        AsignarDesAsignar = Ambos
        Normal = Ambos
        Todos
        MostrarAsignar
        BotonesInferiores
        ControlBuscadorAbajo
        VisibleDerecha
    End Enum
End Class
