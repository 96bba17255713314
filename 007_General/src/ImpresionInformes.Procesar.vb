Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlErrores

Partial Public Class ImpresionInformes

    ''' <summary>
    ''' Print origins that callers name (IdOrigenImpresion of up_in_OrigenesImpresion).
    ''' </summary>
    Public Enum enuInformesImpresion
        ''' <summary>
        ''' The values must match the IdOrigenImpresion ids stored for the print origins, so 50 and
        ''' 51 cannot be renumbered on one side only.
        ''' </summary>
        GeneracionXMLClientes = 50
        GeneracionXMLProveedores = 51
    End Enum

    ''' <summary>
    ''' Generates each selected report (Imprimir = "Sí") for the selected origin records and does
    ''' with every generated file what the flags ask, in this order: blank, print, PDF, Outlook,
    ''' save to disk, save in the files module, e-mail through the mail form, DevExpress. With no
    ''' flag the files are shown in the viewer. A report whose TipoImpresion is "Paginado" gives one
    ''' file for all the records; any other gives one file a record.
    ''' </summary>
    Private Sub Procesar(ByVal bEnBlanco As Boolean, ByVal bImprimir As Boolean, ByVal bPDF As Boolean, ByVal bEmailOutlook As Boolean, _
                         ByVal bGuardarEnDisco As Boolean, ByVal bGuardarEnBBDD As Boolean, ByVal bEmailAvisos As Boolean, ByVal bDevExpress As Boolean)

        ' Both lists hold the rows whose "Imprimir" column equals sTextoSeleccionados; the report
        ' list drives the outer loop and the record list is split into groups below.
        myListInformesSeleccionados = Datos.CompruebaValorRegistros(myDataTableInformes, "Imprimir", sTextoSeleccionados)
        myListElementosOrigenSeleccionados = Datos.CompruebaValorRegistros(myDataTableElementosOrigen, "Imprimir", sTextoSeleccionados)
        If myListInformesSeleccionados.Count = 0 Then
            MsgBox("Seleccione un informe.", MsgBoxStyle.Information, "Información")
            Exit Sub
        End If
        ' A blank run needs no records, because it builds one empty group and the filters come out
        ' empty or as "0 = 1".
        If Not bEnBlanco AndAlso myListElementosOrigenSeleccionados.Count = 0 Then
            MsgBox("No hay ningún registro para imprimir.", MsgBoxStyle.Information, "Información")
            Exit Sub
        End If

        ' These defaults reach ImprimirArchivo only on the print and PDF paths; the PDF path keeps
        ' one copy and collated output.
        Dim sImpresora As String = String.Empty
        Dim iCopias As Integer = 1
        Dim bIntercalar As Boolean = True
        If bImprimir Then
            Dim myPrintDialog As New PrintDialog
            ' Collate is set before the dialog opens so its box starts ticked; cancelling stops
            ' the whole run before any report is downloaded.
            myPrintDialog.PrinterSettings.Collate = True
            If myPrintDialog.ShowDialog() <> DialogResult.OK Then Exit Sub
            sImpresora = myPrintDialog.PrinterSettings.PrinterName
            iCopias = myPrintDialog.PrinterSettings.Copies
            bIntercalar = myPrintDialog.PrinterSettings.Collate
        ElseIf bPDF Then
            ' Printing wins over PDF here, so with both flags the printer from the dialog is used
            ' and no PDF printer name is looked up.
            sImpresora = WindowsAPI.BuscarNombreImpresora(sTextoImpresoraPDF)
        End If
        Dim sCarpetaDestino As String = String.Empty
        If bGuardarEnDisco Then
            Dim myFolderBrowserDialog As New FolderBrowserDialog
            ' The folder is asked for once, up front, and every file of every report is copied
            ' into it; cancelling generates nothing.
            If myFolderBrowserDialog.ShowDialog() <> DialogResult.OK Then Exit Sub
            sCarpetaDestino = myFolderBrowserDialog.SelectedPath
        End If
        ' Outlook, the mail form and DevExpress all take the same path in the loop, collecting
        ' files in myListArchivos; they are told apart only when EnviarArchivos is called.
        Dim bEmail As Boolean = bEmailOutlook OrElse bEmailAvisos OrElse bDevExpress
        Dim myListArchivos As New List(Of ArchivoGeneradoParaOutlook)

        ' The folder must exist before DescargarInforme writes into it.
        ComprobarExistenciaCarpetaInformes()
        For Each myDataRowInforme As DataRow In myListInformesSeleccionados
            sNombre = Datos.CogeTextoSinNulos(myDataRowInforme("Nombre"))
            ' sNombre and sRuta are shared fields read by DescargarInforme, so both must be set
            ' before that call. For each report, sRuta is the downloaded template in the temporary
            ' Informes folder.
            sRuta = Comun.WindowsAPI.CogerCarpetaTemporalGalvara() & "\Informes\" & sNombre
            ' A missing report has already shown its own message, so the loop only skips to the
            ' next report.
            If Not DescargarInforme(myDataRowInforme) Then Continue For

            ' Each group of records gives one file: all of them for a paged report, none for a
            ' blank one, one record otherwise.
            Dim myListGrupos As New List(Of List(Of DataRow))
            ' Example: with three selected records, a non-paged report gives three one-row groups,
            ' a paged one gives one group of three, and a blank run gives one empty group.
            If bEnBlanco Then
                myListGrupos.Add(New List(Of DataRow))
            ElseIf Datos.CogeTextoSinNulos(myDataRowInforme("TipoImpresion")) = "Paginado" Then
                myListGrupos.Add(myListElementosOrigenSeleccionados)
            Else
                For Each myDataRowOrigen As DataRow In myListElementosOrigenSeleccionados
                    myListGrupos.Add(New List(Of DataRow) From {myDataRowOrigen})
                Next
            End If

            Dim myFileInfo As New IO.FileInfo(sRuta)
            For Each myListRegistros As List(Of DataRow) In myListGrupos
                ' Example: for sNombre "Carta.docx", identifier value "A1" and id 7 with
                ' concatenation on, the file is "...\Informes\Carta - A1 (7).docx". A group of
                ' several rows or none has no suffix, so sArchivo is the template path itself.
                Dim sArchivo As String = myFileInfo.DirectoryName & "\" & IO.Path.GetFileNameWithoutExtension(sNombre) & CogeSufijo(myListRegistros) & myFileInfo.Extension
                Dim sFiltro As String = String.Empty
                Dim myParametros As New Dictionary(Of String, String)
                ' An open file only skips this group; the other groups and reports still run.
                If Comun.WindowsAPI.ArchivoEnUso(sArchivo) Then
                    MsgBox("Puede que el archivo " & IO.Path.GetFileName(sArchivo) & " esté en uso.", MsgBoxStyle.Information, "Información")
                    Continue For
                End If
                ' Each single-record file starts from a fresh copy of the template, so edits for
                ' one record never reach the next. Without a suffix, the template itself is
                ' edited.
                If CogeSufijo(myListRegistros) <> String.Empty Then IO.File.Copy(sRuta, sArchivo, True)

                ' A report flagged with FuncionExterna = 1 skips the per-extension editing below;
                ' its function writes the document and returns its path.
                If CInt(Datos.IsNullOrNothing(myDataRowInforme("FuncionExterna"), 0)) = 1 Then
                    ' With no action the function shows its document itself.
                    Dim bMostrar As Boolean = Not (bImprimir OrElse bPDF OrElse bEmail OrElse bGuardarEnDisco OrElse bGuardarEnBBDD)
                    ' The function may return a different path, and every later step uses the
                    ' returned one.
                    sArchivo = EjecutarFuncionExterna(myDataRowInforme, myListRegistros, sArchivo, bMostrar)
                    ' When the function showed the document, or produced no file, no further
                    ' action is taken for this group.
                    If bMostrar OrElse String.IsNullOrEmpty(sArchivo) OrElse Not IO.File.Exists(sArchivo) Then Continue For
                Else
                    Select Case myFileInfo.Extension.ToLower()
                        Case ".doc", ".docx"
                            ' A new Word manager is made for each file, so edits from one group
                            ' cannot carry into the next; GuardarWord then writes the result to
                            ' sArchivo.
                            myGestorWord = New Comun.Office.GestorWord
                            ' Each query of the report gets its own filter, built from this
                            ' group's records by CogeFiltroConsulta, and edits the same file in
                            ' turn.
                            For Each myDataRowConsulta As DataRow In Datos.Select("up_in_Consultas_Select", "@IdInforme", myDataRowInforme("IdInforme")).Rows
                                ModificarWord(CInt(myDataRowConsulta("IdConsulta")), CogeFiltroConsulta(CInt(myDataRowConsulta("IdConsulta")), myListRegistros), sArchivo)
                            Next
                            myGestorWord.RutaWord = sArchivo
                            myGestorWord.GuardarWord()
                        Case ".xml"
                            For Each myDataRowConsulta As DataRow In Datos.Select("up_in_Consultas_Select", "@IdInforme", myDataRowInforme("IdInforme")).Rows
                                ModificarXml(CInt(myDataRowConsulta("IdConsulta")), CogeFiltroConsulta(CInt(myDataRowConsulta("IdConsulta")), myListRegistros), sArchivo)
                            Next
                        Case ".rpt"
                            ' Because Continue For sits inside the group loop, only this group is
                            ' skipped; the remaining groups of the same report show the message
                            ' again.
                            If bGuardarEnDisco OrElse bGuardarEnBBDD Then
                                MsgBox("El tipo Crystal Reports no se puede guardar.", MsgBoxStyle.Information, "Información")
                                Continue For
                            End If
                            ' "0 = 1" never matches a row, so a blank Crystal report prints its
                            ' layout without data. Otherwise CogeFiltroReport also fills
                            ' myParametros, which is passed on to the export, print or viewer
                            ' call.
                            sFiltro = If(bEnBlanco, "0 = 1", CogeFiltroReport(myDataRowInforme, myListRegistros, myParametros))
                            ' E-mail needs a PDF too, so sArchivo is replaced by the exported
                            ' file's path and that file is what gets attached. An empty result
                            ' means the export failed, and the group is skipped.
                            If bPDF OrElse bEmail Then
                                sArchivo = Comun.Impresiones.ExportarReportAPDF(sArchivo, sFiltro, myParametros, myDataSet)
                                If String.IsNullOrEmpty(sArchivo) Then
                                    MsgBox("Se ha producido un error al exportar a PDF", MsgBoxStyle.Information, "PDF")
                                    Continue For
                                End If
                            End If
                    End Select
                End If

                ' An id is kept only for a one-record group with an id field, for example the
                ' value 7 from sCampoValorId. Groups of several rows, blank groups, or groups with
                ' no id field get 0, and the e-mail grouping and attachment lookups treat 0 as "no
                ' record".
                Dim iIdRegistro As Integer = If(myListRegistros.Count = 1 AndAlso Not String.IsNullOrEmpty(sCampoValorId), CInt(Datos.IsNullOrNothing(myListRegistros(0)(sCampoValorId), 0)), 0)
                ' The chain is ElseIf, so each file gets exactly one action, namely the first
                ' whose flag is set.
                If bImprimir OrElse bPDF Then
                    ' A Crystal report was already exported to PDF above, so it is opened in the
                    ' viewer rather than sent to the PDF printer. Any other kind is printed to the
                    ' printer chosen earlier, which for PDF is the PDF printer.
                    If bPDF AndAlso myFileInfo.Extension.ToLower() = ".rpt" Then
                        MostrarEnVisualizador(sArchivo, String.Empty)
                    Else
                        ImprimirArchivo(sArchivo, sFiltro, myParametros, sImpresora, iCopias, bIntercalar)
                    End If
                ElseIf bEmail Then
                    Dim sEmail As String = String.Empty
                    ' An address is taken only for a single-record group whose table has the
                    ' e-mail column; otherwise it stays empty, and EnviarArchivos can group such
                    ' files under the blank address.
                    If myListRegistros.Count = 1 AndAlso Not String.IsNullOrEmpty(sCampoValorEmail) AndAlso myListRegistros(0).Table.Columns.Contains(sCampoValorEmail) Then
                        sEmail = Datos.CogeTextoSinNulos(myListRegistros(0)(sCampoValorEmail))
                    End If
                    ' The origin row is passed only for a single record; EnviarArchivos turns
                    ' Nothing into row -1.
                    myListArchivos.Add(New ArchivoGeneradoParaOutlook(myDataRowInforme, If(myListRegistros.Count = 1, myListRegistros(0), Nothing), iIdRegistro, sEmail, sArchivo, IO.Path.GetFileName(sArchivo)))
                ElseIf bGuardarEnDisco Then
                    ' The copy overwrites a file of the same name already in the chosen folder.
                    IO.File.Copy(sArchivo, IO.Path.Combine(sCarpetaDestino, IO.Path.GetFileName(sArchivo)), True)
                ElseIf bGuardarEnBBDD Then
                    ' Both the single id (0 for a group of several) and the comma-joined ids of
                    ' every record in the group are handed to the files module.
                    AsignarEnModuloArchivos(iIdRegistro, Datos.CogeCadenaValores(myListRegistros.Select(Function(r) r(sCampoValorId)), ","c), sArchivo)
                Else
                    ' With no action flag, the filter, parameters and data set go to the viewer,
                    ' so a Crystal report is shown filtered there.
                    MostrarEnVisualizador(sArchivo, sFiltro, myParametros, myDataSet, True)
                End If
            Next
        Next

        If myListArchivos.Count > 0 Then
            ' Outlook is used only when its flag is set without DevExpress; the mail-form and
            ' DevExpress flags both go through the mail form.
            EnviarArchivos(myListArchivos, bEmailOutlook AndAlso Not bDevExpress)
        End If
        ' The progress form is closed only after all reports and the sending are done.
        If BarraProgresoForm IsNot Nothing Then BarraProgresoForm.Close()

    End Sub

    ''' <summary>
    ''' Writes the report's binary (or its beta) to the temporary folder of reports. A compressed
    ''' report is a self-extracting program that is run there. Returns False when there is none.
    ''' </summary>
    Private Function DescargarInforme(ByVal dataRowInforme As DataRow) As Boolean

        ' The full report row is read again by id, and the binary is taken from that row.
        Dim myDataRow As DataRow = Datos.SelectRegistro("up_in_Informes_Select", "@IdInforme", dataRowInforme("IdInforme"))
        ' The beta flag chooses the column, so with it set, a report that has only the normal
        ' binary counts as missing.
        Dim sColumna As String = If(bUsarInformeBeta, "InformeBeta", "Informe")
        If myDataRow Is Nothing OrElse Not myDataRow.Table.Columns.Contains(sColumna) OrElse myDataRow(sColumna) Is DBNull.Value Then
            MsgBox("No existe el informe " & If(bUsarInformeBeta, "beta ", String.Empty) & sNombre & ".", MsgBoxStyle.Information, "Información")
            Return False
        End If
        ' Reuse of an existing file is allowed only after the database confirms the report exists,
        ' so a report deleted there is still reported as missing.
        If bOmitirDescarga AndAlso IO.File.Exists(sRuta) Then Return True

        If CInt(Datos.IsNullOrNothing(myDataRow("Comprimido"), 0)) = 1 Then
            ' InStrRev gives the 1-based position of the last dot, and Substring keeps everything
            ' up to and including it. Example: "...\Informes\Carta.rpt" becomes
            ' "...\Informes\Carta.exe".
            Dim sRutaExe As String = sRuta.Substring(0, InStrRev(sRuta, ".")) & "exe"
            Datos.ConvertirBinarioEnArchivo(sRutaExe, myDataRow(sColumna))
            Dim myProcess As Process = Process.Start(sRutaExe)
            ' Waiting lets the extracted report exist before anything reads sRuta; the program is
            ' deleted afterwards and its exit code is not checked.
            myProcess.WaitForExit()
            IO.File.Delete(sRutaExe)
        Else
            Datos.ConvertirBinarioEnArchivo(sRuta, myDataRow(sColumna))
        End If
        Return True

    End Function

    ''' <summary>
    ''' Prints a generated file on a printer through the program that handles its kind.
    ''' </summary>
    Private Sub ImprimirArchivo(ByVal ruta As String, ByVal filtro As String, ByVal parametros As Dictionary(Of String, String), ByVal impresora As String, ByVal copias As Integer, ByVal intercalar As Boolean)
        ' The choice follows the extension of the file actually produced, so a Crystal report
        ' exported to PDF would take the plain-text branch.
        Select Case IO.Path.GetExtension(ruta).ToLower()
            Case ".doc", ".docx"
                Comun.Impresiones.ImprimirWord(ruta, impresora, copias, intercalar)
            Case ".rpt"
                ' Only Crystal reports use the filter, the parameters and the shared data set; the
                ' other branches print the file as it is.
                Comun.Impresiones.ImprimirReport(ruta, filtro, parametros, myDataSet, impresora, copias, intercalar)
            Case Else
                Comun.Impresiones.ImprimirTextoPlano(ruta, impresora, copias, intercalar)
        End Select
    End Sub

    ''' <summary>
    ''' " - " and the identifier field of the record, then its id in brackets when asked; empty
    ''' for a group that is not a single record.
    ''' </summary>
    Private Function CogeSufijo(ByVal listaRegistros As List(Of DataRow)) As String
        ' Paged and blank groups get no suffix, which is what makes Procesar work on the template
        ' path itself.
        If listaRegistros.Count <> 1 Then Return String.Empty
        Dim sSufijo As String = String.Empty
        ' Example: an identifier value "A1" gives " - A1", and adding id 7 gives " - A1 (7)"; with
        ' no identifier field only " (7)" is left.
        If Not String.IsNullOrEmpty(sCampoIdentificador) Then sSufijo = " - " & Datos.CogeTextoSinNulos(listaRegistros(0)(sCampoIdentificador))
        If bConcatenarCampoValorId AndAlso Not String.IsNullOrEmpty(sCampoValorId) Then sSufijo &= " (" & Datos.CogeTextoSinNulos(listaRegistros(0)(sCampoValorId)) & ")"
        Return sSufijo
    End Function

    ''' <summary>
    ''' The filter of a query for the records: "NombreParametro = 1,2" for a procedure's
    ''' parameter, "Tabla.Campo IN (1,2)" for a table; joined by ", " and " AND ".
    ''' </summary>
    Private Function CogeFiltroConsulta(ByVal idConsulta As Integer, ByVal listaRegistros As List(Of DataRow)) As String
        Dim sFiltro As String = String.Empty
        ' With no records, the filter is empty and every query of a blank report runs without one.
        If listaRegistros.Count = 0 Then Return sFiltro
        For Each myDataRowTabla As DataRow In Datos.Select("up_in_TiposDato_Select_Consulta", "@IdConsulta", idConsulta).Rows
            Dim sCampo As String = CStr(myDataRowTabla("CampoValor"))
            ' The values of this type's field are taken from every record of the group, in list
            ' order, and joined with commas.
            Dim sIds As String = Datos.CogeCadenaValores(listaRegistros.Select(Function(r) r(sCampo)), ","c)
            If CInt(Datos.IsNullOrNothing(myDataRowTabla("EsProcedimiento"), 0)) = 1 Then
                ' A procedure parameter gets the joined ids as one quoted text, for example
                ' @IdCliente = '4,9' for records 4 and 9, and several parameters are separated by
                ' ", ".
                sFiltro &= If(sFiltro = String.Empty, String.Empty, ", ") & CStr(myDataRowTabla("NombreParametro")) & " = '" & sIds & "'"
            Else
                ' A table field gets an IN list, for example Clientes.IdCliente IN (4,9), and
                ' conditions are joined with " AND ".
                sFiltro &= If(sFiltro = String.Empty, String.Empty, " AND ") & CStr(myDataRowTabla("NombreTabla")) & "." & sCampo & " IN (" & sIds & ")"
            End If
        Next
        Return sFiltro
    End Function

    ''' <summary>
    ''' The selection formula of a Crystal report, "{Tabla.Campo} IN [1,2]", from the data types of
    ''' the report for this origin; the ones with a parameter name go to the parameters instead.
    ''' </summary>
    Private Function CogeFiltroReport(ByVal dataRowInforme As DataRow, ByVal listaRegistros As List(Of DataRow), ByVal parametros As Dictionary(Of String, String)) As String
        Dim sFiltro As String = String.Empty
        ' A blank group leaves both the formula and the parameters empty.
        If listaRegistros.Count = 0 Then Return sFiltro
        ' The data types depend on both the report and this screen's print origin,
        ' iIdOrigenImpresion.
        For Each myDataRowTabla As DataRow In Datos.Select("up_in_TiposDato_Select_OrigenImpresion", "@IdInforme", dataRowInforme("IdInforme"), "@IdOrigenImpresion", iIdOrigenImpresion).Rows
            Dim sCampo As String = CStr(myDataRowTabla("CampoValor"))
            If Not Datos.IsNullOrNothingOrEmpty(myDataRowTabla("NombreParametro")) Then
                ' A parameter takes only the first record's value, so in a paged group the other
                ' records do not reach it. The dictionary is the caller's own, so the values are
                ' visible in Procesar.
                parametros(CStr(myDataRowTabla("NombreParametro"))) = Datos.CogeTextoSinNulos(listaRegistros(0)(sCampo))
            Else
                ' Example: records 4 and 9 give {Clientes.IdCliente} IN [4,9]; several data types
                ' are joined with " AND ".
                sFiltro &= If(sFiltro = String.Empty, String.Empty, " AND ") & "{" & CStr(myDataRowTabla("NombreTabla")) & "." & sCampo & "} IN [" & Datos.CogeCadenaValores(listaRegistros.Select(Function(r) r(sCampo)), ","c) & "]"
            End If
        Next
        Return sFiltro
    End Function

    ''' <summary>
    ''' Runs the function that the report names (Ensamblado in the program's folder, Clase,
    ''' Funcion) on the document and the values of its parameters (up_in_Parametros_Select) taken
    ''' from the first record. Returns the path of the document it wrote.
    ''' </summary>
    Private Function EjecutarFuncionExterna(ByVal dataRowInforme As DataRow, ByVal listaRegistros As List(Of DataRow), ByVal ruta As String, ByVal mostrar As Boolean) As String
        Dim myGestorDocumentos As New Comun.Impresiones.GestorDocumentos
        myGestorDocumentos.Ruta = ruta
        myGestorDocumentos.Mostrar = mostrar
        ' The document manager must be the first argument, and the return value is read back from
        ' index 0 of this list.
        Dim myParametros As New List(Of Object) From {myGestorDocumentos}
        For Each myDataRowParametro As DataRow In Datos.Select("up_in_Parametros_Select", "@IdInforme", dataRowInforme("IdInforme")).Rows
            ' Parameter values come from the first record, in the order the procedure returns
            ' them, so a report with parameters needs at least one record in the group.
            myParametros.Add(listaRegistros(0)(CStr(myDataRowParametro("CampoValor"))))
        Next

        ' The assembly file is loaded from the program's folder, GLOBAL_Ruta.
        Dim myAssembly As Reflection.Assembly = Reflection.Assembly.LoadFrom(Declaraciones.GLOBAL_Ruta & "\" & CStr(dataRowInforme("Ensamblado")))
        Dim myObjeto As Object = Nothing
        Dim myTipo As Type = Nothing
        ' The call fills myTipo for the named class, and InvokeMember needs that type.
        Comun.WindowsAPI.CogerObjetosParaInvocacion(myAssembly, myObjeto, myTipo, CStr(dataRowInforme("Clase")))
        ' Only a public static method is found, because the flags exclude instance members and no
        ' target object is passed.
        myTipo.InvokeMember(CStr(dataRowInforme("Funcion")), Reflection.BindingFlags.InvokeMethod Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static, Nothing, Nothing, myParametros.ToArray())
        ' The function may have changed the document (a ByRef argument comes back in the array).
        Return CType(myParametros(0), Comun.Impresiones.GestorDocumentos).Ruta
    End Function

    ''' <summary>
    ''' Sends the generated files by e-mail: one e-mail an address when AgruparEmail is set (the
    ''' files without address together only when AgruparEmailsEnBlanco is set), else one e-mail a
    ''' record when AgruparInformes is set, else one a file. Through Outlook, or through the mail
    ''' form, which tells each e-mail sent.
    ''' </summary>
    Private Sub EnviarArchivos(ByVal listaArchivos As List(Of ArchivoGeneradoParaOutlook), ByVal conOutlook As Boolean)

        ' This table is both the list of e-mails Outlook reads and the data given to
        ' GenerarCorreosForm, so its four columns must match what that form expects.
        Dim myCorreos As New DataTable
        myCorreos.Columns.Add("Fila", GetType(Integer))
        myCorreos.Columns.Add("Email", GetType(String))
        myCorreos.Columns.Add("Asunto", GetType(String))
        myCorreos.Columns.Add("Archivos", GetType(ArrayList))
        ' The key decides which row a file joins; each row holds one e-mail.
        Dim myGrupos As New Dictionary(Of String, DataRow)
        For i As Integer = 0 To listaArchivos.Count - 1
            Dim myArchivo As ArchivoGeneradoParaOutlook = listaArchivos(i)
            ' By default the key is the file's index, which gives one e-mail per file.
            Dim sClave As String = i.ToString()
            ' Addresses are compared in lower case. With AgruparEmailsEnBlanco set, every file
            ' without an address shares the key "E". The "E" and "R" prefixes keep an address, a
            ' record id such as "R7" and an index such as "7" from colliding.
            If bAgruparEmail AndAlso (myArchivo.Email <> String.Empty OrElse bAgruparEmailsEnBlanco) Then
                sClave = "E" & myArchivo.Email.ToLower()
            ElseIf bAgruparInformes AndAlso myArchivo.IdRegistro <> 0 Then
                sClave = "R" & myArchivo.IdRegistro
            End If
            If Not myGrupos.ContainsKey(sClave) Then
                ' Fila is the position of the origin row in the record table, or -1 when the file
                ' covers several records.
                Dim iFila As Integer = If(myArchivo.DataRowElementoOrigen Is Nothing, -1, myDataTableElementosOrigen.Rows.IndexOf(myArchivo.DataRowElementoOrigen))
                ' The address and subject come from the first file that creates the group; files
                ' joining later do not change them.
                myGrupos(sClave) = myCorreos.Rows.Add(iFila, myArchivo.Email, Datos.CogeTextoSinNulos(myArchivo.DataRowInforme("Descripcion")), New ArrayList)
                ' Files-module attachments are added once per e-mail and before any report, and
                ' only for a record id other than 0.
                If bIncluirAdjuntosModuloArchivos AndAlso myArchivo.IdRegistro <> 0 Then
                    For Each myDataRowArchivo As DataRow In Datos.Select("up_Archivos_Select", "@IdPropietario", myArchivo.IdRegistro, "@IdTipoPropietario", iIdTipoPropietario).Rows
                        ' Only attachments that were downloaded are listed, so a failed download
                        ' is left out without stopping the e-mail.
                        If DescargarArchivoAdjunto(myDataRowArchivo) Then
                            CType(myGrupos(sClave)("Archivos"), ArrayList).Add(Comun.WindowsAPI.CogerCarpetaTemporalGalvara() & "\Adjuntos\" & CStr(myDataRowArchivo("Documento")))
                        End If
                    Next
                End If
            End If
            ' Every generated file joins its group's list, after any module attachments.
            CType(myGrupos(sClave)("Archivos"), ArrayList).Add(myArchivo.Ruta)
        Next

        If conOutlook Then
            For Each myDataRowCorreo As DataRow In myCorreos.Rows
                Dim myGestorOutlook As New Comun.Office.GestorOutlook
                myGestorOutlook.Para = CStr(myDataRowCorreo("Email"))
                myGestorOutlook.Asunto = CStr(myDataRowCorreo("Asunto"))
                myGestorOutlook.Mensaje = String.Empty
                For Each sArchivo As String In CType(myDataRowCorreo("Archivos"), ArrayList)
                    myGestorOutlook.ArchivosAdjuntos.Add(sArchivo, IO.Path.GetFileName(sArchivo))
                Next
                ' Each e-mail is either sent directly or shown for editing, one Outlook item per
                ' row.
                If bEnviarSinVisualizar Then
                    myGestorOutlook.EnviarMail()
                Else
                    myGestorOutlook.MostrarMail()
                End If
            Next
        Else
            ' The form becomes an MDI child of the main window, and when sending without preview,
            ' Enviar is called right after Show.
            myGenerarCorreosForm = New GenerarCorreosForm
            myGenerarCorreosForm.Correos = myCorreos
            myGenerarCorreosForm.MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
            myGenerarCorreosForm.Show()
            If bEnviarSinVisualizar Then myGenerarCorreosForm.Enviar()
        End If

    End Sub

End Class
