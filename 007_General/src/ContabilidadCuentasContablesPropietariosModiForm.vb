' Edits one record that links an owner entity, within a company and fiscal year, to up to six
' entity account slots plus an expense account and an income account. The owner type combo drives
' the form. ConfigurarControlesPorTipoPropietario reads the selected type row to decide which
' procedure fills the owner combo, whether that list is filtered by company, and which account
' finders are enabled and how they are labelled. PostInicializacion releases the bCargando guard,
' runs that configuration once, then fills keys and accounts from the loaded row or from the
' preset Id properties. ValidarDatos checks the selections, a closed year and duplicates, and each
' finder loads accounts for the current company and year.
Imports Recursos

Public Class ContabilidadCuentasContablesPropietariosModiForm

#Region " Declaraciones "

    ''' <summary>
    ''' Stays True until PostInicializacion clears it. Selection-changed events raised while the
    ''' form is being set up therefore only blank the owner combo and the account finders. They do
    ''' not read the type row, load owners or enable slots.
    ''' </summary>
    Private bCargando As Boolean = True

    ''' <summary>
    ''' Company preset by the caller. For a new record, a value above zero preselects the company
    ''' combo and locks it.
    ''' </summary>
    Private iIdSociedad As Integer
    Public Property IdSociedad() As Integer
        Get
            Return iIdSociedad
        End Get
        Set(ByVal value As Integer)
            iIdSociedad = value
        End Set
    End Property

    ''' <summary>
    ''' Year preset by the caller. For a new record, a value above zero preselects the year combo
    ''' and locks it.
    ''' </summary>
    Private iIdEjercicio As Integer
    Public Property IdEjercicio() As Integer
        Get
            Return iIdEjercicio
        End Get
        Set(ByVal value As Integer)
            iIdEjercicio = value
        End Set
    End Property

    ''' <summary>
    ''' Owner type preset by the caller. For a new record, a value above zero preselects the type
    ''' combo and locks it.
    ''' </summary>
    Private iIdTipoPropietario As Integer
    Public Property IdTipoPropietario() As Integer
        Get
            Return iIdTipoPropietario
        End Get
        Set(ByVal value As Integer)
            iIdTipoPropietario = value
        End Set
    End Property

    ''' <summary>
    ''' Owner preset by the caller. Besides preselecting and locking the owner combo when no record
    ''' id exists, ConfigurarControlesPorTipoPropietario reapplies it after every reload of the
    ''' owner list, so it survives type, company or year changes.
    ''' </summary>
    Private iIdPropietario As Integer
    Public Property IdPropietario() As Integer
        Get
            Return iIdPropietario
        End Get
        Set(ByVal value As Integer)
            iIdPropietario = value
        End Set
    End Property

#End Region

#Region " Metodos Generador "

#Region " Carga "

    ''' <summary>
    ''' Nothing to prepare here. The combos and finders load through their own events and
    ''' ConfigurarControlesPorTipoPropietario.
    ''' </summary>
    Public Overrides Sub CargarControles()
    End Sub

    ''' <summary>
    ''' Returns a table with no rows or columns. The record that PostInicializacion reads comes from
    ''' myDataTable instead.
    ''' </summary>
    Public Overrides Function CargarDatos() As DataTable
        Return New DataTable
    End Function

    ''' <summary>
    ''' Order matters here because ConfigurarControlesPorTipoPropietario zeroes every account
    ''' finder. Stored account values are therefore written only after that call, and after the year
    ''' and owner combos, whose change events can trigger it again.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Try
            ' For a new record, each preset key above zero is selected and its combo locked. A
            ' preset of zero leaves that combo free for the user.
            If Me.TipoApertura = Comun.ControlUX.TipoAperturaFormularioModificacion.Nuevo Then
                If Me.iIdSociedad > 0 Then
                    Comun.ControlUX.PonerValor(Me.iIdSociedad, Me.uxcmbSociedad.ComboBox)
                    Me.uxcmbSociedad.Enabled = False
                End If
                If Me.iIdEjercicio > 0 Then
                    Comun.ControlUX.PonerValor(Me.iIdEjercicio, Me.uxcmbEjercicio)
                    Me.uxcmbEjercicio.Enabled = False
                End If
                If Me.iIdTipoPropietario > 0 Then
                    Comun.ControlUX.PonerValor(Me.iIdTipoPropietario, Me.uxcmbTipoPropietario)
                    Me.uxcmbTipoPropietario.Enabled = False
                End If
            End If

            ' The guard is cleared before the explicit call so the configuration actually reads
            ' the type row, fills the owner combo, and sets slot labels and enabled states.
            Me.bCargando = False
            Me.ConfigurarControlesPorTipoPropietario()

            ' When editing an existing record (Id above zero), the first row of myDataTable
            ' supplies the year, the owner and the eight account ids. Each finder takes its
            ' display text from the row column named by its own NombreCampoMostrar.
            If Me.Id > 0 Then
                Dim dr As DataRow = Me.myDataTable.Rows.Item(0)
                ' Year and owner are set before the finders because a year change can rerun the
                ' configuration, which zeroes all finders. Filling the accounts last keeps the
                ' stored values.
                Comun.ControlUX.PonerValor(dr.Item("IdEjercicio"), Me.uxcmbEjercicio)
                Comun.ControlUX.PonerValor(dr.Item("IdPropietario"), Me.uxcmbPropietario)
                Comun.ControlUX.PonerValor(dr.Item("IdCuentaContablePrimera"), dr.Item(Me.uxfndCCEntidad1.NombreCampoMostrar), Me.uxfndCCEntidad1)
                Comun.ControlUX.PonerValor(dr.Item("IdCuentaContableSegunda"), dr.Item(Me.uxfndCCEntidad2.NombreCampoMostrar), Me.uxfndCCEntidad2)
                Comun.ControlUX.PonerValor(dr.Item("IdCuentaContableTercera"), dr.Item(Me.uxfndCCEntidad3.NombreCampoMostrar), Me.uxfndCCEntidad3)
                Comun.ControlUX.PonerValor(dr.Item("IdCuentaContableCuarta"), dr.Item(Me.uxfndCCEntidad4.NombreCampoMostrar), Me.uxfndCCEntidad4)
                Comun.ControlUX.PonerValor(dr.Item("IdCuentaContableQuinta"), dr.Item(Me.uxfndCCEntidad5.NombreCampoMostrar), Me.uxfndCCEntidad5)
                Comun.ControlUX.PonerValor(dr.Item("IdCuentaContableSexta"), dr.Item(Me.uxfndCCEntidad6.NombreCampoMostrar), Me.uxfndCCEntidad6)
                Comun.ControlUX.PonerValor(dr.Item("IdCuentaContableGasto"), dr.Item(Me.uxfndCCGasto.NombreCampoMostrar), Me.uxfndCCGasto)
                Comun.ControlUX.PonerValor(dr.Item("IdCuentaContableIngreso"), dr.Item(Me.uxfndCCIngreso.NombreCampoMostrar), Me.uxfndCCIngreso)
            Else
                ' Without a record id, an owner preset above zero is selected and locked, like the
                ' other keys above.
                If Me.iIdPropietario > 0 Then
                    Comun.ControlUX.PonerValor(Me.iIdPropietario, Me.uxcmbPropietario)
                    Me.uxcmbPropietario.Enabled = False
                End If
            End If

            ' When modifying, the four key combos are locked whatever the presets are. Together
            ' they form the combination that ValidarDatos checks for duplicates.
            If Me.TipoApertura = Comun.ControlUX.TipoAperturaFormularioModificacion.Modificando Then
                Me.uxcmbSociedad.Enabled = False
                Me.uxcmbEjercicio.Enabled = False
                Me.uxcmbTipoPropietario.Enabled = False
                Me.uxcmbPropietario.Enabled = False
            End If

        Catch ex As Exception
            ' A failure is logged against this form, and the remaining setup steps after the
            ' failing one are skipped.
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region " Validacion "

    ''' <summary>
    ''' Runs every check instead of stopping at the first problem, so all errors show together on
    ''' the error provider. The result stays True only if no check sets it False, and each field
    ''' that passes has its error text cleared.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Dim dr As DataRow
        Dim drEjercicio As DataRow
        Dim parametros As New Comun.Datos.GestorParametros

        Try
            ValidarDatos = True

            If Comun.ControlUX.CogeRegistroActual(Me.uxcmbSociedad.ComboBox) Is Nothing Then
                Me.uxErrorProvider.SetError(Me.uxcmbSociedad, "Por favor, seleccione la sociedad.")
                ValidarDatos = False
            Else
                Me.uxErrorProvider.SetError(Me.uxcmbSociedad, String.Empty)
            End If

            If Comun.ControlUX.CogeRegistroActual(Me.uxcmbEjercicio.ComboBox) Is Nothing Then
                Me.uxErrorProvider.SetError(Me.uxcmbEjercicio, "Por favor, seleccione el ejercicio.")
                ValidarDatos = False
            Else
                Me.uxErrorProvider.SetError(Me.uxcmbEjercicio, String.Empty)

                ' Once a year is selected, its row is fetched to block changes in a closed year. A
                ' null Cerrado counts as 0, meaning open; only the value 1 rejects.
                drEjercicio = Comun.Datos.SelectRegistro("up_cb_Ejercicios_Select", "@IdEjercicio", Me.uxcmbEjercicio.Valor)
                If CInt(Comun.Datos.IsNullOrNothing(drEjercicio.Item("Cerrado"), 0)) = 1 Then
                    Me.uxErrorProvider.SetError(Me.uxcmbEjercicio, "No puede añadir ni modificar cuentas contables de un ejercicio cerrado.")
                    ValidarDatos = False
                Else
                    Me.uxErrorProvider.SetError(Me.uxcmbEjercicio, String.Empty)
                End If
            End If

            If Comun.ControlUX.CogeRegistroActual(Me.uxcmbTipoPropietario.ComboBox) Is Nothing Then
                Me.uxErrorProvider.SetError(Me.uxcmbTipoPropietario, "Por favor, seleccione el tipo de entidad.")
                ValidarDatos = False
            Else
                Me.uxErrorProvider.SetError(Me.uxcmbTipoPropietario, String.Empty)
            End If

            If Comun.ControlUX.CogeRegistroActual(Me.uxcmbPropietario.ComboBox) Is Nothing Then
                Me.uxErrorProvider.SetError(Me.uxcmbPropietario, "Por favor, seleccione la entidad.")
                ValidarDatos = False
            Else
                Me.uxErrorProvider.SetError(Me.uxcmbPropietario, String.Empty)

                ' Looks up an existing record with the same company, year, type and owner, the
                ' combination that must stay unique.
                parametros.Add("@IdSociedad", Me.uxcmbSociedad.Valor)
                parametros.Add("@IdEjercicio", Me.uxcmbEjercicio.Valor)
                parametros.Add("@IdTipoPropietario", Me.uxcmbTipoPropietario.Valor)
                parametros.Add("@IdPropietario", Me.uxcmbPropietario.Valor)
                dr = Comun.Datos.SelectRegistro("up_cb_CuentasContables_Propietarios_Select", parametros)

                ' A found row whose id differs from Me.Id is a duplicate. For example, while
                ' editing record 15, finding 15 passes but finding 22 fails. For a new record, any
                ' match fails unless its id equals Me.Id.
                If dr IsNot Nothing AndAlso CInt(dr.Item("IdCuentaContableproPietario")) <> Me.Id Then
                    Me.uxErrorProvider.SetError(Me.uxcmbPropietario, "Ya existe un registro para el ejercicio y la entidad seleccionada.")
                    ValidarDatos = False
                Else
                    Me.uxErrorProvider.SetError(Me.uxcmbPropietario, String.Empty)
                End If
            End If

            ' Expense and income accounts are required only while the owner type enables them, so
            ' a disabled finder at 0 passes. The six entity slots are never required.
            If Me.uxfndCCGasto.Valor <= 0 AndAlso Me.uxfndCCGasto.Enabled Then
                Me.uxErrorProvider.SetError(Me.uxfndCCGasto, "Por favor, seleccione la C.C. Gasto.")
                ValidarDatos = False
            Else
                Me.uxErrorProvider.SetError(Me.uxfndCCGasto, String.Empty)
            End If

            If Me.uxfndCCIngreso.Valor <= 0 AndAlso Me.uxfndCCIngreso.Enabled Then
                Me.uxErrorProvider.SetError(Me.uxfndCCIngreso, "Por favor, seleccione la C.C. Ingreso.")
                ValidarDatos = False
            Else
                Me.uxErrorProvider.SetError(Me.uxfndCCIngreso, String.Empty)
            End If

        Catch ex As Exception
            ' An exception during any check makes the whole validation return False after logging.
            ValidarDatos = False
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Function

#End Region

#Region " Guardado "

    Public Overrides Sub GuardarDatos(ByRef enlaces As Comun.Datos.GestorEnlaces)
        enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
    End Sub

    ''' <summary>
    ''' No further data is saved after the main record.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
    End Sub

#End Region

#End Region

#Region " Eventos "

    ''' <summary>
    ''' A new company changes which years are valid, so the year combo's parameters are rebuilt and
    ''' it reloads at once. The configuration then reruns, which clears all chosen accounts and
    ''' reloads owners with the new company filter.
    ''' </summary>
    Private Sub uxcmbSociedad_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbSociedad.SelectedValueChanged
        Try
            Me.uxcmbEjercicio.ParametrosSelect.Parametros.Clear()
            Me.uxcmbEjercicio.ParametrosSelect.Parametros.Add("@IdSociedad", Me.uxcmbSociedad.Valor)
            Me.uxcmbEjercicio.CargaDatosAhora()

            Me.ConfigurarControlesPorTipoPropietario()
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Supplies the same company parameter when the year combo asks for data by itself, so
    ''' on-demand loads match the immediate reload above.
    ''' </summary>
    Private Sub uxcmbEjercicio_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbEjercicio.DatosNecesitados
        Try
            Me.uxcmbEjercicio.ParametrosSelect.Parametros.Clear()
            Me.uxcmbEjercicio.ParametrosSelect.Parametros.Add("@IdSociedad", Me.uxcmbSociedad.Valor)
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' A year change reruns the configuration, so accounts chosen for the previous year are
    ''' cleared.
    ''' </summary>
    Private Sub uxcmbEjercicio_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbEjercicio.SelectedValueChanged
        Try
            Me.ConfigurarControlesPorTipoPropietario()
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The type decides the owner list and the enabled slots, so every type change fully
    ''' reconfigures the form.
    ''' </summary>
    Private Sub uxcmbTipoPropietario_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoPropietario.SelectedValueChanged
        Try
            Me.ConfigurarControlesPorTipoPropietario()
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the owner combo and all eight finders to a blank, enabled state. Outside loading, and
    ''' when a type is selected, it then applies the settings stored on that type row. Every call
    ''' discards the chosen accounts.
    ''' </summary>
    Private Sub ConfigurarControlesPorTipoPropietario()
        Try
            ' The owner combo's source is cleared completely because each type brings its own
            ' procedure and its own display and value columns.
            Me.uxcmbPropietario.ParametrosSelect.Parametros.Clear()
            Me.uxcmbPropietario.MiembroMostrar = String.Empty
            Me.uxcmbPropietario.MiembroValor = String.Empty
            Me.uxcmbPropietario.ProcSelect = String.Empty
            Me.uxcmbPropietario.ComboBox.DataSource = Nothing

            Me.uxfndCCEntidad1.Texto = "C.C. Entidad 1"
            Me.uxfndCCEntidad2.Texto = "C.C. Entidad 2"
            Me.uxfndCCEntidad3.Texto = "C.C. Entidad 3"
            Me.uxfndCCEntidad4.Texto = "C.C. Entidad 4"
            Me.uxfndCCEntidad5.Texto = "C.C. Entidad 5"
            Me.uxfndCCEntidad6.Texto = "C.C. Entidad 6"
            Me.uxfndCCEntidad1.Enabled = True
            Me.uxfndCCEntidad2.Enabled = True
            Me.uxfndCCEntidad3.Enabled = True
            Me.uxfndCCEntidad4.Enabled = True
            Me.uxfndCCEntidad5.Enabled = True
            Me.uxfndCCEntidad6.Enabled = True
            Me.uxfndCCGasto.Enabled = True
            Me.uxfndCCIngreso.Enabled = True

            Me.uxfndCCEntidad1.Valor = 0
            Me.uxfndCCEntidad1.TextoTextBox = String.Empty
            Me.uxfndCCEntidad2.Valor = 0
            Me.uxfndCCEntidad2.TextoTextBox = String.Empty
            Me.uxfndCCEntidad3.Valor = 0
            Me.uxfndCCEntidad3.TextoTextBox = String.Empty
            Me.uxfndCCEntidad4.Valor = 0
            Me.uxfndCCEntidad4.TextoTextBox = String.Empty
            Me.uxfndCCEntidad5.Valor = 0
            Me.uxfndCCEntidad5.TextoTextBox = String.Empty
            Me.uxfndCCEntidad6.Valor = 0
            Me.uxfndCCEntidad6.TextoTextBox = String.Empty
            Me.uxfndCCGasto.Valor = 0
            Me.uxfndCCGasto.TextoTextBox = String.Empty
            Me.uxfndCCIngreso.Valor = 0
            Me.uxfndCCIngreso.TextoTextBox = String.Empty

            ' Example: a type row with CuentaContablePrimeraActiva = 1 and the other slot flags at
            ' 0 leaves only slot 1 enabled, labelled with its description. Gasto and Ingreso
            ' follow their own flags.
            Dim dr As DataRow = Comun.ControlUX.CogeRegistroActual(Me.uxcmbTipoPropietario.ComboBox)
            ' With no type selected, or while loading, the form stays in the generic blank state
            ' set above.
            If dr IsNot Nothing And Not Me.bCargando Then
                Me.uxcmbPropietario.MiembroMostrar = CStr(dr.Item("RegistroMostrar"))
                Me.uxcmbPropietario.MiembroValor = CStr(dr.Item("RegistroId"))
                Me.uxcmbPropietario.ProcSelect = CStr(dr.Item("ProcedimientoSelect"))

                ' Only types that name a company filter parameter receive the company value. A
                ' null or empty name means the owner list is not filtered by company.
                If CStr(Comun.Datos.IsNullOrNothing(dr.Item("NombreParametroFiltroSociedad"), String.Empty)) <> String.Empty Then
                    Me.uxcmbPropietario.ParametrosSelect.Parametros.Add(CStr(dr.Item("NombreParametroFiltroSociedad")), Me.uxcmbSociedad.Valor)
                End If
                Me.uxcmbPropietario.CargaDatosAhora()
                ' The preset owner is selected again after each reload, because the reload
                ' replaces the list.
                If Me.iIdPropietario > 0 Then
                    Comun.ControlUX.PonerValor(Me.iIdPropietario, Me.uxcmbPropietario)
                End If

                ' A flag equal to 1 enables its slot and uses the type's description as the label.
                ' Any other value disables the slot and restores the generic label.
                If CInt(dr.Item("CuentaContablePrimeraActiva")) = 1 Then
                    Me.uxfndCCEntidad1.Enabled = True
                    Me.uxfndCCEntidad1.Texto = CStr(dr.Item("CuentaContablePrimeraDescripcion"))
                Else
                    Me.uxfndCCEntidad1.Enabled = False
                    Me.uxfndCCEntidad1.Texto = "C.C. Entidad 1"
                End If

                If CInt(dr.Item("CuentaContableSegundaActiva")) = 1 Then
                    Me.uxfndCCEntidad2.Enabled = True
                    Me.uxfndCCEntidad2.Texto = CStr(dr.Item("CuentaContableSegundaDescripcion"))
                Else
                    Me.uxfndCCEntidad2.Enabled = False
                    Me.uxfndCCEntidad2.Texto = "C.C. Entidad 2"
                End If

                If CInt(dr.Item("CuentaContableTerceraActiva")) = 1 Then
                    Me.uxfndCCEntidad3.Enabled = True
                    Me.uxfndCCEntidad3.Texto = CStr(dr.Item("CuentaContableTerceraDescripcion"))
                Else
                    Me.uxfndCCEntidad3.Enabled = False
                    Me.uxfndCCEntidad3.Texto = "C.C. Entidad 3"
                End If

                If CInt(dr.Item("CuentaContableCuartaActiva")) = 1 Then
                    Me.uxfndCCEntidad4.Enabled = True
                    Me.uxfndCCEntidad4.Texto = CStr(dr.Item("CuentaContableCuartaDescripcion"))
                Else
                    Me.uxfndCCEntidad4.Enabled = False
                    Me.uxfndCCEntidad4.Texto = "C.C. Entidad 4"
                End If

                If CInt(dr.Item("CuentaContableQuintaActiva")) = 1 Then
                    Me.uxfndCCEntidad5.Enabled = True
                    Me.uxfndCCEntidad5.Texto = CStr(dr.Item("CuentaContableQuintaDescripcion"))
                Else
                    Me.uxfndCCEntidad5.Enabled = False
                    Me.uxfndCCEntidad5.Texto = "C.C. Entidad 5"
                End If

                If CInt(dr.Item("CuentaContableSextaActiva")) = 1 Then
                    Me.uxfndCCEntidad6.Enabled = True
                    Me.uxfndCCEntidad6.Texto = CStr(dr.Item("CuentaContableSextaDescripcion"))
                Else
                    Me.uxfndCCEntidad6.Enabled = False
                    Me.uxfndCCEntidad6.Texto = "C.C. Entidad 6"
                End If

                ' Gasto and Ingreso keep their fixed labels; only their enabled state follows the
                ' type. ValidarDatos requires them only while enabled.
                If CInt(dr.Item("CuentaContableGastoActiva")) = 1 Then
                    Me.uxfndCCGasto.Enabled = True
                Else
                    Me.uxfndCCGasto.Enabled = False
                End If

                If CInt(dr.Item("CuentaContableIngresoActiva")) = 1 Then
                    Me.uxfndCCIngreso.Enabled = True
                Else
                    Me.uxfndCCIngreso.Enabled = False
                End If
            End If

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a fresh account picker form for this finder and hands it over as the finder's linked
    ''' control. Company and year are preset only when each combo has a current row.
    ''' </summary>
    Private Sub uxfndCCEntidad1_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCCEntidad1.ClickBoton
        Dim myForm As New ContabilidadCuentasContablesForm

        Try
            If Comun.ControlUX.CogeRegistroActual(Me.uxcmbSociedad.ComboBox) IsNot Nothing Then
                myForm.IdSociedad = CInt(Me.uxcmbSociedad.Valor)
            End If

            If Comun.ControlUX.CogeRegistroActual(Me.uxcmbEjercicio.ComboBox) IsNot Nothing Then
                myForm.IdEjercicio = CInt(Me.uxcmbEjercicio.Valor)
            End If

            Me.uxfndCCEntidad1.ControlEnlazado = myForm

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same preparation as slot 1. A new form is created on every click, so its presets reflect the
    ''' selections at that moment.
    ''' </summary>
    Private Sub uxfndCCEntidad2_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCCEntidad2.ClickBoton
        Dim myForm As New ContabilidadCuentasContablesForm

        Try
            If Comun.ControlUX.CogeRegistroActual(Me.uxcmbSociedad.ComboBox) IsNot Nothing Then
                myForm.IdSociedad = CInt(Me.uxcmbSociedad.Valor)
            End If

            If Comun.ControlUX.CogeRegistroActual(Me.uxcmbEjercicio.ComboBox) IsNot Nothing Then
                myForm.IdEjercicio = CInt(Me.uxcmbEjercicio.Valor)
            End If

            Me.uxfndCCEntidad2.ControlEnlazado = myForm

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfndCCEntidad3_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCCEntidad3.ClickBoton
        Dim myForm As New ContabilidadCuentasContablesForm

        Try
            If Comun.ControlUX.CogeRegistroActual(Me.uxcmbSociedad.ComboBox) IsNot Nothing Then
                myForm.IdSociedad = CInt(Me.uxcmbSociedad.Valor)
            End If

            If Comun.ControlUX.CogeRegistroActual(Me.uxcmbEjercicio.ComboBox) IsNot Nothing Then
                myForm.IdEjercicio = CInt(Me.uxcmbEjercicio.Valor)
            End If
            Me.uxfndCCEntidad3.ControlEnlazado = myForm

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfndCCEntidad4_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCCEntidad4.ClickBoton
        Dim myForm As New ContabilidadCuentasContablesForm

        Try
            If Comun.ControlUX.CogeRegistroActual(Me.uxcmbSociedad.ComboBox) IsNot Nothing Then
                myForm.IdSociedad = CInt(Me.uxcmbSociedad.Valor)
            End If

            If Comun.ControlUX.CogeRegistroActual(Me.uxcmbEjercicio.ComboBox) IsNot Nothing Then
                myForm.IdEjercicio = CInt(Me.uxcmbEjercicio.Valor)
            End If

            Me.uxfndCCEntidad4.ControlEnlazado = myForm

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfndCCEntidad5_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCCEntidad5.ClickBoton
        Dim myForm As New ContabilidadCuentasContablesForm

        Try
            If Comun.ControlUX.CogeRegistroActual(Me.uxcmbSociedad.ComboBox) IsNot Nothing Then
                myForm.IdSociedad = CInt(Me.uxcmbSociedad.Valor)
            End If

            If Comun.ControlUX.CogeRegistroActual(Me.uxcmbEjercicio.ComboBox) IsNot Nothing Then
                myForm.IdEjercicio = CInt(Me.uxcmbEjercicio.Valor)
            End If

            Me.uxfndCCEntidad5.ControlEnlazado = myForm

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfndCCEntidad6_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCCEntidad6.ClickBoton
        Dim myForm As New ContabilidadCuentasContablesForm

        Try
            If Comun.ControlUX.CogeRegistroActual(Me.uxcmbSociedad.ComboBox) IsNot Nothing Then
                myForm.IdSociedad = CInt(Me.uxcmbSociedad.Valor)
            End If

            If Comun.ControlUX.CogeRegistroActual(Me.uxcmbEjercicio.ComboBox) IsNot Nothing Then
                myForm.IdEjercicio = CInt(Me.uxcmbEjercicio.Valor)
            End If

            Me.uxfndCCEntidad6.ControlEnlazado = myForm

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The expense finder gets its picker prepared exactly like the entity slots, with the same
    ''' company and year presets.
    ''' </summary>
    Private Sub uxfndCCGasto_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCCGasto.ClickBoton
        Dim myForm As New ContabilidadCuentasContablesForm

        Try
            If Comun.ControlUX.CogeRegistroActual(Me.uxcmbSociedad.ComboBox) IsNot Nothing Then
                myForm.IdSociedad = CInt(Me.uxcmbSociedad.Valor)
            End If

            If Comun.ControlUX.CogeRegistroActual(Me.uxcmbEjercicio.ComboBox) IsNot Nothing Then
                myForm.IdEjercicio = CInt(Me.uxcmbEjercicio.Valor)
            End If

            Me.uxfndCCGasto.ControlEnlazado = myForm

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The income finder is prepared the same way. If no company or year row is current, the picker
    ''' gets no preset for it.
    ''' </summary>
    Private Sub uxfndCCIngreso_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCCIngreso.ClickBoton
        Dim myForm As New ContabilidadCuentasContablesForm

        Try
            If Comun.ControlUX.CogeRegistroActual(Me.uxcmbSociedad.ComboBox) IsNot Nothing Then
                myForm.IdSociedad = CInt(Me.uxcmbSociedad.Valor)
            End If

            If Comun.ControlUX.CogeRegistroActual(Me.uxcmbEjercicio.ComboBox) IsNot Nothing Then
                myForm.IdEjercicio = CInt(Me.uxcmbEjercicio.Valor)
            End If

            Me.uxfndCCIngreso.ControlEnlazado = myForm

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Every finder delegates to AsignaParametrosCuentasContables, so all eight account lists are
    ''' filtered by the same company and year.
    ''' </summary>
    Private Sub uxfndCCEntidad1_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCCEntidad1.DatosNecesitados
        Me.AsignaParametrosCuentasContables(Me.uxfndCCEntidad1)
    End Sub

    Private Sub uxfndCCEntidad2_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCCEntidad2.DatosNecesitados
        Me.AsignaParametrosCuentasContables(Me.uxfndCCEntidad2)
    End Sub

    Private Sub uxfndCCEntidad3_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCCEntidad3.DatosNecesitados
        Me.AsignaParametrosCuentasContables(Me.uxfndCCEntidad3)
    End Sub

    Private Sub uxfndCCEntidad4_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCCEntidad4.DatosNecesitados
        Me.AsignaParametrosCuentasContables(Me.uxfndCCEntidad4)
    End Sub

    Private Sub uxfndCCEntidad5_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCCEntidad5.DatosNecesitados
        Me.AsignaParametrosCuentasContables(Me.uxfndCCEntidad5)
    End Sub

    Private Sub uxfndCCEntidad6_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCCEntidad6.DatosNecesitados
        Me.AsignaParametrosCuentasContables(Me.uxfndCCEntidad6)
    End Sub

    Private Sub uxfndCCGasto_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCCGasto.DatosNecesitados
        Me.AsignaParametrosCuentasContables(Me.uxfndCCGasto)
    End Sub

    Private Sub uxfndCCIngreso_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndCCIngreso.DatosNecesitados
        Me.AsignaParametrosCuentasContables(Me.uxfndCCIngreso)
    End Sub

    ''' <summary>
    ''' Replaces the finder's query parameters with the current company and year, converted to
    ''' integers, then loads its data. Any conversion or load error is logged against this form.
    ''' </summary>
    Private Sub AsignaParametrosCuentasContables(ByRef myLabelBuscar As Recursos.LabelBuscar)
        Try
            myLabelBuscar.ParametrosSelect.Parametros.Clear()
            myLabelBuscar.ParametrosSelect.Parametros.Add("@IdSociedad", CInt(Me.uxcmbSociedad.Valor))
            myLabelBuscar.ParametrosSelect.Parametros.Add("@IdEjercicio", CInt(Me.uxcmbEjercicio.Valor))
            myLabelBuscar.CargaDatos()
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

End Class
