<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BloqueosRegistrosModiForm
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
        Me.uxpckFechaFinBloqueo = New Recursos.LabelDate()
        Me.uxcmbSociedad = New General.LabelComboSociedad()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.uxfltNombre = New Recursos.FiltroText()
        Me.uxbtnEliminarTodo = New System.Windows.Forms.Button()
        Me.uxbtnAsignarTodo = New System.Windows.Forms.Button()
        Me.uxbtnAsignar = New System.Windows.Forms.Button()
        Me.uxbtnEliminar = New System.Windows.Forms.Button()
        Me.uxlblAsignadas = New System.Windows.Forms.Label()
        Me.uxlblNoAsignadas = New System.Windows.Forms.Label()
        Me.uxgrdDisponibles = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdIdentidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDisIdUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDisIdTipoUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDisUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDisNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxgrdAsignados = New System.Windows.Forms.DataGridView()
        Me.uxColumnAsiIdBloqueoRegistroUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnAsiIdIdentidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnAsiIdUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnAsiIdTipoUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnAsiUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnAsiTipoUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnAsiNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxfltUsuario = New Recursos.FiltroText()
        Me.uxbtnBuscarUsuarios = New System.Windows.Forms.Button()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.uxgrdDisponibles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdAsignados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(718, 511)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 2
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        Me.uxbtnGuardar.Visible = False
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(784, 511)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 3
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
        Me.uxgbx.Controls.Add(Me.uxpckFechaFinBloqueo)
        Me.uxgbx.Controls.Add(Me.uxcmbSociedad)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(838, 55)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del bloqueo de documentos"
        '
        'uxpckFechaFinBloqueo
        '
        Me.uxpckFechaFinBloqueo.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFinBloqueo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaFinBloqueo.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Primero
        Me.uxpckFechaFinBloqueo.Estilo = Recursos.LabelBase.EstiloControl.Numero
        Me.uxpckFechaFinBloqueo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Left
        Me.uxpckFechaFinBloqueo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaFinBloqueo.Label.AutoSize = True
        Me.uxpckFechaFinBloqueo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFinBloqueo.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFechaFinBloqueo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaFinBloqueo.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaFinBloqueo.Label.Size = New System.Drawing.Size(124, 13)
        Me.uxpckFechaFinBloqueo.Label.TabIndex = 0
        Me.uxpckFechaFinBloqueo.Label.Text = "Fecha de fin del bloqueo"
        Me.uxpckFechaFinBloqueo.Location = New System.Drawing.Point(602, 23)
        Me.uxpckFechaFinBloqueo.MargenPanelControles = 20
        Me.uxpckFechaFinBloqueo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaFinBloqueo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaFinBloqueo.Name = "uxpckFechaFinBloqueo"
        Me.uxpckFechaFinBloqueo.NombreCampo = "FechaFinBloqueo"
        Me.uxpckFechaFinBloqueo.NombreParametro = "@FechaFinBloqueo"
        Me.uxpckFechaFinBloqueo.ShowCheckBox = False
        Me.uxpckFechaFinBloqueo.Size = New System.Drawing.Size(227, 24)
        Me.uxpckFechaFinBloqueo.TabIndex = 1
        '
        'uxcmbSociedad
        '
        Me.uxcmbSociedad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbSociedad.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSociedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSociedad.Estilo = Recursos.LabelBase.EstiloControl.Numero
        Me.uxcmbSociedad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Left
        Me.uxcmbSociedad.Label.AutoSize = True
        Me.uxcmbSociedad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbSociedad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSociedad.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSociedad.Label.Size = New System.Drawing.Size(50, 13)
        Me.uxcmbSociedad.Label.TabIndex = 0
        Me.uxcmbSociedad.Label.Text = "Sociedad"
        Me.uxcmbSociedad.Location = New System.Drawing.Point(14, 23)
        Me.uxcmbSociedad.MargenPanelControles = -20
        Me.uxcmbSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSociedad.MiembroMostrar = Nothing
        Me.uxcmbSociedad.MiembroValor = Nothing
        Me.uxcmbSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSociedad.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Uno
        Me.uxcmbSociedad.Name = "uxcmbSociedad"
        Me.uxcmbSociedad.NombreCampo = "IdSociedad"
        Me.uxcmbSociedad.NombreParametro = "@IdSociedad"
        Me.uxcmbSociedad.ProcSelect = Nothing
        Me.uxcmbSociedad.Size = New System.Drawing.Size(570, 24)
        Me.uxcmbSociedad.TabIndex = 0
        Me.uxcmbSociedad.UsarComboEscribe = True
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(186, 236)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.uxfltNombre)
        Me.GroupBox1.Controls.Add(Me.uxbtnEliminarTodo)
        Me.GroupBox1.Controls.Add(Me.uxbtnAsignarTodo)
        Me.GroupBox1.Controls.Add(Me.uxbtnAsignar)
        Me.GroupBox1.Controls.Add(Me.uxbtnEliminar)
        Me.GroupBox1.Controls.Add(Me.uxlblAsignadas)
        Me.GroupBox1.Controls.Add(Me.uxlblNoAsignadas)
        Me.GroupBox1.Controls.Add(Me.uxgrdDisponibles)
        Me.GroupBox1.Controls.Add(Me.uxgrdAsignados)
        Me.GroupBox1.Controls.Add(Me.uxfltUsuario)
        Me.GroupBox1.Controls.Add(Me.uxbtnBuscarUsuarios)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 64)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(838, 477)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Usuarios"
        '
        'uxfltNombre
        '
        Me.uxfltNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltNombre.CheckBox.AutoSize = True
        Me.uxfltNombre.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombre.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNombre.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNombre.CheckBox.Size = New System.Drawing.Size(63, 17)
        Me.uxfltNombre.CheckBox.TabIndex = 0
        Me.uxfltNombre.CheckBox.Text = "Nombre"
        Me.uxfltNombre.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNombre.Estilo = Recursos.FiltroBase.EstiloControl.Numero
        Me.uxfltNombre.Location = New System.Drawing.Point(354, 25)
        Me.uxfltNombre.MargenPanelControles = -50
        Me.uxfltNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNombre.Name = "uxfltNombre"
        Me.uxfltNombre.NombreParametro = "@Nombre"
        Me.uxfltNombre.Size = New System.Drawing.Size(300, 24)
        Me.uxfltNombre.TabIndex = 1
        Me.uxfltNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNombre.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Indistinto
        Me.uxfltNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
        '
        'uxbtnEliminarTodo
        '
        Me.uxbtnEliminarTodo.Location = New System.Drawing.Point(277, 253)
        Me.uxbtnEliminarTodo.Name = "uxbtnEliminarTodo"
        Me.uxbtnEliminarTodo.Size = New System.Drawing.Size(40, 40)
        Me.uxbtnEliminarTodo.TabIndex = 5
        Me.uxbtnEliminarTodo.Tag = "ArribaDobleRojo"
        Me.uxbtnEliminarTodo.UseVisualStyleBackColor = True
        Me.uxbtnEliminarTodo.Visible = False
        '
        'uxbtnAsignarTodo
        '
        Me.uxbtnAsignarTodo.Location = New System.Drawing.Point(471, 253)
        Me.uxbtnAsignarTodo.Name = "uxbtnAsignarTodo"
        Me.uxbtnAsignarTodo.Size = New System.Drawing.Size(40, 40)
        Me.uxbtnAsignarTodo.TabIndex = 8
        Me.uxbtnAsignarTodo.Tag = "AbajoDoble"
        Me.uxbtnAsignarTodo.UseVisualStyleBackColor = True
        Me.uxbtnAsignarTodo.Visible = False
        '
        'uxbtnAsignar
        '
        Me.uxbtnAsignar.Location = New System.Drawing.Point(423, 253)
        Me.uxbtnAsignar.Name = "uxbtnAsignar"
        Me.uxbtnAsignar.Size = New System.Drawing.Size(40, 40)
        Me.uxbtnAsignar.TabIndex = 7
        Me.uxbtnAsignar.Tag = "Abajo"
        Me.uxbtnAsignar.UseVisualStyleBackColor = True
        '
        'uxbtnEliminar
        '
        Me.uxbtnEliminar.Location = New System.Drawing.Point(325, 253)
        Me.uxbtnEliminar.Name = "uxbtnEliminar"
        Me.uxbtnEliminar.Size = New System.Drawing.Size(40, 40)
        Me.uxbtnEliminar.TabIndex = 6
        Me.uxbtnEliminar.Tag = "ArribaRojo"
        Me.uxbtnEliminar.UseVisualStyleBackColor = True
        '
        'uxlblAsignadas
        '
        Me.uxlblAsignadas.AutoSize = True
        Me.uxlblAsignadas.Location = New System.Drawing.Point(10, 295)
        Me.uxlblAsignadas.Name = "uxlblAsignadas"
        Me.uxlblAsignadas.Size = New System.Drawing.Size(99, 13)
        Me.uxlblAsignadas.TabIndex = 9
        Me.uxlblAsignadas.Text = "Usuarios asignados"
        '
        'uxlblNoAsignadas
        '
        Me.uxlblNoAsignadas.AutoSize = True
        Me.uxlblNoAsignadas.Location = New System.Drawing.Point(10, 62)
        Me.uxlblNoAsignadas.Name = "uxlblNoAsignadas"
        Me.uxlblNoAsignadas.Size = New System.Drawing.Size(103, 13)
        Me.uxlblNoAsignadas.TabIndex = 3
        Me.uxlblNoAsignadas.Text = "Usuarios disponibles"
        '
        'uxgrdDisponibles
        '
        Me.uxgrdDisponibles.AllowUserToAddRows = False
        Me.uxgrdDisponibles.AllowUserToDeleteRows = False
        Me.uxgrdDisponibles.AllowUserToResizeRows = False
        Me.uxgrdDisponibles.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdDisponibles.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdDisponibles.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdDisponibles.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdDisponibles.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdIdentidad, Me.uxColumnDisIdUsuario, Me.uxColumnDisIdTipoUsuario, Me.uxColumnDisUsuario, Me.uxColumnTipoUsuario, Me.uxColumnDisNombre})
        Me.uxgrdDisponibles.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdDisponibles.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdDisponibles.Location = New System.Drawing.Point(10, 78)
        Me.uxgrdDisponibles.Name = "uxgrdDisponibles"
        Me.uxgrdDisponibles.ReadOnly = True
        Me.uxgrdDisponibles.Size = New System.Drawing.Size(818, 169)
        Me.uxgrdDisponibles.TabIndex = 4
        '
        'uxColumnIdIdentidad
        '
        Me.uxColumnIdIdentidad.DataPropertyName = "IdIdentidad"
        Me.uxColumnIdIdentidad.HeaderText = "IdIdentidad"
        Me.uxColumnIdIdentidad.Name = "uxColumnIdIdentidad"
        Me.uxColumnIdIdentidad.ReadOnly = True
        Me.uxColumnIdIdentidad.Visible = False
        '
        'uxColumnDisIdUsuario
        '
        Me.uxColumnDisIdUsuario.DataPropertyName = "IdUsuario"
        Me.uxColumnDisIdUsuario.HeaderText = "IdUsuario"
        Me.uxColumnDisIdUsuario.Name = "uxColumnDisIdUsuario"
        Me.uxColumnDisIdUsuario.ReadOnly = True
        Me.uxColumnDisIdUsuario.Visible = False
        '
        'uxColumnDisIdTipoUsuario
        '
        Me.uxColumnDisIdTipoUsuario.DataPropertyName = "IdTipoUsuario"
        Me.uxColumnDisIdTipoUsuario.HeaderText = "IdTipoUsuario"
        Me.uxColumnDisIdTipoUsuario.Name = "uxColumnDisIdTipoUsuario"
        Me.uxColumnDisIdTipoUsuario.ReadOnly = True
        Me.uxColumnDisIdTipoUsuario.Visible = False
        '
        'uxColumnDisUsuario
        '
        Me.uxColumnDisUsuario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDisUsuario.DataPropertyName = "Usuario"
        Me.uxColumnDisUsuario.HeaderText = "Usuario"
        Me.uxColumnDisUsuario.Name = "uxColumnDisUsuario"
        Me.uxColumnDisUsuario.ReadOnly = True
        Me.uxColumnDisUsuario.Width = 150
        '
        'uxColumnTipoUsuario
        '
        Me.uxColumnTipoUsuario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoUsuario.DataPropertyName = "TipoUsuario"
        Me.uxColumnTipoUsuario.HeaderText = "Tipo de usuario"
        Me.uxColumnTipoUsuario.Name = "uxColumnTipoUsuario"
        Me.uxColumnTipoUsuario.ReadOnly = True
        Me.uxColumnTipoUsuario.Width = 150
        '
        'uxColumnDisNombre
        '
        Me.uxColumnDisNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnDisNombre.DataPropertyName = "Nombre"
        Me.uxColumnDisNombre.FillWeight = 50.0!
        Me.uxColumnDisNombre.HeaderText = "Nombre"
        Me.uxColumnDisNombre.Name = "uxColumnDisNombre"
        Me.uxColumnDisNombre.ReadOnly = True
        Me.uxColumnDisNombre.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'uxgrdAsignados
        '
        Me.uxgrdAsignados.AllowUserToAddRows = False
        Me.uxgrdAsignados.AllowUserToDeleteRows = False
        Me.uxgrdAsignados.AllowUserToResizeRows = False
        Me.uxgrdAsignados.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdAsignados.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdAsignados.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdAsignados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdAsignados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnAsiIdBloqueoRegistroUsuario, Me.uxColumnAsiIdIdentidad, Me.uxColumnAsiIdUsuario, Me.uxColumnAsiIdTipoUsuario, Me.uxColumnAsiUsuario, Me.uxColumnAsiTipoUsuario, Me.uxColumnAsiNombre})
        Me.uxgrdAsignados.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdAsignados.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdAsignados.Location = New System.Drawing.Point(10, 313)
        Me.uxgrdAsignados.Name = "uxgrdAsignados"
        Me.uxgrdAsignados.ReadOnly = True
        Me.uxgrdAsignados.Size = New System.Drawing.Size(818, 153)
        Me.uxgrdAsignados.TabIndex = 10
        '
        'uxColumnAsiIdBloqueoRegistroUsuario
        '
        Me.uxColumnAsiIdBloqueoRegistroUsuario.DataPropertyName = "IdBloqueoRegistroUsuario"
        Me.uxColumnAsiIdBloqueoRegistroUsuario.HeaderText = "IdBloqueoRegistroUsuario"
        Me.uxColumnAsiIdBloqueoRegistroUsuario.Name = "uxColumnAsiIdBloqueoRegistroUsuario"
        Me.uxColumnAsiIdBloqueoRegistroUsuario.ReadOnly = True
        Me.uxColumnAsiIdBloqueoRegistroUsuario.Visible = False
        '
        'uxColumnAsiIdIdentidad
        '
        Me.uxColumnAsiIdIdentidad.DataPropertyName = "IdIdentidad"
        Me.uxColumnAsiIdIdentidad.HeaderText = "IdIdentidad"
        Me.uxColumnAsiIdIdentidad.Name = "uxColumnAsiIdIdentidad"
        Me.uxColumnAsiIdIdentidad.ReadOnly = True
        Me.uxColumnAsiIdIdentidad.Visible = False
        '
        'uxColumnAsiIdUsuario
        '
        Me.uxColumnAsiIdUsuario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnAsiIdUsuario.DataPropertyName = "IdUsuario"
        Me.uxColumnAsiIdUsuario.FillWeight = 50.0!
        Me.uxColumnAsiIdUsuario.HeaderText = "IdUsuario"
        Me.uxColumnAsiIdUsuario.Name = "uxColumnAsiIdUsuario"
        Me.uxColumnAsiIdUsuario.ReadOnly = True
        Me.uxColumnAsiIdUsuario.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnAsiIdUsuario.Visible = False
        '
        'uxColumnAsiIdTipoUsuario
        '
        Me.uxColumnAsiIdTipoUsuario.DataPropertyName = "IdTipoUsuario"
        Me.uxColumnAsiIdTipoUsuario.HeaderText = "IdTipoUsuario"
        Me.uxColumnAsiIdTipoUsuario.Name = "uxColumnAsiIdTipoUsuario"
        Me.uxColumnAsiIdTipoUsuario.ReadOnly = True
        Me.uxColumnAsiIdTipoUsuario.Visible = False
        '
        'uxColumnAsiUsuario
        '
        Me.uxColumnAsiUsuario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnAsiUsuario.DataPropertyName = "Usuario"
        Me.uxColumnAsiUsuario.HeaderText = "Usuario"
        Me.uxColumnAsiUsuario.Name = "uxColumnAsiUsuario"
        Me.uxColumnAsiUsuario.ReadOnly = True
        Me.uxColumnAsiUsuario.Width = 150
        '
        'uxColumnAsiTipoUsuario
        '
        Me.uxColumnAsiTipoUsuario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnAsiTipoUsuario.DataPropertyName = "TipoUsuario"
        Me.uxColumnAsiTipoUsuario.HeaderText = "Tipo de usuario"
        Me.uxColumnAsiTipoUsuario.Name = "uxColumnAsiTipoUsuario"
        Me.uxColumnAsiTipoUsuario.ReadOnly = True
        Me.uxColumnAsiTipoUsuario.Width = 150
        '
        'uxColumnAsiNombre
        '
        Me.uxColumnAsiNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnAsiNombre.DataPropertyName = "Nombre"
        Me.uxColumnAsiNombre.HeaderText = "Nombre"
        Me.uxColumnAsiNombre.Name = "uxColumnAsiNombre"
        Me.uxColumnAsiNombre.ReadOnly = True
        '
        'uxfltUsuario
        '
        Me.uxfltUsuario.BackColor = System.Drawing.Color.Transparent
        Me.uxfltUsuario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltUsuario.CheckBox.AutoSize = True
        Me.uxfltUsuario.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltUsuario.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltUsuario.CheckBox.Name = "uxchkFiltro"
        Me.uxfltUsuario.CheckBox.Size = New System.Drawing.Size(62, 17)
        Me.uxfltUsuario.CheckBox.TabIndex = 0
        Me.uxfltUsuario.CheckBox.Text = "Usuario"
        Me.uxfltUsuario.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltUsuario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltUsuario.Estilo = Recursos.FiltroBase.EstiloControl.Numero
        Me.uxfltUsuario.Location = New System.Drawing.Point(14, 25)
        Me.uxfltUsuario.MargenPanelControles = -50
        Me.uxfltUsuario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltUsuario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltUsuario.Name = "uxfltUsuario"
        Me.uxfltUsuario.NombreParametro = "@Usuario"
        Me.uxfltUsuario.Size = New System.Drawing.Size(300, 24)
        Me.uxfltUsuario.TabIndex = 0
        Me.uxfltUsuario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltUsuario.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Indistinto
        Me.uxfltUsuario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
        '
        'uxbtnBuscarUsuarios
        '
        Me.uxbtnBuscarUsuarios.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscarUsuarios.Location = New System.Drawing.Point(770, 16)
        Me.uxbtnBuscarUsuarios.Name = "uxbtnBuscarUsuarios"
        Me.uxbtnBuscarUsuarios.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscarUsuarios.TabIndex = 2
        Me.uxbtnBuscarUsuarios.Tag = "Buscar"
        Me.uxbtnBuscarUsuarios.Text = "Buscar"
        Me.uxbtnBuscarUsuarios.UseVisualStyleBackColor = True
        '
        'BloqueosRegistrosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(849, 569)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "BloqueosRegistrosModiForm"
        Me.NombreId = "@IdBloqueoRegistro"
        Me.NombreIdRegistro = "IdBloqueoRegistro"
        Me.ProcDelete = "up_BloqueosRegistros_Delete"
        Me.ProcInsert = "up_BloqueosRegistros_Insert"
        Me.ProcSelect = "up_BloqueosRegistros_Select"
        Me.ProcUpdate = "up_BloqueosRegistros_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "CandadoCerradoAmarillo16"
        Me.Text = "Añadir / modificar bloqueos de documentos"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.uxgrdDisponibles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdAsignados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbSociedad As General.LabelComboSociedad
    Friend WithEvents uxpckFechaFinBloqueo As Recursos.LabelDate
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents uxfltUsuario As Recursos.FiltroText
    Friend WithEvents uxbtnBuscarUsuarios As System.Windows.Forms.Button
    Friend WithEvents uxlblAsignadas As System.Windows.Forms.Label
    Friend WithEvents uxlblNoAsignadas As System.Windows.Forms.Label
    Friend WithEvents uxgrdDisponibles As System.Windows.Forms.DataGridView
    Friend WithEvents uxgrdAsignados As System.Windows.Forms.DataGridView
    Friend WithEvents uxbtnEliminarTodo As System.Windows.Forms.Button
    Friend WithEvents uxbtnAsignarTodo As System.Windows.Forms.Button
    Friend WithEvents uxbtnAsignar As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminar As System.Windows.Forms.Button
    Friend WithEvents uxfltNombre As Recursos.FiltroText
    Friend WithEvents uxColumnIdIdentidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDisIdUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDisIdTipoUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDisUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDisNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAsiIdBloqueoRegistroUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAsiIdIdentidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAsiIdUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAsiIdTipoUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAsiUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAsiTipoUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAsiNombre As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
