Imports Recursos

Partial Class ContabilidadAsientosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    Friend WithEvents uxStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents uxToolStripStatusLabelFiltro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripStatusLabelRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents uxgbxFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents uxToolStripGeneral As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents uxToolStripButtonSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripDatos As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonFiltrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonVer As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxbtnBuscar As System.Windows.Forms.Button
    Friend WithEvents uxToolStripContainer As System.Windows.Forms.ToolStripContainer
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxfltEjercicio As Recursos.FiltroCombo
    Friend WithEvents uxfltSociedad As FiltroComboSociedad
    Friend WithEvents uxfltFecha As Recursos.FiltroDateDesdeHasta
    Friend WithEvents uxfltDescripcionLinea As Recursos.FiltroText
    Friend WithEvents uxfltDescripcion As Recursos.FiltroText
    Friend WithEvents uxnudNumeroHasta As Recursos.LabelNumeric
    Friend WithEvents uxnudHaberHasta As Recursos.LabelNumeric
    Friend WithEvents uxnudDebeHasta As Recursos.LabelNumeric
    Friend WithEvents uxfltContrapartidaDesde As Recursos.FiltroText
    Friend WithEvents uxfltCuentaContableDesde As Recursos.FiltroText
    Friend WithEvents uxtxtContrapartidaHasta As Recursos.LabelText
    Friend WithEvents uxtxtCuentaContableHasta As Recursos.LabelText
    Friend WithEvents uxfltNumeroDesde As Recursos.FiltroNumeric
    Friend WithEvents uxfltDebeDesde As Recursos.FiltroNumeric
    Friend WithEvents uxfltHaberDesde As Recursos.FiltroNumeric

    Friend WithEvents uxToolStripOtros As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonRenumerarAsientos As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxSplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents uxpnlAcoplarFormulario As System.Windows.Forms.Panel
    Friend WithEvents uxToolStripButtonVisibilidadAsientos As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonVerLibroMayor As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxfltTrimestreHasta As Recursos.FiltroCombo
    Friend WithEvents uxgbxLeyenda As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblDescuadradoColor As System.Windows.Forms.Label
    Friend WithEvents uxlblDescuadrado As System.Windows.Forms.Label
    Friend WithEvents uxfltDescuadrado As Recursos.FiltroCombo
    Friend WithEvents uxToolStripButtonDuplicar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxfltTipoDeDiario As Recursos.FiltroCombo
    Friend WithEvents uxToolStripButtonVerDocumentoOrigen As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonModificarDocumentoOrigen As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxfltAsientos As Recursos.FiltroCombo
    Friend WithEvents uxfltCreado As Recursos.FiltroCombo
    Friend WithEvents uxColumnIdAsientoLinea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdSociedad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdEjercicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroAsientoProvisional As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroIntroduccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcionAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroOrden As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdCuentaContable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigoCuentaCotable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDebe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHaber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigoCuentaCotableContrapartida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescuadradoAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoDiario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
