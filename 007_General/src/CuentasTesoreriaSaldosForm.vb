' Shows treasury account balances for a company, filtered by treasury and by a cut-off given as a
' date, a month or a quarter. The base form's hooks are overridden here: one drops the toolbar
' buttons that are not used, one binds the remaining buttons to their handlers, and one fills the
' filters from the IdSociedad, IdTesoreria and NombreTesoreria properties. Those properties must
' therefore be set before PostInicializacion runs. The CheckedChanged handlers keep the three
' cut-off filters mutually exclusive and tie the year filter to the month and quarter filters.
' After a load or a sort, totals are recomputed and rows that carry a balance are coloured.
Imports System.Data.SqlClient
Imports Recursos

Public Class CuentasTesoreriaSaldosForm

    ''' <summary>
    ''' IdSociedad que pasamos para filtrar
    ''' </summary>
    ''' <remarks></remarks>
    Private _IdSociedad As Integer
    ''' <summary>
    ''' The default of 0 means no company is preselected, because PostInicializacion applies the
    ''' value only when it is greater than zero.
    ''' </summary>
    Public Property IdSociedad() As Integer
        Get
            Return _IdSociedad
        End Get
        Set(ByVal value As Integer)
            _IdSociedad = value
        End Set
    End Property

    ''' <summary>
    ''' IdTesoreria que pasamos para filtrar
    ''' </summary>
    ''' <remarks></remarks>
    Private _IdTesoreria As Integer
    ''' <summary>
    ''' This only has effect together with a non-empty NombreTesoreria; on its own,
    ''' PostInicializacion ignores it.
    ''' </summary>
    Public Property IdTesoreria() As Integer
        Get
            Return _IdTesoreria
        End Get
        Set(ByVal value As Integer)
            _IdTesoreria = value
        End Set
    End Property

    ''' <summary>
    ''' Nombre de la tesorería
    ''' </summary>
    ''' <remarks></remarks>
    Private _NombreTesoreria As String
    Public Property NombreTesoreria() As String
        Get
            Return _NombreTesoreria
        End Get
        Set(ByVal value As String)
            _NombreTesoreria = value
        End Set
    End Property

    ''' <summary>
    ''' The "MMMM" format shows just the month name, so the year comes from the separate year
    ''' filter.
    ''' </summary>
    Public Overrides Sub PreInicializacion()

        'Quitamos Nuevo, Modificar y Eliminar
        Comun.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonNuevo)
        Comun.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonModificar)
        Comun.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonEliminar)

        uxfltMesHasta.DateTimePicker.CustomFormat = "MMMM"

    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()

        MyBase.EstablecerManejadoresAcciones()

        ' Each button's Tag carries the EventHandler for its action.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)

    End Sub

    Public Overrides Sub PostInicializacion()

        Try

            'Cargamos los filtros a partir de los parámetros si han sido pasados
            If Me.IdSociedad > 0 Then
                Comun.PonerValor(Me.IdSociedad, uxfltSociedad.ComboBox)
            End If

            ' Both the id and the name are required. The filter is then checked, filled and
            ' disabled, so the user cannot change the treasury that was passed in.
            If Me.IdTesoreria > 0 AndAlso Me.NombreTesoreria <> "" Then
                uxfltTesoreria.Checked = True
                uxfltTesoreria.TextoTextBox = Me.NombreTesoreria
                uxfltTesoreria.Valor = Me.IdTesoreria
                uxfltTesoreria.Enabled = False
            End If

            uxfltAño.Valor = Date.Now.Year

            ' The quarter filter defaults to the current quarter; for example, in August DatePart
            ' returns 3.
            Comun.PonerValor(DatePart(DateInterval.Quarter, Date.Now), uxfltTrimestreHasta.NumericUpDown)

            Comun.PonerValor(Date.Now, uxfltMesHasta.DateTimePicker)
            Comun.PonerValor(Date.Now, uxfltFechaHasta.DateTimePicker)

        Catch ex As Exception

            Comun.Log(ex, Me)

        End Try


    End Sub

    ''' <summary>
    ''' Opens the movements form as an MDI child, passing the selected row's company, treasury and
    ''' cut-off date. It does nothing when no row is current.
    ''' </summary>
    Public Overrides Sub Ver(ByVal sender As Object, ByVal e As EventArgs)

        Try

            Dim drFila As DataRow = Comun.CogeRegistroActual(uxgrd)

            If drFila Is Nothing Then Exit Sub

            'Ha marcado ver por cada registro
            Dim frmForm As New CuentasTesoreriaMovimientosForm

            frmForm.IdSociedad = drFila.Item(uxColumnIdSociedad.DataPropertyName)
            frmForm.IdTesoreria = drFila.Item(uxColumnIdTesoreria.DataPropertyName)
            frmForm.FechaHasta = drFila.Item(uxColumnFechaHasta.DataPropertyName)

            frmForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
            frmForm.Show()

        Catch ex As Exception

            Comun.Log(ex, Me)

        End Try

    End Sub

    Private Sub uxfltSociedad_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltSociedad.SelectedValueChanged

        'Actualizamos las tesorerías de la sociedad
        If uxfltSociedad.Valor IsNot Nothing Then

            ' Reloads the treasury list so it offers only the chosen company's treasuries. When no
            ' company is selected, the previous list stays.
            uxfltTesoreria.ParametrosSelect.Parametros("@IdSociedad").Value = uxfltSociedad.Valor
            uxfltTesoreria.CargaDatos()

        End If

    End Sub

    ''' <summary>
    ''' The treasury filter's button gives quick access to the treasury accounts form, scoped to the
    ''' company currently chosen.
    ''' </summary>
    Private Sub uxfltCliente_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTesoreria.ClickBoton

        ' Vamos a permitir acceso rápido a las cuentas de tesorería
        Dim frmForm As New CuentasTesoreriaForm()
        frmForm.IdSociedad = uxfltSociedad.Valor
        uxfltTesoreria.ControlEnlazado = frmForm

    End Sub

    Private Sub uxfltFechaHasta_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltFechaHasta.CheckedChanged

        ' Only checking this filter clears the month and quarter filters; unchecking it leaves
        ' them as they are.
        If uxfltFechaHasta.Checked Then
            uxfltMesHasta.Checked = False
            uxfltTrimestreHasta.Checked = False
        End If

    End Sub

    Private Sub uxfltMesHasta_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltMesHasta.CheckedChanged

        'Si elije un meshasta, el control de año se activa
        uxfltAño.CheckBox.Visible = uxfltMesHasta.Checked Or uxfltTrimestreHasta.Checked
        uxfltAño.Checked = uxfltMesHasta.Checked Or uxfltTrimestreHasta.Checked

        If uxfltMesHasta.Checked Then
            uxfltFechaHasta.Checked = False
            uxfltTrimestreHasta.Checked = False
        End If

    End Sub

    Private Sub uxfltTrimestreHasta_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTrimestreHasta.CheckedChanged

        'Si elije un trimestre hasta, el control de año se activa
        uxfltAño.CheckBox.Visible = uxfltMesHasta.Checked Or uxfltTrimestreHasta.Checked
        uxfltAño.Checked = uxfltMesHasta.Checked Or uxfltTrimestreHasta.Checked

        If uxfltTrimestreHasta.Checked Then
            uxfltFechaHasta.Checked = False
            uxfltMesHasta.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Totals are computed first, then rows with a balance are highlighted.
    ''' </summary>
    Public Overrides Sub DespuesCargarDatos()
        CalculaTotales()

        PintaFilaGrid()
    End Sub

    ''' <summary>
    ''' Sorting re-runs both steps, so the highlighting is reapplied to the reordered rows.
    ''' </summary>
    Private Sub uxgrd_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrd.Sorted
        CalculaTotales()
        PintaFilaGrid()
    End Sub

    ''' <summary>
    ''' A row is coloured with uxlblConSaldoColor's background when its Saldo cell is not zero;
    ''' zero-balance rows are left untouched.
    ''' </summary>
    Private Sub PintaFilaGrid()
        Try

            For i As Integer = 0 To uxgrd.RowCount - 1
                'Pintamos las filas que tienen saldo
                If CDec(uxgrd.Rows(i).Cells(uxColumnSaldo.Index).Value) <> 0 Then
                    Comun.PintarFilaGrid(uxgrd.Rows(i), uxlblConSaldoColor.BackColor, Comun.ControlUX.TipoColor.Fondo)
                End If
            Next

        Catch ex As Exception
            Comun.Log(ex, Me)
        End Try

    End Sub

    Private Sub CalculaTotales()
        Try

            Dim dcGastos, dcIngresos As Decimal
            ' Totals come from the loaded table, not from the grid rows, so sorting never changes
            ' them. A null amount counts as zero.
            For Each drFila As DataRow In myDataTable.Rows
                If Not drFila.IsNull(uxColumnIngresos.DataPropertyName) Then dcIngresos += CDec(drFila.Item(uxColumnIngresos.DataPropertyName))
                If Not drFila.IsNull(uxColumnGastos.DataPropertyName) Then dcGastos += CDec(drFila.Item(uxColumnGastos.DataPropertyName))
            Next

            uxtxtIngresos.Valor = Format(dcIngresos, "##,##0.00")
            uxtxtGastos.Valor = Format(dcGastos, "##,##0.00")
            ' The balance is income minus expenses. For example, 1500.50 and 200 give 1300.50,
            ' shown as "1,300.50" with the current culture's separators.
            uxtxtSaldo.Valor = Format(dcIngresos - dcGastos, "##,##0.00")

        Catch ex As System.Exception
            Comun.Log(ex, Me)
        End Try
    End Sub

End Class
