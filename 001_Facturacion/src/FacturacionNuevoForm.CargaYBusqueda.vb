' Drives a billing form with two grids: the upper one lists contracts to bill and the lower one
' lists invoices already recorded, each filled by its own background query thread. Busqueda builds
' one set of filter parameters, gives each thread its own clone and starts both threads. The
' FinBusqueda handlers store each result table and colour the rows. The Informes button opens an
' export window over the selected lower-grid invoices. IdTipoEntidad decides the period list, the
' window captions, which columns are visible and which checks run before export, so it must be set
' before Load to take effect there.
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Declaraciones
Imports Recursos.Comun.ControlErrores
Imports RecursosCF.ComunCF.Datos
Imports Recursos.Comun.ControlUX

Partial Public Class FacturacionNuevoForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

    Private WithEvents myThreadConsultaGridSuperior As Threads.ThreadConsulta
    Private WithEvents myThreadConsultaGridInferior As Threads.ThreadConsulta
    Private WithEvents myModiForm As FacturacionTarifasProveedoresModiForm
    Private WithEvents myInformesImpresion2FormClientes As General.InformesImpresion2Form
    Private WithEvents myInformesImpresion2FormFacturas As General.InformesImpresion2Form

    ''' <summary>
    ''' Setting the value reloads uxcmbPeriodo with either quarters (type 41) or months, then
    ''' preselects the current period. The selection is applied only when the combo received items.
    ''' </summary>
    Public Property IdTipoEntidad() As Integer
        Get
            Return iIdTipoEntidad
        End Get
        Set(ByVal Value As Integer)

            iIdTipoEntidad = Value

            If iIdTipoEntidad = 41 Then
                CargaTipos(uxcmbPeriodo, TipoDefinicion.TrimestresDelAño)
                ' Integer division by 3 picks the preselected entry; for example, March gives (3 -
                ' 1) \ 3 = 0, so 0 + 1 + 104 = 105.
                If uxcmbPeriodo.Items.Count > 0 Then uxcmbPeriodo.SelectedValue = ((Today.Month - 1) \ 3 + 1) + 104
            Else
                CargaTipos(uxcmbPeriodo, TipoDefinicion.MesesDelAño)
                ' Month codes are offset by 92, so March preselects 3 + 92 = 95.
                If uxcmbPeriodo.Items.Count > 0 Then uxcmbPeriodo.SelectedValue = Today.Month + 92
            End If

        End Set

    End Property


#Region "Funciones Auxiliares"

    Private Sub Salir(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Close()

    End Sub

    Private Sub Filtrar(ByVal sender As System.Object, ByVal e As System.EventArgs)

        AlternarFiltros(uxGroupBoxFiltros, uxGroupBoxContratosAFacturar, Nothing)

    End Sub

    Private Sub Buscar(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            Call Busqueda()


            ' Only the toolbar button toggles the filter panel closed after searching. A click on
            ' uxbtnBuscar searches without touching the panel.
            If uxGroupBoxFiltros.Visible And TypeName(sender) = "ToolStripButton" Then Call Filtrar(Me, New System.EventArgs())

        Catch ex As Exception

            Call Log(ex, Me)

        End Try

    End Sub

    Private Sub Informes(ByVal sender As System.Object, ByVal e As System.EventArgs)

        GenerarXMLFactura()

    End Sub

    ''' <summary>
    ''' Builds the export set from the rows selected in uxgrdFacturacionReal, drops those already
    ''' exported, validates the rest and hands them to a non-modal export window.
    ''' </summary>
    Private Sub GenerarXMLFactura()

        Dim myDataTableFacturasGeneradas As DataTable
        Dim myDataTableGeneracionXMLSeleccionadas As DataTable
        Dim iIndice As Integer
        Dim drFila As DataRow

        Try

            myDataTableGeneracionXMLSeleccionadas = CogeDataTableRegistrosSeleccionados(uxgrdFacturacionReal)
            ' Works on a copy, so removing rows here leaves the grid's selection table untouched.
            myDataTableFacturasGeneradas = myDataTableGeneracionXMLSeleccionadas.Copy()

            'Comprobamos que ninguna de las seleccionadas está ya con fecha de generación del XML y las eliminamos en el caso de que si
            For iIndice = myDataTableFacturasGeneradas.Rows.Count - 1 To 0 Step -1

                If Not myDataTableFacturasGeneradas.Rows(iIndice).IsNull("FechaGeneracionXML") Then myDataTableFacturasGeneradas.Rows(iIndice).Delete()

            Next
            ' AcceptChanges removes the rows marked as deleted, so the count check below sees only
            ' rows that can still be exported.
            myDataTableFacturasGeneradas.AcceptChanges()

            If myDataTableFacturasGeneradas Is Nothing OrElse myDataTableFacturasGeneradas.Rows.Count = 0 Then

                MsgBox("No hay facturas seleccionadas o ya tienen fecha de exportación del XML.", MsgBoxStyle.Information, "Informes")
                Exit Sub

            End If

            ' A False result from this check ends the export with nothing opened.
            If Not ComprobarDatosExportacionGlobe() Then Exit Sub

            If iIdTipoEntidad <> 74 Then

                ' Any single row without a supplier invoice number cancels the whole export, not
                ' just that row.
                For Each drFila In myDataTableFacturasGeneradas.Rows
                    'En las facturas que no son de clientes debemos comprobar que tienen cubierto el NumFacturaProveedorGlobe
                    If CogeTextoSinNulos(drFila("NumFacturaProveedorGlobe")) = String.Empty Then

                        MsgBox("Hay facturas que no tienen cubierto el número de factura de proveedor.", MsgBoxStyle.Information, "Informes")
                        Exit Sub

                    End If
                Next

            End If

            ' The window is kept in a WithEvents field and shown as an MDI child, so this method
            ' returns as soon as the window is open.
            myInformesImpresion2FormFacturas = New General.InformesImpresion2Form
            myInformesImpresion2FormFacturas.ImpresionInformes = New General.ImpresionInformes()
            myInformesImpresion2FormFacturas.TextoImprimir = "Exportar"
            myInformesImpresion2FormFacturas.TextoTipoImpresion = "Tipo de exportación"
            'Generamos el XML relativo a las facturas generadas
            If iIdTipoEntidad = 74 Then

                ' The origin id chosen here (53 for type 74, 54 for every other type) goes to
                ' ImpresionInformes along with the filtered rows. IdFacturacionBPyme serves as
                ' both the value and the identifier column.
                myInformesImpresion2FormFacturas.ImpresionInformes.IdOrigenImpresion = 53
                myInformesImpresion2FormFacturas.Text = "Generación de XML de facturas de clientes"

            Else

                myInformesImpresion2FormFacturas.ImpresionInformes.IdOrigenImpresion = 54
                myInformesImpresion2FormFacturas.Text = "Generación de XML de facturas de proveedores"

            End If


            myInformesImpresion2FormFacturas.ImpresionInformes.DataTableElementosOrigen = myDataTableFacturasGeneradas
            myInformesImpresion2FormFacturas.ImpresionInformes.CampoValorId = "IdFacturacionBPyme"
            myInformesImpresion2FormFacturas.ImpresionInformes.CampoIdentificador = "IdFacturacionBPyme"
            myInformesImpresion2FormFacturas.DataGridView = uxgrdFacturacionReal

            myInformesImpresion2FormFacturas.MdiParent = GLOBAL_FormularioPrincipalInstancia
            myInformesImpresion2FormFacturas.Show()

        Catch ex As Exception

            Call Log(ex, Me)

        End Try

    End Sub

#End Region

#Region "Eventos Auxiliares"

    Private Sub uxchkPeriodo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkPeriodo.CheckedChanged

        Try

            CargaFiltro(uxchkPeriodo, uxcmbPeriodo)

        Catch ex As Exception

            Call Log(ex, Me)

        End Try

    End Sub

#End Region

#Region "Eventos Propios de la Ventana"

    ''' <summary>
    ''' Wires both query threads to their grids, hooks up the toolbar handlers, then adapts captions
    ''' and columns to iIdTipoEntidad before loading reference data.
    ''' </summary>
    Private Sub PlantillaForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Upper grid: ProcSelect fills myDataTableDetalle. Lower grid:
            ' up_cf_FacturacionBPyme_Select fills myDataTableBasicPyme. Both threads share
            ' uxbtnBuscar, but only the upper one drives the progress bar and the record counter.
            myThreadConsultaGridSuperior = New Threads.ThreadConsulta(Me, ProcSelect, myDataTableDetalle)
            myThreadConsultaGridInferior = New Threads.ThreadConsulta(Me, "up_cf_FacturacionBPyme_Select", myDataTableBasicPyme)

            With myThreadConsultaGridSuperior
                .DataGridView = uxgrdContratosAFacturar
                .Button = uxbtnBuscar

                .ToolStripProgressBar = uxToolStripProgressBar
                .ToolStripStatusLabel = uxToolStripStatusLabelRegistros
                .FormatearColumnas = True
            End With

            With myThreadConsultaGridInferior
                .DataGridView = uxgrdFacturacionReal
                .Button = uxbtnBuscar

                .FormatearColumnas = True
            End With

            'Botones estándar.
            AddHandler uxToolStripButtonSalir.Click, AddressOf Salir
            AddHandler uxToolStripButtonFiltrar.Click, AddressOf Filtrar
            AddHandler uxToolStripButtonBuscar.Click, AddressOf Buscar
            AddHandler uxbtnBuscar.Click, AddressOf Buscar
            AddHandler uxToolStripButtonInformes.Click, AddressOf Informes

            'Etiquetas descriptivas de los botones
            uxToolStripButtonSalir.Tag = New System.EventHandler(AddressOf Salir)
            uxToolStripButtonFiltrar.Tag = New System.EventHandler(AddressOf Filtrar)
            uxToolStripButtonBuscar.Tag = New System.EventHandler(AddressOf Buscar)
            uxToolStripButtonInformes.Tag = New System.EventHandler(AddressOf Informes)


            InicializaFormulario(Me)

            uxNumericUpDownAño.Value = Today.Year

            ' Types other than 74, 41 and 16 keep the designer defaults for the title and the
            ' columns.
            Select Case iIdTipoEntidad

                Case 74

                    Me.Text = "Facturación a clientes"
                    uxColumnNombreEntidad.HeaderText = "Cliente"
                    uxColumnNombreEntidadFR.HeaderText = "Cliente"

                Case 41

                    Me.Text = "Facturación a asesorías"
                    uxColumnNombreEntidad.HeaderText = "Asesoría"
                    uxColumnNombreEntidadFR.HeaderText = "Asesoría"
                    uxColumnNumeroFacturaGlobe.Visible = False
                    uxbtnModificarFactura.Visible = True
                    uxColumnNumFacturaProveedorGlobe.Visible = True
                Case 16

                    Me.Text = "Facturación a empresas colaboradoras"
                    uxColumnNombreEntidad.HeaderText = "Empresa"
                    uxColumnNombreEntidadFR.HeaderText = "Empresa"
                    uxColumnNombreEntidad.HeaderText = "Empresa"
                    uxColumnAsesoria.Visible = True
                    uxColumnNumeroFacturaGlobe.Visible = False
                    uxbtnModificarFactura.Visible = True
                    uxColumnNumFacturaProveedorGlobe.Visible = True

            End Select

            ' Passing Nothing builds the filter strings without collecting any query parameters.
            Call EstablecerParametrosYCadenasFiltros(Nothing)

            myDataTableCentroFormacion = Datos.Select("up_cf_Entidades_Select", "IdEntidad", CInt(CargaValorConfiguracion("IdEntidadCentroFormacion")))

            ' Reads the first row of the export configuration. If that query returns no rows,
            ' Rows(0) throws and the Catch below logs it, leaving the rest of Load undone.
            sContraseña = CogeTextoSinNulos(Datos.Select("up_cf_ConfiguracionesExportacion_Select").Rows(0)("Contraseña"))

        Catch ex As Exception

            Call Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' New parameters are built only when the upper thread is free; both threads are started either
    ''' way.
    ''' </summary>
    Private Sub Busqueda()

        Dim myGestorParametros As New Datos.GestorParametros
        Dim myGestorParametrosBPyme As New Datos.GestorParametros

        Try

            If myThreadConsultaGridSuperior.Estado = Threads.ThreadConsulta.EstadoThread.Libre Then

                myGestorParametros = New Datos.GestorParametros
                myGestorParametrosBPyme = New Datos.GestorParametros

                With uxToolStripProgressBar
                    .Value = 10
                End With

                With uxToolStripStatusLabelFiltro

                    Call InicializaCadenaFiltro(.Text)

                End With

                Call EstablecerParametrosYCadenasFiltros(myGestorParametros)
                ' Both threads run with the same filters, but each gets its own GestorParametros
                ' instance from Clonar.
                myGestorParametrosBPyme = myGestorParametros.Clonar()

                myThreadConsultaGridSuperior.GestorParametros = myGestorParametros
                myThreadConsultaGridInferior.GestorParametros = myGestorParametrosBPyme

                With uxToolStripStatusLabelFiltro

                    Call FinalizaCadenaFiltro(.Text)

                End With

            End If



            ' The AppStarting cursor stays until both FinBusqueda handlers have run.
            Cursor = Cursors.AppStarting

            Call myThreadConsultaGridSuperior.Ejecuta()
            Call myThreadConsultaGridInferior.Ejecuta()


        Catch ex As Exception

            Call Log(ex, Me)

        End Try


    End Sub

    ''' <summary>
    ''' Refreshes one record of the upper grid after an edit. A record already in the table is
    ''' re-queried and overwritten in place; a record that is not there yet is fetched and added.
    ''' </summary>
    Public Overrides Sub ActualizaGrid(ByRef id As Integer)

        Dim myRow As DataRow


        myRow = CompruebaValorRegistro(myDataTableDetalle, NombreIdRegistro, id)
        If myRow Is Nothing Then

            Dim myDataTable As DataTable
            Cursor = Cursors.WaitCursor
            myDataTable = Datos.Select(ProcSelect, NombreId, id)
            FormateaDataTable(myDataTable, uxgrdContratosAFacturar)
            ' An empty table is replaced outright by the fetched one, keeping its schema.
            ' Otherwise only the first fetched row is imported.
            If myDataTableDetalle.Rows.Count = 0 Then

                myDataTableDetalle = myDataTable

            Else

                myDataTableDetalle.ImportRow(myDataTable.Rows(0))

            End If
            ActualizaContador()
            Cursor = Cursors.Default

        Else

            Dim myDataTable As DataTable
            Cursor = Cursors.WaitCursor
            ' Rows(0) assumes the query returns the record. This method has no Try, so an empty
            ' result throws to the caller.
            myDataTable = Datos.Select(ProcSelect, NombreId, myRow.Item(NombreIdRegistro))
            FormateaDataTable(myDataTable, uxgrdContratosAFacturar)

            ' Copying ItemArray updates the existing row, so the grid keeps its position and no
            ' duplicate is added.
            myRow.ItemArray = myDataTable.Rows(0).ItemArray

            Cursor = Cursors.Default

        End If

    End Sub

    Public Overrides Sub ActualizaContador()

        uxToolStripStatusLabelRegistros.Text = "Mostrando " & myDataTableDetalle.Rows.Count & " registro(s)"

    End Sub

#End Region

#Region "Eventos Propios del Thread"

    ''' <summary>
    ''' Takes the finished upper table and colours rows by grouping level: 2 is green, 3 is blue,
    ''' and level 0 turns coral only for type 74 when ExisteRegistroFactura is not 1. Any other
    ''' level keeps its default colour.
    ''' </summary>
    Private Sub myThreadConsultaGridSuperior_FinBusqueda(ByVal sender As Object, ByVal e As System.EventArgs) Handles myThreadConsultaGridSuperior.FinBusqueda

        Dim myRow As DataGridViewRow
        Dim colorAmarillo As Color

        Try

            myDataTableDetalle = myThreadConsultaGridSuperior.DataTable
            'Recorremos todos los grids (de arriba a abajo)
            For Each myRow In uxgrdContratosAFacturar.Rows

                Select Case CInt(myRow.Cells(uxColumnNivelAgrupado.Index).Value)

                    Case 0

                        If iIdTipoEntidad = 74 Then

                            If CInt(myRow.Cells(uxColumnExisteRegistroFactura.Index).Value) <> 1 Then

                                myRow.DefaultCellStyle.BackColor = Color.LightCoral

                            End If


                        End If

                    Case 2
                        'Facturación a partner
                        myRow.DefaultCellStyle.BackColor = Color.LightGreen

                    Case 3
                        'Facturación a colaborador
                        myRow.DefaultCellStyle.BackColor = Color.LightBlue

                End Select


            Next

            ' The form cursor is reset only when the lower thread has also finished; otherwise the
            ' lower handler resets it.
            If myThreadConsultaGridInferior.Estado = 0 Then

                Cursor = Cursors.Default

            End If

            uxgrdContratosAFacturar.Cursor = Cursors.Default

        Catch ex As Exception

            Call Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Takes the finished lower table. For type 74 it marks coral every row whose FacturableCliente
    ''' is not 1.
    ''' </summary>
    Private Sub ThreadConsultaGridInferior_FinBusqueda(ByVal sender As Object, ByVal e As System.EventArgs) Handles myThreadConsultaGridInferior.FinBusqueda

        Dim myRow As DataGridViewRow
        Dim colorAmarillo As Color

        Try

            myDataTableBasicPyme = myThreadConsultaGridInferior.DataTable
            'Recorremos todos los grids (de arriba a abajo)
            For Each myRow In uxgrdFacturacionReal.Rows

                If iIdTipoEntidad = 74 Then

                    If CInt(myRow.Cells(uxColumnFacturableCliente.Index).Value) <> 1 Then

                        myRow.DefaultCellStyle.BackColor = Color.LightCoral

                    End If

                End If


            Next

            ' Mirrors the check in the upper handler, so whichever thread finishes last restores
            ' the cursor.
            If myThreadConsultaGridSuperior.Estado = 0 Then

                Cursor = Cursors.Default

            End If

            uxgrdFacturacionReal.Cursor = Cursors.Default

            ' When the flag is set, the export runs automatically once the lower grid has loaded,
            ' over all of its rows. The flag is then cleared so that later searches do not export
            ' again.
            If bLlamarAGenerarXMLFacturas Then

                uxgrdFacturacionReal.SelectAll()
                GenerarXMLFactura()
                bLlamarAGenerarXMLFacturas = False

            End If

        Catch ex As Exception

            Call Log(ex, Me)

        End Try

    End Sub

#End Region


End Class
