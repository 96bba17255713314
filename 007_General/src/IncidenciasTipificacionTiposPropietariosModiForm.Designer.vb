<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IncidenciasTipificacionTiposPropietariosModiForm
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
        Me.components = New System.ComponentModel.Container()
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxcmbAsociado = New Recursos.LabelCombo()
        Me.uxtxtNombre = New Recursos.LabelText()
        Me.uxbtnEliminar = New System.Windows.Forms.Button()
        Me.uxbtnAñadir = New System.Windows.Forms.Button()
        Me.uxgrdAsociados = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdContactoTipificacionLlamadasContactoTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdContactoTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxmbActivo = New Recursos.LabelCombo()
        Me.uxoptValidoAsociadosSeleccionados = New System.Windows.Forms.RadioButton()
        Me.uxoptValidoParaTodosAsociados = New System.Windows.Forms.RadioButton()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxgrdAsociados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(389, 446)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 1
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(455, 446)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxcmbAsociado)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Controls.Add(Me.uxbtnEliminar)
        Me.uxgbx.Controls.Add(Me.uxbtnAñadir)
        Me.uxgbx.Controls.Add(Me.uxgrdAsociados)
        Me.uxgbx.Controls.Add(Me.uxmbActivo)
        Me.uxgbx.Controls.Add(Me.uxoptValidoAsociadosSeleccionados)
        Me.uxgbx.Controls.Add(Me.uxoptValidoParaTodosAsociados)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(509, 436)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la tipificación de llamada"
        '
        'uxcmbAsociado
        '
        Me.uxcmbAsociado.AnadirElementoSinAsignar = True
        Me.uxcmbAsociado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbAsociado.AutoCargarDatos = True
        Me.uxcmbAsociado.AutoCubrir = False
        Me.uxcmbAsociado.AutoGuardar = False
        Me.uxcmbAsociado.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAsociado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbAsociado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbAsociado.Enabled = False
        Me.uxcmbAsociado.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbAsociado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbAsociado.FormularioLink = Nothing
        Me.uxcmbAsociado.Label.AutoSize = True
        Me.uxcmbAsociado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAsociado.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbAsociado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbAsociado.Label.Name = "uxlblEtiqueta"
        Me.uxcmbAsociado.Label.Size = New System.Drawing.Size(50, 13)
        Me.uxcmbAsociado.Label.TabIndex = 0
        Me.uxcmbAsociado.Label.Text = "Asociado"
        Me.uxcmbAsociado.Location = New System.Drawing.Point(15, 107)
        Me.uxcmbAsociado.MargenPanelControles = -60
        Me.uxcmbAsociado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbAsociado.MiembroMostrar = "Nombre"
        Me.uxcmbAsociado.MiembroValor = "IdTipoPropietario"
        Me.uxcmbAsociado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbAsociado.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.ItemData
        Me.uxcmbAsociado.Name = "uxcmbAsociado"
        Me.uxcmbAsociado.NombreCampo = "TipoPropietario"
        Me.uxcmbAsociado.NombreParametro = "@IdTipoPropietario"
        Me.uxcmbAsociado.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipo", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxcmbAsociado.ProcSelect = "up_nc_IncidenciasTiposPropietarios_Select"
        Me.uxcmbAsociado.Size = New System.Drawing.Size(457, 25)
        Me.uxcmbAsociado.TabIndex = 19
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Enabled = False
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(15, 31)
        Me.uxtxtNombre.MargenPanelControles = -65
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(263, 24)
        Me.uxtxtNombre.TabIndex = 18
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.[String]
        '
        'uxbtnEliminar
        '
        Me.uxbtnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.uxbtnEliminar.Enabled = False
        Me.uxbtnEliminar.Location = New System.Drawing.Point(479, 172)
        Me.uxbtnEliminar.Name = "uxbtnEliminar"
        Me.uxbtnEliminar.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnEliminar.TabIndex = 16
        Me.uxbtnEliminar.Tag = "CheckNo16"
        Me.uxbtnEliminar.UseVisualStyleBackColor = True
        '
        'uxbtnAñadir
        '
        Me.uxbtnAñadir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadir.DialogResult = System.Windows.Forms.DialogResult.None
        Me.uxbtnAñadir.Enabled = False
        Me.uxbtnAñadir.Location = New System.Drawing.Point(479, 142)
        Me.uxbtnAñadir.Name = "uxbtnAñadir"
        Me.uxbtnAñadir.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnAñadir.TabIndex = 15
        Me.uxbtnAñadir.Tag = "Anadir16"
        Me.uxbtnAñadir.UseVisualStyleBackColor = True
        '
        'uxgrdAsociados
        '
        Me.uxgrdAsociados.AllowUserToAddRows = False
        Me.uxgrdAsociados.AllowUserToDeleteRows = False
        Me.uxgrdAsociados.AllowUserToResizeRows = False
        Me.uxgrdAsociados.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdAsociados.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdAsociados.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdAsociados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdAsociados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdContactoTipificacionLlamadasContactoTipoPropietario, Me.uxColumnIdContactoTipoPropietario, Me.uxColumnTipoPropietario})
        Me.uxgrdAsociados.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdAsociados.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdAsociados.Location = New System.Drawing.Point(15, 142)
        Me.uxgrdAsociados.Name = "uxgrdAsociados"
        Me.uxgrdAsociados.ReadOnly = True
        Me.uxgrdAsociados.Size = New System.Drawing.Size(457, 265)
        Me.uxgrdAsociados.TabIndex = 14
        '
        'uxColumnIdContactoTipificacionLlamadasContactoTipoPropietario
        '
        Me.uxColumnIdContactoTipificacionLlamadasContactoTipoPropietario.DataPropertyName = "IdContactoTipificacionLlamadaContactoTipoPropietario"
        Me.uxColumnIdContactoTipificacionLlamadasContactoTipoPropietario.HeaderText = "idTabla"
        Me.uxColumnIdContactoTipificacionLlamadasContactoTipoPropietario.Name = "uxColumnIdContactoTipificacionLlamadasContactoTipoPropietario"
        Me.uxColumnIdContactoTipificacionLlamadasContactoTipoPropietario.ReadOnly = True
        Me.uxColumnIdContactoTipificacionLlamadasContactoTipoPropietario.Visible = False
        '
        'uxColumnIdContactoTipoPropietario
        '
        Me.uxColumnIdContactoTipoPropietario.DataPropertyName = "IdContactoTipoPropietario"
        Me.uxColumnIdContactoTipoPropietario.HeaderText = "IdContactoTipoPropietario"
        Me.uxColumnIdContactoTipoPropietario.Name = "uxColumnIdContactoTipoPropietario"
        Me.uxColumnIdContactoTipoPropietario.ReadOnly = True
        Me.uxColumnIdContactoTipoPropietario.Visible = False
        '
        'uxColumnTipoPropietario
        '
        Me.uxColumnTipoPropietario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnTipoPropietario.DataPropertyName = "TipoPropietario"
        Me.uxColumnTipoPropietario.FillWeight = 50.0!
        Me.uxColumnTipoPropietario.HeaderText = "Asociado"
        Me.uxColumnTipoPropietario.Name = "uxColumnTipoPropietario"
        Me.uxColumnTipoPropietario.ReadOnly = True
        Me.uxColumnTipoPropietario.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxmbActivo
        '
        Me.uxmbActivo.BackColor = System.Drawing.Color.Transparent
        Me.uxmbActivo.CargarConSiNo = True
        Me.uxmbActivo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxmbActivo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxmbActivo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxmbActivo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxmbActivo.FormularioLink = Nothing
        Me.uxmbActivo.Label.AutoSize = True
        Me.uxmbActivo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxmbActivo.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxmbActivo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxmbActivo.Label.Name = "uxlblEtiqueta"
        Me.uxmbActivo.Label.Size = New System.Drawing.Size(37, 13)
        Me.uxmbActivo.Label.TabIndex = 0
        Me.uxmbActivo.Label.Text = "Activo"
        Me.uxmbActivo.Location = New System.Drawing.Point(349, 31)
        Me.uxmbActivo.MargenPanelControles = -60
        Me.uxmbActivo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxmbActivo.MiembroMostrar = Nothing
        Me.uxmbActivo.MiembroValor = Nothing
        Me.uxmbActivo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxmbActivo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.ItemData
        Me.uxmbActivo.Name = "uxmbActivo"
        Me.uxmbActivo.NombreCampo = "Activo"
        Me.uxmbActivo.NombreParametro = "@Activo"
        Me.uxmbActivo.ProcSelect = Nothing
        Me.uxmbActivo.Size = New System.Drawing.Size(123, 24)
        Me.uxmbActivo.TabIndex = 13
        '
        'uxoptValidoAsociadosSeleccionados
        '
        Me.uxoptValidoAsociadosSeleccionados.AutoSize = True
        Me.uxoptValidoAsociadosSeleccionados.Location = New System.Drawing.Point(228, 70)
        Me.uxoptValidoAsociadosSeleccionados.Name = "uxoptValidoAsociadosSeleccionados"
        Me.uxoptValidoAsociadosSeleccionados.Size = New System.Drawing.Size(172, 17)
        Me.uxoptValidoAsociadosSeleccionados.TabIndex = 12
        Me.uxoptValidoAsociadosSeleccionados.Text = "Valido asociados seleccionados"
        Me.uxoptValidoAsociadosSeleccionados.UseVisualStyleBackColor = True
        '
        'uxoptValidoParaTodosAsociados
        '
        Me.uxoptValidoParaTodosAsociados.AutoSize = True
        Me.uxoptValidoParaTodosAsociados.Checked = True
        Me.uxoptValidoParaTodosAsociados.Location = New System.Drawing.Point(15, 70)
        Me.uxoptValidoParaTodosAsociados.Name = "uxoptValidoParaTodosAsociados"
        Me.uxoptValidoParaTodosAsociados.Size = New System.Drawing.Size(158, 17)
        Me.uxoptValidoParaTodosAsociados.TabIndex = 11
        Me.uxoptValidoParaTodosAsociados.TabStop = True
        Me.uxoptValidoParaTodosAsociados.Text = "Válido para todos asociados"
        Me.uxoptValidoParaTodosAsociados.UseVisualStyleBackColor = True
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'IncidenciasTipificacionTiposPropietariosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(520, 504)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "IncidenciasTipificacionTiposPropietariosModiForm"
        Me.NombreId = "@IdIncidenciaTipificacion"
        Me.NombreIdRegistro = "IdIncidenciaTipificacion"
        Me.ProcDelete = "up_nc_IncidenciasTipificacion_Delete"
        Me.ProcInsert = "up_nc_IncidenciasTipificacion_Insert"
        Me.ProcSelect = "up_nc_IncidenciasTipificacion_Select"
        Me.ProcUpdate = "up_nc_IncidenciasTipificacion_Update_TipoPropietario"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "CarpetaAzul16"
        Me.Text = "Añadir / modificar tipificación de llamada"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbx.PerformLayout()
        CType(Me.uxgrdAsociados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxbtnEliminar As System.Windows.Forms.Button
    Friend WithEvents uxbtnAñadir As System.Windows.Forms.Button
    Friend WithEvents uxgrdAsociados As System.Windows.Forms.DataGridView
    Friend WithEvents uxmbActivo As Recursos.LabelCombo
    Friend WithEvents uxoptValidoAsociadosSeleccionados As System.Windows.Forms.RadioButton
    Friend WithEvents uxoptValidoParaTodosAsociados As System.Windows.Forms.RadioButton
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxColumnIdContactoTipificacionLlamadasContactoTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdContactoTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxcmbAsociado As Recursos.LabelCombo
End Class
