' Edit form for a record with one name field, built on the overridable hooks of GalvaraFormModi20.
' It loads no data of its own and locks the name when the loaded row is flagged as blocked. It
' requires a non-empty name before saving and adds the global identity id as an extra save
' parameter. Errors in each hook are logged rather than raised.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX

Public Class TitulacionesModiForm
    Inherits GalvaraFormModi20


#Region "Métodos"

    Public Overrides Function CargarDatos() As DataTable

        Return New DataTable

    End Function

    Public Overrides Sub CargarControles()

    End Sub

    Public Overrides Sub PostInicializacion()

        Try
            ' AndAlso keeps Rows(0) from being read on an empty table. A DBNull Bloqueado makes
            ' CInt throw, which is logged in the Catch.
            If myDataTable.Rows.Count > 0 AndAlso CInt(myDataTable.Rows(0)("Bloqueado")) = 1 Then
                MsgBox("El registro seleccionado es de sólo lectura.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Atención")
                uxtxtNombre.Enabled = False
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Public Overrides Function ValidarDatos() As Boolean

        Try

            Dim datosValidados As Boolean = True

            'validar el nombre
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then

                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                datosValidados = False
                ' Exit Function returns the Boolean default, False, which matches datosValidados.
                Exit Function
            Else
                ' Clears any marker left by an earlier failed attempt.
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If

            Return datosValidados

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
            ' A failure during validation counts as invalid, so the save does not go ahead.
            Return False
        End Try

    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Comun.Datos.GestorEnlaces)

        Try

            ' Only this one parameter is added to enlaces here.
            enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Public Overrides Sub GuardarOtrosDatos()

    End Sub


#End Region

End Class
