' Code-behind for the accounting-entry edit form: it loads an entry's header and its lines, keeps
' the debit, credit and imbalance totals, validates the entry and saves the lines. CargarControles
' fills the controls and the lines grid, marks lines for insertion when they are new or
' duplicated, then computes the entry numbers, the totals and the information panel. Changing the
' company reloads the fiscal-year combo, and changing the fiscal year resets the provisional flag,
' the date and the next numbers. ValidarDatos runs before saving; GuardarDatos adds the header's
' extra parameters, and GuardarOtrosDatos then writes myDataTableLineasAsiento with the line
' procedures, stamping each line with the header Id.
Imports System.Data.SqlClient
Imports Recursos
Imports Recursos.Comun

Partial Public Class ContabilidadAsientosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

#Region " Generador "

    ''' <summary>
    ''' Prepares the controls after the base form has loaded the header into myDataTable. bCargando
    ''' is cleared only once the lines are loaded, so the number calculation runs here and not
    ''' earlier.
    ''' </summary>
    Public Overrides Sub CargarControles()

        Try

            'Configuro los txt para que sean multilinea
            CType(uxfndDescripcionLinea.TextBox, TextBox).Multiline = True

            'Error Provider
            Me.uxErrorProviderDescuadre.Icon = Recursos.Comun.ControlUX.ConvierteBitmapAIcono(GLOBAL_ResourceManager.GetObject("Bombilla16"))

            ' A new entry takes company, fiscal year, description and date from the fields passed
            ' in. With no date it falls back to the fiscal year's default-date rule. An existing
            ' entry reads its date from the loaded header row.
            If Me.TipoApertura = Comun.ControlUX.TipoAperturaFormularioModificacion.Alta Then
                If iIdSociedad > 0 Then Recursos.Comun.ControlUX.PonerValor(iIdSociedad, uxcmbSociedad.ComboBox)
                If iIdEjercicio > 0 Then Recursos.Comun.ControlUX.PonerValor(iIdEjercicio, Me.uxcmbEjercicio)
                If sDescripcion <> String.Empty Then Recursos.Comun.ControlUX.PonerValor(sDescripcion, Me.uxtxtDescripcion)
                If sFecha <> String.Empty Then
                    Recursos.Comun.ControlUX.PonerValor(sFecha, Me.uxpckFecha)
                Else
                    CalcularFechaAsiento()
                End If
            Else
                Recursos.Comun.ControlUX.PonerValor(Me.myDataTable.Rows(0).Item("Fecha"), Me.uxpckFecha)
            End If

            ' A lines table that was passed in has its rows marked Added, so that saving inserts
            ' them as new lines rather than updating existing ones.
            If Not Me.myDataTableLineasAsiento Is Nothing Then

                Recursos.Comun.ControlUX.CargaGrid(Me.myDataTableLineasAsiento, Me.uxgrd)

                For Each Row As DataRow In Me.myDataTableLineasAsiento.Rows
                    Row.SetAdded()
                Next

            Else

                ' With no lines passed in, the lines are read from the database for this entry's
                ' Id.
                Me.myDataTableLineasAsiento = Recursos.Comun.Datos.Select("up_cb_AsientosLineas_Select", "@CadenaIdsAsiento", Me.Id)
                Recursos.Comun.ControlUX.CargaGrid(Me.myDataTableLineasAsiento, Me.uxgrd)

            End If

            ' Duplicating clears the entry and line keys so that every line is inserted again
            ' under the new header. AcceptChanges comes first because DataRow.SetAdded is only
            ' allowed on rows in the Unchanged state.
            If Me.ModoDuplicar Then
                For Each Row As DataRow In Me.myDataTableLineasAsiento.Rows
                    Row.Item("IdAsiento") = 0
                    Row.Item("IdAsientoLinea") = DBNull.Value
                    Row.AcceptChanges()
                    Row.SetAdded()
                Next
            End If

            ' Must be False before CalcularNumeroAsiento, which does nothing while bCargando is
            ' true. iFilaSeleccionada of -1 means no grid row is selected.
            Me.bCargando = False
            Me.bLineaModificada = False
            Me.iFilaSeleccionada = -1

            ' Only new or duplicated entries get fresh numbers; an edited entry keeps its stored
            ' ones.
            If Me.TipoApertura = Comun.ControlUX.TipoAperturaFormularioModificacion.Alta Or Me.ModoDuplicar Then
                'Calculo el número de asiento
                CalcularNumeroAsiento()
            End If

            'Calculo el total (descuadre incluido)
            CalcularTotal()

            ' Cargo la información del asiento
            CargarInformacionAsiento()

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' When editing, the company and fiscal year are locked. The stored fiscal year and provisional
    ''' flag are written back over whatever the fiscal-year change handler set while the form was
    ''' loading.
    ''' </summary>
    Public Overrides Sub PostInicializacion()

        Try

            If Me.TipoApertura = Comun.ControlUX.TipoAperturaFormularioModificacion.Modificacion Then

                'Deshabilito la sociedad y el ejercicio
                Me.uxcmbSociedad.Enabled = False
                Me.uxcmbEjercicio.Enabled = False

                'Cargo el provisional y el ejercicio
                Recursos.Comun.ControlUX.PonerValor(Me.myDataTable.Rows(0).Item("IdEjercicio"), Me.uxcmbEjercicio)
                Recursos.Comun.ControlUX.PonerValor(Me.myDataTable.Rows(0).Item("Provisional"), Me.uxcmbProvisional)

            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Custom styles are applied once the form is visible.
    ''' </summary>
    Private Sub ContabilidadAsientosModiForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Try

            Recursos.Comun.ControlUX.AplicaEstilosPersonalizados(Me)

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Checks each field in turn and sets or clears its error icon, so errors left over from an
    ''' earlier attempt go away. It returns False if any check fails. An imbalance alone does not
    ''' fail: it only leads to the confirmation at the end.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean

        Dim MyReturn As Boolean = True

        Dim parametros As New Datos.GestorParametros
        Dim dtr, drEjercicio, drLinea As DataRow
        Dim dtData As New DataTable

        Try

            'Origen
            If CType(Me.uxcmbSociedad.Valor, Integer) <= 0 Then

                Me.uxErrorProvider.SetError(Me.uxcmbSociedad, "Por favor, seleccione la sociedad.")
                MyReturn = False

            Else

                Me.uxErrorProvider.SetError(Me.uxcmbSociedad, String.Empty)

            End If

            'Ejercicio
            If CType(Me.uxcmbEjercicio.Valor, Integer) <= 0 Then

                Me.uxErrorProvider.SetError(Me.uxcmbEjercicio, "Por favor, seleccione el ejercicio.")
                MyReturn = False

            Else

                Me.uxErrorProvider.SetError(Me.uxcmbEjercicio, String.Empty)

            End If

            'Descripción
            If String.IsNullOrEmpty(Me.uxtxtDescripcion.Valor.Trim) Then

                Me.uxErrorProvider.SetError(Me.uxtxtDescripcion, "Por favor, introduzca la descripción.")
                MyReturn = False

            Else

                Me.uxErrorProvider.SetError(Me.uxtxtDescripcion, String.Empty)

            End If

            'Seleccionado el ejercicio
            drEjercicio = Comun.ControlUX.CogeRegistroActual(Me.uxcmbEjercicio.ComboBox)

            'Fecha
            If Not drEjercicio Is Nothing AndAlso CInt(drEjercicio("Cerrado")) = 1 Then

                Me.uxErrorProvider.SetError(Me.uxpckFecha, "No puede añadir ni modificar asientos de un ejercicio cerrado.")
                MyReturn = False

            Else

                Me.uxErrorProvider.SetError(Me.uxpckFecha, String.Empty)

                If Not drEjercicio Is Nothing Then

                    If Me.uxpckFecha.Valor.Year <> CInt(drEjercicio("Año")) Then

                        Me.uxErrorProvider.SetError(Me.uxpckFecha, "El año de la fecha del asiento no coincide con el año de la fecha del ejercicio.")
                        MyReturn = False
                        ' Jumps past the clearing below so the year error stays shown.
                        GoTo salirFecha

                    End If

                End If

                Me.uxErrorProvider.SetError(Me.uxpckFecha, String.Empty)

            End If
salirFecha:
            'Líneas del asiento
            If Me.uxgrd.RowCount = 0 Then

                Me.uxErrorProvider.SetError(Me.uxgrd, "Por favor, introduzca las líneas del asiento.")
                MyReturn = False

            Else

                Me.uxErrorProvider.SetError(Me.uxgrd, String.Empty)

            End If

            'Descuadre
            If CDec(Me.uxtxtDescuadre.Valor) <> 0 Then

                Me.uxErrorProviderDescuadre.SetError(Me.uxlblEuro, "Las líneas del asiento no son correctas, no debe haber descuadre.")
                Me.uxErrorProviderDescuadre.Tag = 1

            Else

                Me.uxErrorProviderDescuadre.SetError(Me.uxlblEuro, String.Empty)
                Me.uxErrorProviderDescuadre.Tag = 0

            End If

            'Validar que las cuentas correspondan al ejercicio seleccionado
            For Each drLinea In Me.myDataTableLineasAsiento.Rows

                'Validar cabecera - IdCuentaContable
                If drLinea.RowState <> DataRowState.Deleted AndAlso drLinea("IdCuentaContable") IsNot DBNull.Value Then

                    ' Looks the account up to compare its fiscal year with the selected one. If no
                    ' account row comes back, the line passes this check.
                    dtr = Recursos.Comun.Datos.SelectRegistro("up_cb_CuentasContables_Select", "@IdCuentaContable", drLinea("IdCuentaContable"))

                    If Not dtr Is Nothing AndAlso CInt(dtr("IdEjercicio")) <> CInt(Me.uxcmbEjercicio.Valor) Then

                        MyReturn = False
                        uxErrorProvider.SetError(uxfndCuentaContable, "La cuenta contable asignada a la línea nº " & drLinea("NumeroOrden") & " no corresponde al ejercicio y la sociedad selecionados.")
                        GoTo salirForEach

                    End If

                    uxErrorProvider.SetError(uxfndCuentaContable, String.Empty)

                End If

                'Validar cabecera - IdCuentaContableContrapartida
                If drLinea.RowState <> DataRowState.Deleted AndAlso drLinea("IdCuentaContableContrapartida") IsNot DBNull.Value Then

                    dtr = Recursos.Comun.Datos.SelectRegistro("up_cb_CuentasContables_Select", "@IdCuentaContable", drLinea("IdCuentaContableContrapartida"))

                    If Not dtr Is Nothing AndAlso CInt(dtr("IdEjercicio")) <> CInt(Me.uxcmbEjercicio.Valor) Then

                        MyReturn = False
                        uxErrorProvider.SetError(uxfndContrapartida, "La contrapartida asignada a la línea nº " & drLinea("NumeroOrden") & " no corresponde al ejercicio y la sociedad selecionados.")
                        GoTo salirForEach

                    End If

                    uxErrorProvider.SetError(uxfndContrapartida, String.Empty)

                End If

                'Validar descripción DEBE
                If drLinea.RowState <> DataRowState.Deleted AndAlso Not IsNumeric(drLinea("Debe")) Then

                    MyReturn = False
                    uxErrorProvider.SetError(uxnudDebe, "El Debe de la línea nº " & drLinea("NumeroOrden") & " no es un dato numérico.")
                    GoTo salirForEach

                End If

                uxErrorProvider.SetError(uxnudDebe, String.Empty)

                ''Validar descripción HABER
                If drLinea.RowState <> DataRowState.Deleted AndAlso Not IsNumeric(drLinea("Haber")) Then

                    MyReturn = False
                    uxErrorProvider.SetError(uxnudHaber, "El Haber de la línea nº " & drLinea("NumeroOrden") & " no es un dato numérico.")
                    GoTo salirForEach

                End If

                uxErrorProvider.SetError(uxnudHaber, String.Empty)

                'Debe y Haber
                If drLinea.RowState <> DataRowState.Deleted AndAlso CDec(drLinea("Debe")) <> 0 AndAlso CDec(drLinea("Haber")) <> 0 Then

                    MyReturn = False
                    uxErrorProvider.SetError(uxnudHaber, "No puede introducir debe y haber en el mismo apunte.")
                    GoTo salirForEach

                End If

                uxErrorProvider.SetError(uxnudHaber, String.Empty)

            Next
salirForEach:
            'Error de descuadre
            If MyReturn AndAlso Not Me.uxErrorProviderDescuadre.Tag Is Nothing AndAlso CInt(Me.uxErrorProviderDescuadre.Tag) = 1 Then
                If MsgBox("Hay datos que podrían no ser correctos. ¿Desea guardar de todas formas?", MsgBoxStyle.YesNo, "Sugerencia") = MsgBoxResult.No Then
                    MyReturn = False
                End If
            End If

        Catch ex As Exception
            MyReturn = False
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

        Return MyReturn

    End Function

    ''' <summary>
    ''' If a grid line has unsaved edits, the user must agree to drop them before the save goes on.
    ''' bGuardando is True for the whole of the base save call.
    ''' </summary>
    Public Overrides Sub GuardarDatosInterno()

        Try

            'Cancelo si se está modificando una línea en la grid
            If Me.bLineaModificada Then

                If MsgBox("Ha modificado la línea y no ha guardado los datos. ¿Desea continuar y perder dichos cambios?", _
                          MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirmación") = MsgBoxResult.Yes Then

                    Me.bGuardando = True
                    MyBase.GuardarDatosInterno()
                    Me.bGuardando = False
                Else

                    'Sales del proceso de modificación del registro
                    Return

                End If

            Else

                Me.bGuardando = True
                MyBase.GuardarDatosInterno()
                Me.bGuardando = False
            End If



        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Adds the header parameters beyond the bound fields: a manual-entry flag of 0 and the current
    ''' identity. When editing an existing entry, the owner comes from the loaded header row.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)

        Try

            ' IdIdentidad
            enlaces.ParametrosExtra.Add("@GeneradoAutomaticamente", 0)
            enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.GLOBAL_IdIdentidad)

            If Not Me.ModoDuplicar And Me.Id > 0 Then
                enlaces.ParametrosExtra.Add("@IdTipoPropietario", Me.myDataTable.Rows(0).Item("IdTipoPropietario"))
                enlaces.ParametrosExtra.Add("@IdPropietario", Me.myDataTable.Rows(0).Item("IdPropietario"))
            End If

            ' Owner values given to the form are added when both are positive, which covers new
            ' entries created for an owner.
            If Me.iIdTipoPropietario > 0 AndAlso Me.iIdPropietario > 0 Then
                enlaces.ParametrosExtra.Add("@IdTipoPropietario", Me.iIdTipoPropietario)
                enlaces.ParametrosExtra.Add("@IdPropietario", Me.iIdPropietario)
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Saves the lines through GestorEnlaces, which calls the insert, update or delete procedure
    ''' for each row of myDataTableLineasAsiento.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()

        Dim enlaces As New Datos.GestorEnlaces
        Dim parametros As New Datos.GestorParametros
        Dim Linea As DataRow

        Try

            ' Points every live line at the current header Id, which covers duplicated lines whose
            ' IdAsiento was set to 0. Deleted rows are skipped because their fields cannot be read
            ' or written.
            For Each Linea In Me.myDataTableLineasAsiento.Rows
                If Linea.RowState <> DataRowState.Deleted AndAlso CInt(Linea.Item("IdAsiento")) <> Me.Id Then Linea.Item("IdAsiento") = Me.Id
            Next

            With enlaces
                .DataSource = Me.myDataTableLineasAsiento
                .ProcedimientoDelete = "up_cb_AsientosLineas_Delete"
                .ProcedimientoInsert = "up_cb_AsientosLineas_Insert"
                .ProcedimientoUpdate = "up_cb_AsientosLineas_Update"
                .AsignacionParametrosExtra = Datos.GestorEnlaces.TipoParametrosExtra.PredeterminadoRellenar

                'EnlazarCampoSql (Obligatorio)
                'enlaceTexto(Opcional)
                'enlaceTextoMetodoExtra(Opcional)
                'enlaceCombo(Opcional)
                'enlaceNumerico(Opcional)
                'enlaceCheck(Opcional)
                'enlaceFecha(Opcional)
                'valorDefecto(Opcional)

                .Add("IdAsientoLinea", "@IdAsientoLinea", True)
                .Add("IdAsiento", "@IdAsiento")
                .Add("NumeroOrden", "@NumeroOrden")
                .Add("IdCuentaContable", "@IdCuentaContable")
                .Add("IdCuentaContableContrapartida", "@IdCuentaContableContrapartida")
                .Add("Descripcion", "@Descripcion")
                .Add("Debe", "@Debe")
                .Add("Haber", "@Haber")

                .ParametrosExtra.Add("@IdIdentidad", Recursos.GLOBAL_IdIdentidad)

                .Actualiza()

            End With

        Catch ex As Exception
            ' The base form's save shows the error and does not take the entry as saved.
            Throw
        End Try

    End Sub

#End Region

#Region "Miembros Privados"

    ''' <summary>
    ''' Adds up the debit and credit of the non-deleted lines and shows both sums with their
    ''' difference. Debits of 150 and credits of 100 give an imbalance of 50, shown as "50.00" under
    ''' the "##,##0.00" pattern, with group and decimal separators taken from the current culture.
    ''' </summary>
    Private Sub CalcularTotal()

        Dim decDebe As Decimal = 0
        Dim decHaber As Decimal = 0
        Dim decDescuadre As Decimal = 0

        Try

            For Each Linea As DataRow In Me.myDataTableLineasAsiento.Rows

                If Linea.RowState <> DataRowState.Deleted Then

                    decDebe += CDec(Linea("Debe"))
                    decHaber += CDec(Linea("haber"))

                End If

            Next

            decDescuadre = decDebe - decHaber

            Me.uxtxtDebe.Valor = Format(decDebe, "##,##0.00")
            Me.uxtxtHaber.Valor = Format(decHaber, "##,##0.00")
            Me.uxtxtDescuadre.Valor = Format(decDescuadre, "##,##0.00")

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Fills in the next entry number and the next introduction number for the selected fiscal
    ''' year. Each is a separate lookup, and the second uses a new parameter set. Nothing happens
    ''' while loading or when no fiscal year is selected.
    ''' </summary>
    Private Sub CalcularNumeroAsiento()
        Dim dtr As DataRow
        Dim parametros As New Datos.GestorParametros

        Try

            If Not bCargando AndAlso CInt(Me.uxcmbEjercicio.Valor) > 0 Then

                'Calculo el número del asiento
                parametros.Add("@IdEjercicio", Me.uxcmbEjercicio.Valor)
                dtr = Comun.Datos.SelectRegistro("up_cb_Asientos_Select_SiguienteNumero", parametros)

                If Not dtr Is Nothing Then Recursos.Comun.ControlUX.PonerValor(dtr("NumeroAsiento"), uxnudNumeroAsiento)

                'Calculo el número de introducción
                parametros = New Datos.GestorParametros
                parametros.Add("@IdEjercicio", Me.uxcmbEjercicio.Valor)
                dtr = Recursos.Comun.Datos.SelectRegistro("up_cb_Asientos_Select_SiguienteNumeroIntroduccion", parametros)

                If Not dtr Is Nothing Then Recursos.Comun.ControlUX.PonerValor(dtr("NumeroIntroduccion"), uxnudNumeroIntroduccion)

            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the default date from the selected fiscal year: a setting of 0 takes today's date and 1
    ''' takes the date of the fiscal year's last entry. Any other value, or no fiscal year selected,
    ''' leaves the date as it is.
    ''' </summary>
    Private Sub CalcularFechaAsiento()
        Dim dtr As DataRow

        Try

            dtr = Recursos.Comun.ControlUX.CogeRegistroActual(uxcmbEjercicio.ComboBox)

            If Not dtr Is Nothing AndAlso CInt(dtr("FechaPredeterminadaIntroduccionAsientos")) = 0 Then
                'Cojo la del sistema
                Recursos.Comun.ControlUX.PonerValor(Date.Now.Date, Me.uxpckFecha)

            ElseIf Not dtr Is Nothing AndAlso CInt(dtr("FechaPredeterminadaIntroduccionAsientos")) = 1 Then
                'Cojo la del último asiento

                Recursos.Comun.ControlUX.PonerValor(dtr("FechaUltimoAsiento"), Me.uxpckFecha)

            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Private Sub uxcmbSociedad_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbSociedad.SelectedValueChanged

        Try

            Me.uxcmbEjercicio.ParametrosSelect.Parametros.Clear()
            ' Cargo el combo de ejercicio con los del organismo seleccionado
            Me.uxcmbEjercicio.ParametrosSelect.Parametros.Add("@IdSociedad", Me.uxcmbSociedad.Valor)
            Me.uxcmbEjercicio.CargaDatosAhora()
            ' Y calculo el número de asiento
            CalcularNumeroAsiento()

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Answers the combo's request for data with the same company filter used when the company
    ''' changes.
    ''' </summary>
    Private Sub uxcmbEjercicio_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbEjercicio.DatosNecesitados

        Try

            Me.uxcmbEjercicio.ParametrosSelect.Parametros.Clear()
            Me.uxcmbEjercicio.ParametrosSelect.Parametros.Add("@IdSociedad", Me.uxcmbSociedad.Valor)
            Me.uxcmbEjercicio.CargaDatosAhora()

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' A change of fiscal year resets the provisional flag to the fiscal year's default and
    ''' recalculates the date and the numbers. It also reloads the journal types so they match the
    ''' fiscal year.
    ''' </summary>
    Private Sub uxcmbEjercicio_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbEjercicio.SelectedValueChanged
        Dim dtr As DataRow

        Try

            dtr = Recursos.Comun.ControlUX.CogeRegistroActual(Me.uxcmbEjercicio.ComboBox)

            If Not dtr Is Nothing Then
                ' Recalculo el provisional
                Recursos.Comun.ControlUX.PonerValor(dtr("CrearAsientosProvisionales"), Me.uxcmbProvisional)

            End If

            ' Actualizo la fecha
            CalcularFechaAsiento()
            ' Y actualizo el número de asiento
            CalcularNumeroAsiento()

            ' Y de paso me fuerzo que los tipos de diario se ajusten al ejercicio
            Me.uxcmbTipoDiario_DatosNecesitados(Nothing, Nothing)

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Shows who created or last changed a saved entry. An entry generated automatically and linked
    ''' to an owner shows the owner's type and name. Otherwise it shows the user and modification
    ''' date, with a missing value shown as an empty string. The panel is hidden for new entries and
    ''' for Ids with no record.
    ''' </summary>
    Private Sub CargarInformacionAsiento()
        Dim dtr As DataRow

        Try
            ' Si estamos modificando...
            If Me.Id > 0 Then

                ' Recupero el registro
                dtr = Recursos.Comun.Datos.SelectRegistro("up_cb_Asientos_Select_Propietario", "@IdAsiento", Me.Id)

                If Not dtr Is Nothing Then

                    Me.uxgbxInformacionAsiento.Visible = True

                    If CInt(Recursos.Comun.Datos.IsNullOrNothing(dtr("GeneradoAutomaticamente"), 0)) = 1 And CInt(Recursos.Comun.Datos.IsNullOrNothing(dtr("IdPropietario"), 0)) > 0 Then

                        ' Si se ha generado automáticamente
                        Me.uxlblInformacionAsiento.Text = "Asiento generado automáticamente" & _
                                                             Chr(13) & Chr(10) & _
                                                             dtr("NombreTipoPropietario") & " " & dtr("NombrePropietario")
                    Else

                        ' Si no tiene propietario pero si ha sido modificado
                        Me.uxlblInformacionAsiento.Text = "Asiento creado/modificado por " & _
                                                          Recursos.Comun.Datos.IsNullOrNothing(dtr("Usuario"), "") & _
                                                          " el día " & _
                                                          Recursos.Comun.Datos.IsNullOrNothing(dtr("FechaModificacion"), "")

                    End If

                Else

                    ' No existe ese asiento...
                    Me.uxgbxInformacionAsiento.Visible = False

                End If

            Else

                ' Me estoy dando de alta
                Me.uxgbxInformacionAsiento.Visible = False

            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

#End Region

End Class
