''' <summary>
''' Edit form for a CNAE record built on an inherited form whose hooks it overrides. The load hooks
''' do nothing, ValidarDatos checks that a name is given and that the code is not used by another
''' record, and GuardarDatos adds the current identity id to the save parameters. Choosing a year
''' reloads the group combo for that year.
''' </summary>
Public Class CnaeModiForm

#Region "Declaraciones "

    Public Overrides Function CargarDatos() As System.Data.DataTable

        Return New DataTable

    End Function

    Public Overrides Sub CargarControles()

    End Sub

    Public Overrides Sub PostInicializacion()

    End Sub

#End Region

    Public Overrides Function ValidarDatos() As Boolean

        Dim Datos As DataTable
        Dim ValidacionOK As Boolean

        Try
            ValidacionOK = True

            'Nombre.
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                ValidacionOK = False
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If

            'Columna Codigo
            If uxtxtCodigo.Valor.Trim <> String.Empty Then
                uxErrorProvider.SetError(uxtxtCodigo, String.Empty)
                ' A blank code skips this lookup, so only non-blank codes are checked against
                ' existing records.
                Datos = Recursos.Comun.Datos.Select("up_Cnae_Select", "@Codigo", uxtxtCodigo.Valor)
                ' When editing a loaded row, a match is a conflict only if it is another record.
                ' For example, record 5 keeping its own code passes, but a match on IdCnae 8
                ' fails.
                If Datos.Rows.Count > 0 And myDataTable.Rows.Count > 0 Then
                    If CInt(myDataTable.Rows(0).Item("IdCnae")) <> CInt(Datos.Rows(0).Item("IdCnae")) Then
                        uxErrorProvider.SetError(uxtxtCodigo, "Existe un codigo igual en la base de datos.")
                        ValidacionOK = False
                    End If
                End If
                ' With no loaded row, as for a new record, any match is a duplicate.
                If Datos.Rows.Count > 0 And myDataTable.Rows.Count <= 0 Then
                    uxErrorProvider.SetError(uxtxtCodigo, "Existe un código igual en la base de datos.")
                    ValidacionOK = False
                End If
            End If

        Catch ex As Exception
            ' Any exception fails validation and is logged instead of being raised.
            ValidacionOK = False
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

        Return ValidacionOK

    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)

        enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

    End Sub

    Public Overrides Sub GuardarOtrosDatos()

    End Sub

    Private Sub uxcmbAñoCnae_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbAñoCnae.SelectedValueChanged

        ' The chosen year goes into the combo's first select parameter before the reload, so the
        ' groups listed match that year.
        uxcmbGrupoCnae.ParametrosSelect(0).Value = uxcmbAñoCnae.Valor
        uxcmbGrupoCnae.CargaDatos()

    End Sub

End Class
