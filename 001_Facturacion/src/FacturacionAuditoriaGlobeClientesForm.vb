' Shows a read-only audit grid whose columns come straight from the loaded data table, filtered by
' a month/year date range and a billable combo. PreInicializacion strips the editing buttons and
' sets the default filters. EstablecerManejadoresAcciones stores each remaining toolbar action's
' handler in the button's Tag. After each load, DespuesCargarDatos rebuilds the grid and PintaGrid
' marks the non-zero figures in the totals row.
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores

Public Class FacturacionAuditoriaGlobeClientesForm

#Region " Definciones de Variables "


#End Region

#Region " Metodos/Funciones "

    Public Overrides Sub PreInicializacion()
        Try
            ' The query thread neither formats nor fills a grid here, so DespuesCargarDatos must
            ' build the columns itself.
            Me.myThreadConsulta.FormatearColumnas = False
            Me.myThreadConsulta.DataGridView = Nothing
            Me.uxgrd.AutoGenerateColumns = True
            EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonNuevo)
            EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonEliminar)
            EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonModificar)
            EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonVer)
            ' The default range covers the whole current year, from January 1 to December 31,
            ' shown as month and year only.
            PonerValor(New Date(Today.Year, 1, 1), Me.uxfltFecha.DateTimePickerDesde)
            PonerValor(New Date(Today.Year, 12, 31), Me.uxfltFecha.DateTimePickerHasta)
            CType(Me.uxfltFecha.DateTimePickerDesde, DateTimePicker).CustomFormat = "MM/yyyy"
            CType(Me.uxfltFecha.DateTimePickerHasta, DateTimePicker).CustomFormat = "MM/yyyy"

            AñadeElementoSinAsignar(Me.uxcmbFacturable.ComboBox, "Todo")
            PonerValor(1, Me.uxcmbFacturable.ComboBox)
        Catch ex As Exception
            Log(ex, Me, True, "[PreInicializacion]")
        End Try
    End Sub


    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        ' Each handler is kept in the button's Tag rather than bound to Click, including those of
        ' buttons removed in PreInicializacion.
        Me.uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        Me.uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        Me.uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        Me.uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)

        Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub

    Public Overrides Sub DespuesCargarDatos()
        Try
            If Me.myDataTable Is Nothing = False Then
                ' Old columns are cleared because every load regenerates them from a ToTable copy
                ' of the default view, with its current filter and sort.
                Me.uxgrd.Columns.Clear()
                CargaGrid(Me.myDataTable.DefaultView.ToTable, Me.uxgrd, False, MetodoFormato.colorearTipoDato)
                FormatoRapidoGrid(Me.uxgrd, DataGridViewAutoSizeColumnsMode.AllCells, DataGridViewColumnSortMode.NotSortable)
                Me.uxgrd.AllowUserToOrderColumns = False
                Me.PintaGrid()
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[DespuesCargarDatos]")
        End Try
    End Sub

    Sub PintaGrid()
        Try
            Me.uxgrd.SuspendLayout()
            ' Row 2 is treated as totals and row 3 as percentages; with four rows or fewer nothing
            ' is coloured.
            If (Me.uxgrd.Rows.Count > 3) Then
                Dim rwTotales As DataGridViewRow = Me.uxgrd.Rows(2)
                Dim rwPorcentajes As DataGridViewRow = Me.uxgrd.Rows(3)
                Dim cell As DataGridViewCell

                For Each col As DataGridViewColumn In Me.uxgrd.Columns
                    cell = rwTotales.Cells(col.Index)
                    ' Recuperara la celda para analizar
                    If (IsNumeric(cell.Value) = True AndAlso CInt(cell.Value) <> 0) _
                    OrElse (IsNumeric(rwPorcentajes.Cells(col.Index).Value) = True AndAlso CInt(rwPorcentajes.Cells(col.Index).Value) <> 0) Then
                        cell.Style.ForeColor = Color.Red
                    End If
                Next
            End If
            Me.uxgrd.ResumeLayout()
            Me.uxgrd.Select()
        Catch ex As Exception
            Log(ex, Me, True, "[PintaGrid]")
        End Try
    End Sub
#End Region

End Class
