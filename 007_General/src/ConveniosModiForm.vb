''' <summary>
''' Edit form for a convenio record. It loads no data and builds no extra controls. Before saving,
''' it requires a name and rejects a code already used by another record, looking the code up with
''' up_Convenios_Select. On save, it adds the global identity id as an extra parameter.
''' </summary>
Public Class ConveniosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    Public Overrides Function CargarDatos() As DataTable

        Return New DataTable

    End Function

    Public Overrides Sub CargarControles()

    End Sub

    Public Overrides Sub PostInicializacion()

    End Sub

    Public Overrides Function ValidarDatos() As Boolean

        Try
            ValidarDatos = True

            ' The name is required, and clearing the error when it is filled removes a stale
            ' message.
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If

            ' The code is optional and is checked only when it is not blank after trimming.
            If uxtxtCodigo.Valor.Trim <> String.Empty Then
                uxErrorProvider.SetError(uxtxtCodigo, String.Empty)

                Dim dtDatosC As DataTable = Recursos.Comun.Datos.Select("up_Convenios_Select", "@Codigo", uxtxtCodigo.Valor)

                ' A loaded row means an existing record, so a match is a duplicate only if its id
                ' differs. Editing id 5 and finding id 5 passes, but finding id 8 fails.
                If dtDatosC.Rows.Count > 0 And myDataTable.Rows.Count > 0 Then
                    If CInt(myDataTable.Rows(0)(Me.NombreIdRegistro)) <> CInt(dtDatosC.Rows(0)(Me.NombreIdRegistro)) Then
                        uxErrorProvider.SetError(uxtxtCodigo, "Existe un codigo igual en la base de datos.")
                        ValidarDatos = False
                    End If
                End If

                ' With no loaded row the record is new, so any match is a duplicate.
                If dtDatosC.Rows.Count > 0 And myDataTable.Rows.Count <= 0 Then
                    uxErrorProvider.SetError(uxtxtCodigo, "Existe un código igual en la base de datos.")
                    ValidarDatos = False
                End If
            End If

        Catch ex As Exception
            ' Any exception fails validation and is logged instead of being raised.
            ValidarDatos = False
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)

        enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

    End Sub

    Public Overrides Sub GuardarOtrosDatos()

    End Sub

End Class
