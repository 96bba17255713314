' Edits one accounting account for a company and fiscal year, together with an optional list of
' analytic accounts that share its amount by percentage. The main record's fields are checked in
' ValidarDatos and saved by the base form, with GuardarDatos adding extra parameters. The analytic
' lines live in myDataTableContabilidadAnalitica: CargarControles loads it, the add/modify/delete
' buttons edit it in memory, CalcularTotal sums it, and GuardarOtrosDatos writes it back using
' Me.Id as the owning account. The bCargando flag keeps grid selection events from pushing rows
' into the line editors until the initial load has finished. Combo events keep the fiscal year
' lists, the code length and the analytic year tied to the selected company and year.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos
Imports System.Windows.Forms
Imports System.Math

Public Class ContabilidadCuentasContablesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' Tells GuardarDatosLinea whether to build and append a new row or to overwrite the grid's
    ''' current row.
    ''' </summary>
    Private Enum TipoAccionLinea
        Nuevo = 1
        Modificar = 2
    End Enum

    ''' <summary>
    ''' Preset by the caller; PostInicializacion uses it only when opening in Añadir mode and only
    ''' when it is greater than zero.
    ''' </summary>
    Private iIdSociedad As Integer
    Private iIdEjercicio As Integer
    ''' <summary>
    ''' Stays True until CargarControles finishes; if that method throws before clearing it, grid
    ''' selections never reach the line editors.
    ''' </summary>
    Private bCargando As Boolean = True
    ''' <summary>
    ''' The in-memory analytic lines. Deleted rows remain here with the Deleted state until
    ''' GuardarOtrosDatos persists them, so every loop over it skips them.
    ''' </summary>
    Private myDataTableContabilidadAnalitica As DataTable

    Property IdSociedad() As Integer
        Get
            Return Me.iIdSociedad
        End Get
        Set(ByVal value As Integer)
            Me.iIdSociedad = value
        End Set
    End Property

    Property IdEjercicio() As Integer
        Get
            Return Me.iIdEjercicio
        End Get
        Set(ByVal value As Integer)
            Me.iIdEjercicio = value
        End Set
    End Property

    ''' <summary>
    ''' Returns a new empty table; no rows are loaded through this override.
    ''' </summary>
    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable()
    End Function

    Public Overrides Sub CargarControles()
        Try
            ' Loads the analytic lines linked to the current account id and binds them to the
            ' grid.
            Me.myDataTableContabilidadAnalitica = Datos.Select("up_cb_CuentasContables_CuentasContablesAnalitica_Select", "@IdCuentaContable", Me.Id)
            CargaGrid(Me.myDataTableContabilidadAnalitica, Me.uxgrdContabilidadAnalitica, True)

            ' When duplicating, the copied lines must be inserted under the new account rather
            ' than update the originals. Each row gets account id 0 and a null link id, then
            ' AcceptChanges sets it to Unchanged, which SetAdded requires before it can mark the
            ' row Added.
            If Me.ModoDuplicar Then

                Dim myDataRow As DataRow
                For Each myDataRow In Me.myDataTableContabilidadAnalitica.Rows
                    myDataRow("IdCuentaContable") = 0
                    myDataRow("IdCuentaContableCuentaAnalitica") = DBNull.Value
                    myDataRow.AcceptChanges()
                    myDataRow.SetAdded()
                Next
            End If

            ' Run after the duplicate step so the total reflects the rows that will be saved;
            ' bCargando is cleared only after this point.
            CalcularTotal()
            Me.bCargando = False

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub PostInicializacion()
        Try
            If Me.TipoApertura = Recursos.Comun.ControlUX.TipoAperturaFormularioModificacion.Añadir Then
                ' Only positive preset ids are applied, so a caller that never set them leaves the
                ' combos empty.
                If Me.iIdSociedad > 0 Then PonerValor(iIdSociedad, Me.uxcmbSociedad.ComboBox)
                If Me.iIdEjercicio > 0 Then PonerValor(iIdEjercicio, Me.uxcmbEjercicio)

            ElseIf Me.TipoApertura = Recursos.Comun.ControlUX.TipoAperturaFormularioModificacion.Modificar Then
                ' In modify mode company and fiscal year are locked, so an existing account cannot
                ' move to another company or year.
                Me.uxcmbSociedad.Enabled = False
                Me.uxcmbEjercicio.Enabled = False

                PonerValor(Me.myDataTable.Rows(0)("IdSociedad"), Me.uxcmbSociedad.ComboBox)
                PonerValor(Me.myDataTable.Rows(0)("IdEjercicio"), Me.uxcmbEjercicio)

                ' A null flag counts as 0, so the box is checked only when the stored value is
                ' exactly 1; setting Checked raises the CheckedChanged handler below.
                If CInt(Datos.IsNullOrNothing(Me.myDataTable.Rows(0)("ContabilidadAnalitica"), 0)) = 1 Then
                    uxchkContabilidadAnalitica.Checked = True
                Else
                    uxchkContabilidadAnalitica.Checked = False
                End If
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Every check runs even after an earlier one fails, so the user sees all errors at once; each
    ''' passing check clears its own error mark. Any exception makes the result False.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Dim myTiposDatosAuxiliar As Datos.GestorParametros = New Datos.GestorParametros
        Dim bAvanzar As Boolean
        Dim myDataRow As DataRow

        Try
            bAvanzar = True

            If ControlUX.CogeRegistroActual(Me.uxcmbSociedad.ComboBox) Is Nothing Then
                Me.uxErrorProvider.SetError(Me.uxcmbSociedad, "Por favor, seleccione la sociedad.")
                bAvanzar = False
            Else
                Me.uxErrorProvider.SetError(Me.uxcmbSociedad, String.Empty)
            End If

            If ControlUX.CogeRegistroActual(Me.uxcmbEjercicio.ComboBox) Is Nothing Then
                Me.uxErrorProvider.SetError(Me.uxcmbEjercicio, "Por favor, seleccione el ejercicio.")
                bAvanzar = False
            Else
                Me.uxErrorProvider.SetError(Me.uxcmbEjercicio, String.Empty)

                ' A closed fiscal year blocks saving; a null Cerrado value is treated as open.
                myDataRow = Datos.SelectRegistro("up_cb_Ejercicios_Select", "@IdEjercicio", Me.uxcmbEjercicio.Valor)
                If CInt(Datos.IsNullOrNothing(myDataRow("Cerrado"), 0)) = 1 Then
                    Me.uxErrorProvider.SetError(Me.uxcmbEjercicio, "No puede añadir ni modificar cuentas contables de un ejercicio cerrado.")
                    bAvanzar = False
                Else
                    Me.uxErrorProvider.SetError(Me.uxcmbEjercicio, String.Empty)
                End If
            End If

            If String.IsNullOrEmpty(Me.uxtxtCodigoCuenta.Valor.Trim) Then
                Me.uxErrorProvider.SetError(Me.uxtxtCodigoCuenta, "Por favor, introduzca el código.")
                bAvanzar = False
            Else
                Me.uxErrorProvider.SetError(Me.uxtxtCodigoCuenta, String.Empty)

                'Compruebo que no exista ninguba cuenta del ejercicio con el mismo código
                myDataRow = Datos.SelectRegistro("up_cb_Ejercicios_Select", "@IdEjercicio", Me.uxcmbEjercicio.Valor)
                ' If the fiscal year record is not found, both the length check and the duplicate
                ' check are skipped and the code raises no error.
                If myDataRow IsNot Nothing Then
                    ' The trimmed code must have exactly the plan's digit count; with 8 digits,
                    ' "4300001" (7 characters) is rejected and "43000001" passes.
                    If Me.uxtxtCodigoCuenta.Valor.Trim.Length <> CInt(myDataRow("NumeroDigitosPlanContable")) Then
                        Me.uxErrorProvider.SetError(Me.uxtxtCodigoCuenta, "El código debe tener " & CStr(myDataRow("NumeroDigitosPlanContable")) & " dígitos.")
                        bAvanzar = False
                    Else
                        Me.uxErrorProvider.SetError(Me.uxtxtCodigoCuenta, String.Empty)

                        myDataRow = Nothing
                        myTiposDatosAuxiliar.Add("@IdSociedad", Me.uxcmbSociedad.Valor)
                        myTiposDatosAuxiliar.Add("@IdEjercicio", Me.uxcmbEjercicio.Valor)
                        myTiposDatosAuxiliar.Add("@CodigoCuenta", Me.uxtxtCodigoCuenta.Valor)
                        ' Looks up an account with the same company, year and code. A hit whose id
                        ' differs from Me.Id is a duplicate; a hit with the same id is this
                        ' account finding itself while being modified.
                        myDataRow = Datos.SelectRegistro("up_cb_CuentasContables_Select", myTiposDatosAuxiliar)
                        If myDataRow IsNot Nothing AndAlso CInt(myDataRow("IdCuentaContable")) <> Me.Id Then
                            Me.uxErrorProvider.SetError(Me.uxtxtCodigoCuenta, "La cuenta contable introducida ya existe en el ejercicio seleccionado.")
                            bAvanzar = False
                        Else
                            Me.uxErrorProvider.SetError(Me.uxtxtCodigoCuenta, String.Empty)
                        End If
                    End If
                End If
            End If

            If String.IsNullOrEmpty(Me.uxtxtNombre.Valor.Trim) Then
                Me.uxErrorProvider.SetError(Me.uxtxtNombre, "Por favor, introduzca un nombre.")
                bAvanzar = False
            Else
                Me.uxErrorProvider.SetError(Me.uxtxtNombre, String.Empty)
            End If

            'Si seleccionan la opción de contabilidad analítica
            'compruebo que la suma de los porcentajes a 100
            If Me.uxchkContabilidadAnalitica.Checked Then
                ' The total box holds text formatted by CalcularTotal, so "100.00" converts to 100
                ' and passes, while "60.00" fails. The check applies only while analytic
                ' accounting is switched on.
                If CInt(Me.uxtxtContabilidadAnaliticaTotal.Valor) <> 100 Then
                    Me.uxErrorProvider.SetError(Me.uxtxtContabilidadAnaliticaTotal, "La suma de los porcentajes de las cuentas contables de contabilidad analítica deben sumar el 100%.")
                    bAvanzar = False
                Else
                    Me.uxErrorProvider.SetError(Me.uxtxtContabilidadAnaliticaTotal, String.Empty)
                End If
            Else
                Me.uxErrorProvider.SetError(Me.uxtxtContabilidadAnaliticaTotal, String.Empty)
            End If

        Catch ex As Exception
            bAvanzar = False
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

        Return bAvanzar
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)
        ' Added to the parameters of the main record's save, so the analytic flag and the current
        ' identity travel with it.
        enlaces.ParametrosExtra.Add("@ContabilidadAnalitica", Me.uxchkContabilidadAnalitica.Checked)
        enlaces.ParametrosExtra.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
    End Sub

    ''' <summary>
    ''' Persists the analytic lines after the main record has been saved, so Me.Id must already hold
    ''' that record's id. Exceptions are logged and not passed on to the caller.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()

        Dim myDataRow As DataRow

        Dim myGestorRelacionados As New Datos.GestorEnlaces

        Try

            'ponemos el Id de la cuenta contable
            For Each myDataRow In Me.myDataTableContabilidadAnalitica.Rows
                ' Deleted rows are skipped because a deleted DataRow cannot be read or written
                ' through its current values.
                If myDataRow.RowState <> DataRowState.Deleted Then
                    myDataRow("IdCuentaContable") = Me.Id
                End If
            Next

            With myGestorRelacionados
                ' The table's rows, with their Added, Modified and Deleted states, are handed to
                ' GestorEnlaces along with the insert, update and delete procedures.
                .DataSource = Me.myDataTableContabilidadAnalitica
                .ProcedimientoDelete = "up_cb_CuentasContables_CuentasContablesAnalitica_Delete"
                .ProcedimientoInsert = "up_cb_CuentasContables_CuentasContablesAnalitica_Insert"
                .ProcedimientoUpdate = "up_cb_CuentasContables_CuentasContablesAnalitica_Update"
                .AsignacionParametrosExtra = Datos.GestorEnlaces.TipoParametrosExtra.TodosLosCampos

                .Add("IdCuentaContableCuentaAnalitica", "@IdCuentaContableCuentaAnalitica", True)
                .Add("IdCuentaContable", "@IdCuentaContable")
                .Add("IdCuentaContableAnalitica", "@IdCuentaContableAnalitica")
                .Add("Porcentaje", "@Porcentaje")

                .ParametrosExtra.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)

                .Actualiza()
            End With

            ' Clears the helper after the update; it is local and is not reused.
            myGestorRelacionados.Clear()

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Adds up Porcentaje over non-deleted lines and writes the result with two decimals and a
    ''' group separator; for example, 40 + 35.5 + 24.5 gives "100.00". If the table is Nothing, the
    ''' total box is left unchanged.
    ''' </summary>
    Private Sub CalcularTotal()
        Dim myDataRow As DataRow
        Dim iDehaber As Double = 0

        Try
            If Me.myDataTableContabilidadAnalitica IsNot Nothing Then
                For Each myDataRow In Me.myDataTableContabilidadAnalitica.Rows
                    If myDataRow.RowState <> DataRowState.Deleted Then
                        iDehaber += CDec(myDataRow("Porcentaje"))
                    End If
                Next
                Me.uxtxtContabilidadAnaliticaTotal.Valor = Format(iDehaber, "##,##0.00")
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' A new company invalidates both fiscal year lists, so each is refilled straight away,
    ''' filtered by the selected company.
    ''' </summary>
    Private Sub uxcmbSociedad_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbSociedad.SelectedValueChanged
        Try
            Me.uxcmbEjercicio.ParametrosSelect.Parametros.Clear()
            Me.uxcmbEjercicio.ParametrosSelect.Parametros.Add("@IdSociedad", Me.uxcmbSociedad.Valor)
            Me.uxcmbEjercicio.CargaDatosAhora()

            Me.uxcmbContabilidadAnaliticaEjercicio.ParametrosSelect.Parametros.Clear()
            Me.uxcmbContabilidadAnaliticaEjercicio.ParametrosSelect.Parametros.Add("@IdSociedad", Me.uxcmbSociedad.Valor)
            Me.uxcmbContabilidadAnaliticaEjercicio.CargaDatosAhora()

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Supplies the company filter whenever the year combo asks for data by itself, matching the
    ''' filter set on a company change.
    ''' </summary>
    Private Sub uxcmbEjercicio_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbEjercicio.DatosNecesitados
        Try
            Me.uxcmbEjercicio.ParametrosSelect.Parametros.Clear()
            Me.uxcmbEjercicio.ParametrosSelect.Parametros.Add("@IdSociedad", Me.uxcmbSociedad.Valor)

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the code box for the chosen year and copies the year into the analytic year combo.
    ''' </summary>
    Private Sub uxcmbEjercicio_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbEjercicio.SelectedValueChanged

        Dim myDataRow As DataRow
        Dim iNumeroDigitos As Integer
        Dim sCero As String = String.Empty

        Try
            myDataRow = ControlUX.CogeRegistroActual(Me.uxcmbEjercicio.ComboBox)

            ' With no current year row, the digit count stays 0.
            If myDataRow IsNot Nothing Then iNumeroDigitos = CInt(myDataRow("NumeroDigitosPlanContable"))

            ' Only an empty or all-zero code is replaced, with as many zeros as the plan has
            ' digits (8 digits gives "00000000"), and the length limit is set. A code the user
            ' already typed is left alone.
            If Me.uxtxtCodigoCuenta.Valor = String.Empty OrElse CLng(Me.uxtxtCodigoCuenta.Valor) = 0 Then
                For i As Integer = 1 To iNumeroDigitos
                    sCero += "0"
                Next
                Me.uxtxtCodigoCuenta.Valor = sCero
                Me.uxtxtCodigoCuenta.MaxLength = iNumeroDigitos
            End If

            If Me.uxcmbEjercicio.Valor IsNot Nothing Then
                PonerValor(Me.uxcmbEjercicio.Valor, Me.uxcmbContabilidadAnaliticaEjercicio.ComboBox)
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same company filter as the main year combo, used when the analytic year list loads on
    ''' demand.
    ''' </summary>
    Private Sub uxcmbContabilidadAnaliticaEjercicio_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbContabilidadAnaliticaEjercicio.DatosNecesitados
        Try
            Me.uxcmbContabilidadAnaliticaEjercicio.ParametrosSelect.Parametros.Clear()
            Me.uxcmbContabilidadAnaliticaEjercicio.ParametrosSelect.Parametros.Add("@IdSociedad", Me.uxcmbSociedad.Valor)

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Once the code has at least five characters, the grid lists accounts of the selected year
    ''' that start with those five characters, for example "43000" for "43000012". The current
    ''' account is excluded when Id is non-zero, and shorter codes clear the grid.
    ''' </summary>
    Private Sub uxtxtCodigoCuenta_TextChangedTextBox(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtCodigoCuenta.TextChangedTextBox
        Dim myTiposDatosAuxiliar As New Datos.GestorParametros
        Dim myDataTable As DataTable

        Try

            If Me.uxtxtCodigoCuenta.Valor.Length >= 5 Then
                myTiposDatosAuxiliar.Add("@CodigoCuentaInicio", Me.uxtxtCodigoCuenta.Valor.Substring(0, 5))
                myTiposDatosAuxiliar.Add("@IdEjercicio", Me.uxcmbEjercicio.Valor)
                If Me.Id <> 0 Then myTiposDatosAuxiliar.Add("@CadenaIdsCuentaContableNotIn", Me.Id)
                myDataTable = Datos.Select("up_cb_CuentasContables_Select", myTiposDatosAuxiliar)
                CargaGrid(myDataTable, Me.uxgrdCuentasProximas)
            Else
                Me.uxgrdCuentasProximas.DataSource = Nothing
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Turning the option on enables the line editor and aligns its year with the account's year.
    ''' Turning it off removes all lines, but only if the server allows deleting every line that is
    ''' already stored.
    ''' </summary>
    Private Sub uxchkContabilidadAnalitica_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkContabilidadAnalitica.CheckedChanged
        Dim bAvanzar As Boolean = True
        Dim myDataRow, myDataRowComprobar As DataRow
        Dim myTiposDatosParametro As Datos.GestorParametros
        Try
            If Me.uxchkContabilidadAnalitica.Checked Then
                Me.uxgbxContabilidadAnalitica.Enabled = True

                'ponemos la sociedad y ejercicio
                PonerValor(Me.uxcmbEjercicio.Valor, Me.uxcmbContabilidadAnaliticaEjercicio.ComboBox)
            Else
                For Each myDataRowComprobar In Me.myDataTableContabilidadAnalitica.Rows
                    ' Lines with a link id of 0 or null have never been saved, so they are not
                    ' checked against the server.
                    If myDataRowComprobar.RowState <> DataRowState.Deleted AndAlso CInt(Datos.IsNullOrNothing(myDataRowComprobar("IdCuentaContableCuentaAnalitica"), 0)) > 0 Then
                        myTiposDatosParametro = New Datos.GestorParametros
                        myTiposDatosParametro.Add("@IdCuentaContableCuentaAnalitica", myDataRowComprobar("IdCuentaContableCuentaAnalitica"))
                        myDataRow = Datos.SelectRegistro("up_cb_CuentasContables_CuentasContablesAnalitica_PermitirEliminar", myTiposDatosParametro)

                        ' A single refusal cancels the whole switch-off.
                        If myDataRow IsNot Nothing AndAlso CInt(myDataRow("NumeroError")) > 0 Then
                            bAvanzar = False
                        End If
                    End If
                Next

                If bAvanzar Then
                    Me.uxgbxContabilidadAnalitica.Enabled = False

                    ' Select() returns a snapshot array. Deleting an Added row removes it from
                    ' Rows, which would break a For Each over the live collection.
                    For Each myDataRow In Me.myDataTableContabilidadAnalitica.Select()
                        If myDataRow.RowState <> DataRowState.Deleted Then
                            myDataRow.Delete()
                        End If
                    Next
                Else
                    ' Reverting the checkbox raises this handler again with Checked True, which
                    ' re-enables the group box.
                    Me.uxchkContabilidadAnalitica.Checked = True
                End If
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a line only when a valid analytic account is chosen; on failure the error mark stays
    ''' and the cursor is reset.
    ''' </summary>
    Private Sub uxbtnContabilidadAnaliticaAñadir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnContabilidadAnaliticaAñadir.Click
        Try
            If ValidacionLineas() = False Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Me.GuardarDatosLinea(TipoAccionLinea.Nuevo)

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites the selected line with the editor values, after the same validation used for
    ''' adding.
    ''' </summary>
    Private Sub uxbtnContabilidadAnaliticaModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnContabilidadAnaliticaModificar.Click
        Try
            If ValidacionLineas() = False Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Me.GuardarDatosLinea(TipoAccionLinea.Modificar)

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the selected grid line after the user confirms and the server check reports no
    ''' error. The check receives the line's link id even when the line has never been saved.
    ''' </summary>
    Private Sub uxbtnContabilidadAnaliticaEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnContabilidadAnaliticaEliminar.Click
        Dim myDataRow, myDataRowComprobar As DataRow
        Dim bAvanzar As Boolean = True
        Dim myTiposDatosParametro As Datos.GestorParametros
        Try
            myDataRow = ControlUX.CogeRegistroActual(Me.uxgrdContabilidadAnalitica)

            If myDataRow Is Nothing Then Exit Sub

            If MsgBox("¿Confirma la eliminación de la línea seleccionada?", CType(MsgBoxStyle.YesNo + MsgBoxStyle.Question, MsgBoxStyle), "Confirmación") = MsgBoxResult.Yes Then
                myTiposDatosParametro = New Datos.GestorParametros
                myTiposDatosParametro.Add("@IdCuentaContableCuentaAnalitica", myDataRow("IdCuentaContableCuentaAnalitica"))
                myDataRowComprobar = Datos.SelectRegistro("up_cb_CuentasContables_CuentasContablesAnalitica_PermitirEliminar", myTiposDatosParametro)

                If myDataRowComprobar IsNot Nothing AndAlso CInt(myDataRowComprobar("NumeroError")) > 0 Then
                    bAvanzar = False
                End If

                If bAvanzar Then
                    Recursos.Comun.ControlUX.EliminarRegistro(Me.uxgrdContabilidadAnalitica)
                    ' Clears the editors and recomputes the total so the box matches the remaining
                    ' lines.
                    Me.RestablecerDatosLinea()
                    Me.CalcularTotal()
                End If
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the account finder and the percentage after each add, modify or delete.
    ''' </summary>
    Private Sub RestablecerDatosLinea()
        Try
            PonerValor(0, "", Me.uxfndContabilidadAnaliticaCuentaContable)
            PonerValor(0, Me.uxnudContabilidadAnaliticaPorcentaje)

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub GuardarDatosLinea(ByVal myTipoAccionLinea As TipoAccionLinea)
        Dim myDataRow, myDataRowGuardar As DataRow

        Try
            If myTipoAccionLinea = TipoAccionLinea.Nuevo Then
                myDataRow = Me.myDataTableContabilidadAnalitica.NewRow
                ' A link id of 0 marks a line that is not stored yet; the switch-off check depends
                ' on this to skip such lines.
                myDataRow("IdCuentaContableCuentaAnalitica") = 0
            ElseIf myTipoAccionLinea = TipoAccionLinea.Modificar Then
                myDataRow = Recursos.Comun.ControlUX.CogeRegistroActual(Me.uxgrdContabilidadAnalitica)
            Else
                myDataRow = Nothing
            End If

            If myDataRow IsNot Nothing Then
                myDataRow("IdCuentaContable") = Me.Id
                myDataRow("IdCuentaContableAnalitica") = Me.uxfndContabilidadAnaliticaCuentaContable.Valor

                ' Fetches the chosen analytic account through the finder's own query so the grid's
                ' code, name and combined display columns match the stored id. If nothing is
                ' found, the old display values stay.
                myDataRowGuardar = Datos.SelectRegistro(Me.uxfndContabilidadAnaliticaCuentaContable.ProcSelect, "@IdCuentaContableAnalitica", Me.uxfndContabilidadAnaliticaCuentaContable.Valor)
                If myDataRowGuardar IsNot Nothing Then
                    myDataRow("CodigoCuentaContableAnalitica") = myDataRowGuardar("CodigoCuenta")
                    myDataRow("NombreCuentaContableAnalitica") = myDataRowGuardar("Nombre")
                    myDataRow("CodigoNombreCuentaContableAnalitica") = myDataRowGuardar("CodigoCuentaNombre")
                End If

                myDataRow("Porcentaje") = Me.uxnudContabilidadAnaliticaPorcentaje.Valor
            End If

            ' Only new rows are appended; in Modificar mode the current row was edited in place.
            ' If no row was selected, nothing is changed, but the editors are still cleared and
            ' the total recalculated.
            If myTipoAccionLinea = TipoAccionLinea.Nuevo Then Me.myDataTableContabilidadAnalitica.Rows.Add(myDataRow)
            Me.RestablecerDatosLinea()
            Me.CalcularTotal()

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the selected grid line into the finder and the percentage editor, so that Modificar
    ''' edits that line.
    ''' </summary>
    Private Sub CargarDatosLinea()
        Dim myDataRow As DataRow

        Try
            If Me.bCargando Then Exit Sub

            myDataRow = Recursos.Comun.ControlUX.CogeRegistroActual(Me.uxgrdContabilidadAnalitica)

            If myDataRow Is Nothing Then Exit Sub

            PonerValor(myDataRow("IdCuentaContableAnalitica"), myDataRow("CodigoNombreCuentaContableAnalitica"), Me.uxfndContabilidadAnaliticaCuentaContable)
            Me.uxnudContabilidadAnaliticaPorcentaje.Valor = CDec(myDataRow("Porcentaje"))

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Only the analytic account choice is checked here: it must be a positive id. The percentage
    ''' is not checked at this stage; the 100% rule is applied in ValidarDatos.
    ''' </summary>
    Private Function ValidacionLineas() As Boolean
        Dim bAvanzar As Boolean

        Try
            bAvanzar = True

            If CInt(Datos.IsNullOrNothing(Me.uxfndContabilidadAnaliticaCuentaContable.Valor, 0)) <= 0 Then
                Me.uxErrorProvider.SetError(Me.uxfndContabilidadAnaliticaCuentaContable, "Por favor, seleccione la cuenta contable.")
                bAvanzar = False
            Else
                Me.uxErrorProvider.SetError(Me.uxfndContabilidadAnaliticaCuentaContable, String.Empty)
            End If

        Catch ex As Exception
            bAvanzar = False
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

        Return bAvanzar
    End Function

    ''' <summary>
    ''' Passes the company and the analytic fiscal year to the picker form before it opens, but only
    ''' when each combo has a current row, so the picker is filtered to them.
    ''' </summary>
    Private Sub uxfndContabilidadAnaliticaCuentaContable_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndContabilidadAnaliticaCuentaContable.ClickBoton
        Dim myContabilidadCuentaContableSelecccionadorForm As New ContabilidadAnaliticaCuentasContablesForm
        Try
            If ControlUX.CogeRegistroActual(Me.uxcmbSociedad.ComboBox) IsNot Nothing Then myContabilidadCuentaContableSelecccionadorForm.IdSociedad = CInt(Me.uxcmbSociedad.Valor)
            If ControlUX.CogeRegistroActual(Me.uxcmbContabilidadAnaliticaEjercicio.ComboBox) IsNot Nothing Then myContabilidadCuentaContableSelecccionadorForm.IdEjercicio = CInt(Me.uxcmbContabilidadAnaliticaEjercicio.Valor)

            Me.uxfndContabilidadAnaliticaCuentaContable.ControlEnlazado = myContabilidadCuentaContableSelecccionadorForm
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the finder's data filtered by the selected company and the analytic year.
    ''' </summary>
    Private Sub uxfndContabilidadAnaliticaCuentaContable_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndContabilidadAnaliticaCuentaContable.DatosNecesitados
        Try
            Me.uxfndContabilidadAnaliticaCuentaContable.ParametrosSelect.Parametros.Clear()
            Me.uxfndContabilidadAnaliticaCuentaContable.ParametrosSelect.Parametros.Add("@IdSociedad", Me.uxcmbSociedad.Valor)
            Me.uxfndContabilidadAnaliticaCuentaContable.ParametrosSelect.Parametros.Add("@IdEjercicio", Me.uxcmbContabilidadAnaliticaEjercicio.Valor)
            Me.uxfndContabilidadAnaliticaCuentaContable.CargaDatos()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the selected line into the editors; bCargando stops this while the grid is first being
    ''' bound.
    ''' </summary>
    Private Sub uxgrd_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrdContabilidadAnalitica.SelectionChanged
        Try
            If Me.bCargando Then Exit Sub

            Me.CargarDatosLinea()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
End Class
