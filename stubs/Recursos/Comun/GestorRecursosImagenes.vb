Namespace Comun
    ''' <summary>The program's image resources (GLOBAL_ResourceManager): the art is missing, so every
    ''' image asked for by name is a blank 16x16 placeholder.</summary>
    Public Class GestorRecursosImagenes
        Inherits Resources.ResourceManager

        Public Overrides Function GetObject(ByVal name As String) As Object
            Return New Bitmap(16, 16)
        End Function

        Public Overrides Function GetObject(ByVal name As String, ByVal culture As Globalization.CultureInfo) As Object
            Return GetObject(name)
        End Function
    End Class
End Namespace
