''' <summary>
''' Edits a postal code record: validation requires a non-empty code and a positive locality id,
''' saving adds the global identity as an extra parameter, and the locality finder's button links a
''' new LocalidadesForm to it.
''' </summary>
Public Class CodigosPostalesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20


    Public Overrides Function CargarDatos() As System.Data.DataTable

        Return New DataTable

    End Function

    Public Overrides Sub CargarControles()

    End Sub

    Public Overrides Sub PostInicializacion()

    End Sub

    ''' <summary>
    ''' Both checks run even when the first fails, so every error mark is set or cleared in one
    ''' pass; any exception is logged and the result is False.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean

        Dim ok As Boolean
        Try
            ok = True
            If String.IsNullOrEmpty(uxtxtCodigo.Valor) Then

                uxErrorProvider.SetError(uxtxtCodigo, "Por favor, introduzca un código postal.")
                ok = False
            Else
                uxErrorProvider.SetError(uxtxtCodigo, String.Empty)
            End If

            ' GetValueOrDefault turns no selection into 0, so a null, 0 or negative id all fail
            ' the same way.
            If Not (uxfndLocalidad.ValorNullableOfInteger.GetValueOrDefault() > 0) Then
                uxErrorProvider.SetError(uxfndLocalidad, "Por favor, seleccione una localidad válida.")
                ok = False
            Else
                uxErrorProvider.SetError(uxfndLocalidad, String.Empty)
            End If

        Catch ex As Exception
            ok = False
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

        Return ok

    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)

        enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

    End Sub

    Public Overrides Sub GuardarOtrosDatos()

    End Sub

    Private Sub uxfndLocalidad_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndLocalidad.ClickBoton

        ' Each click creates a fresh LocalidadesForm rather than reusing an earlier one.
        Dim form As New General.LocalidadesForm

        uxfndLocalidad.ControlEnlazado = form

    End Sub

End Class
