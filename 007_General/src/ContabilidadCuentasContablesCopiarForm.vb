' Copies the chart of accounts from one fiscal year to another, each year picked from its own
' company's list. A caller may set the four Id properties first, and PostInicializacion preselects
' the combos from them. Choosing a company reloads that side's year combo, filtered by
' @IdSociedad. Choosing a year copies that year's general plan and digit count into read-out
' controls. ValidarDatos compares those values, and GuardarOtrosDatos runs the copy procedure with
' the two chosen year ids.
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlErrores
Imports Recursos.Declaraciones
Imports System.Data.SqlClient

Public Class ContabilidadCuentasContablesCopiarForm

#Region " Propiedades "

    ''' <summary>
    ''' Applies to all four Id properties: a value of zero or less means no preselection, because
    ''' PostInicializacion only applies values greater than 0.
    ''' </summary>
    Private iIdSociedadOrigen As Integer
    ''' <summary>Para especificar el elemento de la lista</summary>
    Public Property IdSociedadOrigen() As Integer
        Get
            Return iIdSociedadOrigen
        End Get
        Set(ByVal value As Integer)
            iIdSociedadOrigen = value
        End Set
    End Property

    Private iIdEjercicioOrigen As Integer
    ''' <summary>Para especificar el elemento de la lista</summary>
    Public Property IdEjercicioOrigen() As Integer
        Get
            Return iIdEjercicioOrigen
        End Get
        Set(ByVal value As Integer)
            iIdEjercicioOrigen = value
        End Set
    End Property

    Private iIdSociedadDestino As Integer
    ''' <summary>Para especificar el elemento de la lista</summary>
    Public Property IdSociedadDestino() As Integer
        Get
            Return iIdSociedadDestino
        End Get
        Set(ByVal value As Integer)
            iIdSociedadDestino = value
        End Set
    End Property

    Private iIdEjercicioDestino As Integer
    ''' <summary>Para especificar el elemento de la lista</summary>
    Public Property IdEjercicioDestino() As Integer
        Get
            Return iIdEjercicioDestino
        End Get
        Set(ByVal value As Integer)
            iIdEjercicioDestino = value
        End Set
    End Property

#End Region

#Region " Métodos "

    ''' <summary>
    ''' Returns an empty table, so no records load here; every list on the form comes from the
    ''' combos' own parameterised queries.
    ''' </summary>
    Public Overrides Function CargarDatos() As DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()

    End Sub

    ''' <summary>
    ''' Each side's company is set before its year. If setting a company raises its
    ''' SelectedValueChanged handler, the year combo is reloaded before the year is looked up. An
    ''' exception on any line skips the remaining ones and is only logged.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Try
            If iIdSociedadOrigen > 0 Then PonerValor(iIdSociedadOrigen, uxcmbSociedadOrigen.ComboBox)
            If iIdEjercicioOrigen > 0 Then PonerValor(iIdEjercicioOrigen, uxcmbEjercicioOrigen.ComboBox)
            If iIdSociedadDestino > 0 Then PonerValor(iIdSociedadDestino, uxcmbSociedadDestino.ComboBox)
            If iIdEjercicioDestino > 0 Then PonerValor(iIdEjercicioDestino, uxcmbEjercicioDestino.ComboBox)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            ' Starts True and each failed check sets it False. Both year checks run before
            ' returning, so both missing-year markers can show at once.
            ValidarDatos = True
            '##########################################################################################################################
            ' Se comprueba que se haya seleccionado un Ejercicio
            '##########################################################################################################################
            If CogeRegistroActual(uxcmbEjercicioOrigen.ComboBox) Is Nothing Then
                uxErrorProvider.SetError(uxcmbEjercicioOrigen, "Por favor, seleccione el ejercicio de origen.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxcmbEjercicioOrigen, String.Empty)
            End If

            If CogeRegistroActual(uxcmbEjercicioDestino.ComboBox) Is Nothing Then
                uxErrorProvider.SetError(uxcmbEjercicioDestino, "Por favor, seleccione el ejercicio de destino.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxcmbEjercicioDestino, String.Empty)
            End If


            '###########################################################################
            ' Los ejercicios de origen y destino no pueden ser el mismo
            '###########################################################################
            If Not ValidarDatos Then Return False
            ' This check is reached only when both years are selected. For example, origin 5 and
            ' destination 5 fail with the error placed on the destination combo; 5 and 6 pass on
            ' to the digit check.
            If CInt(uxcmbEjercicioOrigen.Valor) = CInt(uxcmbEjercicioDestino.Valor) Then
                uxErrorProvider.SetError(uxcmbEjercicioDestino, "El ejercicio de origen debe ser diferente al ejercicio de destino.")
                Return False


            Else
                uxErrorProvider.SetError(uxcmbEjercicioDestino, String.Empty)
            End If

            '###########################################################################
            ' No se permite copiar las cuentas contables si el número de digitos de los ejercicios de origen y destino 
            ' no coinciden.
            '###########################################################################
            If uxnudNumeroDigitosPlanContableEjercicioOrigen.Valor <> uxnudNumeroDigitosPlanContableEjercicioDestino.Valor Then
                ' The digit counts were filled from the selected year rows by the two Ejercicio
                ' SelectedValueChanged handlers. For example, 8 against 10 is rejected here, and 8
                ' against 8 passes.
                uxErrorProvider.SetError(uxcmbEjercicioDestino, "No se pueden copiar las cuentas contables porque el número de díjitos de los ejercicios de origen y destino no coinciden.")
                Return False
            Else
                uxErrorProvider.SetError(uxcmbEjercicioDestino, String.Empty)
            End If
        Catch ex As Exception
            ' Any exception makes validation fail, after it has been logged.
            ValidarDatos = False
            Log(ex, Me)
        End Try
    End Function

    Public Overrides Sub GuardarOtrosDatos()
        ' A new parameter set is built on every save, so no values carry over from an earlier run.
        Dim gpParamsAux As GestorParametros = New GestorParametros
        Try
            gpParamsAux.Add("@IdEjercicioOrigen", uxcmbEjercicioOrigen.Valor)
            gpParamsAux.Add("@IdEjercicioDestino", uxcmbEjercicioDestino.Valor)
            gpParamsAux.Add("@TipoEjecucion", 1)
            gpParamsAux.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            ' Only the year ids are sent, not the company ids, which just filter the year lists.
            ' If Execute throws, the exception is logged and the success message is skipped.
            Execute("up_cb_Ejercicios_CopiarCuentasContables", gpParamsAux)
            MsgBox("Las cuentas contables se han copiado correctamente.", MsgBoxStyle.OkOnly, "Copiar cuentas contables")
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

#Region " Eventos "

    Private Sub uxcmbSociedadOrigen_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbSociedadOrigen.SelectedValueChanged
        Try
            'Antes de cargar, reseteamos los parámetros anteriores
            uxcmbEjercicioOrigen.ParametrosSelect.Parametros.Clear()
            uxcmbEjercicioOrigen.ParametrosSelect.Parametros.Add("@IdSociedad", uxcmbSociedadOrigen.Valor)

            'Refrescamos los datos, porque cuando visualizamos la ventana los datos no se muestran si no tiene el foco
            uxcmbEjercicioOrigen.CargaDatosAhora()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbSociedadDestino_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbSociedadDestino.SelectedValueChanged
        Try
            'Antes de cargar, reseteamos los parámetros anteriores
            uxcmbEjercicioDestino.ParametrosSelect.Parametros.Clear()
            uxcmbEjercicioDestino.ParametrosSelect.Parametros.Add("@IdSociedad", uxcmbSociedadDestino.Valor)

            'Recargamos los datos del combo.
            uxcmbEjercicioDestino.CargaDatosAhora()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the same filter when the combo asks for data on its own. Any load it starts is
    ''' therefore limited to the currently selected origin company.
    ''' </summary>
    Private Sub uxcmbEjercicioOrigen_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbEjercicioOrigen.DatosNecesitados
        Try
            'Antes de cargar, reseteamos los parámetros anteriores
            uxcmbEjercicioOrigen.ParametrosSelect.Parametros.Clear()
            uxcmbEjercicioOrigen.ParametrosSelect.Parametros.Add("@IdSociedad", uxcmbSociedadOrigen.Valor)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbEjercicioOrigen_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbEjercicioOrigen.SelectedValueChanged
        Try
            ' CogeRegistroActual gives Nothing when no year is selected. In that case the plan and
            ' digit controls keep their previous values.
            Dim drSelected As DataRow = CogeRegistroActual(uxcmbEjercicioOrigen.ComboBox)

            If drSelected IsNot Nothing Then
                PonerValor(drSelected("IdPlanGeneral"), uxcmbPlanGeneralEjercicioOrigen.ComboBox)
                ' ValidarDatos compares this value against the destination's digit count before
                ' allowing the copy.
                PonerValor(drSelected("NumeroDigitosPlanContable"), uxnudNumeroDigitosPlanContableEjercicioOrigen.NumericUpDown)
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same role as the origin DatosNecesitados handler, filtering destination years by the
    ''' destination company.
    ''' </summary>
    Private Sub uxcmbEjercicioDestino_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbEjercicioDestino.DatosNecesitados
        Try
            'Antes de cargar, reseteamos los parámetros anteriores
            uxcmbEjercicioDestino.ParametrosSelect.Parametros.Clear()
            uxcmbEjercicioDestino.ParametrosSelect.Parametros.Add("@IdSociedad", uxcmbSociedadDestino.Valor)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbEjercicioDestino_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbEjercicioDestino.SelectedValueChanged
        Try
        ' Mirrors the origin handler: the destination year's row feeds the destination plan combo
        ' and the digit count that validation compares.
        Dim drSelected As DataRow = CogeRegistroActual(uxcmbEjercicioDestino.ComboBox)

        If drSelected IsNot Nothing Then
            PonerValor(drSelected("IdPlanGeneral"), uxcmbPlanGeneralEjercicioDestino.ComboBox)
            PonerValor(drSelected("NumeroDigitosPlanContable"), uxnudNumeroDigitosPlanContableEjercicioDestino.NumericUpDown)
        End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

End Class
