' Assigns owners of a chosen owner type to a contact person. Choosing an owner type reloads the
' owners already assigned to this record. It also configures the owner finder from the row
' returned by up_PersonasContactoTiposPropietarios_Select, including the search form name kept in
' sFormulario. The search button fills the available list, filtered by type, name and an optional
' picked owner. The finder button opens the configured search form by reflection. Saving writes
' the assignments through the panel in GuardarOtrosDatos.
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos
Imports Recursos.Declaraciones

Public Class PersonasContactoAsignaModiForm

    ''' <summary>
    ''' Holds "Assembly.Type" for the current owner type's search form. It is set when the type
    ''' changes and read when the finder button is clicked, and is empty when the type has no
    ''' configuration row.
    ''' </summary>
    Private sFormulario As String

    Public Overrides Function CargarDatos() As DataTable

        Return New DataTable

    End Function

    Public Overrides Sub CargarControles()

    End Sub

    Public Overrides Sub PostInicializacion()
        ' A type value of 0 means no owner type is chosen, so nothing is loaded and the save
        ' prompt is left as it was.
        If CInt(uxcmbTipoPropietario.Valor) <> 0 Then
            uxPanelAsignacionPropietarios.ParametrosSelectAsignados.Item(0).Value = Me.Id
            uxPanelAsignacionPropietarios.ParametrosSelectAsignados.Item(1).Value = uxcmbTipoPropietario.Valor
            uxPanelAsignacionPropietarios.CargaDatosAsignados()
            Me.PreguntarAlGuardar = False
        End If
    End Sub

    Private Sub uxbtnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnBuscar.Click
        Try
            uxPanelAsignacionPropietarios.ParametrosSelectDisponibles.Item(0).Value = uxcmbTipoPropietario.Valor
            uxPanelAsignacionPropietarios.ParametrosSelectDisponibles.Item(1).Value = uxtxtNombre.Valor
            ' An empty finder gives 0, so no single owner is filtered. For example, Nothing
            ' becomes 0 and 15 stays 15.
            uxPanelAsignacionPropietarios.ParametrosSelectDisponibles.Item(2).Value = IIf(CInt(IsNullOrNothing(uxfndPropietario.Valor, 0)) = 0, 0, uxfndPropietario.Valor)
            uxPanelAsignacionPropietarios.CargaDatosDisponibles()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbTipoPropietario_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoPropietario.SelectedValueChanged
        Dim dt As New DataTable
        ' Clears the available grid so rows found for the previous type do not stay beside the new
        ' type's assigned list.
        uxPanelAsignacionPropietarios.GridDisponibles.DataSource = Nothing
        If CInt(uxcmbTipoPropietario.Valor) <> 0 Then
            uxPanelAsignacionPropietarios.ParametrosSelectAsignados.Item(0).Value = Me.Id
            uxPanelAsignacionPropietarios.ParametrosSelectAsignados.Item(1).Value = uxcmbTipoPropietario.Valor
            uxPanelAsignacionPropietarios.CargaDatosAsignados()
        End If

        'Asigna los parámetros del label buscar.
        uxfndPropietario.TextoTextBox = ""
        ' Resets the finder so an owner id picked under the previous type is not sent to the next
        ' search.
        uxfndPropietario.Valor = 0

        dt = [Select]("up_PersonasContactoTiposPropietarios_Select", "@IdTipoPropietario", uxcmbTipoPropietario.Valor)
        If dt.Rows.Count > 0 Then
            uxfndPropietario.NombreParametroFiltrado = IsNullOrNothing(dt.Rows.Item(0).Item("ParametroBuscar"), "")
            uxfndPropietario.MiembroValor = IsNullOrNothing(dt.Rows.Item(0).Item("RegistroId"), "")
            uxfndPropietario.MiembroMostrar = IsNullOrNothing(dt.Rows.Item(0).Item("RegistroMostrar"), "")
            uxfndPropietario.ProcSelect = IsNullOrNothing(dt.Rows.Item(0).Item("ProcedimientoSelect"), "")
            sFormulario = IsNullOrNothing(dt.Rows.Item(0).Item("Formulario"), "")
        Else
            uxfndPropietario.ProcSelect = String.Empty
            sFormulario = String.Empty
        End If
    End Sub

    Private Sub uxfndPropietario_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPropietario.ClickBoton
        Try
            If CStr(IsNullOrNothing(sFormulario, "")) <> "" Then
                Dim sFileName As String
                Dim sClass As String
                Dim milisegundos As Integer
                Dim oHandle As System.Runtime.Remoting.ObjectHandle
                Dim oTypeBusqueda As Recursos.Comun.ControlUX.GalvaraFormBusqueda
                Dim oTypeBusqueda20 As Recursos.Comun.ControlUX.GalvaraFormBusqueda20

                ' Holds the position of the last dot, not a time. For "Modulo.Busqueda" it is 7,
                ' which gives "Modulo" as the assembly name, while the whole string is passed as
                ' the type name. With no dot, Mid gets length -1 and throws, and the Catch below
                ' logs it.
                milisegundos = InStrRev(sFormulario, ".")
                sFileName = Mid(sFormulario, 1, milisegundos - 1)
                sClass = Mid(sFormulario, milisegundos + 1, sFormulario.Length - milisegundos)
                oHandle = Activator.CreateInstance(sFileName, sFormulario)
                ' Tries the GalvaraFormBusqueda20 type first, and the Else branch relies on the
                ' older type matching.
                oTypeBusqueda20 = TryCast(oHandle.Unwrap(), Recursos.Comun.ControlUX.GalvaraFormBusqueda20)
                oTypeBusqueda = TryCast(oHandle.Unwrap(), Recursos.Comun.ControlUX.GalvaraFormBusqueda)
                If oTypeBusqueda20 IsNot Nothing Then
                    oTypeBusqueda20.ModoSeleccion = True
                    ' ShowDialog blocks until the search form closes, so the selected name and id
                    ' are read only after the user finishes. The form is then disposed.
                    oTypeBusqueda20.ShowDialog()
                    uxfndPropietario.TextoTextBox = oTypeBusqueda20.NombreRegistroSeleccionado
                    uxfndPropietario.Valor = oTypeBusqueda20.IdRegistroSeleccionado
                    oTypeBusqueda20.Dispose()
                Else
                    oTypeBusqueda.ModoSeleccion = True
                    oTypeBusqueda.ShowDialog()
                    uxfndPropietario.TextoTextBox = oTypeBusqueda.NombreRegistroSeleccionado
                    uxfndPropietario.Valor = oTypeBusqueda.IdRegistroSeleccionado
                    oTypeBusqueda.Dispose()
                End If
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            ' Always returns True, because no field is checked here.
            ValidarDatos = True
        Catch ex As Exception
            ValidarDatos = False
            Log(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Left empty, because the assignment rows are saved through the panel in GuardarOtrosDatos.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)

    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        Try
            ' Default values are given as strings. The contact id and the global identity id fill
            ' the panel's save parameters before it writes the assigned rows.
            uxPanelAsignacionPropietarios.ParametrosGuardar.Parametros("@IdPersonaContacto").ValorPorDefecto = CStr(Me.Id)
            uxPanelAsignacionPropietarios.ParametrosGuardar.Parametros("@IdIdentidad").ValorPorDefecto = CStr(GLOBAL_IdIdentidad)
            uxPanelAsignacionPropietarios.GuardaDatosAsignados()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

End Class
