' Form that assigns owners of a chosen owner type to the work centre identified by Id, using an
' assignment panel with "available" and "assigned" grids. Picking a type in the combo loads the
' centre's assigned owners for that type and reconfigures the owner finder from that type's row,
' storing the search form's name in sFormulario. The finder button then opens that search form.
' Buscar fills the available grid. Saving goes through GuardarOtrosDatos, because GuardarDatos is
' empty and CargarDatos returns an empty table.
Imports Recursos.Comun.Datos
Imports Recursos.Declaraciones

Public Class CentrosTrabajoAsignaModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' Full type name of the owner type's search form, set on combo change and read by the finder
    ''' button; empty means the button does nothing.
    ''' </summary>
    Private sFormulario As String

    Public Overrides Sub CargarControles()

    End Sub

    Public Overrides Sub PostInicializacion()
        ' A type value of 0 means no owner type is selected, so nothing is loaded for it.
        If CInt(uxcmbTipoPropietario.Valor) <> 0 Then
            ' Assigned-list parameters are positional: 0 is the work centre, 1 is the owner type.
            uxPanelAsignacionPropietarios.ParametrosSelectAsignados(0).Value = Id
            uxPanelAsignacionPropietarios.ParametrosSelectAsignados(1).Value = uxcmbTipoPropietario.Valor
            uxPanelAsignacionPropietarios.CargaDatosAsignados()

            PreguntarAlGuardar = False
        End If
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            Return True
        Catch ex As Exception
            ValidarDatos = False
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)

    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        Try
            ' The panel's save parameters are addressed by name, so these keys must match the
            ' parameters of the panel's save procedure.
            uxPanelAsignacionPropietarios.ParametrosGuardar.Parametros.Item("@IdCentroTrabajo").ValorPorDefecto = CStr(Id)
            uxPanelAsignacionPropietarios.ParametrosGuardar.Parametros.Item("@IdIdentidad").ValorPorDefecto = CStr(GLOBAL_IdIdentidad)
            uxPanelAsignacionPropietarios.GuardaDatosAsignados()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable
    End Function

#Region " Operaciones Panel Asignacion "

    Private Sub uxbtnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnBuscar.Click
        Try
            ' Available-list filters are positional: type, name text, then the selected owner.
            uxPanelAsignacionPropietarios.ParametrosSelectDisponibles(0).Value = uxcmbTipoPropietario.Valor
            uxPanelAsignacionPropietarios.ParametrosSelectDisponibles(1).Value = uxtxtNombre.Valor
            ' An empty or zero finder value is sent as 0; otherwise the finder's own value is
            ' passed.
            uxPanelAsignacionPropietarios.ParametrosSelectDisponibles(2).Value = IIf(CInt(IsNullOrNothing(uxfndPropietario.Valor, 0)) = 0, 0, uxfndPropietario.Valor)
            uxPanelAsignacionPropietarios.CargaDatosDisponibles()

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbTipoPropietario_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbTipoPropietario.SelectedValueChanged
        ' Clears search results from the previous type so they are not shown under the new type.
        uxPanelAsignacionPropietarios.GridDisponibles.DataSource = Nothing

        If CInt(uxcmbTipoPropietario.Valor) <> 0 Then
            uxPanelAsignacionPropietarios.ParametrosSelectAsignados(0).Value = Id
            uxPanelAsignacionPropietarios.ParametrosSelectAsignados(1).Value = uxcmbTipoPropietario.Valor
            uxPanelAsignacionPropietarios.CargaDatosAsignados()
        End If

        ' Actualizamos el Buscador
        uxfndPropietario.TextoTextBox = ""
        uxfndPropietario.Valor = 0

        ' The owner type's row drives the finder's caption, filter parameter, value and display
        ' members, select procedure and search form.
        Dim dRowTipo As DataRow = SelectRegistro("up_CentrosTrabajoTiposPropietarios_Select", "@IdTipoPropietario", uxcmbTipoPropietario.Valor)
        If dRowTipo IsNot Nothing Then
            uxfndPropietario.Texto = CStr(dRowTipo("Nombre"))
            uxfndPropietario.NombreParametroFiltrado = CStr(IsNullOrNothing(dRowTipo("ParametroBuscar"), ""))
            uxfndPropietario.MiembroValor = CType(IsNullOrNothing(dRowTipo("RegistroId"), ""), String)
            uxfndPropietario.MiembroMostrar = CType(IsNullOrNothing(dRowTipo("RegistroMostrar"), ""), String)
            uxfndPropietario.ProcSelect = CType(IsNullOrNothing(dRowTipo("ProcedimientoSelect"), ""), String)
            sFormulario = CType(IsNullOrNothing(dRowTipo("Formulario"), ""), String)
        Else
            ' With no type row, the procedure and form are cleared so the finder button opens
            ' nothing.
            uxfndPropietario.ProcSelect = String.Empty
            sFormulario = String.Empty
        End If
    End Sub

    Private Sub uxfndPropietario_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPropietario.ClickBoton
        Try
            If CType(IsNullOrNothing(sFormulario, ""), String) <> "" Then
                ' Splits at the last dot; for "A.B.C" InStrRev gives 4, so the first part is "A.B"
                ' and the class is "C".
                Dim iPosClaseBusqueda As Integer = InStrRev(sFormulario, ".")
                Dim sNamespaceFormulario As String = Mid(sFormulario, 1, iPosClaseBusqueda - 1)
                Dim sClaseFormularioBusqueda As String = Mid(sFormulario, iPosClaseBusqueda + 1, sFormulario.Length - iPosClaseBusqueda)

                Dim o As System.Runtime.Remoting.ObjectHandle
                ' The text before the last dot is passed as the assembly name and the whole string
                ' as the type name.
                o = Activator.CreateInstance(sNamespaceFormulario, sFormulario)

                ' The created form may be either of two search-form types; the newer one is tried
                ' first.
                Dim frmFormularioBusqueda20 As Recursos.Comun.ControlUX.GalvaraFormBusqueda20 = TryCast(o.Unwrap(), Recursos.Comun.ControlUX.GalvaraFormBusqueda20)
                Dim frmFormularioBusqueda As Recursos.Comun.ControlUX.GalvaraFormBusqueda = TryCast(o.Unwrap(), Recursos.Comun.ControlUX.GalvaraFormBusqueda)

                If frmFormularioBusqueda20 IsNot Nothing Then
                    frmFormularioBusqueda20.ModoSeleccion = True
                    frmFormularioBusqueda20.ShowDialog()

                    ' After the modal search closes, its selected name and id are copied into the
                    ' finder, then the form is disposed.
                    uxfndPropietario.TextoTextBox = frmFormularioBusqueda20.NombreRegistroSeleccionado
                    uxfndPropietario.Valor = frmFormularioBusqueda20.IdRegistroSeleccionado
                    frmFormularioBusqueda20.Dispose()
                Else
                    frmFormularioBusqueda.ModoSeleccion = True
                    frmFormularioBusqueda.ShowDialog()

                    uxfndPropietario.TextoTextBox = frmFormularioBusqueda.NombreRegistroSeleccionado
                    uxfndPropietario.Valor = frmFormularioBusqueda.IdRegistroSeleccionado
                    frmFormularioBusqueda.Dispose()

                End If

            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region


End Class
