' Completes the overridable steps of an edit form: scrollbars on the notes box, a required name,
' and the identity id added as an extra save parameter; loading data and controls and saving other
' data do nothing.
Imports Recursos.Comun
Imports Recursos.Declaraciones

Public Class PaisesModiForm

#Region "Metodos Generador"


    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()
    End Sub

    Public Overrides Sub PostInicializacion()
        'Añadida esta linea al ser un campo multilinea
        uxtxtObservaciones.TextBox.ScrollBars = ScrollBars.Both
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            ' Starts true so that only an empty name or a thrown error makes validation fail; a
            ' non-empty name clears any earlier error mark.
            ValidarDatos = True
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                Return False
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If
        Catch ex As Exception
            ValidarDatos = False
            ControlErrores.Log(ex, Me)
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)
        'Añadido el identificador de la identidad
        enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
    End Sub

#End Region

End Class
