' Edits a file-import type that reads either from a local or network folder or from an FTP server,
' with an optional weekly schedule. CargarControles fills the controls and stores the encryption
' key. PostInicializacion then masks the password and turns on the schedule handler. GuardarDatos
' encrypts the password with that same key, so it must run after CargarControles. ValidarDatos
' requires a name, then either a folder path or FTP credentials, and at least one day when
' scheduling is active.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports Recursos.Declaraciones

Public Class TiposImportacionArchivosModiForm
	Inherits GalvaraFormModi20

	''' <summary>
	''' Stays False until PostInicializacion, so the CheckedChanged handler ignores changes made
	''' while the controls are being filled.
	''' </summary>
	Private bDatosCargados As Boolean = False
    ''' <summary>
    ''' Set in CargarControles and used both to decrypt the stored password and to encrypt it on
    ''' save, so both directions share one key.
    ''' </summary>
    Private sClaveEncriptacion As String

    ''' <summary>
    ''' A nonzero value is sent on save; zero makes GuardarDatos take the value from the loaded row
    ''' instead.
    ''' </summary>
    Public Property IdTipoPropietarioArchivos_ImportacionArchivos As Integer
    Public Property IdTipoPropietarioArchivos_TiposImportacionArchivos As Integer

    Public Overrides Function CargarDatos() As DataTable

        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()
        Try
            ' Rellenar los controles con datos de la tabla
            sClaveEncriptacion = "CLAVE_ENCRIPTACION"

            ' Si estamos modificando...
            If Me.Id Then

                ' Mostraremos los datos de la fila seleccionada
                PonerValor(Datos.Encriptacion.DecryptData(CStr(Datos.IsNullOrNothing(myDataTable.Rows(0)(uxtxtContraseñaFtp.NombreCampo), String.Empty)), sClaveEncriptacion), uxtxtContraseñaFtp)
                PonerValor(myDataTable.Rows(0)("ProgramacionActiva"), uxchkProgramacionActiva)
                PonerValor(myDataTable.Rows(0)("Lunes"), uxchkLunes)
                PonerValor(myDataTable.Rows(0)("Martes"), uxchkMartes)
                PonerValor(myDataTable.Rows(0)("Miercoles"), uxchkMiercoles)
                PonerValor(myDataTable.Rows(0)("Jueves"), uxchkJueves)
                PonerValor(myDataTable.Rows(0)("Viernes"), uxchkViernes)
                PonerValor(myDataTable.Rows(0)("Sabado"), uxchkSabado)
                PonerValor(myDataTable.Rows(0)("Domingo"), uxchkDomingo)

            Else

                ' A new record starts with an interval of 5 minutes.
                PonerValor(5, Me.uxnudIntervaloMinutos)

            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Public Overrides Sub PostInicializacion()
        Try
            uxtxtContraseñaFtp.TextBox.UseSystemPasswordChar = True
            bDatosCargados = True
            ' The handler is called directly once the flag is True, so the group box matches the
            ' checkbox. If scheduling is unchecked at this point, the days are cleared and the
            ' interval drops to its minimum.
            uxchkProgramacionActiva_CheckedChanged(New Object, New EventArgs)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub


    Public Overrides Function ValidarDatos() As Boolean
        Dim bCorrecto As Boolean

        Try
            bCorrecto = True

            uxErrorProvider.Clear()

            ' Each check adds its own error and keeps going, so every invalid field is marked in
            ' one pass.
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then uxErrorProvider.SetError(Me.uxtxtNombre, "Por favor, introduzca un nombre.") : bCorrecto = False

            ' An empty FTP server means a local or network path is required. Otherwise the FTP
            ' user and password are required and the path is not checked.
            If String.IsNullOrEmpty(uxtxtServidorFtp.Valor) Then

                ' Vamos a buscar en la carpeta local o de red.
                If String.IsNullOrEmpty(uxtxtRutaOrigen.Valor) Then uxErrorProvider.SetError(Me.uxtxtRutaOrigen, "Por favor, introduzca una ruta local o de red (o rellene el campo ""Servidor ftp"").") : bCorrecto = False

            Else

                ' Vamos a usar como origen de importación un servidor FTP.
                If String.IsNullOrEmpty(uxtxtUsuarioFtp.Valor) Then uxErrorProvider.SetError(Me.uxtxtUsuarioFtp, "Por favor, introduzca el nombre de usuario del ftp.") : bCorrecto = False
                If String.IsNullOrEmpty(uxtxtContraseñaFtp.Valor) Then uxErrorProvider.SetError(Me.uxtxtContraseñaFtp, "Por favor, introduzca la contraseña del ftp.") : bCorrecto = False

            End If

            ' For example, scheduling checked with all seven days unchecked flags the scheduling
            ' checkbox.
            If (uxchkProgramacionActiva.Checked) AndAlso _
               (uxchkLunes.Checked = False AndAlso _
                uxchkMartes.Checked = False AndAlso _
                uxchkMiercoles.Checked = False AndAlso _
                uxchkJueves.Checked = False AndAlso _
                uxchkViernes.Checked = False AndAlso _
                uxchkSabado.Checked = False AndAlso _
                uxchkDomingo.Checked = False) Then uxErrorProvider.SetError(Me.uxchkProgramacionActiva, "Por favor, seleccione al menos un día o desmarque esta casilla.") : bCorrecto = False

        Catch ex As Exception
            ' Any exception during validation counts as a failure.
            bCorrecto = False
            Log(ex, Me)
        End Try

        Return bCorrecto
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)
        Try

            ' We can add more Parameters that are not on the form (they'll be taken into account for INSERT and UPDATE)
            enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

            ' Parámetros extra.
            enlaces.ParametrosExtra.Add(uxtxtContraseñaFtp.NombreParametro, Datos.Encriptacion.EncryptData(uxtxtContraseñaFtp.Valor, sClaveEncriptacion))
            enlaces.ParametrosExtra.Add("@ProgramacionActiva", uxchkProgramacionActiva.Checked)
            enlaces.ParametrosExtra.Add("@Lunes", uxchkLunes.Checked)
            enlaces.ParametrosExtra.Add("@Martes", uxchkMartes.Checked)
            enlaces.ParametrosExtra.Add("@Miercoles", uxchkMiercoles.Checked)
            enlaces.ParametrosExtra.Add("@Jueves", uxchkJueves.Checked)
            enlaces.ParametrosExtra.Add("@Viernes", uxchkViernes.Checked)
            enlaces.ParametrosExtra.Add("@Sabado", uxchkSabado.Checked)
            enlaces.ParametrosExtra.Add("@Domingo", uxchkDomingo.Checked)

            ' Parámetros para crear o actualizar el tipo propietario.
            If IdTipoPropietarioArchivos_ImportacionArchivos Then enlaces.ParametrosExtra.Add("@IdTipoPropietarioImportacionArchivos", IdTipoPropietarioArchivos_ImportacionArchivos) Else enlaces.ParametrosExtra.Add("@IdTipoPropietarioImportacionArchivos", DataTable.Rows(0)("IdTipoPropietarioImportacionArchivos"))
            If IdTipoPropietarioArchivos_TiposImportacionArchivos Then enlaces.ParametrosExtra.Add("@IdTipoPropietarioTiposImportacionArchivos", IdTipoPropietarioArchivos_TiposImportacionArchivos) Else enlaces.ParametrosExtra.Add("@IdTipoPropietarioTiposImportacionArchivos", DataTable.Rows(0)("IdTipoPropietarioTiposImportacionArchivos"))

        Catch ex As Exception
            ' Errors are logged and not rethrown, so the caller continues with whatever parameters
            ' were added before the failure.
            Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
    End Sub

    Private Sub uxchkProgramacionActiva_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkProgramacionActiva.CheckedChanged
        Try

            If (bDatosCargados) Then

                ' Unchecking disables the group box and resets the days and the interval, so a
                ' disabled schedule never keeps hidden values.
                If uxchkProgramacionActiva.Checked Then
                    uxgbxProgramacion.Enabled = True
                Else
                    uxgbxProgramacion.Enabled = False
                    uxchkLunes.Checked = False
                    uxchkMartes.Checked = False
                    uxchkMiercoles.Checked = False
                    uxchkJueves.Checked = False
                    uxchkViernes.Checked = False
                    uxchkSabado.Checked = False
                    uxchkDomingo.Checked = False
                    PonerValor(uxnudIntervaloMinutos.Minimum, Me.uxnudIntervaloMinutos)
                End If

            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
End Class
