' Edits a contact person and links it to an owner record of a chosen owner type. The overrides
' load the first row of myDataTable into the personal data, document and address panels, check the
' input, and map each control to a column and parameter for saving. Only when adding,
' GuardarOtrosDatos inserts the contact–owner link and may mark it as the default. Choosing an
' owner type reads a configuration row that sets up the owner finder and stores the search form
' name in sFormulario. The finder button later loads that form by reflection, and leaving the
' postal code box fills in the address from a locality lookup.
Imports Recursos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun

Public Class PersonasContactoModiForm

    ''' <summary>
    ''' Search form name from the owner type configuration row, written by the type change handler
    ''' and read by the finder button; text after the last dot is the form identifier and any text
    ''' before it is an assembly name.
    ''' </summary>
    Private sFormulario As String

#Region "Propiedades"
    ''' <summary>
    ''' When greater than zero, PostInicializacion selects this owner type and locks the combo.
    ''' </summary>
    Public Property IdTipoPropietario As Integer
    ''' <summary>
    ''' When greater than zero, PostInicializacion fixes the finder on this owner and locks it.
    ''' </summary>
    Public Property IdPropietario As Integer
    ''' <summary>
    ''' When set, PreInicializacion copies its owner type into IdTipoPropietario, replacing any
    ''' value the caller gave.
    ''' </summary>
    Public Property Propietario As Propietarios
    ''' <summary>
    ''' Used only for new records: True puts 1 in the default combo, False puts 0.
    ''' </summary>
    Public Property PredeterminadoPorDefecto As Boolean = False
#End Region


#Region "Métodos Virtuales"
    ''' <summary>
    ''' Prepara la ventana para mostrarse
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        ' Without an owner object, IdTipoPropietario keeps whatever the caller assigned.
        If Propietario IsNot Nothing Then
            Me.IdTipoPropietario = Propietario.IdTipoPropietario
        End If



    End Sub
    ''' <summary>
    ''' Carga los controles del formulario con los datos recuperados
    ''' </summary>
    Public Overrides Sub CargarControles()
        Try
            ' The check box lets the birth date stay blank; it starts unchecked, so if nothing
            ' checks it GuardarDatos sends no birth date.
            uxPanelDatosPersonales.DateTimePickerFechaNacimiento.ShowCheckBox = True
            uxPanelDatosPersonales.DateTimePickerFechaNacimiento.Checked = False

            ' A loaded row means an existing contact; an empty table means a new one, which only
            ' gets the default flag.
            If Me.myDataTable.Rows.Count > 0 Then
                Dim Fila As DataRow

                Fila = Me.myDataTable.Rows(0)
                ControlUX.PonerValor(Fila.Item("Nombre"), uxPanelDatosPersonales.TextBoxNombre)
                ControlUX.PonerValor(Fila.Item("Apellido1"), uxPanelDatosPersonales.TextBoxPrimerApellido)
                ControlUX.PonerValor(Fila.Item("Apellido2"), uxPanelDatosPersonales.TextBoxSegundoApellido)
                ControlUX.PonerValor(Fila.Item("IdTipoDocumentoIdentificacion"), uxPanelDocumento.ComboBoxTipoDocumento)
                ControlUX.PonerValor(Fila.Item("DocumentoIdentificacion"), uxPanelDocumento.TextBoxDocumento)
                ' A null birth date is skipped so the picker stays unchecked.
                If Not IsDBNull(Fila("FechaNacimiento")) Then
                    ControlUX.PonerValor(Fila.Item("FechaNacimiento"), uxPanelDatosPersonales.DateTimePickerFechaNacimiento)
                End If
                ControlUX.PonerValor(Fila.Item("IdTipoSexo"), uxPanelDatosPersonales.ComboBoxSexo)
                ControlUX.PonerValor(Fila.Item("Nuss"), uxPanelDatosPersonales.TextBoxNuss)
                ControlUX.PonerValor(Fila.Item("Direccion"), uxPanelDireccion.TextBoxDireccion)
                ControlUX.PonerValor(Fila.Item("IdPais"), uxPanelDireccion.ComboBoxPais)
                ControlUX.PonerValor(Fila.Item("CP"), uxPanelDireccion.TextBoxCodigoPostal)
                ControlUX.PonerValor(Fila.Item("IdProvincia"), uxPanelDireccion.ComboBoxProvincia)
                ControlUX.PonerValor(Fila.Item("Poblacion"), uxPanelDireccion.TextBoxPoblacion)


            Else
                ' IIf returns an Object, so the combo gets the value 1 or 0, not a Boolean.
                ControlUX.PonerValor(IIf(PredeterminadoPorDefecto, 1, 0), uxcmbPredeterminada.ComboBox)
            End If


        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Prepara el formulario después de mostrarse en pantalla
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Try

            ' The owner block below reads the finder's ProcSelect, MiembroValor and
            ' MiembroMostrar, which the type change handler sets, so the type is applied first;
            ' that handler also clears the finder text and value, which the owner block then fills
            ' again.
            If IdTipoPropietario > 0 Then
                ControlUX.PonerValor(IdTipoPropietario, uxcmbTipoPropietario)
                uxcmbTipoPropietario.Enabled = False
            End If

            If Me.IdPropietario > 0 Then
                uxfndPropietario.Enabled = False
                ' Reads the owner row with the finder's own select procedure to get its display
                ' text; if no row comes back the text is left as is but Valor is still set.
                Dim IdPropietarioDatosContacto As DataRow = Datos.SelectRegistro(uxfndPropietario.ProcSelect, uxfndPropietario.MiembroValor, Me.IdPropietario)
                If IdPropietarioDatosContacto IsNot Nothing Then
                    uxfndPropietario.TextoTextBox = IdPropietarioDatosContacto(uxfndPropietario.MiembroMostrar).ToString
                End If
                uxfndPropietario.Valor = Me.IdPropietario
            End If

            ' Existing contacts keep their owner and default flag fixed, because GuardarOtrosDatos
            ' writes the link and the flag only when adding.
            If Me.Id > 0 Then
                uxcmbTipoPropietario.Enabled = False
                uxfndPropietario.Enabled = False
                uxcmbPredeterminada.Enabled = False
            Else
                ' New contacts start with the global country when it is configured, that is,
                ' greater than zero.
                If GLOBAL_IdPaisEspaña > 0 Then
                    ControlUX.PonerValor(Declaraciones.GLOBAL_IdPaisEspaña, uxPanelDireccion.ComboBoxPais)

                End If

            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Válida los datos del formulario antes de guardar
    ''' </summary>
    ''' <returns>True cuando los datos son correctos y, por tanto, guardables</returns>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            ' Each check sets or clears its own error icon, so several errors can show at once;
            ' only the document check returns at once.
            ValidarDatos = True

            ' An owner must be chosen before saving.
            If uxfndPropietario.ValorNullableOfInteger.HasValue = False Then
                uxErrorProvider.SetError(uxfndPropietario, "Por favor, seleccione el registro al que se asocia.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxfndPropietario, String.Empty)
            End If

            If String.IsNullOrEmpty(uxPanelDatosPersonales.TextBoxNombre.Text) Then
                uxErrorProvider.SetError(uxPanelDatosPersonales, "Por favor, introduzca un nombre.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxPanelDatosPersonales, String.Empty)
            End If

            ' A blank document is allowed; the panel's validation runs only when a document was
            ' typed.
            If Not String.IsNullOrEmpty(uxPanelDocumento.TextBoxDocumento.Text) AndAlso uxPanelDocumento.Validar = False Then
                uxErrorProvider.SetError(uxPanelDocumento.TextBoxDocumento, "Atención el documento es incorrecto.")
                Return False
            Else
                uxErrorProvider.SetError(uxPanelDocumento.TextBoxDocumento, String.Empty)
            End If



        Catch ex As Exception
            ' Any exception makes the data count as not savable.
            ValidarDatos = False
            ControlErrores.Log(ex, Me)
        End Try
    End Function
    ''' <summary>
    ''' Guarda los datos en la base de datos
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)
        Try
            With enlaces

                ' The identity id goes in as an extra parameter, not as a column mapping.
                .ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                ' Each Add pairs a column name with its procedure parameter, and Valor takes the
                ' current control value.
                .Add("Nombre", "@Nombre").Valor = uxPanelDatosPersonales.TextBoxNombre.Text
                .Add("Apellido1", "@Apellido1").Valor = uxPanelDatosPersonales.TextBoxPrimerApellido.Text
                .Add("Apellido2", "@Apellido2").Valor = uxPanelDatosPersonales.TextBoxSegundoApellido.Text
                .Add("IdTipoDocumentoIdentificacion", "@IdTipoDocumentoIdentificacion").Valor = uxPanelDocumento.ComboBoxTipoDocumento.SelectedValue
                .Add("DocumentoIdentificacion", "@DocumentoIdentificacion").Valor = uxPanelDocumento.TextBoxDocumento.Text

                ' With the picker unchecked no FechaNacimiento mapping is added, so the birth date
                ' is left out of the save.
                If uxPanelDatosPersonales.DateTimePickerFechaNacimiento.Checked = True Then
                    .Add("FechaNacimiento", "@FechaNacimiento").Valor = uxPanelDatosPersonales.DateTimePickerFechaNacimiento.Value
                End If

                .Add("IdTipoSexo", "@IdTipoSexo").Valor = uxPanelDatosPersonales.ComboBoxSexo.SelectedValue
                .Add("Nuss", "@Nuss").Valor = uxPanelDatosPersonales.TextBoxNuss.Text
                .Add("Direccion", "@Direccion").Valor = uxPanelDireccion.TextBoxDireccion.Text
                .Add("IdPais", "@IdPais").Valor = uxPanelDireccion.ComboBoxPais.SelectedValue
                .Add("CP", "@CP").Valor = uxPanelDireccion.TextBoxCodigoPostal.Text
                .Add("IdProvincia", "@IdProvincia").Valor = uxPanelDireccion.ComboBoxProvincia.SelectedValue
                .Add("Poblacion", "@Poblacion").Valor = uxPanelDireccion.TextBoxPoblacion.Text
            End With

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        Try

            ' Only a new contact gets an owner link; in edit mode the owner controls are locked
            ' and nothing is written here.
            If Me.TipoApertura = ControlUX.TipoAperturaFormularioModificacion.Añadir Then
                Dim Parametros As Datos.GestorParametros = New Datos.GestorParametros
                ' Output parameter that receives the key of the new link row.
                Parametros.Add("@IdPersonaContactoPropietario", 0, ParameterDirection.Output)
                ' The contact's own key goes in under the form's key parameter name, together with
                ' the owner and owner type.
                Parametros.Add(Me.NombreId, Me.Id)
                Parametros.Add("@IdPropietario", uxfndPropietario.ValorNullableOfInteger)
                Parametros.Add("@IdTipoPropietario", uxcmbTipoPropietario.ValorNullableOfInteger)
                Parametros.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
                Datos.Execute("up_PersonasContacto_Propietarios_Insert", Parametros)
                ' The output value can be read only after Execute; it names the link that may be
                ' marked as default next.
                Dim intIdPersonaContactoPropietario As Integer = CInt(Parametros("@IdPersonaContactoPropietario").Value)


                ' A combo value of 1 means the new link becomes the default for this owner and
                ' owner type; the parameter set is cleared and reused for that second call.
                If CInt(uxcmbPredeterminada.Valor) = 1 Then

                    Parametros.Clear()
                    Parametros.Add("@IdPropietario", uxfndPropietario.Valor)
                    Parametros.Add("@IdPersonaContactoPropietario", intIdPersonaContactoPropietario)
                    Parametros.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
                    Parametros.Add("@IdTipoPropietario", uxcmbTipoPropietario.ValorNullableOfInteger)
                    Datos.Execute("up_PersonasContacto_Propietarios_Update_Predeterminado", Parametros)

                End If
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
#End Region

#Region "Eventos"
    Private Sub uxcmbTipoPropietario_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoPropietario.SelectedValueChanged
        Try

            ' Any owner picked earlier belonged to the old type, so the finder is cleared before
            ' it is set up again.
            uxfndPropietario.TextoTextBox = ""
            uxfndPropietario.Valor = 0

            Dim Registro As DataRow
            ' The configuration row gives the filter parameter, value and display columns, select
            ' procedure, label and search form for this owner type.
            Registro = Datos.SelectRegistro("up_PersonasContactoTiposPropietarios_Select", "@IdTipoPropietario", uxcmbTipoPropietario.Valor)

            If Registro IsNot Nothing Then
                uxfndPropietario.NombreParametroFiltrado = CStr(Registro("ParametroBuscar"))
                uxfndPropietario.MiembroValor = CStr(Registro("RegistroId"))
                uxfndPropietario.MiembroMostrar = CStr(Registro("RegistroMostrar"))
                uxfndPropietario.ProcSelect = CStr(Registro("ProcedimientoSelect"))
                uxfndPropietario.Texto = CStr(Registro("Nombre"))
                sFormulario = CStr(Registro("Formulario"))
            Else
                ' With no configuration row the finder has no select procedure.
                uxfndPropietario.ProcSelect = String.Empty
            End If


        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfndPropietario_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPropietario.ClickBoton
        Try
            Dim oForm As Object = Nothing
            Dim oTypeForm As Type = Nothing

            ' With no form name the button does nothing.
            If CStr(Datos.IsNullOrNothing(sFormulario, "")) <> "" Then
                ' Splits at the last dot; for example "Ventas.ClientesForm" gives intPos 7,
                ' assembly "Ventas" from Mid(1, 6) and identifier "ClientesForm" from Mid(8, 12);
                ' with no dot the form is looked up in the entry assembly.
                Dim intPos As Integer = InStrRev(sFormulario, ".")
                Dim oAssembly As System.Reflection.Assembly
                Dim sClase As String
                Dim sIdentificador As String
                If intPos > 0 Then
                    sClase = Mid(sFormulario, 1, intPos - 1)
                    sIdentificador = Mid(sFormulario, intPos + 1, sFormulario.Length - intPos)
                    oAssembly = System.Reflection.Assembly.Load(sClase)
                Else
                    sIdentificador = sFormulario
                    oAssembly = System.Reflection.Assembly.GetEntryAssembly
                End If

                WindowsAPI.CogerObjetosParaInvocacion(oAssembly, oForm, oTypeForm, sIdentificador, Nothing)
                ' The object put in oForm is tried as either search form type.
                Dim Formulario As GalvaraFormBusqueda20 = TryCast(oForm, GalvaraFormBusqueda20)
                Dim FormularioB As GalvaraFormBusqueda = TryCast(oForm, GalvaraFormBusqueda)

                ' Both branches run the same steps: selection mode, a modal show, copying the
                ' chosen name and id into the finder, and then disposing the form.
                If Formulario IsNot Nothing Then
                    Formulario.ModoSeleccion = True
                    Formulario.ShowDialog()

                    uxfndPropietario.TextoTextBox = Formulario.NombreRegistroSeleccionado
                    uxfndPropietario.Valor = Formulario.IdRegistroSeleccionado
                    Formulario.Dispose()
                Else
                    FormularioB.ModoSeleccion = True
                    FormularioB.ShowDialog()

                    uxfndPropietario.TextoTextBox = FormularioB.NombreRegistroSeleccionado
                    uxfndPropietario.Valor = FormularioB.IdRegistroSeleccionado
                    FormularioB.Dispose()
                End If


            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxfndPropietario_ClickBoton]")
        End Try
    End Sub

    Private Sub uxPanelDireccion_LostFocusTextBoxCodigoPostal(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxPanelDireccion.LostFocusTextBoxCodigoPostal
        Try

            ' An empty postal code triggers no lookup.
            If Len(uxPanelDireccion.TextBoxCodigoPostal.Text) > 0 Then
                Dim dt As DataTable = Datos.Select("up_Localidades_Select", "@CodigoPostal", uxPanelDireccion.TextBoxCodigoPostal.Text)
                ' The first matching locality fills country, province and town; when none matches
                ' only the town is cleared and the country and province stay as they were.
                If dt.Rows.Count > 0 Then
                    ControlUX.PonerValor(dt.Rows(0)("IdPais"), uxPanelDireccion.ComboBoxPais)
                    ControlUX.PonerValor(dt.Rows(0)("IdProvincia"), uxPanelDireccion.ComboBoxProvincia)
                    ControlUX.PonerValor(dt.Rows(0)("Nombre"), uxPanelDireccion.TextBoxPoblacion)
                Else
                    uxPanelDireccion.TextBoxPoblacion.Text = ""
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub
#End Region

End Class
