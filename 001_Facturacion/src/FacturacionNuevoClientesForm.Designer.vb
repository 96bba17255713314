Partial Class FacturacionNuevoClientesForm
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
    Friend WithEvents uxbtnSinAgrupar As System.Windows.Forms.Button
    Friend WithEvents uxbtnSeleccionarDiferencias As System.Windows.Forms.Button
    Friend WithEvents uxfltCentroFormacion As Recursos.FiltroCombo
    Friend WithEvents uxcmbFacturable As Recursos.FiltroCombo
    Friend WithEvents uxColumnIdEntidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAsesoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreEntidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAlumno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnInicioContrato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFinContrato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnContrato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoContrato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDiasPeriodo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHorasPeriodo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVerTarifas As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnUnidadesTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEsoAlumno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroFactura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnImporteFactura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDiferenciaImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnConsultor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNivelAgrupado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdProveedorBasicPymeCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdProveedorBasicPymeAsesoria As System.Windows.Forms.DataGridViewTextBoxColumn

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        DiseñoFacturacion.Construye(Me)
        ' The amount of an invoice made is edited in its grid.
        Me.uxgrdFacturacionReal.ReadOnly = False
    End Sub
End Class
