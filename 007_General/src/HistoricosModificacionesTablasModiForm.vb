''' <summary>
''' Edit form that validates a required name and, on save, adds the current application and identity
''' ids as extra parameters to the link manager it is passed. A designer-visible flag, default True,
''' is copied to the menu grid during PreInicializacion, before the base runs. Data loading returns
''' an empty table.
''' </summary>
Public Class HistoricosModificacionesTablasModiForm

#Region " Propiedades "

    'Menu grid
    Private bPermitirConfiguracionMenuGrid As Boolean = True

    <ComponentModel.Category("Varios (acceso a datos)")> _
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Description("Obtiene o establece si permite la configuracion del Menu Grid.")> _
    Public Property PermitirConfiguracionMenuGrid() As Boolean
        Get
            Return bPermitirConfiguracionMenuGrid
        End Get
        Set(ByVal value As Boolean)
            Me.bPermitirConfiguracionMenuGrid = value
        End Set
    End Property

#End Region

#Region " Métodos "

    Public Overrides Sub PreInicializacion()
        'Menu grid
        uxMenuGrid.PermitirConfiguracion = Me.bPermitirConfiguracionMenuGrid

        MyBase.PreInicializacion()
    End Sub

    Public Overrides Function CargarDatos() As System.Data.DataTable
        ' The table has no columns or rows.
        Return New System.Data.DataTable()
    End Function

    Public Overrides Sub CargarControles()


    End Sub

    Public Overrides Sub PostInicializacion()

    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim bRet As Boolean = True


            ' A name of only spaces passes, since IsNullOrEmpty does not trim.
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                bRet = False
            Else
                ' Clears any earlier error on the field.
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If

            Return bRet
        Catch ex As Exception
            ' Any exception is logged and the data is reported invalid.
            Recursos.Comun.ControlErrores.Log(ex, Me)
            Return False
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        ' Only the application id goes through CStr; the identity id is added unconverted.
        enlaces.ParametrosExtra.Add("@IdAplicacion", CStr(Recursos.Declaraciones.GLOBAL_IdAplicacion))
        enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()

    End Sub

#End Region

End Class
