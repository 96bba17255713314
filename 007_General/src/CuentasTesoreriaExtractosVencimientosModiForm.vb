' Edits one payment due for a card statement, where the statement is found by card, month and year
' through the stored procedure up_Tesorerias_ExtractosTarjetas_Select. The lookup fills in the
' statement's total and pending amounts. For a new record it also proposes the next due number and
' an amount that is a percentage of the pending amount. PostInicializacion sets the starting
' values and runs the lookup once, then attaches the lookup to card, month and year changes, and
' then runs the accounting check. Saving passes the statement Id as an extra parameter, and the
' accounting helpers decide whether the record may be changed in the year of the paid date and
' whether its entry is regenerated afterwards.
Option Explicit On

Public Class CuentasTesoreriaExtractosVencimientosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' Loaded for the selected company and the paid-date year, with 1900 when no paid date is set.
    ''' ContabilidadInicializacion and ContabilidadValidarDatos load it, and
    ''' ContabilidadGuardarAsientos reads its work mode.
    ''' </summary>
    Dim myContabilidadEjercicio As ComunGeneral.Otros.ContabilidadEjercicio = Nothing
    ''' <summary>
    ''' Loaded on each save only to decide whether the user must confirm that an existing entry will
    ''' be changed.
    ''' </summary>
    Dim myContabilidadAsiento As ComunGeneral.Otros.ContabilidadAsiento = Nothing

    ''' <summary>
    ''' When greater than zero on a new record, it preselects the company and locks the company
    ''' combo.
    ''' </summary>
    Public Property IdSociedad() As Int32
    ''' <summary>
    ''' Can be set before opening to prefill and lock the statement keys. CargarDatosExtracto
    ''' overwrites it on every lookup, so the value sent on save is the one from the last lookup, or
    ''' 0 when nothing matched.
    ''' </summary>
    Public Property IdTesoreriaExtractoTarjeta() As Int32

    ' Propiedad para la contabilidad
    Public Property TipoPropietarioContabilidad() As Int32 = 14

    Public Overrides Function CargarDatos() As System.Data.DataTable
        ' No debe hacer nada
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()

    End Sub

    Public Overrides Sub PostInicializacion()
        Try
            ' Starting at 100 makes the proposed amount equal to the whole pending amount.
            uxnudPorcentajeImporte.Valor = 100
            ' The paid amount can only be edited while a paid date is checked.
            ' uxpckFechaPagado_ValueChanged keeps this in step afterwards.
            uxnudImportePagado.Enabled = uxpckFechaPagado.DateChecked
            ' New record: month and year default to today, unless a given statement overrides them
            ' below.
            If Me.Id = 0 Then
                uxnudMes.Valor = Today.Month
                uxnudAño.Valor = Today.Year
                If IdSociedad > 0 Then
                    uxcmbSociedad.Valor = IdSociedad
                    uxcmbSociedad.Enabled = False
                End If

                ' When a statement Id was given, its card, month and year are copied in and
                ' locked, so later lookups keep finding that same statement.
                If IdTesoreriaExtractoTarjeta > 0 Then
                    Dim drExtracto As DataRow
                    drExtracto = Recursos.Comun.Datos.SelectRegistro("up_Tesorerias_ExtractosTarjetas_Select", "@IdTesoreriaExtractoTarjeta", IdTesoreriaExtractoTarjeta)
                    If Not drExtracto Is Nothing Then
                        uxcmbTarjeta.Valor = CInt(drExtracto("IdTesoreria"))
                        uxnudMes.Valor = CInt(drExtracto("Mes"))
                        uxnudAño.Valor = CInt(drExtracto("Año"))
                        uxcmbTarjeta.Enabled = False
                        uxnudMes.Enabled = False
                        uxnudAño.Enabled = False
                    End If
                End If
            Else
                ' On an existing record the keys that pick the statement are locked, so the
                ' statement cannot be swapped.
                uxcmbSociedad.Enabled = False
                uxcmbTarjeta.Enabled = False
                uxnudAño.Enabled = False
                uxnudMes.Enabled = False
            End If

            ' The first lookup runs directly. The handlers are attached only afterwards, so the
            ' values set above do not each trigger a lookup, while later user changes do reload
            ' the totals.
            CargarDatosExtracto(Nothing, Nothing)
            AddHandler uxcmbTarjeta.SelectedValueChanged, AddressOf CargarDatosExtracto
            AddHandler uxnudAño.ValueChanged, AddressOf CargarDatosExtracto
            AddHandler uxnudMes.ValueChanged, AddressOf CargarDatosExtracto

            ' Contabilidad - realizar sólo la primera vez
            ContabilidadInicializacion()

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbSociedad_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbSociedad.SelectedValueChanged
        uxcmbTarjeta.ParametrosSelect.Parametros.Clear()
        uxcmbTarjeta.ParametrosSelect.Parametros.Add("@IdSociedad", uxcmbSociedad.Valor)
        uxcmbTarjeta.ParametrosSelect.Parametros.Add("@Tarjeta", 1)
        uxcmbTarjeta.CargaDatosAhora()

        uxcmbTesoreria.ParametrosSelect.Parametros.Clear()
        uxcmbTesoreria.ParametrosSelect.Parametros.Add("@IdSociedad", uxcmbSociedad.Valor)
        uxcmbTesoreria.CargaDatosAhora()
    End Sub

    ''' <summary>
    ''' New records only: amount = pending × percent / 100. For example, a pending amount of 1250.00
    ''' at 40 gives 500.00. The pending value is the formatted text parsed back with CDec.
    ''' </summary>
    Private Sub uxnudPorcentajeImporte_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxnudPorcentajeImporte.ValueChanged
        Try
            If Me.Id = 0 Then
                uxnudImporte.Valor = (CDec(uxtxtImportePendiente.Valor) * uxnudPorcentajeImporte.Valor) / 100
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the paid date disables the paid amount and sets it to 0. Setting a date copies the
    ''' full current amount, which the user can then edit.
    ''' </summary>
    Private Sub uxpckFechaPagado_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxpckFechaPagado.ValueChanged
        Try
            If Not uxpckFechaPagado.ValorNullableOfDate.HasValue Then
                uxnudImportePagado.Enabled = False
                uxnudImportePagado.Valor = 0
                Exit Sub
            End If

            uxnudImportePagado.Enabled = True
            uxnudImportePagado.Valor = uxnudImporte.Valor
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Each check sets or clears its own error mark, so fixed fields lose stale marks. The
    ''' accounting check runs only when every field check passed.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            ValidarDatos = True

            ' Seleccione tarjeta
            If uxcmbTarjeta.ValorNullableOfInteger.GetValueOrDefault() = 0 Then
                uxErrorProvider.SetError(uxcmbTarjeta, "Por favor, seleccione una tarjeta.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxcmbTarjeta, String.Empty)
            End If
            ' Importe
            If Not IsNumeric(uxnudImporte.Valor) OrElse uxnudImporte.Valor <= 0 Then
                uxErrorProvider.SetError(uxnudImporte, "Por favor, introduzca un importe positivo.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxnudImporte, String.Empty)
            End If

            ' Importe pagado
            If Not IsNumeric(uxnudImportePagado.Valor) Then
                uxErrorProvider.SetError(uxnudImportePagado, "Por favor, introduzca un importe pagado correcto.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxnudImportePagado, String.Empty)
            End If

            If ValidarDatos Then
                ValidarDatos = ContabilidadValidarDatos()
            End If

        Catch ex As Exception
            ValidarDatos = False
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' The accounting permission is checked before anything is written. If a saved entry already
    ''' exists and entries are generated automatically, the user must confirm; answering No saves
    ''' nothing.
    ''' </summary>
    Public Overrides Sub GuardarDatosInterno()
        Dim iResultado As ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroResultado = Nothing
        Dim myParametros As Recursos.Comun.Datos.GestorParametros = New Recursos.Comun.Datos.GestorParametros
        Dim RespMsgBoxAsientoExiste As MsgBoxResult

        Try
            ' Contabilidad
            iResultado = ContabilidadComprobarPermitirModificacionRegistro()
            If Not iResultado.bPermitirModificacion Then
                MsgBox(iResultado.sCausa, MsgBoxStyle.Information, "Guardar")
                Exit Sub
            End If

            ' Contabilidad - comprobar si al guardar hay que eliminar o modificar algún asiento
            myContabilidadAsiento = ComunGeneral.Otros.ContabilidadCargarAsiento(TipoPropietarioContabilidad, Id)
            ' Both conditions are evaluated because this uses And, not AndAlso.
            If myContabilidadAsiento.iIdAsiento > 0 And myContabilidadAsiento.iContabilidadModoTrabajo = ComunGeneral.Otros.ContabilidadModoTrabajo.GeneracionAutomaticaAsientos Then
                RespMsgBoxAsientoExiste = MsgBox("Este registro ya tiene creado un asiento. Al guardar los datos se modificará ese asiento con los nuevos datos. ¿Desea continuar? ", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirmación")
                If RespMsgBoxAsientoExiste = MsgBoxResult.Yes Then
                    '  Guardar, y en GuardarOtrosDatos se llama a la modificación del asiento.
                    PreguntarAlGuardar = False
                    MyBase.GuardarDatosInterno()
                    PreguntarAlGuardar = True
                End If
            Else
                MyBase.GuardarDatosInterno()
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the statement Id from the latest lookup to the save parameters; it is 0 when no
    ''' statement matched.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        enlaces.ParametrosExtra.Add("@IdTesoreriaExtractoTarjeta", IdTesoreriaExtractoTarjeta)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        ContabilidadGuardarAsientos()
    End Sub

    ''' <summary>
    ''' Used both as a direct call and as an event handler, and ignores sender and e. It reads card,
    ''' month and year from the controls and finds at most one statement row.
    ''' </summary>
    Private Sub CargarDatosExtracto(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim myParametros As Recursos.Comun.Datos.GestorParametros = New Recursos.Comun.Datos.GestorParametros

        Try
            myParametros.Add("@IdTesoreria", uxcmbTarjeta.Valor)
            myParametros.Add("@Mes", uxnudMes.Valor)
            myParametros.Add("@Año", uxnudAño.Valor)
            Dim dr As DataRow = Recursos.Comun.Datos.SelectRegistro("up_Tesorerias_ExtractosTarjetas_Select", myParametros)
            If Not dr Is Nothing Then
                ' A matching statement sets the Id sent on save, along with the totals shown;
                ' with no match both are cleared.
                IdTesoreriaExtractoTarjeta = dr("IdTesoreriaExtractoTarjeta")
                uxtxtImporte.Valor = Format(CDec(dr("Total")), "N")
                uxtxtImportePendiente.Valor = Format(CDec(dr("PendientePago")), "N")
                If Me.Id = 0 Then
                    ' The due number follows the statement's existing count. For example, 2
                    ' existing due payments make this one number 3.
                    uxtxtNumeroVencimiento.Valor = CInt(dr("NumVencimientos")) + 1
                    ' Recomputed here because the pending amount has just changed, and the
                    ' percentage handler only runs when the percentage itself changes.
                    uxnudImporte.Valor = (CDec(uxtxtImportePendiente.Valor) * uxnudPorcentajeImporte.Valor) / 100
                End If
            Else
                IdTesoreriaExtractoTarjeta = 0
                uxtxtImporte.Valor = Format(0D, "N")
                uxtxtImportePendiente.Valor = Format(0D, "N")
                If Me.Id = 0 Then
                    ' With no statement the numbering starts at 1 and the amount is 0, so
                    ' validation will reject the save until a statement matches.
                    uxtxtNumeroVencimiento.Valor = 1
                    uxnudImporte.Valor = 0
                End If
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#Region "Contabilidad"

    ''' <summary>
    ''' Loads the accounting year for the company and paid date. Outside view mode, it disables the
    ''' save button and shows the reason on it when modification is not allowed.
    ''' </summary>
    Private Sub ContabilidadInicializacion()
        Dim iResultado As ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroResultado = Nothing

        Try
            ' Contabilidad
            myContabilidadEjercicio = ComunGeneral.Otros.ContabilidadCargarEjercicio(uxcmbSociedad.Valor, CDate(Recursos.Comun.Datos.IsNullOrNothing(uxpckFechaPagado.ValorNullableOfDate, "01/01/1900")).Year)
            iResultado = ContabilidadComprobarPermitirModificacionRegistro()
            If Not Me.ModoVer Then
                uxbtnGuardar.Enabled = iResultado.bPermitirModificacion
                uxErrorProvider.SetError(uxbtnGuardar, iResultado.sCausa)
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the accounting year because the company or paid date may have changed since the form
    ''' opened. This keeps ContabilidadGuardarAsientos working from the values that were validated.
    ''' </summary>
    Public Function ContabilidadValidarDatos() As Boolean
        Dim iResultado As ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroResultado = Nothing

        Try
            ContabilidadValidarDatos = True

            ' Contabilidad
            myContabilidadEjercicio = ComunGeneral.Otros.ContabilidadCargarEjercicio(uxcmbSociedad.Valor, CDate(Recursos.Comun.Datos.IsNullOrNothing(uxpckFechaPagado.ValorNullableOfDate, "01/01/1900")).Year)
            iResultado = ContabilidadComprobarPermitirModificacionRegistro()
            If Not iResultado.bPermitirModificacion Then
                ContabilidadValidarDatos = False
                uxErrorProvider.SetError(uxbtnGuardar, iResultado.sCausa)
                Exit Function
            Else
                uxErrorProvider.SetError(uxbtnGuardar, String.Empty)
            End If
        Catch ex As Exception
            ContabilidadValidarDatos = False
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Function

    ''' <summary>
    ''' Runs after the data is saved. The entry is generated or modified only for a record with an
    ''' Id, when modification is allowed and the year works with automatic entry generation.
    ''' </summary>
    Private Sub ContabilidadGuardarAsientos()
        Dim iResultado As ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroResultado = Nothing

        Try
            ' Comprobar permitir modificación del registro
            iResultado = ContabilidadComprobarPermitirModificacionRegistro()

            If Me.Id > 0 And iResultado.bPermitirModificacion And myContabilidadEjercicio.iContabilidadModoTrabajo = ComunGeneral.Otros.ContabilidadModoTrabajo.GeneracionAutomaticaAsientos Then
                ComunGeneral.Otros.ContabilidadGenerarModificarAsientos(Me, TipoPropietarioContabilidad, Id, False, True)
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' A new or duplicated record is checked as an insert, using the current company and paid date
    ''' with zero originals and Date.MinValue. An existing record with loaded data is checked as a
    ''' modification, comparing the original company and paid date from the first row of myDataTable
    ''' with the current ones.
    ''' </summary>
    Private Function ContabilidadComprobarPermitirModificacionRegistro() As ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroResultado
        Dim drDatosOrigen As DataRow = Nothing
        Dim iResultado As ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroResultado = Nothing

        Try
            ' Starts as allowed, so an existing record with no loaded row falls through both
            ' branches and is treated as modifiable.
            iResultado.bPermitirModificacion = True
            ' Or evaluates both sides. Duplicating a saved record counts as an insert, because a
            ' new record will be created.
            If Me.Id = 0 Or (Me.Id > 0 And ModoDuplicar) Then
                iResultado = ComunGeneral.Otros.ContabilidadPermitirModificacionRegistro(uxcmbSociedad.Valor, _
                                                                                         CDate(Recursos.Comun.Datos.IsNullOrNothing(uxpckFechaPagado.ValorNullableOfDate, "01/01/1900")).Year, _
                                                                                         ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroTipoAccion.Insertar, _
                                                                                         0, 0, 0, 0, _
                                                                                         CDate(Recursos.Comun.Datos.IsNullOrNothing(uxpckFechaPagado.ValorNullableOfDate, "01/01/1900")), _
                                                                                         Date.MinValue)

            ElseIf Not myDataTable Is Nothing AndAlso myDataTable.Rows.Count > 0 Then
                ' Only the first row is read; it holds the values the record had when it was
                ' loaded, before the user's edits.
                drDatosOrigen = myDataTable.Rows(0)
                iResultado = ComunGeneral.Otros.ContabilidadPermitirModificacionRegistro(uxcmbSociedad.Valor, _
                                                                                         CDate(Recursos.Comun.Datos.IsNullOrNothing(uxpckFechaPagado.ValorNullableOfDate, "01/01/1900")).Year, _
                                                                                         ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroTipoAccion.Modificar, _
                                                                                         Recursos.Comun.Datos.IsNullOrNothing(drDatosOrigen("IdSociedad"), 0), _
                                                                                         CDate(Recursos.Comun.Datos.IsNullOrNothing(drDatosOrigen("FechaPagado"), "01/01/1900")).Year, _
                                                                                         TipoPropietarioContabilidad, Id, _
                                                                                         CDate(Recursos.Comun.Datos.IsNullOrNothing(uxpckFechaPagado.ValorNullableOfDate, "01/01/1900")), _
                                                                                         CDate(Recursos.Comun.Datos.IsNullOrNothing(drDatosOrigen("FechaPagado"), "01/01/1900")))
            End If

            Return iResultado

        Catch ex As Exception
            ' Any failure in the check makes the record not modifiable, so saving is blocked
            ' rather than allowed.
            iResultado.bPermitirModificacion = False
            Return iResultado
        End Try
    End Function

#End Region

End Class
