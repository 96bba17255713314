Namespace ImpresionInformes2

''' <summary>
''' File-type and owner-type identifiers for the files module; both stay 0 until the caller sets
''' them.
''' </summary>
Public NotInheritable Class PropiedadesModuloArchivos

#Region " Propiedades "

    Public Property IdArchivoTipo As Integer = 0
    Public Property IdTipoPropietario As Integer = 0

#End Region

#Region " Constructores "

    Public Sub New()

    End Sub

#End Region


End Class

End Namespace
