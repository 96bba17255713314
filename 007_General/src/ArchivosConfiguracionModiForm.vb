' Edits the settings for where files are stored. Storage mode codes 1 to 4 are read from
' uxcmbAlmacenamientoActual, and each mode has its own required fields. PostInicializacion fills
' the form from the first row of myDataTable, or picks mode 2 when there are no rows. It shows the
' labels section only when that table has an ActivarEtiquetas column. ValidarDatos flags every
' missing or mismatched field through uxErrorProvider. GuardarDatos makes sure the path, web
' address and FTP server end with a separator.
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Public Class ArchivosConfiguracionModiForm : Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    Private bEtiquetas As Boolean = False

#Region "Métodos de la plantilla"

    Public Overrides Sub PreInicializacion()
        ' Id is set before calling the base so that the base initialization already sees it.
        Id = 1
        MyBase.PreInicializacion()
    End Sub

    Public Overrides Function CargarDatos() As DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()
    End Sub

    Public Overrides Sub PostInicializacion()

        ' bEtiquetas stays False unless the loaded table has this column. It controls both whether
        ' the labels group is visible and whether its three combos are filled.
        If myDataTable.Columns.Contains("ActivarEtiquetas") Then
            bEtiquetas = True
        End If

        uxgbxEtiquetas.Visible = bEtiquetas

        ' Both FTP password boxes are masked, so their contents are never shown in plain text.
        uxtxtContrasenaFtp.TextBox.PasswordChar = "*"c
        uxtxtConfirmacionContrasenaFtp.TextBox.PasswordChar = "*"c

        ' With no saved row, mode 2 is selected. ValidarDatos has no required-field checks for
        ' mode 2, so a new configuration can be accepted without filling any field.
        If myDataTable.Rows.Count <= 0 Then
            PonerValor(2, uxcmbAlmacenamientoActual)
        Else
            If bEtiquetas = True Then
                ' Only the first row is read, because the settings are held as a single record.
                PonerValor(myDataTable.Rows.Item(0).Item("ActivarEtiquetas"), uxcmbActivarEtiquetas)
                PonerValor(myDataTable.Rows.Item(0).Item("ImprimirEtiquetasAlGuardar"), uxcmbImprimirEtiquetasAlGuardar)
                PonerValor(myDataTable.Rows.Item(0).Item("EtiquetasCogerCodigoBarrasAnterior"), uxcmbEtiquetasCogerCodigoBarrasAnterior)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Each failed check sets the result to False but lets later checks run, so every problem field
    ''' is flagged at once. Each passing check clears that field's earlier error. Any exception is
    ''' logged and counts as invalid.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try

            ValidarDatos = True

            ' For example, mode 1 with an empty destination path flags uxtxtRutaDestino and
            ' returns False.
            If CInt(uxcmbAlmacenamientoActual.Valor) = 1 And String.IsNullOrEmpty(uxtxtRutaDestino.Valor) Then
                uxErrorProvider.SetError(uxtxtRutaDestino, "Por favor, introduzca una ruta destino.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtRutaDestino, String.Empty)
            End If

            If CInt(uxcmbAlmacenamientoActual.Valor) = 3 Then
                If String.IsNullOrEmpty(uxtxtDireccionWeb.Valor) Then
                    uxErrorProvider.SetError(uxtxtDireccionWeb, "Por favor, introduzca una direccion de servidor web.")
                    ValidarDatos = False
                Else
                    uxErrorProvider.SetError(uxtxtDireccionWeb, String.Empty)
                End If

                If CInt(uxcmbAlmacenamientoActual.Valor) = 3 And String.IsNullOrEmpty(uxtxtPaginaWebSubir.Valor) Then
                    uxErrorProvider.SetError(uxtxtPaginaWebSubir, "Por favor, introduzca la direccion de la pagina web que se encarga de subir archivos.")
                    ValidarDatos = False
                Else
                    uxErrorProvider.SetError(uxtxtPaginaWebSubir, String.Empty)
                End If

            End If

            If CInt(uxcmbAlmacenamientoActual.Valor) = 4 Then
                If String.IsNullOrEmpty(uxtxtServidorFtp.Valor) Then
                    uxErrorProvider.SetError(uxtxtServidorFtp, "Por favor, introduzca un servidor ftp.")
                    ValidarDatos = False
                Else
                    uxErrorProvider.SetError(uxtxtServidorFtp, String.Empty)
                End If

                If String.IsNullOrEmpty(uxtxtUsuarioFtp.Valor) Then
                    uxErrorProvider.SetError(uxtxtUsuarioFtp, "Por favor, introduzca el usuario ftp.")
                    ValidarDatos = False
                Else
                    uxErrorProvider.SetError(uxtxtUsuarioFtp, String.Empty)
                End If

                If String.IsNullOrEmpty(uxtxtContrasenaFtp.Valor) Then
                    uxErrorProvider.SetError(uxtxtContrasenaFtp, "Por favor, introduzca una contraseña ftp.")
                    ValidarDatos = False
                Else
                    uxErrorProvider.SetError(uxtxtContrasenaFtp, String.Empty)

                    ' The confirmation is only required once a password has been entered, so an
                    ' empty password shows just one error.
                    If String.IsNullOrEmpty(uxtxtConfirmacionContrasenaFtp.Valor) Then
                        uxErrorProvider.SetError(uxtxtConfirmacionContrasenaFtp, "Por favor, introduzca la confirmación de la contraseña ftp.")
                        ValidarDatos = False
                    Else
                        uxErrorProvider.SetError(uxtxtConfirmacionContrasenaFtp, String.Empty)
                    End If
                End If
            End If

            ' This comparison runs in every mode and can override the clearing done above. For
            ' example, "abc" against "abd" flags both boxes and returns False immediately.
            If uxtxtContrasenaFtp.Valor <> uxtxtConfirmacionContrasenaFtp.Valor Then
                uxErrorProvider.SetError(uxtxtContrasenaFtp, "La contraseña no coincide con la confirmación.")
                uxErrorProvider.SetError(uxtxtConfirmacionContrasenaFtp, "La contraseña no coincide con la confirmación")
                ValidarDatos = False
                Exit Function
            Else
                uxErrorProvider.SetError(uxtxtContrasenaFtp, String.Empty)
                uxErrorProvider.SetError(uxtxtConfirmacionContrasenaFtp, String.Empty)
            End If

        Catch ex As Exception
            ValidarDatos = False
            ControlErrores.Log(ex, Me)
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)
        ' A trailing separator is added only when missing. For example, "C:\Datos" becomes
        ' "C:\Datos\" and "C:\Datos\" stays as it is. An empty value becomes a lone separator.
        uxtxtRutaDestino.Valor = IIf(uxtxtRutaDestino.Valor.EndsWith("\"), uxtxtRutaDestino.Valor, uxtxtRutaDestino.Valor & "\")
        uxtxtDireccionWeb.Valor = IIf(uxtxtDireccionWeb.Valor.EndsWith("/"), uxtxtDireccionWeb.Valor, uxtxtDireccionWeb.Valor & "/")
        uxtxtServidorFtp.Valor = IIf(uxtxtServidorFtp.Valor.EndsWith("/"), uxtxtServidorFtp.Valor, uxtxtServidorFtp.Valor & "/")
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
    End Sub

#End Region

#Region "Funciones"

    Private Sub uxcmbAlmacenamientoActual_SelectedValueChanged(sender As Object, e As EventArgs) Handles uxcmbAlmacenamientoActual.SelectedValueChanged
        Select Case CInt(uxcmbAlmacenamientoActual.Valor)
            Case 1
            Case 2
            Case 3
            Case 4
        End Select
    End Sub

#End Region

End Class
