''' <summary>
''' Edits a stored set of SQL Server connection settings: name, server, port, user, password and
''' database. The overrides share myDES. PreInicializacion creates it, CargarControles uses it to
''' decrypt the stored user and password into the fields, and GuardarDatos uses it to encrypt them
''' again for saving, so PreInicializacion must run first. The connection button logs in with the
''' typed settings and fills the database combo with the databases that login can reach.
''' ValidarDatos marks every empty required field before saving.
''' </summary>
Public Class ControlCopiasSeguridadModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' Triple DES helper shared by loading and saving. It stays Nothing if PreInicializacion fails,
    ''' and the later Decrypt and Encrypt calls then fail too.
    ''' </summary>
    Dim myDES As Recursos.Comun.Datos.TripleDESGenerator

    Public Overrides Sub PreInicializacion()
        Try

            ' A 24-byte key and an 8-byte IV, the sizes Triple DES takes for a three-part key and
            ' its 64-bit block. Stored values can only be decrypted with the same pair used to
            ' encrypt them.
            Dim DESKey As Byte() = { _
                1, 2, 3, 4, 5, 6, _
                7, 8, 9, 10, 11, 12, _
                13, 14, 15, 16, 17, 18, _
                19, 20, 21, 22, 23, 24}
            Dim DESIV As Byte() = {1, 2, 3, 4, 5, 6, 7, 8}

            uxtxtPassword.TextBox.UseSystemPasswordChar = True

            myDES = New Recursos.Comun.Datos.TripleDESGenerator(DESKey, DESIV)

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Returns an empty table instead of querying. CargarControles reads its row from myDataTable
    ''' instead.
    ''' </summary>
    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()
        Try
            ' Only runs when Id is not zero. Row 0 supplies the encrypted Usuario and Password
            ' columns.
            If Me.Id <> 0 Then

                uxtxtUsuario.Valor = myDES.Decrypt(myDataTable.Rows(0)("Usuario"))
                uxtxtPassword.Valor = myDES.Decrypt(myDataTable.Rows(0)("Password"))

                ' Binds the combo to the loaded rows through their BaseDatos column, so the stored
                ' database shows without connecting to the server.
                uxcmbBaseDatos.ComboBox.ValueMember = "BaseDatos"
                uxcmbBaseDatos.ComboBox.DisplayMember = "BaseDatos"
                uxcmbBaseDatos.ComboBox.DataSource = myDataTable

            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#Region " Métodos adicionales "

    Public Overrides Sub PostInicializacion()
        If Me.Id = 0 Then
            ' When Id is zero the port starts at 1433, the usual SQL Server port.
            uxnudPuerto.Valor = 1433
        End If
    End Sub

#Region " Botón de conexion "

    Private Sub uxbtnConexion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnConexion.Click
        Dim cnn As Data.SqlClient.SqlConnection = Nothing

        Try
            Dim cadenaConexion As String = ""
            ' HAS_DBACCESS(name) = 1 keeps only databases the login may open. The dbname alias
            ' must match the ValueMember and DisplayMember set below.
            Dim Consulta = "SELECT name AS 'dbname' FROM master.dbo.sysdatabases WHERE HAS_DBACCESS(Name) = 1 ORDER BY name"
            Dim daBasesdatos As System.Data.SqlClient.SqlDataAdapter
            Dim dsBasesdatos As New DataTable

            If String.IsNullOrEmpty(uxtxtServidor.Valor) Then
                MsgBox("Introduzca el nombre del servidor", MsgBoxStyle.Exclamation, "Conexión")
                uxtxtServidor.Focus()
                Exit Sub
            End If

            If String.IsNullOrEmpty(uxtxtUsuario.Valor) Then
                MsgBox("Introduzca el nombre de usuario", MsgBoxStyle.Exclamation, "Conexión")
                uxtxtUsuario.Focus()
                Exit Sub
            End If

            Dim constructorCadena As New Data.SqlClient.SqlConnectionStringBuilder
            constructorCadena.UserID = uxtxtUsuario.Valor
            ' SqlClient accepts "server,port" as the data source. For example, server srv01 with
            ' port 1433 gives "srv01,1433".
            constructorCadena.DataSource = uxtxtServidor.Valor & "," & uxnudPuerto.Valor
            ' If() turns a Nothing password into an empty string. An empty password can be tried
            ' here, although ValidarDatos rejects it on save.
            constructorCadena.Password = If(uxtxtPassword.Valor, "")
            ' A 10-second timeout makes an unreachable server fail quickly. A failed Open throws,
            ' so it is logged by the Catch rather than reported by the MsgBox below.
            constructorCadena.ConnectTimeout = 10
            cadenaConexion = constructorCadena.ConnectionString

            cnn = New Data.SqlClient.SqlConnection(cadenaConexion)
            cnn.Open()

            If cnn.State = Data.ConnectionState.Open Then

                daBasesdatos = New System.Data.SqlClient.SqlDataAdapter(Consulta, cnn)
                daBasesdatos.Fill(dsBasesdatos)

                uxcmbBaseDatos.ComboBox.ValueMember = "dbname"
                uxcmbBaseDatos.ComboBox.DisplayMember = "dbname"
                uxcmbBaseDatos.ComboBox.DataSource = dsBasesdatos
            Else
                MsgBox("Error en la conexión, compruebe los parámetros.", , "Conexión")
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        Finally
            ' Closes the connection whether the fill succeeded or Open threw. cnn is still Nothing
            ' if an exception happened before it was created.
            If Not cnn Is Nothing Then
                If cnn.State <> ConnectionState.Closed Then
                    cnn.Close()
                End If
            End If
        End Try
    End Sub

#End Region

#Region " Validación "

    Public Overrides Function ValidarDatos() As Boolean
        Try

            ' Starts as True, and each check can only clear it. Every field is therefore checked,
            ' and every error marker is set or cleared in one pass instead of stopping at the
            ' first failure.
            ValidarDatos = True

            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, _
                                         "Por favor, introduzca un nombre.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtNombre, _
                                         String.Empty)
            End If

            If String.IsNullOrEmpty(uxtxtServidor.Valor) Then
                uxErrorProvider.SetError(uxtxtServidor, _
                                         "Por favor, introduzca un nombre de servidor.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtServidor, _
                                         String.Empty)
            End If

            If String.IsNullOrEmpty(uxtxtUsuario.Valor) Then
                uxErrorProvider.SetError(uxtxtUsuario, _
                                         "Por favor, introduzca un nombre de usuario.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtUsuario, _
                                         String.Empty)
            End If

            If String.IsNullOrEmpty(uxtxtPassword.Valor) Then
                uxErrorProvider.SetError(uxtxtPassword, _
                                         "Por favor, introduzca una contraseña de conexión.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtPassword, _
                                         String.Empty)
            End If

            If String.IsNullOrEmpty(uxcmbBaseDatos.Valor) Then
                uxErrorProvider.SetError(uxcmbBaseDatos, _
                                         "Por favor, seleccione una base de datos.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxcmbBaseDatos, _
                                         String.Empty)
            End If

        Catch ex As Exception
            ' An exception during validation counts as invalid, so the save does not go ahead on a
            ' failed check.
            ValidarDatos = False
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Function

#End Region

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        ' Only the user and password are added, both encrypted with the same myDES that
        ' CargarControles decrypts with, so the stored values can be read back when the record is
        ' reopened.
        enlaces.ParametrosExtra.Add("@Usuario", myDES.Encrypt(uxtxtUsuario.Valor))
        enlaces.ParametrosExtra.Add("@Password", myDES.Encrypt(uxtxtPassword.Valor))
    End Sub

    Public Overrides Sub GuardarOtrosDatos()

    End Sub

#End Region

End Class
