' Edit form for a sending origin that overrides base-form hooks, most of them empty. Validation
' requires a name, then runs the select procedure with that name and, for a nonzero Id, that Id.
' Any returned row rejects the name as a duplicate. Saving adds the global identity to the extra
' parameters.
Imports Recursos

Public Class AvisosOrigenesEnvioModiForm

    Public Overrides Function CargarDatos() As System.Data.DataTable

        ' An empty table, so this form loads no rows here.
        Return New DataTable

    End Function

    Public Overrides Sub CargarControles()
    End Sub

    Public Overrides Sub PostInicializacion()
    End Sub

    Public Overrides Function ValidarDatos() As Boolean

        Dim gestorParam As New Comun.Datos.GestorParametros

        Try
            'Comprobamos que no existe otro registro con los mismos datos
            ValidarDatos = True
            uxErrorProvider.Clear()

            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                Return False
            End If

            gestorParam.Add(uxtxtNombre.NombreParametro, uxtxtNombre.Valor)
            ' A nonzero Id is passed so the lookup can leave this record out of the duplicate
            ' check.
            If Me.Id <> 0 Then
                gestorParam.Add("@IdOrigenEnvioDistintoDe", Me.Id)
            End If
            Dim dt As DataTable = Comun.Datos.Select(Me.ProcSelect, gestorParam)

            ' A null result or zero rows means the name is free.
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                uxErrorProvider.SetError(uxtxtNombre, "Ya existe un origen de envío con este mismo nombre. Los nombres deben ser distintos.")
                Return False
            End If

        Catch ex As Exception
            ' Any failure during the check is logged and blocks saving.
            ValidarDatos = False
            Comun.ControlErrores.Log(ex, Me)
        End Try

    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Comun.Datos.GestorEnlaces)

        ' The parameter is added to whatever the caller's link manager already holds.
        enlaces.ParametrosExtra.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)

    End Sub

    Public Overrides Sub GuardarOtrosDatos()
    End Sub


End Class
