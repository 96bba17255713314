' Sets up a read-only summary form whose grid builds its columns from the loaded data table.
' PreInicializacion removes the record-editing buttons and fills in the default period filters.
' EstablecerManejadoresAcciones binds each toolbar button to its handler through the button's Tag.
' After each load, DespuesCargarDatos rebuilds the grid from the table's default view and then
' calls PintaGrid, which styles each column by its header text.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Public Class PanelDeControlForm

#Region "Eventos"

#Region "Formulario"

#End Region

#End Region

#Region "Procedimientos"
    Public Overrides Sub PreInicializacion()
        Try
            'Oculta botones bases
            myThreadConsulta.FormatearColumnas = False
            myThreadConsulta.DataGridView = Nothing
            uxgrd.AutoGenerateColumns = True
            EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonNuevo)
            EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonEliminar)
            EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonModificar)
            EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonVer)
            'Establece valores iniciales de filtros
            PonerValor(New DateTime(Today.Year, 1, 1), uxfltFecha.DateTimePickerDesde)
            PonerValor(New DateTime(Today.Year, 12, 31), uxfltFecha.DateTimePickerHasta)
            ' The accumulated range always starts at January 2010, whatever the current year.
            PonerValor(New DateTime(2010, 1, 1), uxfltFechaDesdeAcumulado.DateTimePicker)

            DirectCast(uxfltFecha.DateTimePickerDesde, DateTimePicker).CustomFormat = "MM/yyyy"
            DirectCast(uxfltFecha.DateTimePickerHasta, DateTimePicker).CustomFormat = "MM/yyyy"

            DirectCast(uxfltFechaDesdeAcumulado.DateTimePicker, DateTimePicker).CustomFormat = "MM/yyyy"

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PreInicializacion]")
        Finally
        End Try
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        ' The base handlers are set first; the four buttons removed in PreInicializacion still get
        ' handlers here.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub

    Public Overrides Sub DespuesCargarDatos()
        Try
            If myDataTable IsNot Nothing Then
                ' Clearing first stops columns from a previous result from staying next to the new
                ' ones.
                uxgrd.Columns.Clear()
                'quita el orden para que no se produzca un error con grupos de datos
                CargaGrid(myDataTable.DefaultView.ToTable, uxgrd, , MetodoFormato.FormatoRapido)
                uxgrd.AllowUserToOrderColumns = False
                PintaGrid()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[DespuesCargarDatos]")
        End Try
    End Sub

    Public Sub PintaGrid()

        Try


            uxgrd.SuspendLayout()
            For Each _dgColumn As DataGridViewColumn In uxgrd.Columns
                ' This pattern matches any header that starts with "Año ", such as "Año 2015".
                ' "Total general" has no wildcard, so only that exact header matches.
                If _dgColumn.HeaderText Like "Año *" Then
                    _dgColumn.DefaultCellStyle.BackColor = Color.Aquamarine
                ElseIf _dgColumn.HeaderText Like "Total general" Then
                    _dgColumn.DefaultCellStyle.BackColor = Color.LightGreen
                End If

                ' Every column except the description is treated as numeric and shown
                ' right-aligned with two decimals, so 1234.5 shows as 1,234.50 under an English
                ' culture.
                If _dgColumn.HeaderText <> "Descripción" Then
                    _dgColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    _dgColumn.DefaultCellStyle.Format = "N2"
                End If
            Next

            ' Sorting is turned off for each column, which adds to the reordering ban set in
            ' DespuesCargarDatos.
            FormatoRapidoGrid(uxgrd, DataGridViewAutoSizeColumnsMode.AllCells, DataGridViewColumnSortMode.NotSortable)
            uxgrd.ResumeLayout()
            uxgrd.Select()

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PintaGrid]")
        End Try
    End Sub

#End Region

End Class
