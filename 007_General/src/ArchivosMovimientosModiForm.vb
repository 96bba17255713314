' Edits the current and destination folders of a file-movement record and saves them through a
' stored procedure. The browse buttons and the focus-loss handlers make each path end in a
' backslash. ValidarDatos requires both paths and a destination folder that exists. GuardarDatos
' raises the shared connection timeout to 300 and keeps the previous value in iTiempoEspera, and
' GuardarOtrosDatos runs the update and then puts that value back, so the two methods share that
' field.
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos

Public Class ArchivosMovimientosModiForm

    ''' <summary>
    ''' Holds the shared timeout to put back after the update. It starts with the value read when
    ''' the form is created, and GuardarDatos refreshes it.
    ''' </summary>
    Private iTiempoEspera As Int32 = Recursos.Comun.Conexion.TiempoEspera

    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()

    End Sub

    Public Overrides Sub PostInicializacion()

    End Sub

    Public Overrides Function ValidarDatos() As Boolean

        Try

            ' The result starts true and a failed check only sets it false, so every field is
            ' checked and marked in one pass instead of stopping at the first error.
            ValidarDatos = True

            If String.IsNullOrEmpty(uxtxtRutaActual.Valor) Then
                uxErrorProvider.SetError(uxtxtRutaActual, "Por favor, introduzca una ruta actual.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtRutaActual, String.Empty)
            End If

            If String.IsNullOrEmpty(uxtxtRutaDestino.Valor) Then
                uxErrorProvider.SetError(uxtxtRutaDestino, "Por favor, introduzca una ruta destino.")
                ValidarDatos = False
            ElseIf System.IO.Directory.Exists(uxtxtRutaDestino.Valor) = False Then
                uxErrorProvider.SetError(uxtxtRutaDestino, "Por favor, introduzca una ruta destino existente.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtRutaDestino, String.Empty)
            End If


        Catch ex As Exception
            ValidarDatos = False
            Log(ex, Me)
        End Try


    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)

        enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

        ' Keeps the timeout in effect now so that GuardarOtrosDatos can restore it after the
        ' update.
        iTiempoEspera = Recursos.Comun.Conexion.TiempoEspera

        Recursos.Comun.Conexion.TiempoEspera = 300

    End Sub

    Public Overrides Sub GuardarOtrosDatos()

        Dim parametros As New GestorParametros

        With parametros

            .Add("@IdArchivoMovimiento", Me.Id)
            .Add("@RutaActual", uxtxtRutaActual.Valor)
            .Add("@RutaDestino", uxtxtRutaDestino.Valor)
            .Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

        End With

        ' Sends the form's Id, both paths and the user identity, and runs while the timeout raised
        ' in GuardarDatos is still set.
        Execute("up_ArchivosMovimientos_Update_ModificarRutaDestino", parametros)

        Recursos.Comun.Conexion.TiempoEspera = iTiempoEspera

    End Sub


    Private Sub uxbtnExaminarActual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnExaminarActual.Click

        Try
            If uxFolderBrowserDialog.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            Else
                If uxFolderBrowserDialog.SelectedPath = String.Empty Then
                    uxtxtRutaActual.Valor = ""
                Else
                    ' The appended backslash makes the chosen folder end with a separator, the
                    ' same form the focus-loss handlers produce.
                    uxtxtRutaActual.Valor = uxFolderBrowserDialog.SelectedPath & "\"
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub uxbtnExaminarPosterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnExaminarDestino.Click

        If uxFolderBrowserDialog.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        Else
            If uxFolderBrowserDialog.SelectedPath = String.Empty Then
                uxtxtRutaDestino.Valor = ""
            Else
                uxtxtRutaDestino.Valor = uxFolderBrowserDialog.SelectedPath & "\"
            End If
        End If

    End Sub

    Private Sub uxtxtRutaActual_LostFocusTextBox(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtRutaActual.LostFocusTextBox

        Try
            ' InStrRev gives the 1-based position of the last backslash, or 0 if there is none.
            ' For C:\Datos that is 3 against length 8, so a backslash is appended. For C:\Datos\
            ' both are 9, so nothing changes. An empty value gives 0 and 0 and stays empty.
            If InStrRev(uxtxtRutaActual.Valor, "\") <> Len(uxtxtRutaActual.Valor) Then
                uxtxtRutaActual.Valor = uxtxtRutaActual.Valor + "\"
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Private Sub uxtxtRutaDestino_LostFocusTextBox(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtRutaDestino.LostFocusTextBox

        Try
            ' Applies the same trailing-backslash rule to the destination path.
            If InStrRev(uxtxtRutaDestino.Valor, "\") <> Len(uxtxtRutaDestino.Valor) Then
                uxtxtRutaDestino.Valor = uxtxtRutaDestino.Valor + "\"
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

End Class
