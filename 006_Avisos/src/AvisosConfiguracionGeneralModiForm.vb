' This form edits the single general configuration record for notices, using the lifecycle
' overrides of GalvaraFormModi20. PreInicializacion finds the one stored record and moves the form
' onto its Id before the base initialization runs. CargarControles then sets defaults for a new
' record, and PostInicializacion shows technical fields. ValidarDatos splits blocking errors from
' non-blocking suggestions and picks the save confirmation text, and GuardarDatos adds the
' identity parameter. The finder button handlers attach a configured lookup form to each finder.
' The bDesdeCodigo flag is set in PreInicializacion and read by PostInicializacion and
' ValidarDatos.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX

Public Class AvisosConfiguracionGeneralModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' True only when a debugger is attached at PreInicializacion; otherwise it stays False. The
    ''' technical fields are made visible and checked only when it is True.
    ''' </summary>
    Private bDesdeCodigo As Boolean

    ''' <summary>
    ''' The flag and the Id must both be set before MyBase.PreInicializacion runs, so the base
    ''' initialization and the later overrides see them.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        Try
            If Debugger.IsAttached Then
                bDesdeCodigo = True
            End If

            'forzar la obtención del único registro, ignorando el Id que tiene el formulario (a pelo)
            'esto es así porque esta configuración se realiza sobre una funcionalidad general (registro) que obliga
            'a informar parámetros para el foco, el máximo, etc, y entonces se puede hacer la consulta deseada
            'poniendo por ejemplo que el id debe coincidir con el parámetro indicado, y el parámetro no existe,
            'y se obtienen todos los registros para en la inicialización salir
            Dim drAux As DataRow = SelectRegistro(ProcSelect)
            ' When SelectRegistro returns no row, the Id the form already had is kept; an Id of 0
            ' then makes CargarControles treat the record as new.
            If drAux IsNot Nothing Then
                Me.Id = CInt(drAux.Item(NombreIdRegistro))
            End If

            ' This call comes after the Id change, so the base initialization works with the
            ' stored record instead of the Id the form was opened with.
            MyBase.PreInicializacion()
        Catch ex As Exception
            ' Errors are logged and not rethrown. If the failure happens before the base call, the
            ' base PreInicializacion is skipped.
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Returns an empty table with no columns; the record to edit is found in PreInicializacion
    ''' through SelectRegistro instead.
    ''' </summary>
    Public Overrides Function CargarDatos() As DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()
        Try
            ' The bulb icon from the resources sets suggestion markers apart from the error
            ' markers of uxErrorProvider.
            uxErrorProviderSugerencias.Icon = ControlUX.ConvierteBitmapAIcono(GLOBAL_ResourceManager.GetObject("Bombilla16"))
            ' An Id of 0 means no configuration record exists yet, so the send method defaults to
            ' SQL Server.
            If Me.Id = 0 Then
                ControlUX.PonerValor(Avisos.ComunAvisos.DatosAvisos.MetodosEnvio.SQLServer, uxcmbIdTipoMetodoEnvio)
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub PostInicializacion()
        Try
            ' These fields and the group box are made visible only in a debugging session, and
            ' ValidarDatos checks them under the same condition.
            If bDesdeCodigo Then
                uxtxtNombreServidorBaseDatos.Visible = True
                uxtxtNombreJobEnvioRegistroAvisos.Visible = True
                uxgbxDatabaseMail.Visible = True
                uxlblNota.Visible = True
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False only when the forbidden-extensions format is wrong or an exception occurs.
    ''' Missing values only add suggestions and still allow saving.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            ValidarDatos = True
            '
            uxErrorProvider.Clear()
            uxErrorProviderSugerencias.Clear()
            ' Tag acts as a flag: any suggestion sets it to 1, and the check before the
            ' confirmation reads it.
            uxErrorProviderSugerencias.Tag = 0

            'comprobar campos que deben ser informados obligatoriamente y no pueden darse por defecto
            If bDesdeCodigo AndAlso String.IsNullOrEmpty(uxtxtNombreServidorBaseDatos.Valor.Trim) Then
                uxErrorProviderSugerencias.SetError(uxtxtNombreServidorBaseDatos, "No se ha indicado el nombre o distintivo del servidor y base de datos para mostrar en ciertos avisos." & vbNewLine & _
                                "Se utilizará una notación automática, pero podría no ser descriptiva.")
                uxErrorProviderSugerencias.Tag = 1
            End If

            'comprobar campos que deben ser informados obligatoriamente y no pueden darse por defecto
            If bDesdeCodigo AndAlso String.IsNullOrEmpty(uxtxtNombreJobEnvioRegistroAvisos.Valor.Trim) Then
                uxErrorProviderSugerencias.SetError(uxtxtNombreJobEnvioRegistroAvisos, "No se ha indicado el nombre del job que enviará a partir del registro de avisos.")
                uxErrorProviderSugerencias.Tag = 1
            ElseIf bDesdeCodigo AndAlso Not uxtxtNombreJobEnvioRegistroAvisos.Valor.StartsWith("av_EnviarRegistroAvisos") Then
                uxErrorProviderSugerencias.SetError(uxtxtNombreJobEnvioRegistroAvisos, "El nombre indicado no empieza por ""av_EnviarRegistroAvisos"". ¿Es correcto?")
                uxErrorProviderSugerencias.Tag = 1
            End If


            'comprobar sugerencias
            If uxfndIdProveedorServicioEmail.Valor = 0 Then
                uxErrorProviderSugerencias.SetError(uxfndIdProveedorServicioEmail, "No ha indicado el proveedor de servicio de correo electrónico." & vbNewLine & _
                                                                                   "No se podrán enviar los avisos por correo que no tengan asignado específicamente un proveedor.")
                uxErrorProviderSugerencias.Tag = 1
            End If

            If uxfndIdRemitenteEmail.Valor = 0 Then
                uxErrorProviderSugerencias.SetError(uxfndIdRemitenteEmail, "No ha indicado la cuenta de correo remitente." & vbNewLine & _
                                                                           "No se podrán enviar los avisos por correo que no tengan asignado específicamente un remitente.")
                uxErrorProviderSugerencias.Tag = 1
            End If

            If uxfndIdFondoEmail.Valor = 0 Then
                uxErrorProviderSugerencias.SetError(uxfndIdFondoEmail, "No ha indicado la plantilla del correo." & vbNewLine & _
                                                                       "No se podrán enviar los avisos por correo que no tengan asignado específicamente una plantilla.")
                uxErrorProviderSugerencias.Tag = 1
            End If

            If uxfndIdProveedorServicioFax.Valor = 0 Then
                uxErrorProviderSugerencias.SetError(uxfndIdProveedorServicioFax, "No ha indicado el proveedor de servicio de fax." & vbNewLine & _
                                                                            "No se podrán enviar los avisos por fax que no tengan asignado específicamente un proveedor.")
                uxErrorProviderSugerencias.Tag = 1
            End If

            If uxfndIdRemitenteFax.Valor = 0 Then
                uxErrorProviderSugerencias.SetError(uxfndIdRemitenteFax, "No ha indicado el remitente del fax." & vbNewLine & _
                                                                         "No se podrán enviar los avisos por fax que no tengan asignado específicamente un remitente.")
                uxErrorProviderSugerencias.Tag = 1
            End If

            If uxfndIdFondoFax.Valor = 0 Then
                uxErrorProviderSugerencias.SetError(uxfndIdFondoFax, "No ha indicado la plantilla del fax." & vbNewLine & _
                                                                     "No se podrán enviar los avisos por fax que no tengan asignado específicamente una plantilla.")
                uxErrorProviderSugerencias.Tag = 1
            End If

            If uxfndIdProveedorServicioSMS.Valor = 0 Then
                uxErrorProviderSugerencias.SetError(uxfndIdProveedorServicioSMS, "No ha indicado el proveedor de servicio de SMS." & vbNewLine & _
                                                                            "No se podrán enviar los avisos por SMS que no tengan asignado específicamente un proveedor.")
                uxErrorProviderSugerencias.Tag = 1
            End If

            If uxfndIdRemitenteSMS.Valor = 0 Then
                uxErrorProviderSugerencias.SetError(uxfndIdRemitenteSMS, "No ha indicado el remitente del SMS." & vbNewLine & _
                                                                         "No se podrán enviar los avisos por SMS que no tengan asignado específicamente un remitente.")
                uxErrorProviderSugerencias.Tag = 1
            End If

            'comprobar formatos
            'uxtxtExtensionesProhibidasEmail
            If bDesdeCodigo AndAlso Not String.IsNullOrEmpty(uxtxtExtensionesProhibidasEmail.Valor) AndAlso Not RegExp.ValidarExpresion(uxtxtExtensionesProhibidasEmail.Valor, "^(?<Elemento>\w+)(,(?<Elemento>\w+))*$") Then
                uxErrorProvider.SetError(uxtxtExtensionesProhibidasEmail, "Las extensiones deben introducirse separadas por comas y sin espacios, por ejemplo: ""exe,dll,vbs,js"".")
                ValidarDatos = False
            End If


            'alerta del guardar, informando si hay sugerencias
            If ValidarDatos AndAlso CInt(IsNothing(uxErrorProviderSugerencias.Tag, 0)) = 1 Then
                PreguntaGuardar = "Hay datos que podrían ser incorrectos. ¿Desea guardar de todas formas?"
            Else
                PreguntaGuardar = "¿Confirma que desea guardar los datos?"
            End If
        Catch ex As Exception
            ' Any exception during validation blocks the save, after being logged.
            ValidarDatos = False
            ControlErrores.Log(ex, Me)
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        ' The extra @IdIdentidad parameter carries GLOBAL_IdIdentidad into the save alongside the
        ' bound fields.
        enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
    End Sub

    ''' <summary>
    ''' Left empty: nothing is saved beyond what GuardarDatos passes through the links.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
    End Sub

    ''' <summary>
    ''' Each finder handler creates a new lookup form on every click and assigns it as the finder's
    ''' ControlEnlazado. The form is created outside the Try, so a constructor failure is not logged
    ''' here.
    ''' </summary>
    Private Sub uxfndIdCuentaFTP_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndIdCuentaFTP.ClickBoton
        Dim frm As New AvisosCuentasFTPForm
        Try
            uxfndIdCuentaFTP.ControlEnlazado = frm
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The senders form is limited by IdTipoEnvio, so the email finder offers email senders; the
    ''' fax and SMS handlers differ only in the type.
    ''' </summary>
    Private Sub uxfndIdRemitenteEmail_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndIdRemitenteEmail.ClickBoton
        Dim frm As New AvisosRemitentesForm
        Try
            frm.IdTipoEnvio = Avisos.ComunAvisos.DatosAvisos.TiposEnvio.Email
            uxfndIdRemitenteEmail.ControlEnlazado = frm
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfndIdRemitenteFax_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndIdRemitenteFax.ClickBoton
        Dim frm As New AvisosRemitentesForm
        Try
            frm.IdTipoEnvio = Avisos.ComunAvisos.DatosAvisos.TiposEnvio.Fax
            uxfndIdRemitenteFax.ControlEnlazado = frm
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfndIdRemitenteSMS_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndIdRemitenteSMS.ClickBoton
        Dim frm As New AvisosRemitentesForm
        Try
            frm.IdTipoEnvio = Avisos.ComunAvisos.DatosAvisos.TiposEnvio.SMS
            uxfndIdRemitenteSMS.ControlEnlazado = frm
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub


    ''' <summary>
    ''' The templates form gets no send type, so the email and fax template finders open the same
    ''' unfiltered lookup.
    ''' </summary>
    Private Sub uxfndIdFondoEmail_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndIdFondoEmail.ClickBoton
        Dim frm As New AvisosFondosForm
        Try
            uxfndIdFondoEmail.ControlEnlazado = frm
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfndIdFondoFax_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndIdFondoFax.ClickBoton
        Dim frm As New AvisosFondosForm
        Try
            uxfndIdFondoFax.ControlEnlazado = frm
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub


    ''' <summary>
    ''' As with the senders, the providers form is limited by IdTipoEnvio, here email; the fax and
    ''' SMS handlers below pass their own type.
    ''' </summary>
    Private Sub uxfndIdProveedorServicioEmail_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndIdProveedorServicioEmail.ClickBoton
        Dim frm As New AvisosProveedoresServiciosForm
        Try
            frm.IdTipoEnvio = Avisos.ComunAvisos.DatosAvisos.TiposEnvio.Email
            uxfndIdProveedorServicioEmail.ControlEnlazado = frm
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfndIdProveedorServicioFax_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndIdProveedorServicioFax.ClickBoton
        Dim frm As New AvisosProveedoresServiciosForm
        Try
            frm.IdTipoEnvio = Avisos.ComunAvisos.DatosAvisos.TiposEnvio.Fax
            uxfndIdProveedorServicioFax.ControlEnlazado = frm
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfndIdProveedorServicioSMS_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndIdProveedorServicioSMS.ClickBoton
        Dim frm As New AvisosProveedoresServiciosForm
        Try
            frm.IdTipoEnvio = Avisos.ComunAvisos.DatosAvisos.TiposEnvio.SMS
            uxfndIdProveedorServicioSMS.ControlEnlazado = frm
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

End Class
