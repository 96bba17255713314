' Overrides the base modification form's hooks: loading returns an empty table, control setup and
' extra saving do nothing, validation needs only a non-empty name, and saving adds the global
' identity id as an extra parameter.
Option Explicit On
Option Strict On

Imports System.Data.SqlClient
Imports Recursos
Imports Recursos.Comun

Public Class ConveniosModiForm
    Inherits Recursos.Comun.ControlUX.IntecoFormModi20


    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable
    End Function


    Public Overrides Sub CargarControles()
    End Sub

    Public Overrides Sub PostInicializacion()

    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            ValidarDatos = True
            ' Clearing first stops an error mark from an earlier attempt from staying once the
            ' name is filled in.
            uxErrorProvider.Clear()

            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca una denominación para el convenio.")
                Return False
            End If
        Catch ex As Exception
            ValidarDatos = False
            ' Any exception is logged and reported as invalid rather than thrown.
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
    End Sub

End Class
