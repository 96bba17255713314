' Invoicing search form whose entity type picks the period list, the window title, the column
' headers and the export kind. On load it wires two background queries that fill the upper and
' lower grids and hooks the toolbar buttons to exit, filter, search and export. Exporting takes
' the rows selected in the lower grid and drops the ones that already have an XML generation date.
' It then checks GLOBE export settings and supplier invoice numbers, and opens a separate export
' form over that filtered copy. IdTipoEntidad must be set before the form loads, since the load
' handler reads it once to choose titles and columns.
Imports System.Linq
Imports RecursosCF.ComunCF
Imports Recursos.Declaraciones
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.MensajesForm
Imports Recursos.Comun.Threads
Imports Recursos.Comun.UnidadesDidacticas
Imports Recursos.Comun.Excel
Imports General
Imports System.Windows.Forms

Partial Public Class FacturacionNuevoAsesoriasForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

#Region " Declaraciones "

    ''' <summary>
    ''' Setting the type also reloads the period combo: 41 loads four-month periods, any other value
    ''' loads months. When the combo gets items, the current period is preselected.
    ''' </summary>
    Public Property IdTipoEntidad As Integer

        Get
            Return iIdTipoEntidad
        End Get

        Set(ByVal value As Integer)

            iIdTipoEntidad = value

            If iIdTipoEntidad = 41 Then

                RecursosCF.ComunCF.Datos.CargaTipos(Me.uxcmbPeriodo, RecursosCF.ComunCF.Datos.TipoDefinicion.CF_Cuatrimestres)

                ' The current month maps to its four-month block plus 104, e.g. June gives (5 \ 4)
                ' + 1 + 104 = 106.
                If Me.uxcmbPeriodo.Items.Count > 0 Then Me.uxcmbPeriodo.SelectedValue = ((Today.Month - 1) \ 4) + 1 + 104
            Else
                RecursosCF.ComunCF.Datos.CargaTipos(Me.uxcmbPeriodo, RecursosCF.ComunCF.Datos.TipoDefinicion.CF_Meses)
                ' The month combo's value is the month plus 92, so June selects 98.
                If Me.uxcmbPeriodo.Items.Count > 0 Then Me.uxcmbPeriodo.SelectedValue = Today.Month + 92
            End If

        End Set

    End Property

#End Region

#Region " Eventos "

    ''' <summary>
    ''' Acciones al cargar el formulario
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PlantillaForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load

        ' A single Try covers the whole setup, so an exception at any step is logged and the
        ' remaining steps are skipped, such as loading the export password.
        Try

            ' Upper grid data comes from ProcSelect into myDataTableDetalle, and lower grid data
            ' from the BPyme invoicing procedure into myDataTableBasicPyme.
            Me.myThreadConsultaGridSuperior = New ThreadConsulta(Me, Me.ProcSelect, Me.myDataTableDetalle)
            Me.myThreadConsultaGridInferior = New ThreadConsulta(Me, "up_cf_FacturacionBPyme_Select", Me.myDataTableBasicPyme)

            ' Only the upper query reports progress and the record count in the status strip.
            With Me.myThreadConsultaGridSuperior

                .DataGridView = Me.uxgrdContratosAFacturar
                .Button = Me.uxbtnBuscar
                .ToolStripProgressBar = Me.uxToolStripProgressBar
                .ToolStripStatusLabel = Me.uxToolStripStatusLabelRegistros
                .FormatearColumnas = True

            End With

            ' Both queries are tied to the same uxbtnBuscar, but the lower one has no progress bar
            ' or status label.
            With Me.myThreadConsultaGridInferior

                .DataGridView = Me.uxgrdFacturacionReal
                .Button = Me.uxbtnBuscar
                .FormatearColumnas = True

            End With

            ' Eventos de los formularios
            AddHandler Me.uxToolStripButtonSalir.Click, AddressOf Salir
            AddHandler Me.uxToolStripButtonFiltrar.Click, AddressOf Filtrar
            AddHandler Me.uxToolStripButtonBuscar.Click, AddressOf Buscar
            ' The toolbar button and uxbtnBuscar share one handler, and Buscar tells them apart by
            ' the sender's type.
            AddHandler Me.uxbtnBuscar.Click, AddressOf Buscar
            AddHandler Me.uxToolStripButtonInformes.Click, AddressOf Informes

            ' Eventos después de los formularios
            Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
            ' Besides the Click subscriptions above, the same handlers are kept as delegates in
            ' each button's Tag.
            Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
            Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
            Me.uxToolStripButtonInformes.Tag = New EventHandler(AddressOf Informes)

            ' Inicializa el formulario
            InicializaFormulario(Me, VersionFormulario.V2)

            ' Año actual
            Me.uxNumericUpDownAño.Value = Today.Year

            ' Facturable
            AñadeElementoSinAsignar(Me.uxcmbFacturable.ComboBox, "Todo")
            PonerValor(1, Me.uxcmbFacturable.ComboBox)

            ' Any type other than 74, 41 or 16 keeps the designer's title and column settings.
            Select Case iIdTipoEntidad

                Case 74

                    Me.Text = "Facturación a clientes"
                    Me.uxColumnNombreEntidad.HeaderText = "Cliente"
                    Me.uxColumnNombreEntidadFR.HeaderText = "Cliente"

                ' For 41 and 16 the GLOBE invoice number column is hidden, while the supplier
                ' number, percentage and modify button are shown. The tariff column is bound to
                ' TarifaSinPorcentaje.
                Case 41

                    Me.Text = "Facturación a asesorías"
                    Me.uxColumnNombreEntidad.HeaderText = "Asesoría"
                    Me.uxColumnNombreEntidadFR.HeaderText = "Asesoría"

                    ' Permitiremos cambiar el estado de las facturas a "Realizada" GLOBE
                    uxColumnNumeroFacturaGlobe.Visible = False
                    uxbtnModificarFactura.Visible = True
                    uxColumnNumFacturaProveedorGlobe.Visible = True
                    uxColumnPorcentaje.Visible = True
                    uxColumnTarifa.DataPropertyName = "TarifaSinPorcentaje"

                Case 16

                    Me.Text = "Facturación a empresas colaboradoras"
                    Me.uxColumnNombreEntidad.HeaderText = "Empresa"
                    Me.uxColumnNombreEntidadFR.HeaderText = "Empresa"
                    Me.uxColumnNombreEntidad.HeaderText = "Empresa"
                    Me.uxColumnAsesoria.Visible = True

                    ' Permitiremos cambiar el estado de las facturas a "Realizada" GLOBE
                    uxColumnNumeroFacturaGlobe.Visible = False
                    uxbtnModificarFactura.Visible = True
                    uxColumnNumFacturaProveedorGlobe.Visible = True
                    uxColumnPorcentaje.Visible = True
                    uxColumnTarifa.DataPropertyName = "TarifaSinPorcentaje"

            End Select

            ' Runs after the type-specific setup, so it sees the final column layout.
            Me.EstablecerParametrosYCadenasFiltros(Nothing)

            ' Traemos los datos del Centro de Formación para generar los ficheros XML
            Me.myDataTableCentroFormacion = Recursos.Comun.Datos.Select("up_cf_Entidades_Select", _
                                                                                                 "IdEntidad", _
                                                                            CType(RecursosCF.ComunCF.Datos.CargaValorConfiguracion("IdEntidadCentroFormacion"), Integer))


            ' Recuperamos la contraseña de los certificados
            Me.sContraseña = CogeTextoSinNulos(Recursos.Comun.Datos.Select("up_cf_ConfiguracionesExportacion_Select").Rows(0)("Contraseña"))


            ' Empty cells in the tariffs column display nothing instead of the column's default
            ' null content.
            uxColumnVerTarifas.DefaultCellStyle.NullValue = Nothing


        Catch ex As Exception

            Log(ex, Me, True, "[PlantillaForm_Load]")

        End Try

    End Sub

    Private Sub uxchkPeriodo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles uxchkPeriodo.CheckedChanged

        Try

            CargaFiltro(Me.uxchkPeriodo, Me.uxcmbPeriodo)

        Catch ex As Exception

            Log(ex, Me, True, "[uxchkPeriodo_CheckedChanged]")

        End Try

    End Sub

    ''' <summary>
    ''' Salir de la pantalla
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Overloads Sub Salir(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.Close()

    End Sub

    ''' <summary>
    ''' Filtrar resultados
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Overloads Sub Filtrar(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The filter group box and the contracts group box are toggled together.
        AlternarFiltros(Me.uxGroupBoxFiltros, Me.uxGroupBoxContratosAFacturar, Nothing)

    End Sub

    ''' <summary>
    ''' Buscar
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Overloads Sub Buscar(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            ' The search runs first. Afterwards the filter panel is toggled closed only when it is
            ' visible and the sender's type name is ToolStripButton. Other senders leave the panel
            ' as it is.
            Me.Busqueda()

            ' Si sender es un botón ocultamos los filtros automáticamente.
            If Me.uxGroupBoxFiltros.Visible And TypeName(sender) = "ToolStripButton" Then Me.Filtrar(Me, New System.EventArgs)

        Catch ex As Exception

            Log(ex, Me, True, "[Buscar]")

        End Try

    End Sub

    ''' <summary>
    ''' La acción a realizar en el botón informes es exportar las facturas
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Overloads Sub Informes(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The reports button does not print; it starts the XML export of the selected lower-grid
        ' invoices.
        Me.GenerarXMLFactura()

    End Sub

    Private Sub GenerarXMLFactura()

        Try

            Dim myDataTableInformes As DataTable

            ' Deleting rows from a copy leaves the table returned for the selection unchanged.
            Dim myDataTableTemp As DataTable

            ' The loop runs from the last row to the first, so deleting a row does not shift the
            ' indexes still to be visited.
            Dim iIndice As Integer

            ' Cogemos los registros seleccionados del grid inferior
            myDataTableInformes = CogeDataTableRegistrosSeleccionados(Me.uxgrdFacturacionReal)

            ' Hacemos una copia para no modificar el original
            myDataTableTemp = myDataTableInformes.Copy()

            ' Compruebo que haya alguna factura seleccionada que NO haya sido ya exportada
            For iIndice = myDataTableTemp.Rows.Count - 1 To 0 Step -1

                ' Eliminamos las filas que tengan ya la fecha de generación del XML
                With myDataTableTemp.Rows(iIndice)

                    If Not .IsNull("FechaGeneracionXML") Then .Delete()

                End With

            Next

            ' Commits the deletions, so Rows.Count counts only invoices without an XML date. With
            ' three selected rows and two already exported, one row remains.
            myDataTableTemp.AcceptChanges()

            ' This covers both nothing selected and every selected invoice already exported.
            If myDataTableTemp Is Nothing OrElse myDataTableTemp.Rows.Count = 0 Then

                MsgBox("No hay facturas seleccionadas o ya tienen fecha de exportación del XML.", _
                       MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Informes")

                Return

            End If

            ' Comprobamos que se han definido los datos para exportar XMLs de GLOBE
            If Not RecursosCF.ComunCF.Datos.ComprobarDatosExportacionGlobe() Then Return

            ' For any type but 74, one remaining invoice with an empty supplier number cancels the
            ' whole export, so no partial batch is sent.
            If iIdTipoEntidad <> 74 Then
                ' Para estos casos comprobamos que las facturas con datos GLOBE cubiertos
                For Each myDataRowTemp As DataRow In myDataTableTemp.Rows

                    If CogeTextoSinNulos(myDataRowTemp("NumFacturaProveedorGlobe")) = String.Empty Then

                        ' Si hay alguna aviso y salimos del informe
                        MsgBox("Hay facturas que no tienen cubierto el número de factura de proveedor.", _
                               MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Informes")

                        Return

                    End If

                Next
            End If

            ' Each export creates a new form and replaces the field's previous reference.
            Me.myInformesImpresion2FormFacturas = New InformesImpresion2Form()

            ' Definimos las propiedades del objeto
            Me.myInformesImpresion2FormFacturas.ImpresionInformes = New ImpresionInformes

            Me.myInformesImpresion2FormFacturas.TextoImprimir = "Exportar"
            Me.myInformesImpresion2FormFacturas.TextoTipoImpresion = "Tipo de exportación"

            ' Type 74 uses print origin 53 and the customer title; every other type uses 54 and
            ' the supplier title.
            If iIdTipoEntidad = 74 Then

                Me.myInformesImpresion2FormFacturas.ImpresionInformes.IdOrigenImpresion = 53
                Me.myInformesImpresion2FormFacturas.Text = "Generación de XML de facturas de clientes"

            Else

                Me.myInformesImpresion2FormFacturas.ImpresionInformes.IdOrigenImpresion = 54
                Me.myInformesImpresion2FormFacturas.Text = "Generación de XML de facturas de proveedores"

            End If

            ' The export form receives only the filtered copy, keyed by IdFacturacionBPyme,
            ' together with the lower grid itself.
            Me.myInformesImpresion2FormFacturas.ImpresionInformes.DataTableElementosOrigen = myDataTableTemp
            Me.myInformesImpresion2FormFacturas.ImpresionInformes.CampoValorId = "IdFacturacionBPyme"
            Me.myInformesImpresion2FormFacturas.ImpresionInformes.CampoIdentificador = "IdFacturacionBPyme"
            Me.myInformesImpresion2FormFacturas.DataGridView = Me.uxgrdFacturacionReal

            Me.myInformesImpresion2FormFacturas.MdiParent = GLOBAL_FormularioPrincipalInstancia

            ' Shown as a non-modal MDI child, so this method returns as soon as the window opens.
            Me.myInformesImpresion2FormFacturas.Show()

        Catch ex As Exception

            ' This Log call omits the extra arguments passed in the form's other handlers.
            Log(ex, Me)

        End Try

    End Sub

#End Region

End Class
