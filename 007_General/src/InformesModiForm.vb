' Overrides the hooks of a base edit form; only validation does real work, requiring a non-empty
' name before the data counts as valid.
Imports System.Windows.Forms
Imports Recursos
Imports Recursos.Comun.Datos


Public Class InformesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' Returns a new empty table, so the form starts with no loaded rows.
    ''' </summary>
    Public Overrides Function CargarDatos() As DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()
        Try
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub PostInicializacion()

    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim valido As Boolean = True

            ' A null or empty name flags the field; otherwise setting an empty message clears any
            ' error left from an earlier check.
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                valido = False
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If

            Return valido
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
            Return False
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef Enlaces As GestorEnlaces)

    End Sub

    Public Overrides Sub GuardarOtrosDatos()

    End Sub

End Class
