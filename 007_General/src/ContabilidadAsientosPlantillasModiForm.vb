' Edits an accounting-entry template and its lines in one of two modes, chosen by
' TipoAsientoPlantilla: per fiscal year (Ejercicio) or per general chart (PlanGeneral). The mode
' decides which header combo is shown, which grid column is visible, what the account finder lists
' and which account column is saved. Lines are kept in an in-memory DataTable loaded in
' CargarControles. The lower controls edit one line at a time, and the add and modify buttons copy
' their values into that table. bLineaModificada tracks unsaved line edits and triggers a
' confirmation on row change and on save, and GuardarOtrosDatos writes the lines once the header
' is stored.
Option Strict On
Option Explicit On

Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX

Public Class ContabilidadAsientosPlantillasModiForm

#Region "Controles"

    ''' <summary>
    ''' Preset company, applied to the company combo only when the form opens in Añadir mode and the
    ''' value is above zero.
    ''' </summary>
    Public Property IdSociedad() As Integer
        Get
            Return iIdSociedad
        End Get
        Set(ByVal valor As Integer)
            iIdSociedad = valor
        End Set
    End Property
    Private iIdSociedad As Integer

    ''' <summary>
    ''' Preset fiscal year, applied under the same rule as IdSociedad.
    ''' </summary>
    Public Property IdEjercicio() As Integer
        Get
            Return iIdEjercicio
        End Get
        Set(ByVal value As Integer)
            iIdEjercicio = value
        End Set
    End Property
    Private iIdEjercicio As Integer

    ''' <summary>
    ''' Preset general chart, applied under the same rule as IdSociedad.
    ''' </summary>
    Public Property IdPlanGeneral() As Integer
        Get
            Return iIdPlanGeneral
        End Get
        Set(ByVal value As Integer)
            iIdPlanGeneral = value
        End Set
    End Property
    Private iIdPlanGeneral As Integer

    ''' <summary>
    ''' Read by CargarControles to choose the layout and by almost every line routine, so it must be
    ''' set before CargarControles runs.
    ''' </summary>
    Public Property TipoAsientoPlantilla() As ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo
        Get
            Return myAsientoPlantillaTipo
        End Get
        Set(ByVal value As ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo)
            myAsientoPlantillaTipo = value
        End Set
    End Property
    Private myAsientoPlantillaTipo As ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo
    ''' <summary>
    ''' Backing table of the grid. Deleted rows stay in it with RowState Deleted, so every loop here
    ''' skips them.
    ''' </summary>
    Private myDataTableLineasPlantillaAsiento As DataTable
    ''' <summary>
    ''' True until the lines are bound. This keeps SelectionChanged and CargarDatosLinea from
    ''' reacting to the initial grid fill.
    ''' </summary>
    Private bCargando As Boolean = True
    ''' <summary>
    ''' Raised around the base save so that selection changes during the save do not prompt the
    ''' user.
    ''' </summary>
    Private bGuardando As Boolean = False
    ''' <summary>
    ''' Set by edits to the account finder, the type combo or the line description. Cleared whenever
    ''' a line is loaded, stored or reset.
    ''' </summary>
    Private bLineaModificada As Boolean = False
    ''' <summary>
    ''' Grid index of the row whose values are in the line controls, or -1 for none.
    ''' SelectionChanged uses it to move back when the user keeps the pending edits.
    ''' </summary>
    Private iFilaSeleccionada As Integer
    ''' <summary>
    ''' Guards the programmatic CurrentCell restore in SelectionChanged so that the handler does not
    ''' act on its own change.
    ''' </summary>
    Private bCambiandoDeFila As Boolean = False

#End Region

#Region "Metodos generador, llamada desde GalvaraForm"

    ''' <summary>
    ''' Returns an empty table; the lines are loaded separately in CargarControles.
    ''' </summary>
    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New System.Data.DataTable
    End Function

    Public Overrides Sub CargarControles()
        Try

            ' Only a new template takes the preset IDs. Presets of zero or less leave the combos
            ' as they are.
            If TipoApertura = Comun.ControlUX.TipoAperturaFormularioModificacion.Añadir Then


                If iIdSociedad > 0 Then
                    PonerValor(iIdSociedad, uxcmbSociedad.ComboBox)
                End If
                If iIdEjercicio > 0 Then
                    PonerValor(iIdEjercicio, uxcmbEjercicio)
                End If
                If iIdPlanGeneral > 0 Then
                    PonerValor(iIdPlanGeneral, uxcmbPlanGeneral.ComboBox)
                End If
            End If

            'cagar lineas del asiento
            myDataTableLineasPlantillaAsiento = [Select]("up_cb_AsientosPlantillasLineas_Select", "@IdAsientoPlantilla", Id)
            ' The lines are fetched with Id as @IdAsientoPlantilla and then bound. bCargando is
            ' cleared only after binding, so selection events raised while binding do not load a
            ' line into the controls.
            Comun.ControlUX.CargaGrid(myDataTableLineasPlantillaAsiento, uxgrd)
            bCargando = False
            bLineaModificada = False
            iFilaSeleccionada = -1

            ' Ejercicio mode shows the year combo and turns off the plan combo's auto fill and
            ' save, so only the year is bound. The finder lists the year's accounts, showing
            ' CodigoCuentaNombre and returning IdCuentaContable.
            If Me.myAsientoPlantillaTipo = ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo.Ejercicio Then
                uxcmbPlanGeneral.Visible = False
                uxcmbPlanGeneral.AutoCubrir = False
                uxcmbPlanGeneral.AutoGuardar = False
                uxcmbEjercicio.Visible = True
                uxcmbEjercicio.AutoCubrir = True
                uxcmbEjercicio.AutoGuardar = True
                uxColumnCodigoNombrePlanGeneralCuenta.Visible = False
                uxColumnCodigoCuentaCotable.Visible = True
                uxfndCuentaContable.ProcSelect = "up_cb_CuentasContables_Select"
                uxfndCuentaContable.MiembroMostrar = "CodigoCuentaNombre"
                uxfndCuentaContable.MiembroValor = "IdCuentaContable"
                uxfndCuentaContable.NombreParametroFiltrado = "@CodigoCuentaInicio"

            ElseIf Me.myAsientoPlantillaTipo = ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo.PlanGeneral Then
                ' PlanGeneral mode mirrors the Ejercicio branch: the plan combo is bound and the
                ' finder returns IdPlanGeneralCuenta. Any other mode leaves the designer layout
                ' unchanged.
                uxcmbPlanGeneral.Visible = True
                uxcmbPlanGeneral.AutoCubrir = True
                uxcmbPlanGeneral.AutoGuardar = True
                uxcmbEjercicio.Visible = False
                uxcmbEjercicio.AutoCubrir = False
                uxcmbEjercicio.AutoGuardar = False
                uxColumnCodigoNombrePlanGeneralCuenta.Visible = True
                uxColumnCodigoCuentaCotable.Visible = False
                uxfndCuentaContable.ProcSelect = "up_cb_PlanesGeneralesCuentas_Select"
                uxfndCuentaContable.MiembroMostrar = "CodigoNombreCuenta"
                uxfndCuentaContable.MiembroValor = "IdPlanGeneralCuenta"
                uxfndCuentaContable.NombreParametroFiltrado = "@CodigoCuentaInicio"
                Me.Text = "Añadir / modificar plantilla de plan contable"
            End If

        Catch exc As Exception
            Comun.ControlErrores.Log(exc, Me)
        End Try
    End Sub

    Public Overrides Sub PostInicializacion()
        Try
            ' Locking the header combos when modifying keeps them matching the year or plan stored
            ' in the existing lines, which ValidarDatos compares against.
            If TipoApertura = Comun.ControlUX.TipoAperturaFormularioModificacion.Modificar Then
                uxcmbSociedad.Enabled = False
                uxcmbEjercicio.Enabled = False
                uxcmbPlanGeneral.Enabled = False
            End If

        Catch exc As Exception
            Comun.ControlErrores.Log(exc, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Each check sets or clears its own error marker, so all problems are flagged at once. The
    ''' result is False if any check fails, or if an exception occurs.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Dim enlaces As New GestorParametros
        Dim datacontrol As New DataTable
        Try
            ValidarDatos = True

            If CInt(uxcmbSociedad.Valor) <= 0 Then
                uxErrorProvider.SetError(uxcmbSociedad, "Por favor, seleccione la sociedad.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxcmbSociedad, String.Empty)
            End If

            ' The year is required only in Ejercicio mode. In PlanGeneral mode its marker is
            ' cleared even if the combo is empty, and the plan check below works the same way in
            ' reverse.
            If Me.myAsientoPlantillaTipo = ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo.Ejercicio AndAlso CInt(uxcmbEjercicio.Valor) <= 0 Then
                uxErrorProvider.SetError(uxcmbEjercicio, "Por favor, seleccione el ejercicio.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxcmbEjercicio, String.Empty)
            End If

            If Me.myAsientoPlantillaTipo = ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo.PlanGeneral AndAlso CInt(uxcmbPlanGeneral.Valor) <= 0 Then
                uxErrorProvider.SetError(uxcmbPlanGeneral, "Por favor, seleccione el plan general.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxcmbPlanGeneral, String.Empty)
            End If

            If String.IsNullOrEmpty(uxtxtDescripcion.Valor.Trim) Then
                uxErrorProvider.SetError(uxtxtDescripcion, "Por favor, introduzca la descripción.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtDescripcion, String.Empty)
            End If

            If uxgrd.RowCount = 0 Then
                uxErrorProvider.SetError(uxgrd, "Por favor, introduzca las líneas de la plantilla de asiento.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxgrd, String.Empty)
            End If

            ' Each live line must carry the header's year or plan. For example, if a line holds
            ' IdEjercicio 5 while the combo shows 6, validation fails and the message on the
            ' finder names that line's NumeroOrden. The loop then stops, so only the first
            ' mismatch is reported.
            For Each r As DataRow In myDataTableLineasPlantillaAsiento.Rows
                If r.RowState <> DataRowState.Deleted Then
                    If Me.myAsientoPlantillaTipo = ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo.Ejercicio Then
                        If CInt(r("IdEjercicio")) <> CInt(uxcmbEjercicio.Valor) Then
                            ValidarDatos = False
                            uxErrorProvider.SetError(uxfndCuentaContable, "La cuenta contable asignada a la línea nº " & CStr(r("NumeroOrden")) & " no corresponde al ejercicio y la sociedad selecionados.")
                            Exit For
                        Else
                            uxErrorProvider.SetError(uxfndCuentaContable, String.Empty)
                        End If
                    ElseIf Me.myAsientoPlantillaTipo = ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo.PlanGeneral Then
                        If CInt(r("IdPlanGeneral")) <> CInt(uxcmbPlanGeneral.Valor) Then
                            ValidarDatos = False
                            uxErrorProvider.SetError(uxfndCuentaContable, "La cuenta contable asignada a la línea nº " & CStr(r("NumeroOrden")) & " no corresponde al plan contable y la sociedad selecionados.")
                            Exit For
                        Else
                            uxErrorProvider.SetError(uxfndCuentaContable, String.Empty)
                        End If
                    End If
                End If
            Next

        Catch exc As Exception
            ValidarDatos = False
            Comun.ControlErrores.Log(exc, Me)
        End Try

    End Function

    ''' <summary>
    ''' If a line edit is pending, the user must agree to discard it. Answering No skips the save
    ''' completely. bGuardando brackets the base save so that SelectionChanged stays quiet during
    ''' it.
    ''' </summary>
    Public Overrides Sub GuardarDatosInterno()
        Try
            If bLineaModificada Then
                If MsgBox("Ha modificado la línea y no ha guardado los datos. ¿Desea continuar y perder dichos cambios?", vbQuestion Or vbYesNo, "Confirmación") = MsgBoxResult.Yes Then
                    bGuardando = True
                    MyBase.GuardarDatosInterno()
                    bGuardando = False
                End If
            Else
                bGuardando = True
                MyBase.GuardarDatosInterno()
                bGuardando = False
            End If

        Catch exc As Exception
            Comun.ControlErrores.Log(exc, Me)
        End Try
    End Sub

    Public Overrides Sub GuardarDatos(ByRef enlaces As Comun.Datos.GestorEnlaces)
        Try
            ' Adds the global identity to the header save parameters. GuardarOtrosDatos passes the
            ' same value for the lines.
            enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

        Catch exc As Exception
            Comun.ControlErrores.Log(exc, Me)
        End Try
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        Dim myGestor As New Recursos.Comun.Datos.GestorEnlaces
        Dim enlaces As New GestorParametros
        Dim r As DataRow
        Try

            ' New lines were stamped with whatever Id held when they were created. Each live row
            ' is therefore restamped with the current Id before the lines are written.
            For Each r In myDataTableLineasPlantillaAsiento.Rows
                If r.RowState <> DataRowState.Deleted Then
                    If CInt(r("IdAsientoPlantilla")) <> Id Then
                        r("IdAsientoPlantilla") = Id
                    End If
                End If

            Next

            With myGestor
                ' The table is handed over with the delete, insert and update procedures, and each
                ' .Add maps a column to a procedure parameter.
                .DataSource = myDataTableLineasPlantillaAsiento
                .ProcedimientoDelete = "up_cb_AsientosPlantillasLineas_Delete"
                .ProcedimientoInsert = "up_cb_AsientosPlantillasLineas_Insert"
                .ProcedimientoUpdate = "up_cb_AsientosPlantillasLineas_Update"

                .Add("IdAsientoPlantillaLinea", "@IdAsientoPlantillaLinea", True)
                .Add("IdAsientoPlantilla", "@IdAsientoPlantilla")
                .Add("NumeroOrden", "@NumeroOrden")
                ' The account column depends on the mode and matches the column that
                ' GuardarDatosLinea fills.
                If Me.myAsientoPlantillaTipo = ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo.Ejercicio Then
                    .Add("IdCuentaContable", "@IdCuentaContable")
                ElseIf Me.myAsientoPlantillaTipo = ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo.PlanGeneral Then
                    .Add("IdPlanGeneralCuenta", "@IdPlanGeneralCuenta")
                End If
                .Add("Tipo", "@Tipo")
                .Add("Descripcion", "@Descripcion")
                .ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

                .Actualiza()
            End With
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Eventos del formulario"

    Private Sub uxcmbSociedad_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbSociedad.SelectedValueChanged
        Try
            ' Changing the company reloads the year list filtered by that company.
            uxcmbEjercicio.ParametrosSelect.Parametros.Clear()
            uxcmbEjercicio.ParametrosSelect.Parametros.Add("@IdSociedad", uxcmbSociedad.Valor)

            uxcmbEjercicio.CargaDatosAhora()

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbEjercicio_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbEjercicio.DatosNecesitados
        Try
            ' Refreshes the company filter whenever the year combo asks for its data.
            uxcmbEjercicio.ParametrosSelect.Parametros.Clear()
            uxcmbEjercicio.ParametrosSelect.Parametros.Add("@IdSociedad", uxcmbSociedad.Valor)

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbEjercicio_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbEjercicio.SelectedValueChanged
        Try
            ' The finder's account list depends on the year, so an account chosen earlier is
            ' cleared.
            uxfndCuentaContable.BorrarValor()
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbPlanGeneral_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbPlanGeneral.SelectedValueChanged
        Try
            ' The account list in PlanGeneral mode depends on the plan, so the chosen account is
            ' cleared.
            uxfndCuentaContable.BorrarValor()
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadir.Click
        Try
            ' The line controls must be valid before a new line is appended.
            If Not ValidacionLineas() Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            GuardarDatosLinea(TipoAccionLinea.Nuevo)
        Catch exc As Exception
            Comun.ControlErrores.Log(exc, Me)
        End Try
    End Sub

    Private Sub uxbtnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnModificar.Click
        Try
            ' Overwrites the current grid row. If no row is current, GuardarDatosLinea writes
            ' nothing but still resets the line controls.
            If Not ValidacionLineas() Then
                Cursor = Cursors.Default
                Exit Sub
            End If


            GuardarDatosLinea(TipoAccionLinea.Modificar)

        Catch exc As Exception
            Comun.ControlErrores.Log(exc, Me)
        End Try
    End Sub

    Private Sub uxbtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminar.Click
        Try
            Dim r As DataRow

            ' A current row is required before asking for confirmation.
            r = Comun.ControlUX.CogeRegistroActual(uxgrd)
            If r Is Nothing Then
                MsgBox("Seleccione un registro.", vbInformation, "Eliminar")
                Exit Sub
            End If

            If MsgBox("¿Confirma la eliminación de la línea seleccionada?", vbYesNo Or vbQuestion, "Confirmación") = vbYes Then
                ' After deletion the line controls are cleared and the remaining lines are
                ' renumbered so that they stay consecutive from 1.
                EliminarRegistro(uxgrd)
                Me.RestablecerDatosLinea()
                ActualizarNumeroOrden()
            End If
        Catch exc As Exception
            Comun.ControlErrores.Log(exc, Me)
        End Try
    End Sub

    Private Sub RestablecerDatosLinea()
        Try
            ' Clearing these controls raises their change handlers, which set bLineaModificada.
            ' That is why the flag is reset after the clears.
            uxfndCuentaContable.BorrarValor()
            PonerValor(0, uxcmbTipo)
            PonerValor("", uxtxtDescripcionLinea)
            bLineaModificada = False
            iFilaSeleccionada = -1
        Catch exc As Exception
            Comun.ControlErrores.Log(exc, Me)
        End Try
    End Sub


    Private Enum TipoAccionLinea
        Nuevo = 1
        Modificar = 2
    End Enum

    ''' <summary>
    ''' Nuevo creates a detached row with IdAsientoPlantillaLinea 0 and NumeroOrden equal to the
    ''' grid count plus one, so three existing rows give 4. Modificar edits the current row in
    ''' place.
    ''' </summary>
    Private Sub GuardarDatosLinea(ByVal myTipoAccionLinea As TipoAccionLinea)
        Dim r As DataRow
        Try

            If myTipoAccionLinea = TipoAccionLinea.Nuevo Then
                r = myDataTableLineasPlantillaAsiento.NewRow
                r("IdAsientoPlantillaLinea") = 0
                r("NumeroOrden") = uxgrd.RowCount + 1
            ElseIf myTipoAccionLinea = TipoAccionLinea.Modificar Then
                r = CogeRegistroActual(uxgrd)
            Else
                r = Nothing
            End If

            If Not r Is Nothing Then
                ' The year or plan ID is stored with the account because ValidarDatos checks it
                ' later. The display text is copied as well, so the grid shows the account without
                ' a new query.
                r("IdAsientoPlantilla") = Id
                If Me.myAsientoPlantillaTipo = ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo.Ejercicio Then
                    r("IdCuentaContable") = uxfndCuentaContable.Valor
                    r("IdEjercicio") = uxcmbEjercicio.Valor
                    r("CodigoNombreCuentaCotable") = uxfndCuentaContable.TextoTextBox
                ElseIf Me.myAsientoPlantillaTipo = ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo.PlanGeneral Then
                    r("IdPlanGeneralCuenta") = uxfndCuentaContable.Valor
                    r("IdPlanGeneral") = uxcmbPlanGeneral.Valor
                    r("CodigoNombrePlanGeneralCuenta") = uxfndCuentaContable.TextoTextBox
                End If

                r("Tipo") = uxcmbTipo.Valor
                r("TipoTexto") = uxcmbTipo.ComboBox.Text
                r("Descripcion") = uxtxtDescripcionLinea.Valor
            End If

            ' The row is stored, so no edit is pending and no row is tied to the controls.
            bLineaModificada = False
            iFilaSeleccionada = -1

            ' A new row is added only after all its fields are filled, so the grid receives it
            ' complete.
            If myTipoAccionLinea = TipoAccionLinea.Nuevo Then
                myDataTableLineasPlantillaAsiento.Rows.Add(r)
            End If

            Me.RestablecerDatosLinea()
            ' Renumbering covers any gaps left by earlier moves or deletes.
            ActualizarNumeroOrden()

        Catch exc As Exception
            Comun.ControlErrores.Log(exc, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the current grid row into the line controls. It does nothing while loading or when no
    ''' row is current. The flag is cleared last because PonerValor fires the change handlers that
    ''' set it.
    ''' </summary>
    Private Sub CargarDatosLinea()
        Dim r As DataRow
        Try
            If bCargando Then
                Exit Sub

            End If
            r = Comun.ControlUX.CogeRegistroActual(uxgrd)
            If r Is Nothing Then
                Exit Sub
            End If
            If Me.myAsientoPlantillaTipo = ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo.Ejercicio Then
                PonerValor(r("IdCuentaContable"), r("CodigoNombreCuentaCotable"), uxfndCuentaContable)
            ElseIf Me.myAsientoPlantillaTipo = ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo.PlanGeneral Then
                PonerValor(r("IdPlanGeneralCuenta"), r("CodigoNombrePlanGeneralCuenta"), uxfndCuentaContable)
            End If
            PonerValor(r("Tipo"), uxcmbTipo)
            PonerValor(r("Descripcion"), uxtxtDescripcionLinea)
            bLineaModificada = False

        Catch exc As Exception
            Comun.ControlErrores.Log(exc, Me)
        End Try
    End Sub

    Private Function ValidacionLineas() As Boolean
        Try
            ValidacionLineas = True

            ' A null or zero account value counts as missing, because IsNullOrNothing returns 0
            ' for the null case.
            If CInt(IsNullOrNothing(uxfndCuentaContable.Valor, 0)) = 0 Then
                uxErrorProvider.SetError(uxfndCuentaContable, "Por favor, seleccione la cuenta contable.")
                ValidacionLineas = False
            Else
                uxErrorProvider.SetError(uxfndCuentaContable, String.Empty)
            End If

            If String.IsNullOrEmpty(uxtxtDescripcionLinea.Valor.Trim) Then
                uxErrorProvider.SetError(uxtxtDescripcionLinea, "Por favor, introduzca el concepto.")
                ValidacionLineas = False
            Else
                uxErrorProvider.SetError(uxtxtDescripcionLinea, String.Empty)
            End If

            ' The type is judged by SelectedIndex, so an unselected combo shows -1 here.
            If uxcmbTipo.ComboBox.SelectedIndex = -1 Then
                uxErrorProvider.SetError(uxcmbTipo, "Por favor, seleccione el tipo.")
                ValidacionLineas = False
                Exit Function
            Else
                uxErrorProvider.SetError(uxcmbTipo, String.Empty)
            End If

        Catch exc As Exception
            ValidacionLineas = False
            Comun.ControlErrores.Log(exc, Me)
        End Try
    End Function

    Private Sub uxbtnSubir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnSubir.Click
        Try
            ' Moving a line is driven by the uxColumnNumeroOrden column in ascending order.
            SubirRegistro(uxgrd, "uxColumnNumeroOrden", System.ComponentModel.ListSortDirection.Ascending)

        Catch exc As Exception
            Comun.ControlErrores.Log(exc, Me)
        End Try
    End Sub

    Private Sub uxbtnBajar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnBajar.Click
        Try
            ' Mirrors the move up and uses the same order column.
            BajarRegistro(uxgrd, "uxColumnNumeroOrden", System.ComponentModel.ListSortDirection.Ascending)

        Catch exc As Exception
            Comun.ControlErrores.Log(exc, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Walks the grid in display order and numbers the live rows 1..n, writing only values that
    ''' differ. For example, rows numbered 1, 3, 4 become 1, 2, 3, and the first row is left
    ''' untouched.
    ''' </summary>
    Private Sub ActualizarNumeroOrden()
        Dim myNumero As Integer
        Dim r As DataRow
        Try
            myNumero = 0
            For Each dgvr As DataGridViewRow In uxgrd.Rows
                r = CogeRegistro(dgvr)
                If r.RowState <> DataRowState.Deleted Then
                    myNumero += 1
                    If CInt(r("NumeroOrden")) <> myNumero Then
                        r("NumeroOrden") = myNumero
                    End If
                End If
            Next
        Catch exc As Exception
            Comun.ControlErrores.Log(exc, Me)
        End Try
    End Sub

    Private Sub uxtxtDescripcionLinea_TextChangedTextBox(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtDescripcionLinea.TextChangedTextBox
        Try

            ' Any typing in the line description marks the line as edited.
            bLineaModificada = True

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfndCuentaContable_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCuentaContable.ClickBoton
        Try
            ' Before the finder browses, builds the matching selection form and passes the company
            ' and year, or the plan, only when those combos have a current record.
            If Me.myAsientoPlantillaTipo = ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo.Ejercicio Then
                Dim myForm As New ContabilidadCuentasContablesForm
                If CogeRegistroActual(uxcmbSociedad.ComboBox) IsNot Nothing Then
                    myForm.IdSociedad = CInt(uxcmbSociedad.Valor)
                End If
                If CogeRegistroActual(uxcmbEjercicio.ComboBox) IsNot Nothing Then
                    myForm.IdEjercicio = CInt(uxcmbEjercicio.Valor)
                End If
                uxfndCuentaContable.ControlEnlazado = myForm
            ElseIf Me.myAsientoPlantillaTipo = ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo.PlanGeneral Then
                Dim myForm As New ContabilidadPlanesGeneralesCuentasForm
                If CogeRegistroActual(uxcmbPlanGeneral.ComboBox) IsNot Nothing Then
                    myForm.IdPlanGeneral = CInt(uxcmbPlanGeneral.Valor)
                End If
                uxfndCuentaContable.ControlEnlazado = myForm
            End If
        Catch exc As Exception
            Comun.ControlErrores.Log(exc, Me)
        End Try
    End Sub

    Private Sub uxfndCuentaContable_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCuentaContable.DatosNecesitados
        Try
            ' The query parameters follow the header mode: company and year for Ejercicio, plan
            ' for PlanGeneral.
            uxfndCuentaContable.ParametrosSelect.Parametros.Clear()
            If Me.myAsientoPlantillaTipo = ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo.Ejercicio Then
                uxfndCuentaContable.ParametrosSelect.Parametros.Add("@IdSociedad", CInt(uxcmbSociedad.Valor))
                uxfndCuentaContable.ParametrosSelect.Parametros.Add("@IdEjercicio", CInt(uxcmbEjercicio.Valor))
            ElseIf Me.myAsientoPlantillaTipo = ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo.PlanGeneral Then
                uxfndCuentaContable.ParametrosSelect.Parametros.Add("@IdPlanGeneral", CInt(uxcmbPlanGeneral.Valor))
            End If
            uxfndCuentaContable.CargaDatos()
        Catch exc As Exception
            Comun.ControlErrores.Log(exc, Me)
        End Try
    End Sub

    Private Sub uxfndCuentaContable_IdSeleccionadoCambiado(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCuentaContable.IdSeleccionadoCambiado
        Try
            ' Choosing another account marks the line as edited.
            bLineaModificada = True

        Catch exc As Exception
            Comun.ControlErrores.Log(exc, Me)
        End Try
    End Sub

    Private Sub uxcmbTipo_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipo.SelectedValueChanged
        Try
            ' Changing the type marks the line as edited.
            bLineaModificada = True

        Catch exc As Exception
            Comun.ControlErrores.Log(exc, Me)
        End Try

    End Sub

    Private Sub ContabilidadAsientosModiForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' The Insert key on the form acts like the add button, including its validation.
            If e.KeyCode = Keys.Insert Then
                uxbtnAñadir_Click(sender, e)
            End If

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxgrd_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles uxgrd.CellBeginEdit
        Try
            ' Only the Descripcion cell can be edited in the grid; every other column must be
            ' changed through the line controls.
            If CType(sender, DataGridView).CurrentCell.ColumnIndex <> uxColumnDescripcion.Index Then
                e.Cancel = True
            End If

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxgrd_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellEndEdit
        Try

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxgrd_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles uxgrd.DataError
        Try
            ' Replaces the grid's default data error handling with a short message.
            MsgBox("El valor introducido es incorrecto.", vbInformation, "Error")

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxgrd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uxgrd.KeyDown
        Try
            ' Delete and Insert on the grid act as the delete and add buttons.
            If e.KeyCode = Keys.Delete Then
                uxbtnEliminar_Click(sender, e)
            End If

            If e.KeyCode = Keys.Insert Then
                uxbtnAñadir_Click(sender, e)
            End If

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxgrd_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrd.SelectionChanged
        Try
            ' Ignored while loading, while saving, during its own restore of the row, or when
            ' there is no current row.
            If Not bCargando AndAlso Not uxgrd.CurrentRow Is Nothing AndAlso Not bCambiandoDeFila AndAlso Not bGuardando Then

                ' With pending edits, Yes discards them and loads the new row. No moves back to
                ' the remembered row if its index is still in range. For example, editing index 1,
                ' clicking index 3 and answering No returns the cursor to index 1 with the edits
                ' kept.
                If bLineaModificada Then
                    If MsgBox("Ha modificado la línea y no ha guardado los datos. ¿Desea continuar y perder dichos cambios?", vbYesNo, "Confirmación") = MsgBoxResult.Yes Then
                        iFilaSeleccionada = uxgrd.CurrentRow.Index
                        CargarDatosLinea()
                    ElseIf iFilaSeleccionada >= 0 AndAlso iFilaSeleccionada < uxgrd.RowCount Then
                        bCambiandoDeFila = True
                        uxgrd.CurrentCell = uxgrd.Rows(iFilaSeleccionada).Cells(uxColumnNumeroOrden.Name)
                        bCambiandoDeFila = False
                    End If

                Else
                    ' No pending edits, so the new row is remembered and loaded directly.
                    iFilaSeleccionada = uxgrd.CurrentRow.Index
                    CargarDatosLinea()
                End If
            End If

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

End Class
