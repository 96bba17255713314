' Edit form for a material type where the overrides shown only validate input: the name must not
' be empty, and an error is shown or cleared beside the name box.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.DB
Imports System.Windows.Forms

Public Class TiposMaterialesModiForm
    Inherits Comun.ControlUX.GalvaraFormModi20

#Region " Métodos abstractos "

    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable()
    End Function

    Public Overrides Sub CargarControles()

    End Sub

    Public Overrides Sub PostInicializacion()
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            ValidarDatos = True

            ' A name made only of spaces passes this check.
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                ValidarDatos = False
            Else
                ' Setting an empty message removes an earlier error once a name is entered.
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If
        Catch ex As Exception
            ' Any exception counts as failed validation and is logged against this form instead of
            ' being raised.
            ValidarDatos = False
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
    End Sub

#End Region

End Class
