''' <summary>
''' Edit form that fills the GalvaraFormModi20 hooks: it loads an empty table and no controls,
''' requires a non-empty name, adds the global IdIdentidad as an extra save parameter, and links the
''' country finder to a new PaisesForm.
''' </summary>
Public Class ComunidadesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

#Region " DATOS "

    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable()
    End Function

    Public Overrides Sub CargarControles()
    End Sub

#End Region

#Region " COMPORTAMIENTO "

    Public Overrides Sub PostInicializacion()
        Me.uxtxtObservaciones.TextBox.ScrollBars = ScrollBars.Both
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim res As Boolean = True

            ' obligatorio el nombre
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                res = False
            Else
                ' Setting an empty message clears an error left by an earlier failed check.
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If

            Return res
        Catch ex As Exception
            ' Any exception is logged with this form and reported as invalid instead of
            ' propagating.
            Recursos.Comun.ControlErrores.Log(ex, Me)
            Return False
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        ' This value reaches the save through the link manager's extra parameters, not from a
        ' control on the form.
        enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
    End Sub

#End Region

#Region " EVENTOS "

    Private Sub uxfndPais_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPais.ClickBoton
        Dim f As New PaisesForm
        ' Each button click attaches a fresh PaisesForm instance.
        Me.uxfndPais.ControlEnlazado = f
    End Sub

#End Region

End Class
