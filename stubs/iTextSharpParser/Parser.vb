' Replacement of iTextSharp's text extraction (namespace iTextSharp.text.pdf.parser, not in the LGPL port), the members called only, handing on to PdfPig.

Namespace iTextSharp.text.pdf.parser

    ''' <summary>Receives a page's text, chunk by chunk, and gives the text it builds.</summary>
    Public Interface ITextExtractionStrategy
        Sub BeginTextBlock()
        Sub EndTextBlock()
        Sub RenderText(ByVal renderInfo As TextRenderInfo)
        Sub RenderImage(ByVal renderInfo As ImageRenderInfo)
        Function GetResultantText() As String
    End Interface

    Public Class PdfTextExtractor
        ''' <summary>The text of a page (1-based), built by the strategy given or, without one, line by line.</summary>
        Public Shared Function GetTextFromPage(ByVal reader As pdf.PdfReader, ByVal pageNumber As Integer, Optional ByVal strategy As ITextExtractionStrategy = Nothing) As String
            ' Without a strategy, this stub builds the text with SimpleTextExtractionStrategy.
            ' iTextSharp's overload without one uses LocationTextExtractionStrategy.
            If strategy Is Nothing Then strategy = New SimpleTextExtractionStrategy
            Dim archivo As pdf.RandomAccessFileOrArray = reader.SafeFile
            archivo.ReOpen()
            archivo.Seek(0)
            Dim datos(archivo.Length - 1) As Byte
            archivo.ReadFully(datos)
            archivo.Close()
            Using documento As UglyToad.PdfPig.PdfDocument = UglyToad.PdfPig.PdfDocument.Open(datos)
                Dim pagina = documento.GetPage(pageNumber)
                ' Each word PdfPig finds on the page reaches the strategy as one chunk, all inside
                ' a single text block. iTextSharp instead reports each shown string in each of the
                ' page's own text blocks.
                strategy.BeginTextBlock()
                For Each palabra In pagina.GetWords()
                    strategy.RenderText(New TextRenderInfo(palabra))
                Next
                strategy.EndTextBlock()
                For i As Integer = 1 To pagina.NumberOfImages
                    ' Each image is reported with an ImageRenderInfo that carries nothing about
                    ' the image. iTextSharp's holds the image and its matrix.
                    strategy.RenderImage(New ImageRenderInfo)
                Next
            End Using
            Return strategy.GetResultantText()
        End Function
    End Class

    ''' <summary>Text in the order it is drawn: a new line where the baseline changes, a space where a gap is wider than half a space.</summary>
    Public Class SimpleTextExtractionStrategy
        Implements ITextExtractionStrategy

        Private ReadOnly myTexto As New System.Text.StringBuilder
        Private myUltimoInicio As Vector
        Private myUltimoFin As Vector

        Public Sub BeginTextBlock() Implements ITextExtractionStrategy.BeginTextBlock
        End Sub

        Public Sub EndTextBlock() Implements ITextExtractionStrategy.EndTextBlock
        End Sub

        Public Sub RenderImage(ByVal renderInfo As ImageRenderInfo) Implements ITextExtractionStrategy.RenderImage
        End Sub

        Public Sub RenderText(ByVal renderInfo As TextRenderInfo) Implements ITextExtractionStrategy.RenderText
            Dim linea As LineSegment = renderInfo.GetBaseline()
            If myUltimoInicio IsNot Nothing Then
                If Math.Abs(linea.GetStartPoint()(Vector.I2) - myUltimoInicio(Vector.I2)) > 1 Then
                    myTexto.Append(vbLf)
                ElseIf linea.GetStartPoint().Subtract(myUltimoFin).Length > renderInfo.GetSingleSpaceWidth() / 2 Then
                    myTexto.Append(" "c)
                End If
            End If
            myTexto.Append(renderInfo.GetText())
            myUltimoInicio = linea.GetStartPoint()
            myUltimoFin = linea.GetEndPoint()
        End Sub

        Public Function GetResultantText() As String Implements ITextExtractionStrategy.GetResultantText
            Return myTexto.ToString()
        End Function
    End Class

    ''' <summary>A chunk of text drawn on the page: its text and its baseline.</summary>
    Public Class TextRenderInfo
        Private ReadOnly myPalabra As UglyToad.PdfPig.Content.Word

        Friend Sub New(ByVal palabra As UglyToad.PdfPig.Content.Word)
            myPalabra = palabra
        End Sub

        Public Function GetText() As String
            Return myPalabra.Text
        End Function

        Public Function GetBaseline() As LineSegment
            Dim primera = myPalabra.Letters(0), ultima = myPalabra.Letters(myPalabra.Letters.Count - 1)
            Return New LineSegment(New Vector(CSng(primera.StartBaseLine.X), CSng(primera.StartBaseLine.Y), 1), New Vector(CSng(ultima.EndBaseLine.X), CSng(ultima.EndBaseLine.Y), 1))
        End Function

        ''' <summary>The width of a space in the chunk's font: a quarter of its size.</summary>
        Public Function GetSingleSpaceWidth() As Single
            Return CSng(myPalabra.Letters(0).PointSize / 4)
        End Function
    End Class

    Public Class ImageRenderInfo
    End Class

    Public Class LineSegment
        Private ReadOnly myInicio As Vector, myFin As Vector

        Public Sub New(ByVal inicio As Vector, ByVal fin As Vector)
            myInicio = inicio
            myFin = fin
        End Sub

        Public Function GetStartPoint() As Vector
            Return myInicio
        End Function

        Public Function GetEndPoint() As Vector
            Return myFin
        End Function
    End Class

    ''' <summary>A vector of three coordinates.</summary>
    Public Class Vector
        Public Const I1 As Integer = 0
        Public Const I2 As Integer = 1
        Public Const I3 As Integer = 2

        Private ReadOnly myValores(2) As Single

        Public Sub New(ByVal x As Single, ByVal y As Single, ByVal z As Single)
            myValores(0) = x
            myValores(1) = y
            myValores(2) = z
        End Sub

        Default Public ReadOnly Property Item(ByVal indice As Integer) As Single
            Get
                Return myValores(indice)
            End Get
        End Property

        Public Function Subtract(ByVal v As Vector) As Vector
            Return New Vector(Me(0) - v(0), Me(1) - v(1), Me(2) - v(2))
        End Function

        Public Function Cross(ByVal v As Vector) As Vector
            Return New Vector(Me(1) * v(2) - Me(2) * v(1), Me(2) * v(0) - Me(0) * v(2), Me(0) * v(1) - Me(1) * v(0))
        End Function

        Public ReadOnly Property LengthSquared As Single
            Get
                Return Me(0) * Me(0) + Me(1) * Me(1) + Me(2) * Me(2)
            End Get
        End Property

        Public ReadOnly Property Length As Single
            Get
                Return CSng(Math.Sqrt(LengthSquared))
            End Get
        End Property
    End Class
End Namespace
