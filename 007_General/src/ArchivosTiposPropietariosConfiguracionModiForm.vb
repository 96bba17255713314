' Edits the file storage configuration for one owner type, where the storage type chosen in
' uxcmbAlmacenamientoActual (1 to 4) decides which group of fields is shown, validated and saved.
' PostInicializacion fills the fields from the GLOBAL_Archivos defaults: all of them for a new
' record (Id = 0), and when editing only those that do not belong to the record's own storage
' type. The label options appear only when myDataTable carries an ActivarEtiquetas column, and
' that same flag governs loading and saving them. ValidarDatos checks the fields of the chosen
' type, and GuardarDatos normalizes trailing separators and passes the owner type, the storage
' type, that type's fields and the label options to the insert or update procedure.
Imports Recursos
Imports Recursos.Declaraciones

Public Class ArchivosTiposPropietariosConfiguracionModiForm
    Inherits Comun.ControlUX.GalvaraFormModi20

    Private bCambiandoTipoAlmacenaje As Boolean = False
    ''' <summary>
    ''' Backing field for IdTipoPropietario; 0 means no owner type was given, so CargarControles
    ''' leaves the combo free.
    ''' </summary>
    Private iIdTipoPropietario As Integer = 0
    Private bEtiquetas As Boolean = False

    Public Property IdTipoPropietario() As Integer
        Get
            Return iIdTipoPropietario
        End Get
        Set(ByVal Value As Integer)
            iIdTipoPropietario = Value
        End Set
    End Property


    Public Overrides Function CargarDatos() As DataTable
        Return New DataTable
    End Function

    ''' <summary>
    ''' A nonzero IdTipoPropietario preselects that owner type and disables the combo, so the record
    ''' can only be saved for it.
    ''' </summary>
    Public Overrides Sub CargarControles()
        If iIdTipoPropietario <> 0 Then
            uxcmbTipoPropietario.Valor = iIdTipoPropietario
            uxcmbTipoPropietario.Enabled = False
        End If
    End Sub

    Public Overrides Sub PostInicializacion()
        uxtxtContrasenaFtp.TextBox.PasswordChar = "*"
        uxtxtConfirmacionContrasenaFtp.TextBox.PasswordChar = "*"

        ' The label group exists only when the loaded table has this column; bEtiquetas then also
        ' gates the edit-mode load below and the extra parameters in GuardarDatos.
        If myDataTable.Columns.Contains("ActivarEtiquetas") Then
            bEtiquetas = True
        End If
        uxgbxEtiquetas.Visible = bEtiquetas

        If Id = 0 Then 'Alta
            ' Earlier select parameters are cleared before @SinConfiguracion = 1 is added, then
            ' the owner-type list is reloaded with it.
            uxcmbTipoPropietario.ParametrosSelect.Clear()
            uxcmbTipoPropietario.ParametrosSelect.Parametros.Add("@SinConfiguracion", 1)
            uxcmbTipoPropietario.CargaDatos()

            ' A new record takes every value from the global defaults, including the storage type
            ' itself.
            Comun.ControlUX.PonerValor(GLOBAL_ArchivosTipoAlmacenamientoActual, uxcmbAlmacenamientoActual)
            Comun.ControlUX.PonerValor(GLOBAL_ArchivosDireccionDestino, uxtxtRutaDestino)
            Comun.ControlUX.PonerValor(GLOBAL_ArchivosDireccionWeb, uxtxtDireccionWeb)
            Comun.ControlUX.PonerValor(GLOBAL_ArchivosPaginaWebSubir, uxtxtPaginaWebSubir)
            Comun.ControlUX.PonerValor(GLOBAL_ArchivosServidorFtp, uxtxtServidorFtp)
            Comun.ControlUX.PonerValor(GLOBAL_ArchivosUsuarioFtp, uxtxtUsuarioFtp)
            Comun.ControlUX.PonerValor(GLOBAL_ArchivosContrasenaFtp, uxtxtContrasenaFtp)
            ' The confirmation box gets the same global password, so the equality check in
            ' ValidarDatos passes until the user changes one of them.
            Comun.ControlUX.PonerValor(GLOBAL_ArchivosContrasenaFtp, uxtxtConfirmacionContrasenaFtp)
        Else 'Modificacion
            uxcmbTipoPropietario.Enabled = False
            ' Each case leaves the fields of the record's own storage type alone and fills the
            ' rest from the globals; for example, a type 4 record keeps its FTP fields and gets
            ' the path, web address and upload page. Type 2 has no fields of its own, so all are
            ' filled. This needs at least one row and a non-null TipoAlmacenamientoActual.
            Select Case CInt(myDataTable.Rows(0)("TipoAlmacenamientoActual"))
                Case 2
                    Comun.ControlUX.PonerValor(GLOBAL_ArchivosDireccionDestino, uxtxtRutaDestino)
                    Comun.ControlUX.PonerValor(GLOBAL_ArchivosDireccionWeb, uxtxtDireccionWeb)
                    Comun.ControlUX.PonerValor(GLOBAL_ArchivosPaginaWebSubir, uxtxtPaginaWebSubir)
                    Comun.ControlUX.PonerValor(GLOBAL_ArchivosServidorFtp, uxtxtServidorFtp)
                    Comun.ControlUX.PonerValor(GLOBAL_ArchivosUsuarioFtp, uxtxtUsuarioFtp)
                    Comun.ControlUX.PonerValor(GLOBAL_ArchivosContrasenaFtp, uxtxtContrasenaFtp)
                    Comun.ControlUX.PonerValor(GLOBAL_ArchivosContrasenaFtp, uxtxtConfirmacionContrasenaFtp)
                Case 1
                    Comun.ControlUX.PonerValor(GLOBAL_ArchivosDireccionWeb, uxtxtDireccionWeb)
                    Comun.ControlUX.PonerValor(GLOBAL_ArchivosPaginaWebSubir, uxtxtPaginaWebSubir)
                    Comun.ControlUX.PonerValor(GLOBAL_ArchivosServidorFtp, uxtxtServidorFtp)
                    Comun.ControlUX.PonerValor(GLOBAL_ArchivosUsuarioFtp, uxtxtUsuarioFtp)
                    Comun.ControlUX.PonerValor(GLOBAL_ArchivosContrasenaFtp, uxtxtContrasenaFtp)
                    Comun.ControlUX.PonerValor(GLOBAL_ArchivosContrasenaFtp, uxtxtConfirmacionContrasenaFtp)
                Case 3
                    Comun.ControlUX.PonerValor(GLOBAL_ArchivosDireccionDestino, uxtxtRutaDestino)
                    Comun.ControlUX.PonerValor(GLOBAL_ArchivosServidorFtp, uxtxtServidorFtp)
                    Comun.ControlUX.PonerValor(GLOBAL_ArchivosUsuarioFtp, uxtxtUsuarioFtp)
                    Comun.ControlUX.PonerValor(GLOBAL_ArchivosContrasenaFtp, uxtxtContrasenaFtp)
                    Comun.ControlUX.PonerValor(GLOBAL_ArchivosContrasenaFtp, uxtxtConfirmacionContrasenaFtp)
                Case 4
                    Comun.ControlUX.PonerValor(GLOBAL_ArchivosDireccionDestino, uxtxtRutaDestino)
                    Comun.ControlUX.PonerValor(GLOBAL_ArchivosDireccionWeb, uxtxtDireccionWeb)
                    Comun.ControlUX.PonerValor(GLOBAL_ArchivosPaginaWebSubir, uxtxtPaginaWebSubir)
            End Select

            If bEtiquetas Then
                Comun.ControlUX.PonerValor(myDataTable.Rows(0)("ActivarEtiquetas"), uxcmbActivarEtiquetas)
                Comun.ControlUX.PonerValor(myDataTable.Rows(0)("ImprimirEtiquetasAlGuardar"), uxcmbImprimirEtiquetasAlGuardar)
                Comun.ControlUX.PonerValor(myDataTable.Rows(0)("EtiquetasCogerCodigoBarrasAnterior"), uxcmbEtiquetasCogerCodigoBarrasAnterior)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Each check sets or clears a message on uxErrorProvider for its control and only ever turns
    ''' bRet to False, so all failing fields are marked in one pass.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim bRet As Boolean = True

            ' A destination path is required only for type 1; any other type clears its error.
            If CInt(uxcmbAlmacenamientoActual.Valor) = 1 And String.IsNullOrEmpty(uxtxtRutaDestino.Valor) Then
                uxErrorProvider.SetError(uxtxtRutaDestino, "Por favor, introduzca una ruta destino.")
                bRet = False
            Else
                uxErrorProvider.SetError(uxtxtRutaDestino, String.Empty)
            End If

            If CInt(uxcmbAlmacenamientoActual.Valor) = 3 Then
                If String.IsNullOrEmpty(uxtxtDireccionWeb.Valor) Then
                    uxErrorProvider.SetError(uxtxtDireccionWeb, "Por favor, introduzca una direccion de servidor web.")
                    bRet = False
                Else
                    uxErrorProvider.SetError(uxtxtDireccionWeb, String.Empty)
                End If

                If CInt(uxcmbAlmacenamientoActual.Valor) = 3 And String.IsNullOrEmpty(uxtxtPaginaWebSubir.Valor) Then
                    uxErrorProvider.SetError(uxtxtPaginaWebSubir, "Por favor, introduzca la direccion de la pagina web que se encarga de subir archivos.")
                    bRet = False
                Else
                    uxErrorProvider.SetError(uxtxtPaginaWebSubir, String.Empty)
                End If
            End If

            If CInt(uxcmbAlmacenamientoActual.Valor) = 4 Then
                If String.IsNullOrEmpty(uxtxtServidorFtp.Valor) Then
                    uxErrorProvider.SetError(uxtxtServidorFtp, "Por favor, introduzca un servidor ftp.")
                    bRet = False
                Else
                    uxErrorProvider.SetError(uxtxtServidorFtp, String.Empty)
                End If
                If String.IsNullOrEmpty(uxtxtUsuarioFtp.Valor) Then
                    uxErrorProvider.SetError(uxtxtUsuarioFtp, "Por favor, introduzca el usuario ftp.")
                    bRet = False
                Else
                    uxErrorProvider.SetError(uxtxtUsuarioFtp, String.Empty)
                End If
                ' Only equality is checked, so an empty password is accepted when the confirmation
                ' is empty too.
                If uxtxtContrasenaFtp.Valor <> uxtxtConfirmacionContrasenaFtp.Valor Then
                    uxErrorProvider.SetError(uxtxtContrasenaFtp, "La contraseña no coincide con la confirmación.")
                    uxErrorProvider.SetError(uxtxtConfirmacionContrasenaFtp, "La contraseña no coincide con la confirmación")
                    bRet = False
                Else
                    uxErrorProvider.SetError(uxtxtContrasenaFtp, String.Empty)
                    uxErrorProvider.SetError(uxtxtConfirmacionContrasenaFtp, String.Empty)
                End If

            End If

            Return bRet
        Catch ex As Exception
            ' Any exception is logged and reported as invalid data.
            Comun.ControlErrores.Log(ex, Me)
            Return False
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Comun.Datos.GestorEnlaces)
        Dim Parametros As New Comun.Datos.GestorParametros

        ' A trailing separator is added to all three fields whatever the storage type, and the
        ' result is written back into the controls: "C:\Docs" becomes "C:\Docs\", "srv" becomes
        ' "srv/", and an empty path becomes "\".
        uxtxtRutaDestino.Valor = IIf(uxtxtRutaDestino.Valor.EndsWith("\"), uxtxtRutaDestino.Valor, uxtxtRutaDestino.Valor & "\")
        uxtxtDireccionWeb.Valor = IIf(uxtxtDireccionWeb.Valor.EndsWith("/"), uxtxtDireccionWeb.Valor, uxtxtDireccionWeb.Valor & "/")
        uxtxtServidorFtp.Valor = IIf(uxtxtServidorFtp.Valor.EndsWith("/"), uxtxtServidorFtp.Valor, uxtxtServidorFtp.Valor & "/")

        ' Parameter names come from each control's NombreParametro; owner type and storage type
        ' are always sent.
        Parametros.Add(uxcmbTipoPropietario.NombreParametro, uxcmbTipoPropietario.Valor)
        Parametros.Add(uxcmbAlmacenamientoActual.NombreParametro, uxcmbAlmacenamientoActual.Valor)
        ' Only the chosen type's fields are passed, so values shown for other types (for example
        ' the global defaults) are not sent; type 2 adds nothing.
        Select Case CInt(uxcmbAlmacenamientoActual.Valor)
            Case 2
            Case 4
                Parametros.Add(uxtxtServidorFtp.NombreParametro, uxtxtServidorFtp.Valor)
                Parametros.Add(uxtxtUsuarioFtp.NombreParametro, uxtxtUsuarioFtp.Valor)
                Parametros.Add(uxtxtContrasenaFtp.NombreParametro, uxtxtContrasenaFtp.Valor)
            Case 3
                Parametros.Add(uxtxtDireccionWeb.NombreParametro, uxtxtDireccionWeb.Valor)
                Parametros.Add(uxtxtPaginaWebSubir.NombreParametro, uxtxtPaginaWebSubir.Valor)
            Case 1
                Parametros.Add(uxtxtRutaDestino.NombreParametro, uxtxtRutaDestino.Valor)
        End Select

        If bEtiquetas Then
            Parametros.Add(uxcmbActivarEtiquetas.NombreParametro, uxcmbActivarEtiquetas.Valor)
            Parametros.Add(uxcmbImprimirEtiquetasAlGuardar.NombreParametro, uxcmbImprimirEtiquetasAlGuardar.Valor)
            Parametros.Add(uxcmbEtiquetasCogerCodigoBarrasAnterior.NombreParametro, uxcmbEtiquetasCogerCodigoBarrasAnterior.Valor)
        End If

        ' On insert the Id parameter is InputOutput so the procedure can hand back the new key.
        If TipoApertura = Comun.ControlUX.TipoAperturaFormularioModificacion.Alta Then
            Parametros.Add(NombreId, Id, ParameterDirection.InputOutput)
            Comun.Datos.Execute(ProcInsert, Parametros)
        ElseIf TipoApertura = Comun.ControlUX.TipoAperturaFormularioModificacion.Modificacion Then
            Parametros.Add(NombreId, Id)
            Comun.Datos.Execute(ProcUpdate, Parametros)
        End If
        ' Reading Id back from the parameter lets an insert leave the form holding the value the
        ' procedure returned in it.
        Id = Parametros.Item(NombreId).Value

    End Sub

    Public Overrides Sub GuardarOtrosDatos()

    End Sub

    ''' <summary>
    ''' Shows only the group box for the selected storage type: 1 shows the path, 3 the web
    ''' settings, 4 the FTP settings, and 2 none. Any other value leaves visibility as it was.
    ''' </summary>
    Private Sub uxcmbAlmacenamientoActual_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbAlmacenamientoActual.SelectedValueChanged
        bCambiandoTipoAlmacenaje = True
        Select Case CInt(uxcmbAlmacenamientoActual.Valor)
            Case 1
                uxgbxDireccionWeb.Visible = False
                uxgbxRutaDestino.Visible = True
                uxgbxServidorFtp.Visible = False
            Case 2
                uxgbxDireccionWeb.Visible = False
                uxgbxRutaDestino.Visible = False
                uxgbxServidorFtp.Visible = False
            Case 3
                uxgbxDireccionWeb.Visible = True
                uxgbxRutaDestino.Visible = False
                uxgbxServidorFtp.Visible = False
            Case 4
                uxgbxDireccionWeb.Visible = False
                uxgbxRutaDestino.Visible = False
                uxgbxServidorFtp.Visible = True
        End Select
        bCambiandoTipoAlmacenaje = False
    End Sub

    Private Sub uxcmbActivarEtiquetas_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbActivarEtiquetas.SelectedValueChanged
        ' Both sub-options are shown only when labels are activated (value 1).
        uxcmbImprimirEtiquetasAlGuardar.Visible = (CInt(uxcmbActivarEtiquetas.Valor) = 1)
        uxcmbEtiquetasCogerCodigoBarrasAnterior.Visible = (CInt(uxcmbActivarEtiquetas.Valor) = 1)

        ' Hidden sub-options are reset to 0, so GuardarDatos, which still sends them, does not
        ' save earlier choices for deactivated labels.
        If uxcmbImprimirEtiquetasAlGuardar.Visible = False Then
            Comun.ControlUX.PonerValor(0, uxcmbImprimirEtiquetasAlGuardar)
            Comun.ControlUX.PonerValor(0, uxcmbEtiquetasCogerCodigoBarrasAnterior)
        End If

    End Sub
End Class
