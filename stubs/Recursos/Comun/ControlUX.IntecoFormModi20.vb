Namespace Comun
    Partial Public Module ControlUX
        ''' <summary>The edit screen base under its other name: behaves as GalvaraFormModi20.</summary>
        Public Class IntecoFormModi20
            Inherits GalvaraFormModi20
        End Class
    End Module
End Namespace
