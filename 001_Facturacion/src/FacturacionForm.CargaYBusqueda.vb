' Drives the invoicing search form for one entity type. Two background query threads fill the
' upper grid of contracts to invoice and the lower grid of actual invoicing records, both from the
' same filter parameters. Their completion handlers colour rows and restore the cursor. The entity
' type must be set through IdTipoEntidad before the form loads: the load routine uses it to choose
' captions and visible columns, and the setter also fills the period combo. The lower grid's
' selected rows feed GenerarXMLFactura, which drops invoices already exported and opens a
' non-modal export form; a pending flag lets the lower query's completion run that export over all
' loaded rows.
Option Explicit On


Imports Recursos
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Constantes
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Threads

Imports General
Imports RecursosCF.ComunCF.Datos
Imports RecursosCF.ComunCF.Constantes
Imports RecursosCF.ComunBD.FuncionesLogicaNegocio
Imports RecursosCF.ComunBD.FuncionesComunesDatos

Partial Public Class FacturacionForm
    Inherits GalvaraFormBusqueda


#Region "Declaraciones"

    'Delegados de los threads de consulta
    Private WithEvents myThreadConsultaGridSuperior As ThreadConsulta
    ''' <summary>
    ''' The lower query fills uxgrdFacturacionReal and has no progress bar or status label, so only
    ''' the upper query reports its progress and record count.
    ''' </summary>
    Private WithEvents myThreadConsultaGridInferior As ThreadConsulta

    ' Formulario de modificación de la facturación de proveedores y clientes
    Private WithEvents myModiForm As FacturacionTarifasProveedoresModiForm

    ' Formulario de impresión de informes, en mi caso utilizado para la exportación a XML's
    Private WithEvents myInformesImpresion2FormClientes As InformesImpresion2Form
    ''' <summary>
    ''' Created anew each time GenerarXMLFactura passes its checks, then given the rows to export
    ''' and the grid.
    ''' </summary>
    Private WithEvents myInformesImpresion2FormFacturas As InformesImpresion2Form

    Public Property IdTipoEntidad() As Integer
        Get
            Return Me.iIdTipoEntidad
        End Get
        Set(ByVal Value As Integer)
            Me.iIdTipoEntidad = Value
            ' The setter both stores the type and reloads the period combo, so the combo always
            ' matches the last type assigned.
            If iIdTipoEntidad = 41 Then
                CargaTipos(uxcmbPeriodo, TipoDefinicion.CuatrimestresCompletoYVacio)
                ' Integer division gives the four-month block: June gives (6 - 1) \ 4 + 1 = 2, so
                ' the value 106; December gives 3, so 107. Nothing is selected if the load
                ' produced no items.
                If Me.uxcmbPeriodo.Items.Count > 0 Then Me.uxcmbPeriodo.SelectedValue = (Today.Month - 1) \ 4 + 1 + 104
            Else
                CargaTipos(uxcmbPeriodo, TipoDefinicion.MesesCompletoYVacio)
                ' The current month is offset by 92, so March selects 95.
                If Me.uxcmbPeriodo.Items.Count > 0 Then Me.uxcmbPeriodo.SelectedValue = Today.Month + 92
            End If
        End Set
    End Property

#End Region

#Region "Métodos Formulario"

    Private Sub uxchkPeriodo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkPeriodo.CheckedChanged
        Try
            CargaFiltro(Me.uxchkPeriodo, Me.uxcmbPeriodo)
        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub Salir(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Filtrar(ByVal sender As Object, ByVal e As System.EventArgs)
        AlternarFiltros(uxGroupBoxFiltros, uxGroupBoxContratosAFacturar, Nothing)
    End Sub

    Private Sub Buscar(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            Busqueda()

            ' Only a sender whose type name is ToolStripButton toggles the filter panel after the
            ' search; senders of any other type leave the panel as it is.
            If Me.uxGroupBoxFiltros.Visible And TypeName(sender) = "ToolStripButton" Then
                Filtrar(Me, New EventArgs)
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

#End Region

#Region "Métodos Toolbar"

    Private Sub Informes(ByVal sender As Object, ByVal e As System.EventArgs)

        GenerarXMLFactura()

    End Sub

    Private Sub GenerarXMLFactura()

        Try

            Dim dtElementosSeleccionados As DataTable
            Dim dtElementosNoExportados As DataTable
            ' Works on the lower grid's selected rows, copied so that deletions apply only to the
            ' copy.
            dtElementosSeleccionados = CogeDataTableRegistrosSeleccionados(uxgrdFacturacionReal)
            dtElementosNoExportados = dtElementosSeleccionados.Copy

            ' sólo generamos los registros que no hubieran sido exportados previamente
            For iFila As Integer = dtElementosNoExportados.Rows.Count - 1 To 0 Step -1
                ' A row with any generation date was already exported and is dropped. Walking from
                ' the end keeps the indexes valid if Delete removes a row outright.
                If Not dtElementosNoExportados.Rows(iFila).IsNull("FechaGeneracionXML") Then
                    dtElementosNoExportados.Rows(iFila).Delete()
                End If
            Next

            ' Commits the deletions, so the marked rows leave the collection. Without it, the
            ' count below would include them, and the loop over rows would reach deleted rows.
            dtElementosNoExportados.AcceptChanges()

            If dtElementosNoExportados Is Nothing OrElse dtElementosNoExportados.Rows.Count = 0 Then
                MsgBox("No hay facturas seleccionadas o ya tienen fecha de exportación del XML.", MsgBoxStyle.Information, "Informes")
                Exit Sub
            End If

            'Comprobamos que existen los datos de exportación de los proveedores y clientes si procede
            If ComprobarDatosExportacionGlobe() = False Then
                Exit Sub
            End If

            'Comprobamos que existe el dato de número de factura para cada fila
            ' si la factura es de un proveedor

            If Not iIdTipoEntidad = TIPO_ENTIDAD_CLIENTE Then
                ' Non-client invoices need a supplier invoice number. One blank row cancels the
                ' whole export, so nothing is exported in part.
                For Each rowFila As DataRow In dtElementosNoExportados.Rows
                    If CogeTextoSinNulos(rowFila.Item("NumFacturaProveedorGlobe")) = String.Empty Then
                        MsgBox("Hay facturas que no tienen cubierto el número de factura de proveedor.", MsgBoxStyle.Information, "Informes")
                        Exit Sub
                    End If
                Next
            End If


            myInformesImpresion2FormFacturas = New InformesImpresion2Form
            myInformesImpresion2FormFacturas.ImpresionInformes = New ImpresionInformes
            myInformesImpresion2FormFacturas.TextoImprimir = "Exportar"
            myInformesImpresion2FormFacturas.TextoTipoImpresion = "Tipo de exportación"

            If iIdTipoEntidad = TIPO_ENTIDAD_CLIENTE Then
                ' The origin id depends only on the entity type: 53 for clients, 54 for every
                ' other type.
                myInformesImpresion2FormFacturas.ImpresionInformes.IdOrigenImpresion = 53
                myInformesImpresion2FormFacturas.Text = "Generación de XML de facturas de clientes"
            Else
                myInformesImpresion2FormFacturas.ImpresionInformes.IdOrigenImpresion = 54
                myInformesImpresion2FormFacturas.Text = "Generación de XML de facturas de proveedores"
            End If

            myInformesImpresion2FormFacturas.ImpresionInformes.DataTableElementosOrigen = dtElementosNoExportados
            ' The same column, IdFacturacionBPyme, serves as both the value field and the
            ' identifier field.
            myInformesImpresion2FormFacturas.ImpresionInformes.CampoValorId = "IdFacturacionBPyme"
            myInformesImpresion2FormFacturas.ImpresionInformes.CampoIdentificador = "IdFacturacionBPyme"
            myInformesImpresion2FormFacturas.DataGridView = uxgrdFacturacionReal
            myInformesImpresion2FormFacturas.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            ' Shown non-modally inside the main MDI window, so this method returns before the user
            ' exports anything.
            myInformesImpresion2FormFacturas.Show()

        Catch ex As Exception
            Log(ex, Me)
        End Try


    End Sub

#End Region

#Region "Métodos Inicializar Formulario"

    'Rutina de inicio del Formulario.
    Private Sub PlantillaForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try


            ' The upper thread runs ProcSelect into myDataTableDetalle, and the lower thread runs
            ' the BPyme select into myDataTableBasicPyme.
            Me.myThreadConsultaGridSuperior = New ThreadConsulta(Me, ProcSelect, myDataTableDetalle)
            Me.myThreadConsultaGridInferior = New ThreadConsulta(Me, "up_cf_FacturacionBPyme_Select", myDataTableBasicPyme)

            With myThreadConsultaGridSuperior
                .DataGridView = uxgrdContratosAFacturar
                .Button = uxbtnBuscar
                .ToolStripProgressBar = uxToolStripProgressBar
                .ToolStripStatusLabel = uxToolStripStatusLabelRegistros
                .FormatearColumnas = True
            End With

            With myThreadConsultaGridInferior
                .DataGridView = uxgrdFacturacionReal
                ' Both threads are tied to the same search button.
                .Button = uxbtnBuscar
                .FormatearColumnas = True
            End With

            AddHandler uxToolStripButtonSalir.Click, AddressOf Me.Salir
            AddHandler uxToolStripButtonFiltrar.Click, AddressOf Me.Filtrar
            AddHandler uxToolStripButtonBuscar.Click, AddressOf Me.Buscar
            AddHandler uxbtnBuscar.Click, AddressOf Me.Buscar
            AddHandler uxToolStripButtonInformes.Click, AddressOf Me.Informes


            ' Each toolbar button also keeps its handler in Tag, alongside the Click handler added
            ' above.
            uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Me.Salir)
            uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Me.Filtrar)
            uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Me.Buscar)
            uxToolStripButtonInformes.Tag = New EventHandler(AddressOf Me.Informes)

            Call InicializaFormulario(Me, VersionFormulario.Normal)


            uxNumericUpDownAño.Value = Today.Year

            ' Reads iIdTipoEntidad, so the property must be set before Load runs; a value matching
            ' no case keeps the designer captions. Advisory firms and collaborating companies hide
            ' the Globe invoice number column and show the supplier number column and the edit
            ' button.
            Select Case iIdTipoEntidad
                Case TIPO_ENTIDAD_CLIENTE
                    Me.Text = "Facturación a clientes"
                    Me.uxColumnNombreEntidad.HeaderText = "Cliente"
                    Me.uxColumnNombreEntidadFR.HeaderText = "Cliente"

                Case TIPO_ENTIDAD_ASESORIA
                    Me.Text = "Facturación a asesorías"
                    Me.uxColumnNombreEntidad.HeaderText = "Asesoría"
                    Me.uxColumnNombreEntidadFR.HeaderText = "Asesoría"
                    Me.uxColumnNumeroFacturaGlobe.Visible = False
                    Me.uxbtnModificarFactura.Visible = True
                    Me.uxColumnNumFacturaProveedorGlobe.Visible = True

                Case TIPO_ENTIDAD_EMPRESA_COLABO
                    Me.Text = "Facturación a empresas colaboradoras"
                    Me.uxColumnNombreEntidad.HeaderText = "Empresa"
                    Me.uxColumnNombreEntidadFR.HeaderText = "Empresa"
                    Me.uxColumnNombreEntidad.HeaderText = "Empresa"
                    Me.uxColumnAsesoria.Visible = True
                    Me.uxColumnNumeroFacturaGlobe.Visible = False
                    Me.uxbtnModificarFactura.Visible = True
                    Me.uxColumnNumFacturaProveedorGlobe.Visible = True

            End Select

            ' The same routine Busqueda uses, called here with no parameter collector.
            EstablecerParametrosYCadenasFiltros(Nothing)

            ' Looks up the training-centre entity by the id held in configuration; CInt throws if
            ' that setting isn't numeric, and the catch below logs it.
            myDataTableCentroFormacion = [Select]("up_cf_Entidades_Select", "IdEntidad", CInt(CargaValorConfiguracion("IdEntidadCentroFormacion")))

            ' Inicializamos la contraseña de la exportación a la recogida en la tabla
            sContraseña = CogeTextoSinNulos([Select]("up_cf_ConfiguracionesExportacion_Select").Rows(0).Item("Contraseña"))

        Catch ex As Exception

            ' Any failure in loading is logged and the form keeps loading. This includes an empty
            ' export configuration table, since Rows(0) then throws.
            Log(ex, Me)
        End Try

    End Sub

#End Region

    '=========================================================================
    '                             Implementacion de la busqueda
    '=========================================================================
    'BUSQUEDA: 
#Region "Métodos Buscar"


    'Rutina que realiza la búsqueda.
    Private Sub Busqueda()
        Dim parametros As New GestorParametros, param_select As New GestorParametros

        Try
            ' Parameters are rebuilt only while the upper query is idle; otherwise both threads
            ' are still asked to run with the parameters they already hold.
            If myThreadConsultaGridSuperior.Estado = ThreadConsulta.EstadoThread.Ocioso Then
                parametros = New GestorParametros
                param_select = New GestorParametros


                ' Starts the progress bar at 10 so it shows activity before the upper thread
                ' reports.
                uxToolStripProgressBar.Value = 10

                ' InicializaCadenaFiltro and FinalizaCadenaFiltro bracket the parameter building
                ' on the filter label's text.
                InicializaCadenaFiltro(uxToolStripStatusLabelFiltro.Text)
                EstablecerParametrosYCadenasFiltros(parametros)
                ' Clonar gives the lower thread its own copy of the same filter, so the two
                ' queries don't share one parameter object.
                param_select = parametros.Clonar()

                myThreadConsultaGridSuperior.GestorParametros = parametros
                myThreadConsultaGridInferior.GestorParametros = param_select

                FinalizaCadenaFiltro(uxToolStripStatusLabelFiltro.Text)

            End If

            ' The cursor stays AppStarting until the handler of the last query to finish sets it
            ' back.
            Me.Cursor = Cursors.AppStarting
            myThreadConsultaGridSuperior.Ejecuta()
            myThreadConsultaGridInferior.Ejecuta()

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    'Se dispara al realizar inserciones sobre el DataGridView "uxgrdContratosAFacturar"
    'para actualizar la tabla interna que almacena los datos cargados en el grid.
    Public Overrides Sub ActualizaGrid(ByRef id As Integer)
        Dim row As DataRow
        Dim dtAux As DataTable

        ' The lookup uses NombreIdRegistro, while both refresh queries filter by NombreId.
        row = CompruebaValorRegistro(myDataTableDetalle, Me.NombreIdRegistro, CStr(id))

        If row Is Nothing Then 'Si no existe el registro, inserta la fila

            Cursor = Cursors.WaitCursor
            dtAux = [Select](ProcSelect, Me.NombreId, CStr(id))
            FormateaDataTable(dtAux, Me.uxgrdContratosAFacturar)

            ' An empty table is replaced by the fetched table whole, columns included. Otherwise
            ' only the first fetched row is imported, so the procedure must return a row for the
            ' id.
            If myDataTableDetalle.Rows.Count = 0 Then
                myDataTableDetalle = dtAux
            Else
                myDataTableDetalle.ImportRow(dtAux.Rows(0))
            End If

            ' The counter changes only here, because a refresh of an existing row leaves the row
            ' count unchanged.
            ActualizaContador()
            Me.Cursor = Cursors.Default


        Else 'Si existe el registro

            Cursor = Cursors.WaitCursor
            dtAux = [Select](ProcSelect, Me.NombreId, CStr(row.Item(Me.NombreIdRegistro)))
            FormateaDataTable(dtAux, Me.uxgrdContratosAFacturar)

            ' Overwrites the existing row's values in place, so its position in the table is kept.
            row.ItemArray = dtAux.Rows(0).ItemArray
            Me.Cursor = Cursors.Default


        End If
    End Sub

    Public Overrides Sub ActualizaContador()
        ' With 5 rows loaded it reads "Mostrando 5 registro(s)".
        Me.uxToolStripStatusLabelRegistros.Text = "Mostrando " & myDataTableDetalle.Rows.Count & " registro(s)"
    End Sub


    ' Evento que salta al finalizar el Thread de consulta
    Private Sub myThreadConsultaGridSuperior_FinBusqueda(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles myThreadConsultaGridSuperior.FinBusqueda

        Try
            ' The colours are applied to the grid rows that the thread has just filled.
            myDataTableDetalle = myThreadConsultaGridSuperior.DataTable

            Dim rowFila As DataGridViewRow

            For Each rowFila In uxgrdContratosAFacturar.Rows
                ' Level 0 rows turn coral only for clients without an existing invoice record;
                ' level 2 turns green and level 3 blue. Any other level keeps the default colour.
                Select Case CInt(rowFila.Cells(uxColumnNivelAgrupado.Index).Value)
                    Case 0
                        If Me.iIdTipoEntidad = TIPO_ENTIDAD_CLIENTE Then
                            If Not (CInt(rowFila.Cells(uxColumnExisteRegistroFactura.Index).Value) = 1) Then
                                rowFila.DefaultCellStyle.BackColor = Color.LightCoral
                            End If
                        End If

                    Case 2
                        rowFila.DefaultCellStyle.BackColor = Color.LightGreen
                    Case 3
                        rowFila.DefaultCellStyle.BackColor = Color.LightBlue
                End Select
            Next


            ' Salvo que se lance el otro thread los actualiza
            If Me.myThreadConsultaGridInferior.Estado = ThreadConsulta.EstadoThread.Ocioso Then
                ' The query that finishes last restores the form cursor; this one does so only if
                ' the lower query is idle.
                Me.Cursor = Cursors.Default
            End If

            Me.uxgrdContratosAFacturar.Cursor = Cursors.Default

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Sub ThreadConsultaGridInferior_FinBusqueda(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles myThreadConsultaGridInferior.FinBusqueda

        Try
            myDataTableBasicPyme = Me.myThreadConsultaGridInferior.DataTable

            Dim rowFila As DataGridViewRow

            For Each rowFila In uxgrdFacturacionReal.Rows
                If Me.iIdTipoEntidad = TIPO_ENTIDAD_CLIENTE Then
                    ' For clients, rows whose facturable flag isn't 1 are marked coral.
                    If Not (CInt(rowFila.Cells(uxColumnFacturableCliente.Index).Value) = 1) Then
                        rowFila.DefaultCellStyle.BackColor = Color.LightCoral
                    End If

                End If
            Next


            ' Salvo que se lance el otro thread los actualiza
            If myThreadConsultaGridSuperior.Estado = ThreadConsulta.EstadoThread.Ocioso Then
                ' Mirrors the upper handler: the cursor is reset only if the upper query is idle.
                Me.Cursor = Cursors.Default
            End If

            Me.uxgrdFacturacionReal.Cursor = Cursors.Default


            'Si hay que generar las facturas llamamos:
            If bLlamarAGenerarXMLFacturas Then
                ' GenerarXMLFactura reads the selection, so SelectAll makes every loaded row a
                ' candidate; rows already exported are still dropped there. The flag is cleared
                ' afterwards so later searches don't start another export.
                uxgrdFacturacionReal.SelectAll()
                GenerarXMLFactura()
                bLlamarAGenerarXMLFacturas = False
            End If


        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

#End Region

End Class
