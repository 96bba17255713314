' Validates the entity edit form and handles its postal-code lookup, logo picture, entity-type
' visibility and province assignment. Validacion runs every check in one pass. Hard errors go on
' uxErrorProvider and make it return False. Soft warnings go on uxErrorProviderSugerencias and set
' its Tag to 1. For the postal code, pressing Enter or leaving the field with changed text starts
' a ThreadConsulta and locks the Guardar button. myThreadCP_FinBusqueda then fills town, province
' and country, and unlocks the button unless the form is in view mode. The postal-code box's Tag
' remembers the last code queried, so a repeat of the same code is not looked up again.
Imports Recursos
Imports RecursosCF.ComunCF

Partial Public Class EntidadesModiForm
    Inherits Comun.ControlUX.GalvaraFormModi

#Region "Validación"

    ''' <summary>
    ''' Validaciones de la pantalla
    ''' </summary>
    ''' <returns>True si los controles son correctos, false si hay algún error</returns>
    Private Function Validacion() As Boolean

        ' Filled only when a document type is selected, and sent to up_cf_Entidades_Select to look
        ' for another entity that already uses the same document.
        Dim myGestorParametros As New Comun.Datos.GestorParametros
        Dim bOk As Boolean
        ' Local alias for uxErrorProvider, which holds the blocking errors; warnings that do not
        ' block go on uxErrorProviderSugerencias instead.
        Dim errorProviderTemporero As ErrorProvider

        Try
            ' Starts valid and is only ever set to False, so every later check still runs and each
            ' control shows its own message in the same pass.
            bOk = True

            '2011 - Por defecto no hay sugerencias..es decir todo correcto
            Me.uxErrorProviderSugerencias.Tag = 0

            errorProviderTemporero = Me.uxErrorProvider
            ' A client is required only for a new record (Id = 0) of the Empresa definition;
            ' GetValueOrDefault turns an empty finder into 0, so no selection counts as missing.
            ' Passing branches clear the message so a stale error from an earlier attempt
            ' disappears.
            If Me.Id = 0 _
                  AndAlso Me.TipoDefinicion = RecursosCF.ComunCF.Datos.TipoDefinicion.Empresa _
                  AndAlso Me.uxfndCliente.ValorNullableOfInteger.GetValueOrDefault() = 0 Then
                errorProviderTemporero.SetError(Me.uxfndCliente, "Por favor, seleccione un cliente")
                bOk = False
            Else
                errorProviderTemporero.SetError(Me.uxfndCliente, String.Empty)
            End If

            ' Trim makes a value of only spaces count as empty, e.g. "   " raises the error.
            If Me.uxtxtRazonSocial.Text.Trim = String.Empty Then
                errorProviderTemporero.SetError(Me.uxtxtRazonSocial, "Por favor, introduzca la razón social")
                bOk = False
            Else
                errorProviderTemporero.SetError(Me.uxtxtRazonSocial, String.Empty)
            End If

            If Me.uxtxtNombreComercial.Text.Trim = String.Empty Then
                errorProviderTemporero.SetError(Me.uxtxtNombreComercial, "Por favor, introduzca el nombre comercial")
                bOk = False
            Else
                errorProviderTemporero.SetError(Me.uxtxtNombreComercial, String.Empty)
            End If

            ' Without a document type the duplicate lookup and the format check are both skipped.
            If Me.uxcmbTipoDocumentoIdentificacion.SelectedValue Is Nothing Then
                errorProviderTemporero.SetError(Me.uxcmbTipoDocumentoIdentificacion, "Debe indicar el tipo de documento")
                bOk = False
            Else
                Dim enumTipoDocumentoIdentificacionValido As Comun.Datos.RegExp.TipoDocumentoIdentificacion
                errorProviderTemporero.SetError(Me.uxcmbTipoDocumentoIdentificacion, String.Empty)
                myGestorParametros.Add("@IdTipoEntidad", CInt(Me.uxcmbTipoEntidad.SelectedValue))
                myGestorParametros.Add("@IdTipoDocumentoIdentificacion", CInt(Me.uxcmbTipoDocumentoIdentificacion.SelectedValue))
                myGestorParametros.Add("@DocumentoIdentificacion", Me.uxtxtDocumentoIdentificacion.Text.Trim())
                ' The current Id is sent as the id to exclude, so editing a record does not find
                ' itself as a duplicate; a new record sends "0".
                myGestorParametros.Add("@IdsEntidadesNotIn", CStr(Me.Id))
                ' Any returned row means the document is already taken for this entity type, and
                ' the format check below is then skipped.
                If Comun.Datos.Select("up_cf_Entidades_Select", myGestorParametros).Rows.Count > 0 Then
                    errorProviderTemporero.SetError(Me.uxtxtDocumentoIdentificacion, "Ya existe un registro con este " & Me.uxcmbTipoDocumentoIdentificacion.Text.Trim())
                    bOk = False
                Else
                    ' The format is checked only when the entity type is not EmpresaColaboradora,
                    ' or when it is and uxchkMarcoColaboracion is ticked; a collaborating company
                    ' without the box ticked skips the check.
                    errorProviderTemporero.SetError(Me.uxtxtDocumentoIdentificacion, String.Empty)
                    'Si es obligatorio validamos
                    If (CInt(Me.uxcmbTipoEntidad.SelectedValue) = Comun.Datos.GT.TipoEntidad.EmpresaColaboradora _
                        And Me.uxchkMarcoColaboracion.Checked) _
                        Or CInt(Me.uxcmbTipoEntidad.SelectedValue) <> Comun.Datos.GT.TipoEntidad.EmpresaColaboradora Then
                        ' Passports only need to be non-empty; any other type goes through the
                        ' pattern check.
                        If CInt(Me.uxcmbTipoDocumentoIdentificacion.SelectedValue) <> Comun.Datos.GT.TipoDocumentoIdentificacion.Pasaporte Then
                            ' NIF, NIE and CIF map to their RegExp enum values; for any other type
                            ' the variable keeps its default value and is still passed to
                            ' ValidarDocumentoIdentificacion.
                            Select Case CInt(Me.uxcmbTipoDocumentoIdentificacion.SelectedValue)
                                Case Comun.Datos.GT.TipoDocumentoIdentificacion.NIF
                                    enumTipoDocumentoIdentificacionValido = Comun.Datos.RegExp.TipoDocumentoIdentificacion.NifCif
                                Case Comun.Datos.GT.TipoDocumentoIdentificacion.NIE
                                    enumTipoDocumentoIdentificacionValido = Comun.Datos.RegExp.TipoDocumentoIdentificacion.Nie
                                Case Comun.Datos.GT.TipoDocumentoIdentificacion.CIF
                                    enumTipoDocumentoIdentificacionValido = Comun.Datos.RegExp.TipoDocumentoIdentificacion.Cif
                            End Select

                            If Not Comun.Datos.RegExp.ValidarDocumentoIdentificacion(Me.uxtxtDocumentoIdentificacion.Text, enumTipoDocumentoIdentificacionValido) Then
                                errorProviderTemporero.SetError(Me.uxtxtDocumentoIdentificacion, "El " & Me.uxcmbTipoDocumentoIdentificacion.Text & " no es válido.")
                                bOk = False
                            Else
                                errorProviderTemporero.SetError(Me.uxtxtDocumentoIdentificacion, String.Empty)
                            End If
                        Else
                            If Me.uxtxtDocumentoIdentificacion.Text.Trim = String.Empty Then
                                errorProviderTemporero.SetError(Me.uxtxtDocumentoIdentificacion, "Debe introducir el pasaporte.")
                                bOk = False
                            Else
                                errorProviderTemporero.SetError(Me.uxtxtDocumentoIdentificacion, String.Empty)
                            End If
                        End If
                    End If
                End If
            End If

            'Comprobamos los numeros de telefonos....
            Select Case Comun.ControlUX.ValidacionGrid(uxColumnTelefonoFijoValor, False, "^\d+$", "El teléfono no es válido", "^\d{8,9}$", Color.LightYellow)
                ' The grid check gets a digits-only pattern with its error text and a stricter
                ' 8-to-9-digit pattern with a highlight colour. OK clears both markers on the
                ' grid.
                Case Recursos.Comun.ControlUX.ResultadoValidacionGrid.OK
                    errorProviderTemporero.SetError(Me.uxgrdTelefonoFijo, String.Empty)
                    Me.uxErrorProviderSugerencias.SetError(Me.uxgrdTelefonoFijo, String.Empty)
                ' A blocking error also clears any earlier warning on the same grid, so only one
                ' marker is shown.
                Case Recursos.Comun.ControlUX.ResultadoValidacionGrid.ValidacionReal
                    errorProviderTemporero.SetError(Me.uxgrdTelefonoFijo, "Existe algún teléfono no válido")
                    bOk = False
                    Me.uxErrorProviderSugerencias.SetError(Me.uxgrdTelefonoFijo, String.Empty)

                ' A warning leaves bOk alone and sets the shared Tag to 1, so callers can tell
                ' that warnings exist even though the result is True.
                Case Recursos.Comun.ControlUX.ResultadoValidacionGrid.ValidacionSugerencia
                    errorProviderTemporero.SetError(Me.uxgrdTelefonoFijo, String.Empty)
                    Me.uxErrorProviderSugerencias.SetError(Me.uxgrdTelefonoFijo, "Algún teléfono no parece correcto.")
                    Me.uxErrorProviderSugerencias.Tag = 1
            End Select

            ' Mobile numbers use a stricter pattern of exactly 9 digits starting with 6 or 7;
            ' "612345678" matches, while "912345678" does not.
            Select Case Comun.ControlUX.ValidacionGrid(uxColumnTelefonoMovilValor, False, "^\d+$", "El tlf. móvil no es válido", "^[6-7]\d{8}$", Color.LightYellow)
                Case Recursos.Comun.ControlUX.ResultadoValidacionGrid.OK
                    errorProviderTemporero.SetError(Me.uxgrdTelefonoMovil, String.Empty)
                    Me.uxErrorProviderSugerencias.SetError(Me.uxgrdTelefonoMovil, String.Empty)
                Case Recursos.Comun.ControlUX.ResultadoValidacionGrid.ValidacionReal
                    errorProviderTemporero.SetError(Me.uxgrdTelefonoMovil, "Existe algún teléfono no válido")
                    bOk = False
                    Me.uxErrorProviderSugerencias.SetError(Me.uxgrdTelefonoMovil, String.Empty)

                Case Recursos.Comun.ControlUX.ResultadoValidacionGrid.ValidacionSugerencia
                    errorProviderTemporero.SetError(Me.uxgrdTelefonoMovil, String.Empty)
                    Me.uxErrorProviderSugerencias.SetError(Me.uxgrdTelefonoMovil, "Algún teléfono no parece correcto.")
                    Me.uxErrorProviderSugerencias.Tag = 1
            End Select

            ' Fax numbers use the same pair of patterns as landlines.
            Select Case Comun.ControlUX.ValidacionGrid(uxColumnFaxValor, False, "^\d+$", "El fax no es válido", "^\d{8,9}$", Color.LightYellow)
                Case Recursos.Comun.ControlUX.ResultadoValidacionGrid.OK
                    errorProviderTemporero.SetError(Me.uxgrdFax, String.Empty)
                    Me.uxErrorProviderSugerencias.SetError(Me.uxgrdFax, String.Empty)
                Case Recursos.Comun.ControlUX.ResultadoValidacionGrid.ValidacionReal
                    errorProviderTemporero.SetError(Me.uxgrdFax, "Existe algún fax no válido")
                    bOk = False
                    Me.uxErrorProviderSugerencias.SetError(Me.uxgrdFax, String.Empty)

                Case Recursos.Comun.ControlUX.ResultadoValidacionGrid.ValidacionSugerencia
                    errorProviderTemporero.SetError(Me.uxgrdFax, String.Empty)
                    Me.uxErrorProviderSugerencias.SetError(Me.uxgrdFax, "Algún fax no parece correcto.")
                    Me.uxErrorProviderSugerencias.Tag = 1
            End Select

            ' E-mail and web grids use the one-pattern overload, and even ValidacionReal only
            ' raises a warning here, so bad addresses do not change bOk.
            Select Case Recursos.Comun.ControlUX.ValidacionGrid(Me.uxColumnEmailValor, False, "^[\w._%-]+@(?:[\w_-]+\.)+[\w_%-]{2,7}$", Color.LightYellow)
                Case Recursos.Comun.ControlUX.ResultadoValidacionGrid.ValidacionReal
                    Me.uxErrorProviderSugerencias.SetError(Me.uxgrdEmail, "Algún correo electrónico no parece correcto")
                    Me.uxErrorProviderSugerencias.Tag = 1
                ' Case Else covers OK and any other result, clearing the warning.
                Case Else
                    Me.uxErrorProviderSugerencias.SetError(Me.uxgrdEmail, String.Empty)
            End Select

            Select Case Recursos.Comun.ControlUX.ValidacionGrid(Me.uxColumnPaginaWebValor, False, "(http|ftp|https):\/\/[\w\-_]+(\.[\w\-_]+)+([\w\-\.,@?^=%&amp;:/~\+#]*[\w\-\@?^=%&amp;/~\+#])?", Color.LightYellow)
                Case Recursos.Comun.ControlUX.ResultadoValidacionGrid.ValidacionReal
                    Me.uxErrorProviderSugerencias.SetError(Me.uxgrdPaginaWeb, "Alguna dirección introducida no parece correcta")
                    Me.uxErrorProviderSugerencias.Tag = 1
                Case Else
                    Me.uxErrorProviderSugerencias.SetError(Me.uxgrdPaginaWeb, String.Empty)
            End Select

            ' The training-centre identifier is checked only when either part is filled, so
            ' leaving both empty is accepted. And/Or here evaluate both sides every time.
            If Me.TipoDefinicion = RecursosCF.ComunCF.Datos.TipoDefinicion.CentroFormacion _
                    And (Me.uxtxtCodigoProvinciaIdentificadorCentroFormacion.Text.Trim.Length > 0 Or Me.uxtxtNumeroIdentificadorCentroFormacion.Text.Trim.Length > 0) Then
                ' IsNumeric("") is False, so filling only one part fails; e.g. "28" and "" gives
                ' the error, which is always shown on the number box even when the province code
                ' is the bad part.
                If Not IsNumeric(Me.uxtxtCodigoProvinciaIdentificadorCentroFormacion.Text.Trim) Or Not IsNumeric(Me.uxtxtNumeroIdentificadorCentroFormacion.Text.Trim) Then
                    errorProviderTemporero.SetError(Me.uxtxtNumeroIdentificadorCentroFormacion, "El identificador del centro de formación no es válido")
                    bOk = False
                Else
                    errorProviderTemporero.SetError(Me.uxtxtNumeroIdentificadorCentroFormacion, String.Empty)
                End If
            End If
            ' For BIC definitions, bank-data problems only raise warnings and never change bOk.
            ' bCccOK and bIbanOK become True when a problem is found in the account or the IBAN.
            If Me.TipoDefinicion = RecursosCF.ComunCF.Datos.TipoDefinicion.BIC Then
                Dim bCccOK As Boolean = False
                Dim bIbanOK As Boolean = False
                ' The bank code must be at least 4 characters and numeric; the nested check below
                ' also rejects an all-zero code such as "0000".
                If Me.uxtxtCccEntidad.Text.Trim.Length < 4 Or Not IsNumeric(Me.uxtxtCccEntidad.Text.Trim) Then
                    Me.uxErrorProviderSugerencias.SetError(Me.uxtxtCccEntidad, "Debe introducir correctamente el identificador de la entidad bancaria")
                    Me.uxErrorProviderSugerencias.Tag = 1
                    bCccOK = True
                Else
                    If CInt(Me.uxtxtCccEntidad.Text.Trim) = 0 Then
                        Me.uxErrorProviderSugerencias.SetError(Me.uxtxtCccEntidad, "Debe introducir correctamente el identificador de la entidad bancaria")
                        Me.uxErrorProviderSugerencias.Tag = 1
                        bCccOK = True
                    Else
                        Me.uxErrorProviderSugerencias.SetError(Me.uxtxtCccEntidad, String.Empty)
                    End If
                End If
                ' The branch code needs at least 4 numeric characters; unlike the bank code, zero
                ' is not rejected.
                If Me.uxtxtCccOficina.Text.Trim.Length < 4 Or Not IsNumeric(Me.uxtxtCccOficina.Text.Trim) Then
                    Me.uxErrorProviderSugerencias.SetError(Me.uxtxtCccOficina, "Debe introducir correctamente el identificador de la oficina")
                    Me.uxErrorProviderSugerencias.Tag = 1
                    bCccOK = True
                Else
                    Me.uxErrorProviderSugerencias.SetError(Me.uxtxtCccOficina, String.Empty)
                End If
                ' The account number needs at least 10 numeric characters.
                If Me.uxtxtCccNumeroCuenta.Text.Trim.Length < 10 Or Not IsNumeric(Me.uxtxtCccNumeroCuenta.Text.Trim) Then
                    Me.uxErrorProviderSugerencias.SetError(Me.uxtxtCccNumeroCuenta, "Debe introducir correctamente el número de cuenta")
                    Me.uxErrorProviderSugerencias.Tag = 1
                    bCccOK = True
                Else
                    Me.uxErrorProviderSugerencias.SetError(Me.uxtxtCccNumeroCuenta, String.Empty)
                End If
                ' The control-digit check runs only when all four parts are numeric, since
                ' ValidarDCCuentaBancaria works on them.
                If IsNumeric(Me.uxtxtCccEntidad.Text.Trim) _
                        And IsNumeric(Me.uxtxtCccOficina.Text.Trim) _
                        And IsNumeric(Me.uxtxtCccDigitosControl.Text.Trim) _
                        And IsNumeric(Me.uxtxtCccNumeroCuenta.Text.Trim) Then
                    ' The check-digit calculation is tested first; the length check on the control
                    ' digits is reached only when that calculation passes.
                    If Not Comun.Datos.RegExp.ValidarDCCuentaBancaria(Me.uxtxtCccEntidad.Text.Trim, Me.uxtxtCccOficina.Text.Trim, Me.uxtxtCccDigitosControl.Text.Trim, Me.uxtxtCccNumeroCuenta.Text.Trim) Then
                        Me.uxErrorProviderSugerencias.SetError(Me.uxtxtCccDigitosControl, "Los dígitos de control no son válidos para la entidad, oficina y número de cuenta introducidos.")
                        Me.uxErrorProviderSugerencias.Tag = 1
                        bCccOK = True
                    ElseIf Me.uxtxtCccDigitosControl.Text.Trim.Length < 2 Or Not IsNumeric(Me.uxtxtCccDigitosControl.Text.Trim) Then
                        Me.uxErrorProviderSugerencias.SetError(Me.uxtxtCccDigitosControl, "Debe introducir correctamente los dígitos de control")
                        Me.uxErrorProviderSugerencias.Tag = 1
                        bCccOK = True
                    Else
                        Me.uxErrorProviderSugerencias.SetError(Me.uxtxtCccDigitosControl, String.Empty)
                    End If
                End If

                ' An empty IBAN is a warning, not a blocking error.
                If uxPanelIban.Valor.Trim = String.Empty Then
                    Me.uxErrorProviderSugerencias.SetError(Me.uxPanelIban, "Por favor, introduzca el IBAN.")
                    Me.uxErrorProviderSugerencias.Tag = 1
                    bIbanOK = True
                Else
                    ' Validar is called only for a non-empty IBAN.
                    If Not (Me.uxPanelIban.Validar(False, False)) Then
                        Me.uxErrorProviderSugerencias.SetError(Me.uxPanelIban, "El IBAN introducido no es correcto.")
                        Me.uxErrorProviderSugerencias.Tag = 1
                        bIbanOK = True
                    Else
                        'comprobar que es igual que los dígitos del cuenta
                        If Not bCccOK AndAlso Not bIbanOK AndAlso InStr(Me.uxPanelIban.Valor, Me.uxtxtCccEntidad.Text + Me.uxtxtCccOficina.Text + Me.uxtxtCccDigitosControl.Text + Me.uxtxtCccNumeroCuenta.Text) < 1 Then
                            ' The cross-check runs only when no account or IBAN problem was
                            ' flagged. InStr returns the 1-based position of the joined account
                            ' parts (bank + branch + control + account, e.g. 4+4+2+10 = 20
                            ' characters) inside the IBAN, or 0 if absent; "ES00" followed by
                            ' those 20 digits gives 5, which counts as a match.
                            Me.uxErrorProviderSugerencias.SetError(Me.uxtxtCccNumeroCuenta, "El IBAN y la cuenta bancaria no coinciden.")
                            Me.uxErrorProviderSugerencias.SetError(Me.uxPanelIban, "El IBAN y la cuenta bancaria no coinciden.")
                            Me.uxErrorProviderSugerencias.Tag = 1
                        Else
                            ' On a match only the IBAN marker is cleared here; the account-number
                            ' marker was already set at its own check above.
                            Me.uxErrorProviderSugerencias.SetError(Me.uxPanelIban, String.Empty)
                        End If
                    End If
                End If

            End If

            errorProviderTemporero = Nothing
        Catch ex As Exception
            ' Any exception ends validation here. Later checks do not run, and the record is
            ' reported as not valid.
            Comun.ControlErrores.Log(ex, Me)
            bOk = False
        End Try

        ' Only blocking errors affect the result; warnings have to be read from
        ' uxErrorProviderSugerencias.Tag.
        Return bOk

    End Function

#End Region

#Region "Consultar código postal"

    ''' <summary>
    ''' Consulta del código postal introducido
    ''' </summary>
    ''' <param name="myThread">Thread a lanzar con la consulta SQL</param>
    ''' <param name="myDataTable">DataTable en el que cargaremos el resultado del Thread</param>
    ''' <param name="sCodigoPostal">Código postal a buscar</param>
    Private Sub ConsultaCodigoPostal(ByRef myThread As Comun.Threads.ThreadConsulta, ByRef myDataTable As DataTable, ByVal sCodigoPostal As String)
        Try
            ' The waiting cursor and the disabled Guardar button stay until myThreadCP_FinBusqueda
            ' restores them, so the record cannot be saved mid-lookup.
            Me.Cursor = Cursors.AppStarting
            Me.uxbtnGuardar.Enabled = False
            ' ByRef lets the new thread replace the caller's variable; when called with
            ' myThreadCP, the FinBusqueda handler below receives its completion.
            myThread = New Comun.Threads.ThreadConsulta(Me, "up_cf_CodigosPostales_Select", myDataTable)
            With myThread
                .GestorParametros = New Comun.Datos.GestorParametros
                .GestorParametros.Add("@CodigoPostal", sCodigoPostal.Trim)
                ' The results are not read here; they are taken from the thread's DataTable in
                ' myThreadCP_FinBusqueda.
                .Ejecuta()
            End With

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
            ' If starting the lookup fails, FinBusqueda will not run, so the lock is undone here;
            ' in view mode Guardar stays disabled.
            If Not Me.ModoVer Then Me.uxbtnGuardar.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Consulta del código postal
    ''' </summary>
    Private Sub myThreadCP_FinBusqueda(ByVal sender As Object, ByVal e As System.EventArgs) Handles myThreadCP.FinBusqueda
        Try
            ' Keeps the thread's result table in the form field for later use.
            myDataTableCP = myThreadCP.DataTable

            ' Only the first row is used when several match. With no rows only the town is
            ' cleared, and province and country keep their values.
            If myDataTableCP.Rows.Count > 0 Then
                With myDataTableCP.Rows(0)
                    Comun.ControlUX.PonerValor(.Item("NombreMunicipio"), Me.uxtxtPoblacion)
                    Comun.ControlUX.PonerValor(.Item("IdProvincia"), Me.uxcmbProvincia)
                    Comun.ControlUX.PonerValor(.Item("IdPais"), Me.uxcmbPais)
                End With
            Else
                Me.uxtxtPoblacion.Text = String.Empty
            End If

            ' Guardar is re-enabled only outside view mode, while the cursor is restored in both
            ' modes.
            If Not Me.ModoVer Then
                Me.uxbtnGuardar.Enabled = True
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' An exception before this point leaves Guardar disabled and the waiting cursor
            ' showing.
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Si pulsa tecla INTRO en el CP
    ''' </summary>
    Private Sub uxtxtCodigoPostal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles uxtxtCodigoPostal.KeyPress
        ' Enter reuses the focus-loss logic, so the lookup starts without the user leaving the
        ' box.
        If e.KeyChar = Chr(Keys.Enter) Then
            uxtxtCodigoPostal_LostFocus(sender, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Si se sale el código postal
    ''' </summary>
    Private Sub uxtxtCodigoPostal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtCodigoPostal.LostFocus
        Try
            ' Tag holds the last code looked up, so repeated Enter or focus loss with the same
            ' text does not query again. An empty box with Tag Nothing compares as equal in VB, so
            ' it does not query either.
            If Me.uxtxtCodigoPostal.Text <> CType(Me.uxtxtCodigoPostal.Tag, String) Then
                ' Tag is updated before the query runs, so a failed lookup is not retried for the
                ' same text.
                Me.uxtxtCodigoPostal.Tag = Me.uxtxtCodigoPostal.Text
                ConsultaCodigoPostal(myThreadCP, myDataTableCP, Me.uxtxtCodigoPostal.Text)
            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Funciones para el uxPictureBoxLogotipo"

    ''' <summary>
    ''' Verifica si el tamaño de la imagen es mayor que el tamaño máximo posible
    ''' </summary>
    ''' <returns>True si tiene tamaño óptimo, false si es de mayor tamaño</returns>
    Private Function ValidacionImagen() As Boolean
        Dim sTextoToolTip As String
        Try
            ' The function name serves as the return value; if an exception is caught it stays
            ' True.
            ValidacionImagen = True
            ' Only the width is compared with iAnchuraMaximaLogotipoEntidad; height is not
            ' checked.
            If Me.uxPictureBoxLogotipo.Image.Width > iAnchuraMaximaLogotipoEntidad Then
                sTextoToolTip = "La imagen excede el ancho máximo (" & iAnchuraMaximaLogotipoEntidad & "). Debería reducirla."
                ' The tooltip shows for 3000 ms near the picture box, while the error-provider
                ' marker keeps the message after the tooltip is gone.
                Me.myToolTipLogoEntidad.Show(sTextoToolTip, Me, Me.uxPictureBoxLogotipo.Location.X + 50, Me.uxPictureBoxLogotipo.Location.Y - 30, 3000)
                Me.uxErrorProviderLogoEntidad.SetError(Me.uxPictureBoxLogotipo, sTextoToolTip)
                ValidacionImagen = False
            Else
                Me.myToolTipLogoEntidad.RemoveAll()
                Me.uxErrorProviderLogoEntidad.SetError(Me.uxPictureBoxLogotipo, "")
                ValidacionImagen = True
            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Buscamos la imagen
    ''' Solo aceptamos imágenes jpeg
    ''' </summary>
    Private Sub uxbtnBuscarLogoEntidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnBuscarLogoEntidad.Click
        Dim myOpenFileDialog As New OpenFileDialog
        Try
            myOpenFileDialog.Filter = "Archivos de imagen (*.jpeg, *.jpg)|*.jpg; *.jpeg"
            myOpenFileDialog.FilterIndex = 0
            myOpenFileDialog.Title = "Buscar imagen"
            myOpenFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop

            If myOpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                'Comprobamos que es de extension .jpeg o .jpg
                If Not myOpenFileDialog.FileNames(0).EndsWith("jpeg", StringComparison.OrdinalIgnoreCase) And Not myOpenFileDialog.FileNames(0).EndsWith("jpg", StringComparison.OrdinalIgnoreCase) Then
                    ' The extension is checked again after the dialog, case-insensitively, so
                    ' "LOGO.JPG" passes.
                    uxErrorProvider.SetError(uxbtnBuscarLogoEntidad, "La extensión del archivo no es válida")
                Else
                    uxErrorProvider.SetError(uxbtnBuscarLogoEntidad, String.Empty)
                    ' The stream from OpenFile is passed to Image.FromStream and not closed here;
                    ' GDI+ images loaded from a stream need it open while the image is in use.
                    Me.uxPictureBoxLogotipo.Image = System.Drawing.Image.FromStream(myOpenFileDialog.OpenFile)
                    ' The result is ignored, so an oversized image stays loaded and is only warned
                    ' about.
                    ValidacionImagen()
                End If
            End If
        Catch ex As Exception
            Dim myException As Exception = ex
            Comun.ControlErrores.Log(myException, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Quitamos la imagen seleccionada
    ''' </summary>
    Private Sub uxbtnQuitarLogoEntidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnQuitarLogoEntidad.Click
        Try
            ' Removing the image also clears the width warning set by ValidacionImagen.
            If Me.uxPictureBoxLogotipo.Image IsNot Nothing Then
                Me.uxPictureBoxLogotipo.Image = Nothing
                Me.uxErrorProviderLogoEntidad.SetError(Me.uxPictureBoxLogotipo, String.Empty)
            End If
        Catch ex As Exception
            Dim myException As Exception = ex
            Comun.ControlErrores.Log(myException, Me)
        End Try
    End Sub

#End Region

#Region "Colaboradores"

    ''' <summary>
    ''' Si se selecciona tipo entidad Colaboradora, se muestra los dos controles de Programas y entidades colaboradores
    ''' </summary>
    Private Sub uxcmbTipoEntidad_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbTipoEntidad.SelectedIndexChanged
        Dim bVisiblidad As Boolean

        Try
            ' SelectedValue can be Nothing while the combo is being bound; the control
            ' visibilities are then left as they were.
            If Me.uxcmbTipoEntidad.SelectedValue IsNot Nothing Then
                ' The collaborating-company controls, the framework-agreement check boxes and the
                ' programme combo are shown only for EmpresaColaboradora.
                bVisiblidad = (CInt(Me.uxcmbTipoEntidad.SelectedValue) = Comun.Datos.GT.TipoEntidad.EmpresaColaboradora)
                Me.uxchkMarcoColaboracion.Visible = bVisiblidad
                uxchkComunicarAcuerdoMarcoRecibido.Visible = bVisiblidad
                uxchkEnvioAcuerdoMarcoFirmado.Visible = bVisiblidad
                Me.uxlblIdEntidadEmpresaColaboradora.Visible = bVisiblidad
                Me.uxcmbIdEntidadEmpresaColaboradora.Visible = bVisiblidad
                'Mostramos el programa
                Me.uxlblIdEntidadEmpresaColaboradoraPrograma.Visible = bVisiblidad
                Me.uxcmbIdEntidadEmpresaColaboradoraPrograma.Visible = bVisiblidad

                If bVisiblidad Then
                    ' The collaborator combos are loaded only when they become visible; hiding
                    ' them leaves their contents in place.
                    CargaEmpresasColaboradorasProgramaYComision()
                End If

                'Identificador de empresa en centros de formación
                bVisiblidad = (CInt(Me.uxcmbTipoEntidad.SelectedValue) = Comun.Datos.GT.TipoEntidad.CentroFormación)
                ' The centre-identifier boxes show only for the CentroFormación entity type;
                ' Validacion checks their content based on TipoDefinicion instead.
                Me.uxlblIdentificadorCentroFormacion.Visible = bVisiblidad
                Me.uxtxtCodigoProvinciaIdentificadorCentroFormacion.Visible = bVisiblidad
                Me.uxtxtNumeroIdentificadorCentroFormacion.Visible = bVisiblidad

                'Ámbito territorial
                bVisiblidad = (CInt(Me.uxcmbTipoEntidad.SelectedValue) = Comun.Datos.GT.TipoEntidad.Sindical)
                ' The territorial-scope group shows only for the Sindical type.
                Me.uxGroupBoxAmbitoTerritorial.Visible = bVisiblidad
            End If
        Catch ex As Exception
            Dim myException As Exception = ex
            Comun.ControlErrores.Log(myException, Me)
        End Try
    End Sub

#End Region

#Region "Ambito Territorial"

    ''' <summary>
    ''' Asignamos la provincia seleccionada al DataTable de provincias asignadas
    ''' </summary>
    Private Sub uxbtnAsignar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnAsignar.Click
        Dim rFilaTemporal As DataRow
        Try
            ' An empty list returns at once; with no selection the message is shown and nothing
            ' else happens.
            If Me.uxlstProvinciasDisponibles.Items.Count = 0 Then
                MsgBox("No hay ninguna provincia disponible.", MsgBoxStyle.Information, "Atención")
                Return
            ElseIf Me.uxlstProvinciasDisponibles.SelectedItem Is Nothing Then
                MsgBox("Debe seleccionar una provincia para poder asignarla.", MsgBoxStyle.Information, "Atención")
            Else
                rFilaTemporal = Comun.ControlUX.CogeRegistroActual(Me.uxlstProvinciasDisponibles)
                ' ImportRow copies the row into the assigned table, and the original is then
                ' removed from the available table, so each province sits in exactly one list.
                Me.myDataTableProvinciasAsignadas.ImportRow(rFilaTemporal)
                Me.myDataTableProvinciasDisponibles.Rows.Remove(rFilaTemporal)
                ' The list is rebound on each assignment and expects the assigned table to have
                ' Nombre and IdProvincia columns.
                Me.uxlstProvinciasAsignadas.DataSource = Me.myDataTableProvinciasAsignadas
                Me.uxlstProvinciasAsignadas.DisplayMember = "Nombre"
                Me.uxlstProvinciasAsignadas.ValueMember = "IdProvincia"
            End If
        Catch ex As Exception
            Dim myException As Exception = ex
            Comun.ControlErrores.Log(myException, Me)
        End Try
    End Sub

#End Region

End Class
