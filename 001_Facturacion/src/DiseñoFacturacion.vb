Imports System.Reflection
Imports System.Text.RegularExpressions

''' <summary>Makes the controls of the invoicing screens (FacturacionForm and its versions
''' FacturacionNuevo*Form), whose designers declare every control but lack the code that makes them.
''' Each declared control is made, named after its field and placed by its name: the tool bars and
''' the status bar in the tool strip container; the filters at the top; below them the contracts to
''' invoice and then the invoices made, each grid with its buttons.</summary>
Friend Module DiseñoFacturacion

    ''' <summary>The columns of the invoices made (besides those whose name ends in FR).</summary>
    Private ReadOnly ColumnasFacturas As String() = {"IdFacturacionBPyme", "Descripcion", "ImporteTarifas", "DiferenciaImporteFacturacion",
        "FacCliBPFechaPago", "FacCliBPImportePagado", "NumeroFacturaGlobe", "NumFacturaProveedorGlobe", "FechaVencimientoGlobe",
        "ImportePagadoGlobe", "ExisteEnGlobe", "FechaGeneracionXML", "FacturableCliente"}

    ''' <summary>Columns hidden until the screen shows them for a type of entity, or that only carry data.</summary>
    Private ReadOnly ColumnasOcultas As String() = {"NivelAgrupado", "ExisteRegistroFactura", "VersionContrato", "FacturableCliente",
        "Asesoria", "Porcentaje", "NumFacturaProveedorGlobe"}

    ''' <summary>The filters, in their order on the screen.</summary>
    Private ReadOnly OrdenFiltros As String() = {"uxoptPeriodoFormacion", "uxoptPeriodoFacturacion", "uxchkPeriodo", "uxcmbPeriodo", "uxchkAño",
        "uxNumericUpDownAño", "uxlblPeriodo", "uxcmbFacturable", "uxfltCentroFormacion", "uxbtnBuscar"}

    ''' <summary>The buttons under each grid.</summary>
    Private ReadOnly BotonesContratos As String() = {"uxbtnExpandirTodo", "uxbtnAgruparTodo", "uxbtnSinAgrupar", "uxbtnSeleccionarDiferencias", "uxbtnFacturar"}
    ''' <summary>
    ''' Buttons appear left to right in this order. Names the form does not declare are skipped by
    ''' Rejilla, so a version of the screen may lack some of them.
    ''' </summary>
    Private ReadOnly BotonesFacturas As String() = {"uxbtnDesfacturar", "uxbtnModificarFactura", "uxbtnBorrarFecha", "uxbtnPasarABasicPyme", "uxbtnEliminarDeBasicPyme"}

    ''' <summary>
    ''' Captions are matched by exact field name when each control is made. Controls not listed keep
    ''' whatever Text their constructor gives them.
    ''' </summary>
    Private ReadOnly Textos As New Dictionary(Of String, String) From {
        {"uxToolStripButtonSalir", "Salir"}, {"uxToolStripButtonFiltrar", "Filtrar"}, {"uxToolStripButtonBuscar", "Buscar"},
        {"uxToolStripButtonInformes", "Exportar"}, {"uxGroupBoxFiltros", "Filtros"}, {"uxoptPeriodoFormacion", "Período de formación"},
        {"uxoptPeriodoFacturacion", "Período de facturación"}, {"uxchkPeriodo", "Período"}, {"uxchkAño", "Año"}, {"uxbtnBuscar", "Buscar"},
        {"uxbtnExpandirTodo", "Expandir todo"}, {"uxbtnAgruparTodo", "Agrupar todo"}, {"uxbtnSinAgrupar", "Sin agrupar"},
        {"uxbtnSeleccionarDiferencias", "Seleccionar diferencias"}, {"uxbtnFacturar", "Facturar"}, {"uxbtnDesfacturar", "Desfacturar"},
        {"uxbtnModificarFactura", "Modificar factura"}, {"uxbtnBorrarFecha", "Borrar fecha del XML"},
        {"uxbtnPasarABasicPyme", "Pasar a BasicPyme"}, {"uxbtnEliminarDeBasicPyme", "Eliminar de BasicPyme"}}

    ''' <summary>
    ''' Finds the form's own writable "ux" properties and creates one object per property. It then
    ''' lays them out in a dictionary keyed by name, sets the form's search properties, and only at
    ''' the end stores each object in its property. Names read directly with c("…") must exist on
    ''' the form, or the lookup throws. The filters and buttons are looked up with ContainsKey and
    ''' may be missing.
    ''' </summary>
    Friend Sub Construye(ByVal formulario As GalvaraFormBusqueda)
        ' WithEvents fields compile to properties, which is why properties are searched.
        ' DeclaredOnly keeps those inherited from GalvaraFormBusqueda out. Fields starting with
        ' "my", such as the query threads, are not picked up.
        Dim campos As List(Of PropertyInfo) = formulario.GetType().GetProperties(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly).Where(Function(p) p.Name.StartsWith("ux") AndAlso p.CanWrite).ToList()
        Dim c As New Dictionary(Of String, Object)
        For Each campo As PropertyInfo In campos
            ' Every "ux" property type needs a public parameterless constructor, or CreateInstance
            ' throws and the screen gets no controls.
            Dim objeto As Object = Activator.CreateInstance(campo.PropertyType)
            ' Name and Text are reached by late binding on Object. A "ux" type without those
            ' members fails here at run time, not at compile time.
            objeto.Name = campo.Name
            If Textos.ContainsKey(campo.Name) Then objeto.Text = Textos(campo.Name)
            c(campo.Name) = objeto
        Next

        Dim contenedor As ToolStripContainer = c("uxToolStripContainer")
        contenedor.Dock = DockStyle.Fill
        ' The three tool bars sit in the top panel in this order.
        For Each barra As String In {"uxToolStripGeneral", "uxToolStripDatos", "uxToolStripInformes"}
            contenedor.TopToolStripPanel.Controls.Add(c(barra))
        Next
        CType(c("uxToolStripGeneral"), ToolStrip).Items.Add(c("uxToolStripButtonSalir"))
        CType(c("uxToolStripDatos"), ToolStrip).Items.AddRange(New ToolStripItem() {c("uxToolStripButtonFiltrar"), c("uxToolStripButtonBuscar")})
        CType(c("uxToolStripInformes"), ToolStrip).Items.Add(c("uxToolStripButtonInformes"))
        Dim estado As StatusStrip = c("uxStatusStrip")
        estado.Items.AddRange(New ToolStripItem() {c("uxToolStripStatusLabelFiltro"), c("uxToolStripStatusLabelRegistros"), c("uxToolStripProgressBar")})
        ' Spring makes the filter label take the spare width of the status bar, pushing the record
        ' count and progress bar to the right.
        c("uxToolStripStatusLabelFiltro").Spring = True
        contenedor.BottomToolStripPanel.Controls.Add(estado)

        Dim filtros As GroupBox = c("uxGroupBoxFiltros")
        ' One row that never wraps, so the filters stay on a single line across the top.
        Dim fila As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False}
        For Each nombre As String In OrdenFiltros.Where(Function(n) c.ContainsKey(n))
            ' Plain controls size themselves. FiltroBase filters keep the widths set below: 180
            ' for Facturable and 300 for the training centre.
            CType(c(nombre), Control).AutoSize = Not TypeOf c(nombre) Is Recursos.FiltroBase
            fila.Controls.Add(c(nombre))
        Next
        filtros.Controls.Add(fila)
        filtros.Dock = DockStyle.Top
        filtros.Height = 60
        ' Limits the year to 1900 through 9999. FacturacionForm's Load sets it to the current
        ' year.
        c("uxNumericUpDownAño").Minimum = 1900
        c("uxNumericUpDownAño").Maximum = 9999
        ' Restricts the period to list values, which the IdTipoEntidad setter picks through
        ' SelectedValue.
        c("uxcmbPeriodo").DropDownStyle = ComboBoxStyle.DropDownList
        If c.ContainsKey("uxcmbFacturable") Then
            Dim facturable As Recursos.FiltroCombo = c("uxcmbFacturable")
            facturable.Texto = "Facturable"
            facturable.CargarConSiNo = True
            facturable.NombreParametro = "@Facturable"
            facturable.SeleccionarSiempre = True
            facturable.Width = 180
        End If
        If c.ContainsKey("uxfltCentroFormacion") Then
            Dim centro As Recursos.FiltroCombo = c("uxfltCentroFormacion")
            centro.Texto = "C.Formac."
            centro.ProcSelect = "up_cf_Entidades_Select"
            ' The definition type 21 is passed as it stands to the entities procedure.
            centro.ParametrosSelect.Add(New SqlClient.SqlParameter("@IdTipoDefinicionEntidad", 21))
            centro.MiembroMostrar = "NombreComercial"
            centro.MiembroValor = "IdEntidad"
            centro.NombreParametro = "@IdEntidadCentroFormacion"
            centro.AutoCargarDatos = True
            centro.Width = 300
        End If

        ' Both grids are built the same way: read-only, whole-row selection, with their buttons
        ' under them.
        Dim contratos As DataGridView = Rejilla(c, "uxGroupBoxContratosAFacturar", "uxgrdContratosAFacturar", BotonesContratos)
        Dim facturas As DataGridView = Rejilla(c, "uxGroupBoxFacturacionReal", "uxgrdFacturacionReal", BotonesFacturas)
        ' The contracts box takes a fixed 300 pixels at the top, and the invoices box fills what
        ' is left.
        c("uxGroupBoxContratosAFacturar").Dock = DockStyle.Top
        c("uxGroupBoxContratosAFacturar").Height = 300
        c("uxGroupBoxFacturacionReal").Dock = DockStyle.Fill
        c("uxbtnModificarFactura").Visible = False
        c("uxMenuGridSuperior").Grid = contratos
        c("uxMenuGridInferior").Grid = facturas
        ' A column's field is its name without "uxColumn" and any trailing "FR". For example,
        ' uxColumnNombreEntidadFR and uxColumnNombreEntidad both bind to NombreEntidad. The first
        ' goes to the invoices grid and the second to the contracts grid.
        For Each nombre As String In c.Keys.Where(Function(n) n.StartsWith("uxColumn"))
            Dim columna As DataGridViewColumn = c(nombre)
            Dim campo As String = Regex.Replace(nombre.Substring("uxColumn".Length), "FR$", String.Empty)
            ' Image columns get no header and no DataPropertyName.
            If TypeOf columna Is DataGridViewImageColumn Then
                columna.HeaderText = String.Empty
            Else
                columna.DataPropertyName = campo
                ' A space goes between a lowercase letter (ñ included) and an uppercase one. For
                ' example, "FechaGeneracionXML" becomes "Fecha Generacion XML", since no space
                ' falls between capitals.
                columna.HeaderText = Regex.Replace(campo, "(?<=[a-zñ])(?=[A-Z])", " ")
                ' Id columns such as IdFacturacionBPyme are hidden, as are those in
                ' ColumnasOcultas. FacturacionForm's Load later shows Asesoria and
                ' NumFacturaProveedorGlobe for some entity types.
                columna.Visible = Not campo.StartsWith("Id") AndAlso Not ColumnasOcultas.Contains(campo)
            End If
            If nombre.EndsWith("FR") OrElse ColumnasFacturas.Contains(campo) Then facturas.Columns.Add(columna) Else contratos.Columns.Add(columna)
        Next
        ' Docking is laid out from the last control in the collection backwards. The filters
        ' therefore take the top first, the contracts box sits below them, and the invoices box,
        ' first in the list, fills the rest.
        contenedor.ContentPanel.Controls.AddRange(New Control() {c("uxGroupBoxFacturacionReal"), c("uxGroupBoxContratosAFacturar"), filtros})

        formulario.Text = "Facturación"
        formulario.ClientSize = New Size(1016, 734)
        ' ProcSelect feeds the upper grid's query thread and ActualizaGrid. NombreId is that
        ' procedure's parameter name, and NombreIdRegistro is the column ActualizaGrid matches
        ' rows by.
        formulario.ProcSelect = "up_cf_Facturacion_Select"
        formulario.NombreId = "@IdContratoFormacion"
        formulario.NombreIdRegistro = "IdContratoFormacion"
        formulario.GridPrincipal = contratos
        formulario.GroupBoxFiltros = filtros
        formulario.ToolStripContainer = contenedor
        formulario.Controls.Add(contenedor)

        ' The controls join the screen's fields last, so that its handlers see them all in place.
        For Each campo As PropertyInfo In campos
            ' Assigning through the WithEvents property is what attaches the form's Handles
            ' clauses, such as uxchkPeriodo_CheckedChanged.
            campo.SetValue(formulario, c(campo.Name))
        Next
        ' Set after the handlers are attached, so they fire. uxchkPeriodo goes from unchecked to
        ' checked, raising CheckedChanged, which runs CargaFiltro for the period combo.
        c("uxoptPeriodoFormacion").Checked = True
        c("uxchkPeriodo").Checked = True
    End Sub

    ''' <summary>A grid in its group box, filling it above a row of its buttons.</summary>
    Private Function Rejilla(ByVal c As Dictionary(Of String, Object), ByVal grupo As String, ByVal nombre As String, ByVal botones As String()) As DataGridView
        ' Users cannot add, delete or edit rows in either grid, and a click selects whole rows.
        Dim grid As DataGridView = c(nombre)
        grid.Dock = DockStyle.Fill
        grid.AllowUserToAddRows = False
        grid.AllowUserToDeleteRows = False
        grid.ReadOnly = True
        grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ' The button bar docks to the bottom and sizes itself to its buttons.
        Dim barra As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .AutoSize = True}
        For Each boton As String In botones.Where(Function(b) c.ContainsKey(b))
            c(boton).AutoSize = True
            barra.Controls.Add(c(boton))
        Next
        ' The bar is added after the grid, so it docks first at the bottom and the grid fills the
        ' space above it.
        c(grupo).Controls.AddRange(New Control() {grid, barra})
        Return grid
    End Function
End Module
