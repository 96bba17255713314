' Overrides of a base edit form: validation requires a non-empty name, and saving only adds the
' global identity id as an extra parameter.
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Utils
Imports Recursos
Imports Recursos.Comun.Datos
Imports System.Windows.Forms
Imports System.Data.SqlTypes
Public Class CnaeAñosModiForm

    ''' <summary>
    ''' Returns an empty table, so the form starts with no rows.
    ''' </summary>
    Public Overrides Function CargarDatos() As DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()
        'No hay nada que cargar
    End Sub

    Public Overrides Sub PostInicializacion()
        'No hay post inicialización.
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim Resultado As Boolean = True
            'Nombre
            If String.IsNullOrEmpty(Me.uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                Resultado = False
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If
            Return Resultado
        Catch ex As Exception
            ' Any exception is logged and reported as invalid.
            Log(ex, Me)
            Return False
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)
        ' Adds GLOBAL_IdIdentidad as the @IdIdentidad entry in enlaces' extra parameters.
        enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        'No hay nada que guardar.
    End Sub
End Class
