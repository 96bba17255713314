Namespace Comun.Office
    ''' <summary>An ordered list of pairs, added as Add(first, second).</summary>
    Public Class ListaPares(Of TPrimero, TSegundo)
        Inherits List(Of KeyValuePair(Of TPrimero, TSegundo))

        Public Overloads Sub Add(ByVal primero As TPrimero, ByVal segundo As TSegundo)
            MyBase.Add(New KeyValuePair(Of TPrimero, TSegundo)(primero, segundo))
        End Sub
    End Class
End Namespace
