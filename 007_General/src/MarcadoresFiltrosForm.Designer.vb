<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MarcadoresFiltrosForm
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
        Me.uxgbx_Marcador = New System.Windows.Forms.GroupBox()
        Me.uxgrdMarcadores = New System.Windows.Forms.DataGridView()
        Me.uxColumnId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCheckMarcador = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbx_Valor = New System.Windows.Forms.GroupBox()
        Me.uxgrdValores = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdMarcadorValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdMarcador = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCheckValor = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.uxColumnMarcador = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnColorValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxchkGuardarPorDefecto = New System.Windows.Forms.CheckBox()
        Me.uxbtnMarcarTodo = New System.Windows.Forms.Button()
        Me.uxbtnDesmarcarTodo = New System.Windows.Forms.Button()
        Me.uxlblMarcarTodo = New System.Windows.Forms.Label()
        Me.uxlblDesmarcarTodo = New System.Windows.Forms.Label()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx_Marcador.SuspendLayout()
        CType(Me.uxgrdMarcadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx_Valor.SuspendLayout()
        CType(Me.uxgrdValores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(703, 526)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 1
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Filtrar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(769, 526)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxgbx_Marcador
        '
        Me.uxgbx_Marcador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxgbx_Marcador.Controls.Add(Me.uxgrdMarcadores)
        Me.uxgbx_Marcador.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx_Marcador.Name = "uxgbx_Marcador"
        Me.uxgbx_Marcador.Size = New System.Drawing.Size(326, 516)
        Me.uxgbx_Marcador.TabIndex = 0
        Me.uxgbx_Marcador.TabStop = False
        Me.uxgbx_Marcador.Text = "Marcadores"
        '
        'uxgrdMarcadores
        '
        Me.uxgrdMarcadores.AllowUserToAddRows = False
        Me.uxgrdMarcadores.AllowUserToDeleteRows = False
        Me.uxgrdMarcadores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdMarcadores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnId, Me.uxColumnCheckMarcador, Me.uxColumnNombre})
        Me.uxgrdMarcadores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxgrdMarcadores.Location = New System.Drawing.Point(3, 17)
        Me.uxgrdMarcadores.Name = "uxgrdMarcadores"
        Me.uxgrdMarcadores.ShowEditingIcon = False
        Me.uxgrdMarcadores.Size = New System.Drawing.Size(320, 496)
        Me.uxgrdMarcadores.TabIndex = 0
        '
        'uxColumnId
        '
        Me.uxColumnId.DataPropertyName = "IdMarcador"
        Me.uxColumnId.HeaderText = "IdMarcador"
        Me.uxColumnId.Name = "uxColumnId"
        Me.uxColumnId.Visible = False
        '
        'uxColumnCheckMarcador
        '
        Me.uxColumnCheckMarcador.DataPropertyName = "Check"
        Me.uxColumnCheckMarcador.FalseValue = "False"
        Me.uxColumnCheckMarcador.HeaderText = "Filtrar"
        Me.uxColumnCheckMarcador.IndeterminateValue = ""
        Me.uxColumnCheckMarcador.Name = "uxColumnCheckMarcador"
        Me.uxColumnCheckMarcador.TrueValue = "True"
        Me.uxColumnCheckMarcador.Width = 50
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.Width = 200
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxgbx_Valor
        '
        Me.uxgbx_Valor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx_Valor.Controls.Add(Me.uxgrdValores)
        Me.uxgbx_Valor.Location = New System.Drawing.Point(338, 6)
        Me.uxgbx_Valor.Name = "uxgbx_Valor"
        Me.uxgbx_Valor.Size = New System.Drawing.Size(491, 516)
        Me.uxgbx_Valor.TabIndex = 3
        Me.uxgbx_Valor.TabStop = False
        Me.uxgbx_Valor.Text = "Valores"
        '
        'uxgrdValores
        '
        Me.uxgrdValores.AllowUserToAddRows = False
        Me.uxgrdValores.AllowUserToDeleteRows = False
        Me.uxgrdValores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdValores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdMarcadorValor, Me.uxColumnIdMarcador, Me.uxColumnCheckValor, Me.uxColumnMarcador, Me.uxColumnValor, Me.uxColumnColorValor, Me.uxColumnColor})
        Me.uxgrdValores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxgrdValores.Location = New System.Drawing.Point(3, 17)
        Me.uxgrdValores.Name = "uxgrdValores"
        Me.uxgrdValores.ShowEditingIcon = False
        Me.uxgrdValores.Size = New System.Drawing.Size(485, 496)
        Me.uxgrdValores.TabIndex = 1
        '
        'uxColumnIdMarcadorValor
        '
        Me.uxColumnIdMarcadorValor.DataPropertyName = "IdMarcadorValor"
        Me.uxColumnIdMarcadorValor.HeaderText = "IdMarcadorValor"
        Me.uxColumnIdMarcadorValor.Name = "uxColumnIdMarcadorValor"
        Me.uxColumnIdMarcadorValor.Visible = False
        '
        'uxColumnIdMarcador
        '
        Me.uxColumnIdMarcador.DataPropertyName = "IdMarcador"
        Me.uxColumnIdMarcador.HeaderText = "IdMarcador"
        Me.uxColumnIdMarcador.Name = "uxColumnIdMarcador"
        Me.uxColumnIdMarcador.Visible = False
        '
        'uxColumnCheckValor
        '
        Me.uxColumnCheckValor.DataPropertyName = "Check"
        Me.uxColumnCheckValor.FalseValue = "False"
        Me.uxColumnCheckValor.HeaderText = "Filtrar"
        Me.uxColumnCheckValor.IndeterminateValue = ""
        Me.uxColumnCheckValor.Name = "uxColumnCheckValor"
        Me.uxColumnCheckValor.TrueValue = "True"
        Me.uxColumnCheckValor.Width = 50
        '
        'uxColumnMarcador
        '
        Me.uxColumnMarcador.DataPropertyName = "Marcador"
        Me.uxColumnMarcador.HeaderText = "Nombre"
        Me.uxColumnMarcador.Name = "uxColumnMarcador"
        Me.uxColumnMarcador.ReadOnly = True
        Me.uxColumnMarcador.Width = 180
        '
        'uxColumnValor
        '
        Me.uxColumnValor.DataPropertyName = "Nombre"
        Me.uxColumnValor.HeaderText = "Valor"
        Me.uxColumnValor.Name = "uxColumnValor"
        Me.uxColumnValor.ReadOnly = True
        Me.uxColumnValor.Width = 150
        '
        'uxColumnColorValor
        '
        Me.uxColumnColorValor.DataPropertyName = "Color"
        Me.uxColumnColorValor.HeaderText = "ColorValor"
        Me.uxColumnColorValor.Name = "uxColumnColorValor"
        Me.uxColumnColorValor.Visible = False
        '
        'uxColumnColor
        '
        Me.uxColumnColor.HeaderText = "Color"
        Me.uxColumnColor.Name = "uxColumnColor"
        Me.uxColumnColor.ReadOnly = True
        Me.uxColumnColor.Width = 50
        '
        'uxchkGuardarPorDefecto
        '
        Me.uxchkGuardarPorDefecto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxchkGuardarPorDefecto.AutoSize = True
        Me.uxchkGuardarPorDefecto.Location = New System.Drawing.Point(520, 528)
        Me.uxchkGuardarPorDefecto.Name = "uxchkGuardarPorDefecto"
        Me.uxchkGuardarPorDefecto.Size = New System.Drawing.Size(177, 17)
        Me.uxchkGuardarPorDefecto.TabIndex = 4
        Me.uxchkGuardarPorDefecto.Text = "Guardar como filtro por defecto"
        Me.uxchkGuardarPorDefecto.UseVisualStyleBackColor = True
        '
        'uxbtnMarcarTodo
        '
        Me.uxbtnMarcarTodo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxbtnMarcarTodo.Location = New System.Drawing.Point(338, 524)
        Me.uxbtnMarcarTodo.Name = "uxbtnMarcarTodo"
        Me.uxbtnMarcarTodo.Size = New System.Drawing.Size(17, 17)
        Me.uxbtnMarcarTodo.TabIndex = 5
        Me.uxbtnMarcarTodo.Tag = ""
        Me.uxbtnMarcarTodo.UseVisualStyleBackColor = True
        '
        'uxbtnDesmarcarTodo
        '
        Me.uxbtnDesmarcarTodo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxbtnDesmarcarTodo.Location = New System.Drawing.Point(338, 542)
        Me.uxbtnDesmarcarTodo.Name = "uxbtnDesmarcarTodo"
        Me.uxbtnDesmarcarTodo.Size = New System.Drawing.Size(17, 17)
        Me.uxbtnDesmarcarTodo.TabIndex = 6
        Me.uxbtnDesmarcarTodo.Tag = ""
        Me.uxbtnDesmarcarTodo.UseVisualStyleBackColor = True
        '
        'uxlblMarcarTodo
        '
        Me.uxlblMarcarTodo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblMarcarTodo.AutoSize = True
        Me.uxlblMarcarTodo.Location = New System.Drawing.Point(357, 526)
        Me.uxlblMarcarTodo.Name = "uxlblMarcarTodo"
        Me.uxlblMarcarTodo.Size = New System.Drawing.Size(65, 13)
        Me.uxlblMarcarTodo.TabIndex = 7
        Me.uxlblMarcarTodo.Text = "Marcar todo"
        '
        'uxlblDesmarcarTodo
        '
        Me.uxlblDesmarcarTodo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblDesmarcarTodo.AutoSize = True
        Me.uxlblDesmarcarTodo.Location = New System.Drawing.Point(357, 544)
        Me.uxlblDesmarcarTodo.Name = "uxlblDesmarcarTodo"
        Me.uxlblDesmarcarTodo.Size = New System.Drawing.Size(83, 13)
        Me.uxlblDesmarcarTodo.TabIndex = 8
        Me.uxlblDesmarcarTodo.Text = "Desmarcar todo"
        '
        'MarcadoresFiltrosForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.ActivarSeguimientoDeCambios = False
        Me.AutoCubrir = False
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(834, 586)
        Me.Controls.Add(Me.uxlblDesmarcarTodo)
        Me.Controls.Add(Me.uxlblMarcarTodo)
        Me.Controls.Add(Me.uxbtnDesmarcarTodo)
        Me.Controls.Add(Me.uxbtnMarcarTodo)
        Me.Controls.Add(Me.uxchkGuardarPorDefecto)
        Me.Controls.Add(Me.uxgbx_Valor)
        Me.Controls.Add(Me.uxgbx_Marcador)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "MarcadoresFiltrosForm"
        Me.NombreId = ""
        Me.NombreIdRegistro = ""
        Me.PreguntarAlGuardar = False
        Me.ProcDelete = ""
        Me.ProcInsert = ""
        Me.ProcSelect = ""
        Me.ProcUpdate = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "CheckBoxes16"
        Me.Text = "Seleccionar filtros"
        Me.TipoAccesoDatos = Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.Ninguno
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx_Marcador.ResumeLayout(False)
        CType(Me.uxgrdMarcadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx_Valor.ResumeLayout(False)
        CType(Me.uxgrdValores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx_Marcador As System.Windows.Forms.GroupBox
    Friend WithEvents uxgbx_Valor As System.Windows.Forms.GroupBox
    Friend WithEvents uxgrdMarcadores As System.Windows.Forms.DataGridView
    Friend WithEvents uxgrdValores As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCheckMarcador As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdMarcadorValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdMarcador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCheckValor As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents uxColumnMarcador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnColorValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxchkGuardarPorDefecto As System.Windows.Forms.CheckBox
    Friend WithEvents uxlblDesmarcarTodo As System.Windows.Forms.Label
    Friend WithEvents uxlblMarcarTodo As System.Windows.Forms.Label
    Friend WithEvents uxbtnDesmarcarTodo As System.Windows.Forms.Button
    Friend WithEvents uxbtnMarcarTodo As System.Windows.Forms.Button

End Class
