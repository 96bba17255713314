Namespace ImpresionInformes2

    ''' <summary>
    ''' Viewing options; VisualizarEnBlanco is False unless the caller sets it.
    ''' </summary>
    Public NotInheritable Class PropiedadesVisualizar

#Region " Propiedades "

        Public Property VisualizarEnBlanco As Boolean = False

#End Region

#Region " Constructores "

        Public Sub New()

        End Sub


#End Region

    End Class

End Namespace
