Imports Recursos
Imports Recursos.ComboBoxI
Imports Recursos.Sql
Imports System.Data.SqlClient
Imports Recursos.ControlesUsuario.Biblioteca
Imports Recursos.Biblioteca
Imports Recursos.Comun
Imports System.ComponentModel
Imports Recursos.TextBoxI
Imports General.DatosGlobales
Imports Recursos.DataGridViewI
Imports Recursos.Biblioteca.Biblioteca_DatosImportacion
Imports General

Partial Public Class ClientesTelrivelForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle
        Dim uxCustomRowSector6 As Recursos.ComboBoxI.CustomTableRow
        Dim uxCustomRowSector7 As Recursos.ComboBoxI.CustomTableRow
        Dim uxCustomRowSector8 As Recursos.ComboBoxI.CustomTableRow
        Dim uxCustomRowSector9 As Recursos.ComboBoxI.CustomTableRow
        Dim uxCustomRowSector13 As Recursos.ComboBoxI.CustomTableRow
        Dim uxCustomRowSector14 As Recursos.ComboBoxI.CustomTableRow
        Dim uxCustomRowSector10 As Recursos.ComboBoxI.CustomTableRow
        Dim uxCustomRowSector12 As Recursos.ComboBoxI.CustomTableRow
        Dim uxCustomRowSector11 As Recursos.ComboBoxI.CustomTableRow
        Dim uxCustomRowSector15 As Recursos.ComboBoxI.CustomTableRow
        Dim uxCustomRowSector16 As Recursos.ComboBoxI.CustomTableRow
        Dim uxCustomRowTipoZona5 As Recursos.ComboBoxI.CustomTableRow
        Dim uxCustomRowTipoZona6 As Recursos.ComboBoxI.CustomTableRow
        Dim uxCustomRowTipoZona7 As Recursos.ComboBoxI.CustomTableRow
        Dim uxCustomRowTipoZona10 As Recursos.ComboBoxI.CustomTableRow
        Dim uxCustomRowTipoZona11 As Recursos.ComboBoxI.CustomTableRow
        Dim uxCustomRowTipoZona8 As Recursos.ComboBoxI.CustomTableRow
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClientesTelrivelForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxgrdContratos = New System.Windows.Forms.DataGridView
        Me.uxColumnIdContrato = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaInicioVigencia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaFinVigencia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaFirma = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCampus = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxColumnIdCliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdAcademia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoDocumentoIdentificacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDocumentoIdentificacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoCentralDelegacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDireccion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPoblacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnProvincia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnComunidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEmail = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTelefono = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoCliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnConsultor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdColaborador = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnColaborador = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnContratos = New System.Windows.Forms.DataGridViewImageColumn
        Me.uxColumnSector = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnSectorConcreto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNegociaConvenio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNegociaConvenioSiNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnZona = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCNAE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoClasificacionCliente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnRevisadoComercialSiNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumeroContactos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumeroAgenda = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumeroProyectos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumeroProductos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumeroEmpleados = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnRevisado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdCRM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoTamaño = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoFormaJuridica = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoTitularidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnClienteFormacionEmpresarial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxlblProvieneCRMColor = New System.Windows.Forms.Label
        Me.uxlblProvieneCRM = New System.Windows.Forms.Label
        Me.uxlblColaboradorColor = New System.Windows.Forms.Label
        Me.uxlblColaborardor = New System.Windows.Forms.Label
        Me.uxlblRecuento = New System.Windows.Forms.Label
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltNumeroEmpleadosDesde = New Recursos.FiltroText
        Me.uxfltNumeroEmpleadosHasta = New Recursos.FiltroText
        Me.uxfltNegociaConvenio = New Recursos.FiltroCombo
        Me.uxfltRevisado = New Recursos.FiltroCombo
        Me.uxfltEstado = New Recursos.FiltroCombo
        Me.uxfltRevisadoComercial = New Recursos.FiltroCombo
        Me.uxfltZonas = New Recursos.FiltroList
        Me.uxfltOrigenCRM = New Recursos.FiltroCombo
        Me.uxfltCentral = New Recursos.FiltroBuscar
        Me.uxbtnBuscar = New System.Windows.Forms.Button
        Me.uxfltNombre = New Recursos.FiltroText
        Me.uxfltEmailValido = New Recursos.FiltroText
        Me.uxfltSectores = New Recursos.FiltroList
        Me.uxfltIdTipoCentralDelegacion = New Recursos.FiltroCombo
        Me.uxftlTitularidad = New Recursos.FiltroCombo
        Me.uxfltClasificacionCliente = New Recursos.FiltroList
        Me.uxfltCif = New Recursos.FiltroText
        Me.uxfltIdTipoFormaJuridica = New Recursos.FiltroCombo
        Me.uxfltCNAE = New Recursos.FiltroBuscar
        Me.uxfltEmail = New Recursos.FiltroText
        Me.uxfltAsociado = New Recursos.FiltroBuscar
        Me.uxfltIdTipoTamaño = New Recursos.FiltroList
        Me.uxfltPoblacion = New Recursos.FiltroText
        Me.uxfltConAsociados = New Recursos.FiltroCombo
        Me.uxfltExcluidoNoticias = New Recursos.FiltroCombo
        Me.uxfltCodigo = New Recursos.FiltroText
        Me.uxfltNoAsociadoA = New Recursos.FiltroCombo
        Me.uxfltPais = New Recursos.FiltroCombo
        Me.uxfltSector = New Recursos.FiltroCombo
        Me.uxfltProvincia = New Recursos.FiltroCombo
        Me.uxchkNoAsociado = New System.Windows.Forms.CheckBox
        Me.uxfltColaborador = New Recursos.FiltroCombo
        Me.uxfltZona = New Recursos.FiltroCombo
        Me.uxfltConsultor = New Recursos.FiltroCombo
        Me.uxfltComunidad = New Recursos.FiltroCombo
        Me.uxfltTiposCliente = New Recursos.FiltroList
        Me.uxToolStripGeneral = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonNuevo = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonVer = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonModificar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonEliminar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.uxToolStripButtonSalir = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripDatos = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonFiltrar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonBuscar = New System.Windows.Forms.ToolStripButton
        DataGridViewCellStyle14 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle15 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle16 = New System.Windows.Forms.DataGridViewCellStyle
        uxCustomRowSector6 = New Recursos.ComboBoxI.CustomTableRow
        uxCustomRowSector7 = New Recursos.ComboBoxI.CustomTableRow
        uxCustomRowSector8 = New Recursos.ComboBoxI.CustomTableRow
        uxCustomRowSector9 = New Recursos.ComboBoxI.CustomTableRow
        uxCustomRowSector13 = New Recursos.ComboBoxI.CustomTableRow
        uxCustomRowSector14 = New Recursos.ComboBoxI.CustomTableRow
        uxCustomRowSector10 = New Recursos.ComboBoxI.CustomTableRow
        uxCustomRowSector12 = New Recursos.ComboBoxI.CustomTableRow
        uxCustomRowSector11 = New Recursos.ComboBoxI.CustomTableRow
        uxCustomRowSector15 = New Recursos.ComboBoxI.CustomTableRow
        uxCustomRowSector16 = New Recursos.ComboBoxI.CustomTableRow
        uxCustomRowTipoZona5 = New Recursos.ComboBoxI.CustomTableRow
        uxCustomRowTipoZona6 = New Recursos.ComboBoxI.CustomTableRow
        uxCustomRowTipoZona7 = New Recursos.ComboBoxI.CustomTableRow
        uxCustomRowTipoZona10 = New Recursos.ComboBoxI.CustomTableRow
        uxCustomRowTipoZona11 = New Recursos.ComboBoxI.CustomTableRow
        uxCustomRowTipoZona8 = New Recursos.ComboBoxI.CustomTableRow
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        CType(Me.uxgrdContratos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFiltros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.SuspendLayout()
        '
        'myInformacionPunteos
        '
        Me.myInformacionPunteos.CampoID = "IdCliente"
        Me.myInformacionPunteos.IdTipoPropietario = 5
        '
        'myInformacionCriterios
        '
        Me.myInformacionCriterios.CampoID = "IdCliente"
        Me.myInformacionCriterios.IdTipoPropietario = 5
        '
        'myInformacionPunteosAvanzados
        '
        Me.myInformacionPunteosAvanzados.CampoID = "IdCliente"
        Me.myInformacionPunteosAvanzados.IdTipoPropietario = 5
        '
        'uxToolStripContainer.BottomToolStripPanel
        '
        Me.uxToolStripContainer.BottomToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.uxToolStripContainer.BottomToolStripPanel.Controls.Add(Me.uxStatusStrip)
        Me.uxToolStripContainer.BottomToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        '
        'uxToolStripContainer.ContentPanel
        '
        Me.uxToolStripContainer.ContentPanel.BackColor = System.Drawing.SystemColors.Control
        Me.uxToolStripContainer.ContentPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgrdContratos)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgrd)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxlblProvieneCRMColor)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxlblProvieneCRM)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxlblColaboradorColor)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxlblColaborardor)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxlblRecuento)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgbxFiltros)
        Me.uxToolStripContainer.ContentPanel.Size = New System.Drawing.Size(1016, 683)
        '
        'uxToolStripContainer.LeftToolStripPanel
        '
        Me.uxToolStripContainer.LeftToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.uxToolStripContainer.LeftToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        '
        'uxToolStripContainer
        '
        Me.uxToolStripContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxToolStripContainer.LeftToolStripPanelVisible = False
        Me.uxToolStripContainer.Location = New System.Drawing.Point(0, 0)
        Me.uxToolStripContainer.Name = "uxToolStripContainer"
        '
        'uxToolStripContainer.RightToolStripPanel
        '
        Me.uxToolStripContainer.RightToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.uxToolStripContainer.RightToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripContainer.RightToolStripPanelVisible = False
        Me.uxToolStripContainer.Size = New System.Drawing.Size(1016, 734)
        Me.uxToolStripContainer.TabIndex = 0
        Me.uxToolStripContainer.Text = "ToolStripContainer1"
        '
        'uxToolStripContainer.TopToolStripPanel
        '
        Me.uxToolStripContainer.TopToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.uxToolStripContainer.TopToolStripPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripGeneral)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripDatos)
        Me.uxToolStripContainer.TopToolStripPanel.MaximumSize = New System.Drawing.Size(0, 55)
        Me.uxToolStripContainer.TopToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        '
        'uxStatusStrip
        '
        Me.uxStatusStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.uxStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripStatusLabelFiltro, Me.uxToolStripStatusLabelRegistros, Me.uxToolStripProgressBar})
        Me.uxStatusStrip.Location = New System.Drawing.Point(0, 0)
        Me.uxStatusStrip.Name = "uxStatusStrip"
        Me.uxStatusStrip.ShowItemToolTips = True
        Me.uxStatusStrip.Size = New System.Drawing.Size(1016, 24)
        Me.uxStatusStrip.TabIndex = 0
        '
        'uxToolStripStatusLabelFiltro
        '
        Me.uxToolStripStatusLabelFiltro.AutoToolTip = True
        Me.uxToolStripStatusLabelFiltro.BackColor = System.Drawing.SystemColors.Control
        Me.uxToolStripStatusLabelFiltro.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.uxToolStripStatusLabelFiltro.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.uxToolStripStatusLabelFiltro.Name = "uxToolStripStatusLabelFiltro"
        Me.uxToolStripStatusLabelFiltro.Size = New System.Drawing.Size(719, 19)
        Me.uxToolStripStatusLabelFiltro.Spring = True
        Me.uxToolStripStatusLabelFiltro.Text = "Sin filtro"
        Me.uxToolStripStatusLabelFiltro.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'uxToolStripStatusLabelRegistros
        '
        Me.uxToolStripStatusLabelRegistros.AutoSize = False
        Me.uxToolStripStatusLabelRegistros.BackColor = System.Drawing.SystemColors.Control
        Me.uxToolStripStatusLabelRegistros.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.uxToolStripStatusLabelRegistros.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.uxToolStripStatusLabelRegistros.Name = "uxToolStripStatusLabelRegistros"
        Me.uxToolStripStatusLabelRegistros.Size = New System.Drawing.Size(180, 19)
        Me.uxToolStripStatusLabelRegistros.Text = "Mostrando 0 registro(s)"
        Me.uxToolStripStatusLabelRegistros.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'uxToolStripProgressBar
        '
        Me.uxToolStripProgressBar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.uxToolStripProgressBar.AutoSize = False
        Me.uxToolStripProgressBar.Name = "uxToolStripProgressBar"
        Me.uxToolStripProgressBar.Size = New System.Drawing.Size(100, 18)
        '
        'uxgrdContratos
        '
        Me.uxgrdContratos.AllowUserToAddRows = False
        Me.uxgrdContratos.AllowUserToDeleteRows = False
        Me.uxgrdContratos.AllowUserToResizeRows = False
        Me.uxgrdContratos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdContratos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdContratos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdContratos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdContrato, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.uxColumnFechaInicioVigencia, Me.uxColumnFechaFinVigencia, Me.uxColumnFechaFirma, Me.uxColumnCampus})
        Me.uxgrdContratos.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdContratos.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdContratos.Location = New System.Drawing.Point(76, 293)
        Me.uxgrdContratos.Name = "uxgrdContratos"
        Me.uxgrdContratos.ReadOnly = True
        Me.uxgrdContratos.RowHeadersWidth = 20
        Me.uxgrdContratos.Size = New System.Drawing.Size(651, 91)
        Me.uxgrdContratos.TabIndex = 54
        Me.uxgrdContratos.Visible = False
        '
        'uxColumnIdContrato
        '
        Me.uxColumnIdContrato.DataPropertyName = "IdContrato"
        Me.uxColumnIdContrato.HeaderText = "IdContrato"
        Me.uxColumnIdContrato.Name = "uxColumnIdContrato"
        Me.uxColumnIdContrato.ReadOnly = True
        Me.uxColumnIdContrato.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Producto"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Producto"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 210
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Sociedad"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Sociedad"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'uxColumnFechaInicioVigencia
        '
        Me.uxColumnFechaInicioVigencia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaInicioVigencia.DataPropertyName = "FechaInicioVigencia"
        DataGridViewCellStyle14.Format = "d"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.uxColumnFechaInicioVigencia.DefaultCellStyle = DataGridViewCellStyle14
        Me.uxColumnFechaInicioVigencia.HeaderText = "F. inicio vigencia"
        Me.uxColumnFechaInicioVigencia.Name = "uxColumnFechaInicioVigencia"
        Me.uxColumnFechaInicioVigencia.ReadOnly = True
        Me.uxColumnFechaInicioVigencia.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'uxColumnFechaFinVigencia
        '
        Me.uxColumnFechaFinVigencia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaFinVigencia.DataPropertyName = "FechaFinVigencia"
        DataGridViewCellStyle15.Format = "d"
        Me.uxColumnFechaFinVigencia.DefaultCellStyle = DataGridViewCellStyle15
        Me.uxColumnFechaFinVigencia.HeaderText = "F. fin vigencia"
        Me.uxColumnFechaFinVigencia.Name = "uxColumnFechaFinVigencia"
        Me.uxColumnFechaFinVigencia.ReadOnly = True
        Me.uxColumnFechaFinVigencia.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'uxColumnFechaFirma
        '
        Me.uxColumnFechaFirma.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaFirma.DataPropertyName = "FechaFirma"
        DataGridViewCellStyle16.Format = "d"
        Me.uxColumnFechaFirma.DefaultCellStyle = DataGridViewCellStyle16
        Me.uxColumnFechaFirma.HeaderText = "F. firma"
        Me.uxColumnFechaFirma.Name = "uxColumnFechaFirma"
        Me.uxColumnFechaFirma.ReadOnly = True
        Me.uxColumnFechaFirma.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnFechaFirma.Width = 90
        '
        'uxColumnCampus
        '
        Me.uxColumnCampus.DataPropertyName = "DireccionCampus"
        Me.uxColumnCampus.HeaderText = "Campus"
        Me.uxColumnCampus.Name = "uxColumnCampus"
        Me.uxColumnCampus.ReadOnly = True
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Me.uxgrd
        Me.uxMenuGrid.IntegrarMenuAcciones = True
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxgrd
        '
        Me.uxgrd.AllowUserToAddRows = False
        Me.uxgrd.AllowUserToDeleteRows = False
        Me.uxgrd.AllowUserToResizeRows = False
        Me.uxgrd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdCliente, Me.uxColumnIdAcademia, Me.uxColumnCodigo, Me.uxColumnTipoDocumentoIdentificacion, Me.uxColumnDocumentoIdentificacion, Me.uxColumnTipoCentralDelegacion, Me.uxColumnNombre, Me.uxColumnDireccion, Me.uxColumnPoblacion, Me.uxColumnCP, Me.uxColumnProvincia, Me.uxColumnComunidad, Me.uxColumnEmail, Me.uxColumnTelefono, Me.uxColumnFax, Me.uxColumnTipoCliente, Me.uxColumnConsultor, Me.uxColumnIdColaborador, Me.uxColumnColaborador, Me.uxColumnContratos, Me.uxColumnSector, Me.uxColumnSectorConcreto, Me.uxColumnNegociaConvenio, Me.uxColumnNegociaConvenioSiNo, Me.uxColumnZona, Me.uxColumnCNAE, Me.uxColumnTipoClasificacionCliente, Me.uxColumnRevisadoComercialSiNo, Me.uxColumnNumeroContactos, Me.uxColumnNumeroAgenda, Me.uxColumnNumeroProyectos, Me.uxColumnNumeroProductos, Me.uxColumnNumeroEmpleados, Me.uxColumnRevisado, Me.uxColumnIdCRM, Me.uxColumnTipoTamaño, Me.uxColumnTipoFormaJuridica, Me.uxColumnTipoTitularidad, Me.uxColumnClienteFormacionEmpresarial})
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 186)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.RowHeadersWidth = 22
        Me.uxgrd.Size = New System.Drawing.Size(1006, 470)
        Me.uxgrd.TabIndex = 1
        '
        'uxColumnIdCliente
        '
        Me.uxColumnIdCliente.DataPropertyName = "IdCliente"
        Me.uxColumnIdCliente.HeaderText = "IdCliente"
        Me.uxColumnIdCliente.Name = "uxColumnIdCliente"
        Me.uxColumnIdCliente.ReadOnly = True
        Me.uxColumnIdCliente.Visible = False
        '
        'uxColumnIdAcademia
        '
        Me.uxColumnIdAcademia.DataPropertyName = "IdAcademia"
        Me.uxColumnIdAcademia.HeaderText = "IdAcademia"
        Me.uxColumnIdAcademia.Name = "uxColumnIdAcademia"
        Me.uxColumnIdAcademia.ReadOnly = True
        Me.uxColumnIdAcademia.Visible = False
        '
        'uxColumnCodigo
        '
        Me.uxColumnCodigo.DataPropertyName = "Codigo"
        Me.uxColumnCodigo.HeaderText = "Código"
        Me.uxColumnCodigo.Name = "uxColumnCodigo"
        Me.uxColumnCodigo.ReadOnly = True
        Me.uxColumnCodigo.Visible = False
        Me.uxColumnCodigo.Width = 45
        '
        'uxColumnTipoDocumentoIdentificacion
        '
        Me.uxColumnTipoDocumentoIdentificacion.DataPropertyName = "TipoDocumentoIdentificacion"
        Me.uxColumnTipoDocumentoIdentificacion.HeaderText = "Tipo Doc."
        Me.uxColumnTipoDocumentoIdentificacion.Name = "uxColumnTipoDocumentoIdentificacion"
        Me.uxColumnTipoDocumentoIdentificacion.ReadOnly = True
        Me.uxColumnTipoDocumentoIdentificacion.Width = 40
        '
        'uxColumnDocumentoIdentificacion
        '
        Me.uxColumnDocumentoIdentificacion.DataPropertyName = "DocumentoIdentificacion"
        Me.uxColumnDocumentoIdentificacion.HeaderText = "Doc."
        Me.uxColumnDocumentoIdentificacion.Name = "uxColumnDocumentoIdentificacion"
        Me.uxColumnDocumentoIdentificacion.ReadOnly = True
        Me.uxColumnDocumentoIdentificacion.Width = 65
        '
        'uxColumnTipoCentralDelegacion
        '
        Me.uxColumnTipoCentralDelegacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoCentralDelegacion.DataPropertyName = "TipoCentralDelegacion"
        Me.uxColumnTipoCentralDelegacion.HeaderText = "Cent./Deleg."
        Me.uxColumnTipoCentralDelegacion.Name = "uxColumnTipoCentralDelegacion"
        Me.uxColumnTipoCentralDelegacion.ReadOnly = True
        Me.uxColumnTipoCentralDelegacion.Width = 70
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.Width = 200
        '
        'uxColumnDireccion
        '
        Me.uxColumnDireccion.DataPropertyName = "Direccion"
        Me.uxColumnDireccion.HeaderText = "Direccion"
        Me.uxColumnDireccion.Name = "uxColumnDireccion"
        Me.uxColumnDireccion.ReadOnly = True
        Me.uxColumnDireccion.Width = 150
        '
        'uxColumnPoblacion
        '
        Me.uxColumnPoblacion.DataPropertyName = "Poblacion"
        Me.uxColumnPoblacion.HeaderText = "Población"
        Me.uxColumnPoblacion.Name = "uxColumnPoblacion"
        Me.uxColumnPoblacion.ReadOnly = True
        Me.uxColumnPoblacion.Width = 90
        '
        'uxColumnCP
        '
        Me.uxColumnCP.DataPropertyName = "CP"
        Me.uxColumnCP.HeaderText = "C.P."
        Me.uxColumnCP.Name = "uxColumnCP"
        Me.uxColumnCP.ReadOnly = True
        Me.uxColumnCP.Width = 44
        '
        'uxColumnProvincia
        '
        Me.uxColumnProvincia.DataPropertyName = "Provincia"
        Me.uxColumnProvincia.HeaderText = "Provincia"
        Me.uxColumnProvincia.Name = "uxColumnProvincia"
        Me.uxColumnProvincia.ReadOnly = True
        Me.uxColumnProvincia.Width = 60
        '
        'uxColumnComunidad
        '
        Me.uxColumnComunidad.DataPropertyName = "Comunidad"
        Me.uxColumnComunidad.HeaderText = "Comunidad"
        Me.uxColumnComunidad.Name = "uxColumnComunidad"
        Me.uxColumnComunidad.ReadOnly = True
        Me.uxColumnComunidad.Width = 70
        '
        'uxColumnEmail
        '
        Me.uxColumnEmail.DataPropertyName = "Email"
        Me.uxColumnEmail.HeaderText = "Email"
        Me.uxColumnEmail.Name = "uxColumnEmail"
        Me.uxColumnEmail.ReadOnly = True
        '
        'uxColumnTelefono
        '
        Me.uxColumnTelefono.DataPropertyName = "Telefono"
        Me.uxColumnTelefono.HeaderText = "Teléfono"
        Me.uxColumnTelefono.Name = "uxColumnTelefono"
        Me.uxColumnTelefono.ReadOnly = True
        Me.uxColumnTelefono.Width = 65
        '
        'uxColumnFax
        '
        Me.uxColumnFax.DataPropertyName = "Fax"
        Me.uxColumnFax.HeaderText = "Fax"
        Me.uxColumnFax.Name = "uxColumnFax"
        Me.uxColumnFax.ReadOnly = True
        Me.uxColumnFax.Width = 65
        '
        'uxColumnTipoCliente
        '
        Me.uxColumnTipoCliente.DataPropertyName = "TipoCliente"
        Me.uxColumnTipoCliente.HeaderText = "Tipo cliente"
        Me.uxColumnTipoCliente.Name = "uxColumnTipoCliente"
        Me.uxColumnTipoCliente.ReadOnly = True
        Me.uxColumnTipoCliente.Width = 120
        '
        'uxColumnConsultor
        '
        Me.uxColumnConsultor.DataPropertyName = "Consultor"
        Me.uxColumnConsultor.HeaderText = "Consultor"
        Me.uxColumnConsultor.Name = "uxColumnConsultor"
        Me.uxColumnConsultor.ReadOnly = True
        Me.uxColumnConsultor.Width = 120
        '
        'uxColumnIdColaborador
        '
        Me.uxColumnIdColaborador.DataPropertyName = "IdColaborador"
        Me.uxColumnIdColaborador.HeaderText = "IdColaborador"
        Me.uxColumnIdColaborador.Name = "uxColumnIdColaborador"
        Me.uxColumnIdColaborador.ReadOnly = True
        Me.uxColumnIdColaborador.Visible = False
        '
        'uxColumnColaborador
        '
        Me.uxColumnColaborador.DataPropertyName = "Colaborador"
        Me.uxColumnColaborador.HeaderText = "Colaborador"
        Me.uxColumnColaborador.Name = "uxColumnColaborador"
        Me.uxColumnColaborador.ReadOnly = True
        '
        'uxColumnContratos
        '
        Me.uxColumnContratos.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnContratos.HeaderText = ""
        Me.uxColumnContratos.Name = "uxColumnContratos"
        Me.uxColumnContratos.ReadOnly = True
        Me.uxColumnContratos.ToolTipText = "Ver contratos del colaborador"
        Me.uxColumnContratos.Width = 20
        '
        'uxColumnSector
        '
        Me.uxColumnSector.DataPropertyName = "Sector"
        Me.uxColumnSector.HeaderText = "Sector"
        Me.uxColumnSector.Name = "uxColumnSector"
        Me.uxColumnSector.ReadOnly = True
        Me.uxColumnSector.Width = 65
        '
        'uxColumnSectorConcreto
        '
        Me.uxColumnSectorConcreto.DataPropertyName = "SectorConcreto"
        Me.uxColumnSectorConcreto.HeaderText = "Sector concreto"
        Me.uxColumnSectorConcreto.Name = "uxColumnSectorConcreto"
        Me.uxColumnSectorConcreto.ReadOnly = True
        '
        'uxColumnNegociaConvenio
        '
        Me.uxColumnNegociaConvenio.DataPropertyName = "NegociaConvenio"
        Me.uxColumnNegociaConvenio.HeaderText = "Negoc. Conv."
        Me.uxColumnNegociaConvenio.Name = "uxColumnNegociaConvenio"
        Me.uxColumnNegociaConvenio.ReadOnly = True
        Me.uxColumnNegociaConvenio.Visible = False
        '
        'uxColumnNegociaConvenioSiNo
        '
        Me.uxColumnNegociaConvenioSiNo.DataPropertyName = "NegociaConvenioSiNo"
        Me.uxColumnNegociaConvenioSiNo.HeaderText = "Negoc. Conv."
        Me.uxColumnNegociaConvenioSiNo.Name = "uxColumnNegociaConvenioSiNo"
        Me.uxColumnNegociaConvenioSiNo.ReadOnly = True
        Me.uxColumnNegociaConvenioSiNo.Width = 44
        '
        'uxColumnZona
        '
        Me.uxColumnZona.DataPropertyName = "Zona"
        Me.uxColumnZona.HeaderText = "Zona"
        Me.uxColumnZona.Name = "uxColumnZona"
        Me.uxColumnZona.ReadOnly = True
        '
        'uxColumnCNAE
        '
        Me.uxColumnCNAE.DataPropertyName = "CNAE_CodigoNombre"
        Me.uxColumnCNAE.HeaderText = "CNAE"
        Me.uxColumnCNAE.Name = "uxColumnCNAE"
        Me.uxColumnCNAE.ReadOnly = True
        Me.uxColumnCNAE.Width = 44
        '
        'uxColumnTipoClasificacionCliente
        '
        Me.uxColumnTipoClasificacionCliente.DataPropertyName = "TipoClasificacionCliente"
        Me.uxColumnTipoClasificacionCliente.HeaderText = "Clasif."
        Me.uxColumnTipoClasificacionCliente.Name = "uxColumnTipoClasificacionCliente"
        Me.uxColumnTipoClasificacionCliente.ReadOnly = True
        Me.uxColumnTipoClasificacionCliente.ToolTipText = "Clasificacion del cliente"
        Me.uxColumnTipoClasificacionCliente.Width = 44
        '
        'uxColumnRevisadoComercialSiNo
        '
        Me.uxColumnRevisadoComercialSiNo.DataPropertyName = "RevisadoComercialSiNo"
        Me.uxColumnRevisadoComercialSiNo.HeaderText = "Revis. Comer."
        Me.uxColumnRevisadoComercialSiNo.Name = "uxColumnRevisadoComercialSiNo"
        Me.uxColumnRevisadoComercialSiNo.ReadOnly = True
        Me.uxColumnRevisadoComercialSiNo.ToolTipText = "Revisado Comercial"
        Me.uxColumnRevisadoComercialSiNo.Width = 44
        '
        'uxColumnNumeroContactos
        '
        Me.uxColumnNumeroContactos.DataPropertyName = "NumeroContactos"
        Me.uxColumnNumeroContactos.HeaderText = "Contactos"
        Me.uxColumnNumeroContactos.Name = "uxColumnNumeroContactos"
        Me.uxColumnNumeroContactos.ReadOnly = True
        Me.uxColumnNumeroContactos.Visible = False
        Me.uxColumnNumeroContactos.Width = 58
        '
        'uxColumnNumeroAgenda
        '
        Me.uxColumnNumeroAgenda.DataPropertyName = "NumeroAgenda"
        Me.uxColumnNumeroAgenda.HeaderText = "Agenda"
        Me.uxColumnNumeroAgenda.Name = "uxColumnNumeroAgenda"
        Me.uxColumnNumeroAgenda.ReadOnly = True
        Me.uxColumnNumeroAgenda.Visible = False
        Me.uxColumnNumeroAgenda.Width = 55
        '
        'uxColumnNumeroProyectos
        '
        Me.uxColumnNumeroProyectos.DataPropertyName = "NumeroProyectos"
        Me.uxColumnNumeroProyectos.HeaderText = "Proyectos"
        Me.uxColumnNumeroProyectos.Name = "uxColumnNumeroProyectos"
        Me.uxColumnNumeroProyectos.ReadOnly = True
        Me.uxColumnNumeroProyectos.Visible = False
        Me.uxColumnNumeroProyectos.Width = 55
        '
        'uxColumnNumeroProductos
        '
        Me.uxColumnNumeroProductos.DataPropertyName = "NumeroProductos"
        Me.uxColumnNumeroProductos.HeaderText = "Productos"
        Me.uxColumnNumeroProductos.Name = "uxColumnNumeroProductos"
        Me.uxColumnNumeroProductos.ReadOnly = True
        Me.uxColumnNumeroProductos.Visible = False
        Me.uxColumnNumeroProductos.Width = 55
        '
        'uxColumnNumeroEmpleados
        '
        Me.uxColumnNumeroEmpleados.DataPropertyName = "NumeroEmpleados"
        Me.uxColumnNumeroEmpleados.HeaderText = "Empleados"
        Me.uxColumnNumeroEmpleados.Name = "uxColumnNumeroEmpleados"
        Me.uxColumnNumeroEmpleados.ReadOnly = True
        Me.uxColumnNumeroEmpleados.Visible = False
        Me.uxColumnNumeroEmpleados.Width = 60
        '
        'uxColumnRevisado
        '
        Me.uxColumnRevisado.DataPropertyName = "Revisado"
        Me.uxColumnRevisado.HeaderText = "Revisado"
        Me.uxColumnRevisado.Name = "uxColumnRevisado"
        Me.uxColumnRevisado.ReadOnly = True
        Me.uxColumnRevisado.Visible = False
        '
        'uxColumnIdCRM
        '
        Me.uxColumnIdCRM.DataPropertyName = "IdCRM"
        Me.uxColumnIdCRM.HeaderText = "IdCRM"
        Me.uxColumnIdCRM.Name = "uxColumnIdCRM"
        Me.uxColumnIdCRM.ReadOnly = True
        Me.uxColumnIdCRM.Visible = False
        '
        'uxColumnTipoTamaño
        '
        Me.uxColumnTipoTamaño.DataPropertyName = "TipoTamaño"
        Me.uxColumnTipoTamaño.HeaderText = "Tamaño"
        Me.uxColumnTipoTamaño.Name = "uxColumnTipoTamaño"
        Me.uxColumnTipoTamaño.ReadOnly = True
        '
        'uxColumnTipoFormaJuridica
        '
        Me.uxColumnTipoFormaJuridica.DataPropertyName = "TipoFormaJuridica"
        Me.uxColumnTipoFormaJuridica.HeaderText = "Forma Juridica"
        Me.uxColumnTipoFormaJuridica.Name = "uxColumnTipoFormaJuridica"
        Me.uxColumnTipoFormaJuridica.ReadOnly = True
        '
        'uxColumnTipoTitularidad
        '
        Me.uxColumnTipoTitularidad.DataPropertyName = "TipoTitularidad"
        Me.uxColumnTipoTitularidad.HeaderText = "Titularidad"
        Me.uxColumnTipoTitularidad.Name = "uxColumnTipoTitularidad"
        Me.uxColumnTipoTitularidad.ReadOnly = True
        '
        'uxColumnClienteFormacionEmpresarial
        '
        Me.uxColumnClienteFormacionEmpresarial.DataPropertyName = "ClienteFormacionEmpresarial"
        Me.uxColumnClienteFormacionEmpresarial.HeaderText = "ClienteFormacionEmpresarial"
        Me.uxColumnClienteFormacionEmpresarial.Name = "uxColumnClienteFormacionEmpresarial"
        Me.uxColumnClienteFormacionEmpresarial.ReadOnly = True
        Me.uxColumnClienteFormacionEmpresarial.Visible = False
        '
        'uxlblProvieneCRMColor
        '
        Me.uxlblProvieneCRMColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblProvieneCRMColor.BackColor = System.Drawing.Color.PowderBlue
        Me.uxlblProvieneCRMColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxlblProvieneCRMColor.ForeColor = System.Drawing.Color.DarkGreen
        Me.uxlblProvieneCRMColor.Location = New System.Drawing.Point(3, 661)
        Me.uxlblProvieneCRMColor.Name = "uxlblProvieneCRMColor"
        Me.uxlblProvieneCRMColor.Size = New System.Drawing.Size(15, 15)
        Me.uxlblProvieneCRMColor.TabIndex = 50
        '
        'uxlblProvieneCRM
        '
        Me.uxlblProvieneCRM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblProvieneCRM.AutoSize = True
        Me.uxlblProvieneCRM.Location = New System.Drawing.Point(21, 662)
        Me.uxlblProvieneCRM.Name = "uxlblProvieneCRM"
        Me.uxlblProvieneCRM.Size = New System.Drawing.Size(74, 13)
        Me.uxlblProvieneCRM.TabIndex = 49
        Me.uxlblProvieneCRM.Text = "Proviene CRM"
        '
        'uxlblColaboradorColor
        '
        Me.uxlblColaboradorColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblColaboradorColor.BackColor = System.Drawing.Color.PaleGreen
        Me.uxlblColaboradorColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxlblColaboradorColor.ForeColor = System.Drawing.Color.DarkGreen
        Me.uxlblColaboradorColor.Location = New System.Drawing.Point(98, 661)
        Me.uxlblColaboradorColor.Name = "uxlblColaboradorColor"
        Me.uxlblColaboradorColor.Size = New System.Drawing.Size(15, 15)
        Me.uxlblColaboradorColor.TabIndex = 53
        '
        'uxlblColaborardor
        '
        Me.uxlblColaborardor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblColaborardor.AutoSize = True
        Me.uxlblColaborardor.Location = New System.Drawing.Point(116, 662)
        Me.uxlblColaborardor.Name = "uxlblColaborardor"
        Me.uxlblColaborardor.Size = New System.Drawing.Size(66, 13)
        Me.uxlblColaborardor.TabIndex = 52
        Me.uxlblColaborardor.Text = "Colaborador"
        '
        'uxlblRecuento
        '
        Me.uxlblRecuento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblRecuento.AutoSize = True
        Me.uxlblRecuento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxlblRecuento.Location = New System.Drawing.Point(188, 662)
        Me.uxlblRecuento.Name = "uxlblRecuento"
        Me.uxlblRecuento.Size = New System.Drawing.Size(2, 15)
        Me.uxlblRecuento.TabIndex = 51
        '
        'uxgbxFiltros
        '
        Me.uxgbxFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNumeroEmpleadosDesde)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNumeroEmpleadosHasta)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNegociaConvenio)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltRevisado)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltEstado)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltRevisadoComercial)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltZonas)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltOrigenCRM)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCentral)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNombre)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltEmailValido)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltSectores)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltIdTipoCentralDelegacion)
        Me.uxgbxFiltros.Controls.Add(Me.uxftlTitularidad)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltClasificacionCliente)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCif)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltIdTipoFormaJuridica)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCNAE)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltEmail)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltAsociado)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltIdTipoTamaño)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPoblacion)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltConAsociados)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltExcluidoNoticias)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCodigo)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNoAsociadoA)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPais)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltSector)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltProvincia)
        Me.uxgbxFiltros.Controls.Add(Me.uxchkNoAsociado)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltColaborador)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltZona)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltConsultor)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltComunidad)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTiposCliente)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, -2)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 185)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltNumeroEmpleadosDesde
        '
        Me.uxfltNumeroEmpleadosDesde.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNumeroEmpleadosDesde.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltNumeroEmpleadosDesde.CheckBox.AutoSize = True
        Me.uxfltNumeroEmpleadosDesde.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNumeroEmpleadosDesde.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNumeroEmpleadosDesde.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNumeroEmpleadosDesde.CheckBox.Size = New System.Drawing.Size(97, 17)
        Me.uxfltNumeroEmpleadosDesde.CheckBox.TabIndex = 0
        Me.uxfltNumeroEmpleadosDesde.CheckBox.Text = "Nº Emp. desde"
        Me.uxfltNumeroEmpleadosDesde.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNumeroEmpleadosDesde.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNumeroEmpleadosDesde.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltNumeroEmpleadosDesde.ForzarCero = True
        Me.uxfltNumeroEmpleadosDesde.Location = New System.Drawing.Point(503, 67)
        Me.uxfltNumeroEmpleadosDesde.MargenPanelControles = -20
        Me.uxfltNumeroEmpleadosDesde.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNumeroEmpleadosDesde.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNumeroEmpleadosDesde.Name = "uxfltNumeroEmpleadosDesde"
        Me.uxfltNumeroEmpleadosDesde.NombreParametro = "@NumeroEmpleadosDesde"
        Me.uxfltNumeroEmpleadosDesde.Size = New System.Drawing.Size(133, 24)
        Me.uxfltNumeroEmpleadosDesde.TabIndex = 27
        Me.uxfltNumeroEmpleadosDesde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltNumeroEmpleadosDesde.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Cultura
        Me.uxfltNumeroEmpleadosDesde.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Entero
        Me.uxfltNumeroEmpleadosDesde.Visible = False
        '
        'uxfltNumeroEmpleadosHasta
        '
        Me.uxfltNumeroEmpleadosHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNumeroEmpleadosHasta.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltNumeroEmpleadosHasta.CheckBox.AutoSize = True
        Me.uxfltNumeroEmpleadosHasta.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNumeroEmpleadosHasta.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNumeroEmpleadosHasta.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNumeroEmpleadosHasta.CheckBox.Size = New System.Drawing.Size(95, 17)
        Me.uxfltNumeroEmpleadosHasta.CheckBox.TabIndex = 0
        Me.uxfltNumeroEmpleadosHasta.CheckBox.Text = "Nº Emp. hasta"
        Me.uxfltNumeroEmpleadosHasta.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNumeroEmpleadosHasta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNumeroEmpleadosHasta.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltNumeroEmpleadosHasta.ForzarCero = True
        Me.uxfltNumeroEmpleadosHasta.Location = New System.Drawing.Point(646, 67)
        Me.uxfltNumeroEmpleadosHasta.MargenPanelControles = -20
        Me.uxfltNumeroEmpleadosHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNumeroEmpleadosHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNumeroEmpleadosHasta.Name = "uxfltNumeroEmpleadosHasta"
        Me.uxfltNumeroEmpleadosHasta.NombreParametro = "@NumeroEmpleadosHasta"
        Me.uxfltNumeroEmpleadosHasta.Size = New System.Drawing.Size(133, 24)
        Me.uxfltNumeroEmpleadosHasta.TabIndex = 28
        Me.uxfltNumeroEmpleadosHasta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxfltNumeroEmpleadosHasta.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Cultura
        Me.uxfltNumeroEmpleadosHasta.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Entero
        Me.uxfltNumeroEmpleadosHasta.Visible = False
        '
        'uxfltNegociaConvenio
        '
        Me.uxfltNegociaConvenio.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNegociaConvenio.CargarConSiNo = True
        Me.uxfltNegociaConvenio.CheckBox.AutoSize = True
        Me.uxfltNegociaConvenio.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNegociaConvenio.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNegociaConvenio.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNegociaConvenio.CheckBox.Size = New System.Drawing.Size(81, 17)
        Me.uxfltNegociaConvenio.CheckBox.TabIndex = 0
        Me.uxfltNegociaConvenio.CheckBox.Text = "Neg. Conv."
        Me.uxfltNegociaConvenio.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNegociaConvenio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNegociaConvenio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltNegociaConvenio.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltNegociaConvenio.Location = New System.Drawing.Point(879, 9)
        Me.uxfltNegociaConvenio.MargenPanelControles = -30
        Me.uxfltNegociaConvenio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNegociaConvenio.MiembroMostrar = ""
        Me.uxfltNegociaConvenio.MiembroValor = ""
        Me.uxfltNegociaConvenio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNegociaConvenio.Name = "uxfltNegociaConvenio"
        Me.uxfltNegociaConvenio.NombreParametro = "@NegociaConvenio"
        Me.uxfltNegociaConvenio.ProcSelect = ""
        Me.uxfltNegociaConvenio.Size = New System.Drawing.Size(120, 24)
        Me.uxfltNegociaConvenio.TabIndex = 17
        '
        'uxfltRevisado
        '
        Me.uxfltRevisado.BackColor = System.Drawing.Color.Transparent
        Me.uxfltRevisado.CheckBox.AutoSize = True
        Me.uxfltRevisado.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltRevisado.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltRevisado.CheckBox.Name = "uxchkFiltro"
        Me.uxfltRevisado.CheckBox.Size = New System.Drawing.Size(70, 17)
        Me.uxfltRevisado.CheckBox.TabIndex = 0
        Me.uxfltRevisado.CheckBox.Text = "Revisado"
        Me.uxfltRevisado.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltRevisado.ColorFoco = System.Drawing.Color.LightCyan
        uxCustomRowSector6.Nombre = "No"
        uxCustomRowSector6.Valor = CType(0, Long)
        Me.uxfltRevisado.CustomTable.Add(uxCustomRowSector6)
        uxCustomRowSector7.Nombre = "Si"
        uxCustomRowSector7.Valor = CType(1, Long)
        Me.uxfltRevisado.CustomTable.Add(uxCustomRowSector7)
        uxCustomRowSector8.Nombre = "Baja"
        uxCustomRowSector8.Valor = CType(2, Long)
        Me.uxfltRevisado.CustomTable.Add(uxCustomRowSector8)
        uxCustomRowSector9.Nombre = "Incompleto"
        uxCustomRowSector9.Valor = CType(3, Long)
        Me.uxfltRevisado.CustomTable.Add(uxCustomRowSector9)
        Me.uxfltRevisado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltRevisado.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltRevisado.Location = New System.Drawing.Point(879, 33)
        Me.uxfltRevisado.MargenPanelControles = -45
        Me.uxfltRevisado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltRevisado.MiembroMostrar = ""
        Me.uxfltRevisado.MiembroValor = ""
        Me.uxfltRevisado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltRevisado.Name = "uxfltRevisado"
        Me.uxfltRevisado.NombreParametro = "@Revisado"
        Me.uxfltRevisado.ProcSelect = ""
        Me.uxfltRevisado.Size = New System.Drawing.Size(120, 24)
        Me.uxfltRevisado.TabIndex = 16
        Me.uxfltRevisado.UsarCustomTable = True
        '
        'uxfltEstado
        '
        Me.uxfltEstado.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEstado.CheckBox.AutoSize = True
        Me.uxfltEstado.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEstado.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltEstado.CheckBox.Name = "uxchkFiltro"
        Me.uxfltEstado.CheckBox.Size = New System.Drawing.Size(59, 17)
        Me.uxfltEstado.CheckBox.TabIndex = 0
        Me.uxfltEstado.CheckBox.Text = "Estado"
        Me.uxfltEstado.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltEstado.ColorFoco = System.Drawing.Color.LightCyan
        uxCustomRowSector13.Nombre = "Cliente"
        uxCustomRowSector13.Valor = CType(0, Long)
        Me.uxfltEstado.CustomTable.Add(uxCustomRowSector13)
        uxCustomRowSector14.Nombre = "Precliente"
        uxCustomRowSector14.Valor = CType(1, Long)
        Me.uxfltEstado.CustomTable.Add(uxCustomRowSector14)
        Me.uxfltEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltEstado.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltEstado.Location = New System.Drawing.Point(6, 79)
        Me.uxfltEstado.MargenPanelControles = -55
        Me.uxfltEstado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltEstado.MiembroMostrar = ""
        Me.uxfltEstado.MiembroValor = ""
        Me.uxfltEstado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltEstado.Name = "uxfltEstado"
        Me.uxfltEstado.NombreParametro = "@Estado"
        Me.uxfltEstado.ProcSelect = ""
        Me.uxfltEstado.SeleccionarSiempre = True
        Me.uxfltEstado.Size = New System.Drawing.Size(159, 24)
        Me.uxfltEstado.TabIndex = 19
        Me.uxfltEstado.UsarComboEscribe = True
        Me.uxfltEstado.UsarCustomTable = True
        '
        'uxfltRevisadoComercial
        '
        Me.uxfltRevisadoComercial.BackColor = System.Drawing.Color.Transparent
        Me.uxfltRevisadoComercial.CargarConSiNo = True
        Me.uxfltRevisadoComercial.CheckBox.AutoSize = True
        Me.uxfltRevisadoComercial.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltRevisadoComercial.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltRevisadoComercial.CheckBox.Name = "uxchkFiltro"
        Me.uxfltRevisadoComercial.CheckBox.Size = New System.Drawing.Size(91, 17)
        Me.uxfltRevisadoComercial.CheckBox.TabIndex = 0
        Me.uxfltRevisadoComercial.CheckBox.Text = "Revis.Comer."
        Me.uxfltRevisadoComercial.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltRevisadoComercial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltRevisadoComercial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltRevisadoComercial.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltRevisadoComercial.Location = New System.Drawing.Point(879, 57)
        Me.uxfltRevisadoComercial.MargenPanelControles = -27
        Me.uxfltRevisadoComercial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltRevisadoComercial.MiembroMostrar = ""
        Me.uxfltRevisadoComercial.MiembroValor = ""
        Me.uxfltRevisadoComercial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltRevisadoComercial.Name = "uxfltRevisadoComercial"
        Me.uxfltRevisadoComercial.NombreParametro = "@RevisadoComercial"
        Me.uxfltRevisadoComercial.ProcSelect = ""
        Me.uxfltRevisadoComercial.Size = New System.Drawing.Size(120, 24)
        Me.uxfltRevisadoComercial.TabIndex = 24
        '
        'uxfltZonas
        '
        Me.uxfltZonas.BackColor = System.Drawing.Color.Transparent
        Me.uxfltZonas.CheckBox.AutoSize = True
        Me.uxfltZonas.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltZonas.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltZonas.CheckBox.Name = "uxchkFiltro"
        Me.uxfltZonas.CheckBox.Size = New System.Drawing.Size(113, 17)
        Me.uxfltZonas.CheckBox.TabIndex = 0
        Me.uxfltZonas.CheckBox.Text = "(Nombre del filtro)"
        Me.uxfltZonas.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltZonas.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltZonas.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltZonas.Location = New System.Drawing.Point(167, 78)
        Me.uxfltZonas.MargenPanelControles = -111
        Me.uxfltZonas.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltZonas.MiembroMostrar = Nothing
        Me.uxfltZonas.MiembroValor = Nothing
        Me.uxfltZonas.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltZonas.Name = "uxfltZonas"
        Me.uxfltZonas.NombreParametro = "@CadenaIdsZona"
        Me.uxfltZonas.ProcSelect = Nothing
        Me.uxfltZonas.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.uxfltZonas.Size = New System.Drawing.Size(160, 42)
        Me.uxfltZonas.TabIndex = 14
        Me.uxfltZonas.Visible = False
        '
        'uxfltOrigenCRM
        '
        Me.uxfltOrigenCRM.BackColor = System.Drawing.Color.Transparent
        Me.uxfltOrigenCRM.CargarConSiNo = True
        Me.uxfltOrigenCRM.CheckBox.AutoSize = True
        Me.uxfltOrigenCRM.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltOrigenCRM.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltOrigenCRM.CheckBox.Name = "uxchkFiltro"
        Me.uxfltOrigenCRM.CheckBox.Size = New System.Drawing.Size(72, 17)
        Me.uxfltOrigenCRM.CheckBox.TabIndex = 0
        Me.uxfltOrigenCRM.CheckBox.Text = "Orig.CRM"
        Me.uxfltOrigenCRM.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltOrigenCRM.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltOrigenCRM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltOrigenCRM.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltOrigenCRM.Location = New System.Drawing.Point(879, 81)
        Me.uxfltOrigenCRM.MargenPanelControles = -40
        Me.uxfltOrigenCRM.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltOrigenCRM.MiembroMostrar = ""
        Me.uxfltOrigenCRM.MiembroValor = ""
        Me.uxfltOrigenCRM.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltOrigenCRM.Name = "uxfltOrigenCRM"
        Me.uxfltOrigenCRM.NombreParametro = "@OrigenCRM"
        Me.uxfltOrigenCRM.ProcSelect = ""
        Me.uxfltOrigenCRM.Size = New System.Drawing.Size(120, 24)
        Me.uxfltOrigenCRM.TabIndex = 26
        '
        'uxfltCentral
        '
        Me.uxfltCentral.AnchoListBox = 0
        Me.uxfltCentral.AutoCargarDatos = True
        Me.uxfltCentral.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCentral.Buscador = True
        Me.uxfltCentral.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.CargarADemanda
        Me.uxfltCentral.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCentral.CheckBox.AutoSize = True
        Me.uxfltCentral.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCentral.CheckBox.Enabled = False
        Me.uxfltCentral.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCentral.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCentral.CheckBox.Size = New System.Drawing.Size(61, 17)
        Me.uxfltCentral.CheckBox.TabIndex = 0
        Me.uxfltCentral.CheckBox.Text = "Central"
        Me.uxfltCentral.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCentral.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCentral.ControlEnlazado = Nothing
        Me.uxfltCentral.DataTable = CType(Nothing, System.Data.DataTable)
        Me.uxfltCentral.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltCentral.GenerarCadenaFiltrado = False
        Me.uxfltCentral.GenerarParametros = False
        Me.uxfltCentral.IgnorarAcentos = False
        Me.uxfltCentral.LanzarClickBotonF4 = False
        Me.uxfltCentral.Location = New System.Drawing.Point(175, 155)
        Me.uxfltCentral.MargenPanelControles = -50
        Me.uxfltCentral.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCentral.MiembroFiltrar = Nothing
        Me.uxfltCentral.MiembroMostrar = "Nombre"
        Me.uxfltCentral.MiembroValor = "IdCliente"
        Me.uxfltCentral.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCentral.Name = "uxfltCentral"
        Me.uxfltCentral.NombreParametro = "@IdCentral"
        Me.uxfltCentral.NombreParametroFiltrado = "@Nombre"
        Me.uxfltCentral.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoCentralDelegacion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "513"))
        Me.uxfltCentral.ProcSelect = "up_fx_Clientes_Select_Corto"
        Me.uxfltCentral.Size = New System.Drawing.Size(276, 24)
        Me.uxfltCentral.TabIndex = 48
        Me.uxfltCentral.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCentral.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(943, 129)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar.Size = New System.Drawing.Size(58, 53)
        Me.uxbtnBuscar.TabIndex = 3
        Me.uxbtnBuscar.Tag = "Buscar"
        Me.uxbtnBuscar.Text = "Buscar"
        Me.uxbtnBuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxbtnBuscar.UseVisualStyleBackColor = True
        '
        'uxfltNombre
        '
        Me.uxfltNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltNombre.CheckBox.AutoSize = True
        Me.uxfltNombre.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombre.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNombre.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNombre.CheckBox.Size = New System.Drawing.Size(104, 17)
        Me.uxfltNombre.CheckBox.TabIndex = 0
        Me.uxfltNombre.CheckBox.Text = "Nombre/R.social"
        Me.uxfltNombre.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNombre.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltNombre.Location = New System.Drawing.Point(6, 9)
        Me.uxfltNombre.MargenPanelControles = -10
        Me.uxfltNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNombre.Name = "uxfltNombre"
        Me.uxfltNombre.NombreParametro = "@Nombre"
        Me.uxfltNombre.Size = New System.Drawing.Size(271, 24)
        Me.uxfltNombre.TabIndex = 0
        Me.uxfltNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNombre.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Cultura
        Me.uxfltNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfltEmailValido
        '
        Me.uxfltEmailValido.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEmailValido.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltEmailValido.CheckBox.AutoSize = True
        Me.uxfltEmailValido.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEmailValido.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltEmailValido.CheckBox.Name = "uxchkFiltro"
        Me.uxfltEmailValido.CheckBox.Size = New System.Drawing.Size(79, 17)
        Me.uxfltEmailValido.CheckBox.TabIndex = 0
        Me.uxfltEmailValido.CheckBox.Text = "Email válid."
        Me.uxfltEmailValido.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltEmailValido.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltEmailValido.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltEmailValido.Location = New System.Drawing.Point(673, 129)
        Me.uxfltEmailValido.MargenPanelControles = -40
        Me.uxfltEmailValido.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltEmailValido.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltEmailValido.Name = "uxfltEmailValido"
        Me.uxfltEmailValido.NombreParametro = "@EmailValido"
        Me.uxfltEmailValido.Size = New System.Drawing.Size(200, 24)
        Me.uxfltEmailValido.TabIndex = 47
        Me.uxfltEmailValido.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltEmailValido.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Cultura
        Me.uxfltEmailValido.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfltSectores
        '
        Me.uxfltSectores.AutoCargarDatos = True
        Me.uxfltSectores.BackColor = System.Drawing.Color.Transparent
        Me.uxfltSectores.CheckBox.AutoSize = True
        Me.uxfltSectores.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltSectores.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltSectores.CheckBox.Name = "uxchkFiltro"
        Me.uxfltSectores.CheckBox.Size = New System.Drawing.Size(113, 17)
        Me.uxfltSectores.CheckBox.TabIndex = 0
        Me.uxfltSectores.CheckBox.Text = "(Nombre del filtro)"
        Me.uxfltSectores.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltSectores.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltSectores.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltSectores.Location = New System.Drawing.Point(452, 55)
        Me.uxfltSectores.MargenPanelControles = -111
        Me.uxfltSectores.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltSectores.MiembroMostrar = "Sector"
        Me.uxfltSectores.MiembroValor = "IdSector"
        Me.uxfltSectores.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltSectores.Name = "uxfltSectores"
        Me.uxfltSectores.NombreParametro = "@CadenaIdsSector"
        Me.uxfltSectores.ProcSelect = "up_fx_Sectores_Select_Corto"
        Me.uxfltSectores.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.uxfltSectores.Size = New System.Drawing.Size(421, 49)
        Me.uxfltSectores.TabIndex = 13
        Me.uxfltSectores.Visible = False
        '
        'uxfltIdTipoCentralDelegacion
        '
        Me.uxfltIdTipoCentralDelegacion.AnadirElementoSinAsignar = True
        Me.uxfltIdTipoCentralDelegacion.AutoCargarDatos = True
        Me.uxfltIdTipoCentralDelegacion.BackColor = System.Drawing.Color.Transparent
        Me.uxfltIdTipoCentralDelegacion.CheckBox.AutoSize = True
        Me.uxfltIdTipoCentralDelegacion.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltIdTipoCentralDelegacion.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltIdTipoCentralDelegacion.CheckBox.Name = "uxchkFiltro"
        Me.uxfltIdTipoCentralDelegacion.CheckBox.Size = New System.Drawing.Size(96, 17)
        Me.uxfltIdTipoCentralDelegacion.CheckBox.TabIndex = 0
        Me.uxfltIdTipoCentralDelegacion.CheckBox.Text = "Central/Deleg."
        Me.uxfltIdTipoCentralDelegacion.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltIdTipoCentralDelegacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltIdTipoCentralDelegacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltIdTipoCentralDelegacion.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltIdTipoCentralDelegacion.Location = New System.Drawing.Point(6, 155)
        Me.uxfltIdTipoCentralDelegacion.MargenPanelControles = -20
        Me.uxfltIdTipoCentralDelegacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltIdTipoCentralDelegacion.MiembroMostrar = "Nombre"
        Me.uxfltIdTipoCentralDelegacion.MiembroValor = "IdTipo"
        Me.uxfltIdTipoCentralDelegacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltIdTipoCentralDelegacion.Name = "uxfltIdTipoCentralDelegacion"
        Me.uxfltIdTipoCentralDelegacion.NombreParametro = "@IdTipoCentralDelegacion"
        Me.uxfltIdTipoCentralDelegacion.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "100"))
        Me.uxfltIdTipoCentralDelegacion.ProcSelect = "up_fx_Tipos_Select"
        Me.uxfltIdTipoCentralDelegacion.SeleccionarSiempre = True
        Me.uxfltIdTipoCentralDelegacion.Size = New System.Drawing.Size(166, 24)
        Me.uxfltIdTipoCentralDelegacion.TabIndex = 33
        Me.uxfltIdTipoCentralDelegacion.UsarComboEscribe = True
        '
        'uxftlTitularidad
        '
        Me.uxftlTitularidad.AnadirElementoSinAsignar = True
        Me.uxftlTitularidad.AutoCargarDatos = True
        Me.uxftlTitularidad.BackColor = System.Drawing.Color.Transparent
        Me.uxftlTitularidad.CheckBox.AutoSize = True
        Me.uxftlTitularidad.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxftlTitularidad.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxftlTitularidad.CheckBox.Name = "uxchkFiltro"
        Me.uxftlTitularidad.CheckBox.Size = New System.Drawing.Size(76, 17)
        Me.uxftlTitularidad.CheckBox.TabIndex = 0
        Me.uxftlTitularidad.CheckBox.Text = "Titularidad"
        Me.uxftlTitularidad.CheckBox.UseVisualStyleBackColor = False
        Me.uxftlTitularidad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxftlTitularidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxftlTitularidad.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxftlTitularidad.Location = New System.Drawing.Point(452, 129)
        Me.uxftlTitularidad.MargenPanelControles = -40
        Me.uxftlTitularidad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxftlTitularidad.MiembroMostrar = "Nombre"
        Me.uxftlTitularidad.MiembroValor = "IdTipo"
        Me.uxftlTitularidad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxftlTitularidad.Name = "uxftlTitularidad"
        Me.uxftlTitularidad.NombreParametro = "@IdTipoTitularidad"
        Me.uxftlTitularidad.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "106"))
        Me.uxftlTitularidad.ProcSelect = "up_fx_Tipos_Select"
        Me.uxftlTitularidad.SeleccionarSiempre = True
        Me.uxftlTitularidad.Size = New System.Drawing.Size(217, 24)
        Me.uxftlTitularidad.TabIndex = 46
        Me.uxftlTitularidad.UsarComboEscribe = True
        '
        'uxfltClasificacionCliente
        '
        Me.uxfltClasificacionCliente.AutoCargarDatos = True
        Me.uxfltClasificacionCliente.BackColor = System.Drawing.Color.Transparent
        Me.uxfltClasificacionCliente.CheckBox.AutoSize = True
        Me.uxfltClasificacionCliente.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltClasificacionCliente.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltClasificacionCliente.CheckBox.Name = "uxchkFiltro"
        Me.uxfltClasificacionCliente.CheckBox.Size = New System.Drawing.Size(71, 17)
        Me.uxfltClasificacionCliente.CheckBox.TabIndex = 0
        Me.uxfltClasificacionCliente.CheckBox.Text = "Clasif.Cli."
        Me.uxfltClasificacionCliente.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltClasificacionCliente.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltClasificacionCliente.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltClasificacionCliente.Location = New System.Drawing.Point(216, 120)
        Me.uxfltClasificacionCliente.MargenPanelControles = -45
        Me.uxfltClasificacionCliente.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltClasificacionCliente.MiembroMostrar = "Nombre"
        Me.uxfltClasificacionCliente.MiembroValor = "IdTipo"
        Me.uxfltClasificacionCliente.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltClasificacionCliente.Name = "uxfltClasificacionCliente"
        Me.uxfltClasificacionCliente.NombreParametro = "@CadenaIdsTipoClasificacionCliente"
        Me.uxfltClasificacionCliente.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "97"))
        Me.uxfltClasificacionCliente.ProcSelect = "up_fx_Tipos_Select"
        Me.uxfltClasificacionCliente.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.uxfltClasificacionCliente.Size = New System.Drawing.Size(111, 35)
        Me.uxfltClasificacionCliente.TabIndex = 30
        '
        'uxfltCif
        '
        Me.uxfltCif.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCif.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCif.CheckBox.AutoSize = True
        Me.uxfltCif.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCif.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCif.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCif.CheckBox.Size = New System.Drawing.Size(43, 17)
        Me.uxfltCif.CheckBox.TabIndex = 0
        Me.uxfltCif.CheckBox.Text = "CIF"
        Me.uxfltCif.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCif.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCif.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltCif.Location = New System.Drawing.Point(279, 9)
        Me.uxfltCif.MargenPanelControles = -70
        Me.uxfltCif.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCif.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCif.Name = "uxfltCif"
        Me.uxfltCif.NombreParametro = "@DocumentoIdentificacion"
        Me.uxfltCif.Size = New System.Drawing.Size(111, 24)
        Me.uxfltCif.TabIndex = 4
        Me.uxfltCif.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCif.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Cultura
        Me.uxfltCif.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfltIdTipoFormaJuridica
        '
        Me.uxfltIdTipoFormaJuridica.AnadirElementoSinAsignar = True
        Me.uxfltIdTipoFormaJuridica.AutoCargarDatos = True
        Me.uxfltIdTipoFormaJuridica.BackColor = System.Drawing.Color.Transparent
        Me.uxfltIdTipoFormaJuridica.CheckBox.AutoSize = True
        Me.uxfltIdTipoFormaJuridica.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltIdTipoFormaJuridica.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltIdTipoFormaJuridica.CheckBox.Name = "uxchkFiltro"
        Me.uxfltIdTipoFormaJuridica.CheckBox.Size = New System.Drawing.Size(90, 17)
        Me.uxfltIdTipoFormaJuridica.CheckBox.TabIndex = 0
        Me.uxfltIdTipoFormaJuridica.CheckBox.Text = "Form.Jurídica"
        Me.uxfltIdTipoFormaJuridica.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltIdTipoFormaJuridica.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltIdTipoFormaJuridica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltIdTipoFormaJuridica.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltIdTipoFormaJuridica.Location = New System.Drawing.Point(452, 105)
        Me.uxfltIdTipoFormaJuridica.MargenPanelControles = -20
        Me.uxfltIdTipoFormaJuridica.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltIdTipoFormaJuridica.MiembroMostrar = "Nombre"
        Me.uxfltIdTipoFormaJuridica.MiembroValor = "IdTipo"
        Me.uxfltIdTipoFormaJuridica.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltIdTipoFormaJuridica.Name = "uxfltIdTipoFormaJuridica"
        Me.uxfltIdTipoFormaJuridica.NombreParametro = "@IdTipoFormaJuridica"
        Me.uxfltIdTipoFormaJuridica.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "101"))
        Me.uxfltIdTipoFormaJuridica.ProcSelect = "up_fx_Tipos_Select"
        Me.uxfltIdTipoFormaJuridica.SeleccionarSiempre = True
        Me.uxfltIdTipoFormaJuridica.Size = New System.Drawing.Size(272, 24)
        Me.uxfltIdTipoFormaJuridica.TabIndex = 34
        Me.uxfltIdTipoFormaJuridica.UsarComboEscribe = True
        '
        'uxfltCNAE
        '
        Me.uxfltCNAE.AnchoListBox = 0
        Me.uxfltCNAE.AutoCargarDatos = True
        Me.uxfltCNAE.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCNAE.Buscador = True
        Me.uxfltCNAE.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.CargarADemanda
        Me.uxfltCNAE.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCNAE.CheckBox.AutoSize = True
        Me.uxfltCNAE.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCNAE.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCNAE.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCNAE.CheckBox.Size = New System.Drawing.Size(53, 17)
        Me.uxfltCNAE.CheckBox.TabIndex = 0
        Me.uxfltCNAE.CheckBox.Text = "CNAE"
        Me.uxfltCNAE.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCNAE.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCNAE.ControlEnlazado = Nothing
        Me.uxfltCNAE.DataTable = CType(Nothing, System.Data.DataTable)
        Me.uxfltCNAE.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltCNAE.IgnorarAcentos = False
        Me.uxfltCNAE.LanzarClickBotonF4 = False
        Me.uxfltCNAE.Location = New System.Drawing.Point(604, 31)
        Me.uxfltCNAE.MargenPanelControles = -63
        Me.uxfltCNAE.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCNAE.MiembroFiltrar = Nothing
        Me.uxfltCNAE.MiembroMostrar = "NombreCod"
        Me.uxfltCNAE.MiembroValor = "idcnae"
        Me.uxfltCNAE.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCNAE.Name = "uxfltCNAE"
        Me.uxfltCNAE.NombreParametro = "@IdCNAE"
        Me.uxfltCNAE.NombreParametroFiltrado = "@NombreCod"
        Me.uxfltCNAE.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@ConAsociados", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxfltCNAE.ProcSelect = "up_fx_Cnaes_Select"
        Me.uxfltCNAE.Size = New System.Drawing.Size(269, 24)
        Me.uxfltCNAE.TabIndex = 45
        Me.uxfltCNAE.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCNAE.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfltEmail
        '
        Me.uxfltEmail.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltEmail.CheckBox.AutoSize = True
        Me.uxfltEmail.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEmail.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltEmail.CheckBox.Name = "uxchkFiltro"
        Me.uxfltEmail.CheckBox.Size = New System.Drawing.Size(50, 17)
        Me.uxfltEmail.CheckBox.TabIndex = 0
        Me.uxfltEmail.CheckBox.Text = "Email"
        Me.uxfltEmail.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltEmail.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltEmail.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltEmail.Location = New System.Drawing.Point(673, 9)
        Me.uxfltEmail.MargenPanelControles = -60
        Me.uxfltEmail.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltEmail.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltEmail.Name = "uxfltEmail"
        Me.uxfltEmail.NombreParametro = "@Email"
        Me.uxfltEmail.Size = New System.Drawing.Size(200, 24)
        Me.uxfltEmail.TabIndex = 5
        Me.uxfltEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltEmail.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Cultura
        Me.uxfltEmail.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfltAsociado
        '
        Me.uxfltAsociado.AnchoListBox = 0
        Me.uxfltAsociado.AutoCargarDatos = True
        Me.uxfltAsociado.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAsociado.Buscador = True
        Me.uxfltAsociado.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.CargarADemanda
        Me.uxfltAsociado.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltAsociado.CheckBox.AutoSize = True
        Me.uxfltAsociado.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltAsociado.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltAsociado.CheckBox.Name = "uxchkFiltro"
        Me.uxfltAsociado.CheckBox.Size = New System.Drawing.Size(78, 17)
        Me.uxfltAsociado.CheckBox.TabIndex = 0
        Me.uxfltAsociado.CheckBox.Text = "Asociado a"
        Me.uxfltAsociado.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltAsociado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltAsociado.ControlEnlazado = Nothing
        Me.uxfltAsociado.DataTable = CType(Nothing, System.Data.DataTable)
        Me.uxfltAsociado.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltAsociado.GenerarCadenaFiltrado = False
        Me.uxfltAsociado.GenerarParametros = False
        Me.uxfltAsociado.IgnorarAcentos = False
        Me.uxfltAsociado.LanzarClickBotonF4 = False
        Me.uxfltAsociado.Location = New System.Drawing.Point(452, 154)
        Me.uxfltAsociado.MargenPanelControles = -33
        Me.uxfltAsociado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltAsociado.MiembroFiltrar = Nothing
        Me.uxfltAsociado.MiembroMostrar = "Nombre"
        Me.uxfltAsociado.MiembroValor = "IdCliente"
        Me.uxfltAsociado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltAsociado.Name = "uxfltAsociado"
        Me.uxfltAsociado.NombreParametro = "@IdAsociadoA"
        Me.uxfltAsociado.NombreParametroFiltrado = "@Nombre"
        Me.uxfltAsociado.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@ConAsociados", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxfltAsociado.ProcSelect = "up_fx_Clientes_Select"
        Me.uxfltAsociado.Size = New System.Drawing.Size(301, 24)
        Me.uxfltAsociado.TabIndex = 35
        Me.uxfltAsociado.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltAsociado.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfltIdTipoTamaño
        '
        Me.uxfltIdTipoTamaño.AutoCargarDatos = True
        Me.uxfltIdTipoTamaño.BackColor = System.Drawing.Color.Transparent
        Me.uxfltIdTipoTamaño.CheckBox.AutoSize = True
        Me.uxfltIdTipoTamaño.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltIdTipoTamaño.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltIdTipoTamaño.CheckBox.Name = "uxchkFiltro"
        Me.uxfltIdTipoTamaño.CheckBox.Size = New System.Drawing.Size(64, 17)
        Me.uxfltIdTipoTamaño.CheckBox.TabIndex = 0
        Me.uxfltIdTipoTamaño.CheckBox.Text = "Tamaño"
        Me.uxfltIdTipoTamaño.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltIdTipoTamaño.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltIdTipoTamaño.Estilo = Recursos.FiltroBase.EstiloControl.BotonOculto
        Me.uxfltIdTipoTamaño.Location = New System.Drawing.Point(330, 100)
        Me.uxfltIdTipoTamaño.MargenPanelControles = 0
        Me.uxfltIdTipoTamaño.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltIdTipoTamaño.MiembroMostrar = "Nombre"
        Me.uxfltIdTipoTamaño.MiembroValor = "IdTipo"
        Me.uxfltIdTipoTamaño.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltIdTipoTamaño.Name = "uxfltIdTipoTamaño"
        Me.uxfltIdTipoTamaño.NombreParametro = "@CadenaIdsTipoTamaño"
        Me.uxfltIdTipoTamaño.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "99"))
        Me.uxfltIdTipoTamaño.ProcSelect = "up_fx_Tipos_Select"
        Me.uxfltIdTipoTamaño.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.uxfltIdTipoTamaño.Size = New System.Drawing.Size(121, 54)
        Me.uxfltIdTipoTamaño.TabIndex = 44
        '
        'uxfltPoblacion
        '
        Me.uxfltPoblacion.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPoblacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltPoblacion.CheckBox.AutoSize = True
        Me.uxfltPoblacion.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPoblacion.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPoblacion.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPoblacion.CheckBox.Size = New System.Drawing.Size(71, 17)
        Me.uxfltPoblacion.CheckBox.TabIndex = 0
        Me.uxfltPoblacion.CheckBox.Text = "Población"
        Me.uxfltPoblacion.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPoblacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPoblacion.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltPoblacion.Location = New System.Drawing.Point(6, 32)
        Me.uxfltPoblacion.MargenPanelControles = -45
        Me.uxfltPoblacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPoblacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPoblacion.Name = "uxfltPoblacion"
        Me.uxfltPoblacion.NombreParametro = "@Poblacion"
        Me.uxfltPoblacion.Size = New System.Drawing.Size(181, 24)
        Me.uxfltPoblacion.TabIndex = 6
        Me.uxfltPoblacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltPoblacion.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Cultura
        Me.uxfltPoblacion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfltConAsociados
        '
        Me.uxfltConAsociados.BackColor = System.Drawing.Color.Transparent
        Me.uxfltConAsociados.CargarConSiNo = True
        Me.uxfltConAsociados.CheckBox.AutoSize = True
        Me.uxfltConAsociados.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltConAsociados.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltConAsociados.CheckBox.Name = "uxchkFiltro"
        Me.uxfltConAsociados.CheckBox.Size = New System.Drawing.Size(96, 17)
        Me.uxfltConAsociados.CheckBox.TabIndex = 0
        Me.uxfltConAsociados.CheckBox.Text = "Con Asociados"
        Me.uxfltConAsociados.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltConAsociados.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltConAsociados.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltConAsociados.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltConAsociados.Location = New System.Drawing.Point(792, 154)
        Me.uxfltConAsociados.MargenPanelControles = -20
        Me.uxfltConAsociados.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltConAsociados.MiembroMostrar = ""
        Me.uxfltConAsociados.MiembroValor = ""
        Me.uxfltConAsociados.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltConAsociados.Name = "uxfltConAsociados"
        Me.uxfltConAsociados.NombreParametro = "@ConAsociados"
        Me.uxfltConAsociados.ProcSelect = ""
        Me.uxfltConAsociados.Size = New System.Drawing.Size(126, 24)
        Me.uxfltConAsociados.TabIndex = 36
        '
        'uxfltExcluidoNoticias
        '
        Me.uxfltExcluidoNoticias.BackColor = System.Drawing.Color.Transparent
        Me.uxfltExcluidoNoticias.CargarConSiNo = True
        Me.uxfltExcluidoNoticias.CheckBox.AutoSize = True
        Me.uxfltExcluidoNoticias.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltExcluidoNoticias.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltExcluidoNoticias.CheckBox.Name = "uxchkFiltro"
        Me.uxfltExcluidoNoticias.CheckBox.Size = New System.Drawing.Size(84, 17)
        Me.uxfltExcluidoNoticias.CheckBox.TabIndex = 0
        Me.uxfltExcluidoNoticias.CheckBox.Text = "Exc.Noticias"
        Me.uxfltExcluidoNoticias.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltExcluidoNoticias.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltExcluidoNoticias.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltExcluidoNoticias.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltExcluidoNoticias.Location = New System.Drawing.Point(753, 105)
        Me.uxfltExcluidoNoticias.MargenPanelControles = -30
        Me.uxfltExcluidoNoticias.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltExcluidoNoticias.MiembroMostrar = ""
        Me.uxfltExcluidoNoticias.MiembroValor = ""
        Me.uxfltExcluidoNoticias.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltExcluidoNoticias.Name = "uxfltExcluidoNoticias"
        Me.uxfltExcluidoNoticias.NombreParametro = "@ExcluidoNoticias"
        Me.uxfltExcluidoNoticias.ProcSelect = ""
        Me.uxfltExcluidoNoticias.Size = New System.Drawing.Size(120, 24)
        Me.uxfltExcluidoNoticias.TabIndex = 15
        '
        'uxfltCodigo
        '
        Me.uxfltCodigo.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCodigo.CheckBox.AutoSize = True
        Me.uxfltCodigo.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCodigo.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCodigo.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCodigo.CheckBox.Size = New System.Drawing.Size(47, 17)
        Me.uxfltCodigo.CheckBox.TabIndex = 0
        Me.uxfltCodigo.CheckBox.Text = "C.P."
        Me.uxfltCodigo.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCodigo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCodigo.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltCodigo.Location = New System.Drawing.Point(190, 32)
        Me.uxfltCodigo.MargenPanelControles = -70
        Me.uxfltCodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCodigo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCodigo.Name = "uxfltCodigo"
        Me.uxfltCodigo.NombreParametro = "@CP"
        Me.uxfltCodigo.Size = New System.Drawing.Size(87, 24)
        Me.uxfltCodigo.TabIndex = 7
        Me.uxfltCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCodigo.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Cultura
        Me.uxfltCodigo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfltNoAsociadoA
        '
        Me.uxfltNoAsociadoA.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNoAsociadoA.CargarConSiNo = True
        Me.uxfltNoAsociadoA.CheckBox.AutoSize = True
        Me.uxfltNoAsociadoA.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNoAsociadoA.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNoAsociadoA.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNoAsociadoA.CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.uxfltNoAsociadoA.CheckBox.TabIndex = 0
        Me.uxfltNoAsociadoA.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNoAsociadoA.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNoAsociadoA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltNoAsociadoA.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltNoAsociadoA.GenerarCadenaFiltrado = False
        Me.uxfltNoAsociadoA.GenerarParametros = False
        Me.uxfltNoAsociadoA.Location = New System.Drawing.Point(753, 154)
        Me.uxfltNoAsociadoA.MargenPanelControles = -111
        Me.uxfltNoAsociadoA.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNoAsociadoA.MiembroMostrar = ""
        Me.uxfltNoAsociadoA.MiembroValor = ""
        Me.uxfltNoAsociadoA.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNoAsociadoA.Name = "uxfltNoAsociadoA"
        Me.uxfltNoAsociadoA.NombreParametro = "@NoAsociadoA"
        Me.uxfltNoAsociadoA.ProcSelect = ""
        Me.uxfltNoAsociadoA.Size = New System.Drawing.Size(37, 24)
        Me.uxfltNoAsociadoA.TabIndex = 38
        '
        'uxfltPais
        '
        Me.uxfltPais.AutoCargarDatos = True
        Me.uxfltPais.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPais.CheckBox.AutoSize = True
        Me.uxfltPais.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPais.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPais.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPais.CheckBox.Size = New System.Drawing.Size(45, 17)
        Me.uxfltPais.CheckBox.TabIndex = 0
        Me.uxfltPais.CheckBox.Text = "País"
        Me.uxfltPais.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPais.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltPais.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltPais.Location = New System.Drawing.Point(330, 54)
        Me.uxfltPais.MargenPanelControles = -70
        Me.uxfltPais.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPais.MiembroMostrar = "nombre"
        Me.uxfltPais.MiembroValor = "idPais"
        Me.uxfltPais.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPais.Name = "uxfltPais"
        Me.uxfltPais.NombreParametro = "@IdPais"
        Me.uxfltPais.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@Activo", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxfltPais.ProcSelect = "up_fx_Paises_Select"
        Me.uxfltPais.SeleccionarSiempre = True
        Me.uxfltPais.Size = New System.Drawing.Size(121, 24)
        Me.uxfltPais.TabIndex = 43
        Me.uxfltPais.UsarComboEscribe = True
        '
        'uxfltSector
        '
        Me.uxfltSector.BackColor = System.Drawing.Color.Transparent
        Me.uxfltSector.CheckBox.AutoSize = True
        Me.uxfltSector.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltSector.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltSector.CheckBox.Name = "uxchkFiltro"
        Me.uxfltSector.CheckBox.Size = New System.Drawing.Size(57, 17)
        Me.uxfltSector.CheckBox.TabIndex = 0
        Me.uxfltSector.CheckBox.Text = "Sector"
        Me.uxfltSector.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltSector.ColorFoco = System.Drawing.Color.LightCyan
        uxCustomRowSector10.Nombre = "No Sectorial"
        uxCustomRowSector10.Valor = CType(0, Long)
        Me.uxfltSector.CustomTable.Add(uxCustomRowSector10)
        uxCustomRowSector12.Nombre = "Unisectorial"
        uxCustomRowSector12.Valor = CType(1, Long)
        Me.uxfltSector.CustomTable.Add(uxCustomRowSector12)
        uxCustomRowSector11.Nombre = "Multisectorial"
        uxCustomRowSector11.Valor = CType(2, Long)
        Me.uxfltSector.CustomTable.Add(uxCustomRowSector11)
        uxCustomRowSector15.Nombre = "Intersectorial"
        uxCustomRowSector15.Valor = CType(3, Long)
        Me.uxfltSector.CustomTable.Add(uxCustomRowSector15)
        uxCustomRowSector16.Nombre = "Con sector:"
        uxCustomRowSector16.Valor = CType(4, Long)
        Me.uxfltSector.CustomTable.Add(uxCustomRowSector16)
        Me.uxfltSector.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltSector.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltSector.Location = New System.Drawing.Point(452, 31)
        Me.uxfltSector.MargenPanelControles = -60
        Me.uxfltSector.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltSector.MiembroMostrar = ""
        Me.uxfltSector.MiembroValor = ""
        Me.uxfltSector.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltSector.Name = "uxfltSector"
        Me.uxfltSector.NombreParametro = "@IdSector"
        Me.uxfltSector.ProcSelect = ""
        Me.uxfltSector.Size = New System.Drawing.Size(149, 24)
        Me.uxfltSector.TabIndex = 12
        Me.uxfltSector.UsarCustomTable = True
        '
        'uxfltProvincia
        '
        Me.uxfltProvincia.AutoCargarDatos = True
        Me.uxfltProvincia.BackColor = System.Drawing.Color.Transparent
        Me.uxfltProvincia.CheckBox.AutoSize = True
        Me.uxfltProvincia.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltProvincia.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltProvincia.CheckBox.Name = "uxchkFiltro"
        Me.uxfltProvincia.CheckBox.Size = New System.Drawing.Size(69, 17)
        Me.uxfltProvincia.CheckBox.TabIndex = 0
        Me.uxfltProvincia.CheckBox.Text = "Provincia"
        Me.uxfltProvincia.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltProvincia.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltProvincia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltProvincia.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltProvincia.Location = New System.Drawing.Point(279, 32)
        Me.uxfltProvincia.MargenPanelControles = -50
        Me.uxfltProvincia.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltProvincia.MiembroMostrar = "NombrePro"
        Me.uxfltProvincia.MiembroValor = "IdProvincia"
        Me.uxfltProvincia.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltProvincia.Name = "uxfltProvincia"
        Me.uxfltProvincia.NombreParametro = "@IdProvincia"
        Me.uxfltProvincia.ProcSelect = "up_fx_Provincias_Select"
        Me.uxfltProvincia.SeleccionarSiempre = True
        Me.uxfltProvincia.Size = New System.Drawing.Size(172, 24)
        Me.uxfltProvincia.TabIndex = 8
        Me.uxfltProvincia.UsarComboEscribe = True
        '
        'uxchkNoAsociado
        '
        Me.uxchkNoAsociado.AutoSize = True
        Me.uxchkNoAsociado.Location = New System.Drawing.Point(87, 102)
        Me.uxchkNoAsociado.Name = "uxchkNoAsociado"
        Me.uxchkNoAsociado.Size = New System.Drawing.Size(84, 17)
        Me.uxchkNoAsociado.TabIndex = 39
        Me.uxchkNoAsociado.Text = "No asociado"
        Me.uxchkNoAsociado.UseVisualStyleBackColor = True
        '
        'uxfltColaborador
        '
        Me.uxfltColaborador.BackColor = System.Drawing.Color.Transparent
        Me.uxfltColaborador.CargarConSiNo = True
        Me.uxfltColaborador.CheckBox.AutoSize = True
        Me.uxfltColaborador.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltColaborador.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltColaborador.CheckBox.Name = "uxchkFiltro"
        Me.uxfltColaborador.CheckBox.Size = New System.Drawing.Size(85, 17)
        Me.uxfltColaborador.CheckBox.TabIndex = 0
        Me.uxfltColaborador.CheckBox.Text = "Colaborador"
        Me.uxfltColaborador.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltColaborador.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltColaborador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxfltColaborador.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltColaborador.Location = New System.Drawing.Point(330, 77)
        Me.uxfltColaborador.MargenPanelControles = -32
        Me.uxfltColaborador.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltColaborador.MiembroMostrar = ""
        Me.uxfltColaborador.MiembroValor = ""
        Me.uxfltColaborador.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltColaborador.Name = "uxfltColaborador"
        Me.uxfltColaborador.NombreParametro = "@Colaborador"
        Me.uxfltColaborador.ProcSelect = ""
        Me.uxfltColaborador.Size = New System.Drawing.Size(121, 24)
        Me.uxfltColaborador.TabIndex = 42
        '
        'uxfltZona
        '
        Me.uxfltZona.BackColor = System.Drawing.Color.Transparent
        Me.uxfltZona.CheckBox.AutoSize = True
        Me.uxfltZona.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltZona.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltZona.CheckBox.Name = "uxchkFiltro"
        Me.uxfltZona.CheckBox.Size = New System.Drawing.Size(50, 17)
        Me.uxfltZona.CheckBox.TabIndex = 0
        Me.uxfltZona.CheckBox.Text = "Zona"
        Me.uxfltZona.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltZona.ColorFoco = System.Drawing.Color.LightCyan
        uxCustomRowTipoZona5.Nombre = "Provincial"
        uxCustomRowTipoZona5.Valor = CType(0, Long)
        Me.uxfltZona.CustomTable.Add(uxCustomRowTipoZona5)
        uxCustomRowTipoZona6.Nombre = "Estatal"
        uxCustomRowTipoZona6.Valor = CType(1, Long)
        Me.uxfltZona.CustomTable.Add(uxCustomRowTipoZona6)
        uxCustomRowTipoZona7.Nombre = "Varias CC.AA."
        uxCustomRowTipoZona7.Valor = CType(2, Long)
        Me.uxfltZona.CustomTable.Add(uxCustomRowTipoZona7)
        uxCustomRowTipoZona10.Nombre = "Autonómico"
        uxCustomRowTipoZona10.Valor = CType(3, Long)
        Me.uxfltZona.CustomTable.Add(uxCustomRowTipoZona10)
        uxCustomRowTipoZona11.Nombre = "Interprovincial"
        uxCustomRowTipoZona11.Valor = CType(4, Long)
        Me.uxfltZona.CustomTable.Add(uxCustomRowTipoZona11)
        uxCustomRowTipoZona8.Nombre = "Otros"
        uxCustomRowTipoZona8.Valor = CType(5, Long)
        Me.uxfltZona.CustomTable.Add(uxCustomRowTipoZona8)
        Me.uxfltZona.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltZona.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltZona.Location = New System.Drawing.Point(167, 55)
        Me.uxfltZona.MargenPanelControles = -60
        Me.uxfltZona.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltZona.MiembroMostrar = ""
        Me.uxfltZona.MiembroValor = ""
        Me.uxfltZona.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltZona.Name = "uxfltZona"
        Me.uxfltZona.NombreParametro = "@IdZona"
        Me.uxfltZona.ProcSelect = ""
        Me.uxfltZona.Size = New System.Drawing.Size(160, 24)
        Me.uxfltZona.TabIndex = 11
        Me.uxfltZona.UsarCustomTable = True
        '
        'uxfltConsultor
        '
        Me.uxfltConsultor.AutoCargarDatos = True
        Me.uxfltConsultor.BackColor = System.Drawing.Color.Transparent
        Me.uxfltConsultor.CheckBox.AutoSize = True
        Me.uxfltConsultor.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltConsultor.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltConsultor.CheckBox.Name = "uxchkFiltro"
        Me.uxfltConsultor.CheckBox.Size = New System.Drawing.Size(72, 17)
        Me.uxfltConsultor.CheckBox.TabIndex = 0
        Me.uxfltConsultor.CheckBox.Text = "Consultor"
        Me.uxfltConsultor.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltConsultor.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltConsultor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltConsultor.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltConsultor.Location = New System.Drawing.Point(393, 9)
        Me.uxfltConsultor.MargenPanelControles = -40
        Me.uxfltConsultor.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltConsultor.MiembroMostrar = "Nombre"
        Me.uxfltConsultor.MiembroValor = "IdPersonal"
        Me.uxfltConsultor.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltConsultor.Name = "uxfltConsultor"
        Me.uxfltConsultor.NombreParametro = "@IdConsultor"
        Me.uxfltConsultor.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@Consultor", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxfltConsultor.ProcSelect = "up_fx_Personal_Select"
        Me.uxfltConsultor.SeleccionarSiempre = True
        Me.uxfltConsultor.Size = New System.Drawing.Size(276, 24)
        Me.uxfltConsultor.TabIndex = 9
        Me.uxfltConsultor.UsarComboEscribe = True
        '
        'uxfltComunidad
        '
        Me.uxfltComunidad.AutoCargarDatos = True
        Me.uxfltComunidad.BackColor = System.Drawing.Color.Transparent
        Me.uxfltComunidad.CheckBox.AutoSize = True
        Me.uxfltComunidad.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltComunidad.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltComunidad.CheckBox.Name = "uxchkFiltro"
        Me.uxfltComunidad.CheckBox.Size = New System.Drawing.Size(79, 17)
        Me.uxfltComunidad.CheckBox.TabIndex = 0
        Me.uxfltComunidad.CheckBox.Text = "Comunidad"
        Me.uxfltComunidad.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltComunidad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltComunidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltComunidad.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltComunidad.Location = New System.Drawing.Point(6, 55)
        Me.uxfltComunidad.MargenPanelControles = -40
        Me.uxfltComunidad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltComunidad.MiembroMostrar = "Nombre"
        Me.uxfltComunidad.MiembroValor = "IdComunidad"
        Me.uxfltComunidad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltComunidad.Name = "uxfltComunidad"
        Me.uxfltComunidad.NombreParametro = "@IdComunidad"
        Me.uxfltComunidad.ProcSelect = "up_fx_Comunidades_Select"
        Me.uxfltComunidad.SeleccionarSiempre = True
        Me.uxfltComunidad.Size = New System.Drawing.Size(159, 24)
        Me.uxfltComunidad.TabIndex = 40
        Me.uxfltComunidad.UsarComboEscribe = True
        '
        'uxfltTiposCliente
        '
        Me.uxfltTiposCliente.AutoCargarDatos = True
        Me.uxfltTiposCliente.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTiposCliente.CheckBox.AutoSize = True
        Me.uxfltTiposCliente.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTiposCliente.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTiposCliente.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTiposCliente.CheckBox.Size = New System.Drawing.Size(82, 17)
        Me.uxfltTiposCliente.CheckBox.TabIndex = 0
        Me.uxfltTiposCliente.CheckBox.Text = "Tipo Cliente"
        Me.uxfltTiposCliente.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTiposCliente.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTiposCliente.Estilo = Recursos.FiltroBase.EstiloControl.BotonOculto
        Me.uxfltTiposCliente.Location = New System.Drawing.Point(6, 100)
        Me.uxfltTiposCliente.MargenPanelControles = 0
        Me.uxfltTiposCliente.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTiposCliente.MiembroMostrar = "TipoCliente"
        Me.uxfltTiposCliente.MiembroValor = "IdTipoCliente"
        Me.uxfltTiposCliente.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTiposCliente.Name = "uxfltTiposCliente"
        Me.uxfltTiposCliente.NombreParametro = "@CadenaIdsTipoCliente"
        Me.uxfltTiposCliente.ProcSelect = "up_TipoCliente_Select"
        Me.uxfltTiposCliente.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.uxfltTiposCliente.Size = New System.Drawing.Size(208, 54)
        Me.uxfltTiposCliente.TabIndex = 23
        '
        'uxToolStripGeneral
        '
        Me.uxToolStripGeneral.BackgroundImage = CType(resources.GetObject("uxToolStripGeneral.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripGeneral.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripGeneral.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripGeneral.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripGeneral.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonNuevo, Me.uxToolStripButtonVer, Me.uxToolStripButtonModificar, Me.uxToolStripButtonEliminar, Me.uxToolStripSeparator, Me.uxToolStripButtonSalir})
        Me.uxToolStripGeneral.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.uxToolStripGeneral.Location = New System.Drawing.Point(3, 0)
        Me.uxToolStripGeneral.Name = "uxToolStripGeneral"
        Me.uxToolStripGeneral.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripGeneral.Size = New System.Drawing.Size(128, 27)
        Me.uxToolStripGeneral.TabIndex = 0
        Me.uxToolStripGeneral.Text = "General"
        '
        'uxToolStripButtonNuevo
        '
        Me.uxToolStripButtonNuevo.AutoSize = False
        Me.uxToolStripButtonNuevo.AutoToolTip = False
        Me.uxToolStripButtonNuevo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonNuevo.Name = "uxToolStripButtonNuevo"
        Me.uxToolStripButtonNuevo.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonNuevo.Text = "Nuevo16"
        Me.uxToolStripButtonNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonNuevo.ToolTipText = "Nuevo"
        '
        'uxToolStripButtonVer
        '
        Me.uxToolStripButtonVer.AutoSize = False
        Me.uxToolStripButtonVer.AutoToolTip = False
        Me.uxToolStripButtonVer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVer.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.uxToolStripButtonVer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVer.Name = "uxToolStripButtonVer"
        Me.uxToolStripButtonVer.Size = New System.Drawing.Size(23, 24)
        Me.uxToolStripButtonVer.Text = "Ver16"
        Me.uxToolStripButtonVer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonVer.ToolTipText = "Ver"
        '
        'uxToolStripButtonModificar
        '
        Me.uxToolStripButtonModificar.AutoSize = False
        Me.uxToolStripButtonModificar.AutoToolTip = False
        Me.uxToolStripButtonModificar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonModificar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonModificar.Name = "uxToolStripButtonModificar"
        Me.uxToolStripButtonModificar.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonModificar.Text = "Modificar16"
        Me.uxToolStripButtonModificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonModificar.ToolTipText = "Modificar"
        '
        'uxToolStripButtonEliminar
        '
        Me.uxToolStripButtonEliminar.AutoSize = False
        Me.uxToolStripButtonEliminar.AutoToolTip = False
        Me.uxToolStripButtonEliminar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonEliminar.Name = "uxToolStripButtonEliminar"
        Me.uxToolStripButtonEliminar.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonEliminar.Text = "CheckNo16"
        Me.uxToolStripButtonEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonEliminar.ToolTipText = "Eliminar"
        '
        'uxToolStripSeparator
        '
        Me.uxToolStripSeparator.AutoSize = False
        Me.uxToolStripSeparator.Name = "uxToolStripSeparator"
        Me.uxToolStripSeparator.Size = New System.Drawing.Size(6, 24)
        '
        'uxToolStripButtonSalir
        '
        Me.uxToolStripButtonSalir.AutoSize = False
        Me.uxToolStripButtonSalir.AutoToolTip = False
        Me.uxToolStripButtonSalir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonSalir.Name = "uxToolStripButtonSalir"
        Me.uxToolStripButtonSalir.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonSalir.Text = "Salir16"
        Me.uxToolStripButtonSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonSalir.ToolTipText = "Salir"
        '
        'uxToolStripDatos
        '
        Me.uxToolStripDatos.BackgroundImage = CType(resources.GetObject("uxToolStripDatos.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripDatos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripDatos.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripDatos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripDatos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonFiltrar, Me.uxToolStripButtonBuscar})
        Me.uxToolStripDatos.Location = New System.Drawing.Point(162, 0)
        Me.uxToolStripDatos.Name = "uxToolStripDatos"
        Me.uxToolStripDatos.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripDatos.Size = New System.Drawing.Size(51, 27)
        Me.uxToolStripDatos.TabIndex = 1
        Me.uxToolStripDatos.Text = "Datos"
        '
        'uxToolStripButtonFiltrar
        '
        Me.uxToolStripButtonFiltrar.AutoSize = False
        Me.uxToolStripButtonFiltrar.AutoToolTip = False
        Me.uxToolStripButtonFiltrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonFiltrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonFiltrar.Name = "uxToolStripButtonFiltrar"
        Me.uxToolStripButtonFiltrar.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonFiltrar.Text = "CheckSi16"
        Me.uxToolStripButtonFiltrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonFiltrar.ToolTipText = "Mostrar/Ocultar Filtros"
        '
        'uxToolStripButtonBuscar
        '
        Me.uxToolStripButtonBuscar.AutoSize = False
        Me.uxToolStripButtonBuscar.AutoToolTip = False
        Me.uxToolStripButtonBuscar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonBuscar.Name = "uxToolStripButtonBuscar"
        Me.uxToolStripButtonBuscar.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonBuscar.Text = "Buscar16"
        Me.uxToolStripButtonBuscar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonBuscar.ToolTipText = "Buscar"
        '
        'ClientesTelrivelForm
        '
        Me.AbrirFormulariosModificacionConDobleClick = False
        Me.Alto = 300
        Me.AltoGrid = 470
        Me.Ancho = 300
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DarFormatoAlGrid = False
        Me.DoubleBuffered = True
        Me.EliminarRegistrosConTeclaDelete = False
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridModoSeleccion = Me.uxgrd
        Me.GridPrincipal = Me.uxgrd
        Me.GroupBoxFiltros = Me.uxgbxFiltros
        Me.InformacionCamposEspecificos.IdCampoEspecificoTipoPropietario = 4
        Me.InformacionCamposEspecificos.ModuloCamposEscpecificosActivo = True
        Me.InformacionNotificaciones.CampoDescripcionRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdIdentidad = Nothing
        Me.InformacionNotificaciones.CampoIdRegistro = Nothing
        Me.InformacionNotificaciones.CampoIdSociedad = Nothing
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "ClientesTelrivelForm"
        Me.NombreId = "@IdCliente"
        Me.NombreIdRegistro = "IdCliente"
        Me.NombreMostrarModoSeleccion = "Nombre"
        Me.NombreValorModoSeleccion = "IdCliente"
        Me.Posicion = New System.Drawing.Point(15, 15)
        Me.ProcDelete = "up_fx_Clientes_Delete"
        Me.ProcInsert = ""
        Me.ProcSelect = "up_fx_Clientes_Select"
        Me.ProcUpdate = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Cliente16"
        Me.Text = "Clientes / Pre-clientes"
        Me.ToolStripContainer = Me.uxToolStripContainer
        Me.ToolStripProgressBar = Me.uxToolStripProgressBar
        Me.ToolStripStatusLabelFiltro = Me.uxToolStripStatusLabelFiltro
        Me.ToolStripStatusLabelRegistros = Me.uxToolStripStatusLabelRegistros
        Me.uxToolStripContainer.BottomToolStripPanel.ResumeLayout(False)
        Me.uxToolStripContainer.BottomToolStripPanel.PerformLayout()
        Me.uxToolStripContainer.ContentPanel.ResumeLayout(False)
        Me.uxToolStripContainer.ContentPanel.PerformLayout()
        Me.uxToolStripContainer.TopToolStripPanel.ResumeLayout(False)
        Me.uxToolStripContainer.TopToolStripPanel.PerformLayout()
        Me.uxToolStripContainer.ResumeLayout(False)
        Me.uxToolStripContainer.PerformLayout()
        Me.uxStatusStrip.ResumeLayout(False)
        Me.uxStatusStrip.PerformLayout()
        CType(Me.uxgrdContratos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxFiltros.ResumeLayout(False)
        Me.uxgbxFiltros.PerformLayout()
        Me.uxToolStripGeneral.ResumeLayout(False)
        Me.uxToolStripGeneral.PerformLayout()
        Me.uxToolStripDatos.ResumeLayout(False)
        Me.uxToolStripDatos.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
