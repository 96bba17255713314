Namespace Comun
    Partial Public Module ControlUX
        ''' <summary>The older edit screen base under its other name: behaves as GalvaraFormModi.</summary>
        Public Class IntecoFormModi
            Inherits GalvaraFormModi
        End Class
    End Module
End Namespace
