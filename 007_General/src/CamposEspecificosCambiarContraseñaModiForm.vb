''' <summary>
''' Form for setting or changing an owner's password and optional email, both stored encrypted with
''' a key built from the owner id. CargarControles reads any existing record through ProcSelect,
''' decrypts it, and chooses between modify mode (a record exists) and new mode (no record).
''' ValidarDatos then checks the fields against that mode, and GuardarDatos encrypts the new values
''' and runs ProcInsert or ProcUpdate to match. Typing the correct old password fills in the stored
''' email. IdPropietario and IdCampoEspecificoTipoPropietario must be set before CargarControles
''' runs, because the key and the query both use them.
''' </summary>
Public Class CamposEspecificosCambiarContraseñaModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    Private iIdPropietario As Integer
    Public Property IdPropietario() As Integer
        Get
            Return iIdPropietario
        End Get
        Set(ByVal value As Integer)
            iIdPropietario = value
        End Set
    End Property

    Private iIdCampoEspecificoTipoPropietario As Integer
    Public Property IdCampoEspecificoTipoPropietario() As Integer
        Get
            Return iIdCampoEspecificoTipoPropietario
        End Get
        Set(ByVal value As Integer)
            iIdCampoEspecificoTipoPropietario = value
        End Set
    End Property

    ''' <summary>
    ''' Eight-character key built in CargarControles. The same key decrypts the loaded values and
    ''' encrypts the saved ones, so both depend on IdPropietario at load time.
    ''' </summary>
    Private sClaveEncriptacion As String
    ''' <summary>
    ''' Record returned by ProcSelect, or Nothing when none exists. In modify mode GuardarDatos
    ''' reads IdCampoEspecificoPropietarioDato from it to target the update.
    ''' </summary>
    Private myDataRow As DataRow
    ''' <summary>
    ''' Decrypted stored password, compared against what the user types as the old password.
    ''' </summary>
    Private sContraseñaOriginal As String
    Private sEmailOriginal As String

#Region "Sobrecarga Procedimientos Almacenados"

    ''' <summary>
    ''' Returns an empty table; the record is fetched in CargarControles instead.
    ''' </summary>
    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable()
    End Function

    Public Overrides Sub CargarControles()
        Dim myGestor As New Recursos.Comun.Datos.GestorParametros

        ' The id is padded with eight spaces and cut to eight characters. For example, 42 becomes
        ' "42" followed by six spaces, and 123456789 becomes "12345678".
        Try
            'Cargo la clave de encriptación.
            sClaveEncriptacion = (CStr(iIdPropietario) & "        ").Substring(0, 8)

            'Consulto el registro con la contraseña actual.
            myGestor.Add("@IdPropietario", iIdPropietario)
            myGestor.Add("@IdCampoEspecificoTipoPropietario", iIdCampoEspecificoTipoPropietario)
            myDataRow = Recursos.Comun.Datos.SelectRegistro(Me.ProcSelect, myGestor)

            'Compruebo si existe la Contraseña.
            If Not myDataRow Is Nothing Then 'Entro si hay contraseña
                'Descencripto y cargo los valores.
                sContraseñaOriginal = Recursos.Comun.Datos.Encriptacion.DecryptData(CStr(myDataRow("Contraseña")), sClaveEncriptacion)
                sEmailOriginal = Recursos.Comun.Datos.Encriptacion.DecryptData(CStr(myDataRow("Email")), sClaveEncriptacion)

                ' Modify mode makes ValidarDatos demand the old password and makes GuardarDatos
                ' run an update.
                iTipoAperturaFormularioModificacion = Recursos.Comun.ControlUX.TipoAperturaFormularioModificacion.ModiFormulario
            Else 'No hay contraseña
                ' With no record there is no old password, so that field is hidden, the
                ' new-password field is relabelled, and new mode leads to an insert.
                sContraseñaOriginal = String.Empty
                uxtxtContraseña.Visible = False
                uxtxtContraseñaNueva.Texto = "Contraseña"
                iTipoAperturaFormularioModificacion = Recursos.Comun.ControlUX.TipoAperturaFormularioModificacion.NuevoFormulario
            End If

            'Pongo a las contraseñas el comportamiento de tipo password.
            uxtxtContraseña.TextBox.UseSystemPasswordChar = True
            uxtxtContraseñaNueva.TextBox.UseSystemPasswordChar = True
            uxtxtContraseñaConfirmar.TextBox.UseSystemPasswordChar = True
        Catch ex As Exception
            ' Errors are logged, not rethrown, so the form can still open with the mode left
            ' unset.
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub PostInicializacion()
        'No necesito utilizar este método, pero es obligatorio sobrecargarlo.
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            ' Each check sets or clears its own field's error instead of returning early, so every
            ' invalid field is marked in one pass; bValor collects the overall result.
            Dim bValor As Boolean = True

            'Controlo la contraseña antigua.
            If iTipoAperturaFormularioModificacion = Recursos.Comun.ControlUX.TipoAperturaFormularioModificacion.ModiFormulario Then
                If String.IsNullOrEmpty(uxtxtContraseña.Valor) Then
                    uxErrorProvider.SetError(uxtxtContraseña, "Por favor, introduzca la contraseña antigua.")
                    bValor = False
                Else
                    uxErrorProvider.SetError(uxtxtContraseña, String.Empty)

                    ' Compares the typed text with the decrypted stored password.
                    If uxtxtContraseña.Valor <> sContraseñaOriginal Then
                        uxErrorProvider.SetError(uxtxtContraseña, "La contraseña introducida no es correcta.")
                        bValor = False
                    Else
                        uxErrorProvider.SetError(uxtxtContraseña, String.Empty)
                    End If
                End If
            End If

            'Contraseña nueva.
            If String.IsNullOrEmpty(uxtxtContraseñaNueva.Valor) Then
                uxErrorProvider.SetError(uxtxtContraseñaNueva, "Por favor, introduzca la contraseña nueva.")
                bValor = False
            Else
                uxErrorProvider.SetError(uxtxtContraseñaNueva, String.Empty)

                ' Length is measured after trimming but the untrimmed value is saved. For example,
                ' "  ab  " trims to 2 characters and is rejected.
                If uxtxtContraseñaNueva.Valor.Trim.Length < 4 Then
                    uxErrorProvider.SetError(uxtxtContraseñaNueva, "La contraseña debe contener al menos 4 caracteres.")
                    bValor = False
                Else
                    uxErrorProvider.SetError(uxtxtContraseñaNueva, String.Empty)
                End If
            End If

            'Confirmación de la contraseña.
            If String.IsNullOrEmpty(uxtxtContraseñaConfirmar.Valor) Then
                uxErrorProvider.SetError(uxtxtContraseñaConfirmar, "Por favor, introduzca la confirmación de la contraseña.")
                bValor = False
            Else
                uxErrorProvider.SetError(uxtxtContraseñaConfirmar, String.Empty)

                ' The untrimmed new and confirmation values must match exactly.
                If uxtxtContraseñaNueva.Valor <> uxtxtContraseñaConfirmar.Valor Then
                    uxErrorProvider.SetError(uxtxtContraseñaConfirmar, "Las contraseñas introducidas no coinciden.")
                    bValor = False
                Else
                    uxErrorProvider.SetError(uxtxtContraseñaConfirmar, String.Empty)
                End If
            End If

            'Controlo el Email (no es obligatorio, pero genero error si el formato no es valido)
            If uxtxtEmail.Valor.Trim.Length > 0 And Not Recursos.Comun.Datos.RegExp.ValidarExpresion(uxtxtEmail.Valor, "^[\w._%-]+@(?:[\w_-]+\.)+[\w_%-]{2,7}$") Then
                uxErrorProvider.SetError(uxtxtEmail, "El email introducido es incorrecto.")
                bValor = False
            Else
                uxErrorProvider.SetError(uxtxtEmail, String.Empty)
            End If

            Return bValor
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
            ' Any exception counts as a failed validation.
            Return False
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        Dim myGestor As New Recursos.Comun.Datos.GestorParametros

        ' In new mode the insert adds @IdCampoEspecificoPropietarioDato as an output parameter
        ' with 0 as its initial value. In modify mode the update takes that id from myDataRow. If
        ' the mode is neither, nothing runs.
        Try
            'Recupero los valores a guardar.
            myGestor.Add("@IdPropietario", iIdPropietario)
            myGestor.Add("@IdCampoEspecificoTipoPropietario", iIdCampoEspecificoTipoPropietario)
            ' Only the new password is stored; the old one serves solely for validation.
            myGestor.Add("@Contraseña", Recursos.Comun.Datos.Encriptacion.EncryptData(uxtxtContraseñaNueva.Valor, sClaveEncriptacion))
            ' The email is encrypted and saved even when empty.
            myGestor.Add("@Email", Recursos.Comun.Datos.Encriptacion.EncryptData(uxtxtEmail.Valor, sClaveEncriptacion))
            myGestor.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

            'Compruebo si es un Inserción o Actualización.
            If iTipoAperturaFormularioModificacion = Recursos.Comun.ControlUX.TipoAperturaFormularioModificacion.NuevoFormulario Then
                'Es una Inserción.
                myGestor.Add("@IdCampoEspecificoPropietarioDato", 0, ParameterDirection.Output)

                'Ejecuto la inserción del registro.
                Recursos.Comun.Datos.Execute(Me.ProcInsert, myGestor)
            ElseIf iTipoAperturaFormularioModificacion = Recursos.Comun.ControlUX.TipoAperturaFormularioModificacion.ModiFormulario Then
                'Es una actualización.
                myGestor.Add("@IdCampoEspecificoPropietarioDato", myDataRow.Item("IdCampoEspecificoPropietarioDato"))

                'Ejecuto el update del registro.
                Recursos.Comun.Datos.Execute(Me.ProcUpdate, myGestor)
            End If
        Catch ex As Exception
            ' A failed insert or update is logged and not rethrown.
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        'No necesito utilizar este método, pero es obligatorio sobrecargarlo.
    End Sub

#End Region

#Region "Entrada de Datos Controles"

    ''' <summary>
    ''' Runs on each change to the old-password field and copies the stored email into the email
    ''' field once the typed text equals the stored password.
    ''' </summary>
    Private Sub uxtxtContraseña_TextChangedTextBox(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtContraseña.TextChangedTextBox
        Try
            'Compruebo si la contraseña coincide con la guardada.
            If uxtxtContraseña.Valor = sContraseñaOriginal Then
                uxtxtEmail.Valor = sEmailOriginal
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

End Class
