Partial Class FacturacionForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

    Friend WithEvents uxToolStripContainer As System.Windows.Forms.ToolStripContainer
    Friend WithEvents uxStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents uxToolStripStatusLabelFiltro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripStatusLabelRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents uxGroupBoxFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbPeriodo As System.Windows.Forms.ComboBox
    Friend WithEvents uxchkPeriodo As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkAño As System.Windows.Forms.CheckBox
    Friend WithEvents uxToolStripGeneral As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripDatos As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonFiltrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxbtnBuscar As System.Windows.Forms.Button
    Friend WithEvents uxGroupBoxContratosAFacturar As System.Windows.Forms.GroupBox
    Friend WithEvents uxbtnExpandirTodo As System.Windows.Forms.Button
    Friend WithEvents uxgrdContratosAFacturar As System.Windows.Forms.DataGridView
    Friend WithEvents uxGroupBoxFacturacionReal As System.Windows.Forms.GroupBox
    Friend WithEvents uxgrdFacturacionReal As System.Windows.Forms.DataGridView
    Friend WithEvents uxoptPeriodoFormacion As System.Windows.Forms.RadioButton
    Friend WithEvents uxoptPeriodoFacturacion As System.Windows.Forms.RadioButton
    Friend WithEvents uxlblPeriodo As System.Windows.Forms.Label
    Friend WithEvents uxbtnEliminarDeBasicPyme As System.Windows.Forms.Button
    Friend WithEvents uxbtnPasarABasicPyme As System.Windows.Forms.Button
    Friend WithEvents uxNumericUpDownAño As System.Windows.Forms.NumericUpDown
    Friend WithEvents uxbtnAgruparTodo As System.Windows.Forms.Button
    Friend WithEvents uxMenuGridInferior As Recursos.MenuGrid
    Friend WithEvents uxMenuGridSuperior As Recursos.MenuGrid
    Friend WithEvents uxbtnDesfacturar As System.Windows.Forms.Button
    Friend WithEvents uxbtnFacturar As System.Windows.Forms.Button
    Friend WithEvents uxToolStripInformes As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonInformes As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxbtnBorrarFecha As System.Windows.Forms.Button
    Friend WithEvents uxbtnModificarFactura As System.Windows.Forms.Button
    Friend WithEvents uxColumnIdFacturacionBPyme As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdEntidadFR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreEntidadFR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroContratosFR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumFacturaBPymeFR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaFacturaFR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnImporteFR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFacCliBPFechaPago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFacCliBPImportePagado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroFacturaGlobe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumFacturaProveedorGlobe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaVencimientoGlobe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnImportePagadoGlobe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnExisteEnGlobe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaGeneracionXML As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFacturableCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdEntidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreEntidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAsesoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAlumno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnContrato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDiasPeriodo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHorasPeriodo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnUnidadesTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEsoAlumno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNivelAgrupado As System.Windows.Forms.DataGridViewTextBoxColumn

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        DiseñoFacturacion.Construye(Me)
    End Sub
End Class
