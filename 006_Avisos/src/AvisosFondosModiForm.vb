Public Class AvisosFondosModiForm

#Region "Cargar Datos"

    ''' <summary>
    ''' Permite la carga de datos que se van a mostrar en los controles.
    ''' </summary>
    ''' <returns> Un DataTable </returns>
    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable
    End Function


#End Region

    Public Overrides Sub CargarControles()
    End Sub

#Region "Lanzado al iniciar el Formulario / Mientras se carga en la variable lista los controles que .."

    ''' <summary>
    ''' Llamada Post Inicilización del formulario Modificar /Añadir para que cada pantalla pueda realizar
    ''' modificaciones antes de mostrar los datos.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
    End Sub

    Public Overrides Function ValidarDatos() As Boolean

        Try

            ' Every field is checked, so all empty ones are flagged at once. A filled field has
            ' its old error cleared.
            ValidarDatos = True

            ' Trim makes a field holding only spaces count as empty.
            If String.IsNullOrEmpty(uxtxtNombre.Valor.Trim()) Then
                Me.uxErrorProvider.SetError(Me.uxtxtNombre, "Por favor, introduzca un nombre.")
                ValidarDatos = False
            Else
                Me.uxErrorProvider.SetError(Me.uxtxtNombre, String.Empty)
            End If

            If String.IsNullOrEmpty(uxtxtCabecera.Valor.Trim()) Then
                Me.uxErrorProvider.SetError(Me.uxtxtCabecera, "Por favor, introduzca la cabecera.")
                ValidarDatos = False
            Else
                Me.uxErrorProvider.SetError(Me.uxtxtCabecera, String.Empty)
            End If

            If String.IsNullOrEmpty(uxtxtPie.Valor.Trim()) Then
                Me.uxErrorProvider.SetError(Me.uxtxtPie, "Por favor, introduzca el pie.")
                ValidarDatos = False
                Exit Try
            Else
                Me.uxErrorProvider.SetError(Me.uxtxtPie, String.Empty)
            End If


        Catch ex As Exception
            ' Any exception here fails validation and is logged rather than thrown.
            ValidarDatos = False
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Function
#End Region

#Region "Guardar Datos"

    ''' <summary>
    ''' Permite guardar los datos de los controles.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        ' Added alongside the field parameters on every save.
        enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

    End Sub


    ''' <summary>
    ''' Permite guardar los datos que corresponden a otras tablas distintas a las que va asociado el formulario
    ''' en funcion de los datos que se recuperen.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
    End Sub
#End Region

   
End Class
