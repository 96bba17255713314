' Lets the user assign owners to the shipping address record given by Id. Choosing an owner type
' loads that type's assigned owners into the assignment panel. It also reads a per-type
' configuration row that sets up the owner finder and the search form to open. The search button
' fills the panel's available list from the type, name and chosen owner. Saving runs only through
' GuardarOtrosDatos, since CargarDatos, CargarControles and GuardarDatos do no work. sFormulario
' carries the search form name from the type change to the finder button, so a type must be picked
' before any search form can open.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos
Imports Recursos.Declaraciones

Public Class DireccionesEnvioAsignaModiForm
    Inherits GalvaraFormModi20
    ''' <summary>
    ''' Full name of the search form for the current owner type, in the form "Assembly.Class"; it is
    ''' empty when the type has no configuration row.
    ''' </summary>
    Dim sFormulario As String

#Region "GalvaraFormModi"

    Public Overrides Function CargarDatos() As DataTable 'DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()

    End Sub

    ''' <summary>
    ''' Loads assigned owners only when a type is already selected, then sets PreguntarAlGuardar to
    ''' False after that load.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        If CInt(uxcmbTipoPropietario.Valor) <> 0 Then
            uxPanelAsignacionPropietarios.ParametrosSelectAsignados(0).Value = Id
            uxPanelAsignacionPropietarios.ParametrosSelectAsignados(1).Value = uxcmbTipoPropietario.Valor
            uxPanelAsignacionPropietarios.CargaDatosAsignados()
            PreguntarAlGuardar = False
        End If
    End Sub


    Private Sub uxbtnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnBuscar.Click
        Try
            uxPanelAsignacionPropietarios.ParametrosSelectDisponibles(0).Value = uxcmbTipoPropietario.Valor
            uxPanelAsignacionPropietarios.ParametrosSelectDisponibles(1).Value = uxtxtNombre.Valor
            ' A null or zero finder value is sent as 0; any other value is the selected owner id,
            ' which narrows the available list.
            uxPanelAsignacionPropietarios.ParametrosSelectDisponibles(2).Value = IIf(CInt(IsNullOrNothing(uxfndPropietario.Valor, 0)) = 0, 0, uxfndPropietario.Valor)
            uxPanelAsignacionPropietarios.CargaDatosDisponibles()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbTipoPropietario_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbTipoPropietario.SelectedValueChanged
        'para borrar los datos del grid de disponibles
        uxPanelAsignacionPropietarios.GridDisponibles.DataSource = Nothing
        'recargamos el pase
        If CInt(uxcmbTipoPropietario.Valor) <> 0 Then
            uxPanelAsignacionPropietarios.ParametrosSelectAsignados(0).Value = Id
            uxPanelAsignacionPropietarios.ParametrosSelectAsignados(1).Value = uxcmbTipoPropietario.Valor
            uxPanelAsignacionPropietarios.CargaDatosAsignados()
        End If
        ' The finder is reset so an owner from the old type cannot remain selected.
        uxfndPropietario.TextoTextBox = "" 'el label no se limpia automático.
        uxfndPropietario.Valor = 0
        ' Each column of this row configures the finder (label, filter parameter, value and
        ' display members, select procedure) or names the search form.
        Dim Row As DataRow = SelectRegistro("up_DireccionesEnvioTiposPropietarios_Select", "@IdTipoPropietario", uxcmbTipoPropietario.Valor)
        If Row IsNot Nothing Then
            uxfndPropietario.Texto = CStr(Row("Nombre"))
            uxfndPropietario.NombreParametroFiltrado = CStr(IsNullOrNothing(Row("ParametroBuscar"), ""))
            uxfndPropietario.MiembroValor = CStr(IsNullOrNothing(Row("RegistroId"), ""))
            uxfndPropietario.MiembroMostrar = CStr(IsNullOrNothing(Row("RegistroMostrar"), ""))
            uxfndPropietario.ProcSelect = CStr(IsNullOrNothing(Row("ProcedimientoSelect"), ""))
            sFormulario = CStr(IsNullOrNothing(Row("Formulario"), ""))
        Else
            uxfndPropietario.ProcSelect = String.Empty
            sFormulario = String.Empty
        End If
    End Sub


    Private Sub uxfndPropietario_ClickBoton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfndPropietario.ClickBoton
        Try
            ' Does nothing when the current type has no search form name.
            If CStr(IsNullOrNothing(sFormulario, "")) <> "" Then
                ' Splits at the last dot: for "A.B.C", n is 4, the assembly is "A.B" and the class
                ' is "C".
                Dim n As Integer = InStrRev(sFormulario, ".")
                Dim sNombreEnsamblado As String = Mid(sFormulario, 1, n - 1)
                Dim sNombreClase As String = Mid(sFormulario, n + 1, sFormulario.Length - n)
                ' The type name passed here is the whole string, not only the class part.
                Dim oHandle As System.Runtime.Remoting.ObjectHandle = Activator.CreateInstance(sNombreEnsamblado, sFormulario)
                ' The instance is first tried as the newer search form; if that cast fails, the
                ' older form type is used instead.
                Dim FormBusqueda20 As GalvaraFormBusqueda20 = TryCast(oHandle.Unwrap(), GalvaraFormBusqueda20)
                Dim FormBusqueda As GalvaraFormBusqueda = TryCast(oHandle.Unwrap(), GalvaraFormBusqueda)
                If FormBusqueda20 IsNot Nothing Then
                    FormBusqueda20.ModoSeleccion = True
                    FormBusqueda20.ShowDialog()
                    uxfndPropietario.TextoTextBox = FormBusqueda20.NombreRegistroSeleccionado
                    ' The finder receives the name and id from the dialog after it closes, and the
                    ' form is then disposed.
                    uxfndPropietario.Valor = FormBusqueda20.IdRegistroSeleccionado
                    FormBusqueda20.Dispose()
                Else
                    FormBusqueda.ModoSeleccion = True
                    FormBusqueda.ShowDialog()
                    uxfndPropietario.TextoTextBox = FormBusqueda.NombreRegistroSeleccionado
                    uxfndPropietario.Valor = FormBusqueda.IdRegistroSeleccionado
                    FormBusqueda.Dispose()
                End If
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            ' Always returns True, so validation never blocks a save.
            Return True
        Catch ex As Exception
            Log(ex, Me)
            Return False
        End Try
    End Function


    Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)
    End Sub


    Public Overrides Sub GuardarOtrosDatos()
        Try
            ' The address Id and the global identity are set as string defaults before the panel
            ' writes its assigned rows.
            uxPanelAsignacionPropietarios.ParametrosGuardar.Parametros("@IdDireccionEnvio").ValorPorDefecto = CStr(Id)
            uxPanelAsignacionPropietarios.ParametrosGuardar.Parametros("@IdIdentidad").ValorPorDefecto = CStr(GLOBAL_IdIdentidad)
            uxPanelAsignacionPropietarios.GuardaDatosAsignados()
        Catch ex As Exception
            ' Rethrows so the caller sees a failed save instead of having it logged and ignored.
            Throw
        End Try
    End Sub


#End Region

End Class
