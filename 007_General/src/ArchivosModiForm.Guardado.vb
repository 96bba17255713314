' Saves a file record from the edit form and places its file where the chosen storage mode puts
' it. GuardarDatos runs first: it fills enlaces.ParametrosExtra with dates, size, name, parent and
' destination. It also sets the shared fields sArchivoOrigen and sNombreDocumentoDefinitivo, plus
' the two delete flags. GuardarOtrosDatos reads those fields and Me.Id, so it must come after. It
' copies the file through a GestorArchivos, stores the destination by Id, links owners for new
' records, saves specific fields and removes the old remote copy. The browse button and viewer
' handlers feed the source path and bArchivoModificado that both save steps depend on.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.ModuloArchivos
Imports System.Net

Partial Public Class ArchivosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

#Region " Declaraciones "

#Region " Globales "

#End Region

#Region " Controles "

#End Region

#End Region

#Region " Guardar Datos "

    ''' <summary>
    ''' Builds the extra parameters for the record's save and leaves sArchivoOrigen pointing at the
    ''' file to measure and later copy. Any exception is logged and not rethrown, so a failure
    ''' part-way leaves the parameters that were already added.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)
        Try
            ' Set before any other step, so it is already true even if a later step throws.
            bGuardarRegistro = True
            ' The stored name becomes the typed name plus the source's extension, e.g. "Informe"
            ' with "C:\x\a.pdf" gives "Informe.pdf". Both conditions are evaluated because And
            ' does not short-circuit.
            If uxchkIgualarNombre.Checked And uxtxtNombre.Valor <> String.Empty Then
                sNombreDocumentoDefinitivo = uxtxtNombre.Valor + DevuelveExtension(uxtxtArchivoOrigen.Valor)
            End If
            If bNuevoRegistro Then
                sArchivoOrigen = uxtxtArchivoOrigen.Valor
            Else
                ' A newly picked file always wins; otherwise the file is read from where the
                ' existing record's copy lives.
                If bArchivoModificado Then
                    sArchivoOrigen = uxtxtArchivoOrigen.Valor
                ElseIf CInt(myDataTable.Rows(0).Item("ModoGuardado")) = 1 Then
                    ' In storage mode 1 the copy sits in a per-record folder, e.g. "D:\Arch\" +
                    ' "42" + "\" + "a.pdf" gives "D:\Arch\42\a.pdf".
                    sArchivoOrigen = uxtxtRutaDestino.Valor + CStr(myDataTable.Rows(0).Item("IdArchivo")) +
                                     "\" + uxtxtArchivoOrigen.Valor
                Else
                    ' Other storage modes read a copy in the temporary files folder, named from
                    ' the stored Documento value, the Id and Documento's extension.
                    sArchivoOrigen = Declaraciones.sCarpetaTemporalArchivos + "\" +
                                     DevuelveNombre(myDataTable.Rows(0).Item("Documento")) +
                                     CStr(myDataTable.Rows(0).Item("IdArchivo")) +
                                     DevuelveExtension(myDataTable.Rows(0).Item("Documento"))
                End If
                ' Only work modes 1 and 2 compare the loaded storage mode with the one now
                ' selected in the combo.
                Select Case CInt(uxcmbModoTrabajo.Valor)
                    Case 1, 2
                        ' Leaving storage mode 2 adds an @Archivo parameter whose value is
                        ' Nothing.
                        If CInt(myDataTable.Rows(0).Item("ModoGuardado")) = 2 AndAlso CInt(uxcmbModoGuardado.Valor) <> 2 Then
                            enlaces.ParametrosExtra.Add("@Archivo", Nothing)
                        End If
                        ' Mode 1, 3 or 4 kept and a new file picked: the old copy must be removed
                        ' after saving, and GuardarOtrosDatos acts on this flag for modes 3 and 4.
                        Dim bPasarPorAqui As Boolean = CInt(myDataTable.Rows(0).Item("ModoGuardado")) = 1 AndAlso
                                                       CInt(uxcmbModoGuardado.Valor) = 1
                        Dim b2PasarPorAqui As Boolean = CInt(myDataTable.Rows(0).Item("ModoGuardado")) = 3 AndAlso
                                                        CInt(uxcmbModoGuardado.Valor) = 3
                        Dim b4PasarPorAqui As Boolean = CInt(myDataTable.Rows(0).Item("ModoGuardado")) = 4 AndAlso
                                                        CInt(uxcmbModoGuardado.Valor) = 4
                        If bPasarPorAqui Or b2PasarPorAqui Or b4PasarPorAqui Then
                            If bArchivoModificado Then
                                bEliminarArchivoRutaDestino = True
                            End If
                        End If
                        ' The same three variables are reused here to detect a change away from
                        ' mode 1, 3 or 4.
                        bPasarPorAqui = CInt(myDataTable.Rows(0).Item("ModoGuardado")) = 1 AndAlso
                                        CInt(uxcmbModoGuardado.Valor) <> 1
                        b2PasarPorAqui = CInt(myDataTable.Rows(0).Item("ModoGuardado")) = 3 AndAlso
                                         CInt(uxcmbModoGuardado.Valor) <> 3
                        b4PasarPorAqui = CInt(myDataTable.Rows(0).Item("ModoGuardado")) = 4 AndAlso
                                         CInt(uxcmbModoGuardado.Valor) <> 4
                        If bPasarPorAqui Or b2PasarPorAqui Or b4PasarPorAqui Then
                            ' Read in GuardarOtrosDatos, which asks GestorArchivos to remove the
                            ' old folder only if it still exists.
                            bEliminarCarpetaRutaDestino = True
                        End If
                End Select
            End If
            Dim FileInfoArchivo As New System.IO.FileInfo(sArchivoOrigen)
            ' Dates are sent as text in the current culture's short date and short time formats,
            ' so seconds are dropped.
            enlaces.ParametrosExtra.Add("@FechaCreacionArchivo", FileInfoArchivo.CreationTime.ToShortDateString() _
                                        & " " & FileInfoArchivo.CreationTime.ToShortTimeString())
            enlaces.ParametrosExtra.Add("@FechaModificacionArchivo", _
                                        FileInfoArchivo.LastWriteTime().ToShortDateString() _
                                            & " " & FileInfoArchivo.LastWriteTime().ToShortTimeString())
            ' In work mode 3 the source is a folder from the folder dialog, so no size is read and
            ' the name is the folder's last segment, e.g. "C:\Docs\Obra" gives "Obra".
            If CInt(uxcmbModoTrabajo.Valor) <> 3 Then
                enlaces.ParametrosExtra.Add("@Tamano", FileInfoArchivo.Length)
                enlaces.ParametrosExtra.Add("@Documento", sNombreDocumentoDefinitivo)
            Else
                enlaces.ParametrosExtra.Add("@Documento",
                                            DevuelveNombre(uxtxtArchivoOrigen.Valor))
            End If
            enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
            If bNuevoRegistro Then
                ' A zero parent id is sent as DBNull.
                If iIdArchivoPadre = 0 Then
                    enlaces.ParametrosExtra.Add("@IdArchivoPadre", DBNull.Value)
                Else
                    enlaces.ParametrosExtra.Add("@IdArchivoPadre", iIdArchivoPadre)
                End If
            Else
                ' Existing records resend the parent they were loaded with.
                enlaces.ParametrosExtra.Add("@IdArchivoPadre", myDataTable.Rows(0).Item("IdArchivoPadre"))
            End If
            FileInfoArchivo = Nothing
            Select Case CInt(uxcmbModoTrabajo.Valor)
                Case 1
                    Select Case CInt(uxcmbModoGuardado.Valor)
                        Case 1
                            ' Each case adds its parameters only when a row was loaded, so an
                            ' empty table sends no destination here; GuardarOtrosDatos stores it
                            ' afterwards by Id.
                            If myDataTable.Rows.Count > 0 Then
                                enlaces.ParametrosExtra.Add("@RutaDestino", CStr(myDataTable.Rows(0).Item("RutaDestino")))
                            End If
                        Case 3
                            If myDataTable.Rows.Count > 0 Then
                                enlaces.ParametrosExtra.Add("@DireccionWeb", uxtxtDireccionWeb.Valor)
                            End If
                        Case 4
                            If myDataTable.Rows.Count > 0 Then
                                enlaces.ParametrosExtra.Add("@DireccionFtp", uxtxtDireccionFtp.Valor)
                                enlaces.ParametrosExtra.Add("@ServidorFtp", sServidorFtp)
                                enlaces.ParametrosExtra.Add("@UsuarioFtp", sUsuarioFtp)
                                enlaces.ParametrosExtra.Add("@ContrasenaFtp", sContrasenaFtp)
                            End If
                    End Select
                Case 2
                    ' Work mode 2 keeps the source's folder including its trailing backslash: in
                    ' "C:\Docs\a.pdf" the last "\" is at position 8, giving "C:\Docs\".
                    enlaces.ParametrosExtra.Add("@RutaDestino", Mid(uxtxtArchivoOrigen.Valor, 1, InStrRev(uxtxtArchivoOrigen.Valor, "\")))
                Case 3
                    enlaces.ParametrosExtra.Add("@RutaDestino", uxtxtArchivoOrigen.Valor)
            End Select
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Second save step, which needs Me.Id and the fields set by GuardarDatos. Only work mode 1
    ''' copies the file; every mode then goes through owner links, viewer release, specific fields
    ''' and removal of the old copy.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        Dim sRutaDestino As String = String.Empty
        Dim sDireccionWeb As String = String.Empty
        Dim sDireccionFtp As String = String.Empty
        Dim oGestorParametrosLocales As GestorParametros
        Try
            Select Case CInt(uxcmbModoTrabajo.Valor)
                Case 1
                    If bNuevoRegistro Then
                        Select Case CInt(uxcmbModoGuardado.Valor)
                            Case 0
                            Case 1
                                ' New records get a folder named after their Id, e.g. "D:\Arch\"
                                ' with Id 42 gives "D:\Arch\42\".
                                sRutaDestino = uxtxtRutaDestino.Valor + CStr(Me.Id) + "\"
                            Case 2
                            Case 3
                                sDireccionWeb = uxtxtDireccionWeb.Valor + CStr(Id) + "/"
                            Case 4
                                ' The ftp scheme is prefixed here, so the textbox holds host and
                                ' path only.
                                sDireccionFtp = "ftp://" + uxtxtDireccionFtp.Valor + CStr(Id) + "/"
                        End Select
                    Else
                        Select Case CInt(uxcmbModoGuardado.Valor)
                            Case 0
                            Case 1
                                ' Existing web and FTP addresses are taken from the textboxes
                                ' unchanged, without appending the Id again.
                                sRutaDestino = uxtxtRutaDestino.Valor + CStr(Me.Id) + "\"
                            Case 2
                                ' Storage mode 2 has no folder, so Destino below is just the file
                                ' name.
                                sRutaDestino = String.Empty
                            Case 3
                                sDireccionWeb = uxtxtDireccionWeb.Valor
                            Case 4
                                sDireccionFtp = uxtxtDireccionFtp.Valor
                        End Select
                    End If
                    ' Nothing to copy when the target equals the source, so the copy below is
                    ' skipped and the rest of the save still runs.
                    If sRutaDestino + sNombreDocumentoDefinitivo <> sArchivoOrigen Then
                    myGestorArchivos = New GestorArchivos
                    myGestorArchivos.Subir = True
                    myGestorArchivos.Destino = sRutaDestino + sNombreDocumentoDefinitivo
                    myGestorArchivos.Origen = sArchivoOrigen
                    ' May be forced to True further down when an existing record is only renamed.
                    myGestorArchivos.EliminarArchivoOrigen = uxchkEliminarArchivoOrigen.Checked
                    myGestorArchivos.IdRegistro = Me.Id
                    ' The combo value is cast straight to TipoModoGuardado, so the combo's numbers
                    ' must match that enum.
                    myGestorArchivos.Tipo = CType(CInt(uxcmbModoGuardado.Valor), TipoModoGuardado)
                    myGestorArchivos.NombreArchivoValor = sNombreDocumentoDefinitivo
                    Select Case CInt(uxcmbModoGuardado.Valor)
                        Case 1
                            ' Mode 1 always set sRutaDestino above, so it ends in a backslash; Mid
                            ' drops it for the check, e.g. "D:\Arch\42\" becomes "D:\Arch\42".
                            If Not My.Computer.FileSystem.DirectoryExists(Mid(sRutaDestino, 1, sRutaDestino.Length - 1)) Then
                                My.Computer.FileSystem.CreateDirectory(sRutaDestino)
                            End If
                            ' IIf evaluates both branches; an empty path is stored as DBNull.
                            Datos.Execute("up_Archivos_Update_RutaDestino", "@IdArchivo", Me.Id, "@RutaDestino",
                                          IIf(sRutaDestino = String.Empty, DBNull.Value, sRutaDestino))
                        Case 2
                            ' Mode 2 tells GestorArchivos which table, content column, key column
                            ' and name column receive the file.
                            myGestorArchivos.Tabla = "Archivos"
                            myGestorArchivos.Campo = "Archivo"
                            myGestorArchivos.IdRegistroNombre = "IdArchivo"
                            myGestorArchivos.NombreArchivo = "Documento"
                        Case 3
                            myGestorArchivos.PaginaWeb = Replace(uxtxtDireccionWeb.Valor, "/" & Me.Id & "/", "/")
                            Datos.Execute("up_Archivos_Update_DireccionWeb", "@IdArchivo", Me.Id, "@DireccionWeb",
                                          IIf(sDireccionWeb = String.Empty, DBNull.Value, sDireccionWeb))
                        Case 4
                            myGestorArchivos.ServidorFtp = sServidorFtp
                            myGestorArchivos.UsuarioFtp = sUsuarioFtp
                            myGestorArchivos.ContrasenaFtp = sContrasenaFtp
                            Dim GestorParametrosLocales As New GestorParametros
                            GestorParametrosLocales.Add("@IdArchivo", Me.Id)
                            GestorParametrosLocales.Add("@DireccionFtp", IIf(sDireccionFtp = String.Empty, DBNull.Value, sDireccionFtp))
                            GestorParametrosLocales.Add("@ServidorFtp", sServidorFtp)
                            GestorParametrosLocales.Add("@UsuarioFtp", sUsuarioFtp)
                            GestorParametrosLocales.Add("@ContrasenaFtp", sContrasenaFtp)
                            Datos.Execute("up_Archivos_Update_DireccionFtp", GestorParametrosLocales)
                    End Select
                    If bEliminarCarpetaRutaDestino Then
                        If My.Computer.FileSystem.DirectoryExists(myDataTable.Rows(0).Item("RutaDestino").ToString) Then
                            myGestorArchivos.EliminarCarpetaArchivoOrigen = True
                        End If
                    End If
                    If Not bNuevoRegistro Then
                        ' A rename without a new file makes the old stored copy the source, so it
                        ' is deleted after copying under the new name.
                        If sNombreDocumentoDefinitivo <> uxtxtArchivoOrigen.Valor AndAlso _
                            Not bArchivoModificado Then
                            bEliminarArchivoRutaDestino = True
                            myGestorArchivos.EliminarArchivoOrigen = True
                        End If
                    End If
                    ' Called only after every property above is set.
                    myGestorArchivos.InicializarCopia()
                    End If
            End Select
            If bNuevoRegistro Then
                '/////////////////////////////////////////////////////////////////////////////////////////////////////////////
                '/*INICIO*/ 'table:Archivos_TiposPropietarios insert
                '/////////////////////////////////////////////////////////////////////////////////////////////////////////////
                '/*INICIO*/ 'propiedad:IdArchivoPropietario
                '/*INICIO*/ 'propiedad:IdTipoPropietario
                '/*INICIO*/ 'propiedad:IdPropietario
                '/*INICIO*/ 'propiedad:IdArchivo
                '/*INICIO*/ 'propiedad:IdIdentidad
                'Los archivos, solo se pueden guardar con la pantalla de fichero:
                If iIdPropietario <> 0 AndAlso iIdTipoPropietario <> 0 Then
                    ' Links the new file to a single owner; the key is sent as 0.
                    oGestorParametrosLocales = New GestorParametros
                    oGestorParametrosLocales.Add("IdArchivoPropietario", "@IdArchivoPropietario").Value = 0
                    oGestorParametrosLocales.Add("IdTipoPropietario", "@IdTipoPropietario").Value = iIdTipoPropietario
                    oGestorParametrosLocales.Add("IdPropietario", "@IdPropietario").Value = iIdPropietario
                    oGestorParametrosLocales.Add("IdArchivo", "@IdArchivo").Value = Id
                    oGestorParametrosLocales.Add("IdIdentidad", "@IdIdentidad").Value = Recursos.Declaraciones.GLOBAL_IdIdentidad
                    Datos.Execute("up_Archivos_Propietarios_Insert", oGestorParametrosLocales)
                End If
                '/////////////////////////////////////////////////////////////////////////////////////////////////////////////
                '/*FIN*/ 'propiedad:IdArchivoPropietario
                '/*FIN*/ 'propiedad:IdTipoPropietario
                '/*FIN*/ 'propiedad:IdPropietario
                '/*FIN*/ 'propiedad:IdArchivo
                '/*FIN*/ 'propiedad:IdIdentidad
                '/////////////////////////////////////////////////////////////////////////////////////////////////////////////
                '/*FIN*/ 'table:Archivos_TiposPropietarios insert

                'Los archivos, solo se pueden guardar con la pantalla de fichero:
                If sCadenaIdsPropietario <> "0" AndAlso iIdTipoPropietario <> 0 Then
                    '/////////////////////////////////////////////////////////////////////////////////////////////////////////////
                    '/*INICIO*/ 'table:Archivos_TiposPropietarios insert
                    '/////////////////////////////////////////////////////////////////////////////////////////////////////////////
                    '/*INICIO*/ 'propiedad:IdArchivoPropietario
                    '/*INICIO*/ 'propiedad:IdTipoPropietario
                    '/*INICIO*/ 'propiedad:IdPropietario
                    '/*INICIO*/ 'propiedad:IdArchivo
                    '/*INICIO*/ 'propiedad:IdIdentidad
                    Dim aIds As String() = sCadenaIdsPropietario.Split(","c)
                    Dim sId As String
                    ' The owner list is split on commas and non-numeric items are skipped, e.g.
                    ' "5,x,7" inserts links for 5 and 7.
                    For Each sId In aIds
                        If IsNumeric(sId) Then
                            oGestorParametrosLocales = New GestorParametros
                            oGestorParametrosLocales.Add("IdArchivoPropietario", "@IdArchivoPropietario").Value = 0
                            oGestorParametrosLocales.Add("IdTipoPropietario", "@IdTipoPropietario").Value = iIdTipoPropietario
                            oGestorParametrosLocales.Add("IdPropietario", "@IdPropietario").Value = CInt(sId)
                            oGestorParametrosLocales.Add("IdArchivo", "@IdArchivo").Value = Id
                            oGestorParametrosLocales.Add("IdIdentidad", "@IdIdentidad").Value = Recursos.Declaraciones.GLOBAL_IdIdentidad
                            Datos.Execute("up_Archivos_Propietarios_Insert", oGestorParametrosLocales)
                        End If
                    Next
                    '/////////////////////////////////////////////////////////////////////////////////////////////////////////////
                    '/*FIN*/ 'propiedad:IdArchivoPropietario
                    '/*FIN*/ 'propiedad:IdTipoPropietario
                    '/*FIN*/ 'propiedad:IdPropietario
                    '/*FIN*/ 'propiedad:IdArchivo
                    '/*FIN*/ 'propiedad:IdIdentidad
                    '/////////////////////////////////////////////////////////////////////////////////////////////////////////////
                    '/*FIN*/ 'table:Archivos_TiposPropietarios insert
                End If
            End If
            '*******************************************************************************************************
            myVisualizador.Close()
            ' The viewer is closed, detached from its group box and released. VisualizarArchivo
            ' cannot run on this form afterwards unless a new viewer is assigned.
            uxgbxVisualizador.Controls.Remove(myVisualizador)
            myVisualizador = Nothing
            '*******************************************************************************************************
            ComunGeneral.Otros.CamposEspecificosGuardarDatos(myListCampos, _
                                          iIdCampoEspecificoTipoPropietarioArchivosTipos, _
                                          CInt(IsNullOrNothing(uxcmbTipoArchivo.Valor, 0)), _
                                           Me.Id, uxErrorProvider, sContraseña, "")
            ' Uses the loaded row, so it targets the copy stored before this save.
            If bEliminarArchivoRutaDestino Then

                Select Case CInt(myDataTable.Rows(0).Item("ModoGuardado"))
                    Case 3
                        Dim oRequest As WebRequest = WebRequest.Create(Replace(CStr(myDataTable.Rows(0).Item("DireccionWeb")), "/" & CStr(myDataTable.Rows(0).Item("IdArchivo")) & "/", "/") _
                                                                       & "BorrarArchivo.aspx?IdArchivo=" _
                                                                       & CStr(myDataTable.Rows(0).Item("IdArchivo")) _
                                                                       & "&Nombre=" _
                                                                       & CStr(myDataTable.Rows(0).Item("Documento")))
                        Dim oResponse As WebResponse = oRequest.GetResponse
                        oResponse.Close()
                    Case 4
                        Dim URLFtp As String
                        ' Builds server/Id/Documento with the user and password inside the URL
                        ' before handing it to Actualizacion.EliminaArchivo.
                        URLFtp = "ftp://" + sUsuarioFtp + ":" + sContrasenaFtp + "@" + sServidorFtp +
                                 "/" + CStr(myDataTable.Rows(0).Item("IdArchivo")) +
                                 "/" + CStr(myDataTable.Rows(0).Item("Documento"))
                        Actualizacion.EliminaArchivo(URLFtp)
                End Select
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
            ' Tells the file manager created above that the save failed, after logging.
            myGestorArchivos.ProcesoErroneo()
        End Try
    End Sub

#End Region

#Region " Eventos de controles "

    ''' <summary>
    ''' Work modes 1 and 2 pick a file and work mode 3 picks a folder. Cancelling leaves through
    ''' Exit Sub before bArchivoModificado is set, so the previous source stays in use.
    ''' </summary>
    Private Sub uxbtnExaminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnExaminar.Click
        Try
            Select Case CInt(uxcmbModoTrabajo.Valor)
                Case 1, 2
                    If uxOpenFileDialog.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                        Exit Sub
                    End If

                    If uxOpenFileDialog.FileName = String.Empty Then
                        uxtxtArchivoOrigen.Valor = ""
                        VisualizarArchivo(String.Empty, True)
                    Else
                        uxtxtArchivoOrigen.Valor = uxOpenFileDialog.FileName
                        VisualizarArchivo(uxOpenFileDialog.FileName, True)
                    End If
                    ' When the name box is empty it gets the name without its last extension, e.g.
                    ' "a.b.pdf" gives "a.b".
                    sNombreDocumentoDefinitivo = PonerNombreDocumento()
                    If uxtxtNombre.Valor = String.Empty Then
                        Dim iPosicionPunto As Integer = InStrRev(sNombreDocumentoDefinitivo, ".")
                        If iPosicionPunto > 0 Then
                            uxtxtNombre.Valor = Mid(sNombreDocumentoDefinitivo, 1, iPosicionPunto - 1)
                        Else
                            uxtxtNombre.Valor = sNombreDocumentoDefinitivo
                        End If
                    End If
                Case 3
                    If uxFolderBrowserDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                        Exit Sub
                    End If
                    If uxFolderBrowserDialog.SelectedPath = String.Empty Then
                        uxtxtArchivoOrigen.Valor = ""
                    Else
                        uxtxtArchivoOrigen.Valor = uxFolderBrowserDialog.SelectedPath
                    End If
                    If uxtxtNombre.Valor = String.Empty Then
                        uxtxtNombre.Valor = PonerNombreDocumento()
                    End If
                    VisualizarArchivo(String.Empty, True)
            End Select
            ' Makes GuardarDatos read from the picked path instead of the stored copy and, for
            ' modes 1, 3 and 4, remove the old one.
            bArchivoModificado = True
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region " Métodos "

    ''' <summary>
    ''' With no sNombreArchivo it returns the source's file name. Otherwise it returns
    ''' sNombreArchivo plus the source's extension, e.g. "Contrato" and "C:\x\scan.pdf" give
    ''' "Contrato.pdf".
    ''' </summary>
    Private Function PonerNombreDocumento() As String
        Try
            If CStr(IsNullOrNothing(sNombreArchivo, String.Empty)) = String.Empty Then
                Return DevuelveNombre(uxtxtArchivoOrigen.Valor)
            Else
                Return sNombreArchivo + DevuelveExtension(uxtxtArchivoOrigen.Valor)
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Finds the last separator by reversing the path: "C:\x\a.pdf" becomes "fdp.a\x\:C", the first
    ''' "\" is at 6, and "fdp.a" reversed gives "a.pdf". A path without a separator is returned
    ''' whole, and one ending in a separator gives an empty string.
    ''' </summary>
    Private Function DevuelveNombre(ByVal ruta As String) As String
        Try
            Dim longitud As Int32
            Dim rutainversa As String = StrReverse(ruta)
            longitud = InStr(rutainversa, IO.Path.DirectorySeparatorChar)
            Dim Documento As String
            If longitud <> 0 Then
                Documento = Mid(rutainversa, 1, longitud - 1)
                Documento = StrReverse(Documento)
            Else
                Documento = ruta
            End If
            Return Documento
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Returns from the last dot to the end, e.g. "a.tar.gz" gives ".gz". With no dot, Mid gets
    ''' start 0 and raises; that is logged and gives an empty string.
    ''' </summary>
    Private Function DevuelveExtension(ByVal ruta As String) As String
        Try
            If IsNullOrNothing(ruta, String.Empty).ToString <> String.Empty Then
                Dim nombre As String = Mid(ruta, InStrRev(ruta, "."))
                Return nombre
            Else
                Return String.Empty
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Sets the viewer's path and reloads it when asked. The form is 815 high with the viewer
    ''' docked, and 815 minus the group box height when the viewer is not docked.
    ''' </summary>
    Private Sub VisualizarArchivo(ByVal archivo As String, Optional ByVal refrescar As Boolean = False)
        myVisualizador.Ruta = archivo
        If refrescar Then
            myVisualizador.RecargarArchivo()
        End If
        If Not myVisualizador.ArchivoAcoplado Then
            Me.Height = 815 - uxgbxVisualizador.Height
        Else
            Me.Height = 815
        End If
    End Sub


    ''' <summary>
    ''' For existing records, deletes the temporary copy named after Documento once the viewer
    ''' unloads, but only if it exists and is not in use.
    ''' </summary>
    Private Sub myVisualizador_VisualizadorDescargado(ByVal sender As Object, ByVal e As System.EventArgs) Handles myVisualizador.VisualizadorDescargado
        Try
            If Not bNuevoRegistro Then
                If Not myDataTable.Rows(0).Item("Archivo") Is Nothing Then
                    If My.Computer.FileSystem.FileExists(Declaraciones.sCarpetaTemporalArchivos + "\" + CStr(IsNullOrNothing(myDataTable.Rows(0).Item("Documento"), ""))) Then
                        If Not Recursos.Comun.WindowsAPI.ArchivoEnUso(Declaraciones.sCarpetaTemporalArchivos + "\" + CStr(IsNullOrNothing(myDataTable.Rows(0).Item("Documento"), ""))) Then
                            My.Computer.FileSystem.DeleteFile(Declaraciones.sCarpetaTemporalArchivos + "\" + CStr(IsNullOrNothing(myDataTable.Rows(0).Item("Documento"), "")))
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the viewer and waits 200 ms before deleting the source file. Only a source flagged
    ''' bScaneado is deleted.
    ''' </summary>
    Private Sub uxbtnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnSalir.Click
        Try
            VisualizarArchivo(String.Empty, True)
            Threading.Thread.Sleep(200)
            If bScaneado AndAlso My.Computer.FileSystem.FileExists(uxtxtArchivoOrigen.Valor) Then
                My.Computer.FileSystem.DeleteFile(uxtxtArchivoOrigen.Valor)
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, String.Empty)
        End Try
    End Sub

#End Region

End Class
