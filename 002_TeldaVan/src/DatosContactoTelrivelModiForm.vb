Imports Recursos
Imports Recursos.Comun

Public Class DatosContactoTelrivelModiForm

    Private myDataTable As DataTable

    ''' <summary>
    ''' The combo must be filled before CargarDatosContacto runs, because that method reads the
    ''' combo's SelectedValue as part of the lookup key.
    ''' </summary>
    Private Sub PlantillaModiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ControlUX.CargaIconos(Me)
            ControlUX.CargaCombo(uxComboBoxTipoUsuario, "SeguridadUnificada_TipoUsuario_Select", "Nombre", "IdTipoUsuario", True, False)

            CargarDatosContacto()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxButtonGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxButtonGuardar.Click

        'Definimos la variable que recogerá los parámetros
        Dim parametros As Datos.GestorParametros
        parametros = New Datos.GestorParametros

        Try

            Me.Cursor = Cursors.WaitCursor

            ' Confirmation is asked before validation, so a Yes can still end without saving if a
            ' field is empty. Every early exit restores the cursor first.
            If MsgBox("¿Confirma que desea guardar los datos?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmación") <> MsgBoxResult.Yes Then Me.Cursor = Cursors.Default : Exit Sub

            If Validacion() = False Then Me.Cursor = Cursors.Default : Exit Sub

            ' @IdPropietario (es la propiedad personas), su valor por ahora, porque de momento solo se hace una tabla
            ' de Personas - De por sí podría ser variable, pero por ahora solo tenemos una tabla (la de Personas) que sea
            ' ingresada en la tabla (unificada) DatosContacto.
            parametros.Add("@IdPropietario", 8)

            ' @IdTipoPropietario - En este caso -por ahora- siempre un 18, que es el tipo Personas.
            ' Pudiera variar porque cuando se creó la tabla de DatosContacto se hizo para contener cualquier propietario (de
            ' momento -y para este caso- siempre es Personas).
            parametros.Add("@IdTipoPropietario", 18)

            ' @IdSeguridadTipoUsuarioAsociado
            ' ojo, que dado que agarramos el SeguridadTipoUsuarioAsociado, no necesitamos, ni queremos
            ' buscar el tipo de usuario (asociado o no), porque si hemos obtenido el IdSeguridadTipoUsuarioAsociado, es porque
            ' ya estábamos en un tipo de usuario, de lo contrario, debemos usar el tipo 11 o 12 según corresponda, pero
            ' claramente con IdSeguridadTipoUsuarioAsociado obtenido, se supone, estamos en asociado.
            parametros.Add("@IdSeguridadTipoUsuarioAsociado", uxComboBoxTipoUsuario.SelectedValue)

            ' The three key values above must match the ones CargarDatosContacto sends (8, 18 and
            ' the combo's SelectedValue), or a saved record will not be loaded back.
            parametros.Add("@PersonaContacto", uxTextBoxContacto.Text)

            parametros.Add("@Telefono", uxTextBoxTelefono.Text)
            parametros.Add("@TelefonoDescripcion", uxTextBoxTelefonoObservaciones.Text)

            parametros.Add("@Fax", uxTextBoxFax.Text)
            parametros.Add("@FaxDescripcion", uxTextBoxFaxObservaciones.Text)

            parametros.Add("@Email", uxTextBoxEmail.Text)
            parametros.Add("@EmailDescripcion", uxTextBoxEmailObservaciones.Text)

            parametros.Add("@Direccion", uxTextBoxDireccion.Text)
            parametros.Add("@DireccionDescripcion", uxTextBoxDireccionObservaciones.Text)

            parametros.Add("@IdIdentidad", GLOBAL_IdIdentidad)

            'Llamamos al procedimiento almacenado que actualizará o insertará los datos de contacto
            Datos.Execute("up_cf_DatosContacto_Insert_Update_Telrivel", parametros)

            'Ejecutamos el evento FinGuardado
            OnFinGuardado()

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    'Función que valida los datos introducidos por el usuario
    Private Function Validacion() As Boolean
        ' The result starts as True and each failing check only sets it to False. All checks still
        ' run, so every empty field is flagged in one pass.
        Validacion = True
        Try


            ' Validacion de Contacto
            If String.IsNullOrEmpty(uxTextBoxContacto.Text) = True Then
                ' Only an empty or Nothing text fails here, so text made of spaces is accepted.
                uxErrorProvider.SetError(uxTextBoxContacto, "Por favor, introduzca la persona decontacto.")
                Validacion = False
            Else
                ' Setting an empty message removes the error icon left by an earlier failed
                ' attempt.
                uxErrorProvider.SetError(uxTextBoxContacto, "")
            End If

            ' Validacion de Telefono
            If String.IsNullOrEmpty(uxTextBoxTelefono.Text) = True Then
                uxErrorProvider.SetError(uxTextBoxTelefono, "Por favor, introduzca el teléfono.")
                Validacion = False
            Else
                uxErrorProvider.SetError(uxTextBoxTelefono, "")
            End If

            ' Validacion de Fax
            If String.IsNullOrEmpty(uxTextBoxFax.Text) = True Then
                uxErrorProvider.SetError(uxTextBoxFax, "Por favor, introduzca el fax.")
                Validacion = False
            Else
                uxErrorProvider.SetError(uxTextBoxFax, "")
            End If

            ' Validacion de Email
            If String.IsNullOrEmpty(uxTextBoxEmail.Text) = True Then
                uxErrorProvider.SetError(uxTextBoxEmail, "Por favor, introduzca el email.")
                Validacion = False
            Else
                uxErrorProvider.SetError(uxTextBoxEmail, "")
            End If

            ' Validacion de Direccion
            If String.IsNullOrEmpty(uxTextBoxDireccion.Text) = True Then
                uxErrorProvider.SetError(uxTextBoxDireccion, "Por favor, introduzca la dirección.")
                Validacion = False
            Else
                uxErrorProvider.SetError(uxTextBoxDireccion, "")
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Function

    ' Procedimiento que carga en los controles los valores de la tabla Datoscontacto, que son los asociados
    ' a IdTipoPropietario (18=Personas y para el caso en curso, IdPropietario 8=Telrivel), e IdSeguridadTipoUsuarioAsociado
    ' (ComboBox asociados), para el cual tenemos, con acceso solo a usuarios asociados, la posibilidad de determinar
    ' la información de contacto de un determinado tipo de usuario, previo selección y selección.
    ' Recordemos el uso de datos de contacto, el cual es por TipoUsuario.
    Private Sub CargarDatosContacto()
        Dim parametros As Datos.GestorParametros

        parametros = New Datos.GestorParametros

        Try
            ' Por ser datos de Telrivel, siempre lleva 8.
            parametros.Add("@IdPropietario", 8)
            ' Tipo de propietario 18=Personas, que es el tipo de propietario para el caso de Telrivel.
            parametros.Add("@IdTipoPropietario", 18)
            ' El TipoUsuario difiere, porque uno de los TipoUsuario de Telrivel no es asociado.
            ' Realmente no se usará el tipo NO Asociado, porque para acceder a esta opción, tendríamos que estar
            ' entrando por la ventana de Asociados exclusivamente.

            parametros.Add("@IdSeguridadTipoUsuarioAsociado", uxComboBoxTipoUsuario.SelectedValue)


            ' The form's ProcSelect property supplies the procedure name, while saving calls its
            ' own procedure by name.
            myDataTable = Datos.Select(ProcSelect, parametros)

            ' Only the first returned row is shown.
            If myDataTable.Rows.Count > 0 Then
                With myDataTable.Rows.Item(0)
                    'Introducimos los datos en el control usuario
                    ControlUX.PonerValor(.Item("PersonaContacto"), uxTextBoxContacto)
                    ' Result columns carry a Valor suffix (TelefonoValor) that the save parameters
                    ' lack (@Telefono). Keep both sides in step when renaming.
                    ControlUX.PonerValor(.Item("TelefonoValor"), uxTextBoxTelefono)
                    ControlUX.PonerValor(.Item("TelefonoDescripcion"), uxTextBoxTelefonoObservaciones)
                    ControlUX.PonerValor(.Item("FaxValor"), uxTextBoxFax)
                    ControlUX.PonerValor(.Item("FaxDescripcion"), uxTextBoxFaxObservaciones)
                    ControlUX.PonerValor(.Item("EmailValor"), uxTextBoxEmail)
                    ControlUX.PonerValor(.Item("EmailDescripcion"), uxTextBoxEmailObservaciones)
                    ControlUX.PonerValor(.Item("DireccionValor"), uxTextBoxDireccion)
                    ControlUX.PonerValor(.Item("DireccionDescripcion"), uxTextBoxDireccionObservaciones)

                End With
            Else
                uxTextBoxContacto.Text = ""
                uxTextBoxTelefono.Text = ""
                uxTextBoxTelefonoObservaciones.Text = ""
                uxTextBoxFax.Text = ""
                uxTextBoxFaxObservaciones.Text = ""
                uxTextBoxEmail.Text = ""
                uxTextBoxEmailObservaciones.Text = ""
                uxTextBoxDireccion.Text = ""
                uxTextBoxDireccionObservaciones.Text = ""
            End If


        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Each change of user type reloads the contact data for the newly selected type.
    ''' </summary>
    Private Sub uxComboBoxTipoUsuario_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxComboBoxTipoUsuario.SelectedIndexChanged
        CargarDatosContacto()
    End Sub

End Class
