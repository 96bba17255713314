' Implements the actions of the file list form: unlinking a file from an owner, editing, deleting,
' printing, duplicating, copying to another owner, mailing, signing XML and switching between list
' and viewer mode. Most actions start from the grid's current or selected rows and read columns
' such as IdArchivo, ModoGuardado, RutaDestino and Documento. They then branch on the storage mode
' to reach the content in the database, a local path, a web folder or an FTP server. Database
' changes go through stored procedures, after which the in-memory row is dropped and
' ActualizaContador refreshes the count. Copies fetched into a temporary folder for printing or
' mailing are deleted once the dialog or mail window returns.
Imports Recursos.Comun
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Validaciones
Imports Recursos.Comun.Traducciones
Imports Recursos.Comun.WindowsAPI
Imports Recursos.Comun.Actualizacion
Imports Recursos.Comun.ConstantesComunes
Imports Recursos.Comun.Office
Imports Recursos.ModuloArchivos

Imports General.Declaraciones
Imports General.ComunGeneral.Otros
Imports General.ComunGeneral.ControlUX
Imports General.ComunGeneral.ConstantesComunesGeneral

Imports Recursos
Imports Recursos.Comun.Seguridad

Imports System.Data.SqlClient

Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.Text

Partial Public Class ArchivosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

#Region "Metodos publicos"

    ''' <summary>
    ''' Removes only the link between the current file and its owner, identified by
    ''' IdArchivoPropietario; the file record itself is left untouched.
    ''' </summary>
    Private Sub DesasignarArchivo(sender As Object, e As EventArgs)

        Try
            Dim oDRArchivoAsociado As DataRow = CogeRegistroActual(myDataGridView)

            If oDRArchivoAsociado Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Desasignar archivo.")
            Else

                If MsgBox("¿Esta seguro de desasignar el archivo al propietario?", MsgBoxStyle.YesNo, "Desasignación") = MsgBoxResult.Yes Then
                    ' The database link is deleted first. The local row is removed only if this
                    ' call does not throw, so a failed delete leaves the grid unchanged.
                    Execute("up_Archivos_Propietarios_Delete", "@IdArchivoPropietario", oDRArchivoAsociado("IdArchivoPropietario"))

                    oDRArchivoAsociado.Delete()
                    ' Delete only marks an existing row as Deleted; AcceptChanges removes it from
                    ' myDataTable outright, so the counter below sees the reduced row count.
                    myDataTable.AcceptChanges()

                    ActualizaContador()

                End If

            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Before handing over to the base edit, warns when the same file is linked to several owners,
    ''' because a change to the file reaches every one of them.
    ''' </summary>
    Public Overrides Sub Modificar(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim oDRArchivo As DataRow
        Dim oDT As DataTable

        oDRArchivo = CogeRegistroActual(myDataGridView)

        If oDRArchivo Is Nothing Then
            MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificar")
        Else

            ' A row with no id yet has nothing stored to edit, so the method returns without a
            ' message.
            If oDRArchivo(Me.NombreIdRegistro) Is DBNull.Value Then Exit Sub

            ' Each returned row is one owner link for this IdArchivo.
            oDT = [Select]("up_Archivos_Propietarios_Select_Simple", "@IdArchivo", oDRArchivo("IdArchivo"))

            ' Asks only when there is more than one link. For example, 3 links give "asignado a 3
            ' registros distintos". Any answer but Yes, including Cancel, aborts the edit.
            If oDT.Rows.Count > 1 AndAlso MsgBox("Va a modificar un archivo que está asignado a " & oDT.Rows.Count & " registros distintos." & vbNewLine & "¿Desea continuar?", MsgBoxStyle.YesNoCancel, "Modificar") <> MsgBoxResult.Yes Then Exit Sub

            MyBase.Modificar(sender, e)

        End If

    End Sub

    ''' <summary>
    ''' Deletes the record in a fixed order: confirmation, database rows, then the stored content
    ''' for its storage mode, then the grid row. A failure anywhere is logged with a generic
    ''' message.
    ''' </summary>
    Public Overrides Sub Eliminar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim oDRArchivo As DataRow
            Dim sRuta As String
            Dim sRuta1 As String
            Dim iId As Integer

            oDRArchivo = CogeRegistroActual(myDataGridView)

            If oDRArchivo Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
            Else
                If oDRArchivo(Me.NombreIdRegistro) Is DBNull.Value Then Exit Sub

                'No se puede borrar ya que se está visualizando
                If AvisoEnUso("No se puede eliminar el registro seleccionado porque se está visualizando.", oDRArchivo) Then Exit Sub

                If MsgBox("¿Confirma la eliminación del registro?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, "Confirmación") = MsgBoxResult.Yes Then

                    If Not ComprobacionEliminar() Then Exit Sub

                    Me.Cursor = Cursors.WaitCursor
                    ' The id is read here, before the row is deleted, because a DataRow marked
                    ' Deleted can no longer be read by column; iId is needed at the end to update
                    ' myListOfIdsArchivosInsertados.
                    iId = oDRArchivo(Me.NombreIdRegistro)

                    ' In viewer mode a checked row has its image shown in the panel, so that image
                    ' is removed before the record disappears.
                    If bModoVisor AndAlso CBool(myDataGridView.SelectedRows(0).Cells(uxColumnCheckBox.Index).Value) = True Then
                        EliminarImagenEnPanel(myDataGridView.SelectedRows(0))
                    End If

                    Select Case iTipoAccesoDatos
                        ' Generic mode removes the record and also its specific-field data keyed
                        ' by the file-type owner id. The custom mode delegates to
                        ' EliminarPersonalizado.
                        Case TipoAccesoDatosFormulario.TipoConSPGeneralesConSQLGalvara
                            Execute(ProcDelete, NombreId, oDRArchivo(Me.NombreIdRegistro))
                            Execute("up_CamposEspecificosDatos_Delete", "@IdCampoEspecificoTipoPropietario", iIdCampoEspecificoTipoPropietarioArchivosTipos, "@IdPropietarioDato", oDRArchivo(Me.NombreIdRegistro))

                        Case TipoAccesoDatosFormulario.TipoConSPPersonalizadosConSQLGalvara
                            EliminarPersonalizado(oDRArchivo(Me.NombreIdRegistro))
                    End Select

                    ' sRuta is the full file path and sRuta1 only the file name; together they let
                    ' the folder holding the file be worked out below.
                    sRuta = oDRArchivo("RutaDestino").ToString & oDRArchivo("Documento").ToString
                    sRuta1 = oDRArchivo("Documento").ToString

                    Select Case oDRArchivo("ModoGuardado")
                        Case TipoModoGuardado.GuardarEnAlmacenamientoGalvara
                            If IsNullOrNothing(oDRArchivo("RutaDestino"), String.Empty) <> String.Empty Then
                                If My.Computer.FileSystem.FileExists(sRuta) Then
                                    ' Removes the folder containing the file, not just the file.
                                    ' Example: sRuta "C:\Arch\15\a.pdf" and sRuta1 "a.pdf" give
                                    ' InStr 12, so Left takes 10 characters, "C:\Arch\15", without
                                    ' the trailing backslash.
                                    My.Computer.FileSystem.DeleteDirectory(Strings.Left(sRuta, InStr(sRuta, sRuta1) - 2), FileIO.DeleteDirectoryOption.DeleteAllContents)

                                    ' If the file is still there after deleting the folder, the
                                    ' user lacked rights. The database rows are already gone at
                                    ' this point, and the grid row is kept.
                                    If My.Computer.FileSystem.FileExists(sRuta) Then
                                        MsgBox("No tiene permisos para eliminar el archivo en la ruta: " & sRuta, MsgBoxStyle.Information, "Eliminar")
                                        Exit Sub
                                    End If
                                End If
                            End If

                        Case TipoModoGuardado.GuardarEnAlmacenamientoWeb
                            'Eliminar carpeta y archivo dentro de ella
                            Dim oReq As System.Net.WebRequest = System.Net.WebRequest.Create(Replace(oDRArchivo("DireccionWeb"), "/" & oDRArchivo("IdArchivo") & "/", "/") & "BorrarCarpeta.aspx?IdArchivo=" & oDRArchivo("IdArchivo"))
                            ' Only the request's completion matters; the response body is not read
                            ' and the stream is closed at once.
                            Dim resp As System.Net.WebResponse = oReq.GetResponse()
                            Dim dataStream As System.IO.Stream = resp.GetResponseStream()
                            dataStream.Close()
                            resp.Close()

                        Case TipoModoGuardado.GuardarEnAlmacenamientoFTP
                            ' The FTP URI carries user, password, server, an IdArchivo folder and
                            ' the document name, matching the layout in which each file has its
                            ' own folder.
                            Dim sServidor As String = "ftp://" & oDRArchivo("UsuarioFtp") & ":" & oDRArchivo("ContrasenaFtp") & "@" & oDRArchivo("ServidorFtp") & "/" & oDRArchivo("IdArchivo") & "/" & oDRArchivo("Documento")

                            ' The per-file folder is removed only when the file itself was
                            ' deleted, because a folder that still holds files cannot be removed.
                            If EliminaArchivo(sServidor) Then
                                sServidor = "ftp://" & oDRArchivo("UsuarioFtp") & ":" & oDRArchivo("ContrasenaFtp") & "@" & oDRArchivo("ServidorFtp") & "/" & oDRArchivo("IdArchivo") & "/"
                                EliminaCarpeta(sServidor)
                            End If
                    End Select

                    Me.Cursor = Cursors.Default

                    ' The row is only marked Deleted here, with no AcceptChanges, unlike
                    ' DesasignarArchivo.
                    oDRArchivo.Delete()

                    ActualizaContador()

                    myListOfIdsArchivosInsertados.Remove(iId)
                End If
            End If
        Catch ex As Exception
            Log(ex, Me, True, "No se ha podido borrar el registro.")
        End Try
    End Sub

    ''' <summary>
    ''' Override hook called from Eliminar in custom data-access mode; in this class it does
    ''' nothing.
    ''' </summary>
    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub

    ''' <summary>
    ''' Opens the file in VisualizadorForm with printing enabled. Content kept on disk is read in
    ''' place; content in the database, on FTP or on the web is first downloaded to
    ''' sCarpetaTemporalArchivos.
    ''' </summary>
    Private Sub Imprimir(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim oDRArchivo As DataRow
        Dim oVisorForm As New VisualizadorForm
        Try
            oDRArchivo = CogeRegistroActual(uxgrd)

            If oDRArchivo Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Imprimir")
            Else
                Select Case oDRArchivo("ModoTrabajo")
                    Case TipoModoTrabajo.Normal, TipoModoTrabajo.AccesoDirecto

                        'Comprobamos si hay archivo asociado
                        If IsNullOrNothing(oDRArchivo("Documento"), "") = "" Then
                            MsgBox("Este registro no tiene todavía ningún archivo asignado.", MsgBoxStyle.Information, "Abrir")
                            Exit Sub
                        End If

                        'Comprobar si esta guardado dentro de la base de datos o fuera de ella.
                        If oDRArchivo("ModoGuardado") <> TipoModoGuardado.GuardarEnBaseDeDatos AndAlso oDRArchivo("ModoGuardado") <> TipoModoGuardado.GuardarEnAlmacenamientoFTP AndAlso oDRArchivo("ModoGuardado") <> TipoModoGuardado.GuardarEnAlmacenamientoWeb Then
                            If Not My.Computer.FileSystem.FileExists(oDRArchivo("RutaDestino") & "\" & oDRArchivo("Documento")) Then
                                MsgBox("No tiene acceso a la ruta donde se encuentra el archivo.", MsgBoxStyle.Information, "Imprimir")
                                Exit Sub
                            Else
                                oVisorForm.Ruta = oDRArchivo("RutaDestino") & "\" & oDRArchivo("Documento")
                            End If
                        Else
                            ' BajarArchivo returning False ends the method without a message; the
                            ' visor is still disposed in Finally.
                            If (Not BajarArchivo(oDRArchivo("IdArchivo"), sCarpetaTemporalArchivos & oDRArchivo("Documento"), "", oDRArchivo("ModoGuardado"), oDRArchivo("Documento"), IsNullOrNothing(oDRArchivo("ServidorFtp"), ""), IsNullOrNothing(oDRArchivo("UsuarioFtp"), ""), IsNullOrNothing(oDRArchivo("ContrasenaFtp"), ""), False, False)) Then Exit Sub
                            oVisorForm.Ruta = sCarpetaTemporalArchivos & "\" & oDRArchivo("Documento")
                        End If

                        'Hacer visible el formulario con el pdf cargado
                        oVisorForm.Imprimir = True
                        ' ShowDialog blocks until the visor closes, so the temporary file is not
                        ' deleted while it is open.
                        oVisorForm.ShowDialog()

                        'eliminamos el archivo de la carpeta temporal
                        If My.Computer.FileSystem.FileExists(sCarpetaTemporalArchivos & "\" & oDRArchivo("Documento")) Then
                            My.Computer.FileSystem.DeleteFile(sCarpetaTemporalArchivos & "\" & oDRArchivo("Documento"))
                        End If

                    Case TipoModoTrabajo.CarpetaTrabajo
                        MsgBox("Las carpetas de trabajo no se pueden copiar.", MsgBoxStyle.Information, "Copiar archivo")
                End Select
            End If
        Catch ex As Exception
            Log(ex, Me)
        Finally
            ' Disposing in Finally frees the visor on every exit path, including the early Exit
            ' Sub calls.
            oVisorForm.Dispose()
        End Try
    End Sub

    Private Sub DuplicarToolStripMenuItem_Click(sender As Object, e As EventArgs)
        If MsgBox("¿Desea copiar el archivo, creando un nuevo archivo igual y asociado a los mismos registros?", MsgBoxStyle.YesNoCancel, "Copiar archivo") = MsgBoxResult.Yes Then
            ' Duplicates the current record together with its owner links, as the question says.
            DuplicarRegistro(0, 0, 1, Nothing, Nothing, True)
        End If
    End Sub

    Private Sub CopiarArchivoPropietario(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim oDRArchivo As DataRow

        ' A new dialog instance is created on each call, even when no row is selected.
        myArchivoCopiarOtroPropietarioModiForm = New ArchivoCopiarOtroPropietarioModiForm

        oDRArchivo = CogeRegistroActual(uxgrd)

        If oDRArchivo Is Nothing Then
            MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Marchar")
        Else
            Select Case oDRArchivo("ModoTrabajo")
                Case TipoModoTrabajo.AccesoDirecto
                    MsgBox("Los accesos directos no se pueden copiar.", MsgBoxStyle.Information, "Copiar archivo")
                Case TipoModoTrabajo.CarpetaTrabajo
                    MsgBox("Las carpetas de trabajo no se pueden copiar.", MsgBoxStyle.Information, "Copiar archivo")
                ' Only plain files can be copied to another owner; the dialog receives the
                ' IdArchivo to copy.
                Case TipoModoTrabajo.Normal
                    With myArchivoCopiarOtroPropietarioModiForm
                        .Id = oDRArchivo("IdArchivo")
                    End With

                    myArchivoCopiarOtroPropietarioModiForm.ShowDialog()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Builds one mail with every selected file attached and shows it to the user for editing and
    ''' sending.
    ''' </summary>
    Private Sub EnviarCorreo(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim oGestorOutlook As New GestorOutlook
        Try
            Dim lista As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrd)

            If lista.Count = 0 Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Enviar correo.")
            Else
                For Each oDRArchivo As DataRow In lista
                    ' Files in Galvara storage are attached straight from their path. All others
                    ' need a local copy in the temporary folder first.
                    If CInt(oDRArchivo("ModoGuardado")) = TipoModoGuardado.GuardarEnAlmacenamientoGalvara Then
                        oGestorOutlook.ArchivosAdjuntos.Add(oDRArchivo("RutaDestinoTexto") & oDRArchivo("Documento"), oDRArchivo("Documento"))
                    Else
                        'bajamos el archivo en la carpeta temporal GalvaRa
                        If BajarArchivo(CInt(oDRArchivo("IdArchivo")), CogerCarpetaTemporalGalvara() & oDRArchivo("Documento"), "", oDRArchivo("ModoGuardado"), oDRArchivo("Documento"), IsNullOrNothing(oDRArchivo("ServidorFtp"), ""), IsNullOrNothing(oDRArchivo("UsuarioFtp"), ""), IsNullOrNothing(oDRArchivo("ContrasenaFtp"), ""), False, False) Then
                            oGestorOutlook.ArchivosAdjuntos.Add(CogerCarpetaTemporalGalvara() & oDRArchivo("Documento"), oDRArchivo("Documento"))
                        End If
                    End If
                Next
                ' Subject and body are left empty for the user to fill in the mail window.
                oGestorOutlook.Asunto = String.Empty
                oGestorOutlook.Mensaje = String.Empty
                oGestorOutlook.MostrarMail()
                ' Only copies downloaded for files not in Galvara storage are deleted here.
                For Each oDRArchivo As DataRow In lista
                    If CInt(oDRArchivo("ModoGuardado")) <> TipoModoGuardado.GuardarEnAlmacenamientoGalvara AndAlso My.Computer.FileSystem.FileExists(CogerCarpetaTemporalGalvara() & oDRArchivo("Documento")) Then
                        My.Computer.FileSystem.DeleteFile(CogerCarpetaTemporalGalvara() & oDRArchivo("Documento"))
                    End If
                Next
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub


    ''' <summary>
    ''' Firma un archivo electronicament.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>Solo disponible para archivos con extension XML</remarks>
    Private Sub FirmarArchivo(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim id As Integer

        Try
            Dim lista As List(Of DataRow) = ControlUX.CogeListaRegistrosSeleccionados(uxgrd)

            ' Null and empty selections are both rejected before the wait cursor is set.
            If lista Is Nothing OrElse lista.Count = 0 Then MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Atención") : Exit Sub

            Me.Cursor = Cursors.WaitCursor
            For Each dr As DataRow In lista
                Dim extension As String = ExtraerExtension(IsNullOrNothing(dr(uxColumnDocumento.DataPropertyName), String.Empty))
                ' The loop stops at the first row that is not XML, so rows before it are already
                ' signed and duplicated.
                If extension = "xml" Then
                    'Obtenemos el documento XML y la guardamos en un documento binario
                    Dim objeto As New System.Xml.XmlDocument()
                    ' With no resolver, external DTDs and entities named in the XML are not
                    ' fetched while it loads.
                    objeto.XmlResolver = Nothing
                    Dim archivo() As Byte
                    Dim StreamArchivo As System.IO.MemoryStream
                    Dim Datos As String
                    Dim drArchivo As DataRow

                    ' Content in the database is read from its varbinary column and decoded as
                    ' UTF-8. Any other mode loads the file from RutaDestino plus Documento.
                    If CInt(dr(uxColumnModoGuardado.DataPropertyName)) = TipoModoGuardado.GuardarEnBaseDeDatos Then
                        drArchivo = SelectRegistro("up_Archivos_Select_ConVarbinary", "@IdArchivo", CInt(dr(uxColumnIdArchivo.DataPropertyName)))
                        If drArchivo IsNot Nothing AndAlso drArchivo("Archivo") IsNot DBNull.Value Then
                            archivo = CType(drArchivo("Archivo"), Byte())
                            StreamArchivo = New System.IO.MemoryStream()
                            StreamArchivo.Write(archivo, 0, archivo.Length)
                            StreamArchivo.Position = 0

                            objeto.LoadXml(System.Text.Encoding.UTF8.GetString(StreamArchivo.ToArray()))
                            StreamArchivo.Close()
                        End If
                    Else
                        objeto.Load(dr(uxColumnRutaDestino.DataPropertyName) & IsNullOrNothing(dr(uxColumnDocumento.DataPropertyName), String.Empty))
                    End If

                    FirmarArchivoXML(objeto, sRolFirmaElectronica, sNombreAplicacionFirmaElectronica)

                    ' The signed XML is serialized back to UTF-8 bytes so it can be written both
                    ' to the varbinary column and to disk.
                    archivo = System.Text.Encoding.UTF8.GetBytes(objeto.OuterXml)

                    ' The new record takes the original's version numbers. Example: name "Factura"
                    ' becomes "Factura (con firma-e)" and document "f.xml" becomes "f (con
                    ' firma-e).xml". The returned id addresses the copy in the steps below.
                    id = DuplicarRegistro(CInt(dr(uxColumnVersionPrincipal.DataPropertyName)), CInt(dr(uxColumnVersionSecundaria.DataPropertyName)), 0, dr(uxColumnNombre.DataPropertyName) & " (con firma-e)", Replace(dr(uxColumnDocumento.DataPropertyName), ".xml", " (con firma-e).xml"), False)

                    ' Only these three modes store the signed bytes for the new record.
                    Select Case CInt(dr(uxColumnModoGuardado.DataPropertyName))
                        Case TipoModoGuardado.GuardarEnBaseDeDatos
                            Execute("up_Archivos_Update_ArchivoVarbinary", "@IdArchivo", id, "@Archivo", archivo)

                        Case TipoModoGuardado.GuardarEnAlmacenamientoGalvara
                            ' The folder is built as the storage root plus the new id. Example:
                            ' sRutaDestino "D:\Docs" and id 42 give "D:\Docs\42\", and the
                            ' backslash is added only when missing.
                            Datos = sRutaDestino & IIf(sRutaDestino.EndsWith("\"), String.Empty, "\") & id & "\"
                            ConvertirBinarioEnArchivo(Datos & dr(uxColumnDocumento.DataPropertyName), archivo)
                            Execute("up_Archivos_Update_RutaDestino", "@IdArchivo", id, "@RutaDestino", Datos)

                        ' This mode stores the signed bytes in the database and also writes them
                        ' to disk, recording RutaDestino for the new id.
                        Case TipoModoGuardado.GuardarEnMemoria
                            Execute("up_Archivos_Update_ArchivoVarbinary", "@IdArchivo", id, "@Archivo", archivo)

                            'Si el documento viene "desde guardar en memoria a base de datos"
                            Datos = sRutaDestino & IIf(Me.sRutaDestino.EndsWith("\"), String.Empty, "\") & id & "\"
                            ConvertirBinarioEnArchivo(Datos & dr(uxColumnDocumento.DataPropertyName), archivo)
                            Execute("up_Archivos_Update_RutaDestino", "@IdArchivo", id, "@RutaDestino", Datos)
                    End Select

                Else
                    MsgBox("El archivo seleccionado no se puede firmar digitalmente porque no es un documento xml.", MsgBoxStyle.Information, "Atención")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

            Next
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' The message text "ErrorCertificateNull" is matched to show a specific explanation
            ' when no certificate was chosen; other errors are logged as they are.
            If ex.Message = "ErrorCertificateNull" Then
                Log(ex, Me, True, vbCrLf & "No se ha seleccionado ningún certificado para la firma.")
            Else
                Log(ex, Me)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Toggles bModoVisor and resets the form flags, then re-runs the initialization sequence so
    ''' the form rebuilds for the new mode. Apart from bModoVisor, both branches set the same
    ''' values.
    ''' </summary>
    Private Sub CambiarModo(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim oRow As DataGridViewRow

        Try
            If bModoVisor = False Then

                bCargarDatosAlIniciar = True
                bModoGuardadoEnabled = True
                bModoVisor = True
                bAsignarDesasignarArchivosVisible = False
                bAsignarPropietariosVisible = False
                bOcultarBotonEliminar = False
                bOcultarBotonModificar = False
                bOcultarBotonNuevo = False
                bSinFiltros = True
                bSeleccionarTodo = False

            Else

                bCargarDatosAlIniciar = True
                bModoGuardadoEnabled = True
                bModoVisor = False
                bAsignarDesasignarArchivosVisible = False
                bAsignarPropietariosVisible = False
                bOcultarBotonEliminar = False
                bOcultarBotonModificar = False
                bOcultarBotonNuevo = False
                bSinFiltros = True
                bSeleccionarTodo = False

                ' Leaving viewer mode unchecks every checked row and removes its image from the
                ' panel before the tracking lists are cleared.
                For Each oRow In uxgrd.Rows
                    If CBool(IsNullOrNothing(oRow.Cells(uxColumnCheckBox.Name).Value, False)) = True Then
                        oRow.Cells(uxColumnCheckBox.Name).Value = 0
                        EliminarImagenEnPanel(oRow)
                    End If
                Next

                myListOfIdsArchivosInsertados.Clear()

                myListGroupBoxImagenes.Clear()

            End If

            ' PreInicializacion, EstablecerManejadoresAcciones, ControlarResolucion and
            ' PostInicializacion run in this order to rebuild the form with the new flags.
            PreInicializacion()
            EstablecerManejadoresAcciones()
            ControlarResolucion()
            PostInicializacion()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Fits the form to short screens. A screen under 721 pixels high gets height 575; under 769 it
    ''' gets 623; both cap the width at 990. For example, a 768-pixel screen gives 623, and a
    ''' 1080-pixel screen leaves the size unchanged.
    ''' </summary>
    Private Sub ControlarResolucion()
        If Screen.PrimaryScreen.Bounds.Height < 721 Then
            Me.Height = 575
            If Me.Width > 990 Then Me.Width = 990
        ElseIf Screen.PrimaryScreen.Bounds.Height < 769 Then
            Me.Height = 623
            If Me.Width > 990 Then Me.Width = 990
        End If
    End Sub

End Class
