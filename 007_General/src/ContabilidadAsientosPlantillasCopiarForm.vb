' Copies templates from one fiscal year (ejercicio) to another, where each year belongs to a
' company (sociedad). The caller may set the four Id properties before the form opens, and
' PostInicializacion then preselects the matching combos. Picking a company reloads its year
' combo, filtered through the @IdSociedad parameter. Picking a year copies that year's general
' plan and digit count into read-side controls, which ValidarDatos then compares.
' GuardarOtrosDatos passes both years to a stored procedure and shows the text it returns.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX

Public Class ContabilidadAsientosPlantillasCopiarForm

    Public Enum AsientoPlantillaTipo
        PlanGeneral
        Ejercicio
    End Enum

    Private myAsientoPlantillaTipo As AsientoPlantillaTipo = AsientoPlantillaTipo.Ejercicio


    ''' <summary>
    ''' The four Id properties are plain backing fields read only by PostInicializacion, where a
    ''' value of zero or less leaves the matching combo untouched.
    ''' </summary>
    Private iIdSociedadOrigen As Integer
    Public Property IdSociedadOrigen() As Integer
        Get
            Return iIdSociedadOrigen
        End Get
        Set(ByVal value As Integer)
            iIdSociedadOrigen = value
        End Set
    End Property

    Private iIdEjercicioOrigen As Integer
    Public Property IdEjercicioOrigen() As Integer
        Get
            Return iIdEjercicioOrigen
        End Get
        Set(ByVal value As Integer)
            iIdEjercicioOrigen = value
        End Set
    End Property

    Private iIdSociedadDestino As Integer
    Public Property IdSociedadDestino() As Integer
        Get
            Return iIdSociedadDestino
        End Get
        Set(ByVal value As Integer)
            iIdSociedadDestino = value
        End Set
    End Property

    Private iIdEjercicioDestino As Integer
    Public Property IdEjercicioDestino() As Integer
        Get
            Return iIdEjercicioDestino
        End Get
        Set(ByVal value As Integer)
            iIdEjercicioDestino = value
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty table, so the form loads no rows of its own; all work goes through
    ''' GuardarOtrosDatos.
    ''' </summary>
    Public Overrides Function CargarDatos() As DataTable
        Return New DataTable()
    End Function

    Public Overrides Sub CargarControles()

    End Sub

    Public Overrides Sub PostInicializacion()

        ' Each company is set before its year. If selecting a company raises SelectedValueChanged,
        ' its handler reloads the year list for that company, so the year is then looked up in the
        ' right list.
        Try
            ' Sociedad
            If Me.iIdSociedadOrigen > 0 Then
                PonerValor(Me.iIdSociedadOrigen, uxcmbSociedadOrigen.ComboBox)
            End If

            ' Ejercicio
            If Me.iIdEjercicioOrigen > 0 Then
                PonerValor(Me.iIdEjercicioOrigen, uxcmbEjercicioOrigen.ComboBox)
            End If

            ' Sociedad
            If Me.iIdSociedadDestino > 0 Then
                PonerValor(Me.iIdSociedadDestino, uxcmbSociedadDestino.ComboBox)
            End If

            ' Ejercicio
            If Me.iIdEjercicioDestino > 0 Then
                PonerValor(Me.iIdEjercicioDestino, uxcmbEjercicioDestino.ComboBox)
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Returns False if validation fails or throws. Each check sets or clears its own ErrorProvider
    ''' message, so stale errors disappear on a retry.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean

        Try
            Dim bContinuarProceso As Boolean
            bContinuarProceso = True

            ' Ejercicio Origen
            If CogeRegistroActual(uxcmbEjercicioOrigen.ComboBox) Is Nothing Then
                uxErrorProvider.SetError(uxcmbEjercicioOrigen, "Por favor, seleccione el ejercicio de origen.")
                bContinuarProceso = False
            Else
                uxErrorProvider.SetError(uxcmbEjercicioOrigen, String.Empty)
            End If

            ' Ejercicio Destino
            If CogeRegistroActual(uxcmbEjercicioDestino.ComboBox) Is Nothing Then
                uxErrorProvider.SetError(uxcmbEjercicioDestino, "Por favor, seleccione el ejercicio de destino.")
                bContinuarProceso = False
            Else
                uxErrorProvider.SetError(uxcmbEjercicioDestino, String.Empty)
            End If

            ' Que el destino sea distinto del origen
            If bContinuarProceso Then
                If CInt(uxcmbEjercicioOrigen.Valor) = CInt(uxcmbEjercicioDestino.Valor) Then
                    uxErrorProvider.SetError(uxcmbEjercicioDestino, "El ejercicio de origen debe ser diferente al ejercicio de destino.")
                    bContinuarProceso = False
                Else
                    uxErrorProvider.SetError(uxcmbEjercicioDestino, String.Empty)
                    ' The digit counts were filled by the year SelectedValueChanged handlers. For
                    ' example, origin 8 and destination 10 block the copy, while 8 and 8 pass.
                    If uxnudNumeroDigitosPlanContableEjercicioOrigen.Valor <> uxnudNumeroDigitosPlanContableEjercicioDestino.Valor Then
                        uxErrorProvider.SetError(uxcmbEjercicioDestino, "No se pueden copiar las plantillas porque el número de díjitos de los ejercicios de origen y destino no coinciden.")
                        bContinuarProceso = False
                    Else
                        uxErrorProvider.SetError(uxcmbEjercicioDestino, String.Empty)
                    End If
                End If
            End If

            Return bContinuarProceso

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Failures are logged, not rethrown, so the user sees no result message when the call fails.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()

        Dim myParametros As New Comun.Datos.GestorParametros
        Dim sDescripcionResultado As String = String.Empty

        Try
            myParametros.Add("@IdEjercicioOrigen", uxcmbEjercicioOrigen.Valor)
            myParametros.Add("@IdEjercicioDestino", uxcmbEjercicioDestino.Valor)
            ' Besides the two year ids, the procedure receives the global identity from
            ' Declaraciones.
            myParametros.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
            ' The output parameter starts as an empty string and is filled by the procedure.
            myParametros.Add("@DescripcionResultado", sDescripcionResultado, ParameterDirection.Output)
            ' A string output parameter needs an explicit size; 2000 limits how much of the
            ' returned text comes back.
            CType(myParametros, Comun.Datos.GestorParametros).Item("@DescripcionResultado").Size = 2000

            Comun.Datos.Execute("up_cb_AsientosPlantillas_DeEjerciciosCopiar", myParametros)
            ' The output value can be read only after Execute returns, and its text is shown to
            ' the user unchanged.
            sDescripcionResultado = CStr(myParametros("@DescripcionResultado").Value)

            MsgBox(sDescripcionResultado, MsgBoxStyle.OkOnly, "Copiar plantillas de asientos")

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Private Sub uxcmbSociedadOrigen_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbSociedadOrigen.SelectedValueChanged

        Try
            uxcmbEjercicioOrigen.ParametrosSelect.Parametros.Clear()
            uxcmbEjercicioOrigen.ParametrosSelect.Parametros.Add("@IdSociedad", uxcmbSociedadOrigen.Valor)
            uxcmbEjercicioOrigen.CargaDatosAhora()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Same as the origin handler, but for the destination company and year combos.
    ''' </summary>
    Private Sub uxcmbSociedadDestino_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbSociedadDestino.SelectedValueChanged

        Try
            uxcmbEjercicioDestino.ParametrosSelect.Parametros.Clear()
            uxcmbEjercicioDestino.ParametrosSelect.Parametros.Add("@IdSociedad", uxcmbSociedadDestino.Valor)
            uxcmbEjercicioDestino.CargaDatosAhora()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Runs when the year combo asks for data, so any load, not only one started by a company
    ''' change, filters by the current origin company.
    ''' </summary>
    Private Sub uxcmbEjercicioOrigen_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbEjercicioOrigen.DatosNecesitados

        Try
            uxcmbEjercicioOrigen.ParametrosSelect.Parametros.Clear()
            uxcmbEjercicioOrigen.ParametrosSelect.Parametros.Add("@IdSociedad", uxcmbSociedadOrigen.Valor)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' When no year is selected, the plan and digit controls keep their previous values.
    ''' </summary>
    Private Sub uxcmbEjercicioOrigen_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbEjercicioOrigen.SelectedValueChanged

        Dim myDataRowView As DataRow

        Try
            myDataRowView = CogeRegistroActual(uxcmbEjercicioOrigen.ComboBox)
            If myDataRowView IsNot Nothing Then
                ' The plan and digit count come from columns of the selected year row, so the year
                ' query must return IdPlanGeneral and NumeroDigitosPlanContable.
                PonerValor(myDataRowView("IdPlanGeneral"), uxcmbPlanGeneralEjercicioOrigen.ComboBox)
                PonerValor(myDataRowView("NumeroDigitosPlanContable"), uxnudNumeroDigitosPlanContableEjercicioOrigen.NumericUpDown)
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Destination counterpart of the origin DatosNecesitados handler, reading the destination
    ''' company.
    ''' </summary>
    Private Sub uxcmbEjercicioDestino_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbEjercicioDestino.DatosNecesitados

        Try
            uxcmbEjercicioDestino.ParametrosSelect.Parametros.Clear()
            uxcmbEjercicioDestino.ParametrosSelect.Parametros.Add("@IdSociedad", uxcmbSociedadDestino.Valor)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the destination plan and digit count that ValidarDatos compares against the origin.
    ''' </summary>
    Private Sub uxcmbEjercicioDestino_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbEjercicioDestino.SelectedValueChanged

        Dim myDataRowView As DataRow

        Try
            myDataRowView = CogeRegistroActual(uxcmbEjercicioDestino.ComboBox)
            If myDataRowView IsNot Nothing Then
                PonerValor(myDataRowView("IdPlanGeneral"), uxcmbPlanGeneralEjercicioDestino.ComboBox)
                PonerValor(myDataRowView("NumeroDigitosPlanContable"), uxnudNumeroDigitosPlanContableEjercicioDestino.NumericUpDown)
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

End Class
