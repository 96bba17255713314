''' <summary>
''' Edit form for one record. Validation needs a non-empty name and refuses a code that is already
''' stored under a different IdCnaeGrupo. Saving adds the global identity as an extra parameter.
''' </summary>
Public Class CnaeGruposModiForm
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
            If String.IsNullOrEmpty(Me.uxtxtNombre.Valor) Then
                Me.uxErrorProvider.SetError(Me.uxtxtNombre, "Por favor, introduzca un nombre.")
                ValidarDatos = False
            Else : Me.uxErrorProvider.SetError(Me.uxtxtNombre, String.Empty)
            End If

            ' A blank or whitespace-only code skips the duplicate lookup, so it passes validation.
            If Me.uxtxtCodigo.Valor.Trim <> String.Empty Then
                Me.uxErrorProvider.SetError(Me.uxtxtCodigo, String.Empty)
                Dim dtValidaCodigo As DataTable = Recursos.Comun.Datos.Select("up_CnaeGrupos_Select", "@Codigo", Me.uxtxtCodigo.Valor)

                ' When a record is loaded, a match counts as a duplicate only if its IdCnaeGrupo
                ' differs. For example, loaded id 5 and lookup id 5 means the code is the record's
                ' own, so there is no error.
                If dtValidaCodigo.Rows.Count > 0 And Me.myDataTable.Rows.Count > 0 Then
                    If CType(Me.myDataTable.Rows(0)("IdCnaeGrupo"), Integer) <> CType(dtValidaCodigo.Rows(0)("IdCnaeGrupo"), Integer) Then
                        Me.uxErrorProvider.SetError(Me.uxtxtCodigo, "Existe un codigo igual en la base de datos.")
                        ValidarDatos = False
                    End If
                End If

                ' With no loaded row (a new record), any existing match is a duplicate.
                If dtValidaCodigo.Rows.Count > 0 And Me.myDataTable.Rows.Count <= 0 Then
                    Me.uxErrorProvider.SetError(Me.uxtxtCodigo, "Existe un código igual en la base de datos.")
                    ValidarDatos = False
                End If
            End If

        Catch ex As Exception
            ' Any exception makes validation fail and is logged.
            ValidarDatos = False
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        'IdIdentidad
        enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
    End Sub

End Class
