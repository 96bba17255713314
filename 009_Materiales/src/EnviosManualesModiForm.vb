' Edits a manual materials shipment: two in-memory lists (material lines with quantity, and
' shipment types) shown in grids, plus a delivery address. PreInicializacion loads both lists by
' the record Id. PostInicializacion applies the contract and order presets, and in modification
' mode locks both and reloads the order combo. Choosing a contract reloads the order combo and the
' contract row that the address-type handler reads. Choosing an order, only when adding and after
' bCargandoFormulario is cleared, replaces both lists and the address with the order's data.
' GuardarDatos adds extra parameters to the main save, and GuardarOtrosDatos writes both lists
' with stored procedures that receive the record Id.
Imports System.Data.SqlClient
Imports Recursos.Comun
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports TeldaVan
Imports Recursos
Imports Recursos.Declaraciones


''' <summary>
''' The Overrides members below are hooks declared by GalvaraFormModi20.
''' </summary>
Public Class EnviosManualesModiForm
    Inherits GalvaraFormModi20

    ''' <summary>
    ''' Material lines (IdManual, Manual, Cantidad) bound to uxgrdManuales. The add, modify and
    ''' delete buttons, order loads and shipment-type loads change only this table. Nothing reaches
    ''' the database until GuardarOtrosDatos.
    ''' </summary>
    Private myDataTableManuales As DataTable
    ''' <summary>
    ''' Shipment types bound to uxgrdTiposEnvio. In this form rows are only ever added or deleted,
    ''' never edited, which matches the insert and delete procedures given to it in
    ''' GuardarOtrosDatos.
    ''' </summary>
    Private myDataTableTiposEnvio As DataTable
    ''' <summary>
    ''' Stays Nothing until a contract is chosen or modification mode loads it. The address-type
    ''' handler reads only its first row.
    ''' </summary>
    Private myDataTableContrato As DataTable
    ''' <summary>
    ''' While True, uxcmbOrdenEnvio_SelectedValueChanged returns at once, so order-combo changes
    ''' during loading do not wipe the grids.
    ''' </summary>
    Private bCargandoFormulario As Boolean = True

    ''' <summary>
    ''' Set by the caller before the form opens; 0 means no preset. A non-zero value preselects and
    ''' locks the order combo.
    ''' </summary>
    Public Property IdContratoFormacionOrdenEnvioMaterial As Integer = 0
    ''' <summary>
    ''' The contract is preset and locked only when this is non-zero and CodigoContrato is also
    ''' non-empty.
    ''' </summary>
    Public Property IdContratoFormacion As Integer = 0
    Public Property CodigoContrato As String = String.Empty

    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()

    End Sub

    ''' <summary>
    ''' Both child lists are read here by the record Id and bound to their grids before any handler
    ''' can add or remove rows in them.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        myDataTableManuales = Datos.Select("up_cf_EnviosManualesLineas_Select", "@IdEnvioManuales", Id)
        CargaGrid(myDataTableManuales, uxgrdManuales)
        myDataTableTiposEnvio = Datos.Select("up_cf_EnviosManuales_TiposEnvios_Select", "@IdEnvioManuales", Id)
        CargaGrid(myDataTableTiposEnvio, uxgrdTiposEnvio)
        uxcmbReclamacionPendiente.Valor = 0
    End Sub

    Public Overrides Sub PostInicializacion()
        If IdContratoFormacion <> 0 AndAlso CodigoContrato <> [String].Empty Then
            PonerValor(IdContratoFormacion, CodigoContrato, uxfndContratoFormacion)
            uxfndContratoFormacion.Enabled = False
        End If
        ' Cleared after the contract preset but before the order preset. From here on, in add
        ' mode, an order change that raises SelectedValueChanged reloads both grids and the
        ' address from that order.
        bCargandoFormulario = False
        If IdContratoFormacionOrdenEnvioMaterial <> 0 Then
            PonerValor(IdContratoFormacionOrdenEnvioMaterial, uxcmbOrdenEnvio)
            uxcmbOrdenEnvio.Enabled = False
        End If
        ' Overwrites the display name of the first row in the address-type combo's DataTable with
        ' "Otra". The data source must be a DataTable with at least one row. The rename is
        ' repeated after each order change.
        CType(uxcmbTipoDireccionEnvio.ComboBox.DataSource, DataTable).Rows(0).Item("Nombre") = "Otra"
        'Si estamos en modificación, el contrato no podrá cambiarlo, si añadiendo si.
        If TipoApertura = Recursos.Comun.ControlUX.TipoAperturaFormularioModificacion.Modificacion Then
            uxfndContratoFormacion.Enabled = False
            uxcmbOrdenEnvio.Enabled = False

            ' Without this load myDataTableContrato stays Nothing, and picking address type 140 or
            ' 141 would leave the fields unfilled.
            myDataTableContrato = Datos.Select("up_cf_ContratosFormacion_Select", _
                                                                     "@IdContratoFormacion", _
                                                                     CInt(IsNullOrNothing(uxfndContratoFormacion.Valor, 0)))

            'Nos meteremos en el combo de ordenes de envio del contrato y lo recargaremos con los datos del contrato.
            'Seguidamente pondremos como seleccionada la orden de envío del registro a modificar.
            uxcmbOrdenEnvio.ParametrosSelect.Parametros.Clear()
            ' Cleared first so the combo query receives a single @IdContratoFormacion parameter.
            uxcmbOrdenEnvio.ParametrosSelect.Parametros.Add("@IdContratoFormacion", uxfndContratoFormacion.Valor)
            uxcmbOrdenEnvio.CargaDatosAhora()
            ' Selects the order saved on the edited record, read from myDataTable's first row in
            ' the column named by uxcmbOrdenEnvio.NombreCampo. Because the form is in modification
            ' mode, the order handler exits and the grids loaded in PreInicializacion are kept.
            PonerValor(myDataTable.Rows(0).Item(uxcmbOrdenEnvio.NombreCampo), uxcmbOrdenEnvio)
        End If

    End Sub

    ''' <summary>
    ''' Both checks always run, so both error marks can show at once. Each control's error is set or
    ''' cleared, which removes a stale mark once the value is fixed. Any exception is logged and
    ''' yields False.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim Resultado As Boolean = True

            If uxfndContratoFormacion.Valor = 0 Then
                uxErrorProvider.SetError(uxfndContratoFormacion, "Por favor, introduzca el contrato.")
                Resultado = False
            Else
                uxErrorProvider.SetError(uxfndContratoFormacion, String.Empty)
            End If

            If Not uxpckFechaExpedicion.DateChecked Then
                uxErrorProvider.SetError(uxpckFechaExpedicion, "Por favor, introduzca la fecha de expedición.")
                Resultado = False
            Else
                uxErrorProvider.SetError(uxpckFechaExpedicion, String.Empty)
            End If

            Return Resultado

        Catch ex As Exception
            Log(ex, Me)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The two extra parameters are added to the GestorEnlaces used for the main record's save.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)
        ' añadimos el parámetro de IdIdentidad
        enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
        ' añadimos el parámetro de PaisEnvio con el texto del combo
        enlaces.ParametrosExtra.Add("@PaisEnvio", uxcmbPais.ComboBox.Text)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        Dim enlaces As New GestorEnlaces(myDataTableManuales)
        With enlaces
            ' The third argument True is given only to the line-id column.
            .Add("IdEnvioManualesLinea", "@IdEnvioManualesLinea", True)
            .Add("IdManual", "@IdManual")
            .Add("Cantidad", "@Cantidad")
            .ParametrosExtra.Add("@IdEnvioManuales", Id)
            .ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            .ProcedimientoInsert = "up_cf_EnviosManualesLineas_Insert"
            .ProcedimientoUpdate = "up_cf_EnviosManualesLineas_Update"
            .ProcedimientoDelete = "up_cf_EnviosManualesLineas_Delete"
            .Actualiza()
        End With

        ' A new GestorEnlaces is used for the types, so the material-line mappings and procedures
        ' do not carry over. Its DataSource is assigned through the property instead of the
        ' constructor.
        enlaces = New GestorEnlaces
        With enlaces
            ' No update procedure is set, since type rows are only added or removed in this form.
            .ProcedimientoDelete = "up_cf_EnviosManuales_TiposEnvios_Delete"
            .ProcedimientoInsert = "up_cf_EnviosManuales_TiposEnvios_Insert"
            .DataSource = myDataTableTiposEnvio
            .Add("IdEnvioManualTipoEnvio", "@IdEnvioManualTipoEnvio", True)
            .Add("IdTipoEnvio", "@IdTipoEnvio")
            .ParametrosExtra.Add("@IdEnvioManuales", Id)
            .ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            .Actualiza()
        End With
    End Sub

#Region "Manuales"

    ''' <summary>
    ''' Adds the material chosen in uxfndManual as a new line with the quantity typed in
    ''' uxnudCantidad. A quantity of 0 is accepted as entered. A material already in the list,
    ''' matched by IdManual, is refused.
    ''' </summary>
    Private Sub uxbtnAñadirManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadirManual.Click
        If uxfndManual.Valor = 0 Then
            MsgBox("Seleccione un material.", MsgBoxStyle.Exclamation, "Atención")
            uxfndManual.Focus()
        ElseIf CompruebaValorRegistro(myDataTableManuales, "IdManual", uxfndManual.Valor) IsNot Nothing Then
            MsgBox("El material se ya se encuentra en la lista.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Atención")
        Else
            Dim rowNewEnvioManuales As DataRow = myDataTableManuales.NewRow
            rowNewEnvioManuales("IdManual") = uxfndManual.Valor
            rowNewEnvioManuales("Manual") = uxfndManual.TextoTextBox
            rowNewEnvioManuales("Cantidad") = uxnudCantidad.Valor
            myDataTableManuales.Rows.Add(rowNewEnvioManuales)
            BorrarControlesManuales()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the material and quantity of the grid's current row. The duplicate check lets a row
    ''' keep its own material but not take one held by another row. Example: rows A (IdManual 5) and
    ''' B (IdManual 7), with B selected. Choosing 5 finds A, which is not B, so the change is
    ''' refused. Choosing 7 finds B itself, so B is updated.
    ''' </summary>
    Private Sub uxbtnModificarManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnModificarManual.Click
        Dim rowEnvioManuales As DataRow
        Dim rowEnvioManualesDescenso As DataRow
        If uxfndManual.Valor = 0 Then
            MsgBox("Seleccione un material.", MsgBoxStyle.Exclamation, "Atención")
            uxfndManual.Focus()
            Exit Sub
        End If
        rowEnvioManuales = CogeRegistroActual(uxgrdManuales)
        If rowEnvioManuales Is Nothing Then
            MsgBox("Seleccione un módulo.", MsgBoxStyle.Exclamation, "Atención")
        Else
            rowEnvioManualesDescenso = CompruebaValorRegistro(myDataTableManuales, "IdManual", uxfndManual.Valor)
            ' Comparing references decides whether the match found is the row being edited or
            ' another row.
            If rowEnvioManualesDescenso IsNot Nothing AndAlso rowEnvioManualesDescenso IsNot rowEnvioManuales Then
                MsgBox("El material se ya se encuentra en la lista.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Atención")
            Else
                rowEnvioManuales("IdManual") = uxfndManual.Valor
                rowEnvioManuales("Manual") = uxfndManual.TextoTextBox
                rowEnvioManuales("Cantidad") = uxnudCantidad.Valor
                BorrarControlesManuales()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes the grid's current row through EliminarRegistro and then empties the editor
    ''' controls.
    ''' </summary>
    Private Sub uxbtnEliminarManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminarManual.Click
        Dim rowMatInstalados As DataRow = CogeRegistroActual(uxgrdManuales)
        If rowMatInstalados Is Nothing Then
            MsgBox("Seleccione un módulo.", MsgBoxStyle.Exclamation, "Atención")
        Else
            EliminarRegistro(uxgrdManuales)
            BorrarControlesManuales()
        End If
    End Sub

    Private Sub uxfndContratoFormacion_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndContratoFormacion.ClickBoton
        ' A new lookup form instance is assigned on every click of the finder button.
        uxfndContratoFormacion.ControlEnlazado = New ContratosFormacionForm
    End Sub

    Private Sub uxfndManual_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndManual.ClickBoton
        ' A new lookup form instance is assigned on every click of the finder button.
        uxfndManual.ControlEnlazado = New MaterialesTelrivelForm
    End Sub

    Private Sub uxfndContratoFormacion_IdSeleccionadoCambiado(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfndContratoFormacion.IdSeleccionadoCambiado
        'Si estamos en modiciación de un registro, no dejaremos cargar ordenes de envio del contrato,
        'ya que ha de ser siempre el mismo que se está editando.
        If TipoApertura = Recursos.Comun.ControlUX.TipoAperturaFormularioModificacion.Modificacion Then
            Exit Sub
        End If


        'Si está vacío el combo de contrato y de ir a la base de datos, saldría toda la tabla,
        'por lo que si está vacío dejaremos el combo vacío también.
        If CInt(IsNullOrNothing(uxfndContratoFormacion.Valor, 0)) <> 0 Then
            uxcmbOrdenEnvio.ParametrosSelect.Parametros.Clear()
            uxcmbOrdenEnvio.ParametrosSelect.Parametros.Add("@IdContratoFormacion", uxfndContratoFormacion.Valor)
            'La recarga no será automática al introducir un registro en el id, a no ser que así se driese forzar,
            'por lo que habrá que cargar los datos ahora.
            uxcmbOrdenEnvio.CargaDatosAhora()
        Else
            uxcmbOrdenEnvio.ComboBox.DataSource = Nothing
        End If

        ' Cargamos el Contrato completo
        myDataTableContrato = Datos.Select("up_cf_ContratosFormacion_Select", _
                                                                        "@IdContratoFormacion", _
                                                                        CInt(IsNullOrNothing(uxfndContratoFormacion.Valor, 0)))

        ' Rellenamos los datos de la dirección de envío
        uxcmbTipoDireccionEnvio_SelectedValueChanged(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Copies the clicked row into the editor controls, so the modify button then works on that
    ''' row's values.
    ''' </summary>
    Private Sub uxgrdManuales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxgrdManuales.Click
        Dim rowEnvioManuales As DataRow = CogeRegistroActual(uxgrdManuales)
        If Not rowEnvioManuales Is Nothing Then
            PonerValor(rowEnvioManuales("IdManual"), rowEnvioManuales("Manual"), uxfndManual)
            PonerValor(rowEnvioManuales("Cantidad"), uxnudCantidad)
        End If
    End Sub

#End Region

#Region "Tipos Envio"

    ''' <summary>
    ''' An empty selection exits silently. Otherwise the type is added once, and the contract's
    ''' materials for that type are merged into the material list with quantity 1. Materials already
    ''' in the list are not duplicated.
    ''' </summary>
    Private Sub uxbtnAñadirTipoEnvio_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnAñadirTipoEnvio.Click
        Try

            If CInt(IsNullOrNothing(uxcmbTipoEnvio.Valor, 0)) = 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' The same shipment type may appear only once in the shipment.
            If CompruebaValorRegistro(myDataTableTiposEnvio, "IdTipoEnvio", uxcmbTipoEnvio.Valor) IsNot Nothing Then
                MsgBox("El tipo de envío ya se encuentra en la lista.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Atención")
                Exit Sub
            End If

            Dim row As DataRow = myDataTableTiposEnvio.NewRow
            row.Item("IdTipoEnvio") = uxcmbTipoEnvio.Valor
            row.Item("TipoEnvio") = uxcmbTipoEnvio.ComboBox.Text
            myDataTableTiposEnvio.Rows.Add(row)

            'Si se añade un tipo de envío, sabemos que no lo estaban y que los que había se copiaban o no se copiaban.
            'Pero añadimos los materiales sea como sea
            AñadirMaterialesTipoEnvio(CInt(IsNullOrNothing(uxcmbTipoEnvio.Valor, 0)), String.Empty)

            ' Resets the combo so the same type is not added twice by accident.
            PonerValor(DBNull.Value, uxcmbTipoEnvio)

        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnAñadirTipoEnvio_Click]")
        End Try
    End Sub

    ''' <summary>
    ''' Only the type row is removed. Materials added earlier for that type stay in uxgrdManuales.
    ''' </summary>
    Private Sub uxbtnEliminarTipoEnvio_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnEliminarTipoEnvio.Click
        Try
            Dim row As DataRow = CogeRegistroActual(uxgrdTiposEnvio)
            If row Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Eliminar")
                Exit Sub
            End If

            EliminarRegistro(uxgrdTiposEnvio)

        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnEliminarTipoEnvio_Click]")
        End Try
    End Sub

#End Region

#Region "Direccion Envio"

    ''' <summary>
    ''' A value of 0 or null means a typed "other" address: the fields are cleared and made
    ''' editable. Any other value locks the fields and fills them from the contract's first row.
    ''' Value 140 reads the student (Alumno) columns and 141 the client entity columns. Any other
    ''' non-zero value leaves the fields as they are, but locked.
    ''' </summary>
    Private Sub uxcmbTipoDireccionEnvio_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles uxcmbTipoDireccionEnvio.SelectedValueChanged
        Try
            If CInt(IsNullOrNothing(uxcmbTipoDireccionEnvio.Valor, 0)) = 0 Then
                ' Si es otra dirección, habilitamos los campos
                uxgbxDireccionEnvio.Enabled = True

                ' Limpiamos los campos
                PonerValor(String.Empty, uxtxtNombre)
                PonerValor(String.Empty, uxtxtDireccion)
                PonerValor(String.Empty, uxtxtPoblacion)
                PonerValor(String.Empty, uxtxtCodigoPoblacion)
                PonerValor(String.Empty, uxtxtCodigoPostal)
                PonerValor(DBNull.Value, uxcmbProvincia)
                PonerValor(DBNull.Value, uxcmbPais)
                PonerValor(String.Empty, uxtxtCodigoPais)
                PonerValor(String.Empty, uxtxtTelefono)
            Else
                ' Si es una dirección calculada, deshabilitamos los campos
                uxgbxDireccionEnvio.Enabled = False

                'Rellenamos los datos de los campos

                If Not myDataTableContrato Is Nothing AndAlso myDataTableContrato.Rows.Count > 0 Then
                    Dim rowContrato As DataRow = myDataTableContrato.Rows(0)
                    Select Case CInt(uxcmbTipoDireccionEnvio.Valor)
                        Case 140
                            PonerValor(CStr(IsNullOrNothingOrEmpty(rowContrato.Item("ApellidosNombreAlumno"), String.Empty)), uxtxtNombre)
                            PonerValor(CStr(IsNullOrNothingOrEmpty(rowContrato.Item("DireccionAlumno"), String.Empty)), uxtxtDireccion)
                            PonerValor(CStr(IsNullOrNothingOrEmpty(rowContrato.Item("PoblacionAlumno"), String.Empty)), uxtxtPoblacion)
                            PonerValor(CStr(IsNullOrNothingOrEmpty(rowContrato.Item("CodPoblacionAlumno"), String.Empty)), uxtxtCodigoPoblacion)
                            PonerValor(CStr(IsNullOrNothingOrEmpty(rowContrato.Item("CPAlumno"), String.Empty)), uxtxtCodigoPostal)
                            PonerValor(rowContrato.Item("IdProvinciaAlumno"), uxcmbProvincia)
                            PonerValor(rowContrato.Item("PaisAlumno"), uxcmbPais, ModoSeleccionLista.TextoSelecionadoValorAnterior)
                            PonerValor(CStr(IsNullOrNothingOrEmpty(rowContrato.Item("CodigoPaisAlumno"), String.Empty)), uxtxtCodigoPais)
                            ' The landline column is nested as the fallback value for the mobile
                            ' column, with an empty string as the last fallback.
                            PonerValor(CStr(IsNullOrNothingOrEmpty(rowContrato.Item("TelefonoMovilAlumno"), IsNullOrNothingOrEmpty(rowContrato.Item("TelefonoFijoAlumno"), String.Empty))), uxtxtTelefono)

                        Case 141
                            PonerValor(CStr(IsNullOrNothingOrEmpty(rowContrato.Item("RazonSocialEntidadCliente"), String.Empty)), uxtxtNombre)
                            PonerValor(CStr(IsNullOrNothingOrEmpty(rowContrato.Item("DireccionEntidadCliente"), String.Empty)), uxtxtDireccion)
                            PonerValor(CStr(IsNullOrNothingOrEmpty(rowContrato.Item("PoblacionEntidadCliente"), String.Empty)), uxtxtPoblacion)
                            PonerValor(CStr(IsNullOrNothingOrEmpty(rowContrato.Item("CodPoblacionEntidadCliente"), String.Empty)), uxtxtCodigoPoblacion)
                            PonerValor(CStr(IsNullOrNothingOrEmpty(rowContrato.Item("CPEntidadCliente"), String.Empty)), uxtxtCodigoPostal)
                            PonerValor(rowContrato.Item("IdProvinciaEntidadCliente"), uxcmbProvincia)
                            PonerValor(rowContrato.Item("PaisEntidadCliente"), uxcmbPais, ModoSeleccionLista.TextoSelecionadoValorAnterior)
                            PonerValor(CStr(IsNullOrNothingOrEmpty(rowContrato.Item("CodigoPaisEntidadCliente"), String.Empty)), uxtxtCodigoPais)
                            PonerValor(CStr(IsNullOrNothingOrEmpty(rowContrato.Item("TelefonoMovilEntidadCliente"), IsNullOrNothingOrEmpty(rowContrato.Item("TelefonoFijoEntidadCliente"), String.Empty))), uxtxtTelefono)

                    End Select
                End If

            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Discards every material line, including edited quantities. It then reloads the contract's
    ''' materials for all shipment types visible in uxgrdTiposEnvio, each with quantity 1.
    ''' </summary>
    Private Sub uxbtnAñadirAutomaticamente_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnAñadirAutomaticamente.Click
        Try

            uxgrdManuales.SelectAll()
            EliminaListaRegistrosSeleccionados(uxgrdManuales)

            ' Builds a comma-separated list of the visible type ids, for example "3,5".
            Dim CadenaIdsTipoEnvio As String = CreaListaEnterosVisibles(uxgrdTiposEnvio, uxColumnIdTipoEnvio.DataPropertyName, ",")

            ' If the types grid is empty the list is empty, so the single-type query runs with
            ' IdTipoEnvio 0.
            AñadirMaterialesTipoEnvio(0, CadenaIdsTipoEnvio)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Orden Envio"

    Private Sub uxcmbOrdenEnvio_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles uxcmbOrdenEnvio.SelectedValueChanged
        ' Ignored until PostInicializacion clears the flag.
        If bCargandoFormulario Then Exit Sub
        'Si estamos modificando no deberia pasar nada yo creo/
        If TipoApertura = Recursos.Comun.ControlUX.TipoAperturaFormularioModificacion.Modificacion Then
            Exit Sub
        End If
        ' The rename of the first address-type row is applied again after every order load.
        CargarDatosOrdenEnvio()
        CType(uxcmbTipoDireccionEnvio.ComboBox.DataSource, DataTable).Rows(0).Item("Nombre") = "Otra"
    End Sub

    ''' <summary>
    ''' Both grids are emptied first, so choosing no order (value 0 or null) leaves both lists
    ''' empty. Otherwise the order's header, types and lines are read with three queries.
    ''' </summary>
    Private Sub CargarDatosOrdenEnvio()
        Try
            ' The shipment types and material lines are emptied, so the order's lines below
            ' replace the current list.
            uxgrdTiposEnvio.SelectAll()
            EliminaListaRegistrosSeleccionados(uxgrdTiposEnvio)
            uxgrdManuales.SelectAll()
            EliminaListaRegistrosSeleccionados(uxgrdManuales)


            If CInt(IsNullOrNothing(uxcmbOrdenEnvio.Valor, 0)) = 0 Then
                Exit Sub
            End If

            Dim myDataTableOrdenEnvio As DataTable = Datos.Select("up_cf_ContratosFormacionOrdenEnvioMateriales_Select", "@IdContratoFormacionOrdenEnvioMaterial", uxcmbOrdenEnvio.Valor)
            Dim myDataTableOrdenEnvioTiposEnvio As DataTable = Datos.Select("up_cf_ContratosFormacionOrdenEnvioMateriales_TiposEnvios_Select", "@IdContratoFormacionOrdenEnvioMaterial", uxcmbOrdenEnvio.Valor)
            Dim myDataTableOrdenEnvioManuales As DataTable = Datos.Select("up_cf_ContratosFormacionOrdenEnvioMaterialesLineas_Select", "@IdContratoFormacionOrdenEnvioMaterial", uxcmbOrdenEnvio.Valor)

            Dim rowOrdenEnvioMateriales As DataRow
            Dim rowTipoEnvio As DataRow
            Dim rowTipoEnvioLinea As DataRow

            If Not myDataTableOrdenEnvio Is Nothing And myDataTableOrdenEnvio.Rows.Count > 0 Then
                rowOrdenEnvioMateriales = myDataTableOrdenEnvio.Rows(0)

                ' The address type is set before the address fields. The order's stored values are
                ' written after it, so they remain even if that combo's change handler clears or
                ' refills the fields.
                PonerValor(rowOrdenEnvioMateriales.Item("IdTipoDireccionEnvio"), uxcmbTipoDireccionEnvio)
                PonerValor(rowOrdenEnvioMateriales.Item("NombreEnvio"), uxtxtNombre)
                PonerValor(rowOrdenEnvioMateriales.Item("DireccionEnvio"), uxtxtDireccion)
                PonerValor(rowOrdenEnvioMateriales.Item("PoblacionEnvio"), uxtxtPoblacion)
                PonerValor(rowOrdenEnvioMateriales.Item("CodigoPoblacionEnvio"), uxtxtCodigoPoblacion)
                PonerValor(rowOrdenEnvioMateriales.Item("CodigoPostalEnvio"), uxtxtCodigoPostal)
                PonerValor(rowOrdenEnvioMateriales.Item("IdProvinciaEnvio"), uxcmbProvincia)
                PonerValor(rowOrdenEnvioMateriales.Item("PaisEnvio"), uxcmbPais, ModoSeleccionLista.TextoSelecionadoValorAnterior)
                PonerValor(rowOrdenEnvioMateriales.Item("CodigoPaisEnvio"), uxtxtCodigoPais)
                PonerValor(rowOrdenEnvioMateriales.Item("TelefonoEnvio"), uxtxtTelefono)

                rowOrdenEnvioMateriales = Nothing
            End If

            ' Recuperamos los tipos de envío
            If Not myDataTableOrdenEnvioTiposEnvio Is Nothing And myDataTableOrdenEnvioTiposEnvio.Rows.Count > 0 Then
                ' Copied as new rows without an IdEnvioManualTipoEnvio, so GuardarOtrosDatos saves
                ' them as inserts against this shipment.
                For Each rowTipoEnvio In myDataTableOrdenEnvioTiposEnvio.Rows
                    rowTipoEnvioLinea = myDataTableTiposEnvio.NewRow
                    With rowTipoEnvioLinea
                        .Item("IdTipoEnvio") = rowTipoEnvio.Item("IdTipoEnvio")
                        .Item("TipoEnvio") = rowTipoEnvio.Item("TipoEnvio")
                    End With
                    myDataTableTiposEnvio.Rows.Add(rowTipoEnvioLinea)
                Next
            End If

            ' Recuperamos los materiales
            If Not myDataTableOrdenEnvioManuales Is Nothing And myDataTableOrdenEnvioManuales.Rows.Count > 0 Then
                ' Quantities are copied from the order lines, unlike type-based loads, which
                ' always use 1.
                For Each rowMaterialLinea As DataRow In myDataTableOrdenEnvioManuales.Rows
                    rowTipoEnvioLinea = myDataTableManuales.NewRow
                    With rowTipoEnvioLinea
                        .Item("IdManual") = rowMaterialLinea.Item("IdManual")
                        .Item("Manual") = rowMaterialLinea.Item("Manual")
                        .Item("Cantidad") = rowMaterialLinea.Item("Cantidad")
                    End With
                    myDataTableManuales.Rows.Add(rowTipoEnvioLinea)
                Next
            End If


        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Leaves the material finder empty and the quantity at 0 after each add, modify or delete.
    ''' </summary>
    Private Sub BorrarControlesManuales()
        Try
            PonerValor(DBNull.Value, String.Empty, uxfndManual)
            PonerValor(0, uxnudCantidad)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub AñadirMaterialesTipoEnvio(ByVal IdTipoEnvio As Integer, Optional ByVal CadenaIdsTipoEnvio As String = "")

        Dim myDataTableMateriales As DataTable
        Dim rowMaterialesSemestre As DataRow
        Dim rowEnvioManuales As DataRow


        Try
            If CadenaIdsTipoEnvio = [String].Empty Then
                myDataTableMateriales = Datos.Select("up_cf_MaterialesSemestre_Select", _
                                                     "@IdContratoFormacion", uxfndContratoFormacion.Valor, _
                                                     "@IdTipoEnvio", IdTipoEnvio)
            Else
                myDataTableMateriales = Datos.Select("up_cf_MaterialesSemestre_Select", _
                                                     "@IdContratoFormacion", uxfndContratoFormacion.Valor, _
                                                     "@sIdsTipoEnvio", CadenaIdsTipoEnvio)
            End If

            If Not myDataTableMateriales Is Nothing AndAlso myDataTableMateriales.Rows.Count > 0 Then
                For Each rowMaterialesSemestre In myDataTableMateriales.Rows
                    ' comprobamos que no esta ya metido en el grid
                    myDataTableManuales.DefaultView.RowFilter = " IdManual = " & CStr(rowMaterialesSemestre.Item("IdManual"))
                    If myDataTableManuales.DefaultView.ToTable.Rows.Count > 0 Then
                        ' The filter is reset in both branches so the table's default view is not
                        ' left filtered to one material.
                        myDataTableManuales.DefaultView.RowFilter = Nothing
                    Else
                        ' si no lo esta lo insertamos
                        rowEnvioManuales = myDataTableManuales.NewRow
                        With rowEnvioManuales
                            .Item("IdManual") = rowMaterialesSemestre.Item("IdManual")
                            .Item("Manual") = rowMaterialesSemestre.Item("Manual")
                            .Item("Cantidad") = 1
                        End With
                        myDataTableManuales.Rows.Add(rowEnvioManuales)
                        myDataTableManuales.DefaultView.RowFilter = Nothing
                    End If
                Next
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

End Class
