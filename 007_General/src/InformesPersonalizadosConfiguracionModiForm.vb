Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores

Public Class InformesPersonalizadosConfiguracionModiForm

    ''' <summary>
    ''' One cipher instance serves both directions: PostInicializacion decrypts the stored password
    ''' and GuardarDatos encrypts the typed one, so both must use this same field.
    ''' </summary>
    Dim myTripleDESGenerator As New Comun.Datos.TripleDESGenerator("<TRIPLEDES_KEY>", "<TRIPLEDES_IV>")

    Public Overrides Sub PostInicializacion()
        Try
            uxtxtContraseña.TextBox.UseSystemPasswordChar = True
            uxtxtContraseñaRepetir.TextBox.UseSystemPasswordChar = True

            ' Only an existing record with a loaded row is read; a new record leaves both password
            ' boxes empty. A stored empty or null password stays empty instead of being passed to
            ' Decrypt.
            If (Me.Id > 0) AndAlso (myDataTable.Rows.Count > 0) Then
                ' Existe el registro, y cargamos los datos.
                If Datos.CogeTextoSinNulos(myDataTable.Rows(0)("Contraseña")) = String.Empty Then
                    uxtxtContraseña.Valor = String.Empty
                Else
                    uxtxtContraseña.Valor = myTripleDESGenerator.Decrypt(myDataTable.Rows(0)("Contraseña"))
                End If
                ' Filling the repeat box with the same text lets ValidarDatos pass its match check
                ' when the user edits other fields without retyping the password.
                uxtxtContraseñaRepetir.Valor = uxtxtContraseña.Valor
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnProbar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnProbar.Click
        Try
            If String.IsNullOrEmpty(uxtxtUsuario.Valor) OrElse String.IsNullOrEmpty(uxtxtContraseña.Valor) Then
                MsgBox("Por favor, introduzca un usuario y una contraseña.", MsgBoxStyle.Information, "Información")
                Exit Sub
            End If

            ' The current global connection is kept so the Finally block can put it back.
            Dim XConexionSQL = Declaraciones.GLOBAL_Conexion
            Dim myConexionPersonalizada As New Comun.Conexion.ConexionSQL()
            ' The test keeps the current database and server and changes only the user and
            ' password.
            myConexionPersonalizada.BaseDatos = Declaraciones.GLOBAL_Conexion.BaseDatos

            myConexionPersonalizada.Usuario = uxtxtUsuario.Valor
            myConexionPersonalizada.Contrasena = uxtxtContraseña.Valor
            myConexionPersonalizada.Configurar(Declaraciones.GLOBAL_Conexion.Servidor)
            ' The test connection is swapped in globally so the query below runs with the entered
            ' credentials.
            Declaraciones.GLOBAL_Conexion = myConexionPersonalizada
            Try
                ' Any exception from this query is reported as a failed login, not logged.
                Datos.Select("SeguridadUnificada_ConexionPrueba")
                MsgBox("Conexión correcta.", MsgBoxStyle.Information, "Atención")
            Catch
                MsgBox("No se ha podido conectar con este usuario y contraseña.", MsgBoxStyle.Information, "Atención")
            Finally
                ' Restoring here, even after a failure, keeps the rest of the application on its
                ' original connection.
                Declaraciones.GLOBAL_Conexion = XConexionSQL
            End Try

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            ' Every check runs rather than stopping at the first, so the user sees all errors at
            ' once.
            ValidarDatos = True
            uxErrorProvider.Clear()

            If String.IsNullOrEmpty(uxtxtUsuario.Valor) Then
                uxErrorProvider.SetError(uxtxtUsuario, "Por favor, introduzca un usuario.")
                ValidarDatos = False
            End If

            If String.IsNullOrEmpty(uxtxtContraseña.Valor) Then
                uxErrorProvider.SetError(uxtxtContraseña, "Por favor, introduzca una contraseña.")
                ValidarDatos = False
            End If

            If String.IsNullOrEmpty(uxtxtContraseñaRepetir.Valor) Then
                uxErrorProvider.SetError(uxtxtContraseñaRepetir, "Por favor, repita la contraseña.")
                ValidarDatos = False
            End If

            ' With password "abc" and an empty repeat box, both this check and the one above fail.
            ' The repeat box then shows only this mismatch message, which overwrites the earlier
            ' one.
            If uxtxtContraseña.Valor <> uxtxtContraseñaRepetir.Valor Then
                uxErrorProvider.SetError(uxtxtContraseñaRepetir, "La contraseña no coincide.")
                ValidarDatos = False
            End If

        Catch ex As Exception
            ' An unexpected error counts as invalid data, so nothing is saved.
            ValidarDatos = False
            Log(ex, Me)
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)
        ' The password is saved encrypted, matching the Decrypt call in PostInicializacion.
        enlaces.Add("Contraseña", "@Contraseña").Valor = myTripleDESGenerator.Encrypt(uxtxtContraseña.Valor)
    End Sub
End Class
