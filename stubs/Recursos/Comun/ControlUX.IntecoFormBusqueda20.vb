Namespace Comun
    Partial Public Module ControlUX
        ''' <summary>The list screen base under its other name: behaves as GalvaraFormBusqueda20, its
        ''' screens giving their edit screens as IntecoFormModi20.</summary>
        Public Class IntecoFormBusqueda20
            Inherits GalvaraFormBusqueda20

            Public Overridable Shadows Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As IntecoFormModi20
                Return Nothing
            End Function

            Protected Overrides Function FormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
                Return CogeFormularioAccion(tipoAccion)
            End Function
        End Class
    End Module
End Namespace
