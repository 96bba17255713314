' Form whose load and save overrides do nothing; only validation does work. It requires a
' non-empty user name and password and marks each empty field through the error provider.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.BD

Public Class PlataformasElearningInstanciasUsuariosModiForm

    Public Overrides Sub CargarControles()
        ' No ejecutar ningún código
    End Sub

    Public Overrides Function CargarDatos() As System.Data.DataTable

        ' Returns an empty table rather than Nothing, so the form loads no existing data.
        Return New DataTable

    End Function

    Public Overrides Sub PostInicializacion()
        ' No ejecutar ningún código
    End Sub

    Public Overrides Function ValidarDatos() As Boolean

        Try

            ' Starts as True so each failing check only has to clear it; the user check does not
            ' exit, so both errors can show together.
            ValidarDatos = True

            If String.IsNullOrEmpty(uxtxtUsuario.Valor) Then
                uxErrorProvider.SetError(uxtxtUsuario, "Por favor, introduzca un nombre de usuario.")
                ValidarDatos = False
            Else
                ' Setting an empty message removes an error left by an earlier failed validation.
                uxErrorProvider.SetError(uxtxtUsuario, String.Empty)
            End If

            If String.IsNullOrEmpty(uxtxtContraseña.Valor) Then
                uxErrorProvider.SetError(uxtxtContraseña, "Por favor, introduzca una contraseña.")
                ValidarDatos = False
                Exit Function
            Else
                uxErrorProvider.SetError(uxtxtContraseña, String.Empty)
            End If

        Catch ex As Exception
            ' Any exception counts as invalid, so the form is not accepted after an error in the
            ' checks.
            ValidarDatos = False
            Comun.ControlErrores.Log(ex, Me)
        End Try

    End Function

    ''' <summary>
    ''' Left empty: nothing is written through enlaces.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Comun.Datos.GestorEnlaces)

    End Sub

    Public Overrides Sub GuardarOtrosDatos()

    End Sub

End Class
