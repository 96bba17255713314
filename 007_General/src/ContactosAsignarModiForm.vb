''' <summary>
''' Lets the user attach owners of two kinds, "Realizador" and "Asociado", to the contact identified
''' by Me.Id, and each kind has its own type combo, finder, search button and assignment panel.
''' Changing a type combo reloads that panel's assigned rows. It also reads the type's
''' configuration, which sets up the finder and stores the search form's name in
''' sFormulario_Realizador or sFormulario_Asociado. The finder button later reads that stored name
''' to open the search form, and the search button fills the available grid from the combo, name
''' pattern and finder value. Nothing is saved through GuardarDatos; both panels write their
''' assignments in GuardarOtrosDatos.
''' </summary>
Public Class ContactosAsignarModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20
    ''' <summary>
    ''' Qualified search form name for the Realizador type, in the form "Assembly.Type". It is
    ''' written by the type combo handler and read by the finder button handler, and an empty value
    ''' makes the button do nothing.
    ''' </summary>
    Private sFormulario_Realizador As String
    ''' <summary>
    ''' Same as sFormulario_Realizador, but for the Asociado side.
    ''' </summary>
    Private sFormulario_Asociado As String
    ''' <summary>
    ''' Returns an empty table, so the base form gets no record data from here; the form's content
    ''' lives in the two assignment panels.
    ''' </summary>
    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable()
    End Function

    Public Overrides Sub CargarControles()
    End Sub

    ''' <summary>
    ''' Loads the assigned owners of each panel only when its combo already has a non-zero type.
    ''' Index 0 of ParametrosSelectAsignados is the contact Id and index 1 is the owner type, the
    ''' same pair the combo handlers set.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        If CInt(uxcmbTipoPropietario_Realizador.Valor) <> 0 Then
            uxPanelAsignacionPropietarios_Realizador.ParametrosSelectAsignados(0).Value = Me.Id
            uxPanelAsignacionPropietarios_Realizador.ParametrosSelectAsignados(1).Value = uxcmbTipoPropietario_Realizador.Valor
            uxPanelAsignacionPropietarios_Realizador.CargaDatosAsignados()
            PreguntarAlGuardar = False
        End If
        If CInt(uxcmbTipoPropietario_Asociado.Valor) <> 0 Then
            uxPanelAsignacionPropietarios_Asociado.ParametrosSelectAsignados(0).Value = Me.Id
            uxPanelAsignacionPropietarios_Asociado.ParametrosSelectAsignados(1).Value = uxcmbTipoPropietario_Asociado.Valor
            uxPanelAsignacionPropietarios_Asociado.CargaDatosAsignados()
            PreguntarAlGuardar = False
        End If

    End Sub

    Private Sub uxbtnBuscarRealizador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnBuscar_Realizador.Click
        Try
            ' The three available-search parameters are positional: 0 is the owner type, 1 is the
            ' name pattern and 2 is the specific owner.
            uxPanelAsignacionPropietarios_Realizador.ParametrosSelectDisponibles(0).Value = uxcmbTipoPropietario_Realizador.Valor 'Tipo de propietario
            uxPanelAsignacionPropietarios_Realizador.ParametrosSelectDisponibles(1).Value = uxtxtNombrePropietario_Realizador.Valor 'patrón nombre propietario
            ' Null and 0 both end up as 0, which is taken to mean no specific owner. IIf evaluates
            ' both branches before choosing one.
            uxPanelAsignacionPropietarios_Realizador.ParametrosSelectDisponibles(2).Value = IIf(CInt(Recursos.Comun.Datos.IsNullOrNothing(uxfndPropietario_Realizador.Valor, 0)) = 0, 0, uxfndPropietario_Realizador.Valor) 'valor del propietario
            uxPanelAsignacionPropietarios_Realizador.CargaDatosDisponibles()

        Catch ex As Exception
            ' Any failure while setting parameters or loading is logged, and the available grid
            ' keeps whatever it showed before.
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of the Realizador search, using the Asociado controls and panel.
    ''' </summary>
    Private Sub uxbtnBuscarAsociado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnBuscar_Asociado.Click
        Try
            uxPanelAsignacionPropietarios_Asociado.ParametrosSelectDisponibles(0).Value = uxcmbTipoPropietario_Asociado.Valor 'Tipo de propietario
            uxPanelAsignacionPropietarios_Asociado.ParametrosSelectDisponibles(1).Value = uxtxtNombrePropietario_Asociado.Valor 'patrón nombre propietario
            uxPanelAsignacionPropietarios_Asociado.ParametrosSelectDisponibles(2).Value = IIf(CInt(Recursos.Comun.Datos.IsNullOrNothing(uxfndPropietario_Asociado.Valor, 0)) = 0, 0, uxfndPropietario_Asociado.Valor) 'valor del propietario
            uxPanelAsignacionPropietarios_Asociado.CargaDatosDisponibles()

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The order of steps matters here. First the stale available rows are dropped, then the
    ''' assigned rows are reloaded for the new type, then the finder is reset. Last, the finder and
    ''' sFormulario_Realizador are reconfigured from the type's row in
    ''' up_ContactosTiposPropietarios_Select.
    ''' </summary>
    Private Sub uxcmbTipoPropietarioRealizador_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoPropietario_Realizador.SelectedValueChanged
        Dim DataTableTiposPropietarios As New DataTable
        uxPanelAsignacionPropietarios_Realizador.GridDisponibles.DataSource = Nothing
        If CInt(uxcmbTipoPropietario_Realizador.Valor) <> 0 Then
            'estado asignados
            uxPanelAsignacionPropietarios_Realizador.ParametrosSelectAsignados(0).Value = Me.Id
            uxPanelAsignacionPropietarios_Realizador.ParametrosSelectAsignados(1).Value = uxcmbTipoPropietario_Realizador.Valor
            uxPanelAsignacionPropietarios_Realizador.CargaDatosAsignados()
        End If
        uxfndPropietario_Realizador.TextoTextBox = ""
        uxfndPropietario_Realizador.Valor = 0
        ' The configuration query runs even when the type is 0. Only the first returned row is
        ' used.
        DataTableTiposPropietarios = Recursos.Comun.Datos.Select("up_ContactosTiposPropietarios_Select", "@IdTipoPropietario", uxcmbTipoPropietario_Realizador.Valor)
        If DataTableTiposPropietarios.Rows.Count > 0 Then
            ' The row's columns map onto the finder: ParametroBuscar to the filter parameter name,
            ' RegistroId to the value member, RegistroMostrar to the display member and
            ' ProcedimientoSelect to the lookup procedure. Null columns become empty strings.
            uxfndPropietario_Realizador.NombreParametroFiltrado = CStr(Recursos.Comun.Datos.IsNullOrNothing(DataTableTiposPropietarios.Rows(0)("ParametroBuscar"), ""))
            uxfndPropietario_Realizador.MiembroValor = CStr(Recursos.Comun.Datos.IsNullOrNothing(DataTableTiposPropietarios.Rows(0)("RegistroId"), ""))
            uxfndPropietario_Realizador.MiembroMostrar = CStr(Recursos.Comun.Datos.IsNullOrNothing(DataTableTiposPropietarios.Rows(0)("RegistroMostrar"), ""))
            uxfndPropietario_Realizador.ProcSelect = CStr(Recursos.Comun.Datos.IsNullOrNothing(DataTableTiposPropietarios.Rows(0)("ProcedimientoSelect"), ""))
            sFormulario_Realizador = CStr(Recursos.Comun.Datos.IsNullOrNothing(DataTableTiposPropietarios.Rows(0)("Formulario"), ""))
        Else
            ' With no configuration row, clearing ProcSelect and the form name leaves the finder
            ' without a lookup procedure. The button handler then skips opening a form.
            uxfndPropietario_Realizador.ProcSelect = String.Empty
            sFormulario_Realizador = String.Empty
        End If
    End Sub
    ''' <summary>
    ''' Builds the search form named in sFormulario_Realizador by reflection and shows it modally in
    ''' selection mode. The chosen name and Id are then copied into the finder.
    ''' </summary>
    Private Sub uxfndPropietarioRealizador_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPropietario_Realizador.ClickBoton
        If CStr(Recursos.Comun.Datos.IsNullOrNothing(sFormulario_Realizador, "")) <> "" Then
            Dim ObjectHandle As System.Runtime.Remoting.ObjectHandle = Nothing
            Dim frm As Recursos.Comun.ControlUX.GalvaraFormBusqueda20 = Nothing
            Dim frmBusqueda As Recursos.Comun.ControlUX.GalvaraFormBusqueda = Nothing
            Try
                Dim lEspacio As Integer = 0 'Variable para indicar en que lugar del límite entre formulario y ensamblado
                ' InStrRev is 1-based. For "Modulo.Sub.BuscarForm" it returns 11, so Ensamblado
                ' becomes "Modulo.Sub". A value with no dot gives 0, Mid then receives length -1
                ' and throws, and the Catch logs it.
                lEspacio = InStrRev(sFormulario_Realizador, ".")
                Dim Ensamblado As String = Mid(sFormulario_Realizador, 1, lEspacio - 1) 'Obtenemos cual es el ensamblado que contiene el formulario 
                Dim Formulario As String = Mid(sFormulario_Realizador, lEspacio + 1, sFormulario_Realizador.Length - lEspacio) 'Obtenemos cual es el formulario
                ' The assembly name is the text before the last dot, while the type name passed is
                ' the whole qualified string.
                ObjectHandle = Activator.CreateInstance(Ensamblado, sFormulario_Realizador) 'Instanciamos el formulario
                ' The form may derive from either search base class, so both casts are tried.
                ' GalvaraFormBusqueda20 wins, and Exit Try skips the other path.
                frm = TryCast(ObjectHandle.Unwrap, Recursos.Comun.ControlUX.GalvaraFormBusqueda20)
                frmBusqueda = TryCast(ObjectHandle.Unwrap, Recursos.Comun.ControlUX.GalvaraFormBusqueda)
                If frm IsNot Nothing Then
                    frm.ModoSeleccion = True
                    frm.ShowDialog()
                    uxfndPropietario_Realizador.TextoTextBox = frm.NombreRegistroSeleccionado
                    uxfndPropietario_Realizador.Valor = frm.IdRegistroSeleccionado
                    Exit Try
                End If
                ' Reached only when the instance is not a GalvaraFormBusqueda20, so the older
                ' search base class handles the selection.
                frmBusqueda.ModoSeleccion = True
                frmBusqueda.ShowDialog()
                uxfndPropietario_Realizador.TextoTextBox = frmBusqueda.NombreRegistroSeleccionado
                uxfndPropietario_Realizador.Valor = frmBusqueda.IdRegistroSeleccionado
            Catch ex As Exception
                Recursos.Comun.ControlErrores.Log(ex, Me)
            Finally
                ' Both possible instances are disposed after the dialog closes or fails, once the
                ' selected values have been copied out.
                If frm IsNot Nothing Then frm.Dispose()
                If frmBusqueda IsNot Nothing Then frmBusqueda.Dispose()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Mirror of the Realizador combo handler, writing to the Asociado panel, finder and
    ''' sFormulario_Asociado.
    ''' </summary>
    Private Sub uxcmbTipoPropietarioAsociado_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoPropietario_Asociado.SelectedValueChanged
        Dim DataTableTiposPropietarios As New DataTable
        uxPanelAsignacionPropietarios_Asociado.GridDisponibles.DataSource = Nothing
        If CInt(uxcmbTipoPropietario_Asociado.Valor) <> 0 Then
            'estado asignados
            uxPanelAsignacionPropietarios_Asociado.ParametrosSelectAsignados(0).Value = Me.Id
            uxPanelAsignacionPropietarios_Asociado.ParametrosSelectAsignados(1).Value = uxcmbTipoPropietario_Asociado.Valor
            uxPanelAsignacionPropietarios_Asociado.CargaDatosAsignados()
        End If
        uxfndPropietario_Asociado.TextoTextBox = ""
        uxfndPropietario_Asociado.Valor = 0
        DataTableTiposPropietarios = Recursos.Comun.Datos.Select("up_ContactosTiposPropietarios_Select", "@IdTipoPropietario", uxcmbTipoPropietario_Asociado.Valor)
        If DataTableTiposPropietarios.Rows.Count > 0 Then
            uxfndPropietario_Asociado.NombreParametroFiltrado = CStr(Recursos.Comun.Datos.IsNullOrNothing(DataTableTiposPropietarios.Rows(0)("ParametroBuscar"), ""))
            uxfndPropietario_Asociado.MiembroValor = CStr(Recursos.Comun.Datos.IsNullOrNothing(DataTableTiposPropietarios.Rows(0)("RegistroId"), ""))
            uxfndPropietario_Asociado.MiembroMostrar = CStr(Recursos.Comun.Datos.IsNullOrNothing(DataTableTiposPropietarios.Rows(0)("RegistroMostrar"), ""))
            uxfndPropietario_Asociado.ProcSelect = CStr(Recursos.Comun.Datos.IsNullOrNothing(DataTableTiposPropietarios.Rows(0)("ProcedimientoSelect"), ""))
            sFormulario_Asociado = CStr(Recursos.Comun.Datos.IsNullOrNothing(DataTableTiposPropietarios.Rows(0)("Formulario"), ""))
        Else
            uxfndPropietario_Asociado.ProcSelect = String.Empty
            sFormulario_Asociado = String.Empty
        End If
    End Sub
    ''' <summary>
    ''' Mirror of the Realizador finder button, driven by sFormulario_Asociado.
    ''' </summary>
    Private Sub uxfndPropietarioAsociado_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPropietario_Asociado.ClickBoton
        If CStr(Recursos.Comun.Datos.IsNullOrNothing(sFormulario_Asociado, "")) <> "" Then
            Dim ObjectHandle As System.Runtime.Remoting.ObjectHandle = Nothing
            Dim frm As Recursos.Comun.ControlUX.GalvaraFormBusqueda20 = Nothing
            Dim frmBusqueda As Recursos.Comun.ControlUX.GalvaraFormBusqueda = Nothing
            Try
                Dim lEspacio As Integer = 0 'Variable para indicar en que lugar del límite entre formulario y ensamblado
                ' Same split as on the Realizador side: text before the last dot is the assembly,
                ' and the full string is the type name.
                lEspacio = InStrRev(sFormulario_Asociado, ".")
                Dim Ensamblado As String = Mid(sFormulario_Asociado, 1, lEspacio - 1) 'Obtenemos cual es el ensamblado que contiene el formulario 
                Dim Formulario As String = Mid(sFormulario_Asociado, lEspacio + 1, sFormulario_Asociado.Length - lEspacio) 'Obtenemos cual es el formulario
                ObjectHandle = Activator.CreateInstance(Ensamblado, sFormulario_Asociado) 'Instanciamos el formulario
                frm = TryCast(ObjectHandle.Unwrap, Recursos.Comun.ControlUX.GalvaraFormBusqueda20)
                frmBusqueda = TryCast(ObjectHandle.Unwrap, Recursos.Comun.ControlUX.GalvaraFormBusqueda)
                If frm IsNot Nothing Then
                    frm.ModoSeleccion = True
                    frm.ShowDialog()
                    uxfndPropietario_Asociado.TextoTextBox = frm.NombreRegistroSeleccionado
                    uxfndPropietario_Asociado.Valor = frm.IdRegistroSeleccionado
                    Exit Try
                End If
                frmBusqueda.ModoSeleccion = True
                frmBusqueda.ShowDialog()
                uxfndPropietario_Asociado.TextoTextBox = frmBusqueda.NombreRegistroSeleccionado
                uxfndPropietario_Asociado.Valor = frmBusqueda.IdRegistroSeleccionado
            Catch ex As Exception
                Recursos.Comun.ControlErrores.Log(ex, Me)
            Finally
                If frm IsNot Nothing Then frm.Dispose()
                If frmBusqueda IsNot Nothing Then frmBusqueda.Dispose()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' No checks are made, so validation always passes.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            Return True
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Left empty because the assignments are written in GuardarOtrosDatos rather than through the
    ''' shared link manager.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
    End Sub

    ''' <summary>
    ''' Each panel gets the contact Id and the global identity as default save parameters, converted
    ''' to strings, and then writes its assignments. The Realizador panel is saved first. Both sides
    ''' share one Try, so an exception there is logged and the Asociado panel is not saved.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        Try
            ' Me.Id is read at this point, so it holds the Id of the contact just created or
            ' modified.
            uxPanelAsignacionPropietarios_Realizador.ParametrosGuardar.Parametros("@IdContacto").ValorPorDefecto = CStr(Me.Id) 'Indicamos el Id creado o modificado
            uxPanelAsignacionPropietarios_Realizador.ParametrosGuardar.Parametros("@IdIdentidad").ValorPorDefecto = CStr(Recursos.Declaraciones.GLOBAL_IdIdentidad)
            uxPanelAsignacionPropietarios_Realizador.GuardaDatosAsignados()
            uxPanelAsignacionPropietarios_Asociado.ParametrosGuardar.Parametros("@IdContacto").ValorPorDefecto = CStr(Me.Id) 'Indicamos el Id creado o modificado
            uxPanelAsignacionPropietarios_Asociado.ParametrosGuardar.Parametros("@IdIdentidad").ValorPorDefecto = CStr(Recursos.Declaraciones.GLOBAL_IdIdentidad)
            uxPanelAsignacionPropietarios_Asociado.GuardaDatosAsignados()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
End Class
