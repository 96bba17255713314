' Edit form for one analytic ledger account that belongs to a company and a fiscal year. The base
' form drives the steps. PostInicializacion fills the company and year combos, and ValidarDatos
' checks the required fields and whether the code is already used, through a stored procedure.
' Changing the company reloads the year combo filtered by that company. Callers can set IdSociedad
' and IdEjercicio before the form opens in creation mode so both combos start preselected.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Miscelanea

Public Class ContabilidadAnaliticaCuentasContablesModiForm
    Inherits GalvaraFormModi20

#Region "Propiedades"

    ''' <summary>
    ''' Company to preselect in creation mode. Zero or a negative value means no preselection.
    ''' </summary>
    Private _IdSociedad As Integer

    Public Property IdSociedad() As Integer
        Get
            Return _IdSociedad
        End Get
        Set(ByVal value As Integer)
            _IdSociedad = value
        End Set
    End Property


    ''' <summary>
    ''' Fiscal year to preselect in creation mode. Zero or a negative value means no preselection.
    ''' </summary>
    Private _IdEjercicio As Integer

    Public Property IdEjercicio() As Integer
        Get
            Return _IdEjercicio
        End Get
        Set(ByVal value As Integer)
            _IdEjercicio = value
        End Set
    End Property

#End Region

#Region "Declaraciones de constructores"
#End Region

#Region "Métodos"

#Region "Métodos públicos"

    Public Overrides Function CargarDatos() As DataTable

        ' Returns an empty table instead of running a query.
        Return New DataTable

    End Function

    Public Overrides Sub CargarControles()

    End Sub

    'Post inicialización del formulario.
    Public Overrides Sub PostInicializacion()

        Try

            ' The company is set before the year. If setting the company raises
            ' SelectedValueChanged, the year combo is reloaded for that company before the year
            ' value is placed in it.
            If TipoApertura = TipoAperturaFormularioModificacion.Creacion Then

                If IdSociedad > 0 Then

                    PonerValor(IdSociedad, uxcmbSociedad.ComboBox)

                End If

                If IdEjercicio > 0 Then

                    PonerValor(IdEjercicio, uxcmbEjercicio)

                End If

            ElseIf TipoApertura = TipoAperturaFormularioModificacion.Modificacion Then

                ' In modification mode the company and year are locked, so an existing account
                ' cannot be moved. Their values come from the first row of myDataTable, which must
                ' hold at least one row.
                uxcmbSociedad.Enabled = False
                uxcmbEjercicio.Enabled = False

                PonerValor(myDataTable.Rows(0).Item("IdSociedad"), uxcmbSociedad.ComboBox)
                PonerValor(myDataTable.Rows(0).Item("IdEjercicio"), uxcmbEjercicio)

            End If

        Catch ex As Exception

            Log(ex, Me)

        End Try

    End Sub

    'Valida los datos correctos del formulario.
    Public Overrides Function ValidarDatos() As Boolean

        'Variables
        Dim gestorParametros As New GestorParametros
        Dim dataRow As DataRow

        Try
            ' Every check runs even after one fails, so all field errors show at once.
            ValidarDatos = True

            If CogeRegistroActual(uxcmbSociedad.ComboBox) Is Nothing Then
                uxErrorProvider.SetError(uxcmbSociedad, "Por favor, seleccione la sociedad.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxcmbSociedad, String.Empty)
            End If

            If CogeRegistroActual(uxcmbEjercicio.ComboBox) Is Nothing Then
                uxErrorProvider.SetError(uxcmbEjercicio, "Por favor, seleccione el ejercicio.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxcmbEjercicio, String.Empty)
            End If

            If String.IsNullOrEmpty(uxtxtCodigoCuenta.Valor.Trim) Then
                uxErrorProvider.SetError(uxtxtCodigoCuenta, "Por favor, introduzca el código.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtCodigoCuenta, String.Empty)
            End If

            ' The duplicate lookup runs even when earlier checks have failed. The code value is
            ' sent untrimmed.
            gestorParametros.Add("@IdSociedad", uxcmbSociedad.Valor)
            gestorParametros.Add("@IdEjercicio", uxcmbEjercicio.Valor)
            gestorParametros.Add("@CodigoCuenta", uxtxtCodigoCuenta.Valor)

            dataRow = SelectRegistro("up_cb_CuentasContablesAnalitica_Select", gestorParametros)

            ' A match with another id means the code is already taken in that company and year.
            ' When editing Id 5, a returned id of 5 is the record itself and passes, while 8
            ' fails. The ElseIf clears the error only for a non-blank code, so the earlier
            ' "introduce code" message stays.
            If Not dataRow Is Nothing AndAlso CInt(dataRow("IdCuentaContableAnalitica")) <> Id Then
                uxErrorProvider.SetError(uxtxtCodigoCuenta, "La cuenta analítica introducida ya existe en el ejercicio seleccionado.")
                ValidarDatos = False
            ElseIf Not String.IsNullOrEmpty(uxtxtCodigoCuenta.Valor.Trim) Then
                uxErrorProvider.SetError(uxtxtCodigoCuenta, String.Empty)
            End If

            If String.IsNullOrEmpty(uxtxtNombre.Valor.Trim) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If

        Catch ex As Exception

            ' Any exception marks the form as invalid.
            ValidarDatos = False

            Log(ex, Me)

        End Try

    End Function

    'Guarda los datos del formulario
    Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)

        'Se introducen los parámetros necesarios para guardar los datos
        enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

    End Sub

    'Guarda otros datos con lógica específica del formulario.
    Public Overrides Sub GuardarOtrosDatos()
    End Sub

#End Region

#Region "Métodos privados"

#End Region

#End Region

    Private Sub uxcmbSociedad_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbSociedad.SelectedValueChanged
        Try

            ' Clearing first keeps @IdSociedad from being added twice across repeated changes.
            uxcmbEjercicio.ParametrosSelect.Parametros.Clear()
            uxcmbEjercicio.ParametrosSelect.Parametros.Add("@IdSociedad", uxcmbSociedad.Valor)

            ' Reloads the year list for the newly selected company.
            uxcmbEjercicio.CargaDatosAhora()

        Catch ex As Exception

            ' Errors are logged and not rethrown.
            Log(ex, Me)

        End Try
    End Sub

End Class
