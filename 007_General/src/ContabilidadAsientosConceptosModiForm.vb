' Edit form for a concept: it requires a non-empty concept text before saving and adds the current
' global identity id to the save parameters, leaving the load and setup steps empty.
Imports Recursos
Imports Recursos.Comun

Public Class ContabilidadAsientosConceptosModiForm
    Inherits Comun.ControlUX.GalvaraFormModi20

#Region "Implementación de funciones abstractas"
#Region "Funciones de carga de datos"
    Public Overrides Function CargarDatos() As DataTable
        ' An empty table is returned, so no existing rows are loaded into the form.
        Return New DataTable()
    End Function

    Public Overrides Sub CargarControles()
    End Sub
#End Region

#Region "Funciones a sobreescribir"
    Public Overrides Sub PostInicializacion()
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            ValidarDatos = True
            ' An empty or null concept flags the text box and returns False; a non-empty one
            ' clears the flag, and any exception is logged and yields False.
            If String.IsNullOrEmpty(uxtxtConcepto.Valor) Then
                Me.uxErrorProvider.SetError(uxtxtConcepto, "Por favor, introduzca un concepto.")
                Return False
            End If
            Me.uxErrorProvider.SetError(uxtxtConcepto, String.Empty)

        Catch ex As Exception
            ValidarDatos = False
            ControlErrores.Log(ex, Me)
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Comun.Datos.GestorEnlaces)
        ' The value is read from the global declarations at save time.
        enlaces.ParametrosExtra.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
    End Sub
#End Region
#End Region

End Class
