' Provides the edit form for a manual treasury movement, stored as either an income or an expense
' amount for a company and treasury, and keeps its accounting entry in step with the record.
' Before saving, the form asks the accounting layer whether a record with this company and date
' may be inserted or changed, using the fiscal year taken from the date picker. The save path runs
' ValidarDatos, then GuardarDatosInterno, which calls the base save. The base save gets the extra
' parameters from GuardarDatos, and GuardarOtrosDatos then generates or updates the entry.
' Changing the company or the date reloads the fiscal year and empties the ledger-account finder.
Imports Recursos.Resumir
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos
Imports Recursos.Comun.Informes
Imports Recursos

Public Class CuentasTesoreriaMovimientosModiForm
    Inherits GalvaraFormModi20

    Private iIdSociedad As Int32
    Private iIdTesoreria As Int32
    ''' <summary>
    ''' Owner type that identifies this kind of record to the accounting routines, both when loading
    ''' its entry and when generating it. Callers can replace the default through
    ''' IdTipoPropietarioContabilidad.
    ''' </summary>
    Private iIdTipoPropietarioContabilidad As Int32 = 17
    ''' <summary>
    ''' Set to True only while the base save runs inside GuardarDatosInterno, and reset to False
    ''' right after it.
    ''' </summary>
    Private bGuardando As Boolean = False

    ''' <summary>
    ''' Fiscal year for the selected company and the date's year. Reloaded on company or date
    ''' change, on initialization and on validation. ContabilidadGuardarAsientos reads its working
    ''' mode.
    ''' </summary>
    Private myContabilidadEjercicio As New ComunGeneral.Otros.ContabilidadEjercicio
    ''' <summary>
    ''' Entry already linked to this record, reloaded on every save attempt to decide whether the
    ''' user must confirm overwriting it.
    ''' </summary>
    Private myContabilidadAsiento As New ComunGeneral.Otros.ContabilidadAsiento


    Property IdSociedad() As Int32
        Get
            IdSociedad = iIdSociedad
        End Get
        Set(ByVal iNewValue As Int32)
            iIdSociedad = iNewValue
        End Set
    End Property

    Property IdTesoreria() As Int32
        Get
            IdTesoreria = iIdTesoreria
        End Get
        Set(ByVal iNewValue As Int32)
            iIdTesoreria = iNewValue
        End Set
    End Property

    Property IdTipoPropietarioContabilidad() As Int32
        Get
            IdTipoPropietarioContabilidad = iIdTipoPropietarioContabilidad
        End Get
        Set(ByVal iNewValue As Int32)
            iIdTipoPropietarioContabilidad = iNewValue
        End Set
    End Property

    ''' <summary>
    ''' Locks the company combo when editing an existing record. When the caller preset a company or
    ''' treasury through the properties, it shows that value and locks the matching combo. A zero
    ''' value leaves the combo free.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        Try
            If Me.ID <> 0 Then
                uxcmbSociedad.Enabled = False
            End If
            If iIdSociedad > 0 Then
                uxcmbSociedad.Valor = iIdSociedad
                uxcmbSociedad.Enabled = False
            End If
            If iIdTesoreria > 0 Then
                uxcmbTesoreria.Valor = iIdTesoreria
                uxcmbTesoreria.Enabled = False
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Returns a new DataTable with no columns and no rows.
    ''' </summary>
    Public Overrides Function CargarDatos() As System.Data.DataTable

        Dim devolver As System.Data.DataTable

        devolver = New DataTable
        Return devolver
    End Function

    ''' <summary>
    ''' For an existing record, restores the income/expense choice and the amount from the first row
    ''' of the base table. It then evaluates accounting permissions, which may disable saving.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Dim uxDatarow As DataRow

        Try
            If Me.ID <> 0 Then
                uxDatarow = MyBase.myDataTable.Rows(0)
                ' A null expense column marks the row as income. Any non-null expense value,
                ' including zero, selects expense and shows that value. The "N" format uses the
                ' current culture's number format with group separators.
                If uxDatarow.Item("gasto") Is DBNull.Value Then
                    uxoptIngreso.Checked = True
                    uxtxtImporte.Valor = Format(uxDatarow.Item("ingreso"), "N")
                Else
                    uxoptGasto.Checked = True
                    uxtxtImporte.Valor = Format(uxDatarow.Item("gasto"), "N")
                End If
            End If
            ContabilidadInicializacion()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Each field check sets or clears its own error marker, so all invalid fields are flagged in
    ''' one pass rather than only the first.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Dim bDatosValidos As Boolean
        Try
            bDatosValidos = True
            If String.IsNullOrEmpty(uxtxtConcepto.Valor) = True Then
                uxErrorProvider.SetError(uxtxtConcepto, "Por favor, introduzca un concepto.")
                bDatosValidos = False
            Else
                uxErrorProvider.SetError(uxtxtConcepto, String.Empty)
            End If

            ' IsNumeric guards the later CDec conversions in GuardarDatos, which would throw on
            ' non-numeric text.
            If IsNumeric(uxtxtImporte.Valor) = False Then
                uxErrorProvider.SetError(uxtxtImporte, "Por favor, introduzca un importe válido.")
                bDatosValidos = False
            Else
                uxErrorProvider.SetError(uxtxtImporte, String.Empty)
            End If

            ' The period check runs only when the concept and the amount are valid.
            If bDatosValidos = True Then
                bDatosValidos = ContabilidadValidarDatos()
            End If

        Catch ex As Exception
            bDatosValidos = False
            Log(ex, Me)
        End Try
        ValidarDatos = bDatosValidos
    End Function

    ''' <summary>
    ''' Rechecks the accounting permission first, since the date or company may have changed after
    ''' validation. When the record already has an entry and the fiscal year generates entries
    ''' automatically, the user must confirm before that entry is overwritten. Declining ends the
    ''' save silently.
    ''' </summary>
    Public Overrides Sub GuardarDatosInterno()
        Dim prmPars As New Datos.GestorParametros
        Dim myContabilidadPermitirModificacionRegistroResultado As New General.ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroResultado


        Try
            myContabilidadPermitirModificacionRegistroResultado = ContabilidadComprobarPermitirModificacionRegistro()
            If myContabilidadPermitirModificacionRegistroResultado.bPermitirModificacion = False Then
                MsgBox(myContabilidadPermitirModificacionRegistroResultado.sCausa, MsgBoxStyle.Information, "Guardar")
                Exit Sub
            End If

            ' Returns the entry stored for this owner type and record ID. An iIdAsiento of zero
            ' means no entry exists yet, so no confirmation is asked.
            myContabilidadAsiento = General.ComunGeneral.Otros.ContabilidadCargarAsiento(IdTipoPropietarioContabilidad, ID)

            If myContabilidadAsiento.iIdAsiento > 0 And myContabilidadAsiento.iContabilidadModoTrabajo = General.ComunGeneral.Otros.ContabilidadModoTrabajo.GeneracionAutomaticaAsientos Then
                If MsgBox("Esta transaccion ya tiene creado un asiento. Al guardar los datos se modificará ese asiento con los nuevos datos. ¿Desea continuar? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmación") = MsgBoxResult.Yes Then
                    bGuardando = True
                    ' The user has just confirmed, so the base prompt is turned off for this one
                    ' save and turned back on afterwards.
                    PreguntarAlGuardar = False
                    MyBase.GuardarDatosInterno()
                    PreguntarAlGuardar = True
                    bGuardando = False
                End If
            Else
                bGuardando = True
                MyBase.GuardarDatosInterno()
                bGuardando = False
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)
        Try
            enlaces.ParametrosExtra.Add("@Manual", 1)
            enlaces.ParametrosExtra.Add("@IdSociedad", CInt(uxcmbSociedad.Valor))
            enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.GLOBAL_IdIdentidad)
            If uxoptIngreso.Checked = True Then
                enlaces.ParametrosExtra.Add("@Tipo", 1)
                enlaces.ParametrosExtra.Add("@Ingreso", CDec(uxtxtImporte.Valor))
            Else
                enlaces.ParametrosExtra.Add("@Tipo", 0)
                enlaces.ParametrosExtra.Add("@Gasto", CDec(uxtxtImporte.Valor))
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after the record data is stored, so that ContabilidadGuardarAsientos sees a nonzero ID
    ''' for a new record.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        ContabilidadGuardarAsientos()
    End Sub

    ''' <summary>
    ''' Treasury accounts depend on the company, so the treasury list is reloaded with the new
    ''' company ID. Ledger accounts depend on the company's fiscal year, so those are reloaded as
    ''' well.
    ''' </summary>
    Private Sub uxcmbSociedad_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbSociedad.SelectedValueChanged
        Try
            uxcmbTesoreria.ParametrosSelect.Parametros.Item("@IdSociedad").Value = CInt(uxcmbSociedad.Valor)
            uxcmbTesoreria.CargaDatosAhora()
            RecargarCuentasContables()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxpckFecha_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxpckFecha.ValueChanged
        RecargarCuentasContables()
    End Sub

    ''' <summary>
    ''' Reloads the fiscal year from the company and the year of the picker date. An empty date
    ''' falls back to 1900. It then clears the chosen ledger account and reloads the finder filtered
    ''' by the new year's ID, so an account from another year cannot stay selected.
    ''' </summary>
    Private Sub RecargarCuentasContables()
        Try
            myContabilidadEjercicio = General.ComunGeneral.Otros.ContabilidadCargarEjercicio(CInt(uxcmbSociedad.Valor), CDate(Datos.IsNullOrNothing(uxpckFecha.ValorNullableOfDate, "01/01/1900")).Year)
            uxfndCuentaContable.TextoTextBox = String.Empty
            uxfndCuentaContable.ParametrosSelect.Parametros.Item("@IdEjercicio").Value = myContabilidadEjercicio.iIdEjercicio
            uxfndCuentaContable.CargaDatos()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Hands the account browse form the current fiscal year and company, so the accounts listed
    ''' there match the finder's filter.
    ''' </summary>
    Private Sub uxfndCuentaContable_ClickBoton(sender As Object, e As System.EventArgs) Handles uxfndCuentaContable.ClickBoton
        Dim NuevoFrm As New ContabilidadCuentasContablesForm

        NuevoFrm.IdEjercicio = myContabilidadEjercicio.iIdEjercicio
        NuevoFrm.IdSociedad = CInt(uxcmbSociedad.Valor)
        uxfndCuentaContable.ControlEnlazado = NuevoFrm
    End Sub

    ''' <summary>
    ''' Refreshes the fiscal year, then enables the save button only when the accounting check
    ''' allows changes and shows the reason next to the button. In view mode, the button is left
    ''' untouched.
    ''' </summary>
    Private Sub ContabilidadInicializacion()
        Dim myContabilidadPermitirModificacionRegistroResultado As New General.ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroResultado
        Dim ex As System.Exception

        Try
            myContabilidadEjercicio = General.ComunGeneral.Otros.ContabilidadCargarEjercicio(CInt(uxcmbSociedad.Valor), CDate(Datos.IsNullOrNothing(uxpckFecha.ValorNullableOfDate, "01/01/1900")).Year)
            myContabilidadPermitirModificacionRegistroResultado = ContabilidadComprobarPermitirModificacionRegistro()
            If Me.ModoVer = False Then
                uxbtnGuardar.Enabled = myContabilidadPermitirModificacionRegistroResultado.bPermitirModificacion
                uxErrorProvider.SetError(uxbtnGuardar, myContabilidadPermitirModificacionRegistroResultado.sCausa)
            End If
        Catch ex
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False and marks the save button with the reason when the accounting layer refuses
    ''' the insert or change. The fiscal year is reloaded here so a later entry generation uses the
    ''' year of the date being saved. Any exception also yields False.
    ''' </summary>
    Public Function ContabilidadValidarDatos() As Boolean
        Dim ex As System.Exception
        Dim bDatosValidos As Boolean
        Dim myContabilidadPermitirModificacionRegistroResultado As New General.ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroResultado

        Try
            bDatosValidos = True
            myContabilidadEjercicio = General.ComunGeneral.Otros.ContabilidadCargarEjercicio(CInt(uxcmbSociedad.Valor), CDate(Datos.IsNullOrNothing(uxpckFecha.ValorNullableOfDate, "01/01/1900")).Year)
            myContabilidadPermitirModificacionRegistroResultado = ContabilidadComprobarPermitirModificacionRegistro()
            If myContabilidadPermitirModificacionRegistroResultado.bPermitirModificacion = False Then
                bDatosValidos = False
                uxErrorProvider.SetError(uxbtnGuardar, myContabilidadPermitirModificacionRegistroResultado.sCausa)
                Exit Function
            End If

            uxErrorProvider.SetError(uxbtnGuardar, String.Empty)

        Catch ex
            bDatosValidos = False
            Log(ex, Me)
        End Try
        ContabilidadValidarDatos = bDatosValidos
    End Function


    ''' <summary>
    ''' Generates or updates the entry only for a saved record (ID above zero) whose change is
    ''' allowed and whose fiscal year works in automatic-entry mode. Otherwise nothing is written.
    ''' </summary>
    Private Sub ContabilidadGuardarAsientos()
        Dim ex As System.Exception
        Dim myContabilidadPermitirModificacionRegistroResultado As New General.ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroResultado

        Try
            myContabilidadPermitirModificacionRegistroResultado = ContabilidadComprobarPermitirModificacionRegistro()
            If Me.ID > 0 And myContabilidadPermitirModificacionRegistroResultado.bPermitirModificacion = True And myContabilidadEjercicio.iContabilidadModoTrabajo = General.ComunGeneral.Otros.ContabilidadModoTrabajo.GeneracionAutomaticaAsientos Then
                General.ComunGeneral.Otros.ContabilidadGenerarModificarAsientos(CType(Me, ControlUX.GalvaraForm), IdTipoPropietarioContabilidad, Me.ID, False, True)
            End If
        Catch ex
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the permission query from the form values. It returns a result whose
    ''' bPermitirModificacion is False when any step throws, so callers block the save instead of
    ''' failing.
    ''' </summary>
    Private Function ContabilidadComprobarPermitirModificacionRegistro() As General.ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroResultado
        Dim uxDataRow As DataRow
        Dim ex As System.Exception
        Dim myContabilidadPermitirModificacionRegistroResultado As New General.ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroResultado

        Try
            myContabilidadPermitirModificacionRegistroResultado.bPermitirModificacion = True
            ' New records and duplicates are checked as inserts. The original company, year,
            ' owner, ID and date are passed as zeros and midnight, because no stored row applies
            ' to them.
            If Me.ID = 0 Or (Me.ID > 0 And ModoDuplicar = True) Then
                myContabilidadPermitirModificacionRegistroResultado = General.ComunGeneral.Otros.ContabilidadPermitirModificacionRegistro(CInt(uxcmbSociedad.Valor), CDate(Datos.IsNullOrNothing(uxpckFecha.ValorNullableOfDate, "01/01/1900")).Year, General.ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroTipoAccion.Insertar, 0, 0, 0, 0, CDate(Datos.IsNullOrNothing(uxpckFecha.ValorNullableOfDate, "01/01/1900")), #12:00:00 AM#)
            Else
                ' An edited record is checked as a modification and passes both the new values and
                ' the values stored in the first row. For example, moving a movement to a date in
                ' another year passes both years, and the accounting layer decides from them. With
                ' no loaded row, the default allowing result is returned.
                If Not Me.myDataTable Is Nothing Then
                    If Me.myDataTable.Rows.Count > 0 Then
                        uxDataRow = Me.myDataTable.Rows(0)
                        myContabilidadPermitirModificacionRegistroResultado = General.ComunGeneral.Otros.ContabilidadPermitirModificacionRegistro(CInt(uxcmbSociedad.Valor), CDate(Datos.IsNullOrNothing(uxpckFecha.ValorNullableOfDate, "01/01/1900")).Year _
                                                                                                                                                , General.ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroTipoAccion.Modificar, CInt(Datos.IsNullOrNothing(uxDataRow.Item("IdSociedad"), 0)) _
                                                                                                                                                , CDate(Datos.IsNullOrNothing(uxDataRow.Item("Fecha"), "01/01/1900")).Year, IdTipoPropietarioContabilidad _
                                                                                                                                                , Me.ID, CDate(Datos.IsNullOrNothing(uxpckFecha.ValorNullableOfDate, "01/01/1900")), CDate(Datos.IsNullOrNothing(uxDataRow.Item("Fecha"), "01/01/1900")))
                    End If
                End If
            End If
            ContabilidadComprobarPermitirModificacionRegistro = myContabilidadPermitirModificacionRegistroResultado
        Catch ex
            myContabilidadPermitirModificacionRegistroResultado.bPermitirModificacion = False
            ContabilidadComprobarPermitirModificacionRegistro = myContabilidadPermitirModificacionRegistroResultado
        End Try
    End Function

End Class
