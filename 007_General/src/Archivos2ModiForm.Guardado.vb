' Saves file records from an edit form and handles picking, previewing and cleaning up the files
' behind them. GuardarDatos copies the form controls into an Archivo object and adjusts its
' destination, name and stored-file fields by work mode and by whether the form is creating or
' editing. It then either creates records through GestorArchivos2 (one per comma-separated path in
' Archivos, attaching scanner OCR text) or modifies the existing one. GuardarOtrosDatos then syncs
' the OCR row and specific fields using the Id that creation sets. The browse handler fills the
' origin path and default names that GuardarDatos later reads.
Imports Recursos
Imports System.IO
Imports Recursos.Comun
Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Recursos.ModuloArchivos
Imports Recursos.Declaraciones

Partial Public Class Archivos2ModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' Builds one Archivo and routes it to create or modify; every exception is logged through
    ''' ControlErrores instead of propagating, so a failed save leaves Id unchanged.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        Try
            Dim myParam As New Recursos.Comun.Datos.GestorParametros
            Dim myGestor As New GestorArchivos2
            Dim myArchivo As New Archivo
            ' UNA VEZ CARGADOS EN EL FORMULARIO LOS DATOS PASO LOS CONTROLES A LA CLASE GUARDAR 
            With myArchivo
                .IdArchivo = Id
                ' An empty type combo falls back to 0.
                .IdArchivoTipo = IsNullOrNothing(uxcmbTipoArchivo.Valor, 0)
                .IdTipoPropietario = myPropiedadesDatos.IdTipoPropietario
                .IdPropietario = myPropiedadesDatos.IdPropietario
                .CadenaIdsPropietarios = myPropiedadesDatos.CadenaIdsPropietario
                .Documento = sNombreDocumentoDefinitivo
                .Nombre = uxtxtNombre.Valor
                .RutaOrigenAlSubir = uxtxtArchivoOrigen.Valor
                .ModoGuardado = uxcmbModoGuardado.Valor
                .ModoTrabajo = uxcmbModoTrabajo.Valor
                ' Table and column names tell the gestor where the record and its file content are
                ' stored.
                .CampoArchivo = "Archivo"
                .NombreTabla = "Archivos"
                .CampoNombreArchivo = "Documento"
                .CampoId = "IdArchivo"
                .VersionPrincipal = Convert.ToInt32(uxnudVersionPrincipal.Valor)
                .VersionSecundaria = Convert.ToInt32(uxnudVersionSecundaria.Valor)
                .IdArchivoPadre = myPropiedadesDatos.IdArchivoPadre
                .EliminarArchivoOrigen = uxchkEliminarArchivoOrigen.Checked
                ' Stored as 1 or 0 rather than a Boolean; FechaValidez is set only when the
                ' picker's date box is checked and otherwise keeps the Archivo default.
                .ConFechaValidez = IIf(uxchkConFechaValidez.Checked, 1, 0)
                If uxpckFechaValidez.DateChecked Then
                    .FechaValidez = uxpckFechaValidez.Valor
                End If

            End With

            ' Work mode 1 fills destination data by save mode, mode 2 derives the destination
            ' folder from the picked path, and mode 3 stores the picked folder as the destination.
            Select Case uxcmbModoTrabajo.Valor
                Case 1
                    ' New record: destinations come from form fields and get a trailing separator.
                    If Me.TipoApertura = TipoAperturaFormularioModificacion.Apertura Then
                        With myArchivo
                            Select Case uxcmbModoGuardado.Valor
                                Case 1
                                    ' Appends the separator when missing, e.g. "C:\Docs" becomes
                                    ' "C:\Docs\"; an empty value becomes "\" because the empty
                                    ' check also appends.
                                    .RutaDestino = IIf(sRutaDestino = "" OrElse Not sRutaDestino.EndsWith("\"), sRutaDestino + "\", sRutaDestino)
                                Case 3
                                    .DireccionWeb = IIf(Me.sDireccionWeb = "" OrElse Not sDireccionWeb.EndsWith("/"), sDireccionWeb + "/", sDireccionWeb)
                                Case 4
                                    .ServidorFtp = IIf(Me.sServidorFtp = "" OrElse Not sServidorFtp.EndsWith("/"), sServidorFtp + "/", sServidorFtp)
                                    .UsuarioFtp = Me.sUsuarioFtp
                                    .ContrasenaFtp = Me.sContrasenaFtp
                            End Select
                            'ARREGLO SI SE IGUALAN LOS NOMBRES
                            If uxchkIgualarNombre.Checked Then
                                ' The user-entered name takes the extension of the picked source,
                                ' e.g. name "Plan" with source "x.pdf" gives "Plan.pdf".
                                .Documento = uxtxtNombre.Valor + "." + ExtraerExtension(uxtxtArchivoOrigen.Valor)
                            End If
                            'FIN ARREGLO SI SE IGUALAN LOS NOMBRES
                        End With
                    Else
                        ' Editing: sizes, dates and destinations are carried over from the loaded
                        ' row (myDataTable row 0) rather than from the form.
                        With myArchivo
                            'ARREGLO SI SE IGUALAN LOS NOMBRES Y LA EXTENSIÓN DE ARCHIVO ORIGEN ES DIFERENTE A LA EXTENSIÓN DEL DOCUMENTO ORIGINAL
                            If uxchkIgualarNombre.Checked Then
                                ' Here the extension comes from the stored Documento, since no new
                                ' source file may have been picked.
                                .Documento = uxtxtNombre.Valor + "." + ExtraerExtension(myDataTable.Rows(0).Item("Documento"))
                            End If
                            'FIN ARREGLO SI SE IGUALAN LOS NOMBRES
                            .Tamano = IsNullOrNothing(myDataTable.Rows(0).Item("Tamano"), 0)
                            ' Null dates fall back to Date.MinValue.
                            .FechaCreacionArchivo = IsNullOrNothing(myDataTable.Rows(0).Item("FechaCreacionArchivo"), CDate(Date.MinValue))
                            .FechaModificacionArchivo = IsNullOrNothing(myDataTable.Rows(0).Item("FechaModificacionArchivo"), CDate(Date.MinValue))
                            Select Case uxcmbModoGuardado.Valor
                                Case 1
                                    .RutaDestino = IsNullOrNothing(myDataTable.Rows(0).Item("RutaDestino"), "").ToString
                                Case 3
                                    ' Strips the record's own Id folder from the stored address,
                                    ' e.g. "base/57/" with IdArchivo 57 becomes "base/".
                                    .DireccionWeb = IsNullOrNothing(myDataTable.Rows(0).Item("DireccionWeb"), "").ToString.Replace("/" + myDataTable.Rows(0).Item("IdArchivo").ToString + "/", "/")
                                Case 4
                                    .DireccionFtp = IsNullOrNothing(myDataTable.Rows(0).Item("DireccionFtp"), "").ToString
                                    .ServidorFtp = IsNullOrNothing(myDataTable.Rows(0).Item("ServidorFtp"), "").ToString
                                    .UsuarioFtp = IsNullOrNothing(myDataTable.Rows(0).Item("UsuarioFtp"), "").ToString
                                    .ContrasenaFtp = IsNullOrNothing(myDataTable.Rows(0).Item("ContrasenaFtp"), "").ToString
                            End Select
                        End With
                    End If


                Case 2
                    ' A new path is taken when creating or when the origin text no longer equals
                    ' the stored Documento; otherwise all file data is copied unchanged from the
                    ' loaded row.
                    If Me.TipoApertura = TipoAperturaFormularioModificacion.Apertura OrElse uxtxtArchivoOrigen.Valor <> CStr(myDataTable.Rows(0).Item("Documento")) Then
                        myArchivo.RutaDestino = uxtxtArchivoOrigen.Valor
                        ' Removes the document name from the full path to leave its folder, e.g.
                        ' "C:\a\b.pdf" with Documento "b.pdf" gives "C:\a\"; Replace removes every
                        ' occurrence of that name.
                        myArchivo.RutaDestino = Replace(myArchivo.RutaDestino, myArchivo.Documento, "")
                    Else
                        myArchivo.RutaDestino = myDataTable.Rows(0).Item("RutaDestino")
                        myArchivo.Documento = myDataTable.Rows(0).Item("Documento")
                        myArchivo.Tamano = myDataTable.Rows(0).Item("Tamano")
                        myArchivo.FechaCreacionArchivo = myDataTable.Rows(0).Item("FechaCreacionArchivo")
                        myArchivo.FechaModificacionArchivo = myDataTable.Rows(0).Item("FechaModificacionArchivo")
                    End If


                Case 3
                    myArchivo.RutaDestino = uxtxtArchivoOrigen.Valor

            End Select

            ' COMPRUEBO EL MODO DE GUARDADO PARA HACER UNOS CUANTOS AJUSTES FINOS
            If Me.TipoApertura = TipoAperturaFormularioModificacion.Apertura Then
                'guardo los datos
                If Me.Archivos IsNot Nothing AndAlso Me.Archivos.Length > 0 Then
                    ' Archivos holds comma-separated source paths and uxtxtNombre comma-separated
                    ' names, paired by position, e.g. "a.pdf,b.doc" with "x,y" saves x.pdf and
                    ' y.doc.
                    Dim Aux() As String = Me.Archivos.Split(",")
                    Dim aNombres() As String = uxtxtNombre.Valor.Split(",")
                    Dim contador As Integer = 0
                    For Each archivo As String In Aux
                        With myArchivo
                            .RutaOrigenAlSubir = archivo
                            ' Nombre becomes the bare file name taken from each path, replacing
                            ' the text typed in the form.
                            .Nombre = DevuelveNombre(archivo)
                            ' Writing the path back into the origin control lets ExtraerExtension
                            ' read the current file's extension.
                            uxtxtArchivoOrigen.Valor = archivo
                            sRutaDestino = Recursos.Declaraciones.GLOBAL_ArchivosDireccionDestino
                            .RutaDestino = Recursos.Declaraciones.GLOBAL_ArchivosDireccionDestino

                            'pongo el titulo por defecto 
                            .Documento = aNombres(0)
                            If Not .Documento.Contains(".") Then
                                .Documento += "." + ExtraerExtension(uxtxtArchivoOrigen.Valor)
                            End If

                            Try
                                .Documento = aNombres(contador)
                                ' A name without a dot gets the source extension appended; one
                                ' that already has a dot is kept as typed.
                                If Not .Documento.Contains(".") Then
                                    .Documento += "." + ExtraerExtension(uxtxtArchivoOrigen.Valor)
                                End If
                                contador += 1
                            Catch ex As Exception

                            End Try

                            'guardo el archivo

                        End With
                        ' Each iteration creates a separate record, so Id ends up holding the last
                        ' one created.
                        Me.Id = myGestor.CrearArchivo(myArchivo)
                        'ahora mirar si hay texto OCR 
                        If myDataTableEscaner IsNot Nothing AndAlso myDataTableEscaner.Rows.Count > 0 Then
                            ' Single quotes are doubled so paths containing them remain valid
                            ' inside the DataTable.Select filter.
                            Dim aRows() As DataRow = myDataTableEscaner.Select("RutaCompleta = '" + archivo.Replace("'", "''") + "'")
                            If aRows.Length > 0 AndAlso myDataTableEscaner.Columns.Contains("Texto") Then
                                Dim sTexto As String = IsNullOrNothing(aRows(0).Item("Texto"), "")
                                uxtxtOcr.Valor = sTexto
                                ' OCR text is inserted only when non-empty, linked to the record
                                ' just created.
                                If Len(uxtxtOcr.Valor) > 0 Then
                                    myParam.Clear()
                                    myParam.Add("@IdArchivoOcr", 0, ParameterDirection.Output)
                                    myParam.Add("@IdArchivo", Id)
                                    myParam.Add("@Texto", uxtxtOcr.Valor)
                                    Recursos.Comun.Datos.Execute("up_ArchivosOcr_Insert", myParam)
                                End If
                            End If
                        End If
                        ' Runs once per created record inside the loop.
                        Me.FinalizarGuardado()

                    Next
                    ' Emptied afterwards, so later calls see no pending multi-file list.
                    Me.Archivos = ""
                Else
                    Me.Id = myGestor.CrearArchivo(myArchivo)
                End If
            Else
                ' Editing never creates; the Archivo carries the existing Id.
                myGestor.ModificarArchivo(myArchivo)
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Syncs the OCR text of a single record and saves specific fields; the OCR part is skipped
    ''' while a multi-file list is pending, since GuardarDatos already inserted OCR per file.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        Dim myParam As New Recursos.Comun.Datos.GestorParametros
        Try
            'GUARDAR TEXTOS OCR
            If Me.Archivos Is Nothing OrElse Me.Archivos.Length = 0 Then
                ' A loaded OCR row means update (only when the text differs) or delete (when the
                ' box is emptied); no row means insert only when there is text.
                If myDataTableOcr IsNot Nothing AndAlso myDataTableOcr.Rows.Count > 0 Then
                    'modificar
                    If Len(uxtxtOcr.Valor) > 0 Then
                        'update
                        If uxtxtOcr.Valor <> CStr(myDataTableOcr.Rows(0).Item("Texto")) Then
                            myParam.Add("@IdArchivoOcr", CInt(myDataTableOcr.Rows(0).Item("IdArchivoOcr")))
                            myParam.Add("@IdArchivo", Id)
                            myParam.Add("@Texto", uxtxtOcr.Valor)
                            Recursos.Comun.Datos.Execute("up_ArchivosOcr_Update", myParam)
                        End If
                    Else
                        'borrar
                        myParam.Add("@IdArchivoOcr", CInt(myDataTableOcr.Rows(0).Item("IdArchivoOcr")))
                        Recursos.Comun.Datos.Execute("up_ArchivosOcr_Delete", myParam)
                    End If

                Else
                    'insertar
                    If Len(uxtxtOcr.Valor) > 0 Then
                        myParam.Add("@IdArchivoOcr", 0, ParameterDirection.Output)
                        myParam.Add("@IdArchivo", Id)
                        myParam.Add("@Texto", uxtxtOcr.Valor)
                        Recursos.Comun.Datos.Execute("up_ArchivosOcr_Insert", myParam)
                    End If
                End If
            End If
            ' Specific fields are keyed by the current file type, 0 when none is chosen, and the
            ' record Id.
            General.ComunGeneral.Otros.CamposEspecificosGuardarDatos(myListCampos, myPropiedadesDatos.IdCampoEspecificoTipoPropietarioArchivosTipos, IsNullOrNothing(uxcmbTipoArchivo.Valor, 0), Id, New System.Windows.Forms.ErrorProvider, sContraseña, "")
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub
    Private Sub uxbtnExaminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnExaminar.Click
        Try
            ' Modes 1 and 2 pick a single file, mode 3 picks a folder.
            Select Case uxcmbModoTrabajo.Valor
                Case 1, 2
                    If uxOpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

                    If GLOBAL_ArchivosConfiguracionExtensiones IsNot Nothing Then
                        ' The extension is the text after the last dot, e.g. "C:\x\report.pdf"
                        ' gives "pdf"; quotes are doubled for the filter.
                        Dim aTipos() As DataRow = GLOBAL_ArchivosConfiguracionExtensiones.Select("Extension='" + Microsoft.VisualBasic.Right(uxOpenFileDialog.FileName, Len(uxOpenFileDialog.FileName) - InStrRev(uxOpenFileDialog.FileName, ".")).Replace("'", "''") + "'")
                        Dim RFileInfo As New System.IO.FileInfo(uxOpenFileDialog.FileName)
                        ' TamañoMaximo is in KB and compared with the file length divided by 1024,
                        ' e.g. a 2048 limit rejects a 3072 KB file and reports "2 MB" because
                        ' limits above 1024 are shown in MB.
                        If aTipos.Length > 0 AndAlso CInt(aTipos(0).Item("TamañoMaximo")) < RFileInfo.Length / 1024 Then
                            MsgBox("La configuración de archivos actual no permite subir archivos ." + aTipos(0).Item("Extension").ToString + " de más de " + IIf(CInt(aTipos(0).Item("TamañoMaximo")) > 1024, CStr(Math.Round(CInt(aTipos(0).Item("TamañoMaximo")) / 1024, 2)) + " MB.", aTipos(0).Item("TamañoMaximo").ToString + " KB.").ToString, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Subir archivo")
                            Exit Sub
                        End If
                    End If

                    uxtxtArchivoOrigen.Valor = uxOpenFileDialog.FileName
                    ' Computed here and reused by GuardarDatos as the initial Documento.
                    sNombreDocumentoDefinitivo = PonerNombreDocumento()
                    If uxtxtNombre.Valor = String.Empty Then
                        ' Strips the extension for the default name, e.g. "informe.pdf" gives
                        ' "informe".
                        uxtxtNombre.Valor = Mid(sNombreDocumentoDefinitivo, 1, InStrRev(sNombreDocumentoDefinitivo, ".") - 1)
                    End If
                    If bVisualizadorVisible Then
                        ' The preview reloads only while the viewer is visible; when the viewer is
                        ' not docked, the form shrinks to hide the empty viewer area.
                        VisualizarArchivo(uxtxtArchivoOrigen.Valor, True)
                        If Not myVisualizador.ArchivoAcoplado Then
                            OcultarVisualizador()
                        End If
                    End If
                    ' Scanning is disabled once a file is picked.
                    uxbtnEscanear.Enabled = False

                Case 3
                    If uxFolderBrowserDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

                    ' Cancelling returns early, so an empty selected path clears the origin text.
                    If uxFolderBrowserDialog.SelectedPath = String.Empty Then
                        uxtxtArchivoOrigen.Valor = ""
                    Else
                        uxtxtArchivoOrigen.Valor = uxFolderBrowserDialog.SelectedPath
                    End If
                    If uxtxtNombre.Valor = String.Empty Then
                        uxtxtNombre.Valor = PonerNombreDocumento()
                    End If

            End Select
            ' Set only after a successful pick; cancel and size rejection exit before it.
            bArchivoModificado = True
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Prefers the configured NombreArchivo plus the source extension; otherwise uses the source
    ''' file name as is. Errors yield "".
    ''' </summary>
    Private Function PonerNombreDocumento() As String
        Try
            If CStr(IsNullOrNothing(myPropiedadesDatos.NombreArchivo, String.Empty)) = String.Empty Then
                Return DevuelveNombre(uxtxtArchivoOrigen.Valor)
            Else
                Return myPropiedadesDatos.NombreArchivo + DevuelveExtension(uxtxtArchivoOrigen.Valor)
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
        Return ""
    End Function
    Private Function DevuelveNombre(ByVal ruta As String) As String
        Try
            ' Reverses the path so the first separator found is the last one in the original, e.g.
            ' "C:\a\b.txt" reversed has "\" at position 6, so "txt.b" is taken and reversed back
            ' to "b.txt".
            Dim sReverServer As String = StrReverse(ruta)
            Dim reversePos As Integer = InStr(sReverServer, IO.Path.DirectorySeparatorChar)
            Dim sAutor As String
            ' False compares as 0, so this tests that a separator was found; without one the whole
            ' input is returned.
            If reversePos <> False Then
                sAutor = Mid(sReverServer, 1, reversePos - 1)
                sAutor = StrReverse(sAutor)
            Else
                sAutor = ruta
            End If
            Return sAutor
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
        Return ""

    End Function

    Private Function DevuelveExtension(ByVal ruta As String) As String
        Try
            If IsNullOrNothing(ruta, String.Empty).ToString <> String.Empty Then
                Dim sExtension As String
                ' Returns the extension including its dot, e.g. "a\b.pdf" gives ".pdf"; empty or
                ' null input gives "".
                sExtension = Mid(ruta, InStrRev(ruta, "."))
                Return sExtension
            Else
                Return String.Empty
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
        Return ""

    End Function
    Private Sub VisualizarArchivo(ByVal archivo As String, Optional ByVal refrescar As Boolean = False)
        ' A non-empty path that does not exist shows a message and stops; an empty path is passed
        ' on to the viewer.
        If (archivo <> String.Empty) And (Not My.Computer.FileSystem.FileExists(IsNullOrNothing(archivo, ""))) Then
            MsgBox("No se encuentra el archivo en la ruta indicada: " + archivo, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Archivo no encontrado")
            Exit Sub
        End If
        ' The viewer is created and docked into the group box once, then reused.
        If myVisualizador Is Nothing Then
            myVisualizador = New Recursos.VisualizadorForm
            Recursos.Comun.ControlUX.AcoplarFormularioAControl(uxgbxVisualizador, myVisualizador)
        End If

        'para que refresque en el checkin
        myVisualizador.Ruta = archivo
        ' Files whose extension contains "rpt" get their path set but are not reloaded.
        If refrescar And Microsoft.VisualBasic.InStr(DevuelveExtension(archivo), "rpt") = 0 Then
            myVisualizador.RecargarArchivo()
        End If
    End Sub

    Private Sub OcultarVisualizador()
        ' Shrinks the form by the viewer box height; VisualizarVisualizador restores the full
        ' height, and both keep bVisualizadorVisible in step with the size.
        Me.Height = 815 - uxgbxVisualizador.Height
        bVisualizadorVisible = False
    End Sub

    Private Sub VisualizarVisualizador()
        Me.Height = 815
        bVisualizadorVisible = True
    End Sub

    ''' <summary>
    ''' Deletes the temporary copy named after the Id and the stored Documento. This happens only
    ''' for existing records and only when the file is not in use.
    ''' </summary>
    Private Sub myVisualizador_VisualizadorDescargado(ByVal sender As Object, ByVal e As System.EventArgs) Handles myVisualizador.VisualizadorDescargado
        Try
            'para que al cerrar el visualizdor si has hecho editando de borre la copia que se ha utilizado
            If Not bNuevoRegistro Then
                If myDataTable.Rows(0).Item("Archivo") IsNot Nothing Then
                    ' The copy path is the temp folder, then Id and Documento concatenated without
                    ' a separator, e.g. Id 12 and "plan.pdf" gives "12plan.pdf".
                    If My.Computer.FileSystem.FileExists(sCarpetaTemporalArchivos & "\" & CStr(myDataTable.Rows(0).Item("IdArchivo")) & CStr(IsNullOrNothing(myDataTable.Rows(0).Item("Documento"), ""))) Then
                        If Not WindowsAPI.ArchivoEnUso(sCarpetaTemporalArchivos & "\" & CStr(myDataTable.Rows(0).Item("IdArchivo")) & CStr(IsNullOrNothing(myDataTable.Rows(0).Item("Documento"), ""))) Then
                            My.Computer.FileSystem.DeleteFile(sCarpetaTemporalArchivos & "\" & CStr(myDataTable.Rows(0).Item("IdArchivo")) & CStr(IsNullOrNothing(myDataTable.Rows(0).Item("Documento"), "")))
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
    Private Sub uxbtnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnSalir.Click
        Try
            If myVisualizador IsNot Nothing Then
                myVisualizador.Ruta = String.Empty
            End If
            ' Brief pause between clearing the viewer path and deleting the scanned source file.
            System.Threading.Thread.Sleep(200)
            ' Only a file produced by scanning is deleted on exit; picked files are left in place.
            If bScaneado Then
                If My.Computer.FileSystem.FileExists(uxtxtArchivoOrigen.Valor) Then
                    My.Computer.FileSystem.DeleteFile(uxtxtArchivoOrigen.Valor)
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, String.Empty)
        End Try
    End Sub

End Class
