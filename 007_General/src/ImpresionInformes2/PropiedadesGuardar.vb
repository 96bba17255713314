Namespace ImpresionInformes2

''' <summary>
''' Save options, whose defaults save every item to disk in its original format, without merging
''' PDFs or using the files module.
''' </summary>
Public NotInheritable Class ConfiguracionGuardar

    Public Enum TipoAccionGuardar
        GuardarTodos
        AgruparelementosOrigen
    End Enum

#Region " Propiedades "

    Public Property TipoGuardado As TipoGuardado = TipoGuardado.EnDisco

    Public Property OpcionesGuardarComo As OpcionesGuardarComo = OpcionesGuardarComo.FormatoOrigen

    Public Property AccionGuardar As TipoAccionGuardar = TipoAccionGuardar.GuardarTodos

    Public Property UnirPDFs As Boolean = False

    Public Property UsarModuloArchivos As Boolean = False

#End Region

#Region " Constructores "

    Public Sub New()

    End Sub

#End Region

End Class

End Namespace
