''' <summary>
''' Undoes the accounting close of a fiscal year. After initialization the form looks up the next
''' fiscal year for the same company and shows its details. It then runs
''' up_cb_Ejercicios_CierreContable in mode 0 to fill the profit-and-loss and closing grids for
''' review. Saving asks the user to confirm, then runs the same procedure in mode 2 with the same
''' pair of year ids. The destination year id is set only by CargarEjercicioDestino, so that lookup
''' must run before both procedure calls.
''' </summary>
Public Class ContabilidadEjerciciosCierreDeshacerForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    Public Property IdEjercicio As Integer

    Private iIdTipoPropietarioContabilidadAsientoApertura As Integer = 36
    Private iIdEjercicioDestino As Integer

    Private myTablaPYG As DataTable
    Private myTablaCierre As DataTable


#Region " Métodos "

    Public Sub New()

        MyBase.New()

        InitializeComponent()

    End Sub

#End Region

#Region " Funciones Heredadas "

    Public Overrides Sub PreInicializacion()

        ' Copies the id to the base Id only when it is positive; otherwise Id keeps its current
        ' value.
        If IdEjercicio > 0 Then
            Me.Id = IdEjercicio
        End If

    End Sub

    ''' <summary>
    ''' Returns an empty table, because the form's data comes from the stored-procedure calls in
    ''' PostInicializacion.
    ''' </summary>
    Public Overrides Function CargarDatos() As System.Data.DataTable

        Dim dt As New DataTable

        Return dt

    End Function

    Public Overrides Sub CargarControles()

    End Sub

    Public Overrides Sub PostInicializacion()

        Try

            ' The destination lookup must come first, because CargarDatosAsientos reads the
            ' iIdEjercicioDestino it sets.
            Call CargarEjercicioDestino()
            Call CargarDatosAsientos()

        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Public Overrides Function ValidarDatos() As Boolean

        Try
            ' Returns True only when the user picks OK; an exception is logged and gives False.
            Return MsgBox("Si está seguro de eliminar los asientos del cierre contable según los datos mostrados pulse [Aceptar]." & vbCrLf & _
                                  "En otro caso pulse [Cancelar]", MsgBoxStyle.OkCancel, "Deshacer cierre contable del ejercicio") = MsgBoxResult.Ok
        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
            Return False
        End Try

    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)

    End Sub

    Public Overrides Sub GuardarOtrosDatos()

        Dim parametros As New Recursos.Comun.Datos.GestorParametros

        Try

            parametros.Add("@IdEjercicioCierre", Me.IdEjercicio)
            parametros.Add("@IdEjercicioApertura", iIdEjercicioDestino)
            ' Mode 2, unlike the preview mode 0 used when loading, with the same year pair; errors
            ' are logged and not rethrown.
            parametros.Add("@TipoEjecucion", 2)
            parametros.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

            Recursos.Comun.Datos.SelectDataSet("up_cb_Ejercicios_CierreContable", parametros)

        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

#End Region

    Private Sub CargarEjercicioDestino()

        Dim parametros As New Recursos.Comun.Datos.GestorParametros

        Try

            parametros.Add("@IdSociedad", uxcmbSociedadCierre.Valor)
            ' A closing year Y is looked up as year Y + 1 for the same company.
            parametros.Add("@Año", CInt(uxtxtAñoCierre.Valor) + 1)

            Dim fila As DataRow = Recursos.Comun.Datos.SelectRegistro("up_cb_Ejercicios_Select", parametros)

            If Not fila Is Nothing Then
                iIdEjercicioDestino = CInt(fila("IdEjercicio"))
                Recursos.Comun.ControlUX.PonerValor(fila("Nombre"), uxtxtNombreApertura)
                Recursos.Comun.ControlUX.PonerValor(fila("NumeroDigitosPlanContable"), uxtxtNumeroDigitosApertura)
                Recursos.Comun.ControlUX.PonerValor(fila("FechaInicio"), uxpckFechaInicioApertura)
                Recursos.Comun.ControlUX.PonerValor(fila("FechaFin"), uxpckFechaFinApertura)
                Recursos.Comun.ControlUX.PonerValor(fila("Año"), uxtxtAñoApertura)
            Else
                Recursos.Comun.ControlUX.PonerValor(CInt(uxtxtAñoCierre.Valor) + 1, uxtxtAñoApertura)
                Recursos.Comun.ControlUX.PonerValor(uxpckFechaInicioCierre.Valor.AddYears(1), uxpckFechaInicioApertura)
                Recursos.Comun.ControlUX.PonerValor(uxpckFechaFinCierre.Valor.AddYears(1), uxpckFechaFinApertura)
            End If

        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub CargarDatosAsientos()

        Dim parametros As New Recursos.Comun.Datos.GestorParametros
        Dim ds As DataSet

        Try

            parametros.Add("@IdEjercicioCierre", Me.IdEjercicio)
            parametros.Add("@IdEjercicioApertura", iIdEjercicioDestino)
            parametros.Add("@TipoEjecucion", 0)
            parametros.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

            ds = Recursos.Comun.Datos.SelectDataSet("up_cb_Ejercicios_CierreContable", parametros)

            ' Needs at least three tables though only the first two are shown; otherwise the grids
            ' are not loaded.
            If Not ds Is Nothing AndAlso ds.Tables.Count > 2 Then

                myTablaPYG = ds.Tables(0)
                myTablaCierre = ds.Tables(1)

                Recursos.Comun.ControlUX.CargaGrid(myTablaPYG, uxgrdPYG, True, Recursos.Comun.ControlUX.MetodoFormato.ColorFila)
                Recursos.Comun.ControlUX.CargaGrid(myTablaCierre, uxgrdCierre, True, Recursos.Comun.ControlUX.MetodoFormato.ColorFila)

            End If

        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

End Class
