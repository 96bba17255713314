Partial Class OcupacionesProfesionalesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

#Region "Form Controls"

    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxTabControl As System.Windows.Forms.TabControl
    Friend WithEvents uxTabPageDatos As System.Windows.Forms.TabPage
    Friend WithEvents uxGroupBoxDocumentos As System.Windows.Forms.GroupBox
    Friend WithEvents uxbtnBorrarCertificadoProfesionalidad As System.Windows.Forms.Button
    Friend WithEvents uxbtnBorrarProgramaFormativo As System.Windows.Forms.Button
    Friend WithEvents uxbtnDesenlazarCertificadoProfesionalidad As System.Windows.Forms.Button
    Friend WithEvents uxlblEstadoCertificadoProfesionalidad As System.Windows.Forms.Label
    Friend WithEvents uxbtnDesenlazarProgramaFormativo As System.Windows.Forms.Button
    Friend WithEvents uxlblEstadoProgramaFormativo As System.Windows.Forms.Label
    Friend WithEvents uxbtnSeleccionarCertificadoProfesionalidad As System.Windows.Forms.Button
    Friend WithEvents uxbtnSeleccionarProgramaFormativo As System.Windows.Forms.Button
    Friend WithEvents uxlblCertificadoProfesionalidad As System.Windows.Forms.Label
    Friend WithEvents uxtxtCertificadoProfesionalidad As System.Windows.Forms.TextBox
    Friend WithEvents uxlblProgramaFormativo As System.Windows.Forms.Label
    Friend WithEvents uxtxtProgramaFormativo As System.Windows.Forms.TextBox
    Friend WithEvents uxpckFechaPrevistaHomologacionTelrivel As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxlblFechaPrevistaHomologacionTelrivel As System.Windows.Forms.Label
    Friend WithEvents uxcmbPublicarWebNovedades As Recursos.ComboBoxI
    Friend WithEvents uxlblPublicarWebNovedades As System.Windows.Forms.Label
    Friend WithEvents uxlblHorasDuracion As System.Windows.Forms.Label
    Friend WithEvents uxpckFechaHomologacionTelrivel As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxlblFechaHomologacionTelrivel As System.Windows.Forms.Label
    Friend WithEvents uxcmbHomolagacionTelrivel As Recursos.ComboBoxI
    Friend WithEvents uxlblHomologacionTelrivel As System.Windows.Forms.Label
    Friend WithEvents uxNumericUpDownDuracion As System.Windows.Forms.NumericUpDown
    Friend WithEvents uxlblDuracion As System.Windows.Forms.Label
    Friend WithEvents uxlblDescripcion As System.Windows.Forms.Label
    Friend WithEvents uxtxtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents uxlblEjemplo As System.Windows.Forms.Label
    Friend WithEvents uxlblCodigo As System.Windows.Forms.Label
    Friend WithEvents uxlblNombre As System.Windows.Forms.Label
    Friend WithEvents uxtxtNombre As System.Windows.Forms.TextBox
    Friend WithEvents uxlblPunto1 As System.Windows.Forms.Label
    Friend WithEvents uxlblPunto2 As System.Windows.Forms.Label
    Friend WithEvents uxTabPageProgramacionSemestral As System.Windows.Forms.TabPage
    Friend WithEvents uxgrdModulos As System.Windows.Forms.DataGridView
    Friend WithEvents uxNumericUpDownDiasEstimados As System.Windows.Forms.NumericUpDown
    Friend WithEvents uxNumericUpDownHoras As System.Windows.Forms.NumericUpDown
    Friend WithEvents uxNumericUpDownSemestre As System.Windows.Forms.NumericUpDown
    Friend WithEvents uxlblExamen As System.Windows.Forms.Label
    Friend WithEvents uxcmbExamen As System.Windows.Forms.ComboBox
    Friend WithEvents uxlblDiasEstimados As System.Windows.Forms.Label
    Friend WithEvents uxlblHoras As System.Windows.Forms.Label
    Friend WithEvents uxlblModulo As System.Windows.Forms.Label
    Friend WithEvents uxlblSemestre As System.Windows.Forms.Label
    Friend WithEvents uxbtnBajar As System.Windows.Forms.Button
    Friend WithEvents uxbtnSubir As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminar As System.Windows.Forms.Button
    Friend WithEvents uxbtnAñadir As System.Windows.Forms.Button
    Friend WithEvents uxbtnModificar As System.Windows.Forms.Button
    Friend WithEvents uxlblSeparador As System.Windows.Forms.Label
    Friend WithEvents uxtxtModulo As System.Windows.Forms.TextBox
    Friend WithEvents uxColumnIdModulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdExamen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnOrden As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSemestre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHoras As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDiasEstimados As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnExamen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxTabPageEnvioMateriales As System.Windows.Forms.TabPage
    Friend WithEvents uxbtnEliminarMaterialSemestre As System.Windows.Forms.Button
    Friend WithEvents uxbtnAñadirMaterialSemestre As System.Windows.Forms.Button
    Friend WithEvents uxbtnModificarMaterialSemestre As System.Windows.Forms.Button
    Friend WithEvents uxlblTipoMaterial As System.Windows.Forms.Label
    Friend WithEvents uxgrdMaterialesSemestre As System.Windows.Forms.DataGridView
    Friend WithEvents uxlblMaterial As System.Windows.Forms.Label
    Friend WithEvents uxcmbMaterial As System.Windows.Forms.ComboBox
    Friend WithEvents uxlblEnvio As System.Windows.Forms.Label
    Friend WithEvents uxcmbEnvio As System.Windows.Forms.ComboBox

#End Region

End Class
