' Turns files of several kinds into plain text. Word and Excel documents are read through COM
' automation, text files through a StreamReader, and images or the images inside a PDF through
' Tesseract OCR. PDFs can also be read through iTextSharp, either by walking raw content tokens or
' with its text extractor. The Word, text, OCR and Excel readers return an empty string on any
' failure; LeerPdf2 and ExtraerImagenesPdf also show a message box; the LeerPdf overloads return
' empty for a missing file and let other exceptions reach the caller. LeerPdfOcr takes its images
' from ExtraerImagenesPdf, and the two-argument LeerPdf feeds the nested
' TopToBottomTextExtractionStrategy so text is regrouped into lines from the top of each page
' down.
Imports System.IO
Imports iTextSharp.text.pdf
Imports iTextSharp.text.pdf.parser
Imports System.Text


''' <summary>
''' Holds only shared functions and one nested strategy class, and keeps no state between calls.
''' </summary>
Public Class LeerTextoArchivos

#Region " Leer archivos "
    Public Shared Function LeerWord(ByVal sArchivo As String) As String
        ' Declared outside the Try so the Catch block can still reach the instance and quit it.
        Dim WA As Object = Nothing
        Try
            WA = CreateObject("Word.Application")
            Dim oDoc As Object = WA.Documents.Open(sArchivo)
            Dim sTexto As String = oDoc.Content.Text()
            oDoc.Close()
            WA.Quit()
            oDoc = Nothing
            WA = Nothing
            ' Word ends paragraphs with a bare carriage return, so each one is widened to CR+LF;
            ' for example "a" CR "b" becomes "a" CR LF "b".
            Return Replace(sTexto, Chr(13), Chr(13) & Chr(10))
        Catch ex As Exception
            ' Any failure, including Word not being installed, returns an empty string, the same
            ' as an empty document. Word, once started, is quit without saving, so no hidden Word
            ' stays behind; a Word that can no longer be reached is left as it is.
            Try
                If WA IsNot Nothing Then WA.Quit(False)
            Catch
            End Try
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Tells whether a Word instance can be created at all by starting one and quitting it at once.
    ''' </summary>
    Public Shared Function CheckearWord() As Boolean
        Try
            Dim WA As Object = CreateObject("Word.Application")
            WA.Quit()
            WA = Nothing
            ' Forces a collection so the dropped COM reference can be released sooner instead of
            ' at some later collection.
            GC.Collect()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Shared Function LeerTxt(ByVal sArchivo As String) As String
        Try
            ' Decodes with the system default encoding, and the False keeps the reader from
            ' looking for a byte-order mark to choose another encoding.
            Dim Sr As New StreamReader(sArchivo, System.Text.Encoding.Default, False)
            Dim Resultado As String = Sr.ReadToEnd.ToString
            Sr.Close()
            Sr.Dispose()
            Return Resultado
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Runs Tesseract on one image file with the Spanish data from the tessdata folder beside the
    ''' executable, joining words with one space each; words "12" and "34" give "12 34 ", with a
    ''' trailing space.
    ''' </summary>
    Public Shared Function LeerOcr(ByVal sArchivo As String) As String
        Dim sb As New Text.StringBuilder
        Dim tess As New tessnet2.Tesseract()
        Dim Imagen As Bitmap
        Try
            Imagen = New Bitmap(sArchivo)
            tess.SetVariable("tessedit_char_withelist", "0123456789")
            tess.Init(My.Application.Info.DirectoryPath & "\tessdata", "spa", False)
            Dim Resultado As System.Collections.Generic.List(Of tessnet2.Word)
            Resultado = tess.DoOCR(Imagen, System.Drawing.Rectangle.Empty)
            For Each palabra As tessnet2.Word In Resultado
                sb.Append(palabra.Text & " ")
            Next
            Imagen.Dispose()
            Return sb.ToString
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' OCRs every image returned by ExtraerImagenesPdf into one builder, so text from all images
    ''' runs together with single spaces and no page separator; the images follow object numbering,
    ''' not page order.
    ''' </summary>
    Public Shared Function LeerPdfOcr(ByVal sArchivo As String) As String
        Dim sb As New Text.StringBuilder
        Dim tess As New tessnet2.Tesseract()
        Dim Imagen As Bitmap
        Dim Paginas As List(Of Image)
        Try
            Paginas = ExtraerImagenesPdf(sArchivo)
            For i As Integer = 0 To Paginas.Count - 1
                ' Each image is copied into a new Bitmap for recognition, and only that copy is
                ' disposed here.
                Imagen = New Bitmap(Paginas(i))
                tess.SetVariable("tessedit_char_withelist", "0123456789")
                tess.Init(My.Application.Info.DirectoryPath & "\tessdata", "spa", False)
                Dim Resultado As System.Collections.Generic.List(Of tessnet2.Word)
                Resultado = tess.DoOCR(Imagen, System.Drawing.Rectangle.Empty)
                For Each palabra As tessnet2.Word In Resultado
                    sb.Append(palabra.Text & " ")
                Next
                Imagen.Dispose()
            Next

            Return sb.ToString
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Zero for either bound means the first or last page, so LeerPdf2(f, 3) on a 10-page file
    ''' reads pages 3 to 10. Text comes from the string operands of each page's content stream,
    ''' taken as the tokenizer returns them, not from iTextSharp's text extractor.
    ''' </summary>
    Public Shared Function LeerPdf2(ByVal sArchivo As String, Optional ByVal fromPageNum As System.Int32 = 0, Optional ByVal toPageNum As System.Int32 = 0) As String
        Dim sb As New Text.StringBuilder
        Try

            Dim reader As New iTextSharp.text.pdf.PdfReader(sArchivo)
            Dim dataBytes As Byte() = Nothing

            Dim tokens As PRTokeniser = Nothing
            Dim token As Int32 = -1
            Dim strToken As String = String.Empty

            '' This logic is used if there is any 0 or no value is passed as PageNo.
            '' the value of fromPageNum will be 1 for the first time and toPageNum will
            '' be the number of the pages in the Adobe File.
            If fromPageNum = 0 Then
                fromPageNum = 1
            End If
            If toPageNum = 0 Then
                toPageNum = reader.NumberOfPages
            End If

            '' Validating the the pageNum Parameters
            If (fromPageNum > toPageNum) Then
                ' This is caught just below, so the caller sees a message box and an empty string
                ' instead of the exception.
                Throw New ApplicationException("Parameter error: The value of fromPageNum can not be larger than the value of toPageNum")
            End If

            '' This loop is used to extract all the content from the 
            '' given range of pages from the given Adobe File
            For currentPageNum As Integer = fromPageNum To toPageNum
                ' A page whose content comes back as Nothing is skipped.
                dataBytes = reader.GetPageContent(currentPageNum)
                If Not IsNothing(dataBytes) Then
                    tokens = New PRTokeniser(New RandomAccessFileOrArray(dataBytes))
                    Do While tokens.NextToken
                        token = tokens.TokenType
                        strToken = tokens.StringValue
                        If token = PRTokeniser.TK_STRING Then
                            sb.Append(tokens.StringValue)
                        Else
                            ' Only a number token that reads exactly "-600" becomes a space, so a
                            ' value such as -500 adds nothing. Each TJ operator ends with one more
                            ' space.
                            If token = PRTokeniser.TK_NUMBER AndAlso strToken = "-600" Then
                                sb.Append(" ")
                            ElseIf token = PRTokeniser.TK_OTHER AndAlso strToken = "TJ" Then
                                sb.Append(" ")
                            End If
                        End If
                    Loop
                End If
            Next
            reader.Close()
        Catch ex As Exception
            ' Any failure also discards the text already gathered from earlier pages.
            MessageBox.Show("Exception occured. " & ex.Message)
            Return String.Empty
        End Try
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Walks every object number in the cross-reference table, not the pages, and loads each stream
    ''' whose subtype is Image. Raw stream bytes are passed on without applying their filters, so
    ''' only images whose stored bytes are already a format System.Drawing can read are loaded, and
    ''' the rest fail in FromStream and are skipped.
    ''' </summary>
    Public Shared Function ExtraerImagenesPdf(ByVal sArchivo As String) As List(Of Image)
        Dim Resultado As New List(Of Image)
        Dim Iraf As RandomAccessFileOrArray = Nothing
        Dim Iprp As PdfReader = Nothing
        Dim pdfObj As PdfObject = Nothing
        Dim pdfStream As PdfStream = Nothing
        Try
            Iraf = New RandomAccessFileOrArray(sArchivo)
            ' Passing Nothing as the owner password opens the file without one.
            Iprp = New PdfReader(Iraf, Nothing)
            For i As Integer = 0 To Iprp.XrefSize - 1
                pdfObj = Iprp.GetPdfObject(i)
                If Not IsNothing(pdfObj) Then
                    If pdfObj.IsStream Then
                        pdfStream = CType(pdfObj, PdfStream)
                        Dim subtype As PdfObject = pdfStream.Get(PdfName.SUBTYPE)
                        If Not IsNothing(subtype) Then
                            ' Names are compared by their string form, so any subtype object that
                            ' prints as /Image matches.
                            If subtype.ToString = PdfName.IMAGE.ToString Then
                                Dim bytes As Byte() = PdfReader.GetStreamBytesRaw(CType(pdfStream, PRStream))
                                If Not IsNothing(bytes) Then
                                    Try
                                        ' The image reads its stream for as long as it lives, so
                                        ' the stream is left open with it.
                                        Dim memStream As New MemoryStream(bytes)
                                        memStream.Position = 0
                                        Dim img As System.Drawing.Image = System.Drawing.Image.FromStream(memStream)
                                        Resultado.Add(img)
                                    Catch ignore As Exception
                                    End Try
                                End If
                            End If
                        End If
                    End If
                End If
            Next

            Iprp.Close()
        Catch ex As Exception
            ' An error partway through still returns the images collected so far, after the
            ' message.
            MessageBox.Show(ex.Message)
        End Try
        Return Resultado
    End Function

    ''' <summary>
    ''' Uses iTextSharp's default extraction for each page and joins pages with no separator. A
    ''' missing file gives an empty string without opening anything.
    ''' </summary>
    Public Shared Function LeerPdf(ByVal sArchivo As String) As String

        Dim sb As New Text.StringBuilder
        If IO.File.Exists(sArchivo) = True Then
            Dim pdfReader As New PdfReader(sArchivo)
            For page As Integer = 1 To pdfReader.NumberOfPages
                Dim currentText As String = PdfTextExtractor.GetTextFromPage(pdfReader, page)
                ' The round trip passes the text through the default encoding. Characters it can
                ' represent come back unchanged, and others come back as its replacement
                ' character.
                currentText = Encoding.UTF8.GetString(Encoding.Convert(Encoding.Default, Encoding.UTF8, Encoding.Default.GetBytes(currentText)))
                sb.Append(currentText)
            Next
            pdfReader.Close()
        End If
        ' Extracted lines end in a bare LF, which is widened to CR+LF.
        Return Replace(sb.ToString, vbLf, vbCrLf)
    End Function

    ''' <summary>
    ''' Reads only the sheet that is active when the workbook opens. Each row of its used range
    ''' becomes its non-empty cell values, each followed by a space, then a newline, so a row of
    ''' "x", empty, 5 gives "x 5 " and a blank row gives just a newline.
    ''' </summary>
    Public Shared Function LeerXls(ByVal sArchivo As String) As String
        Dim sb As New Text.StringBuilder
        Dim oExcel, oSheet, oSheetRange As Object
        Dim i, j As Integer
        Try
            oExcel = CreateObject("Excel.Application")
            oSheet = oExcel.Workbooks.Open(sArchivo)

            oSheetRange = oSheet.ActiveSheet()
            ' interage sobre cada linha da planilha
            For i = 1 To oSheetRange.usedrange.rows.count

                For j = 1 To oSheetRange.UsedRange.Columns.Count

                    ' Verifica??o se o valor n?o ? vazio
                    If oSheetRange.Cells(i, j).Value IsNot Nothing Then
                        sb.Append(oSheetRange.Cells(i, j).Value & " ")
                    End If

                Next
                sb.Append(ControlChars.NewLine)
            Next
            ' Closing with False discards changes, so no save prompt can hold the hidden instance
            ' open.
            oSheet.Close(False)
            oExcel.Quit()
            oSheetRange = Nothing
            oSheet = Nothing
            oExcel = Nothing
            GC.Collect()
            Return sb.ToString
        Catch ex As Exception
            ' The workbook is closed without saving and Excel is quit, so no hidden Excel stays
            ' behind; an Excel that can no longer be reached is left as it is.
            Try
                If oSheet IsNot Nothing Then oSheet.Close(False)
            Catch
            End Try
            Try
                If oExcel IsNot Nothing Then oExcel.Quit()
            Catch
            End Try
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Same start-and-quit probe as CheckearWord, for Excel.
    ''' </summary>
    Public Shared Function CheckearExcel() As Boolean
        Try
            Dim Excel As Object = CreateObject("Excel.Application")
            Excel.Quit()
            Excel = Nothing
            GC.Collect()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same start-and-quit probe as CheckearWord, for Outlook.
    ''' </summary>
    Public Shared Function CheckearOutlook() As Boolean
        Try
            Dim Outlook As Object = CreateObject("Outlook.Application")
            Outlook.Quit()
            Outlook = Nothing
            GC.Collect()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region


#Region "Para leer pdf en un orden específico"


    ''' <summary>
    ''' Same page loop as the one-argument LeerPdf, but each page gets a new strategy so its line
    ''' map starts empty. Lines already end with AppendLine's newline, so no LF widening follows.
    ''' </summary>
    Public Shared Function LeerPdf(ByVal sArchivo As String, ByVal EspaciadoEntreLineas As Integer) As String

        Dim sb As New Text.StringBuilder
        If IO.File.Exists(sArchivo) = True Then
            Dim pdfReader As New PdfReader(sArchivo)
            For page As Integer = 1 To pdfReader.NumberOfPages
                ' A shared strategy would carry earlier pages' lines and last positions into the
                ' next page.
                Dim currentText As String = PdfTextExtractor.GetTextFromPage(pdfReader, page, New TopToBottomTextExtractionStrategy(EspaciadoEntreLineas))
                currentText = Encoding.UTF8.GetString(Encoding.Convert(Encoding.Default, Encoding.UTF8, Encoding.Default.GetBytes(currentText)))
                sb.Append(currentText)
            Next
            pdfReader.Close()
        End If
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Files each text chunk under a key equal to its negated, rounded baseline Y, and
    ''' GetResultantText writes each key's text as one line. Chunks whose Y rounds equal share a
    ''' line, in the order they were rendered.
    ''' </summary>
    Public Class TopToBottomTextExtractionStrategy
        Implements ITextExtractionStrategy
        ''' <summary>
        ''' Compared against the squared perpendicular distance from the previous chunk's baseline.
        ''' The parameterless constructor leaves it at zero, and then every chunk after the first
        ''' asks for a blank line above its own line.
        ''' </summary>
        Public Property DistanciaEntreLineas As Integer
        Public Sub New()
        End Sub
        Public Sub New(ByVal DistanciaEntreLineas As Integer)
            Me.DistanciaEntreLineas = DistanciaEntreLineas
        End Sub
        ''' <summary>
        ''' Baseline ends of the last rendered chunk, used by the next RenderText call for the
        ''' same-line and spacing tests.
        ''' </summary>
        Private lastStart As Vector
        Private lastEnd As Vector
        Private results As New SortedDictionary(Of Integer, StringBuilder)()
        Public Overridable Sub BeginTextBlock() Implements ITextExtractionStrategy.BeginTextBlock
        End Sub
        Public Overridable Sub EndTextBlock() Implements ITextExtractionStrategy.EndTextBlock
        End Sub
        Public Overridable Sub RenderImage(ByVal renderInfo As ImageRenderInfo) Implements ITextExtractionStrategy.RenderImage
        End Sub
        ''' <summary>
        ''' SortedDictionary yields keys in ascending order, so lines come out from the top of the
        ''' page down, and empty keys become empty lines.
        ''' </summary>
        Public Overridable Function GetResultantText() As String Implements ITextExtractionStrategy.GetResultantText
            Dim sb As New StringBuilder()
            For Each entry As KeyValuePair(Of Integer, StringBuilder) In results
                sb.AppendLine(entry.Value.ToString())
            Next
            Return sb.ToString()
        End Function

        Public Overridable Sub RenderText(ByVal renderInfo As TextRenderInfo) Implements ITextExtractionStrategy.RenderText
            ' The first chunk has no previous baseline, so the distance and spacing tests are
            ' skipped for it.
            Dim isFirstChunk As Boolean = Me.results.Count = 0
            Dim baseline As LineSegment = renderInfo.GetBaseline
            '' bottom left of the text
            Dim startPoint As Vector = baseline.GetStartPoint
            Dim endPoint As Vector = baseline.GetEndPoint
            ' CInt rounds halves to even, so a Y of 700.5 is keyed as 700.
            Dim topY As Integer = CInt(startPoint(Vector.I2))
            If Not isFirstChunk Then
                '' Here we decide wheteher or not  they lie to the same y location
                ''  are the same line
                Dim distanceFromPrevChunk As Single = lastEnd.Subtract(lastStart).Cross(lastStart.Subtract(startPoint)).LengthSquared / lastEnd.Subtract(lastStart).LengthSquared
                ' A squared distance of at most 1 snaps the chunk onto the previous chunk's line:
                ' a chunk at y=699.6 after one starting at y=700.2 gives 0.36 and is filed under
                ' 700.
                If distanceFromPrevChunk <= 1 Then
                    topY = CInt(lastStart(Vector.I2))
                End If

                ' Previous line at y=700, new chunk at y=680, threshold 300: the squared distance
                ' is 400, so key -681 is added empty and sorts between -700 and -680, leaving a
                ' blank line between the two.
                If Not results.ContainsKey((topY + 1) * -1) AndAlso distanceFromPrevChunk >= DistanciaEntreLineas Then
                    Me.results.Add((topY + 1) * -1, New StringBuilder())
                End If
            End If
            '' "height" of Text Chunk in negative form
            topY = topY * -1
            If Not results.ContainsKey(topY) Then
                results.Add(topY, New StringBuilder())
            End If

            ' A space is added only when the line already has text, neither side supplies one, and
            ' the gap from the previous chunk's end exceeds half a space width. With a width of 4,
            ' a gap of 2.5 adds a space and 1.5 does not.
            If (Not isFirstChunk) AndAlso (results(topY).Length <> 0) AndAlso (Not results(topY).ToString().EndsWith(" ")) AndAlso (renderInfo.GetText.Length > 0) AndAlso (Not renderInfo.GetText.StartsWith(" ")) Then
                Dim spacing As Single = lastEnd.Subtract(startPoint).Length
                If spacing > renderInfo.GetSingleSpaceWidth / 2.0F Then
                    results(topY).Append(" ")
                End If
            End If
            results(topY).Append(renderInfo.GetText)
            lastStart = startPoint
            lastEnd = endPoint
        End Sub
    End Class


#End Region
End Class
