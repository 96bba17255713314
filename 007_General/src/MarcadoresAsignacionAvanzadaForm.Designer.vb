<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MarcadoresAsignacionAvanzadaForm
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
        Dim tltColumna1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim tltColumna3 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim tltColumna5 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim tltColumna8 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim tltColumna11 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim tltColumna13 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim tltColumna14 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxbtnAsignar = New System.Windows.Forms.Button
        Me.uxbtnAsignarTodos = New System.Windows.Forms.Button
        Me.uxbtnDesasignar = New System.Windows.Forms.Button
        Me.uxbtnDesasignarTodos = New System.Windows.Forms.Button
        Me.uxbtnEliminarAsignaciones = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxtxtObservaciones = New Recursos.LabelText
        Me.lblColor = New System.Windows.Forms.Label
        Me.uxpctColor = New System.Windows.Forms.PictureBox
        Me.uxcmbValor = New Recursos.LabelCombo
        Me.uxcmbMarcador = New Recursos.LabelCombo
        Me.uxgrdMarcadores = New System.Windows.Forms.DataGridView
        Me.uxgrdPropietarios = New System.Windows.Forms.DataGridView
        Me.uxColumnId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxColumnIdTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdMarcadorValor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdMarcador = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnMarcador = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnMarcadorValor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnColorValor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnColor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnObservaciones = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxpctColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdMarcadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdPropietarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(885, 674)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(951, 674)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxbtnAsignar
        '
        Me.uxbtnAsignar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAsignar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.uxbtnAsignar.Location = New System.Drawing.Point(967, 390)
        Me.uxbtnAsignar.Name = "uxbtnAsignar"
        Me.uxbtnAsignar.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnAsignar.TabIndex = 6
        Me.uxbtnAsignar.Tag = "CheckSiAmarillo16"
        Me.uxbtnAsignar.UseVisualStyleBackColor = True
        '
        'uxbtnAsignarTodos
        '
        Me.uxbtnAsignarTodos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAsignarTodos.Location = New System.Drawing.Point(967, 424)
        Me.uxbtnAsignarTodos.Name = "uxbtnAsignarTodos"
        Me.uxbtnAsignarTodos.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnAsignarTodos.TabIndex = 7
        Me.uxbtnAsignarTodos.Tag = "CheckSiAmarilloVarios16"
        Me.uxbtnAsignarTodos.UseVisualStyleBackColor = True
        '
        'uxbtnDesasignar
        '
        Me.uxbtnDesasignar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnDesasignar.Location = New System.Drawing.Point(967, 458)
        Me.uxbtnDesasignar.Name = "uxbtnDesasignar"
        Me.uxbtnDesasignar.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnDesasignar.TabIndex = 8
        Me.uxbtnDesasignar.TabStop = False
        Me.uxbtnDesasignar.Tag = "CheckNo16"
        Me.uxbtnDesasignar.UseVisualStyleBackColor = True
        '
        'uxbtnDesasignarTodos
        '
        Me.uxbtnDesasignarTodos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnDesasignarTodos.DialogResult = System.Windows.Forms.DialogResult.None
        Me.uxbtnDesasignarTodos.Location = New System.Drawing.Point(967, 492)
        Me.uxbtnDesasignarTodos.Name = "uxbtnDesasignarTodos"
        Me.uxbtnDesasignarTodos.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnDesasignarTodos.TabIndex = 9
        Me.uxbtnDesasignarTodos.Tag = "CheckNoVarios16"
        Me.uxbtnDesasignarTodos.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarAsignaciones
        '
        Me.uxbtnEliminarAsignaciones.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarAsignaciones.Location = New System.Drawing.Point(967, 526)
        Me.uxbtnEliminarAsignaciones.Name = "uxbtnEliminarAsignaciones"
        Me.uxbtnEliminarAsignaciones.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnEliminarAsignaciones.TabIndex = 10
        Me.uxbtnEliminarAsignaciones.Tag = "EditarEliminar16"
        Me.uxbtnEliminarAsignaciones.UseVisualStyleBackColor = True
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxtxtObservaciones)
        Me.uxgbx.Controls.Add(Me.lblColor)
        Me.uxgbx.Controls.Add(Me.uxpctColor)
        Me.uxgbx.Controls.Add(Me.uxcmbValor)
        Me.uxgbx.Controls.Add(Me.uxcmbMarcador)
        Me.uxgbx.Controls.Add(Me.uxbtnEliminarAsignaciones)
        Me.uxgbx.Controls.Add(Me.uxbtnDesasignarTodos)
        Me.uxgbx.Controls.Add(Me.uxbtnAsignarTodos)
        Me.uxgbx.Controls.Add(Me.uxbtnDesasignar)
        Me.uxgbx.Controls.Add(Me.uxbtnAsignar)
        Me.uxgbx.Controls.Add(Me.uxgrdMarcadores)
        Me.uxgbx.Controls.Add(Me.uxgrdPropietarios)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(1005, 664)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del registro/s a marcar"
        '
        'uxtxtObservaciones
        '
        Me.uxtxtObservaciones.AutoCubrir = False
        Me.uxtxtObservaciones.AutoGuardar = False
        Me.uxtxtObservaciones.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtObservaciones.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtObservaciones.Estilo = Recursos.LabelBase.EstiloControl.TextoCadena
        Me.uxtxtObservaciones.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.PorDefecto
        Me.uxtxtObservaciones.Formato = Nothing
        Me.uxtxtObservaciones.Label.AutoSize = True
        Me.uxtxtObservaciones.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtObservaciones.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtObservaciones.Label.Name = "uxlblEtiqueta"
        Me.uxtxtObservaciones.Label.Size = New System.Drawing.Size(78, 13)
        Me.uxtxtObservaciones.Label.TabIndex = 0
        Me.uxtxtObservaciones.Label.Text = "Observaciones"
        Me.uxtxtObservaciones.Location = New System.Drawing.Point(6, 418)
        Me.uxtxtObservaciones.MargenPanelControles = 0
        Me.uxtxtObservaciones.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtObservaciones.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtObservaciones.Name = "uxtxtObservaciones"
        Me.uxtxtObservaciones.NombreCampo = Nothing
        Me.uxtxtObservaciones.NombreParametro = Nothing
        Me.uxtxtObservaciones.Size = New System.Drawing.Size(954, 24)
        Me.uxtxtObservaciones.TabIndex = 4
        Me.uxtxtObservaciones.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtObservaciones.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Varchar
        '
        'lblColor
        '
        Me.lblColor.AutoSize = True
        Me.lblColor.Location = New System.Drawing.Point(900, 398)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(32, 13)
        Me.lblColor.TabIndex = 3
        Me.lblColor.Text = "Color"
        '
        'uxpctColor
        '
        Me.uxpctColor.BackColor = System.Drawing.Color.White
        Me.uxpctColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxpctColor.Location = New System.Drawing.Point(935, 395)
        Me.uxpctColor.Name = "uxpctColor"
        Me.uxpctColor.Size = New System.Drawing.Size(25, 21)
        Me.uxpctColor.TabIndex = 29
        Me.uxpctColor.TabStop = False
        '
        'uxcmbValor
        '
        Me.uxcmbValor.AutoCubrir = False
        Me.uxcmbValor.AutoGuardar = False
        Me.uxcmbValor.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbValor.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbValor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbValor.Estilo = Recursos.LabelBase.EstiloControl.TextoCadena
        Me.uxcmbValor.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.PorDefecto
        Me.uxcmbValor.Label.AutoSize = True
        Me.uxcmbValor.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbValor.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbValor.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbValor.Label.Name = "uxlblEtiqueta"
        Me.uxcmbValor.Label.Size = New System.Drawing.Size(31, 13)
        Me.uxcmbValor.Label.TabIndex = 0
        Me.uxcmbValor.Label.Text = "Valor"
        Me.uxcmbValor.Location = New System.Drawing.Point(529, 395)
        Me.uxcmbValor.MargenPanelControles = -60
        Me.uxcmbValor.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbValor.MiembroMostrar = "Nombre"
        Me.uxcmbValor.MiembroValor = "IdMarcadorValor"
        Me.uxcmbValor.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbValor.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Ninguno
        Me.uxcmbValor.Name = "uxcmbValor"
        Me.uxcmbValor.NombreCampo = Nothing
        Me.uxcmbValor.NombreParametro = Nothing
        Me.uxcmbValor.ParametrosSelect.Add((New System.Data.SqlClient.SqlParameter("@IdMarcador", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0")))
        Me.uxcmbValor.ProcSelect = "up_mc_MarcadorValor_Select"
        Me.uxcmbValor.SeleccionarSiempre = True
        Me.uxcmbValor.Size = New System.Drawing.Size(365, 24)
        Me.uxcmbValor.TabIndex = 2
        Me.uxcmbValor.UsarComboEscribe = True
        '
        'uxcmbMarcador
        '
        Me.uxcmbMarcador.AutoCubrir = False
        Me.uxcmbMarcador.AutoGuardar = False
        Me.uxcmbMarcador.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMarcador.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbMarcador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbMarcador.Estilo = Recursos.LabelBase.EstiloControl.TextoCadena
        Me.uxcmbMarcador.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.PorDefecto
        Me.uxcmbMarcador.Label.AutoSize = True
        Me.uxcmbMarcador.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMarcador.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbMarcador.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbMarcador.Label.Name = "uxlblEtiqueta"
        Me.uxcmbMarcador.Label.Size = New System.Drawing.Size(107, 13)
        Me.uxcmbMarcador.Label.TabIndex = 0
        Me.uxcmbMarcador.Label.Text = "(Nombre descriptivo)"
        Me.uxcmbMarcador.Location = New System.Drawing.Point(6, 395)
        Me.uxcmbMarcador.MargenPanelControles = 0
        Me.uxcmbMarcador.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbMarcador.MiembroMostrar = "Nombre"
        Me.uxcmbMarcador.MiembroValor = "IdMarcador"
        Me.uxcmbMarcador.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbMarcador.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Ninguno
        Me.uxcmbMarcador.Name = "uxcmbMarcador"
        Me.uxcmbMarcador.NombreCampo = Nothing
        Me.uxcmbMarcador.NombreParametro = Nothing
        Me.uxcmbMarcador.ParametrosSelect.Add((New System.Data.SqlClient.SqlParameter("@IdTipoMarcador", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0")))
        Me.uxcmbMarcador.ParametrosSelect.Add((New System.Data.SqlClient.SqlParameter("@IdTipoPropietario", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0")))
        Me.uxcmbMarcador.ProcSelect = "up_mc_Marcador_Select"
        Me.uxcmbMarcador.SeleccionarSiempre = True
        Me.uxcmbMarcador.Size = New System.Drawing.Size(503, 24)
        Me.uxcmbMarcador.TabIndex = 1
        Me.uxcmbMarcador.UsarComboEscribe = True
        '
        'uxgrdMarcadores
        '
        Me.uxgrdMarcadores.AllowUserToAddRows = False
        Me.uxgrdMarcadores.AllowUserToDeleteRows = False
        Me.uxgrdMarcadores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdMarcadores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdTipoPropietario, Me.uxColumnIdPropietario, Me.uxColumnIdMarcadorValor, Me.uxColumnIdMarcador, Me.uxColumnMarcador, Me.uxColumnMarcadorValor, Me.uxColumnColorValor, Me.uxColumnColor, Me.uxColumnObservaciones})
        Me.uxgrdMarcadores.Location = New System.Drawing.Point(6, 452)
        Me.uxgrdMarcadores.MultiSelect = False
        Me.uxgrdMarcadores.Name = "uxgrdMarcadores"
        Me.uxgrdMarcadores.ReadOnly = True
        Me.uxgrdMarcadores.Size = New System.Drawing.Size(954, 206)
        Me.uxgrdMarcadores.TabIndex = 5
        '
        'uxgrdPropietarios
        '
        Me.uxgrdPropietarios.AllowUserToAddRows = False
        Me.uxgrdPropietarios.AllowUserToDeleteRows = False
        Me.uxgrdPropietarios.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdPropietarios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdPropietarios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnId, Me.uxColumnDescripcion})
        Me.uxgrdPropietarios.Location = New System.Drawing.Point(6, 20)
        Me.uxgrdPropietarios.Name = "uxgrdPropietarios"
        Me.uxgrdPropietarios.ReadOnly = True
        Me.uxgrdPropietarios.Size = New System.Drawing.Size(992, 358)
        Me.uxgrdPropietarios.TabIndex = 0
        '
        'uxColumnId
        '
        Me.uxColumnId.HeaderText = "Id"
        Me.uxColumnId.Name = "uxColumnId"
        Me.uxColumnId.ReadOnly = True
        Me.uxColumnId.Visible = False
        '
        'uxColumnDescripcion
        '
        Me.uxColumnDescripcion.HeaderText = "Descripción"
        Me.uxColumnDescripcion.Name = "uxColumnDescripcion"
        Me.uxColumnDescripcion.ReadOnly = True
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
        'uxColumnIdTipoPropietario
        '
        Me.uxColumnIdTipoPropietario.DataPropertyName = "IdTipoPropietario"
        Me.uxColumnIdTipoPropietario.HeaderText = "IdTipoPropietario"
        Me.uxColumnIdTipoPropietario.Name = "uxColumnIdTipoPropietario"
        Me.uxColumnIdTipoPropietario.ReadOnly = True
        Me.uxColumnIdTipoPropietario.Visible = False
        '
        'uxColumnIdPropietario
        '
        Me.uxColumnIdPropietario.DataPropertyName = "IdPropietario"
        Me.uxColumnIdPropietario.HeaderText = "IdPropietario"
        Me.uxColumnIdPropietario.Name = "uxColumnIdPropietario"
        Me.uxColumnIdPropietario.ReadOnly = True
        Me.uxColumnIdPropietario.Visible = False
        '
        'uxColumnIdMarcadorValor
        '
        Me.uxColumnIdMarcadorValor.DataPropertyName = "IdMarcadorValor"
        Me.uxColumnIdMarcadorValor.HeaderText = "IdMarcadorValor"
        Me.uxColumnIdMarcadorValor.Name = "uxColumnIdMarcadorValor"
        Me.uxColumnIdMarcadorValor.ReadOnly = True
        Me.uxColumnIdMarcadorValor.Visible = False
        '
        'uxColumnIdMarcador
        '
        Me.uxColumnIdMarcador.DataPropertyName = "IdMarcador"
        Me.uxColumnIdMarcador.HeaderText = "IdMarcador"
        Me.uxColumnIdMarcador.Name = "uxColumnIdMarcador"
        Me.uxColumnIdMarcador.ReadOnly = True
        Me.uxColumnIdMarcador.Visible = False
        '
        'uxColumnMarcador
        '
        Me.uxColumnMarcador.DataPropertyName = "Marcador"
        Me.uxColumnMarcador.HeaderText = "Nombre"
        Me.uxColumnMarcador.Name = "uxColumnMarcador"
        Me.uxColumnMarcador.ReadOnly = True
        Me.uxColumnMarcador.Width = 200
        '
        'uxColumnMarcadorValor
        '
        Me.uxColumnMarcadorValor.DataPropertyName = "MarcadorValor"
        Me.uxColumnMarcadorValor.HeaderText = "Valor"
        Me.uxColumnMarcadorValor.Name = "uxColumnMarcadorValor"
        Me.uxColumnMarcadorValor.ReadOnly = True
        Me.uxColumnMarcadorValor.Width = 200
        '
        'uxColumnColorValor
        '
        Me.uxColumnColorValor.DataPropertyName = "Color"
        Me.uxColumnColorValor.HeaderText = "ColorValor"
        Me.uxColumnColorValor.Name = "uxColumnColorValor"
        Me.uxColumnColorValor.ReadOnly = True
        Me.uxColumnColorValor.Visible = False
        '
        'uxColumnColor
        '
        Me.uxColumnColor.HeaderText = "Color"
        Me.uxColumnColor.Name = "uxColumnColor"
        Me.uxColumnColor.ReadOnly = True
        '
        'uxColumnObservaciones
        '
        Me.uxColumnObservaciones.DataPropertyName = "Observaciones"
        Me.uxColumnObservaciones.HeaderText = "Observaciones"
        Me.uxColumnObservaciones.Name = "uxColumnObservaciones"
        Me.uxColumnObservaciones.ReadOnly = True
        Me.uxColumnObservaciones.Width = 400
        '
        'MarcadoresAsignacionForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoCubrir = False
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "MarcadoresAsignacionForm"
        Me.NombreId = ""
        Me.NombreIdRegistro = ""
        Me.ProcDelete = ""
        Me.ProcInsert = ""
        Me.ProcSelect = ""
        Me.ProcUpdate = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Check16"
        Me.Text = "Añadir / modificar asignaciones"
        Me.TipoAccesoDatos = Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.DatosEnlazados
        tltColumna1.Control = Me.uxbtnGuardar
        tltColumna1.Texto = "Guarda los cambios realizados."
        tltColumna3.Control = Me.uxbtnSalir
        tltColumna3.Texto = "Cierra el formulario actual."
        tltColumna5.Control = Me.uxbtnAsignar
        tltColumna5.Texto = "Asigna el valor a los registros seleccionados"
        tltColumna8.Control = Me.uxbtnAsignarTodos
        tltColumna8.Texto = "Asigna el valor a todos los registros"
        tltColumna11.Control = Me.uxbtnDesasignar
        tltColumna11.Texto = "Elimina el valor a los registros seleccionados"
        tltColumna13.Control = Me.uxbtnDesasignarTodos
        tltColumna13.Texto = "Elimina el valor de todos los registros"
        tltColumna14.Control = Me.uxbtnEliminarAsignaciones
        tltColumna14.Texto = "Elimina todas las asignaciones de todos los registros"
        Me.ToolTipColeccion.Add(tltColumna1)
        Me.ToolTipColeccion.Add(tltColumna3)
        Me.ToolTipColeccion.Add(tltColumna5)
        Me.ToolTipColeccion.Add(tltColumna8)
        Me.ToolTipColeccion.Add(tltColumna11)
        Me.ToolTipColeccion.Add(tltColumna13)
        Me.ToolTipColeccion.Add(tltColumna14)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbx.PerformLayout()
        CType(Me.uxpctColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdMarcadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdPropietarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxgrdPropietarios As System.Windows.Forms.DataGridView
    Friend WithEvents uxgrdMarcadores As System.Windows.Forms.DataGridView
    Friend WithEvents uxbtnDesasignarTodos As System.Windows.Forms.Button
    Friend WithEvents uxbtnAsignarTodos As System.Windows.Forms.Button
    Friend WithEvents uxbtnDesasignar As System.Windows.Forms.Button
    Friend WithEvents uxbtnAsignar As System.Windows.Forms.Button
    Friend WithEvents uxcmbValor As Recursos.LabelCombo
    Friend WithEvents uxcmbMarcador As Recursos.LabelCombo
    Friend WithEvents uxpctColor As System.Windows.Forms.PictureBox
    Friend WithEvents lblColor As System.Windows.Forms.Label
    Friend WithEvents uxbtnEliminarAsignaciones As System.Windows.Forms.Button
    Friend WithEvents uxtxtObservaciones As Recursos.LabelText
    Friend WithEvents uxColumnId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdMarcadorValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdMarcador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnMarcador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnMarcadorValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnColorValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnObservaciones As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
