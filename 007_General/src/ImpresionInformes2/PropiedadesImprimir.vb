Namespace ImpresionInformes2

''' <summary>
''' Carries no properties; instances come only from the empty constructor.
''' </summary>
Public NotInheritable Class PropiedadesImprimir

#Region "Propiedades"

#End Region

#Region " Constructores "

    Public Sub New()

    End Sub


#End Region

End Class

End Namespace
