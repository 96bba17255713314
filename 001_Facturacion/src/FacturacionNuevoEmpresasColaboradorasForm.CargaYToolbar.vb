' Drives the invoicing search screen: setting the entity type fills the period combo, and loading
' the form wires two background query threads and the toolbar and adapts captions and columns to
' that type. Busqueda builds one set of filter parameters, gives a clone to the second thread and
' starts both queries, which fill the upper and lower grids. GenerarXMLFactura takes the rows
' selected in the lower grid, drops those that already have an XML date and opens an export window
' over the rest. IdTipoEntidad has to be assigned before Load runs, because Load reads the
' iIdTipoEntidad field in its Select Case.
Imports Recursos.Declaraciones
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlStrings
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Threads
Imports Recursos.Comun.ControlFechasHoras
Imports Recursos.Comun.Printing
Imports Recursos.ApplicationUltilities
Imports RecursosCF.ComunCF
Imports RecursosCF.ComunCF.Datos
Imports RecursosCF.ComunCF.Cadenas
Imports General
Imports System.Xml
Imports Recursos.Comun.Comun
Imports Facturacion.FacturacionClientesOBaseDatos
Imports Recursos.Comun.Cadenas.Extensiones

Partial Public Class FacturacionNuevoEmpresasColaboradorasForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

    'PROPIEDAD AÑADIDA PARA QUE SE HAGA CARGO LA PROPIA PANTALLA, DE SI DEBEN SALIR LOS ELEMENTOS DE CLIENTE O DE ALUMNO
    Public Property IdTipoEntidad() As Integer
        Get
            ' Returns the iIdTipoEntidad field, which Load and GenerarXMLFactura also read
            ' directly.
            Return iIdTipoEntidad
        End Get
        Set(ByVal value As Integer)
            ' Every assignment reloads the items of uxcmbPeriodo and resets its selection to the
            ' period that contains today.
            Dim iMes As Integer
            iIdTipoEntidad = value

            'ASIGNAMOS EL MES ACTUAL AL CAMPO DE PERIODO NOMINA
            If iIdTipoEntidad = 41 Then
                'PARA LAS ASESORÍAS, EL PERIODO ES CUATRIMESTRAL
                CargaTipos(uxcmbPeriodo, ComunCF.Datos.TipoDefinicion.Cuatrimestral)
                ' When CargaTipos loads no items, the selection is left unset rather than pointing
                ' at a missing value.
                If uxcmbPeriodo.Items.Count > 0 Then
                    iMes = Today.Month
                    ' Integer division groups the months in fours; for May, (5 - 1) \ 4 + 1 = 2
                    ' and 2 + 104 = 106, so January to April gives 105 and September to December
                    ' gives 107.
                    uxcmbPeriodo.SelectedValue = ((iMes - 1) \ 4 + 1) + 104
                End If
            Else
                'PARA EL POR DEFECTO, EL PERIODO ES MENSUAL
                CargaTipos(uxcmbPeriodo, ComunCF.Datos.TipoDefinicion.Mensual)
                If uxcmbPeriodo.Items.Count > 0 Then
                    ' For March this gives 3 + 92 = 95.
                    uxcmbPeriodo.SelectedValue = Today.Month + 92
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Both query threads share uxbtnBuscar and Busqueda starts them together; only the upper one
    ''' reports to the progress bar and the record count label.
    ''' </summary>
    Private WithEvents myThreadConsultaGridSuperior As ThreadConsulta
    Private WithEvents myThreadConsultaGridInferior As ThreadConsulta
    Private WithEvents myInformesImpresion2FormClientes As InformesImpresion2Form
    ''' <summary>
    ''' Holds the export window that GenerarXMLFactura creates; each export replaces the previous
    ''' reference.
    ''' </summary>
    Private WithEvents myInformesImpresion2FormFacturas As InformesImpresion2Form

#Region " Form "

    Private Sub PlantillaForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Threads
            myThreadConsultaGridSuperior = New Recursos.Comun.Threads.ThreadConsulta(Me, ProcSelect, myDataTableDetalle)
            ' The upper grid's procedure comes from ProcSelect, while the lower grid always runs
            ' this fixed procedure into myDataTableBasicPyme.
            myThreadConsultaGridInferior = New Recursos.Comun.Threads.ThreadConsulta(Me, "up_cf_FacturacionBPyme_Select", myDataTableBasicPyme)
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

            'Eventos para el menu de botones general
            AddHandler uxToolStripButtonSalir.Click, AddressOf Salir
            ' Buscar is attached both here and to uxbtnBuscar, and it tells the two apart by the
            ' sender's type.
            AddHandler uxToolStripButtonFiltrar.Click, AddressOf Filtrar
            AddHandler uxToolStripButtonBuscar.Click, AddressOf Buscar
            AddHandler uxbtnBuscar.Click, AddressOf Buscar
            AddHandler uxToolStripButtonInformes.Click, AddressOf Informes

            'Parametros para saber que metodo llamar al darle a los botones de acceso rapido
            uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
            uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
            uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
            uxToolStripButtonInformes.Tag = New EventHandler(AddressOf Informes)

            'Inicializar formulario
            InicializaFormulario(Me, VersionFormulario.None)
            ' The year filter defaults to the current year.
            uxNumericUpDownAño.Value = Today.Year

            AñadeElementoSinAsignar(uxcmbFacturable.ComboBox, "Todo")
            PonerValor(1, uxcmbFacturable.ComboBox)

            'PARA LOS DISTINTOS TIPOS DE FACTURAS
            Select Case iIdTipoEntidad

                ' Any value other than 74, 41 or 16 keeps the default captions and column setup.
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
                    uxColumnPorcentaje.Visible = True
                    ' The tariff column is rebound to the amount without the percentage, which is
                    ' now shown in its own visible column.
                    uxColumnTarifa.DataPropertyName = "TarifaSinPorcentaje"

                Case 16
                    Me.Text = "Facturación a empresas colaboradoras"
                    uxColumnNombreEntidad.HeaderText = "Empresa"
                    uxColumnNombreEntidadFR.HeaderText = "Empresa"

                    uxColumnNombreEntidad.HeaderText = "Empresa"
                    uxColumnAsesoria.Visible = True
                    uxColumnNumeroFacturaGlobe.Visible = False
                    uxbtnModificarFactura.Visible = True
                    uxColumnNumFacturaProveedorGlobe.Visible = True
                    uxColumnPorcentaje.Visible = True
                    ' Same rebinding as for type 41, so the percentage appears separately in the
                    ' grid.
                    uxColumnTarifa.DataPropertyName = "TarifaSinPorcentaje"

            End Select


            ' Passing Nothing here, whereas Busqueda passes a fresh GestorParametros to collect
            ' query parameters.
            EstablecerParametrosYCadenasFiltros(Nothing)

            '*****************************************************************************************************************
            'Filtros
            '*****************************************************************************************************************

            'Cargamos la tabla de los centros de formacion para cojer un centro por defecto (cuando hay una factura sin centro de coste)
            myDataTableCentroFormacion = [Select]("up_cf_Entidades_Select", "IdEntidad", CInt(CargaValorConfiguracion("IdEntidadCentroFormacion")))

            ' Reads the first row of the export configuration; if that table is empty, Rows(0)
            ' throws, the Catch below logs it, and the remaining Load steps are skipped.
            sContraseña = CogeTextoSinNulos([Select]("up_cf_ConfiguracionesExportacion_Select").Rows(0)("Contraseña"))
            '*****************************************************************************************************************

            'Para que no aparezca la imagen por defecto en las celdas vacías
            uxColumnVerTarifas.DefaultCellStyle.NullValue = Nothing

        Catch ex As Exception
            ' Any failure while loading is logged, and the form stays open with whatever setup
            ' finished before it.
            Log(ex, Me, , "[PlantillaForm_Load]")
        End Try
    End Sub

#End Region

#Region " Controles "

    Private Sub uxchkPeriodo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkPeriodo.CheckedChanged
        Try
            ' Links the period checkbox to its combo through CargaFiltro each time the box is
            ' ticked or cleared.
            CargaFiltro(uxchkPeriodo, uxcmbPeriodo)
        Catch ex As Exception
            Log(ex, Me, , "[uxchkPeriodo_CheckedChanged]")
        End Try
    End Sub

#End Region

#Region " ToolBar "

    Private Sub Salir(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Filtrar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Toggles between the filters group and the results group.
        AlternarFiltros(uxGroupBoxFiltros, uxGroupBoxContratosAFacturar)
    End Sub

    Private Sub Buscar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Busqueda()

            ' Only a search from the toolbar closes the open filter panel; the Buscar button
            ' inside the panel leaves it visible, because its sender is not a ToolStripButton.
            If uxGroupBoxFiltros.Visible And TypeName(sender) = "ToolStripButton" Then Filtrar(Me, New EventArgs)
        Catch ex As Exception
            Log(ex, Me, , "[Buscar]")
        End Try
    End Sub

    Private Sub Informes(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GenerarXMLFactura()
    End Sub

    ''' <summary>
    ''' Validates the selected invoices in three steps (already exported, export settings, supplier
    ''' invoice number) and stops at the first step that fails.
    ''' </summary>
    Private Sub GenerarXMLFactura()
        Try

            Dim myDataTableCupones As DataTable
            Dim myDataRowActual As DataRow

            myDataTableCupones = CogeDataTableRegistrosSeleccionados(uxgrdFacturacionReal)
            ' Working on a copy means the deletions below do not touch the table that backs the
            ' grid.
            myDataTableCupones = myDataTableCupones.Copy

            'Ponemos que entre las seleccionadas solo se saquen aquellas que cumplan las condiciones necearias para imprimir XML
            For i As Integer = myDataTableCupones.Rows.Count - 1 To 0 Step -1
                'Si ya se ha generado el XML, la fila se quita de la selección
                If Not myDataTableCupones.Rows(i).IsNull("FechaGeneracionXML") Then
                    ' The loop runs from the last row to the first so that indices stay valid if
                    ' Delete removes a row outright.
                    myDataTableCupones.Rows(i).Delete()
                End If

            Next i
            ' AcceptChanges removes the rows marked as deleted, so Rows.Count below counts only
            ' invoices without an XML generation date.
            myDataTableCupones.AcceptChanges()

            If myDataTableCupones Is Nothing OrElse myDataTableCupones.Rows.Count = 0 Then
                MsgBox("No hay facturas seleccionadas o ya tienen fecha de exportación del XML.", MsgBoxStyle.Information, "Informes")
                Exit Sub
            End If

            'Comprobamos que están todos los datos para sacar la factura en XML
            If Not RecursosCF.ComunCF.Datos.ComprobarDatosExportacionGlobe() Then
                Exit Sub
            End If

            'Comprobar que todas las facturas tienen el campo NumFacturaProveedorGlobe lleno
            'Esta comprobación solo se hace para las facturas de proveedores de servicios (IdTipoEntidad<>74)
            If iIdTipoEntidad <> 74 Then
                'Para cada fila de la tabla myDataTableCupones compruebo que tenga el campo NumFacturaProveedorGlobe rellenado
                For Each myDataRowActual In myDataTableCupones.Rows
                    ' One invoice without a supplier number blocks the export of the whole
                    ' selection.
                    If CogeTextoSinNulos(myDataRowActual("NumFacturaProveedorGlobe")) = String.Empty Then
                        MsgBox("Hay facturas que no tienen cubierto el número de factura de proveedor.", MsgBoxStyle.Information, "Informes")
                        Exit Sub
                    End If
                Next myDataRowActual
            End If


            ' A new export window is built on every call, so earlier windows stay independent.
            myInformesImpresion2FormFacturas = New InformesImpresion2Form

            myInformesImpresion2FormFacturas.ImpresionInformes = New General.ImpresionInformes
            myInformesImpresion2FormFacturas.TextoImprimir = "Exportar"
            myInformesImpresion2FormFacturas.TextoTipoImpresion = "Tipo de exportación"

            'Si es IdTipoentidad=74 hay que exportar los datos de cliente sino hay que exportar los datos de proveedor
            If iIdTipoEntidad = 74 Then
                myInformesImpresion2FormFacturas.ImpresionInformes.IdOrigenImpresion = 53 'Generación XML Facturas clientes.
                myInformesImpresion2FormFacturas.Text = "Generación de XML de facturas de clientes"
            Else
                myInformesImpresion2FormFacturas.ImpresionInformes.IdOrigenImpresion = 54 'Generación XML Facturas proveedores.
                myInformesImpresion2FormFacturas.Text = "Generación de XML de facturas de proveedores"
            End If
            ' The filtered copy, not the grid selection, is what gets exported, and
            ' IdFacturacionBPyme serves as both the value field and the identifier.
            myInformesImpresion2FormFacturas.ImpresionInformes.DataTableElementosOrigen = myDataTableCupones
            myInformesImpresion2FormFacturas.ImpresionInformes.CampoValorId = "IdFacturacionBPyme"
            myInformesImpresion2FormFacturas.ImpresionInformes.CampoIdentificador = "IdFacturacionBPyme"



            myInformesImpresion2FormFacturas.DataGridView = uxgrdFacturacionReal
            myInformesImpresion2FormFacturas.MdiParent = GLOBAL_FormularioPrincipalInstancia
            ' Show is not modal, so this method returns while the export window stays open as an
            ' MDI child of the main form.
            myInformesImpresion2FormFacturas.Show()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the filter parameters and launches both grid queries.
    ''' </summary>
    Private Sub Busqueda()
        Try
            ' Parameters are rebuilt only when the upper thread's Estado is 0; in any other state,
            ' the queries below run again with the parameters they already hold.
            If myThreadConsultaGridSuperior.Estado = 0 Then
                Dim GestorParametros As New GestorParametros
                Dim GestorParametrosCopia As New GestorParametros

                uxToolStripProgressBar.Value = 10

                InicializaCadenaFiltro(uxToolStripStatusLabelFiltro.Text)
                EstablecerParametrosYCadenasFiltros(GestorParametros)
                ' The clone gives the lower thread its own parameter object, so the two threads
                ' running at once never share one instance.
                GestorParametrosCopia = GestorParametros.Clonar

                myThreadConsultaGridSuperior.GestorParametros = GestorParametros
                myThreadConsultaGridInferior.GestorParametros = GestorParametrosCopia

                ' The filter text built between InicializaCadenaFiltro and FinalizaCadenaFiltro is
                ' written to the status label.
                FinalizaCadenaFiltro(uxToolStripStatusLabelFiltro.Text)
            End If

            Me.Cursor = Cursors.AppStarting
            uxgrdContratosAFacturar.Cursor = Cursors.WaitCursor
            uxgrdFacturacionReal.Cursor = Cursors.WaitCursor
            ' Starts both threads one after the other; each fills its own grid and table.
            myThreadConsultaGridSuperior.Ejecuta()
            myThreadConsultaGridInferior.Ejecuta()

        Catch ex As Exception
            Log(ex, Me, , "[Busqueda]")
        End Try
    End Sub

#End Region


End Class
