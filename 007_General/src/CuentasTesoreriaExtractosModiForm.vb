' Edits a monthly card statement for a treasury account: a grid of transactions, with income,
' expense and balance totals shown under it. CargarControles reads the stored movements. When
' there are none, the grid is filled from the transactions of the chosen treasury, year and month.
' After PostInicializacion clears bCargando, changing the company, treasury, month or year fills
' it again. Single rows can be added from the transaction finder or removed, and each grid change
' recalculates the totals. ValidarDatos rejects a second statement for the same treasury and
' period, and GuardarOtrosDatos writes the grid rows through GestorEnlaces.
Imports Recursos
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports System.Windows.Forms
Imports Recursos.ColumnaGridModi

Public Class CuentasTesoreriaExtractosModiForm
    Inherits GalvaraFormModi20

    ''' <summary>
    ''' Starts True so the combo and date handlers return at once while the form is being set up;
    ''' PostInicializacion sets it to False.
    ''' </summary>
    Private bCargando As Boolean = True

    ''' <summary>
    ''' Transactions whose IdTipo equals this value are left out of the automatic load; a null
    ''' IdTipo counts as 0 and is kept.
    ''' </summary>
    Const TipoPropietarioTransaccion As Integer = 20

    ''' <summary>
    ''' Preset company; PostInicializacion selects it in the combo only when it is greater than 0.
    ''' </summary>
    Private _IdSociedad As Integer
    Public Property IdSociedad() As Integer
        Get
            Return _IdSociedad
        End Get
        Set(value As Integer)
            _IdSociedad = value
        End Set
    End Property
    ''' <summary>
    ''' Preset treasury; like IdSociedad, it is applied in PostInicializacion only when greater than
    ''' 0.
    ''' </summary>
    Private _IdTesoreria As Integer
    Public Property IdTesoreria() As Integer
        Get
            Return _IdTesoreria
        End Get
        Set(value As Integer)
            _IdTesoreria = value
        End Set
    End Property

   
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub
    ''' <summary>
    ''' The current month and year are set before the handlers are attached, so these two
    ''' assignments do not reach FechaCambiada.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        uxnudMes.Valor = Today.Month
        uxnudAño.Valor = Today.Year

        AddHandler uxnudMes.ValueChanged, AddressOf FechaCambiada
        AddHandler uxnudAño.ValueChanged, AddressOf FechaCambiada

    End Sub
    ''' <summary>
    ''' Returns an empty table; the movements are read in CargarControles instead.
    ''' </summary>
    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable
    End Function
    Public Overrides Sub CargarControles()
        Try


            Dim dtMovimientos As DataTable
            dtMovimientos = [Select]("up_Tesorerias_ExtractosTarjetas_Movimientos_Select", "@IdTesoreriaExtractoTarjeta", ID)
            CargaGrid(dtMovimientos, uxgrdMovimientos)
            RecargaTotales()

            ' An empty result means nothing is stored for this statement, so the grid is filled
            ' from the period's transactions.
            If dtMovimientos.Rows.Count = 0 Then
                CargarAutomaticoMovimientos()
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
    Public Overrides Sub PostInicializacion()
        Try
            bCargando = False

            ' These run after bCargando is False, so any change event they raise reaches the
            ' handlers below.
            If IdSociedad > 0 Then PonerValor(IdSociedad, uxcmbSociedad.ComboBox)
            If IdTesoreria > 0 Then PonerValor(IdTesoreria, uxcmbTesoreria.ComboBox)

            ' With Id above 0 the company, treasury and period are locked, which also keeps
            ' FechaCambiada from refilling the grid.
            If Id > 0 Then
                uxcmbSociedad.Enabled = False
                uxcmbTesoreria.Enabled = False
                uxnudMes.Enabled = False
                uxnudAño.Enabled = False
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
    Private Sub uxcmbSociedad_SelectedValueChanged(sender As Object, e As EventArgs) Handles uxcmbSociedad.SelectedValueChanged
        Try
            If bCargando = True Then
                Exit Sub
            End If

            ' Clears the chosen treasury and reloads the list, filtered by the selected company,
            ' with @Tarjeta set to 1.
            uxcmbTesoreria.BorrarValor()
            uxcmbTesoreria.ParametrosSelect.Parametros.Clear()
            uxcmbTesoreria.ParametrosSelect.Parametros.Add("@IdSociedad", uxcmbSociedad.Valor)
            uxcmbTesoreria.ParametrosSelect.Parametros.Add("@Tarjeta", 1)
            uxcmbTesoreria.CargaDatosAhora()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
    Private Sub uxcmbTesoreria_SelectedValueChanged(sender As Object, e As EventArgs) Handles uxcmbTesoreria.SelectedValueChanged
        Try
            If bCargando = True Then
                Exit Sub
            End If

            ' Only a new statement (Id = 0) is refilled when the treasury changes, so stored
            ' movements are not replaced this way.
            If Id = 0 Then CargarAutomaticoMovimientos()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
    Private Sub FechaCambiada(sender As Object, e As EventArgs)
        ' Not limited by Id; the month and year controls are disabled in PostInicializacion when
        ' Id is above 0.
        If bCargando = True Then Exit Sub

        CargarAutomaticoMovimientos()
    End Sub

    Private Sub uxbtnAñadir_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnAñadir.Click
        Try


            Dim bExiste As Boolean = False
            Dim fila As DataRow
            Dim filaTransaccion As DataRow

            ' Does nothing unless a transaction is chosen and the grid is bound. Rows marked
            ' Deleted are ignored by the duplicate check, so a transaction removed earlier can be
            ' added again.
            If uxfndTransaccion.ValorNullableOfInteger > 0 AndAlso Not uxgrdMovimientos.DataSource Is Nothing Then
                Dim dt As DataTable
                dt = CType(uxgrdMovimientos.DataSource, DataTable)
                For Each rowZ As DataRow In dt.Rows
                    If Not (rowZ.RowState = DataRowState.Deleted) Then
                        If CInt(rowZ("IdTransaccion")) = uxfndTransaccion.Valor Then
                            bExiste = True
                        End If
                    End If
                Next
                If Not bExiste Then
                    ' Copies the six shown columns of the chosen transaction into a new grid row,
                    ' which counts in the totals straight away.
                    filaTransaccion = SelectRegistro("up_Transacciones_Select", "@IdTransaccion", uxfndTransaccion.Valor)

                    fila = dt.NewRow
                    fila("IdTransaccion") = filaTransaccion("IdTransaccion")
                    fila("Fecha") = filaTransaccion("Fecha")
                    fila("Descripcion") = filaTransaccion("Descripcion")
                    fila("Ingreso") = filaTransaccion("Ingreso")
                    fila("Gasto") = filaTransaccion("Gasto")
                    fila("Saldo") = filaTransaccion("Saldo")

                    dt.Rows.Add(fila)
                    RecargaTotales()
                End If
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnEliminar_Click(sender As System.Object, e As System.EventArgs) Handles uxbtnEliminar.Click
        Try
            ' The totals are recalculated after removal so they match the rows that remain.
            EliminaListaRegistrosSeleccionados(uxgrdMovimientos)
            RecargaTotales()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfndTransaccion_ClickBoton(sender As Object, e As EventArgs) Handles uxfndTransaccion.ClickBoton
        Dim forma As CuentasTesoreriaMovimientosForm

        forma = New CuentasTesoreriaMovimientosForm
        ' The movements form gets the current company and treasury and is handed to the finder as
        ' its linked control, shown inside the same MDI parent.
        forma.IdSociedad = uxcmbSociedad.Valor
        forma.IdTesoreria = uxcmbTesoreria.Valor

        forma.MdiParent = Me.ParentForm
        uxfndTransaccion.ControlEnlazado = forma
    End Sub
    Public Overrides Function ValidarDatos() As Boolean
        Dim parametros As New GestorParametros
        Try

            ValidarDatos = True

            ' Only when adding: an existing statement for the same treasury, year and month sets
            ' an error on the save button and fails validation; otherwise the error is cleared.
            ' Any exception also fails validation.
            If TipoApertura = TipoAperturaFormularioModificacion.Añadir Then
                parametros.Add("@IdTesoreria", uxcmbTesoreria.Valor)
                parametros.Add("@Año", uxnudAño.Valor)
                parametros.Add("@Mes", uxnudMes.Valor)

                If SelectRegistro("up_Tesorerias_ExtractosTarjetas_Select", parametros) IsNot Nothing Then
                    uxErrorProvider.SetError(uxbtnGuardar, "Error, ya existe un extracto para esa fecha.")
                    ValidarDatos = False
                Else
                    uxErrorProvider.SetError(uxbtnGuardar, String.Empty)

                End If
            End If

        Catch ex As Exception
            ValidarDatos = False
            Log(ex, Me)
        End Try
    End Function
    ''' <summary>
    ''' Left empty; the statement's movement rows are written in GuardarOtrosDatos.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)
       
    End Sub
    Public Overrides Sub GuardarOtrosDatos()
        Try


            Dim GestorEnlaces As GestorEnlaces
            ' Maps the grid's IdTesoreriaExtractoTarjetaMovimiento column (flagged True) and
            ' IdTransaccion to the procedure parameters, and passes ID as
            ' IdTesoreriaExtractoTarjeta for every row.
            GestorEnlaces = New GestorEnlaces(CType(uxgrdMovimientos.DataSource, DataTable))
            With GestorEnlaces
                .ProcedimientoInsert = "up_Tesorerias_ExtractosTarjetas_Movimientos_Insert"
                .ProcedimientoUpdate = "up_Tesorerias_ExtractosTarjetas_Movimientos_Update"
                .ProcedimientoDelete = "up_Tesorerias_ExtractosTarjetas_Movimientos_Delete"

                .Add("IdTesoreriaExtractoTarjetaMovimiento", "@IdTesoreriaExtractoTarjetaMovimiento", True)
                .Add("IdTransaccion", "@IdTransaccion")

                .ParametrosExtra.Add("IdTesoreriaExtractoTarjeta", ID)
                .Actualiza()
            End With
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub CargarAutomaticoMovimientos()
        Dim gestor As New GestorParametros
        Try


            ' There is nothing to fill until CargarControles has bound the grid.
            If uxgrdMovimientos.DataSource Is Nothing Then Exit Sub

            Dim dt As DataTable
            Dim dtTransacciones As DataTable
            dt = CType(uxgrdMovimientos.DataSource, DataTable)
            ' AcceptChanges commits the table after the clear, so only the rows added below are
            ' left pending.
            dt.Rows.Clear()
            dt.AcceptChanges()
            gestor.Add("@IdTesoreria", uxcmbTesoreria.Valor)
            gestor.Add("@Año", uxnudAño.Valor)
            ' The month goes to the procedure as @Meses, unlike the @Mes that ValidarDatos uses.
            gestor.Add("@Meses", uxnudMes.Valor)
            dtTransacciones = [Select]("up_Transacciones_Select", gestor)
            If dtTransacciones.Rows.Count > 0 Then
                Dim fila As DataRow
                For Each filaTransaccion As DataRow In dtTransacciones.Rows
                    ' Example: a transaction with IdTipo 20 is skipped, while one with IdTipo 5 or
                    ' a null IdTipo is copied into the grid.
                    If CInt(IsNullOrNothing(filaTransaccion("IdTipo"), 0)) <> TipoPropietarioTransaccion Then
                        fila = dt.NewRow
                        fila("IdTransaccion") = filaTransaccion("idtransaccion")
                        fila("Fecha") = filaTransaccion("fecha")
                        fila("Descripcion") = filaTransaccion("descripcion")
                        fila("Ingreso") = filaTransaccion("ingreso")
                        fila("Gasto") = filaTransaccion("gasto")
                        fila("Saldo") = filaTransaccion("saldo")

                        dt.Rows.Add(fila)

                    End If
                Next
            End If

            RecargaTotales()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Sums Ingreso and Gasto over the grid rows, counting empty cells as 0 and skipping rows whose
    ''' state is exactly Resizable. Saldo is income minus expense: income 100.00 with expenses 30.00
    ''' and 50.00 gives 20.00, and each total is shown with the "N" number format.
    ''' </summary>
    Private Sub RecargaTotales()

        Try


            Dim sumaGastos As Decimal
            Dim sumaIngresos As Decimal
            For Each fila As DataGridViewRow In uxgrdMovimientos.Rows
                If fila.State <> DataGridViewElementStates.Resizable Then
                    sumaIngresos = sumaIngresos + CDec(IsNullOrNothing(fila.Cells(uxColumnIngreso.Name).Value, 0))
                    sumaGastos = sumaGastos + CDec(IsNullOrNothing(fila.Cells(uxColumnGasto.Name).Value, 0))
                End If
            Next
            uxtxtIngresos.Valor = Format(sumaIngresos, "N")
            uxtxtGastos.Valor = Format(sumaGastos, "N")
            uxtxtSaldo.Valor = Format(sumaIngresos - sumaGastos, "N")
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
      
End Class
