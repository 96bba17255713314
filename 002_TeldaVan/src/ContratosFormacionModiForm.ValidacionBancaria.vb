' Validates the bank details typed into this form: a four-part account code (entity, office,
' control digits, account number) and an IBAN panel. Each check either sets a message for a
' control on the shared uxErrorProvider and lowers the function's result, or clears that control's
' message. Checks do not stop at the first failure, so every wrong field is marked in one pass.
Imports Recursos.Extensiones

Partial Public Class ContratosFormacionModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

#Region "Validación"
    ''' <summary>
    ''' Returns True only if every part passes. Each rule lowers the result without returning early,
    ''' so later fields are still checked and flagged.
    ''' </summary>
    Private Function ValidarCuentaBancaria() As Boolean
        Try
            ValidarCuentaBancaria = True
            ' Or evaluates both operands. The entity must be at least four characters after
            ' trimming and numeric, so "12" fails on length and "12A4" fails as non-numeric.
            If uxtxtCccEntidadClienteEntidad.Text.Trim().Length < 4 Or _
               Not IsNumeric(uxtxtCccEntidadClienteEntidad.Text.Trim()) Then
                Me.uxErrorProvider.SetError(Me.uxtxtCccEntidadClienteEntidad, "Debe introducir correctamente el identificador de la entidad bancaria")
                ValidarCuentaBancaria = False
            Else
                Me.uxErrorProvider.SetError(Me.uxtxtCccEntidadClienteEntidad, String.Empty)

                ' An all-zero entity such as "0000" passes the length and numeric test but is
                ' rejected here. CInt is reached only after IsNumeric succeeded.
                If CInt(uxtxtCccEntidadClienteEntidad.Text.Trim()) = 0 Then
                    Me.uxErrorProvider.SetError(Me.uxtxtCccEntidadClienteEntidad, "Debe introducir correctamente el identificador de la entidad bancaria")
                    ValidarCuentaBancaria = False
                Else
                    Me.uxErrorProvider.SetError(Me.uxtxtCccEntidadClienteEntidad, String.Empty)
                End If
            End If

            If uxtxtCccEntidadClienteOficina.Text.Trim().Length < 4 Or _
                Not IsNumeric(uxtxtCccEntidadClienteOficina.Text.Trim()) Then
                Me.uxErrorProvider.SetError(Me.uxtxtCccEntidadClienteOficina, "Debe introducir correctamente el identificador de la oficina")
                ValidarCuentaBancaria = False
            Else
                Me.uxErrorProvider.SetError(Me.uxtxtCccEntidadClienteOficina, String.Empty)
            End If

            If uxtxtCccEntidadClienteNumeroCuenta.Text.Trim.Length < 10 Or _
                Not IsNumeric(uxtxtCccEntidadClienteNumeroCuenta.Text.Trim()) Then
                ' The account-number message is attached to the IBAN generation button, not to the
                ' account text box.
                Me.uxErrorProvider.SetError(Me.uxbtnGenerarIban, "Debe introducir correctamente el número de cuenta")
                ValidarCuentaBancaria = False
            Else
                Me.uxErrorProvider.SetError(Me.uxbtnGenerarIban, String.Empty)
            End If

            ' The control digits are only checked when all four parts are numeric. Lengths are not
            ' required at this point, so the digit check can run on short input.
            If IsNumeric(uxtxtCccEntidadClienteEntidad.Text.Trim()) And IsNumeric(uxtxtCccEntidadClienteOficina.Text.Trim()) _
            And IsNumeric(uxtxtCccEntidadClienteDigitosControl.Text.Trim()) And IsNumeric(uxtxtCccEntidadClienteNumeroCuenta.Text.Trim()) Then
                If Not Recursos.Comun.Datos.RegExp.ValidarDCCuentaBancaria(uxtxtCccEntidadClienteEntidad.Text.Trim(), _
                                            uxtxtCccEntidadClienteOficina.Text.Trim(), _
                                            uxtxtCccEntidadClienteDigitosControl.Text.Trim(), _
                                            uxtxtCccEntidadClienteNumeroCuenta.Text.Trim()) Then
                    Me.uxErrorProvider.SetError(Me.uxtxtCccEntidadClienteDigitosControl, "Los dígitos de control no son válidos para la entidad, oficina y número de cuenta introducidos.")
                    ValidarCuentaBancaria = False
                Else

                    Me.uxErrorProvider.SetError(Me.uxtxtCccEntidadClienteDigitosControl, String.Empty)
                    ' The control-digit length check is only reached after ValidarDCCuentaBancaria
                    ' has accepted the digits.
                    If uxtxtCccEntidadClienteDigitosControl.Text.Trim.Length < 2 Or _
                         Not IsNumeric(uxtxtCccEntidadClienteDigitosControl.Text.Trim()) Then
                        Me.uxErrorProvider.SetError(Me.uxtxtCccEntidadClienteDigitosControl, "Debe introducir correctamente los dígitos de control")
                        ValidarCuentaBancaria = False
                    Else
                        Me.uxErrorProvider.SetError(Me.uxtxtCccEntidadClienteDigitosControl, String.Empty)
                    End If

                End If
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
            ' Any exception during the checks is logged and makes the account invalid.
            ValidarCuentaBancaria = False
        End Try

    End Function

    Private Function ValidarIban() As Boolean
        Try
            ' Starts as valid and is lowered only when the IBAN panel rejects its content. The
            ' message goes on the account generation button.
            ValidarIban = True
            If Not uxPanelIbanEntidadCliente.Validar(False, True) Then
                Me.uxErrorProvider.SetError(Me.uxbtnGenerarCuentaBancaria, "El IBAN introducido no es correcto.")
                ValidarIban = False
            Else
                Me.uxErrorProvider.SetError(Me.uxbtnGenerarCuentaBancaria, String.Empty)
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Function

#End Region

End Class
