' Saves a professional-occupation record and its child tables, attaches its programme and
' certificate files, and edits its module list in memory until the save. Saving runs in this
' order: confirm, validate, write the main row and read its Id, upload the files, then write
' modules, semester materials and teachers, each linked to that Id. The document handlers share
' the DataTables filled by CompruebaDocumentos. The file pickers and the reset buttons fill and
' clear the path text boxes that OperacionDocumentos reads. The module buttons edit
' myDataTableModulos and then call CalculaDiasEstimados to recompute the estimated days of the
' affected semester.
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos

Partial Public Class OcupacionesProfesionalesModiForm
    Inherits GalvaraFormModi

    ''' <summary>
    ''' Any exception stops the remaining steps and is only logged, so rows already written stay in
    ''' the database and the form stays open.
    ''' </summary>
    Private Sub uxbtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnGuardar.Click

        Dim gestor As New GestorEnlaces(myDataTable)

        Try

            Me.Cursor = Cursors.WaitCursor

            ' Answering anything but Yes leaves the form unchanged; the cursor is reset on each
            ' early exit because the Finally-less Try does not do it.
            If MsgBox("¿Confirma que desea guardar los datos?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmación") <> MsgBoxResult.Yes Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            If Not Validacion() Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' RellenarPrimerRegistro is set so the main row gets its key back after the insert;
            ' the Id read from row 0 below depends on it.
            With gestor
                .ProcedimientoInsert = ProcInsert
                .ProcedimientoUpdate = ProcUpdate
                .RellenarPrimerRegistro = True
                .Add(NombreIdRegistro, NombreId, True)

                ' TrimStart drops only leading spaces, so trailing spaces are stored as typed;
                ' Validacion checks emptiness with a full Trim.
                .Add("Nombre", "@Nombre").Valor = uxtxtNombre.Text.TrimStart

                .Add("Descripcion", "@Descripcion").Valor = uxtxtDescripcion.Text
                .Add("Duracion", "@Duracion").Valor = uxNumericUpDownDuracion.Value
                .Add("HomologacionTelrivel", "@HomologacionTelrivel").Valor = uxcmbHomolagacionTelrivel.SelectedValue
                ' The picker is enabled only while the homologation combo holds a non-zero value,
                ' so a zero choice stores NULL instead of a stale date; IIf evaluates both
                ' branches, which is harmless here.
                .Add("FechaHomologacionTelrivel", "@FechaHomologacionTelrivel").Valor = IIf(uxpckFechaHomologacionTelrivel.Enabled, uxpckFechaHomologacionTelrivel.Value, DBNull.Value)
                .Add("PublicarWebNovedades", "@PublicarWebNovedades").Valor = uxcmbPublicarWebNovedades.SelectedValue
                ' This date is tied to the PublicarWebNovedades combo, not to the homologation
                ' combo, through uxcmbPublicarWebNovedades_SelectedIndexChanged.
                .Add("FechaPrevistaHomologacionTelrivel", "@FechaPrevistaHomologacionTelrivel").Valor = IIf(uxpckFechaPrevistaHomologacionTelrivel.Enabled, uxpckFechaPrevistaHomologacionTelrivel.Value, DBNull.Value)
                .Add("MostrarEnServicioWeb", "@MostrarEnServicioWeb").Valor = uxcmbMostrarEnServicioWeb.ComboBox.SelectedValue
                ' The three parts are joined with dots, e.g. "1234", "567" and "8" give
                ' "1234.567.8"; Validacion has already required at least 4, 3 and 1 characters.
                .Add("Codigo", "@Codigo").Valor = uxtxtCodigo1.Text & "." & uxtxtCodigo2.Text & "." & uxtxtCodigo3.Text
                .Add("RealDecreto", "@RealDecreto").Valor = uxtxtRealDecreto.Text
                .Add("CodigoEspecialidadFormativa", "@CodigoEspecialidadFormativa").Valor = uxtxtCodigoEspecialidadFormativa.Text

                'Inyección de campos propios de la ocupacion profesional
                .Add(uxcmbModalidad.NombreCampo, uxcmbModalidad.NombreParametro).Valor = uxcmbModalidad.Valor
                .Add(uxnudHorasPresenciales.NombreCampo, uxnudHorasPresenciales.NombreParametro).Valor = uxnudHorasPresenciales.Valor
                .Add(uxnudHorasDistancia.NombreCampo, uxnudHorasDistancia.NombreParametro).Valor = uxnudHorasDistancia.Valor
                .Add(uxnudHorasTeleformacion.NombreCampo, uxnudHorasTeleformacion.NombreParametro).Valor = uxnudHorasTeleformacion.Valor
                .Add(uxcmbMostrarEnPaginaWeb.NombreCampo, uxcmbMostrarEnPaginaWeb.NombreParametro).Valor = uxcmbMostrarEnPaginaWeb.Valor
                .Add(uxfndEntidadImpartidora.NombreCampo, uxfndEntidadImpartidora.NombreParametro).Valor = uxfndEntidadImpartidora.Valor
                ' A finder value of 0 means nothing is selected and is stored as NULL.
                .Add(uxfndCertificadoProfesionalidad.NombreCampo, uxfndCertificadoProfesionalidad.NombreParametro).Valor = IIf(uxfndCertificadoProfesionalidad.Valor = 0, DBNull.Value, uxfndCertificadoProfesionalidad.Valor)

                .ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

                .Actualiza()
            End With
            ' The children below need this key as @IdOcupacionProfesional, so it must be read
            ' after Actualiza and before any child gestor runs.
            Id = myDataTable.Rows(0).Item(NombreIdRegistro)
            ' Files are uploaded before the child tables are saved; a failed upload only shows a
            ' warning and the save goes on.
            OperacionDocumentos()

            'Gestión de los módulos
            gestor = New GestorEnlaces(myDataTableModulos)
            ' The Examen column of the module table is not mapped, so it is display-only; rows
            ' deleted in the grid are removed through ProcedimientoDelete.
            With gestor
                .Add("IdModulo", "@IdModulo", True)
                .Add("IdExamen", "@IdExamen")
                .Add("Orden", "@Orden")
                .Add("Semestre", "@Semestre")
                .Add("Nombre", "@Nombre")
                .Add("Horas", "@Horas")
                .Add("DiasEstimados", "@DiasEstimados")
                .ParametrosExtra.Add("@IdOcupacionProfesional", Id)
                .ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
                .ProcedimientoInsert = "up_cf_Modulos_Insert"
                .ProcedimientoUpdate = "up_cf_Modulos_Update"
                .ProcedimientoDelete = "up_cf_Modulos_Delete"
                .Actualiza()
            End With

            'Gestión de los materiales semestre
            gestor = New GestorEnlaces(myDataTableMaterialesSemestre)
            ' The same pattern as modules: the key column is flagged, and the parent Id and
            ' identity travel as extra parameters rather than as columns.
            With gestor
                'Inyección de parámetros propios de ocupacion profesional
                .Add("IdMaterialSemestre", "@IdMaterialSemestre", True)
                .Add("IdTipoEnvio", "@IdTipoEnvio")
                .Add("IdManual", "@IdManual")
                .ParametrosExtra.Add("@IdOcupacionProfesional", Id)
                .ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
                .ProcedimientoInsert = "up_cf_MaterialesSemestre_Insert"
                .ProcedimientoUpdate = "up_cf_MaterialesSemestre_Update"
                .ProcedimientoDelete = "up_cf_MaterialesSemestre_Delete"
                .Actualiza()
            End With

            'Gestion de la tabla DocentesOcupacionProfesional
            gestor = New Recursos.Comun.Datos.GestorEnlaces(myDataTableDocentes)
            With gestor
                'inyección de los paramentros propios de la entidad DocentesOcupacionProfesional
                .Add("IdOcupacionProfesionalDocente", "@IdOcupacionProfesionalDocente", True)
                .Add("IdPersonal", "@IdPersonal")
                .ParametrosExtra.Add("@IdOcupacionProfesional", Id)
                .ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
                .ProcedimientoInsert = "up_cf_OcupacionesProfesionalesDocentes_Insert"
                .ProcedimientoUpdate = "up_cf_OcupacionesProfesionalesDocentes_Update"
                .ProcedimientoDelete = "up_cf_OcupacionesProfesionalesDocentes_Delete"
                .Actualiza()
            End With

            ' OnFinGuardado runs only after every table is written.
            OnFinGuardado()

            Me.Close()

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Each field sets or clears its own ErrorProvider message, so all three errors show at once
    ''' instead of stopping at the first. If an exception occurs, it is logged and the value
    ''' gathered up to that point is returned.
    ''' </summary>
    Private Function Validacion() As Boolean
        Try
            Validacion = True
            If String.IsNullOrEmpty(uxtxtNombre.Text.Trim) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                Validacion = False
            Else
                uxErrorProvider.SetError(uxtxtNombre, "")
            End If
            ' Only lengths are checked, not content; the message is attached to the third code box
            ' even when the first or second is short.
            If uxtxtCodigo1.Text.Length < 4 OrElse uxtxtCodigo2.Text.Length < 3 OrElse uxtxtCodigo3.Text.Length < 1 Then
                uxErrorProvider.SetError(uxtxtCodigo3, "Por favor, introduzca correctamente el código.")
                Validacion = False
            Else
                uxErrorProvider.SetError(uxtxtCodigo3, "")
            End If
            ' A Nothing value counts as 0, so an unset finder fails the check just like an
            ' explicit zero.
            If CInt(IsNullOrNothing(uxfndEntidadImpartidora.Valor, 0)) = 0 Then
                uxErrorProvider.SetError(uxfndEntidadImpartidora, "Por favor, introduzca un centro de formación.")
                Validacion = False
            Else
                uxErrorProvider.SetError(uxfndEntidadImpartidora, "")
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Cancel leaves the previous path and name fields untouched; any other result stores the full
    ''' path, which OperacionDocumentos later uploads.
    ''' </summary>
    Private Sub uxbtnSeleccionarProgramaFormativo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnSeleccionarProgramaFormativo.Click
        Dim fichero As New OpenFileDialog
        Dim oInfoFichero As System.IO.FileInfo

        fichero.Title = "Seleccione el archivo de programa formativo."
        fichero.CheckFileExists = True
        fichero.Multiselect = False
        fichero.AddExtension = True

        If fichero.ShowDialog = DialogResult.Cancel Then Exit Sub
        uxtxtProgramaFormativo.Text = fichero.FileName

        oInfoFichero = New System.IO.FileInfo(uxtxtProgramaFormativo.Text)
        sNombreArchivoPF = oInfoFichero.Name
        sExtensionArchivoPF = oInfoFichero.Extension
    End Sub
    ''' <summary>
    ''' Same flow as the programme picker, but it fills the certificate path and its name and
    ''' extension fields.
    ''' </summary>
    Private Sub uxbtnSeleccionarCertificadoProfesionalidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnSeleccionarCertificadoProfesionalidad.Click
        Dim fichero As New OpenFileDialog
        Dim oInfoFichero As System.IO.FileInfo

        fichero.Title = "Seleccione el archivo de certificado de profesionalidad."
        fichero.CheckFileExists = True
        fichero.Multiselect = False
        fichero.AddExtension = True

        If fichero.ShowDialog = DialogResult.Cancel Then Exit Sub
        uxtxtCertificadoProfesionalidad.Text = fichero.FileName

        oInfoFichero = New System.IO.FileInfo(uxtxtCertificadoProfesionalidad.Text)
        sNombreArchivoCP = oInfoFichero.Name
        sExtensionArchivoCP = oInfoFichero.Extension
    End Sub

    ''' <summary>
    ''' Clearing the path makes OperacionDocumentos skip this file; the stored document is not
    ''' touched here.
    ''' </summary>
    Private Sub uxbtnBorrarProgramaFormativo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnBorrarProgramaFormativo.Click

        uxtxtProgramaFormativo.Text = String.Empty
        sNombreArchivoPF = String.Empty
        sExtensionArchivoPF = String.Empty

    End Sub

    Private Sub uxbtnBorrarCertificadoProfesionalidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnBorrarCertificadoProfesionalidad.Click

        uxtxtCertificadoProfesionalidad.Text = String.Empty
        sNombreArchivoCP = String.Empty
        sExtensionArchivoCP = String.Empty

    End Sub

    ''' <summary>
    ''' A zero value disables the date picker, which makes the save send NULL for
    ''' FechaHomologacionTelrivel.
    ''' </summary>
    Private Sub uxcmbHomolagacionTelrivel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbHomolagacionTelrivel.SelectedIndexChanged
        If CInt(uxcmbHomolagacionTelrivel.SelectedValue) = 0 Then
            uxpckFechaHomologacionTelrivel.Enabled = False
        Else
            uxpckFechaHomologacionTelrivel.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Controls the planned-homologation date picker the same way, with NULL saved while it is
    ''' disabled.
    ''' </summary>
    Private Sub uxcmbPublicarWebNovedades_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbPublicarWebNovedades.SelectedIndexChanged
        If CInt(uxcmbPublicarWebNovedades.SelectedValue) = 0 Then
            uxpckFechaPrevistaHomologacionTelrivel.Enabled = False
        Else
            uxpckFechaPrevistaHomologacionTelrivel.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Reads the first row of the directory table for the target folder and the upload host, user
    ''' and password. For each non-empty path, it runs SubirFTP.exe from the application folder with
    ''' quoted /a, /s, /u and /c arguments and waits for it to exit. Only exit code 0 replaces the
    ''' document record; otherwise the old link is kept and a warning is shown.
    ''' </summary>
    Private Sub OperacionDocumentos()

        Dim dtClave As DataTable
        Dim iDirectorio As Integer
        Dim ficherodocumento As System.IO.FileInfo

        dtClave = RecursosCF.ComunCF.Datos.CogeDirectorioPrincipal
        iDirectorio = dtClave.Rows(0).Item("IdDirectorio")

        If Not String.IsNullOrEmpty(uxtxtProgramaFormativo.Text) Then

            'Capturamos todo lo relativo a subirftp en la máquina del cliente
            Dim utilidadsincronizar As New Process
            utilidadsincronizar.StartInfo.FileName = Recursos.Declaraciones.GLOBAL_Ruta & "\SubirFTP\SubirFTP.exe"
            ' The quotes wrap the switch and its value together, e.g. "/a C:\x\y.pdf", so paths
            ' with spaces stay one argument.
            utilidadsincronizar.StartInfo.Arguments = """" & "/a " & uxtxtProgramaFormativo.Text & """" & " "
            utilidadsincronizar.StartInfo.Arguments += """" & "/s " & dtClave.Rows(0).Item("Direccion") & """" & " "
            utilidadsincronizar.StartInfo.Arguments += """" & "/u " & dtClave.Rows(0).Item("Usuario") & """" & " "
            utilidadsincronizar.StartInfo.Arguments += """" & "/c " & dtClave.Rows(0).Item("Contrasena") & """" & " "
            utilidadsincronizar.Start()
            ' WaitForExit blocks the UI until the upload finishes, and the exit code has to be
            ' read before Dispose.
            utilidadsincronizar.WaitForExit()
            Dim iCodigoSalida As Integer = utilidadsincronizar.ExitCode
            utilidadsincronizar.Dispose()

            If iCodigoSalida = 0 Then
                ' Relies on myDataTableProgramaFormativo having been loaded by
                ' CompruebaDocumentos; only its first row is deleted before the new record is
                ' created.
                If myDataTableProgramaFormativo.Rows.Count > 0 Then
                    Recursos.Comun.Datos.Execute("up_cf_Documentos_Delete", "IdDocumento", myDataTableProgramaFormativo.Rows(0).Item("IdDocumento"))
                End If

                ficherodocumento = New System.IO.FileInfo(uxtxtProgramaFormativo.Text)
                ' The stored name and extension come from the path text box, and the record is
                ' owned by the Id just saved.
                RecursosCF.ComunCF.Datos.CreaDocumento("Ocupación Profesional - Programa Formativo", iDirectorio, ficherodocumento.Name, ficherodocumento.Extension, RecursosCF.ComunCF.Datos.TipoDocumento.OcupacionProfesionalPF, Id, RecursosCF.ComunCF.Datos.TipoPropietario.OcupacionesProfesionales)
            Else
                MsgBox("No se pudo subir el archivo de programa formativo.", MsgBoxStyle.Exclamation, "Atención")
            End If

        End If

        ' Same sequence as the programme file, using the certificate path, table and document
        ' type.
        If Not String.IsNullOrEmpty(uxtxtCertificadoProfesionalidad.Text) Then
            'Capturamos todo lo relativo a subirftp en la máquina del cliente
            Dim utilidadsincronizar As New Process
            utilidadsincronizar.StartInfo.FileName = Recursos.Declaraciones.GLOBAL_Ruta & "\SubirFTP\SubirFTP.exe"
            utilidadsincronizar.StartInfo.Arguments = """" & "/a " & uxtxtCertificadoProfesionalidad.Text & """" & " "
            utilidadsincronizar.StartInfo.Arguments += """" & "/s " & dtClave.Rows(0).Item("Direccion") & """" & " "
            utilidadsincronizar.StartInfo.Arguments += """" & "/u " & dtClave.Rows(0).Item("Usuario") & """" & " "
            utilidadsincronizar.StartInfo.Arguments += """" & "/c " & dtClave.Rows(0).Item("Contrasena") & """" & " "
            utilidadsincronizar.Start()
            utilidadsincronizar.WaitForExit()
            Dim iCodigoSalida As Integer = utilidadsincronizar.ExitCode
            utilidadsincronizar.Dispose()

            If iCodigoSalida = 0 Then
                If myDataTableCertificadoProfesionalidad.Rows.Count > 0 Then
                    Recursos.Comun.Datos.Execute("up_cf_Documentos_Delete", "IdDocumento", myDataTableCertificadoProfesionalidad.Rows(0).Item("IdDocumento"))
                End If

                ficherodocumento = New System.IO.FileInfo(uxtxtCertificadoProfesionalidad.Text)
                RecursosCF.ComunCF.Datos.CreaDocumento("Ocupación Profesional - Certificado de Profesionalidad", iDirectorio, ficherodocumento.Name, ficherodocumento.Extension, RecursosCF.ComunCF.Datos.TipoDocumento.OcupacionProfesionalCP, Id, RecursosCF.ComunCF.Datos.TipoPropietario.OcupacionesProfesionales)
            Else
                MsgBox("No se pudo subir el archivo de certificado de profesionalidad.", MsgBoxStyle.Exclamation, "Atención")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the two document tables that OperacionDocumentos and the unlink buttons read for the
    ''' IdDocumento to delete, so it has to run before them. Each label shows assigned or not
    ''' assigned depending on whether any row came back.
    ''' </summary>
    Private Sub CompruebaDocumentos()
        'Certificado de Profesionalidad
        myDataTableCertificadoProfesionalidad = RecursosCF.ComunCF.Datos.CargaDocumentosPropietarios(Id, RecursosCF.ComunCF.Datos.TipoPropietario.OcupacionesProfesionales, RecursosCF.ComunCF.Datos.TipoDocumento.OcupacionProfesionalCP)

        If myDataTableCertificadoProfesionalidad.Rows.Count <> 0 Then
            'Si existe algún documento
            uxlblEstadoCertificadoProfesionalidad.Text = sCadenaDocumentoAsig
        Else
            uxlblEstadoCertificadoProfesionalidad.Text = sCadenaNoDocumentoAsig
        End If

        'Programa Formativo
        myDataTableProgramaFormativo = RecursosCF.ComunCF.Datos.CargaDocumentosPropietarios(Id, RecursosCF.ComunCF.Datos.TipoPropietario.OcupacionesProfesionales, RecursosCF.ComunCF.Datos.TipoDocumento.OcupacionProfesionalPF)

        If myDataTableProgramaFormativo.Rows.Count <> 0 Then
            'Si existe algún documento
            uxlblEstadoProgramaFormativo.Text = sCadenaDocumentoAsig
        Else
            uxlblEstadoProgramaFormativo.Text = sCadenaNoDocumentoAsig
        End If
    End Sub

    ''' <summary>
    ''' Deletes only the first linked document and does not reload the table; the label is set to
    ''' not assigned even when there was nothing to delete.
    ''' </summary>
    Private Sub uxbtnDesenlazarProgramaFormativo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnDesenlazarProgramaFormativo.Click
        If myDataTableProgramaFormativo.Rows.Count > 0 Then
            Recursos.Comun.Datos.Execute("up_cf_Documentos_Delete", "IdDocumento", myDataTableProgramaFormativo.Rows(0).Item("IdDocumento"))
        End If

        uxlblEstadoProgramaFormativo.Text = sCadenaNoDocumentoAsig
    End Sub

    ''' <summary>
    ''' Same as the programme unlink, for the certificate document.
    ''' </summary>
    Private Sub uxbtnDesenlazarCertificadoProfesionalidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnDesenlazarCertificadoProfesionalidad.Click
        If myDataTableCertificadoProfesionalidad.Rows.Count > 0 Then
            Recursos.Comun.Datos.Execute("up_cf_Documentos_Delete", "IdDocumento", myDataTableCertificadoProfesionalidad.Rows(0).Item("IdDocumento"))
        End If

        uxlblEstadoCertificadoProfesionalidad.Text = sCadenaNoDocumentoAsig
    End Sub

    ''' <summary>
    ''' Builds the search window limited to training centres and hands it to the finder, which uses
    ''' it as its linked lookup form.
    ''' </summary>
    Private Sub uxfndEntidadImpartidora_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndEntidadImpartidora.ClickBoton

        'Mostramos la ventana para la búsqueda de la entidad impartidora.
        Dim ent As New EntidadesForm

        Try
            'Configuramos la ventana
            With ent
                .Text = "Centros formadores"
                .Tag = "Casa16"
                .TipoDefinicion = RecursosCF.ComunCF.Datos.TipoDefinicion.CentrosFormacion
            End With
            'Enlazamos el famform con la ventana
            uxfndEntidadImpartidora.ControlEnlazado = ent
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Each value in the Select Case enables some hours fields and zeroes and disables the others,
    ''' so hidden hours are saved as 0. Value 137 enables all three fields without resetting any.
    ''' Any other value, including the 0 used for Nothing, leaves the fields as they are.
    ''' </summary>
    Private Sub uxcmbModalidad_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbModalidad.SelectedValueChanged
        'Según la modalidad hay ciertas Nsupdown que no se deben activar
        Try
            Select Case CInt(IsNullOrNothing(uxcmbModalidad.Valor, 0))
                Case 135
                    uxnudHorasPresenciales.Enabled = True

                    uxnudHorasDistancia.Enabled = False
                    uxnudHorasDistancia.Valor = 0
                    uxnudHorasTeleformacion.Enabled = False
                    uxnudHorasTeleformacion.Valor = 0

                Case 136
                    uxnudHorasDistancia.Enabled = True

                    uxnudHorasPresenciales.Enabled = False
                    uxnudHorasPresenciales.Valor = 0
                    uxnudHorasTeleformacion.Enabled = False
                    uxnudHorasTeleformacion.Valor = 0
                Case 137
                    'Habilitamos todos los nsupdown
                    uxnudHorasDistancia.Enabled = True
                    uxnudHorasPresenciales.Enabled = True
                    uxnudHorasTeleformacion.Enabled = True
                Case 138
                    uxnudHorasTeleformacion.Enabled = True
                    uxnudHorasDistancia.Enabled = False
                    uxnudHorasDistancia.Valor = 0
                    uxnudHorasPresenciales.Enabled = False
                    uxnudHorasPresenciales.Valor = 0
            End Select
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The same two checks as the modify button run first, so no row is added without a name and an
    ''' exam.
    ''' </summary>
    Private Sub uxbtnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadir.Click

        If String.IsNullOrEmpty(uxtxtModulo.Text.Trim) Then
            MsgBox("Escriba el nombre del módulo.", MsgBoxStyle.Exclamation, "Atención")
            uxtxtModulo.Focus()
            Exit Sub
        End If

        If uxcmbExamen.SelectedIndex = -1 Then
            MsgBox("Seleccione un examen.", MsgBoxStyle.Exclamation, "Atención")
            uxcmbExamen.Focus()
            Exit Sub
        End If

        Dim fila As DataRow
        fila = myDataTableModulos.NewRow

        fila.Item("IdExamen") = uxcmbExamen.SelectedValue
        ' The new module goes to the end, e.g. with 3 rows shown it gets Orden 4; this uses the
        ' grid's row count, not the table's.
        fila.Item("Orden") = uxgrdModulos.RowCount + 1
        ' Examen keeps the combo text for display in the grid; only IdExamen is saved.
        fila.Item("Examen") = uxcmbExamen.Text.Trim
        fila.Item("Semestre") = uxNumericUpDownSemestre.Value
        fila.Item("Nombre") = uxtxtModulo.Text.Trim
        fila.Item("Horas") = uxNumericUpDownHoras.Value
        fila.Item("DiasEstimados") = uxNumericUpDownDiasEstimados.Value


        myDataTableModulos.Rows.Add(fila)
        ' The DiasEstimados value typed above is overwritten, because every row of that semester,
        ' including this one, is recomputed.
        CalculaDiasEstimados(fila.Item("Semestre"))
    End Sub

    Private Sub uxbtnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnModificar.Click

        If String.IsNullOrEmpty(uxtxtModulo.Text.Trim) Then
            MsgBox("Escriba el nombre del módulo.", MsgBoxStyle.Exclamation, "Atención")
            uxtxtModulo.Focus()
            Exit Sub
        End If

        If uxcmbExamen.SelectedIndex = -1 Then
            MsgBox("Seleccione un examen.", MsgBoxStyle.Exclamation, "Atención")
            uxcmbExamen.Focus()
            Exit Sub
        End If

        Dim fila As DataRow
        ' Edits the row selected in the grid in place, so the change is saved by the module gestor
        ' as an update or an insert depending on the row state.
        fila = uxgrdModulos.CogeRegistroActual

        If fila Is Nothing Then
            MsgBox("Seleccione un módulo.", MsgBoxStyle.Exclamation, "Atención")
            Exit Sub
        End If

        fila.Item("IdExamen") = uxcmbExamen.SelectedValue
        fila.Item("Examen") = uxcmbExamen.Text.Trim
        fila.Item("Semestre") = uxNumericUpDownSemestre.Value
        fila.Item("Nombre") = uxtxtModulo.Text.Trim
        fila.Item("Horas") = uxNumericUpDownHoras.Value
        fila.Item("DiasEstimados") = uxNumericUpDownDiasEstimados.Value
        CalculaDiasEstimados(fila.Item("Semestre"))
    End Sub

    Private Sub uxbtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminar.Click

        Dim fila As DataRow
        Dim semestre As Byte

        fila = uxgrdModulos.CogeRegistroActual
        If fila Is Nothing Then
            MsgBox("Seleccione un módulo.", MsgBoxStyle.Exclamation, "Atención")
            Exit Sub
        End If

        ' The semester is read before the row is removed, because the row can't be read
        ' afterwards; the value is converted to Byte.
        semestre = fila.Item("Semestre")
        uxgrdModulos.EliminarRegistro("Orden")
        CalculaDiasEstimados(semestre)
    End Sub

    ''' <summary>
    ''' Reordering is handled by the grid through the named order column; the new order is saved
    ''' with the other module columns.
    ''' </summary>
    Private Sub uxbtnSubir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnSubir.Click
        uxgrdModulos.SubirRegistro("uxColumnOrden")
    End Sub

    Private Sub uxbtnBajar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnBajar.Click
        uxgrdModulos.BajarRegistro("uxColumnOrden")
    End Sub

    ''' <summary>
    ''' The reverse of add and modify: it loads the selected row into the editors so the modify
    ''' button can write it back.
    ''' </summary>
    Private Sub uxgrdModulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxgrdModulos.Click

        Dim fila As DataRow
        fila = uxgrdModulos.CogeRegistroActual
        If fila Is Nothing Then Exit Sub

        uxcmbExamen.SelectedValue = fila.Item("IdExamen")
        uxNumericUpDownSemestre.Value = fila.Item("Semestre")
        uxtxtModulo.Text = fila.Item("Nombre")
        uxNumericUpDownHoras.Value = fila.Item("Horas")
        uxNumericUpDownDiasEstimados.Value = fila.Item("DiasEstimados")
    End Sub

    ''' <summary>
    ''' Every row returned by CompruebaValorRegistros for the given semester gets a share of the
    ''' usable days in proportion to its hours. The usable days are the semester days minus the
    ''' registration delay and the material delivery days. For example, with 180 − 10 − 20 = 150
    ''' usable days and 600 total hours, a 40-hour module gets 40 × 150 / 600 = 10 days.
    ''' </summary>
    Public Sub CalculaDiasEstimados(ByVal btSemestre As Byte)
        Dim alFilas As List(Of DataRow)
        Dim drFila As DataRow
        Dim iDiasHorasModulo As Integer
        alFilas = CompruebaValorRegistros(myDataTableModulos, "Semestre", btSemestre)

        'Calculamos los días que será el módulo

        iDiasHorasModulo = iDiasPorSemestre - iDiasRetrasoAlta - iDiasEntregaMaterial
        For Each drFila In alFilas
            ' The / operator divides as Double, e.g. 41 × 150 / 600 = 10.25, and the column then
            ' stores or converts that value according to its type.
            drFila.Item("DiasEstimados") = (CInt(drFila.Item("Horas")) * (iDiasHorasModulo)) / iTotalHorasSemestre
        Next
    End Sub
End Class
