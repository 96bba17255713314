' Edits a treasury account record by overriding a base form's lifecycle hooks. CargarControles
' copies the optional address and bank sections from the first row of myDataTable into the
' controls. PostInicializacion wires the bank-code boxes to EscribirIban and locks the company
' combo. ValidarDatos checks the name and the account check digits. GuardarDatos adds
' field/parameter pairs to a GestorEnlaces. The two check boxes uxchkDireccion and
' uxchkDatosBancarios decide both which group boxes are visible and which columns are loaded and
' saved.
Imports System.Data.SqlClient
Imports Recursos.Comun.Datos
Imports Recursos
Imports Recursos.Declaraciones
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun

Public Class CuentasTesoreriaModiForm

#Region " PROPIEDADES "

    ''' <summary>
    ''' Read only in PostInicializacion, and only when Id is 0. A positive value preselects that
    ''' company and locks the combo, so it has to be set before PostInicializacion runs.
    ''' </summary>
    Public Property IdSociedad() As Integer

#End Region

#Region " METODOS "

    ''' <summary>
    ''' Returns a new, empty table without running any query.
    ''' </summary>
    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New System.Data.DataTable()
    End Function

    Public Overrides Sub CargarControles()
        Try
            ' An empty table is handled as a new record: only the default combo is set to 0, and
            ' both check boxes keep their designer state.
            If myDataTable.Rows.Count > 0 Then
                Dim dr As DataRow = myDataTable.Rows(0)

                ' CInt on a DBNull flag throws; the catch logs it and the rest of the load is
                ' skipped.
                If CInt(dr("HabilitarDireccion")) = 1 Then
                    ' Setting Checked raises uxchkDireccion_CheckedChanged, which shows the
                    ' address group box when the value actually changes.
                    uxchkDireccion.Checked = True
                    PonerValor(dr("Direccion"), uxPanelDireccion.TextBoxDireccion)
                    PonerValor(dr("IdPais"), uxPanelDireccion.ComboBoxPais)
                    PonerValor(dr("CP"), uxPanelDireccion.TextBoxCodigoPostal)
                    PonerValor(dr("IdProvincia"), uxPanelDireccion.ComboBoxProvincia)
                    PonerValor(dr("Poblacion"), uxPanelDireccion.TextBoxPoblacion)

                    PonerValor(dr(uxtxtSufijoOrdenante.NombreCampo), uxtxtSufijoOrdenante)
                End If

                If CInt(dr("HabilitarDatosBancarios")) = 1 Then
                    uxchkDatosBancarios.Checked = True

                    ' If PostInicializacion has already attached EscribirIban, writing DC, Cuenta,
                    ' Entidad or Oficina recomputes Iban2–Iban6 and may overwrite the Iban values
                    ' loaded here.
                    PonerValor(dr("DC"), uxtxtDC)
                    PonerValor(dr("Iban1"), uxtxtIban1)
                    PonerValor(dr("Iban2"), uxtxtIban2)
                    PonerValor(dr("Iban3"), uxtxtIban3)
                    PonerValor(dr("Iban4"), uxtxtIban4)
                    PonerValor(dr("Iban5"), uxtxtIban5)
                    PonerValor(dr("Iban6"), uxtxtIban6)
                    PonerValor(dr("Cuenta"), uxtxtCuenta)
                    PonerValor(dr("Entidad"), uxtxtEntidad)
                    PonerValor(dr("Oficina"), uxtxtOficina)

                    PonerValor(dr(uxtxtTelefono.NombreCampo), uxtxtTelefono)
                    PonerValor(dr(uxtxtFax.NombreCampo), uxtxtFax)
                    PonerValor(dr(uxtxtEmail.NombreCampo), uxtxtEmail)
                    PonerValor(dr(uxtxtPersonaContacto.NombreCampo), uxtxtPersonaContacto)
                End If

                dr = Nothing
            Else
                PonerValor(0, uxcmbPredeterminado)
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub PostInicializacion()
        Try
            ' All four parts of the domestic account feed one handler, so the IBAN boxes follow
            ' every keystroke in any of them.
            AddHandler uxtxtEntidad.TextChanged, AddressOf EscribirIban
            AddHandler uxtxtOficina.TextChanged, AddressOf EscribirIban
            AddHandler uxtxtDC.TextChanged, AddressOf EscribirIban
            AddHandler uxtxtCuenta.TextChanged, AddressOf EscribirIban

            ' With Id 0 the company stays selectable unless IdSociedad supplies one. For any other
            ' Id the company can never be changed on this form.
            If Me.Id = 0 Then
                If IdSociedad > 0 Then
                    PonerValor(IdSociedad, uxcmbSociedad.ComboBox)
                    uxcmbSociedad.Enabled = False
                End If
            Else
                uxcmbSociedad.Enabled = False
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbPolizaCredito_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles uxcmbPolizaCredito.SelectedValueChanged
        ' The limit field shows only when the selected value is exactly 1. A Nothing SelectedValue
        ' converts to 0 and hides it.
        uxnudLimiteCredito.Visible = CInt(uxcmbPolizaCredito.ComboBox.SelectedValue) = 1
    End Sub

    Private Sub uxchkDatosBancarios_CheckedChanged(sender As Object, e As System.EventArgs) Handles uxchkDatosBancarios.CheckedChanged
        ' Visibility follows the check box, and GuardarDatos uses the same check box to decide
        ' whether the bank fields are saved.
        uxgbxDatosBancarios.Visible = uxchkDatosBancarios.Checked
    End Sub

    Private Sub uxchkDireccion_CheckedChanged(sender As Object, e As System.EventArgs) Handles uxchkDireccion.CheckedChanged
        uxgbxDireccion.Visible = uxchkDireccion.Checked
    End Sub

    Private Sub uxPanelDireccion_LostFocusTextBoxCodigoPostal(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxPanelDireccion.LostFocusTextBoxCodigoPostal
        Try
            ' Only a non-empty postal code is looked up. An unknown code clears just the town and
            ' leaves country and province as they were.
            If Len(uxPanelDireccion.TextBoxCodigoPostal.Text) > 0 Then
                Dim dtlocalidades As DataTable = Recursos.Comun.Datos.Select("up_Localidades_Select", "@CodigoPostal", uxPanelDireccion.TextBoxCodigoPostal.Text)
                If dtlocalidades.Rows.Count > 0 Then
                    PonerValor(dtlocalidades.Rows(0).Item("IdPais"), uxPanelDireccion.ComboBoxPais)
                    PonerValor(dtlocalidades.Rows(0).Item("IdProvincia"), uxPanelDireccion.ComboBoxProvincia)
                    PonerValor(dtlocalidades.Rows(0).Item("Nombre"), uxPanelDireccion.TextBoxPoblacion)
                Else
                    uxPanelDireccion.TextBoxPoblacion.Text = ""
                End If
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

#End Region

#Region " EVENTOS "

    ''' <summary>
    ''' Splits the domestic account into the IBAN groups. Example: Entidad "2100", Oficina "0418",
    ''' DC "45", Cuenta "0200051332" gives Iban2 "2100", Iban3 "0418", Iban4 "45"+"02" = "4502",
    ''' Iban5 "0005" and Iban6 "1332". When Cuenta is too short, Mid returns a shorter or empty
    ''' string.
    ''' </summary>
    Private Sub EscribirIban(ByVal sender As Object, ByVal e As EventArgs)

        Try
            uxtxtIban2.Text = uxtxtEntidad.Text
            uxtxtIban3.Text = uxtxtOficina.Text
            uxtxtIban4.Text = uxtxtDC.Text & Strings.Left(uxtxtCuenta.Text, 2)
            uxtxtIban5.Text = Mid(uxtxtCuenta.Text, 3, 4)
            uxtxtIban6.Text = Mid(uxtxtCuenta.Text, 7, 4)

            ' Lengths are checked on the untrimmed text, while validation trims. While any part is
            ' incomplete, Iban1 and the error icon stay as they were.
            If uxtxtEntidad.Text.Length = 4 AndAlso uxtxtOficina.Text.Length = 4 AndAlso uxtxtDC.Text.Length = 2 AndAlso uxtxtCuenta.Text.Length = 10 Then
                If Recursos.Comun.Datos.RegExp.ValidarDCCuentaBancaria(uxtxtEntidad.Text.Trim, uxtxtOficina.Text.Trim, uxtxtDC.Text.Trim, uxtxtCuenta.Text.Trim) Then
                    uxtxtIban1.Text = Recursos.Comun.Datos.RegExp.GenerarDCIban(uxtxtIban2.Text, uxtxtIban3.Text, uxtxtIban4.Text, uxtxtIban5.Text, uxtxtIban6.Text)
                    uxErrorProvider.SetError(uxtxtCuenta, String.Empty)
                Else
                    ' On an invalid account Iban1 keeps its previous value; only the error is
                    ' shown.
                    uxErrorProvider.SetError(uxtxtCuenta, "La cuenta introducida no es válida.")
                End If
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

#End Region

#Region " IMPLEMENTACIONES "

    Public Overrides Function ValidarDatos() As Boolean
        Try
            ' The result is set through the function name. Each failed check sets False but the
            ' method goes on, so every error icon is refreshed in a single pass.
            ValidarDatos = True

            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If

            ' The account is checked only when the bank section is enabled and all four parts are
            ' non-empty. A partly filled account passes this check.
            If uxchkDatosBancarios.Checked AndAlso uxtxtEntidad.Text <> "" AndAlso uxtxtOficina.Text <> "" AndAlso uxtxtDC.Text <> "" AndAlso uxtxtCuenta.Text <> "" Then
                If Recursos.Comun.Datos.RegExp.ValidarDCCuentaBancaria(uxtxtEntidad.Text.Trim, uxtxtOficina.Text.Trim, uxtxtDC.Text.Trim, uxtxtCuenta.Text.Trim) Then
                    uxErrorProvider.SetError(uxtxtCuenta, String.Empty)
                Else
                    ValidarDatos = False
                    uxErrorProvider.SetError(uxtxtCuenta, "La cuenta introducida no es válida.")
                End If

            End If

        Catch ex As Exception
            ' Any exception counts as a failed validation, so the save is not approved.
            ValidarDatos = False
            Log(ex, Me)
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)
        Try
            ' The identity comes from the global GLOBAL_IdIdentidad, not from the form, and is
            ' sent whatever the check boxes say.
            enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

            If uxchkDireccion.Checked Then
                ' The flag is always written, as 1 or 0. When it is 0, only the flag is added, so
                ' the address columns get no parameters from this form.
                enlaces.Add("HabilitarDireccion", "@HabilitarDireccion").Valor = 1
                enlaces.Add("Direccion", "@Direccion").Valor = uxPanelDireccion.TextBoxDireccion.Text
                enlaces.Add("IdPais", "@IdPais").Valor = uxPanelDireccion.ComboBoxPais.SelectedValue
                enlaces.Add("CP", "@CP").Valor = uxPanelDireccion.TextBoxCodigoPostal.Text
                enlaces.Add("IdProvincia", "@IdProvincia").Valor = uxPanelDireccion.ComboBoxProvincia.SelectedValue
                enlaces.Add("Poblacion", "@Poblacion").Valor = uxPanelDireccion.TextBoxPoblacion.Text

                ' Only the suffix control supplies its own field and parameter names; the address
                ' columns use fixed names.
                enlaces.Add(uxtxtSufijoOrdenante.NombreCampo, uxtxtSufijoOrdenante.NombreParametro).Valor = uxtxtSufijoOrdenante.Valor
            Else
                enlaces.Add("HabilitarDireccion", "@HabilitarDireccion").Valor = 0
            End If

            If uxchkDatosBancarios.Checked Then
                ' Iban1–Iban6 are saved as shown on screen, which includes an Iban1 that may be
                ' stale if the account was never complete.
                enlaces.Add("HabilitarDatosBancarios", "@HabilitarDatosBancarios").Valor = 1
                enlaces.Add("DC", "@DC").Valor = uxtxtDC.Text
                enlaces.Add("Iban1", "@Iban1").Valor = uxtxtIban1.Text
                enlaces.Add("Iban2", "@Iban2").Valor = uxtxtIban2.Text
                enlaces.Add("Iban3", "@Iban3").Valor = uxtxtIban3.Text
                enlaces.Add("Iban4", "@Iban4").Valor = uxtxtIban4.Text
                enlaces.Add("Iban5", "@Iban5").Valor = uxtxtIban5.Text
                enlaces.Add("Iban6", "@Iban6").Valor = uxtxtIban6.Text
                enlaces.Add("Cuenta", "@Cuenta").Valor = uxtxtCuenta.Text
                enlaces.Add("Entidad", "@Entidad").Valor = uxtxtEntidad.Text
                enlaces.Add("Oficina", "@Oficina").Valor = uxtxtOficina.Text

                enlaces.Add(uxtxtTelefono.NombreCampo, uxtxtTelefono.NombreParametro).Valor = uxtxtTelefono.Valor
                enlaces.Add(uxtxtFax.NombreCampo, uxtxtFax.NombreParametro).Valor = uxtxtFax.Valor
                enlaces.Add(uxtxtEmail.NombreCampo, uxtxtEmail.NombreParametro).Valor = uxtxtEmail.Valor
                enlaces.Add(uxtxtPersonaContacto.NombreCampo, uxtxtPersonaContacto.NombreParametro).Valor = uxtxtPersonaContacto.Valor
            Else
                enlaces.Add("HabilitarDatosBancarios", "@HabilitarDatosBancarios").Valor = 0
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Adds no further save step; everything is saved through the bindings added in GuardarDatos.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()

    End Sub

#End Region

End Class
