' Overrides the base form's hooks, and only validation does any work here: the code and name
' fields must both be non-empty, and the error provider shows a message for each field left blank.
' Loading returns an empty table, and the control-loading, post-initialisation and save hooks have
' no body.
Option Strict On
Option Explicit On

Imports System.Windows.Forms
Imports System.Drawing

Imports Recursos.Comun.ControlUX

Public Class PlataformasElearningModiForm

#Region " Funciones y subrutinas."

    Public Overrides Function CargarDatos() As System.Data.DataTable

        Return New DataTable

    End Function

    Public Overrides Sub CargarControles()

    End Sub

    Public Overrides Sub PostInicializacion()

    End Sub

    Public Overrides Function ValidarDatos() As Boolean

        Try

            ' The result starts as true and each failed check sets it to false, so both fields are
            ' checked and both errors show at once.
            ValidarDatos = True

            If String.IsNullOrEmpty(uxtxtCodigo.Valor) Then

                uxErrorProvider.SetError(uxtxtCodigo, "Por favor, introduzca un código.")
                ValidarDatos = False

            Else

                ' An empty message clears any error shown earlier on this field.
                uxErrorProvider.SetError(uxtxtCodigo, String.Empty)

            End If


            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then

                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                ValidarDatos = False

            Else

                uxErrorProvider.SetError(uxtxtNombre, String.Empty)

            End If

        Catch ex As Exception

            ' Any exception counts as failed validation and is then logged against this form.
            ValidarDatos = False

            Recursos.Comun.ControlErrores.Log(ex, Me)

        End Try

    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)


    End Sub

    Public Overrides Sub GuardarOtrosDatos()

    End Sub

#End Region


End Class
