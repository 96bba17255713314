Namespace ImpresionInformes2

Public NotInheritable Class PropiedadesGuardar

#Region " Propiedades "

    Public Property TipoGuardado As TipoGuardado = TipoGuardado.EnDisco

    Public Property OpcionesGuardarComo As OpcionesGuardarComo = OpcionesGuardarComo.FormatoOrigen

#End Region

#Region " Constructores "

    Public Sub New()

    End Sub

#End Region

End Class

End Namespace
