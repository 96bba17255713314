<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProcesarImagenesModiForm
	Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

	'Form reemplaza a Dispose para limpiar la lista de componentes.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Requerido por el Diseñador de Windows Forms
	Private components As System.ComponentModel.IContainer

	'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
	'Se puede modificar usando el Diseñador de Windows Forms.  
	'No lo modifique con el editor de código.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
		Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
		Me.uxbtnGuardar = New System.Windows.Forms.Button
		Me.uxbtnSalir = New System.Windows.Forms.Button
		Me.uxgbx = New System.Windows.Forms.GroupBox
		Me.uxbtnEscanear = New System.Windows.Forms.Button
		Me.uxRadioDirectorio = New System.Windows.Forms.RadioButton
		Me.uxRadioEscanear = New System.Windows.Forms.RadioButton
		Me.uxbtnConfiguracion = New System.Windows.Forms.Button
		Me.uxbtnExaminar = New System.Windows.Forms.Button
		Me.uxtxtDirectorioOrigen = New Recursos.LabelText
		Me.uxgrd = New System.Windows.Forms.DataGridView
		Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
		Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
		Me.uxColumnSeleccionar = New System.Windows.Forms.DataGridViewCheckBoxColumn
		Me.uxColumnDireccion = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.uxColumnCarpeta = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.uxColumnArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.uxColumnRegistro = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.uxColumnIdTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.uxColumnIdRegistro = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.uxColumnCodigoBarras = New System.Windows.Forms.DataGridViewTextBoxColumn
		CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.uxgbx.SuspendLayout()
		CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'uxbtnGuardar
		'
		Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.uxbtnGuardar.Location = New System.Drawing.Point(834, 422)
		Me.uxbtnGuardar.Name = "uxbtnGuardar"
		Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
		Me.uxbtnGuardar.TabIndex = 1
		Me.uxbtnGuardar.Tag = "Guardar"
		Me.uxbtnGuardar.Text = "Guardar"
		Me.uxbtnGuardar.UseVisualStyleBackColor = True
		Me.uxbtnGuardar.Visible = False
		'
		'uxbtnSalir
		'
		Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.uxbtnSalir.Location = New System.Drawing.Point(900, 422)
		Me.uxbtnSalir.Name = "uxbtnSalir"
		Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
		Me.uxbtnSalir.TabIndex = 2
		Me.uxbtnSalir.Tag = "Salir"
		Me.uxbtnSalir.Text = "Salir"
		Me.uxbtnSalir.UseVisualStyleBackColor = True
		Me.uxbtnSalir.Visible = False
		'
		'uxgbx
		'
		Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.uxgbx.Controls.Add(Me.uxbtnEscanear)
		Me.uxgbx.Controls.Add(Me.uxRadioDirectorio)
		Me.uxgbx.Controls.Add(Me.uxRadioEscanear)
		Me.uxgbx.Controls.Add(Me.uxbtnConfiguracion)
		Me.uxgbx.Controls.Add(Me.uxbtnExaminar)
		Me.uxgbx.Controls.Add(Me.uxtxtDirectorioOrigen)
		Me.uxgbx.Controls.Add(Me.uxgrd)
		Me.uxgbx.Location = New System.Drawing.Point(6, 6)
		Me.uxgbx.Name = "uxgbx"
		Me.uxgbx.Size = New System.Drawing.Size(954, 452)
		Me.uxgbx.TabIndex = 0
		Me.uxgbx.TabStop = False
		Me.uxgbx.Text = "Datos de los archivos"
		'
		'uxbtnEscanear
		'
		Me.uxbtnEscanear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.uxbtnEscanear.Enabled = False
		Me.uxbtnEscanear.Location = New System.Drawing.Point(915, 20)
		Me.uxbtnEscanear.Name = "uxbtnEscanear"
		Me.uxbtnEscanear.Size = New System.Drawing.Size(32, 24)
		Me.uxbtnEscanear.TabIndex = 15
		Me.uxbtnEscanear.Tag = "Escaner16"
		Me.uxbtnEscanear.UseVisualStyleBackColor = True
		'
		'uxRadioDirectorio
		'
		Me.uxRadioDirectorio.AutoSize = True
		Me.uxRadioDirectorio.Checked = True
		Me.uxRadioDirectorio.Location = New System.Drawing.Point(7, 23)
		Me.uxRadioDirectorio.Name = "uxRadioDirectorio"
		Me.uxRadioDirectorio.Size = New System.Drawing.Size(71, 17)
		Me.uxRadioDirectorio.TabIndex = 14
		Me.uxRadioDirectorio.TabStop = True
		Me.uxRadioDirectorio.Text = "Directorio"
		Me.uxRadioDirectorio.UseVisualStyleBackColor = True
		'
		'uxRadioEscanear
		'
		Me.uxRadioEscanear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.uxRadioEscanear.AutoSize = True
		Me.uxRadioEscanear.Location = New System.Drawing.Point(844, 23)
		Me.uxRadioEscanear.Name = "uxRadioEscanear"
		Me.uxRadioEscanear.Size = New System.Drawing.Size(69, 17)
		Me.uxRadioEscanear.TabIndex = 13
		Me.uxRadioEscanear.Text = "Escanear"
		Me.uxRadioEscanear.UseVisualStyleBackColor = True
		'
		'uxbtnConfiguracion
		'
		Me.uxbtnConfiguracion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.uxbtnConfiguracion.Location = New System.Drawing.Point(807, 20)
		Me.uxbtnConfiguracion.Name = "uxbtnConfiguracion"
		Me.uxbtnConfiguracion.Size = New System.Drawing.Size(32, 24)
		Me.uxbtnConfiguracion.TabIndex = 12
		Me.uxbtnConfiguracion.Tag = "Varios16"
		Me.uxbtnConfiguracion.UseVisualStyleBackColor = True
		'
		'uxbtnExaminar
		'
		Me.uxbtnExaminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.uxbtnExaminar.Location = New System.Drawing.Point(772, 20)
		Me.uxbtnExaminar.Name = "uxbtnExaminar"
		Me.uxbtnExaminar.Size = New System.Drawing.Size(32, 24)
		Me.uxbtnExaminar.TabIndex = 9
		Me.uxbtnExaminar.Tag = "CarpetaAmarillaVarios16"
		Me.uxbtnExaminar.UseVisualStyleBackColor = True
		'
		'uxtxtDirectorioOrigen
		'
		Me.uxtxtDirectorioOrigen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.uxtxtDirectorioOrigen.AutoGuardar = False
		Me.uxtxtDirectorioOrigen.BackColor = System.Drawing.Color.Transparent
		Me.uxtxtDirectorioOrigen.Bloqueado = True
		Me.uxtxtDirectorioOrigen.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
		Me.uxtxtDirectorioOrigen.ColorFoco = System.Drawing.Color.LightCyan
		Me.uxtxtDirectorioOrigen.Estilo = Recursos.LabelBase.EstiloControl.Normal
		Me.uxtxtDirectorioOrigen.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Clasica
		Me.uxtxtDirectorioOrigen.Formato = Nothing
		Me.uxtxtDirectorioOrigen.Label.AutoSize = True
		Me.uxtxtDirectorioOrigen.Label.BackColor = System.Drawing.Color.Transparent
		Me.uxtxtDirectorioOrigen.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
		Me.uxtxtDirectorioOrigen.Label.Location = New System.Drawing.Point(0, 3)
		Me.uxtxtDirectorioOrigen.Label.Name = "uxlblEtiqueta"
		Me.uxtxtDirectorioOrigen.Label.Size = New System.Drawing.Size(52, 13)
		Me.uxtxtDirectorioOrigen.Label.TabIndex = 0
		Me.uxtxtDirectorioOrigen.Label.Text = "Directorio"
		Me.uxtxtDirectorioOrigen.Location = New System.Drawing.Point(81, 20)
		Me.uxtxtDirectorioOrigen.MargenPanelControles = -110
		Me.uxtxtDirectorioOrigen.Margin = New System.Windows.Forms.Padding(0)
		Me.uxtxtDirectorioOrigen.MinimumSize = New System.Drawing.Size(0, 24)
		Me.uxtxtDirectorioOrigen.Name = "uxtxtDirectorioOrigen"
		Me.uxtxtDirectorioOrigen.NombreCampo = "Documento"
		Me.uxtxtDirectorioOrigen.NombreParametro = ""
		Me.uxtxtDirectorioOrigen.Size = New System.Drawing.Size(688, 24)
		Me.uxtxtDirectorioOrigen.TabIndex = 8
		Me.uxtxtDirectorioOrigen.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.uxtxtDirectorioOrigen.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.SinRestricciones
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
		Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnSeleccionar, Me.uxColumnDireccion, Me.uxColumnCarpeta, Me.uxColumnArchivo, Me.uxColumnRegistro, Me.uxColumnIdTipoPropietario, Me.uxColumnIdRegistro, Me.uxColumnCodigoBarras})
		Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
		Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
		Me.uxgrd.Location = New System.Drawing.Point(6, 50)
		Me.uxgrd.Name = "uxgrd"
		Me.uxgrd.ReadOnly = True
		Me.uxgrd.Size = New System.Drawing.Size(942, 396)
		Me.uxgrd.TabIndex = 2
		'
		'uxMenuGrid
		'
		Me.uxMenuGrid.DataTableTodo = Nothing
		Me.uxMenuGrid.Grid = Nothing
		Me.uxMenuGrid.ModificandoDataSource = False
		Me.uxMenuGrid.Name = "uxMenuGrid"
		Me.uxMenuGrid.Size = New System.Drawing.Size(186, 186)
		'
		'uxErrorProvider
		'
		Me.uxErrorProvider.BlinkRate = 200
		Me.uxErrorProvider.ContainerControl = Me
		'
		'uxColumnSeleccionar
		'
		Me.uxColumnSeleccionar.DataPropertyName = "Seleccionar"
		Me.uxColumnSeleccionar.FalseValue = "0"
		Me.uxColumnSeleccionar.HeaderText = ""
		Me.uxColumnSeleccionar.Name = "uxColumnSeleccionar"
		Me.uxColumnSeleccionar.ReadOnly = True
		Me.uxColumnSeleccionar.TrueValue = "1"
		Me.uxColumnSeleccionar.Width = 20
		'
		'uxColumnDireccion
		'
		Me.uxColumnDireccion.DataPropertyName = "RutaCompleta"
		Me.uxColumnDireccion.HeaderText = "Direccion"
		Me.uxColumnDireccion.Name = "uxColumnDireccion"
		Me.uxColumnDireccion.ReadOnly = True
		Me.uxColumnDireccion.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
		Me.uxColumnDireccion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.uxColumnDireccion.Visible = False
		Me.uxColumnDireccion.Width = 20
		'
		'uxColumnCarpeta
		'
		Me.uxColumnCarpeta.DataPropertyName = "Carpeta"
		Me.uxColumnCarpeta.HeaderText = "Carpeta"
		Me.uxColumnCarpeta.Name = "uxColumnCarpeta"
		Me.uxColumnCarpeta.ReadOnly = True
		Me.uxColumnCarpeta.Width = 300
		'
		'uxColumnArchivo
		'
		Me.uxColumnArchivo.DataPropertyName = "Imagen"
		Me.uxColumnArchivo.HeaderText = "Archivo"
		Me.uxColumnArchivo.Name = "uxColumnArchivo"
		Me.uxColumnArchivo.ReadOnly = True
		Me.uxColumnArchivo.Width = 200
		'
		'uxColumnRegistro
		'
		Me.uxColumnRegistro.DataPropertyName = "Registro"
		Me.uxColumnRegistro.HeaderText = "Registro"
		Me.uxColumnRegistro.Name = "uxColumnRegistro"
		Me.uxColumnRegistro.ReadOnly = True
		Me.uxColumnRegistro.Width = 350
		'
		'uxColumnIdTipoPropietario
		'
		Me.uxColumnIdTipoPropietario.DataPropertyName = "IdTipoPropietario"
		Me.uxColumnIdTipoPropietario.HeaderText = "IdTipoPropietario"
		Me.uxColumnIdTipoPropietario.Name = "uxColumnIdTipoPropietario"
		Me.uxColumnIdTipoPropietario.ReadOnly = True
		Me.uxColumnIdTipoPropietario.Visible = False
		'
		'uxColumnIdRegistro
		'
		Me.uxColumnIdRegistro.DataPropertyName = "IdRegistro"
		Me.uxColumnIdRegistro.HeaderText = "IdRegistro"
		Me.uxColumnIdRegistro.Name = "uxColumnIdRegistro"
		Me.uxColumnIdRegistro.ReadOnly = True
		Me.uxColumnIdRegistro.Visible = False
		'
		'uxColumnCodigoBarras
		'
		Me.uxColumnCodigoBarras.DataPropertyName = "CodigoBarras"
		Me.uxColumnCodigoBarras.HeaderText = "CodigoBarras"
		Me.uxColumnCodigoBarras.Name = "uxColumnCodigoBarras"
		Me.uxColumnCodigoBarras.ReadOnly = True
		Me.uxColumnCodigoBarras.Visible = False
		'
		'ProcesarImagenesModiForm
		'
		Me.AcceptButton = Me.uxbtnGuardar
		Me.ActivarSeguimientoDeCambios = False
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BotonGuardar = Me.uxbtnGuardar
		Me.BotonSalir = Me.uxbtnSalir
		Me.ClientSize = New System.Drawing.Size(965, 480)
		Me.Controls.Add(Me.uxgbx)
		Me.Controls.Add(Me.uxbtnSalir)
		Me.Controls.Add(Me.uxbtnGuardar)
		Me.DoubleBuffered = True
		Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.InformacionInformes.CampoEmail = Nothing
		Me.InformacionInformes.CampoIdentificador = Nothing
		Me.InformacionInformes.FiltroComboSociedad = Nothing
		Me.MinimumSize = New System.Drawing.Size(300, 300)
		Me.Name = "ProcesarImagenesModiForm"
		Me.NombreId = "@IdPrueba"
		Me.NombreIdRegistro = "IdPrueba"
		Me.ProcDelete = "up_fx_Prueba_Delete"
		Me.ProcInsert = "up_fx_Prueba_Insert"
		Me.ProcSelect = "up_fx_Prueba_Select"
		Me.ProcUpdate = "up_fx_Prueba_Update"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Tag = "Adjuntar16"
		Me.Text = "Procesar archivos"
		Me.TipoAccesoDatos = Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.Directo
		ToolTipRow1.Control = Me.uxbtnGuardar
		ToolTipRow1.Texto = "Guarda los cambios realizados."
		ToolTipRow2.Control = Me.uxbtnSalir
		ToolTipRow2.Texto = "Cierra el formulario actual."
		Me.ToolTipColeccion.Add(ToolTipRow1)
		Me.ToolTipColeccion.Add(ToolTipRow2)
		Me.UsarNuevaBarra = True
		CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
		Me.uxgbx.ResumeLayout(False)
		Me.uxgbx.PerformLayout()
		CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
	Friend WithEvents uxMenuGrid As Recursos.MenuGrid
	Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
	Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
	Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Protected Friend WithEvents uxbtnExaminar As System.Windows.Forms.Button
    Protected Friend WithEvents uxtxtDirectorioOrigen As Recursos.LabelText
    Protected Friend WithEvents uxbtnEscanear As System.Windows.Forms.Button
    Friend WithEvents uxRadioDirectorio As System.Windows.Forms.RadioButton
    Friend WithEvents uxRadioEscanear As System.Windows.Forms.RadioButton
    Protected Friend WithEvents uxbtnConfiguracion As System.Windows.Forms.Button
    Friend WithEvents uxColumnSeleccionar As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents uxColumnDireccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCarpeta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRegistro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdRegistro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigoBarras As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
