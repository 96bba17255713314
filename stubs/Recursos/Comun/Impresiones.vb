Namespace Comun
    ''' <summary>Reports and PDF files.</summary>
    Partial Public Module Impresiones

        ''' <summary>Opens a report file in the report engine (a host reached by its automation name) with
        ''' its filter, data and parameters.</summary>
        Private Function AbreInforme(ByVal rutaInforme As String, ByVal filtro As String, ByVal parametros As IDictionary, ByVal origenDatos As DataSet) As Object
            Dim motor As Object = CreateObject("CrystalRuntime.Application")
            Dim informe As Object = motor.OpenReport(rutaInforme)
            If Not String.IsNullOrEmpty(filtro) Then informe.RecordSelectionFormula = filtro
            If origenDatos IsNot Nothing Then informe.Database.SetDataSource(origenDatos)
            If parametros IsNot Nothing Then
                For Each clave As Object In parametros.Keys
                    informe.ParameterFields.GetItemByName(CStr(clave)).AddCurrentValue(parametros(clave))
                Next
            End If
            Return informe
        End Function

        ''' <summary>Exports a report file to PDF through the report engine (a host reached by its
        ''' automation name) and returns the PDF's path, or an empty string when it fails.</summary>
        Public Function ExportarReportAPDF(ByVal rutaInforme As String, ByVal filtro As String, Optional ByVal parametros As IDictionary = Nothing, Optional ByVal origenDatos As DataSet = Nothing, Optional ByVal usuario As String = "", Optional ByVal contrasena As String = "") As String
            Try
                Dim destino As String = IO.Path.Combine(WindowsAPI.CogerCarpetaTemporalGalvara(), IO.Path.GetFileNameWithoutExtension(WindowsAPI.RutaLocal(rutaInforme)) & Datos.GenerarTimeStamp() & ".pdf")
                Dim informe As Object = AbreInforme(rutaInforme, filtro, parametros, origenDatos)
                informe.ExportOptions.DestinationType = 1
                informe.ExportOptions.FormatType = 31
                informe.ExportOptions.DiskFileName = destino
                informe.Export(False)
                Return destino
            Catch ex As Exception
                ControlErrores.LogModulo(ex, Nothing, False, "[ExportarReportAPDF]")
                Return String.Empty
            End Try
        End Function

        ''' <summary>Prints a report file through the report engine (a host reached by its automation name).</summary>
        Public Sub ImprimirReport(ByVal rutaInforme As String, ByVal filtro As String, ByVal impresora As String, ByVal copias As Integer, ByVal intercalar As Boolean)
            ImprimirReport(rutaInforme, filtro, Nothing, Nothing, impresora, copias, intercalar)
        End Sub

        Public Sub ImprimirReport(ByVal rutaInforme As String, ByVal filtro As String, ByVal parametros As IDictionary, ByVal origenDatos As DataSet, ByVal impresora As String, ByVal copias As Integer, ByVal intercalar As Boolean)
            Dim informe As Object = AbreInforme(rutaInforme, filtro, parametros, origenDatos)
            If Not String.IsNullOrEmpty(impresora) Then informe.SelectPrinter(String.Empty, impresora, String.Empty)
            informe.PrintOut(False, copias, intercalar)
        End Sub

        ''' <summary>Prints a Word document on the printer given, through Word's automation object.</summary>
        Public Sub ImprimirWord(ByVal ruta As String, ByVal impresora As String, ByVal copias As Integer, ByVal intercalar As Boolean)
            Dim word As Object = CreateObject("Word.Application")
            Try
                If Not String.IsNullOrEmpty(impresora) Then word.ActivePrinter = impresora
                Dim documento As Object = word.Documents.Open(ruta)
                documento.PrintOut(Background:=False, Copies:=copias, Collate:=intercalar)
                documento.Close(False)
            Finally
                word.Quit()
            End Try
        End Sub

        ''' <summary>Prints the text of a file on the printer given (the default one when empty).</summary>
        Public Sub ImprimirTextoPlano(ByVal ruta As String, ByVal impresora As String, ByVal copias As Integer, ByVal intercalar As Boolean)
            Dim lineas As New Queue(Of String)(IO.File.ReadAllLines(WindowsAPI.RutaLocal(ruta)))
            Using documento As New Drawing.Printing.PrintDocument, letra As New Font("Courier New", 10)
                If Not String.IsNullOrEmpty(impresora) Then documento.PrinterSettings.PrinterName = impresora
                documento.PrinterSettings.Copies = CShort(Math.Max(1, copias))
                documento.PrinterSettings.Collate = intercalar
                AddHandler documento.PrintPage, Sub(sender As Object, e As Drawing.Printing.PrintPageEventArgs)
                                                    Dim y As Single = e.MarginBounds.Top
                                                    Do While lineas.Count > 0 AndAlso y + letra.GetHeight(e.Graphics) <= e.MarginBounds.Bottom
                                                        e.Graphics.DrawString(lineas.Dequeue(), letra, Brushes.Black, e.MarginBounds.Left, y)
                                                        y += letra.GetHeight(e.Graphics)
                                                    Loop
                                                    e.HasMorePages = lineas.Count > 0
                                                End Sub
                documento.Print()
            End Using
        End Sub

        ''' <summary>Joins the PDF files, in order, into one (at rutaDestino, or a temporary file) through
        ''' the served iTextSharp library, and opens it when asked. Returns its path.</summary>
        Public Function CombinarArchivosPdf(ByVal archivos As IEnumerable, ByVal abrir As Boolean, ByVal rutaDestino As String, ByVal formulario As Object) As String
            If String.IsNullOrEmpty(rutaDestino) Then rutaDestino = IO.Path.Combine(WindowsAPI.CogerCarpetaTemporalGalvara(), Datos.GenerarTimeStamp() & ".pdf")
            rutaDestino = WindowsAPI.RutaLocal(rutaDestino)
            Dim itext As Reflection.Assembly = Reflection.Assembly.Load("iTextSharp.LGPLv2.Core")
            Using salida As New IO.FileStream(rutaDestino, IO.FileMode.Create)
                Dim documento As Object = Activator.CreateInstance(itext.GetType("iTextSharp.text.Document", True))
                Dim copia As Object = Activator.CreateInstance(itext.GetType("iTextSharp.text.pdf.PdfCopy", True), documento, salida)
                documento.Open()
                For Each archivo As Object In archivos
                    Dim lector As Object = Activator.CreateInstance(itext.GetType("iTextSharp.text.pdf.PdfReader", True), WindowsAPI.RutaLocal(CStr(archivo)))
                    For pagina As Integer = 1 To CInt(lector.NumberOfPages)
                        copia.AddPage(copia.GetImportedPage(lector, pagina))
                    Next
                    lector.Close()
                Next
                documento.Close()
            End Using
            If abrir Then Process.Start(New ProcessStartInfo(rutaDestino) With {.UseShellExecute = True})
            Return rutaDestino
        End Function
    End Module
End Namespace
