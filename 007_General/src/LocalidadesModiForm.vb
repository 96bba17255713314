' Edits a locality record: a required name and country, an optional province and free-text
' observations, on top of the GalvaraFormModi20 base form whose hooks it overrides. After loading,
' the province checkbox is set from the first data row, and that checkbox shows or hides the
' province finder and its AutoGuardar flag. Country and province finders open PaisesForm and
' ProvinciasForm, and the province finder's query is filtered by the chosen country. Saving adds
' only the @IdIdentidad parameter.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Declaraciones

Public Class LocalidadesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    Public Overrides Sub CargarControles()

    End Sub

    Public Overrides Function CargarDatos() As System.Data.DataTable

        Return New DataTable
    End Function

    ''' <summary>
    ''' The checkbox is ticked only when the first row has both the province value column named by
    ''' uxfndProvincia.MiembroValor and NombreProvincia non-null; a change of Checked runs
    ''' uxchkProvincia_CheckedChanged.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Try
            uxtxtObservaciones.TextBox.ScrollBars = ScrollBars.Both
            If myDataTable.Rows.Count > 0 Then
                With myDataTable.Rows(0)
                    If .Item(uxfndProvincia.MiembroValor) IsNot DBNull.Value _
                            AndAlso .Item("NombreProvincia") IsNot DBNull.Value Then
                        uxchkProvincia.Checked = True
                    Else
                        uxchkProvincia.Checked = False
                    End If
                End With
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Both checks always run, so each failing control gets its own error mark, and a passing check
    ''' clears any earlier mark.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            ValidarDatos = True

            'VALIDACIONES EN LOS CONTROLES PARA QUE NO ESTEN NULOS.

            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If

            ' A country value of 0, or one that IsNullOrNothing replaces with 0, counts as
            ' missing.
            If IsNullOrNothing(uxfndPais.Valor, 0) = 0 Then
                uxErrorProvider.SetError(uxfndPais, "Por favor, introduzca el país")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxfndPais, String.Empty)
            End If

        Catch ex As Exception
            ' Any exception is treated as a failed validation.
            ValidarDatos = False
            ControlErrores.Log(ex, Me)
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)

        'Establecemos los valores a introducir en la DDBB.

        enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()

    End Sub

    Private Sub uxfndPais_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPais.ClickBoton
        Dim f As New PaisesForm

        uxfndPais.ControlEnlazado = f

    End Sub

    Private Sub uxfndProvincia_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndProvincia.ClickBoton
        Dim f As New ProvinciasForm

        Try
            ' The country is passed to ProvinciasForm only when it is above 0; otherwise IdPais is
            ' left unset.
            If IsNullOrNothing(uxfndPais.Valor, 0) > 0 Then
                f.IdPais = uxfndPais.Valor
            End If
            uxfndProvincia.ControlEnlazado = f
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Private Sub uxfndPais_IdSeleccionadoCambiado(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPais.IdSeleccionadoCambiado
        Try
            ' Clearing first stops an old country filter from lingering, e.g. switching from
            ' country 5 to none leaves no @IdPais.
            uxfndProvincia.ParametrosSelect.Parametros.Clear()
            If IsNullOrNothing(uxfndPais.Valor, 0) > 0 Then
                uxfndProvincia.ParametrosSelect.Parametros.Add("@IdPais", uxfndPais.Valor)
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' AutoGuardar follows visibility, so a hidden province finder is not auto-saved.
    ''' </summary>
    Private Sub uxchkProvincia_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkProvincia.CheckedChanged
        uxfndProvincia.Visible = uxchkProvincia.Checked
        uxfndProvincia.AutoGuardar = uxchkProvincia.Checked
    End Sub
End Class
