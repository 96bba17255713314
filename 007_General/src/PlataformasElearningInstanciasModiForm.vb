Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos

Public Class PlataformasElearningInstanciasModiForm
    Inherits GalvaraFormModi20

    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()
        ' Only an existing record (Id other than zero) gets the placeholder, so the three password
        ' boxes never show a stored value.
        If Id <> 0 Then
            PonerValor(comodin, uxtxtContraseñaBD)
            PonerValor(comodin, uxtxtContraseñaSW)
            PonerValor(comodin, uxtxtContraseñaAdminPlataforma)
        End If
    End Sub

    ''' <summary>
    ''' Marker text put in the password boxes on edit; on save, GuardarDatos compares each box with
    ''' it to tell an untouched password from a newly typed one.
    ''' </summary>
    Private comodin As String = "**ENCRIPTADO**"

    Public Overrides Sub PostInicializacion()

    End Sub

    ''' <summary>
    ''' Both checks always run and set or clear their own error, so every missing field is flagged
    ''' at once; any exception is logged and counts as invalid.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try

            ValidarDatos = True
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If

            ' A value of 0 means no platform has been chosen in the finder.
            If uxfndPlataformaElearning.Valor = 0 Then
                uxErrorProvider.SetError(uxfndPlataformaElearning, "Por favor, introduzca una plataforma.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxfndPlataformaElearning, String.Empty)

            End If
        Catch ex As Exception
            ValidarDatos = False
            Log(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Each password is sent to the save as an extra parameter, either freshly encrypted with the
    ''' same TripleDESGenerator key or as the value already held in the loaded record.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)
        Dim tripleDes As New TripleDESGenerator("ModuloPlatafElearning")
        If Id <> 0 Then
            ' When the box still holds the marker, the user did not change it, so row 0 of
            ' myDataTable is passed through unchanged; editing requires that row to exist.
            If Not uxtxtContraseñaSW.TextBox.Text.Equals(comodin) Then
                enlaces.ParametrosExtra.Add("@ContraseñaSW", tripleDes.Encrypt(uxtxtContraseñaSW.TextBox.Text))
            Else
                enlaces.ParametrosExtra.Add("@ContraseñaSW", myDataTable.Rows(0).Item("ContraseñaSW"))
            End If

            If Not uxtxtContraseñaAdminPlataforma.TextBox.Text.Equals(comodin) Then
                enlaces.ParametrosExtra.Add("@ContraseñaAdminPlataforma", tripleDes.Encrypt(uxtxtContraseñaAdminPlataforma.TextBox.Text))
            Else
                enlaces.ParametrosExtra.Add("@ContraseñaAdminPlataforma", myDataTable.Rows(0).Item("ContraseñaAdminPlataforma"))
            End If

            If Not uxtxtContraseñaBD.TextBox.Text.Equals(comodin) Then
                enlaces.ParametrosExtra.Add("@ContraseñaBD", tripleDes.Encrypt(uxtxtContraseñaBD.TextBox.Text))
            Else
                enlaces.ParametrosExtra.Add("@ContraseñaBD", myDataTable.Rows(0).Item("ContraseñaBD"))
            End If
        Else
            ' A new record has no stored values, so whatever is typed, even an empty box, is
            ' encrypted.
            enlaces.ParametrosExtra.Add("@ContraseñaSW", tripleDes.Encrypt(uxtxtContraseñaSW.TextBox.Text))
            enlaces.ParametrosExtra.Add("@ContraseñaBD", tripleDes.Encrypt(uxtxtContraseñaBD.TextBox.Text))
            enlaces.ParametrosExtra.Add("@ContraseñaAdminPlataforma", tripleDes.Encrypt(uxtxtContraseñaAdminPlataforma.TextBox.Text))

        End If
        enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
    End Sub

    Private Sub uxfndPlatafElearning_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPlataformaElearning.ClickBoton
        ' Each click creates a new PlataformasElearningForm as the finder's linked form.
        uxfndPlataformaElearning.ControlEnlazado = New PlataformasElearningForm
    End Sub

End Class
