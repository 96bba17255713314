' Partial code of the file edit form that prepares its controls from a loaded record or from
' configured defaults, and then checks the user's input before saving. PostInicializacion fills
' the controls from the first row of myDataTable when a record is being edited; otherwise it
' applies defaults and sets bNuevoRegistro. It also computes sNombreDocumentoDefinitivo, which
' ValidarDatos later uses to look for a stored document with the same name. ValidarDatos runs its
' checks in a fixed order, recording each problem on uxErrorProvider, and runs the specific-field
' validation only if every earlier check passed. The Shown handler can open the file dialog or go
' straight to saving, depending on myPropiedadesVarias.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.ComboBoxI
Imports System.IO

Partial Public Class Archivos2ModiForm
    Inherits Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' Runs after the form is initialised, and fills the work-mode and storage-mode combos and the
    ''' path fields. Any exception is logged and not rethrown, so the form still opens with whatever
    ''' was set before the failure.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Try
            ' Applies the form's configured wait time to the shared connection before any data is
            ' read.
            Comun.Conexion.TiempoEspera = iTiempoEspera

            ' Loops from the last index down to 0, so removing an entry does not shift entries the
            ' loop has not yet visited. If the loop counted upward, the item after each removed
            ' one would be skipped.
            For i As Integer = uxcmbModoTrabajo.CustomTable.Count - 1 To 0 Step -1

                With uxcmbModoTrabajo.CustomTable
                    ' Each hidden mode removes the combo entry with its Valor: folder mode is 3,
                    ' shortcut is 2 and file copy is 1.
                    If Not myPropiedadesModosTrabajoVisibles.VerModoCarpetaTrabajo AndAlso
                        .Item(i).Valor = 3 Then
                        uxcmbModoTrabajo.CustomTable.Remove(.Item(i))
                        Continue For
                    End If
                    If Not myPropiedadesModosTrabajoVisibles.VerModoAccesoDirecto AndAlso
                        .Item(i).Valor = 2 Then
                        uxcmbModoTrabajo.CustomTable.Remove(.Item(i))
                        Continue For
                    End If
                    If Not myPropiedadesModosTrabajoVisibles.VerModoCopiadoArchivo AndAlso
                        .Item(i).Valor = 1 Then
                        uxcmbModoTrabajo.CustomTable.Remove(.Item(i))
                        Continue For
                    End If
                End With
            Next

            ' A row means an existing record is being edited. The work mode is then fixed, and all
            ' values come from that row.
            If myDataTable.Rows.Count > 0 Then
                uxcmbModoTrabajo.Enabled = False
                uxcmbModoTrabajo.Valor = CInt(myDataTable.Rows(0).Item("ModoTrabajo"))
                uxcmbModoGuardado.Valor = CInt(myDataTable.Rows(0).Item("ModoGuardado"))
                ' A null ConFechaValidez counts as 0, so the box is ticked only when the stored
                ' value is exactly 1.
                uxchkConFechaValidez.Checked = IIf(CInt(IsNullOrNothing(myDataTable.Rows(0).Item("ConFechaValidez"), 0)) = 1, True, False)

                Select Case CInt(uxcmbModoTrabajo.Valor)
                    Case Is = 1
                        uxtxtArchivoOrigen.Valor = myDataTable.Rows(0).Item("Documento").ToString
                        Select Case CInt(myDataTable.Rows(0).Item("ModoGuardado"))
                            Case Is = 1
                                uxbtnAbrir.Visible = True
                                ' Storage mode 1 shows the open button. A null RutaDestino falls
                                ' back to sRutaDestino followed by Me.Id and a backslash.
                                uxtxtRutaDestino.Valor = IsNullOrNothing(myDataTable.Rows(0).Item("RutaDestino"), sRutaDestino & CStr(Me.Id) & "\")
                            Case Is = 2
                                uxtxtRutaDestino.Visible = False
                                uxtxtDireccionFtp.Visible = False
                            Case Is = 3
                                ' Storage mode 3 fills the web address, falling back to
                                ' sDireccionWeb plus Me.Id and a forward slash, and hides the disk
                                ' and FTP fields.
                                uxtxtDireccionWeb.Valor = IsNullOrNothing(myDataTable.Rows(0).Item("DireccionWeb"), sDireccionWeb & CStr(Me.Id) & "/")
                                uxtxtRutaDestino.Visible = False
                                uxtxtDireccionFtp.Visible = False
                            Case Is = 4
                                ' Storage mode 4 fills the FTP address in the same way and leaves
                                ' only the FTP field visible.
                                uxtxtDireccionFtp.Valor = IsNullOrNothing(myDataTable.Rows(0).Item("ServidorFtp"), sServidorFtp & CStr(Me.Id) & "/")
                                uxtxtRutaDestino.Visible = False
                                uxtxtDireccionWeb.Visible = False
                                uxtxtDireccionFtp.Visible = True
                            Case Else
                                'es el modo directorio, no dejar abrir el archivo
                        End Select
                    Case Is = 2
                    Case Is = 3
                        ' Work mode 3 shows the open button, while work mode 2 changes nothing.
                        uxbtnAbrir.Visible = True
                End Select
            Else
                ' New record: the owner-type configuration is loaded first, and then the defaults
                ' are applied.
                CargamosConfiguracionTipoPropietario()

                uxcmbModoGuardado.Valor = CInt(tModoGuardado)
                ' Versions start at 1.0, and each part is replaced only by a nonzero configured
                ' value. For example, a principal of 0 and a secondary of 3 gives 1.3.
                PonerValor("1", uxnudVersionPrincipal)
                PonerValor("0", uxnudVersionSecundaria)
                If myPropiedadesDatos.VersionPrincipal <> 0 Then
                    PonerValor(myPropiedadesDatos.VersionPrincipal, uxnudVersionPrincipal)
                End If
                If myPropiedadesDatos.VersionSecundaria <> 0 Then
                    PonerValor(myPropiedadesDatos.VersionSecundaria, uxnudVersionSecundaria)
                End If
                ' A list of owner names takes priority over a single owner name, and the field is
                ' left alone when both are empty.
                If Not String.IsNullOrEmpty(myPropiedadesDatos.CadenaNombresPropietario) Then
                    PonerValor(myPropiedadesDatos.CadenaNombresPropietario, uxtxtCadenaNombresPropietarios)
                ElseIf Not String.IsNullOrEmpty(myPropiedadesDatos.NombrePropietario) Then
                    PonerValor(myPropiedadesDatos.NombrePropietario, uxtxtCadenaNombresPropietarios)
                End If
                uxtxtRutaDestino.Valor = sRutaDestino
                ' Makes sure the path ends with exactly one backslash. "C:\Docs" becomes
                ' "C:\Docs\", "C:\Docs\" is kept as it is, and an empty value becomes "\".
                uxtxtRutaDestino.Valor &= CStr(IIf(Strings.Right(uxtxtRutaDestino.Valor, 1) = "\", "", "\"))

                uxtxtDireccionWeb.Valor = sDireccionWeb
                ' The web and FTP addresses get the same treatment, with a forward slash.
                uxtxtDireccionWeb.Valor &= CStr(IIf(Strings.Right(uxtxtDireccionWeb.Valor, 1) = "/", "", "/"))

                uxtxtDireccionFtp.Valor = sServidorFtp
                uxtxtDireccionFtp.Valor &= CStr(IIf(Strings.Right(uxtxtDireccionFtp.Valor, 1) = "/", "", "/"))

                ' ValidarDatos reads this flag. For a new record, any stored document with the
                ' same name is a conflict.
                bNuevoRegistro = True

                ' A null or zero file type leaves the type combo at its default.
                If CInt(IsNullOrNothing(myPropiedadesDatos.IdTipoArchivo, 0)) <> 0 Then
                    PonerValor(myPropiedadesDatos.IdTipoArchivo, uxcmbTipoArchivo)
                End If

                If myPropiedadesVisuales.LabelTextArchivo.Valor <> String.Empty Then
                    PonerValor(myPropiedadesVisuales.LabelTextArchivo.Valor, uxtxtArchivoOrigen)
                End If
                If myPropiedadesVisuales.LabelTextNombre.Valor <> String.Empty Then
                    PonerValor(myPropiedadesVisuales.LabelTextNombre.Valor, uxtxtNombre)
                End If
            End If
            ' These two settings apply to both new and existing records.
            uxchkEliminarArchivoOrigen.Checked = myPropiedadesVisuales.CheckBoxEliminarArchivoOrigen.Checked
            uxcmbModoGuardado.Enabled = Not myPropiedadesVisuales.ModoGuardadoDeshabilitado

            ' Computed last, after the form values are in place. ValidarDatos uses it for the
            ' duplicate lookup, and it is replaced when an image is reduced.
            sNombreDocumentoDefinitivo = PonerNombreDocumento()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once loading has finished. bCargando is cleared before the specific fields are loaded,
    ''' so later handlers no longer treat changes as part of loading.
    ''' </summary>
    Private Sub ArchivosModiForm_LoadTerminado(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LoadTerminado
        Try
            bCargando = False
            CargarCamposEspecificos()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only if every check passes. Each check sets or clears its own error on
    ''' uxErrorProvider, so messages from an earlier run are removed once the problem is corrected.
    ''' Any exception is logged, and the result is False.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim InfoArchivo As FileInfo
            Dim tDta As DataTable
            Dim bValidado As Boolean = True
            ' The name and source file are required only when Archivos is Nothing or empty.
            If Archivos Is Nothing OrElse Archivos.Length = 0 Then
                If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                    uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                    bValidado = False
                Else
                    uxErrorProvider.SetError(uxtxtNombre, String.Empty)
                End If
                If uxtxtArchivoOrigen.Valor = String.Empty Then
                    uxErrorProvider.SetError(uxbtnEscanear, "Por favor, debe especificar un archivo.")
                    bValidado = False
                    'Comprobar si extension del archivo sea la misma del filtro
                Else
                    uxErrorProvider.SetError(uxbtnEscanear, String.Empty)
                    If IsNullOrNothing(myPropiedadesVarias.FiltroOpenDialog, String.Empty).ToString <> String.Empty Then
                        ' Mid from position 2 drops the first character of what DevuelveExtension
                        ' returns before searching the filter text. InStr returns 0 when that text
                        ' is not found, and the type is then rejected.
                        If InStr(myPropiedadesVarias.FiltroOpenDialog, Mid(DevuelveExtension(uxtxtArchivoOrigen.Valor), 2)) = 0 Then
                            uxErrorProvider.SetError(Me.uxbtnEscanear, "Por favor, debe especificar otro tipo de archivo. El archivo debe ser de tipo:'" & myPropiedadesVarias.FiltroOpenDialog & "'")
                            bValidado = False
                        End If
                    Else
                        ' The in-use check runs only when no filter is configured.
                        If WindowsAPI.ArchivoEnUso(uxtxtArchivoOrigen.Valor) Then
                            uxErrorProvider.SetError(Me.uxbtnEscanear, "Por favor, debe cerrar el archivo, se encuentra en uso. ")
                            bValidado = False
                        End If
                    End If
                End If
            End If
            ' Destination fields are required only in work mode 1, and only the field that matches
            ' the storage mode is checked: 1 is disk, 3 is web and 4 is FTP.
            If CInt(uxcmbModoTrabajo.Valor) = 1 Then
                Select Case CInt(uxcmbModoGuardado.Valor)
                    Case Is = 1
                        If uxtxtRutaDestino.Valor = String.Empty Then
                            uxErrorProvider.SetError(uxtxtRutaDestino, "Por favor, introduzca la ruta de destino.")
                            bValidado = False
                        Else
                            uxErrorProvider.SetError(uxtxtRutaDestino, String.Empty)
                        End If
                    Case Is = 3
                        If uxtxtDireccionWeb.Valor = String.Empty Then
                            uxErrorProvider.SetError(uxtxtDireccionWeb, "Por favor, introduzca la ruta del servidor web.")
                            bValidado = False
                        Else
                            uxErrorProvider.SetError(uxtxtDireccionWeb, String.Empty)
                        End If
                    Case Is = 4
                        If uxtxtDireccionFtp.Valor = String.Empty Then
                            uxErrorProvider.SetError(uxtxtDireccionFtp, "Por favor, introduzca la ruta del servidor ftp.")
                            bValidado = False
                        Else
                            uxErrorProvider.SetError(uxtxtDireccionFtp, String.Empty)
                        End If
                    Case Else
                        'no se ha introducido ningun dato para validar
                End Select
            End If

            'buscamos si el documento que queremos guardar existe o no en esa carpeta de destino.

            tDta = Datos.Select("up_Archivos_Select", "@DocumentoExacto", sNombreDocumentoDefinitivo, "@RutaDestino", uxtxtRutaDestino.Valor & sNombreDocumentoDefinitivo)
            ' The lookup above searches by exact document name and by the full destination path,
            ' meaning the route plus sNombreDocumentoDefinitivo.
            If tDta.Rows.Count > 0 Then
                If bNuevoRegistro Then
                    uxErrorProvider.SetError(uxbtnExaminar, "Existe un archivo en la carpeta donde va guardar con el mismo nombre," & sNombreDocumentoDefinitivo & ".")
                    bValidado = False
                Else

                    ' When editing, a match is a conflict only if it belongs to a different
                    ' IdArchivo. A match on the record's own IdArchivo is the same file being
                    ' saved again.
                    If CInt(myDataTable.Rows(0).Item("IdArchivo")) <> CInt(tDta.Rows(0).Item("IdArchivo")) Then
                        uxErrorProvider.SetError(uxbtnExaminar, "Existe un archivo en la carpeta donde va guardar con el mismo nombre, " & sNombreDocumentoDefinitivo & ".")
                        bValidado = False

                    Else
                        'significa que es la misma carpeta, entonces no modificamos nada.
                        uxErrorProvider.SetError(uxbtnExaminar, String.Empty)
                    End If
                End If
            End If

            Dim sArchivo As String
            ' Chooses which file to measure. A new or replaced file is taken from the source
            ' field. For an unchanged stored file, a null Archivo column means the file is on disk
            ' at RutaDestino plus Documento; otherwise the path is sCarpetaTemporalArchivos plus
            ' Documento.
            If myDataTable.Rows.Count > 0 Then
                If bArchivoModificado Then
                    sArchivo = uxtxtArchivoOrigen.Valor
                Else

                    If myDataTable.Rows(0).Item("Archivo") Is DBNull.Value Then
                        sArchivo = myDataTable.Rows(0).Item("RutaDestino").ToString & myDataTable.Rows(0).Item("Documento").ToString
                    Else
                        sArchivo = sCarpetaTemporalArchivos & "\" & myDataTable.Rows(0).Item("Documento").ToString
                    End If
                End If
            Else
                sArchivo = uxtxtArchivoOrigen.Valor
            End If

            ' When that path does not exist, the image and size checks are skipped.
            If My.Computer.FileSystem.FileExists(sArchivo) Then
                With myPropiedadesImagenes
                    ' Dimensions are checked only for a replaced file whose extension is found as
                    ' a substring of the listed image types.
                    If uxtxtArchivoOrigen.Valor <> "" And bArchivoModificado And InStr("jpg,jpeg,png,bmp,gif", DevuelveExtension(uxtxtArchivoOrigen.Valor)) <> 0 Then
                        Dim img As Image = Image.FromFile(uxtxtArchivoOrigen.Valor)
                        If Not img Is DBNull.Value And .AutoReducir = False Then
                            ' When AutoReducir is off, an image larger than a nonzero limit is
                            ' rejected, and a limit of 0 means that dimension is not checked.
                            If .AnchoMaximo <> 0 Then
                                If img.Width > .AnchoMaximo Then
                                    uxErrorProvider.SetError(uxbtnEscanear, "La imagen tiene un ancho mayor al máximo permitido, que es " & .AnchoMaximo & " pixeles.")
                                    bValidado = False
                                Else
                                    uxErrorProvider.SetError(uxbtnEscanear, String.Empty)
                                End If
                            End If
                            If .AltoMaximo <> 0 Then
                                If img.Height > .AltoMaximo Then
                                    uxErrorProvider.SetError(uxbtnEscanear, "La imagen tiene un alto mayor al máximo permitido, que es " & .AltoMaximo & " pixeles.")
                                    bValidado = False
                                Else
                                    uxErrorProvider.SetError(uxbtnEscanear, String.Empty)
                                End If
                            End If
                        Else
                            ' When AutoReducir is on, reduction is offered only if both limits are
                            ' nonzero, the image exceeds at least one of them, and the user
                            ' answers Yes. If the user answers No, the image is accepted
                            ' unchanged.
                            If (.AltoMaximo <> 0 And .AnchoMaximo <> 0) AndAlso (img.Height > .AltoMaximo Or img.Width > .AnchoMaximo) AndAlso MsgBox("La imagen tiene un alto o un ancho mayor al permitido; ¿quiere reducirla automaticamente a una escala menor?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Autoreducir imagen") = MsgBoxResult.Yes Then
                                If .AltoMaximo <> 0 And .AnchoMaximo <> 0 Then
                                    If img.Height > .AltoMaximo Or img.Width > .AnchoMaximo Then
                                        Dim img2 As Image
                                        ' The larger ratio decides which side is fixed, which
                                        ' keeps the aspect ratio. For 2000x1000 with limits of
                                        ' 800x600, the ratios are 2.5 and 1.67, so the width is
                                        ' fixed and the result is 800x400. For 1000x1500, the
                                        ' ratios are 1.25 and 2.5, so the height is fixed and the
                                        ' result is 400x600.
                                        Dim sngEscalaAncho As Single = img.Width / .AnchoMaximo
                                        Dim sngEscalaAlto As Single = img.Height / .AltoMaximo
                                        'reducimos la imagen y no la modificamos de sitio, be aqui tenemos que hacer dos casos:
                                        If sngEscalaAncho >= sngEscalaAlto Then
                                            img2 = FixedSize(img, .AnchoMaximo, img.Height / sngEscalaAncho)
                                        Else
                                            img2 = FixedSize(img, img.Width / sngEscalaAlto, .AltoMaximo)
                                        End If


                                        'lo guardamos en Carpeta temporal.
                                        img2.Save(myPropiedadesDatos.NombreArchivo & "_Pequena.jpeg", System.Drawing.Imaging.ImageFormat.Jpeg)
                                        ' The reduced JPEG is saved next to
                                        ' myPropiedadesDatos.NombreArchivo with the suffix
                                        ' "_Pequena". The source field, the preview, the stored
                                        ' name and sNombreDocumentoDefinitivo then all point to
                                        ' the new file.
                                        img2.Dispose()
                                        uxtxtArchivoOrigen.Valor = myPropiedadesDatos.NombreArchivo & "_Pequena.jpeg"
                                        VisualizarArchivo(myPropiedadesDatos.NombreArchivo & "_Pequena.jpeg", True)
                                        myPropiedadesDatos.NombreArchivo &= "_Pequena"
                                        sNombreDocumentoDefinitivo = myPropiedadesDatos.NombreArchivo & ".jpeg"
                                    End If
                                End If

                            End If

                        End If
                        ' Image.FromFile keeps the file open until the image is disposed.
                        img.Dispose()
                    End If
                End With
                With myPropiedadesVarias
                    ' The size check runs when a maximum is configured or when storage mode 2 is
                    ' selected.
                    If .TamanoMaximoArchivoBytes <> 0 OrElse CInt(uxcmbModoGuardado.Valor) = 2 Then
                        InfoArchivo = New FileInfo(sArchivo)
                        Dim decTamanoMaximoArchivoBytes As Decimal
                        ' Storage mode 2 is capped at 100 * 1024 * 1024 = 104857600 bytes. A
                        ' configured limit of 0, or one above the cap, is replaced by the cap. For
                        ' example, a limit of 50 MiB is kept, and a limit of 0 becomes 104857600.
                        If CInt(uxcmbModoGuardado.Valor) = 2 AndAlso (.TamanoMaximoArchivoBytes > 100 * 1024 * 1024 Or .TamanoMaximoArchivoBytes = 0) Then
                            decTamanoMaximoArchivoBytes = 100 * 1024 * 1024
                        ElseIf .TamanoMaximoArchivoBytes = 0 Then
                            Return bValidado
                        Else
                            decTamanoMaximoArchivoBytes = .TamanoMaximoArchivoBytes

                        End If

                        ' The size is compared with the file chosen above, so an unchanged stored
                        ' file is measured, not the source field.
                        If InfoArchivo.Length > decTamanoMaximoArchivoBytes Then
                            uxErrorProvider.SetError(uxbtnEscanear, "El archivo tiene un tamaño mayor al máximo permitido, que es de " & decTamanoMaximoArchivoBytes & " bytes.")
                            bValidado = False
                        Else
                            uxErrorProvider.SetError(uxbtnEscanear, String.Empty)
                        End If
                    End If
                End With
            End If


            Dim sCarpetaAComprobar As String
            Try
                ' Folder access is tested only for a replaced file in work mode 1 with disk
                ' storage (storage mode 1).
                If bArchivoModificado AndAlso CInt(uxcmbModoTrabajo.Valor) = 1 AndAlso CInt(uxcmbModoGuardado.Valor) = 1 Then
                    sCarpetaAComprobar = String.Empty
                    If myDataTable Is Nothing OrElse myDataTable.Rows.Count = 0 Then

                        ' Removes one trailing backslash, so "D:\Arch\" becomes "D:\Arch". New
                        ' records test sRutaDestino itself, while existing ones test the row's
                        ' RutaDestino with the same fallback as PostInicializacion.
                        sCarpetaAComprobar = CStr(IIf(sRutaDestino <> "" AndAlso sRutaDestino.EndsWith("\"), Mid(sRutaDestino, 1, Len(sRutaDestino) - 1), sRutaDestino))
                    Else
                        With myDataTable.Rows(0)
                            Dim sRutaFila As String = CStr(IsNullOrNothing(.Item("RutaDestino"), sRutaDestino & CStr(Me.Id) & "\"))
                            sCarpetaAComprobar = CStr(IIf(sRutaFila <> "" AndAlso sRutaFila.EndsWith("\"), Mid(sRutaFila, 1, Len(sRutaFila) - 1), sRutaFila))
                        End With

                    End If
                    ' A missing folder is created. An existing one is probed by creating and
                    ' deleting the "PruebaGalvara" subfolder, and any exception in this block is
                    ' reported as an access error.
                    If Not My.Computer.FileSystem.DirectoryExists(sCarpetaAComprobar) Then
                        My.Computer.FileSystem.CreateDirectory(sCarpetaAComprobar)
                    Else
                        Dim dr As DirectoryInfo = New DirectoryInfo(sCarpetaAComprobar)
                        If dr.CreateSubdirectory("PruebaGalvara") Is Nothing Then
                            uxErrorProvider.SetError(uxcmbModoGuardado, "No tiene permisos en la ruta destino que se desea guardar el archivo.")
                            bValidado = False
                        Else
                            ' The probe folder is deleted straight away, so a successful test
                            ' leaves the destination as it was.
                            Directory.Delete(sCarpetaAComprobar & "\PruebaGalvara")
                        End If
                    End If
                End If
            Catch
                uxErrorProvider.SetError(uxcmbModoGuardado, "No se puede acceder a la ruta para guardar el archivo. La ruta es :""" & sRutaDestino & """")
                bValidado = False
            End Try

            If bValidado Then
                ' Specific fields are validated only when everything else passed. They receive the
                ' file type, with null treated as 0, along with the form's Id and the error
                ' provider.
                bValidado = ComunGeneral.Otros.CamposEspecificosValidarDatos(myListCampos, myPropiedadesDatos.IdCampoEspecificoTipoPropietarioArchivosTipos, CInt(IsNullOrNothing(uxcmbTipoArchivo.Valor, 0)), Me.Id, uxErrorProvider, sContraseña)
            End If


            ' A summary message on the save button mirrors the overall result.
            If Not bValidado Then
                uxErrorProvider.SetError(uxbtnGuardar, "Revise los datos introducidos.")
            Else
                uxErrorProvider.SetError(uxbtnGuardar, String.Empty)
            End If
            Return bValidado
        Catch ex As Exception
            ValidarDatos = False
            Log(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' cuando se visualiza el formulario se comprueba si 
    ''' se tiene que mostrar la ventana de opendialog directamente
    ''' </summary>
    Private Sub ArchivosModiForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            ' Optionally opens the file dialog as soon as the form is shown, by simulating a click
            ' on the browse button.
            If myPropiedadesVarias.AbrirOpenFileDialogDirectamente Then
                uxbtnExaminar.PerformClick()
            End If
            ' Direct saving needs a source path. Without one, the user is told and nothing else
            ' happens. Otherwise AbrirFileDialog is called with the source path.
            If myPropiedadesVarias.GuardarDirectamente Then
                If uxtxtArchivoOrigen.Valor = String.Empty Then
                    MsgBox("Debe indicar la direccion del archivo de origen.", MsgBoxStyle.Information, "Atención.")
                    Return
                End If
                AbrirFileDialog(uxtxtArchivoOrigen.Valor)
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

End Class
