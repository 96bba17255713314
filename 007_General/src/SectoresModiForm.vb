' Edit form for sector records that fills in the hooks its base class overrides, most of them left
' empty. ValidarDatos checks the code and name fields, looking up stored sectors by code so a code
' already held by another sector is rejected. GuardarDatos adds the global identity value to the
' save as an extra parameter.
Imports Recursos.Declaraciones
Imports Recursos
Public Class SectoresModiForm
    ''' <summary>
    ''' Carga los datos.
    ''' </summary>
    Public Overrides Function CargarDatos() As DataTable
        Return New DataTable
    End Function
    Public Overrides Sub CargarControles()
    End Sub
    Public Overrides Sub PostInicializacion()
    End Sub
    Public Overrides Function ValidarDatos() As Boolean
        Dim DT As New DataTable
        Try
            ValidarDatos = True

            ''Validamos el codigo 
            If uxtxtCodigo.Valor = String.Empty Then
                uxErrorProvider.SetError(uxtxtCodigo, "Por favor, introduzca un código.")
                ValidarDatos = False
            Else
                DT = Comun.Datos.Select("up_Sectores_Select", "@Codigo", uxtxtCodigo.Valor)

                If DT.Rows.Count > 0 Then
                    ' An empty myDataTable means nothing is being edited, so any match counts as a
                    ' duplicate. If it holds sector 5 and the lookup returns one row with IdSector
                    ' 5, the code is the record's own and passes; a second row or another id
                    ' fails.
                    If myDataTable.Rows.Count > 0 Then
                        'Si encontramos el codigo asi que retornamos mensaje de error
                        If DT.Rows.Count = 1 And CInt(DT.Rows(0)("IdSector")) = CInt((myDataTable.Rows(0)("IdSector"))) Then
                            uxErrorProvider.SetError(uxtxtCodigo, String.Empty)
                        Else
                            uxErrorProvider.SetError(uxtxtCodigo, "El código introducido ya existe.")
                            ValidarDatos = False
                        End If
                    Else
                        uxErrorProvider.SetError(uxtxtCodigo, "El código introducido ya existe.")
                        ValidarDatos = False
                    End If
                Else
                    uxErrorProvider.SetError(uxtxtCodigo, String.Empty)
                End If
            End If

            ' The name is checked even when the code failed, so both errors show at once.
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If
        Catch ex As Exception
            ' Any exception, for example from the lookup, fails validation and is logged rather
            ' than thrown.
            ValidarDatos = False
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Function
    Public Overrides Sub GuardarDatos(ByRef enlaces As Comun.Datos.GestorEnlaces)
        'Aqui podemos traer la identidad logada guardada en las variables globales.
        enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
    End Sub
End Class
