Namespace Comun
    Partial Public Module ControlUX
        ''' <summary>The older list screen base under its other name: behaves as GalvaraFormBusqueda.</summary>
        Public Class IntecoFormBusqueda
            Inherits GalvaraFormBusqueda
        End Class
    End Module
End Namespace
