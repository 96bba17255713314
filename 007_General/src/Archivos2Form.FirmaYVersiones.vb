' Signs XML files with an electronic signature, toggles viewer mode, downloads, merges to PDF,
' prints, shows the version history of the selected grid rows, and creates new versions or
' subversions. Most actions read the checked rows of uxgrd through
' ControlUX.CogeListaRegistrosSeleccionados; VerVersiones uses only the current row. Signing and
' the four version handlers all create their new record through DuplicarRegistro. Signing then
' stores the signed bytes on the record DuplicarRegistro returns, in the storage mode of the
' source row. Errors are caught in each handler and logged with ControlErrores.Log, so no
' exception reaches the caller.
Imports Recursos
Imports Recursos.Comun

Partial Public Class Archivos2Form
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    ''' <summary>
    ''' Signs each selected XML file and saves the signed copy as a new record, leaving the source
    ''' record unchanged. Rows with a null IdArchivo are skipped. The first row that is not XML
    ''' shows a message and ends the whole run, but files signed before it stay saved.
    ''' </summary>
    Private Sub FirmarArchivo(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            Dim vDrDatos As DataRow

            ' Both a Nothing list and an empty list mean nothing was checked.
            Dim vListaRegistrosSeleccionados As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrd)
            If vListaRegistrosSeleccionados Is Nothing OrElse vListaRegistrosSeleccionados.Count = 0 Then

                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Atención")
                Exit Sub

            End If
            Me.Cursor = Cursors.WaitCursor
            For Each vDr As DataRow In vListaRegistrosSeleccionados
                If Not Comun.Datos.IsNullOrNothing(vDr("IdArchivo")) Then
                    Dim vExtension As String = ExtraerExtension(Comun.Datos.IsNullOrNothing(vDr(uxColumnDocumento.DataPropertyName), String.Empty))
                    If vExtension = "xml" Then
                        Dim Docu As New System.Xml.XmlDocument

                        ' The source XML is read from the database column when the row is stored
                        ' as varbinary. In every other mode it is read from RutaDestino joined
                        ' directly to the document name, so RutaDestino must already end with a
                        ' backslash.
                        If CInt(vDr(uxColumnModoGuardado.DataPropertyName)) = Enumerados.ModoGuardadoArchivosEntidad.ConVarbinary Then
                            vDrDatos = Comun.Datos.SelectRegistro("up_Archivos_Select_ConVarbinary", "@IdArchivo", CInt(vDr(uxColumnIdArchivo.DataPropertyName)))
                            ' If the stored Archivo is DBNull, nothing is loaded and Docu stays
                            ' empty before it is signed.
                            If Not vDrDatos Is Nothing AndAlso vDrDatos.Item("Archivo") IsNot DBNull.Value Then
                                Dim myVarbinary() As Byte

                                myVarbinary = vDrDatos.Item("Archivo")
                                Dim stream As IO.MemoryStream = New IO.MemoryStream()
                                stream.Write(myVarbinary, 0, myVarbinary.Length)
                                stream.Position = 0
                                ' The stored bytes are decoded by the xml reader from their own
                                ' declaration. The signed copy is written in that same encoding,
                                ' so both ends use the same encoding.
                                Docu.Load(stream)

                                stream.Close()

                            End If


                        Else
                            Docu.Load(CStr(vDr(uxColumnRutaDestino.DataPropertyName)) & Comun.Datos.IsNullOrNothing(vDr(uxColumnDocumento.DataPropertyName), String.Empty))
                        End If


                        ' Signs Docu in place. A missing certificate shows up as an exception with
                        ' the message "ErrorCertificateNull", which the Catch block below handles
                        ' separately.
                        ComunGeneral.Otros.FirmarArchivoXML(Docu, myPropiedadesVarias.RolFirmaElectronica, myPropiedadesVarias.NombreAplicacionFirmaElectronica)


                        Dim xBytes() As Byte

                        ' The signed text is encoded with the encoding named in the XML
                        ' declaration, if the document's first node is one. For example, a
                        ' declaration with encoding="ISO-8859-1" gives that code page, and a
                        ' document with no declaration or an empty encoding attribute falls back
                        ' to UTF-8.
                        Dim vDeclaracion As System.Xml.XmlDeclaration = TryCast(Docu.FirstChild, System.Xml.XmlDeclaration)
                        Dim vCodificacion As System.Text.Encoding = System.Text.Encoding.UTF8
                        If vDeclaracion IsNot Nothing AndAlso Not String.IsNullOrEmpty(vDeclaracion.Encoding) Then vCodificacion = System.Text.Encoding.GetEncoding(vDeclaracion.Encoding)
                        xBytes = vCodificacion.GetBytes(Docu.OuterXml)
                        '*** Vamos a crear un duplicado 
                        Dim vIdArchivo As Integer = DuplicarRegistro(vDr(uxColumnVersionPrincipal.DataPropertyName), _
                                                                     vDr(uxColumnVersionSecundaria.DataPropertyName), _
                                                                     0, _
                                                                     vDr(uxColumnNombre.DataPropertyName) & " (con firma-e)", _
                                                                     Replace(vDr(uxColumnDocumento.DataPropertyName), ".xml", " (con firma-e).xml"), _
                                                                     False, _
                                                                     Nothing, _
                                                                     1)

                        ' The copy is stored in the same mode as the source row, which decides
                        ' whether the bytes go to the database, to disk, or to both.
                        Select Case CInt(vDr(uxColumnModoGuardado.DataPropertyName))

                            Case Enumerados.ModoGuardadoArchivosEntidad.ConVarbinary
                                '*** Ahora actualizamos el varbinary con el archivo
                                Comun.Datos.Execute("up_Archivos_Update_ArchivoVarbinary", "@IdArchivo", vIdArchivo, _
                                                    "@Archivo", xBytes)
                            Case Enumerados.ModoGuardadoArchivosEntidad.ConRutaYSinSql
                                ' This appends a trailing backslash to the row's own RutaDestino,
                                ' changing the row in place, so the id-folder replacement below
                                ' can match "\id\" at the end of the path.
                                vDr("RutaDestino") = vDr("RutaDestino").ToString & IIf(vDr("RutaDestino").ToString.EndsWith("\"), String.Empty, "\")
                                ' The folder named after the old id is swapped for the new one.
                                ' For example, with RutaDestino "C:\Archivos\15", IdArchivo 15 and
                                ' new id 42, the path becomes "C:\Archivos\15\" and then
                                ' "C:\Archivos\42\". If no "\15\" segment is present, the path is
                                ' left as it is.
                                Dim vNuevaRuta As String = Replace(vDr("RutaDestino"), "\" & vDr("IdArchivo") & "\", "\" & vIdArchivo & "\")
                                Comun.Datos.ConvertirBinarioEnArchivo(vNuevaRuta & Replace(vDr(uxColumnDocumento.DataPropertyName), ".xml", " (con firma-e).xml"), xBytes)
                                Comun.Datos.Execute("up_Archivos_Update_RutaDestino", "@IdArchivo", vIdArchivo, _
                                                    "@RutaDestino", vNuevaRuta)
                            ' This is the same as the two cases above combined: the bytes go to
                            ' the varbinary column first, then to disk under the renamed id
                            ' folder, and the new path is recorded.
                            Case Enumerados.ModoGuardadoArchivosEntidad.ConVarbinaryYRuta
                                Comun.Datos.Execute("up_Archivos_Update_ArchivoVarbinary", "@IdArchivo", vIdArchivo, _
                                                    "@Archivo", xBytes)
                                vDr("RutaDestino") = vDr("RutaDestino").ToString & IIf(vDr("RutaDestino").ToString.EndsWith("\"), String.Empty, "\")
                                Dim vNuevaRuta As String = Replace(vDr("RutaDestino"), "\" & vDr("IdArchivo") & "\", "\" & vIdArchivo & "\")
                                Comun.Datos.ConvertirBinarioEnArchivo(vNuevaRuta & Replace(vDr(uxColumnDocumento.DataPropertyName), ".xml", " (con firma-e).xml"), xBytes)
                                Comun.Datos.Execute("up_Archivos_Update_RutaDestino", "@IdArchivo", vIdArchivo, _
                                                    "@RutaDestino", vNuevaRuta)
                        End Select


                    Else
                        MsgBox("El archivo seleccionado no se puede firmar digitalmente porque no es un documento xml.", _
                               MsgBoxStyle.Information, "Atención")
                        Me.Cursor = Cursors.Default
                        Return
                    End If
                End If
            Next
            Me.Cursor = Cursors.Default
        Catch ex As Exception

            Me.Cursor = Cursors.Default

            ' The exception message is compared as plain text to pick the extra log text that
            ' tells the user no certificate was chosen.
            If ex.Message = "ErrorCertificateNull" Then
                ControlErrores.Log(ex, Me, True, vbCrLf & "No se ha seleccionado ningún certificado para la firma.")
            Else
                ControlErrores.Log(ex, Me)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Toggles viewer mode. Both branches set the same properties and differ only in ModoVisor. The
    ''' form is then initialized again in the order pre-init, action handlers, resolution,
    ''' post-init, so the new properties take effect.
    ''' </summary>
    Public Overridable Sub CambiarModo(ByVal sender As Object, ByVal e As EventArgs)

        Try

            If Not myPropiedadesVisuales.ModoVisor Then

                With Me.PropiedadesVisuales
                    .CargarDatosAlIniciar = True
                    .ModoGuardadoDeshabilitado = True
                    .ModoVisor = True
                    .OcultarBotonAsignarDesasignarArchivosVisible = False
                    .OcultarBotonAsignarPropietariosVisible = False
                    .OcultarBotonEliminar = False
                    .OcultarBotonModificar = False
                    .OcultarBotonNuevo = False
                    .OcultarFiltros = True

                    .SeleccionarTodo = False
                End With

            Else

                With Me.PropiedadesVisuales
                    .CargarDatosAlIniciar = True
                    .ModoGuardadoDeshabilitado = True
                    .ModoVisor = False
                    .OcultarBotonAsignarDesasignarArchivosVisible = False
                    .OcultarBotonAsignarPropietariosVisible = False
                    .OcultarBotonEliminar = False
                    .OcultarBotonModificar = False
                    .OcultarBotonNuevo = False
                    .OcultarFiltros = True

                    .SeleccionarTodo = False
                End With

                ' On leaving viewer mode, each checked row's image is removed from the panel and
                ' the row is unchecked before the image and inserted-id lists are cleared.
                ' Clearing the lists first would leave panels behind.
                For Each vFilaGrid As DataGridViewRow In uxgrd.Rows
                    If CBool(Recursos.Comun.Datos.IsNullOrNothing(vFilaGrid.Cells(uxColumnCheckBox.Name).Value, False)) Then
                        EliminarImagenEnPanel(vFilaGrid)
                        vFilaGrid.Cells(uxColumnCheckBox.Name).Value = 0
                    End If
                Next

                myListGroupBoxImagenes.Clear()


                myListOfIdsArchivosInsertados.Clear()

                Me.ResumeLayout()

            End If

            'Establecemos los parametros
            Me.PreInicializacion()
            Me.EstablecerManejadoresAcciones()

            Me.ControlarResolucion()
            Me.PostInicializacion()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub


    ''' <summary>
    ''' Downloads each selected file into a folder the user picks. The Finally block disposes the
    ''' dialog even when the method leaves early through Exit Sub.
    ''' </summary>
    Private Sub uxToolStripButtonDescargar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim vGestorOutlook As New Recursos.Comun.Office.GestorOutlook()
        Dim SaveFile As FolderBrowserDialog = New FolderBrowserDialog()

        Try

            Dim vListaRegistrosSeleccionados As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrd)
            If vListaRegistrosSeleccionados.Count = 0 Then

                MsgBox("Seleccione un registro.", _
                       MsgBoxStyle.Information, "Descargar archivo.")
                Exit Sub
            End If

            SaveFile.ShowNewFolderButton = True

            If SaveFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
                For Each vDr As DataRow In vListaRegistrosSeleccionados

                    If Not Comun.Datos.IsNullOrNothing(vDr("IdArchivo")) Then
                        ' The target path is the chosen folder plus the document name. If
                        ' Documento is null, the path is just the folder followed by a backslash.
                        BajarArchivo(vDr("IdArchivo"), _
                                     SaveFile.SelectedPath() & "\" & Comun.Datos.IsNullOrNothing(vDr("Documento"), ""), _
                                     True, _
                                     False)
                    End If

                Next
            End If



        Catch ex As Exception

            ControlErrores.Log(ex, Me)
        Finally
            SaveFile.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' Downloads the selected PDF, image and Word files to the temporary folder and passes their
    ''' paths, in selection order, to CombinarArchivosPdf.
    ''' </summary>
    Private Sub uxToolStripButtonCombinarPdf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim vListaRegistrosSeleccionados As New List(Of DataRow)
        Dim A As New List(Of String)

        Try
            vListaRegistrosSeleccionados = ControlUX.CogeListaRegistrosSeleccionados(uxgrd)
            If vListaRegistrosSeleccionados Is Nothing OrElse vListaRegistrosSeleccionados.Count <= 0 Then

                MsgBox("Debe seleccionar archivos ""pdf"" y ""jpg"" .", MsgBoxStyle.Information, "Combinar archivos pdf")
                Exit Sub

            End If

            Dim vExtension As String
            Dim sNombreArchivo As String

            For iDr As Integer = 0 To vListaRegistrosSeleccionados.Count - 1

                With vListaRegistrosSeleccionados(iDr)
                    If Not Comun.Datos.IsNullOrNothing(.Item("IdArchivo")) Then
                        vExtension = ExtraerExtension(Comun.Datos.IsNullOrNothing(.Item("Documento"), String.Empty))
                        ' No está incluido en el If, pero se podría usar el mismo código para descargar los archivos xml
                        If InStr(vExtension, "pdf") <> 0 OrElse InStr(vExtension, "jpg") <> 0 OrElse InStr(vExtension, "jpeg") <> 0 OrElse InStr(vExtension, "doc") <> 0 OrElse InStr(vExtension, "docx") <> 0 Then


                            ' The id is joined directly to the document name with no separator.
                            ' For example, id 42 and "plano.pdf" give "42plano.pdf" in the
                            ' temporary folder, so files with the same name from different records
                            ' do not collide.
                            sNombreArchivo = Declaraciones.sCarpetaTemporalArchivos & "\" & .Item("IdArchivo") & .Item("Documento")
                            Dim gesDescarga As New Recursos.ModuloArchivos.GestorArchivos2
                            ' The temp copy is downloaded again each time so it matches the
                            ' stored file.
                            gesDescarga.DescargarArchivo(CInt(.Item("IdArchivo")), sNombreArchivo, Nothing, False, False)

                            ' If any download leaves no file on disk, the whole merge is abandoned
                            ' without a message.
                            If Not My.Computer.FileSystem.FileExists(sNombreArchivo) Then
                                Exit Sub
                            End If

                            A.Add(sNombreArchivo)
                        End If

                    End If

                End With
            Next
            ' This is reached even when no row matched an extension, in which case an empty list
            ' is passed.
            Recursos.Comun.Impresiones.CombinarArchivosPdf(A, True, "", Nothing)

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Prints each selected row with a non-null IdArchivo, one at a time, through ImprimirArchivo.
    ''' </summary>
    Private Sub ImprimirVariosArchivos(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim vListaRegistrosSeleccionados As New List(Of DataRow)
        Dim vNombreCompleto As String = String.Empty
        Try
            vListaRegistrosSeleccionados = ControlUX.CogeListaRegistrosSeleccionados(uxgrd)
            If vListaRegistrosSeleccionados Is Nothing OrElse vListaRegistrosSeleccionados.Count <= 0 Then

                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Imprimir")
                Exit Sub

            End If

            For Each vDr As DataRow In vListaRegistrosSeleccionados

                If Not Recursos.Comun.Datos.IsNullOrNothing(vDr("IdArchivo")) Then
                    vNombreCompleto = Declaraciones.sCarpetaTemporalArchivos & "\" & CStr(vDr("IdArchivo")) & vDr("Documento")
                    ImprimirArchivo(vDr)
                End If
            Next
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the version grid for the current row. A second click hides the grid without
    ''' reloading it.
    ''' </summary>
    Private Sub VerVersiones(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim vDr As DataRow = ControlUX.CogeRegistroActual(uxgrd)
            If vDr Is Nothing Then

                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub

            End If

            ' A row whose id is still DBNull has no stored versions, so nothing is shown.
            If vDr(Me.NombreIdRegistro) Is DBNull.Value Then
                Exit Sub
            End If

            If uxgrdDetalles.Visible Then
                uxgrdDetalles.Visible = False

            Else

                Dim vDt As DataTable
                ' The version family is keyed by IdArchivoPadre, falling back to IdArchivo when
                ' the row has no parent. This lets both the original and any of its versions list
                ' the same set of records.
                If CStr(Comun.Datos.IsNullOrNothing(Comun.Datos.IsNullOrNothing(vDr(uxColumnIdArchivoPadre.DataPropertyName), vDr(uxColumnIdArchivo.DataPropertyName)), "")) = "" Then
                    uxgrdDetalles.DataSource = Nothing
                Else
                    vDt = Comun.Datos.Select("up_Archivos_Select_SinArchivo", "@IdArchivoPadre", Comun.Datos.IsNullOrNothing(vDr(uxColumnIdArchivoPadre.DataPropertyName), vDr(uxColumnIdArchivo.DataPropertyName)))
                    ControlUX.CargaGrid(vDt, uxgrdDetalles)

                End If
                uxgrdDetalles.AutoGenerateColumns = False

                'Ajustamos el tamaño
                uxgrdDetalles.MinimumSize = uxgrdDetalles.Size

                uxgrdDetalles.Visible = True
                uxgrdDetalles.BorderStyle = BorderStyle.FixedSingle
                ' The popup is placed just past the VerVersiones column and one row height below
                ' the top of the selected cell. It stretches to the right edge of uxgrd and is a
                ' quarter of its height, so 400 pixels gives 100. This requires at least one
                ' selected cell in uxgrd.
                uxgrdDetalles.Location = New System.Drawing.Point(uxgrd.GetCellDisplayRectangle(uxgrd.SelectedCells(0).ColumnIndex, uxgrd.SelectedCells(0).RowIndex, True).Location.X + uxgrd.Left + uxColumnVerVersiones.Width, uxgrd.GetCellDisplayRectangle(uxgrd.SelectedCells(0).ColumnIndex, uxgrd.SelectedCells(0).RowIndex, True).Location.Y + uxgrd.Top + uxgrd.RowTemplate.Height)
                uxgrdDetalles.Width = uxgrd.Width - (uxgrd.GetCellDisplayRectangle(uxgrd.SelectedCells(0).ColumnIndex, uxgrd.SelectedCells(0).RowIndex, True).Location.X + uxgrd.Left + uxColumnVerVersiones.Width)
                uxgrdDetalles.Height = uxgrd.Height / 4
                uxgrdDetalles.Focus()

                ' The column order is set in code each time the grid opens, so the version grid
                ' shows document, version and the action icons first, whatever the designer order
                ' is.
                uxgrdDetalles.Columns(uxColumnDocumento2.Name).DisplayIndex = 0
                uxgrdDetalles.Columns(uxColumnVersion2.Name).DisplayIndex = 1
                uxgrdDetalles.Columns(uxColumnIcono2.Name).DisplayIndex = 2
                uxgrdDetalles.Columns(uxColumnAbrir2.Name).DisplayIndex = 3
                uxgrdDetalles.Columns(uxColumnDescargar2.Name).DisplayIndex = 4
                uxgrdDetalles.Columns(uxColumnImprimir2.Name).DisplayIndex = 5
                uxgrdDetalles.Columns(uxColumnEnviarCorreo2.Name).DisplayIndex = 6
                uxgrdDetalles.Columns(uxColumnNombre2.Name).DisplayIndex = 9
                uxgrdDetalles.Columns(uxColumnUsuarioModificacion2.Name).DisplayIndex = 10
                uxgrdDetalles.Columns(uxColumnTipoUsuarioModificacion2.Name).DisplayIndex = 11
                uxgrdDetalles.Columns(uxColumnFechaCreacion2.Name).DisplayIndex = 12
                uxgrdDetalles.Columns(uxColumnFechaModificacion2.Name).DisplayIndex = 13
                uxgrdDetalles.Columns(uxColumnFechaCreacionRegistro2.Name).DisplayIndex = 14
                uxgrdDetalles.Columns(uxColumnFechaModificacionRegistro2.Name).DisplayIndex = 15
                uxgrdDetalles.Columns(uxColumnCodigo2.Name).DisplayIndex = 16
                uxgrdDetalles.Columns(uxColumnCarpeta2.Name).DisplayIndex = 17

                Me.PonerIconosDetalles(sender, Nothing)

            End If

        Catch ex As Exception

            ControlErrores.Log(ex, Me)

        End Try
    End Sub

    ''' <summary>
    ''' The four version handlers differ only in the first three arguments to DuplicarRegistro: 1,0
    ''' for a new version and 0,1 for a subversion, and 1 to copy the file or 0 without it, matching
    ''' each prompt. Only Yes proceeds; both No and Cancel do nothing.
    ''' </summary>
    Private Sub NuevaVersionConArchivo(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            If MsgBox("¿Desea crear una nueva versión, copiando el archivo y asignandolo a los mismos propietarios?", MsgBoxStyle.YesNoCancel, "Copiar archivo") = MsgBoxResult.Yes Then
                DuplicarRegistro(1, 0, 1, Nothing, Nothing, True, Nothing, 1)

            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Private Sub NuevaSubversionConArchivo(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            If MsgBox("¿Desea crear una nueva subversión, copiando el archivo y asignandolo a los mismos propietarios?", MsgBoxStyle.YesNoCancel, "Copiar archivo") = MsgBoxResult.Yes Then
                DuplicarRegistro(0, 1, 1, Nothing, Nothing, True, Nothing, 1)

            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub NuevaVersionSinArchivo(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            If MsgBox("¿Desea crear una nueva versión sin copia del archivo existente, para asignar uno nuevo a los mismos propietarios?", MsgBoxStyle.YesNoCancel, "Copiar archivo") = MsgBoxResult.Yes Then
                DuplicarRegistro(1, 0, 0, Nothing, Nothing, True, Nothing, 1)

            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub NuevaSubversionSinArchivo(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            If MsgBox("¿Desea crear una nueva subversión sin copia de larchivo existente,  para asignar uno nuevo a los mismos propietarios?", MsgBoxStyle.YesNoCancel, "Copiar archivo") = MsgBoxResult.Yes Then
                DuplicarRegistro(0, 1, 0, Nothing, Nothing, True, Nothing, 1)

            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

End Class
