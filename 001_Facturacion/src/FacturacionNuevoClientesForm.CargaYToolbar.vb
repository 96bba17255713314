' Drives a billing search form for one entity type and the export of its selected invoices to XML.
' The IdTipoEntidad setter fills the period combo. The Load handler builds two ThreadConsulta
' queries: one fills the upper contracts grid and the other the lower actual-billing grid, and
' both are started by uxbtnBuscar. Load also wires each toolbar action both as a Click handler and
' as a delegate in the button's Tag, and sets titles and columns from iIdTipoEntidad, so the
' property must be set before Load to take effect. Informes runs GenerarXMLFactura, which filters
' the lower grid's selected rows and passes them to an export form.
Imports Recursos.Declaraciones
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports System.Xml
Imports RecursosCF.ComunCF
Imports Recursos.Comun.Threads

Partial Public Class FacturacionNuevoClientesForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

#Region " Declaraciones a nivel de formulario "

    ''' <summary>
    ''' Formulario de informes del GridInferior.
    ''' </summary>
    Private WithEvents myInformesImpresion2FormClientes As General.InformesImpresion2Form

    ''' <summary>
    ''' Formulario de informes del GridSuperior
    ''' </summary>
    Private WithEvents myInformesImpresion2FormFacturas As General.InformesImpresion2Form


#End Region


#Region " Declaraciones de propiedades "
    ''' <summary>
    ''' Setting the entity type also reloads uxcmbPeriodo and preselects the current period, so each
    ''' assignment discards the user's period choice.
    ''' </summary>
    Public Property IdTipoEntidad() As Integer
        Get
            Return iIdTipoEntidad
        End Get
        Set(ByVal Value As Integer)
            iIdTipoEntidad = Value

            ' Type 41 loads Año-type definitions and selects a quarter-based value, and every
            ' other type loads Mes-type definitions.
            If iIdTipoEntidad = 41 Then
                CargaTipos(uxcmbPeriodo, RecursosCF.ComunCF.Datos.TipoDefinicion.Año)
                ' The value is set only when the load produced items, so an empty definition list
                ' leaves the combo without a selection.
                If uxcmbPeriodo.Items.Count > 0 Then
                    ' Month less one, integer division by 3, then an offset of 105, so January to March
                    ' give 105, April to June 106, July to September 107 and October to December 108.
                    uxcmbPeriodo.SelectedValue = (Today.Month - 1) \ 3 + 1 + 104
                End If
            Else
                CargaTipos(uxcmbPeriodo, RecursosCF.ComunCF.Datos.TipoDefinicion.Mes)
                If uxcmbPeriodo.Items.Count > 0 Then
                    ' Month-based values run from 93 for January to 104 for December; for example,
                    ' May gives 5 + 92 = 97.
                    uxcmbPeriodo.SelectedValue = Today.Month + 92
                End If
            End If
        End Set
    End Property
#End Region

#Region " Manejadores de Eventos del Formulario "

    ''' <summary>
    ''' Builds the query threads, wires handlers, and adapts captions and columns to the entity
    ''' type. Any exception stops the remaining steps and is logged.
    ''' </summary>
    Private Sub PlantillaForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            '***************************************************************************************************************************
            ' Inicialización del Hilo
            '***************************************************************************************************************************
            myThreadConsultaGridSuperior = New ThreadConsulta(Me, ProcSelect, myDataTableDetalle)
            ' The upper query uses the procedure held in ProcSelect, and the lower one uses a
            ' fixed procedure. Each thread fills its own DataTable.
            myThreadConsultaGridInferior = New ThreadConsulta(Me, "up_cf_FacturacionBPyme_Select", myDataTableBasicPyme)


            '***************************************************************************************************************************
            ' Propiedades necesarias del Hilo
            '***************************************************************************************************************************
            With (myThreadConsultaGridSuperior)
                ' Only the upper query reports progress and record count to the status strip. The
                ' lower thread has no progress bar or label.
                .DataGridView = uxgrdContratosAFacturar
                .Button = uxbtnBuscar
                .ToolStripProgressBar = uxToolStripProgressBar
                .ToolStripStatusLabel = uxToolStripStatusLabelRegistros
                .FormatearColumnas = True
            End With

            With (myThreadConsultaGridInferior)
                .DataGridView = uxgrdFacturacionReal
                ' Both threads share uxbtnBuscar as their Button.
                .Button = uxbtnBuscar
                .FormatearColumnas = True
            End With

            '***************************************************************************************************************************
            'Manejadores de eventos de controles
            '***************************************************************************************************************************
            AddHandler uxToolStripButtonSalir.Click, AddressOf Salir
            AddHandler uxToolStripButtonFiltrar.Click, AddressOf Filtrar
            AddHandler uxToolStripButtonBuscar.Click, AddressOf Buscar
            ' The toolbar button and the form button both call Buscar. Buscar tells them apart by
            ' the sender's type name.
            AddHandler uxbtnBuscar.Click, AddressOf Buscar
            AddHandler uxToolStripButtonInformes.Click, AddressOf Informes

            '***************************************************************************************************************************
            'Manejadores para las Teclas de acceso rápido del formulario
            '***************************************************************************************************************************
            uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
            ' The Tag delegates point to the same methods as the Click handlers, so a shortcut and
            ' a click behave identically.
            uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
            uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
            uxToolStripButtonInformes.Tag = New EventHandler(AddressOf Informes)

            '***************************************************************************************************************************
            'Inicialización de los controles
            '***************************************************************************************************************************
            ' Inicializa los controles del formulario
            InicializaFormulario(Me, VersionFormulario.Normal)
            'Fecha
            uxNumericUpDownAño.Value = Today.Year

            'Facturable
            AñadeElementoSinAsignar(uxcmbFacturable.ComboBox, "Todo")
            PonerValor(1, uxcmbFacturable.ComboBox)

            ' Types 74, 41 and 16 each get their own caption. Types 41 and 16 also hide the Globe
            ' invoice number column and show the supplier invoice number column and the modify
            ' button, which matches GenerarXMLFactura requiring a supplier number for every type
            ' except 74. Any other value keeps the designer's captions and columns.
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

            EstablecerParametrosYCadenasFiltros(Nothing)

            ' The entity id comes from configuration through CInt, so a non-numeric value throws
            ' and lands in the Catch.
            myDataTableCentroFormacion = [Select]("up_cf_Entidades_Select", "IdEntidad", CInt(CargaValorConfiguracion("IdEntidadCentroFormacion")))

            ' Reads only the first row of the export configuration. If there are no rows, Rows(0)
            ' throws and the following step is skipped.
            sContraseña = CogeTextoSinNulos([Select]("up_cf_ConfiguracionesExportacion_Select").Rows(0)("Contraseña"))

            ' A Nothing NullValue makes cells with no value render empty instead of showing the
            ' column's default placeholder.
            uxColumnVerTarifas.DefaultCellStyle.NullValue = Nothing

        Catch ex As Exception
            Log(ex, Me, True, "[PlantillaForm_Load]")
        End Try
    End Sub

#End Region

#Region " Funciones auxiliares del formularios "

    Private Sub uxchkPeriodo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkPeriodo.CheckedChanged
        Try

            ' Keeps the period combo tied to its check box whenever the check state changes.
            CargaFiltro(uxchkPeriodo, uxcmbPeriodo)

        Catch ex As Exception
            Log(ex, Me, True, "[uxchkPeriodo_CheckedChanged]")
        End Try
    End Sub

    Private Sub Salir(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Filtrar(ByVal sender As System.Object, ByVal e As EventArgs)
        AlternarFiltros(uxGroupBoxFiltros, uxGroupBoxContratosAFacturar, Nothing)
    End Sub

    Private Sub Buscar(ByVal sender As System.Object, ByVal e As EventArgs)
        'Realizamos la búsqueda

        Try
            Busqueda()
            ' A search started from the toolbar toggles the filter panel through Filtrar when the
            ' panel is visible. A search from uxbtnBuscar, whose type name is not
            ' "ToolStripButton", leaves the panel as it is.
            If uxGroupBoxFiltros.Visible And TypeName(sender) = "ToolStripButton" Then
                Filtrar(Me, New EventArgs())
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[Buscar]")
        End Try
    End Sub

    Private Sub Informes(ByVal sender As Object, ByVal e As EventArgs)

        ' The Informes action does not print a report. It runs the XML export of the lower grid's
        ' selected invoices.
        GenerarXMLFactura()

    End Sub

    Private Sub GenerarXMLFactura()
        Try

            Dim myDataTableFacturas As DataTable
            Dim myDataTableOrigenImpresion As DataTable
            Dim i As Integer
            Dim myDataRow As DataRow

            ' Works on a copy of the selected rows, so deleting rows below does not touch the
            ' table returned by CogeDataTableRegistrosSeleccionados.
            myDataTableOrigenImpresion = CogeDataTableRegistrosSeleccionados(uxgrdFacturacionReal)
            myDataTableFacturas = myDataTableOrigenImpresion.Copy()

            ' The loop runs backwards so that deleting rows does not shift the indexes still to be
            ' visited. Rows that already have FechaGeneracionXML are dropped, and AcceptChanges
            ' then removes them so that Rows.Count reflects only the remaining rows. For example,
            ' three selected invoices with two already exported leave one row.
            For i = myDataTableFacturas.Rows.Count - 1 To 0 Step -1
                If Not myDataTableFacturas.Rows(i).IsNull("FechaGeneracionXML") Then
                    myDataTableFacturas.Rows(i).Delete()
                End If
            Next
            myDataTableFacturas.AcceptChanges()

            If myDataTableFacturas Is Nothing OrElse myDataTableFacturas.Rows.Count = 0 Then
                MsgBox("No hay facturas seleccionadas o ya tienen fecha de exportación del XML.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Informes")
                Exit Sub
            End If

            ' A failed export-data check ends the export before any per-row validation.
            If Not ComprobarDatosExportacionGlobe() Then
                Exit Sub
            End If


            ' For supplier types (anything other than 74), one row with an empty
            ' NumFacturaProveedorGlobe cancels the whole export rather than skipping that row.
            If iIdTipoEntidad <> 74 Then
                For Each myDataRow In myDataTableFacturas.Rows
                    If CogeTextoSinNulos(myDataRow("NumFacturaProveedorGlobe")) = String.Empty Then
                        MsgBox("Hay facturas que no tienen cubierto el número de factura de proveedor.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Informes")
                        Exit Sub
                    End If
                Next
            End If

            '***************************************************************************************************************************
            ' Creamos el Formulario de Informes 2
            '***************************************************************************************************************************
            myInformesImpresion2FormFacturas = New General.InformesImpresion2Form()

            '***************************************************************************************************************************
            ' Creamos el objeto para la generación de informes
            '***************************************************************************************************************************
            myInformesImpresion2FormFacturas.ImpresionInformes = New General.ImpresionInformes()

            ' These labels turn the generic report form into an export dialog.
            myInformesImpresion2FormFacturas.TextoImprimir = "Exportar"
            myInformesImpresion2FormFacturas.TextoTipoImpresion = "Tipo de exportación"
            ' Establecemos la master del informe que queremos imprimir
            If iIdTipoEntidad = 74 Then
                ' The origin id chooses the master definition: 53 for client invoices (type 74)
                ' and 54 for every other type as supplier invoices.
                myInformesImpresion2FormFacturas.ImpresionInformes.IdOrigenImpresion = 53
                myInformesImpresion2FormFacturas.Text = "Generación de XML de facturas de clientes"
            Else
                myInformesImpresion2FormFacturas.ImpresionInformes.IdOrigenImpresion = 54
                myInformesImpresion2FormFacturas.Text = "Generación de XML de facturas de proveedores"
            End If
            myInformesImpresion2FormFacturas.ImpresionInformes.DataTableElementosOrigen = myDataTableFacturas
            ' IdFacturacionBPyme serves both as the value field and as the identifier of each
            ' exported row.
            myInformesImpresion2FormFacturas.ImpresionInformes.CampoValorId = "IdFacturacionBPyme"
            myInformesImpresion2FormFacturas.ImpresionInformes.CampoIdentificador = "IdFacturacionBPyme"
            ' The export form receives the lower grid so it can work with the grid the rows came
            ' from.
            myInformesImpresion2FormFacturas.DataGridView = uxgrdFacturacionReal
            myInformesImpresion2FormFacturas.MdiParent = GLOBAL_FormularioPrincipalInstancia
            ' The form opens non-modally as an MDI child, so this method returns immediately. Each
            ' call replaces the form held in myInformesImpresion2FormFacturas.
            myInformesImpresion2FormFacturas.Show()


        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region
End Class
