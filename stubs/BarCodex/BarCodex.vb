' Replacement of the BarCodex86 and BarCodex64 barcode reading libraries (one for each bitness), the members called only, handing on to ZXing.Net.
Imports ZXing

Friend Module Lector
    ''' <summary>The text of every barcode found in an image file; none for a file that is no image.</summary>
    Friend Function LeerCodigos(ByVal ruta As String) As List(Of String)
        Dim codigos As New List(Of String)
        Dim imagen As Bitmap
        Try
            imagen = New Bitmap(ruta)
        Catch ex As ArgumentException
            Return codigos
        End Try
        Using imagen
            Dim lector As New BarcodeReader With {.AutoRotate = True}
            lector.Options.TryHarder = True
            Dim resultados As Result() = lector.DecodeMultiple(imagen)
            If resultados IsNot Nothing Then codigos.AddRange(resultados.Select(Function(r) r.Text))
        End Using
        Return codigos
    End Function
End Module

Namespace BarCodex64
    Public Class BarCodex64
        Public Function LeerCodigosBarras(ByVal ruta As String) As List(Of String)
            Return LeerCodigos(ruta)
        End Function
    End Class
End Namespace

Namespace BarCodex86
    Public Class Barcodex86
        Public Function LeerCodigosBarras(ByVal ruta As String) As List(Of String)
            Return LeerCodigos(ruta)
        End Function
    End Class
End Namespace
