' Event handlers for a training-contract edit form. They cover the training centre's postal-code
' lookup, the client's bank account, CNAE data, and which controls are enabled or shown based on
' combo choices. The postal code is looked up only when it differs from the last value stored in
' the text box's Tag, and the result comes back through the thread's FinBusqueda event. For the
' bank account, ticking the checkbox loads the client's accounts and selects the first one, which
' raises SelectedIndexChanged to fill the account fields; when unticked, the user types the
' account and can convert it to or from an IBAN. The convenio and occupation finders reload
' dependent values, and bCargando and iIdConvenioSeleccionadoPreviamente stop repeated or unwanted
' reloads.
#Region " Imports "

Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports Recursos.Comun.Texto
Imports Recursos.Comun.Threads
Imports RecursosCF.ComunCF.Datos
Imports RecursosCF.ComunCF.ControlUX

#End Region

Partial Public Class ContratosFormacionModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

#Region " Threads "

#Region " CPEntidadCentroFormacion "

    ''' <summary>
    ''' Recupera datos provincia/ciudad de codigo postal centro formación.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub myThreadCPEntidadCentroFormacion_FinBusqueda(ByVal sender As Object, ByVal e As System.EventArgs) Handles myThreadCPEntidadCentroFormacion.FinBusqueda
        ' Runs when the postal-code search thread finishes, and copies the municipality and
        ' province from the first returned row into the centre's fields.
        Try

            ' Keeps the thread's result in the form field so the next ConsultaCodigoPostal call
            ' receives the same table.
            myDataTableCPEntidadCentroFormacion = myThreadCPEntidadCentroFormacion.DataTable
            If myDataTableCPEntidadCentroFormacion.Rows.Count > 0 Then
                With myDataTableCPEntidadCentroFormacion.Rows(0)
                    PonerValor(.Item("NombreMunicipio"), uxtxtPoblacionCentroFormacion)
                    PonerValor(.Item("IdProvincia"), uxcmbIdProvinciaCentroFormacion)
                End With
            Else
                ' With no match only the town is cleared; the province combo keeps whatever value
                ' it had.
                uxtxtPoblacionCentroFormacion.Text = String.Empty
            End If

            ' Botón guardar.
            If Not ModoVer Then uxbtnGuardar.Enabled = True

            ' Restauramos el cursor.
            Cursor = Cursors.Default

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Enter runs the lost-focus logic directly so the lookup starts without leaving the field;
    ''' when focus later leaves, the Tag check stops a second query for the same code.
    ''' </summary>
    Private Sub uxtxtCPCentroFormacion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles uxtxtCPCentroFormacion.KeyPress

        ' Llamamos al evento lost focus.
        If e.KeyChar = ChrW(Keys.Enter) Then uxtxtCPCentroFormacion_LostFocus(sender, New System.EventArgs)

    End Sub

    ''' <summary>
    ''' The Tag holds the last postal code sent to the lookup, so an unchanged code never starts a
    ''' new search. An empty text against a Tag of Nothing compares equal in Visual Basic, so
    ''' clearing an unused field starts no search either.
    ''' </summary>
    Private Sub uxtxtCPCentroFormacion_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtCPCentroFormacion.LostFocus
        Try

            ' Comprobamos que el código postal del centro ha cambiado.
            If uxtxtCPCentroFormacion.Text <> CType(uxtxtCPCentroFormacion.Tag, String) Then

                ' Callback consulta codigo postal del centro de formación.
                uxtxtCPCentroFormacion.Tag = uxtxtCPCentroFormacion.Text
                ' The Tag is updated before the call, so a failed lookup is not retried until the
                ' text changes again.
                ConsultaCodigoPostal(myThreadCPEntidadCentroFormacion, myDataTableCPEntidadCentroFormacion, uxtxtCPCentroFormacion.Text)

            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Se marca/desmarca si se va a utilizar cuenta bancaria del cliente.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uxchkCuentaBancariaEntidadCliente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkCuentaBancariaEntidadCliente.CheckedChanged
        ' Switches between choosing one of the client's stored accounts (checked) and typing the
        ' account or IBAN by hand (unchecked); the two groups of controls are always enabled
        ' opposite to each other.
        Try

            ' mostramos icono de que está trabajando
            Cursor = Cursors.WaitCursor

            ' Comprobamos si hay que informar una asesoría.
            If uxchkCuentaBancariaEntidadCliente.Checked AndAlso (iIdEntidadCliente = 0 _
                    Or CInt(IsNullOrNothing(uxfndAsesoria.Valor, 0)) = 0) Then
                ' Unticking here raises this handler again, and that inner run takes the unchecked
                ' path; the outer run then continues with Checked already False, so the account
                ' controls stay editable. Both sides of the Or are evaluated, so an asesoría value
                ' of Nothing is turned into 0 before the test.
                uxchkCuentaBancariaEntidadCliente.Checked = False
                MsgBox("Debe escoger una asesoría e introducir el documento de identificación" & vbNewLine &
                       "de una empresa existente para poder utilizar esta opción.", , "Atención")
            End If

            ' Habilitamos/deshabilitamos controles.
            uxcmbCuentaBancariaEntidadCliente.Enabled = uxchkCuentaBancariaEntidadCliente.Checked
            uxtxtCccEntidadClienteEntidad.Enabled = Not uxchkCuentaBancariaEntidadCliente.Checked
            uxtxtCccEntidadClienteOficina.Enabled = Not uxchkCuentaBancariaEntidadCliente.Checked
            uxtxtCccEntidadClienteDigitosControl.Enabled = Not uxchkCuentaBancariaEntidadCliente.Checked
            uxtxtCccEntidadClienteNumeroCuenta.Enabled = Not uxchkCuentaBancariaEntidadCliente.Checked
            uxPanelIbanEntidadCliente.Enabled = Not uxchkCuentaBancariaEntidadCliente.Checked
            uxbtnGenerarCuentaBancaria.Enabled = Not uxchkCuentaBancariaEntidadCliente.Checked
            uxbtnGenerarIban.Enabled = Not uxchkCuentaBancariaEntidadCliente.Checked

            ' Carga combo cuentas bancarias.
            If uxchkCuentaBancariaEntidadCliente.Checked Then
                ' The combo's value member is IdEntidadCliente and its text is the account, and
                ' SelectedIndexChanged relies on both. Setting index 0 afterwards raises that
                ' event, which fills the CCC and IBAN fields with the first account.
                Using myGP As New GestorParametros
                    myGP.Add("@IdEntidadProveedor", uxfndAsesoria.Valor)
                    myGP.Add("@IdEntidadCliente", iIdEntidadCliente)
                    CargaCombo(uxcmbCuentaBancariaEntidadCliente, "up_cf_ContratosFormacion_Select_CuentasBancariasCliente", "CuentaBancaria", "IdEntidadCliente", False, False, myGP)
                End Using

                ' Seleccionamos la primera cuenta del combo
                If uxcmbCuentaBancariaEntidadCliente.Items.Count > 0 Then uxcmbCuentaBancariaEntidadCliente.SelectedIndex = 0
            Else
                ' Clearing the selection leaves the account fields holding their last values,
                ' because the selection handler does nothing while unchecked.
                uxcmbCuentaBancariaEntidadCliente.SelectedIndex = -1
            End If

            ' Restauramos el cursor.
            Cursor = Cursors.Default

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Carga datos de la cuenta bancaria del cliente.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uxcmbCuentaBancariaEntidadCliente_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbCuentaBancariaEntidadCliente.SelectedIndexChanged
        Try

            ' Runs only in stored-account mode. The same procedure that filled the combo is called
            ' again with the account text and the client id to get the full record. If
            ' SelectRegistro returns Nothing, reading .Item throws and the exception is only
            ' logged.
            If uxchkCuentaBancariaEntidadCliente.Checked Then

                Using myGP As New GestorParametros
                    myGP.Add("@CuentaBancaria", uxcmbCuentaBancariaEntidadCliente.Text)
                    myGP.Add("@IdEntidadCliente", CInt(uxcmbCuentaBancariaEntidadCliente.SelectedValue))
                    With SelectRegistro("up_cf_ContratosFormacion_Select_CuentasBancariasCliente", myGP)

                        ' Carga los datos de la cuenta bancaria.
                        PonerValor(.Item("CccEntidadClienteEntidad"), uxtxtCccEntidadClienteEntidad)
                        PonerValor(.Item("CccEntidadClienteOficina"), uxtxtCccEntidadClienteOficina)
                        PonerValor(.Item("CccEntidadClienteDigitosControl"), uxtxtCccEntidadClienteDigitosControl)
                        PonerValor(.Item("CccEntidadClienteNumeroCuenta"), uxtxtCccEntidadClienteNumeroCuenta)
                        PonerValor(.Item("IbanEntidadCliente"), uxPanelIbanEntidadCliente)
                    End With
                End Using
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Busca el banco al informar la cuenta principal del cliente.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxtxtCccEntidadClienteEntidad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtCccEntidadClienteEntidad.TextChanged
        Try

            ' The bank lookup happens only when the trimmed code fills the box's MaxLength; a
            ' shorter code leaves the bank label as it was. Focus moves to the office box only if
            ' that box is enabled, so stored-account mode keeps focus where it is.
            If uxtxtCccEntidadClienteEntidad.Text.Trim.Length = uxtxtCccEntidadClienteEntidad.MaxLength Then
                If uxtxtCccEntidadClienteOficina.Enabled Then uxtxtCccEntidadClienteOficina.Focus()

                ' A code with no matching bank clears the label instead of leaving a stale name.
                Dim myRow As DataRow = SelectRegistro("up_cf_EntidadesBancarias_Select", "@Codigo", uxtxtCccEntidadClienteEntidad.Text.Trim)
                If Not myRow Is Nothing Then
                    uxlblEntidadBancaria.Text = CStr(myRow.Item("Nombre"))
                Else
                    uxlblEntidadBancaria.Text = String.Empty
                End If
            End If


        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub


    ''' <summary>
    ''' Enfoca al siguiente campo por usabilidad.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uxtxtCccEntidadClienteOficina_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxtxtCccEntidadClienteOficina.TextChanged
        Try
            ' Moves focus to the next field once this one is full. The Enabled check keeps focus
            ' from jumping into a disabled box while stored-account mode is on.
            If uxtxtCccEntidadClienteOficina.Text.Trim.Length = uxtxtCccEntidadClienteOficina.MaxLength AndAlso uxtxtCccEntidadClienteDigitosControl.Enabled Then uxtxtCccEntidadClienteDigitosControl.Focus()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Enfoca al siguiente campo por usabilidad.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uxtxtCccEntidadClienteDigitosControl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxtxtCccEntidadClienteDigitosControl.TextChanged
        Try
            If uxtxtCccEntidadClienteDigitosControl.Text.Trim.Length = uxtxtCccEntidadClienteDigitosControl.MaxLength AndAlso uxtxtCccEntidadClienteNumeroCuenta.Enabled Then uxtxtCccEntidadClienteNumeroCuenta.Focus()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Genera la cuenta bancaria con el valor del IBAN.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uxbtnGenerarCuentaBancaria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnGenerarCuentaBancaria.Click
        Try
            If ValidarIban() Then
                ' Splits the IBAN by fixed positions. The first four characters are skipped,
                ' characters 5–8 become the entity, 9–12 the office, 13–14 the control digits, and
                ' 15–24 the ten-digit account number. For example, a 24-character IBAN yields 4 +
                ' 4 + 2 + 10 = 20 digits.
                PonerValor(Mid(uxPanelIbanEntidadCliente.Valor, 5, 4), uxtxtCccEntidadClienteEntidad)
                PonerValor(Mid(uxPanelIbanEntidadCliente.Valor, 9, 4), uxtxtCccEntidadClienteOficina)
                PonerValor(Mid(uxPanelIbanEntidadCliente.Valor, 13, 2), uxtxtCccEntidadClienteDigitosControl)
                PonerValor(Mid(uxPanelIbanEntidadCliente.Valor, 15, 10), uxtxtCccEntidadClienteNumeroCuenta)
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Genera el valor del IBAN con la cuenta bancaria.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uxbtnGenerarIban_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnGenerarIban.Click
        Try
            If ValidarCuentaBancaria() Then
                ' The 20-digit account is passed to GenerarDCIban as five groups of four: entity,
                ' office, the two control digits plus the first two account digits, then account
                ' digits 3–6 and 7–10. The returned prefix is then joined to the full unsplit
                ' account to form the IBAN shown in the panel.
                PonerValor(RegExp.GenerarDCIban(uxtxtCccEntidadClienteEntidad.Text,
                                        uxtxtCccEntidadClienteOficina.Text,
                                        uxtxtCccEntidadClienteDigitosControl.Text & Strings.Left(uxtxtCccEntidadClienteNumeroCuenta.Text, 2),
                                        Mid(uxtxtCccEntidadClienteNumeroCuenta.Text, 3, 4),
                                        Mid(uxtxtCccEntidadClienteNumeroCuenta.Text, 7, 4)) & uxtxtCccEntidadClienteEntidad.Text & uxtxtCccEntidadClienteOficina.Text & uxtxtCccEntidadClienteDigitosControl.Text & uxtxtCccEntidadClienteNumeroCuenta.Text, uxPanelIbanEntidadCliente)
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Si no va a imprimir el contrato, no nos hace falta la información de los tutores.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxcmbImprimirContratoFormacion_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles uxcmbImprimirContratoFormacion.SelectedIndexChanged
        ' The sections are enabled only when the selected value is 1. CInt of a missing
        ' SelectedValue gives 0, so with no selection the sections are disabled.
        Dim bActivado As Boolean = CInt(uxcmbImprimirContratoFormacion.SelectedValue) = 1
        uxGroupBoxDatosCentroTrabajoEntidadCliente.Enabled = bActivado
        uxcmbPaisCentroTrabajoEntidadCliente.Enabled = bActivado
        uxtxtCodigoPaisCentroTrabajoEntidadCliente.Enabled = bActivado
        uxtxtPoblacionCentroTrabajoEntidadCliente.Enabled = bActivado
        uxtxtCodPoblacionCentroTrabajoEntidadCliente.Enabled = bActivado


        uxGroupBoxDatosTutorEntidadCliente.Enabled = bActivado
        uxGroupBoxDatosCuentaCotizacionEntidadCliente.Enabled = bActivado
        uxGroupBoxDatosAdicionalesAlumno.Enabled = bActivado
        uxGroupBoxDatosTutorLegalAlumno.Enabled = bActivado
        uxGroupBoxCaracteristicasContratoFormacion.Enabled = bActivado
        uxGroupBoxDatosPrincipalesCentroFormacion.Enabled = bActivado
        uxGroupBoxDatosContactoCentroFormacion.Enabled = bActivado
        uxGroupBoxIdentificadorCentroFormacion.Enabled = bActivado
    End Sub

    ''' <summary>
    ''' Ponemos visible o no ciertos controles cuando el contrato no es el padre.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uxcmbTipoContratoFormacion_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles uxcmbIdTipoContratoFormacion.SelectedIndexChanged
        ' The parent-contract fields are hidden only when the selected type value is 60 and shown
        ' for every other value; a missing selection converts to 0 and shows them.
        Dim bVisible As Boolean = Not CInt(uxcmbIdTipoContratoFormacion.SelectedValue) = 60
        uxlblIdContratoFormacionPadre.Visible = bVisible
        uxtxtIdContratoFormacionPadre.Visible = bVisible
        uxtxtDuracionTotalContrato.Visible = bVisible
        uxlblDuracionTotalContrato.Visible = bVisible
        uxlblFechaInicioContratoPadre.Visible = bVisible
        uxpckFechaInicioContratoPadre.Visible = bVisible
        uxlblFechaFinContratoPadre.Visible = bVisible
        uxpckFechaFinContratoPadre.Visible = bVisible

        'Esta sentencia debe ir aquí porque no sabemos qué modificaciones ha hecho al tipo de contrato.
        uxbtnSeleccionaContrato.Visible = bVisible
    End Sub

    ''' <summary>
    ''' Controlamos los controles que quedan habilitados o deshabilitables
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxoptParadoMayor21Alumno_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles uxoptParadoMayor21Alumno.CheckedChanged
        Try
            If Not uxoptParadoMayor21Alumno.Checked Then
                ' Every control inside the group box is cast to CheckBox, so any other control
                ' type placed there makes this loop throw, and the error is only logged. The boxes
                ' are cleared before the group is disabled so no hidden choice stays set.
                For Each oControl As CheckBox In uxGroupBoxColectivosAlumno.Controls
                    oControl.Checked = False
                Next
            End If
            uxGroupBoxColectivosAlumno.Enabled = uxoptParadoMayor21Alumno.Checked
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Se marca/desmarca si se va a utilizar cnae de la tabla de cnae.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uxchkCnaeEntidadCliente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkCnaeEntidadCliente.CheckedChanged
        Try

            ' mostramos icono de que está trabajando
            Cursor = Cursors.WaitCursor

            With uxchkCnaeEntidadCliente

                ' Habilitamos/deshabilitamos controles.
                uxcmbCnaeEntidadCliente.Enabled = .Checked
                uxtxtCodigoCnaeCotizacionEntidadCliente.Enabled = Not .Checked
                uxtxtNombreCnaeCotizacionEntidadCliente.Enabled = Not .Checked

                ' The CNAE list is loaded only the first time the box is ticked, and later ticks
                ' reuse the loaded items. Selecting the first item raises SelectedIndexChanged,
                ' which copies its code and name. Unticking clears the selection but leaves the
                ' typed code and name in place so the user can edit them.
                If .Checked Then

                    ' Carga combo CNAES.
                    If uxcmbCnaeEntidadCliente.Items.Count = 0 Then CargaCnaes(uxcmbCnaeEntidadCliente)

                    ' Seleccionamos el primer cnae del combo
                    If uxcmbCnaeEntidadCliente.Items.Count > 0 Then uxcmbCnaeEntidadCliente.SelectedIndex = 0
                Else
                    uxcmbCnaeEntidadCliente.SelectedIndex = -1
                End If
            End With

            ' Restauramos el cursor.
            Cursor = Cursors.Default

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Carga datos del cnae.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uxcmbCnaeEntidadCliente_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbCnaeEntidadCliente.SelectedIndexChanged
        Try
            If uxchkCnaeEntidadCliente.Checked Then
                ' Looks up the selected CNAE by id and takes the first row. An empty result makes
                ' Rows(0) throw, and that error is logged without changing the text boxes.
                With Datos.Select("up_cf_Cnaes_Select", "IdCnae", uxcmbCnaeEntidadCliente.SelectedValue).Rows(0)

                    ' Carga datos del cnae.
                    uxtxtCodigoCnaeCotizacionEntidadCliente.Text = CStr(.Item("Codigo"))
                    uxtxtNombreCnaeCotizacionEntidadCliente.Text = CStr(.Item("Nombre"))
                End With
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Muestra Ficha cliente.
    ''' </summary>
    ''' <remarks>29/10/2010</remarks>
    Private Sub uxfndEntidadFacturacion_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndEntidadFacturacion.ClickBoton

        ' A new client window is created on each button click and handed to the finder through
        ' ControlEnlazado. The finder uses that window for the user's choice.
        Dim ofrmEnt As EntidadesForm = New EntidadesForm

        Try
            With ofrmEnt
                .Text = "Clientes"
                .Tag = "Cliente16" 'para permisos de Ventana de Formación
                .TipoDefinicion = RecursosCF.ComunCF.Datos.TipoDefinicion.Cliente
            End With

            ' Relacionamos el control con la ventana
            uxfndEntidadFacturacion.ControlEnlazado = ofrmEnt

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Muestra la ventana de convenios.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>Creado 11/07/2013</remarks>
    Private Sub uxfndIdConvenio_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndIdConvenio.ClickBoton
        ' Each click creates a fresh convenio window and links it to the finder.
        Dim ofrmConvs As ConveniosForm = New ConveniosForm
        Try
            uxfndIdConvenio.ControlEnlazado = ofrmConvs
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Poner el numero de horas maximo facturables que marca el convenio CRM o de formación.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>Creado 11/07/2013</remarks>
    Private Sub uxfndIdConvenio_IdSeleccionadoCambiado(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndIdConvenio.IdSeleccionadoCambiado
        Try

            ' While bCargando is set, as when the record is being loaded, this handler ignores
            ' changes so the stored hours are not overwritten by the convenio's default.
            If Not bCargando Then
                ' Hours are loaded only when the convenio differs from the last one remembered. If
                ' no convenio row is found, the hours and the highlight stay unchanged.
                If uxfndIdConvenio.Valor <> iIdConvenioSeleccionadoPreviamente Then
                    ' Particularidades.
                    Dim myRow As DataRow = SelectRegistro("up_cf_Convenios_Select", "@IdConvenio", uxfndIdConvenio.Valor)
                    If Not myRow Is Nothing Then


                        PonerValor(myRow.Item("HorasMaximasFacturables"), uxnudHorasMaximasFacturables)
                        LlamaAtencion(uxnudHorasMaximasFacturables, 80, 4, Color.Turquoise, 3)
                    End If
                End If

                ' Only positive ids are remembered, so clearing the finder keeps the previous
                ' convenio. For example, after choosing 5, clearing it, and choosing 5 again, the
                ' third step matches the remembered 5 and does not reload the hours.
                If uxfndIdConvenio.Valor > 0 Then iIdConvenioSeleccionadoPreviamente = uxfndIdConvenio.Valor
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Si la ocupación no tiene una entidad impartidora, en un principio no se necesita introducir una nueva tabla.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxfndOcupacionProfesional_IdSeleccionadoCambiado(sender As System.Object, e As System.EventArgs) Handles uxfndOcupacionProfesional.IdSeleccionadoCambiado
        Try
            ' Nothing happens for an empty occupation or one whose row has no
            ' IdEntidadImpartidora; the centre combo then keeps its current items.
            If CInt(IsNullOrNothing(uxfndOcupacionProfesional.Valor, 0)) <> 0 Then
                Dim myRow As DataRow = SelectRegistro("up_cf_OcupacionesProfesionales_Select", "@IdOcupacionProfesional", uxfndOcupacionProfesional.Valor)
                If Not myRow Is Nothing AndAlso Not IsDBNull(myRow.Item("IdEntidadImpartidora")) Then
                    Dim iIdEntidad As Integer = CInt(myRow.Item("IdEntidadImpartidora"))
                    ' When the occupation is the one saved with this record, @IdEntidadModi passes
                    ' the saved centre id so the query can include that centre; for any other
                    ' occupation it is -1.
                    If uxfndOcupacionProfesional.Valor = iIdOcupacionActual Then
                        uxcmbCentroFormacion.ParametrosSelect.Parametros("@IdEntidadModi").Value = iIdEntidadCentroFormacionModi
                    Else
                        uxcmbCentroFormacion.ParametrosSelect.Parametros("@IdEntidadModi").Value = -1
                    End If
                    uxcmbCentroFormacion.ParametrosSelect.Parametros("@IdEntidad").Value = iIdEntidad
                    uxcmbCentroFormacion.CargaDatosAhora()

                    ' An existing record (Id not 0) that keeps its saved occupation gets its saved
                    ' centre back. Both conditions are evaluated because And does not
                    ' short-circuit.
                    If Id <> 0 And uxfndOcupacionProfesional.Valor = iIdOcupacionActual Then
                        PonerValor(iIdEntidadCentroFormacionModi, uxcmbCentroFormacion)
                    Else
                        ' Otherwise the item at index 1 is selected, and only when the reloaded
                        ' combo has at least two items; with fewer, no item is selected here.
                        If uxcmbCentroFormacion.ComboBox.Items.Count > 1 Then uxcmbCentroFormacion.ComboBox.SelectedIndex = 1
                    End If
                End If
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxfndOcupacionProfesional_IdSeleccionadoCambiado]")
        End Try
    End Sub

End Class
