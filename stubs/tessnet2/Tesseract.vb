' Stand-in for the tessnet2 OCR library (a native engine not to be had here): it recognises no words.
Public Class Tesseract
    Public Function SetVariable(ByVal nombre As String, ByVal valor As String) As Boolean
        Return True
    End Function

    Public Function Init(ByVal carpetaDatos As String, ByVal idioma As String, ByVal soloNumeros As Boolean) As Integer
        Return 0
    End Function

    Public Function DoOCR(ByVal imagen As Bitmap, ByVal zona As Rectangle) As List(Of Word)
        Return New List(Of Word)
    End Function
End Class

Public Class Word
    Public Property Text As String = String.Empty
End Class
