<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CheckListsModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim uxttBotonGuardar As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim uxttBotonSalir As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxbtnModificar = New System.Windows.Forms.Button
        Me.uxbtnEliminar = New System.Windows.Forms.Button
        Me.uxbtnAñadir = New System.Windows.Forms.Button
        Me.uxgrdPreguntas = New System.Windows.Forms.DataGridView
        Me.uxColumnIdPregunta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPregunta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoArea = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoArea = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnObservacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxtxtObservaciones = New Recursos.LabelText
        Me.uxtxtPregunta = New Recursos.LabelText
        Me.uxcmbTipoArea = New Recursos.LabelCombo
        Me.uxpckFecha = New Recursos.LabelDate
        Me.uxtxtNombre = New Recursos.LabelText
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxtxtNotas = New Recursos.LabelText
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxgrdPreguntas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(550, 456)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(616, 456)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxtxtNotas)
        Me.uxgbx.Controls.Add(Me.uxbtnModificar)
        Me.uxgbx.Controls.Add(Me.uxbtnEliminar)
        Me.uxgbx.Controls.Add(Me.uxbtnAñadir)
        Me.uxgbx.Controls.Add(Me.uxgrdPreguntas)
        Me.uxgbx.Controls.Add(Me.uxtxtObservaciones)
        Me.uxgbx.Controls.Add(Me.uxtxtPregunta)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoArea)
        Me.uxgbx.Controls.Add(Me.uxpckFecha)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(670, 446)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del maestro de checklist"
        '
        'uxbtnModificar
        '
        Me.uxbtnModificar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificar.Location = New System.Drawing.Point(631, 172)
        Me.uxbtnModificar.Name = "uxbtnModificar"
        Me.uxbtnModificar.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnModificar.TabIndex = 7
        Me.uxbtnModificar.Tag = "Modificar16"
        Me.uxbtnModificar.UseVisualStyleBackColor = True
        '
        'uxbtnEliminar
        '
        Me.uxbtnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminar.Location = New System.Drawing.Point(631, 206)
        Me.uxbtnEliminar.Name = "uxbtnEliminar"
        Me.uxbtnEliminar.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnEliminar.TabIndex = 8
        Me.uxbtnEliminar.TabStop = False
        Me.uxbtnEliminar.Tag = "CheckNo16"
        Me.uxbtnEliminar.UseVisualStyleBackColor = True
        '
        'uxbtnAñadir
        '
        Me.uxbtnAñadir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadir.Location = New System.Drawing.Point(631, 138)
        Me.uxbtnAñadir.Name = "uxbtnAñadir"
        Me.uxbtnAñadir.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnAñadir.TabIndex = 6
        Me.uxbtnAñadir.Tag = "Anadir16"
        Me.uxbtnAñadir.UseVisualStyleBackColor = True
        '
        'uxgrdPreguntas
        '
        Me.uxgrdPreguntas.AllowUserToAddRows = False
        Me.uxgrdPreguntas.AllowUserToDeleteRows = False
        Me.uxgrdPreguntas.AllowUserToResizeRows = False
        Me.uxgrdPreguntas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdPreguntas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdPreguntas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdPreguntas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdPreguntas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdPregunta, Me.uxColumnPregunta, Me.uxColumnTipoArea, Me.uxColumnIdTipoArea, Me.uxColumnObservacion})
        Me.uxgrdPreguntas.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdPreguntas.Location = New System.Drawing.Point(3, 169)
        Me.uxgrdPreguntas.Name = "uxgrdPreguntas"
        Me.uxgrdPreguntas.ReadOnly = True
        Me.uxgrdPreguntas.RowHeadersWidth = 25
        Me.uxgrdPreguntas.Size = New System.Drawing.Size(622, 265)
        Me.uxgrdPreguntas.TabIndex = 0
        '
        'uxColumnIdPregunta
        '
        Me.uxColumnIdPregunta.DataPropertyName = "IdPregunta"
        Me.uxColumnIdPregunta.HeaderText = "IdPregunta"
        Me.uxColumnIdPregunta.Name = "uxColumnIdPregunta"
        Me.uxColumnIdPregunta.ReadOnly = True
        Me.uxColumnIdPregunta.Visible = False
        '
        'uxColumnPregunta
        '
        Me.uxColumnPregunta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnPregunta.DataPropertyName = "Pregunta"
        Me.uxColumnPregunta.HeaderText = "Pregunta"
        Me.uxColumnPregunta.Name = "uxColumnPregunta"
        Me.uxColumnPregunta.ReadOnly = True
        Me.uxColumnPregunta.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnPregunta.Width = 210
        '
        'uxColumnTipoArea
        '
        Me.uxColumnTipoArea.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoArea.DataPropertyName = "TipoArea"
        Me.uxColumnTipoArea.HeaderText = "Tipo área"
        Me.uxColumnTipoArea.Name = "uxColumnTipoArea"
        Me.uxColumnTipoArea.ReadOnly = True
        Me.uxColumnTipoArea.Width = 180
        '
        'uxColumnIdTipoArea
        '
        Me.uxColumnIdTipoArea.DataPropertyName = "IdTipoArea"
        Me.uxColumnIdTipoArea.HeaderText = "IdTipoArea"
        Me.uxColumnIdTipoArea.Name = "uxColumnIdTipoArea"
        Me.uxColumnIdTipoArea.ReadOnly = True
        Me.uxColumnIdTipoArea.Visible = False
        '
        'uxColumnObservacion
        '
        Me.uxColumnObservacion.DataPropertyName = "Observacion"
        Me.uxColumnObservacion.HeaderText = "Observación"
        Me.uxColumnObservacion.Name = "uxColumnObservacion"
        Me.uxColumnObservacion.ReadOnly = True
        '
        'uxtxtObservaciones
        '
        Me.uxtxtObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservaciones.AutoCubrir = False
        Me.uxtxtObservaciones.AutoGuardar = False
        Me.uxtxtObservaciones.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtObservaciones.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtObservaciones.Estilo = Recursos.LabelBase.EstiloControl.Formulario
        Me.uxtxtObservaciones.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtObservaciones.Formato = Nothing
        Me.uxtxtObservaciones.Label.AutoSize = True
        Me.uxtxtObservaciones.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtObservaciones.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtObservaciones.Label.Name = "uxlblEtiqueta"
        Me.uxtxtObservaciones.Label.Size = New System.Drawing.Size(67, 13)
        Me.uxtxtObservaciones.Label.TabIndex = 0
        Me.uxtxtObservaciones.Label.Text = "Observación"
        Me.uxtxtObservaciones.Location = New System.Drawing.Point(428, 125)
        Me.uxtxtObservaciones.MargenPanelControles = -50
        Me.uxtxtObservaciones.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtObservaciones.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtObservaciones.Name = "uxtxtObservaciones"
        Me.uxtxtObservaciones.NombreCampo = "Observaciones"
        Me.uxtxtObservaciones.NombreParametro = "@Observaciones"
        Me.uxtxtObservaciones.Size = New System.Drawing.Size(197, 41)
        Me.uxtxtObservaciones.TabIndex = 4
        Me.uxtxtObservaciones.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtObservaciones.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxtxtPregunta
        '
        Me.uxtxtPregunta.AutoCubrir = False
        Me.uxtxtPregunta.AutoGuardar = False
        Me.uxtxtPregunta.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPregunta.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtPregunta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtPregunta.Estilo = Recursos.LabelBase.EstiloControl.Formulario
        Me.uxtxtPregunta.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtPregunta.Formato = Nothing
        Me.uxtxtPregunta.Label.AutoSize = True
        Me.uxtxtPregunta.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPregunta.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtPregunta.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtPregunta.Label.Name = "uxlblEtiqueta"
        Me.uxtxtPregunta.Label.Size = New System.Drawing.Size(50, 13)
        Me.uxtxtPregunta.Label.TabIndex = 0
        Me.uxtxtPregunta.Label.Text = "Pregunta"
        Me.uxtxtPregunta.Location = New System.Drawing.Point(3, 125)
        Me.uxtxtPregunta.MargenPanelControles = -50
        Me.uxtxtPregunta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtPregunta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtPregunta.Name = "uxtxtPregunta"
        Me.uxtxtPregunta.NombreCampo = "Pregunta"
        Me.uxtxtPregunta.NombreParametro = "@Pregunta"
        Me.uxtxtPregunta.Size = New System.Drawing.Size(233, 41)
        Me.uxtxtPregunta.TabIndex = 2
        Me.uxtxtPregunta.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtPregunta.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxcmbTipoArea
        '
        Me.uxcmbTipoArea.AnadirElementoSinAsignar = True
        Me.uxcmbTipoArea.AutoCargarDatos = True
        Me.uxcmbTipoArea.AutoCubrir = False
        Me.uxcmbTipoArea.AutoGuardar = False
        Me.uxcmbTipoArea.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoArea.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoArea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoArea.Estilo = Recursos.LabelBase.EstiloControl.Formulario
        Me.uxcmbTipoArea.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoArea.FormularioLink = Nothing
        Me.uxcmbTipoArea.Label.AutoSize = True
        Me.uxcmbTipoArea.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoArea.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoArea.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoArea.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoArea.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxcmbTipoArea.Label.TabIndex = 0
        Me.uxcmbTipoArea.Label.Text = "Tipo área"
        Me.uxcmbTipoArea.Location = New System.Drawing.Point(248, 125)
        Me.uxcmbTipoArea.MargenPanelControles = -50
        Me.uxcmbTipoArea.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoArea.MiembroMostrar = "Nombre"
        Me.uxcmbTipoArea.MiembroValor = "IdTipo"
        Me.uxcmbTipoArea.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoArea.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.PorValor
        Me.uxcmbTipoArea.Name = "uxcmbTipoArea"
        Me.uxcmbTipoArea.NombreCampo = "IdTipoValor"
        Me.uxcmbTipoArea.NombreParametro = "@IdTipoValor"
        Me.uxcmbTipoArea.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", "15"))
        Me.uxcmbTipoArea.ProcSelect = "up_Tipos_Select"
        Me.uxcmbTipoArea.Size = New System.Drawing.Size(167, 41)
        Me.uxcmbTipoArea.TabIndex = 3
        Me.uxcmbTipoArea.UsarComboEscribe = True
        '
        'uxpckFecha
        '
        Me.uxpckFecha.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpckFecha.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFecha.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.PrimerDia
        Me.uxpckFecha.Estilo = Recursos.LabelBase.EstiloControl.Busqueda
        Me.uxpckFecha.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFecha.Label.AutoSize = True
        Me.uxpckFecha.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFecha.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFecha.Label.Name = "uxlblEtiqueta"
        Me.uxpckFecha.Label.Size = New System.Drawing.Size(37, 13)
        Me.uxpckFecha.Label.TabIndex = 0
        Me.uxpckFecha.Label.Text = "Fecha"
        Me.uxpckFecha.Location = New System.Drawing.Point(481, 28)
        Me.uxpckFecha.MargenPanelControles = -50
        Me.uxpckFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFecha.Name = "uxpckFecha"
        Me.uxpckFecha.NombreCampo = "Fecha"
        Me.uxpckFecha.NombreParametro = "@Fecha"
        Me.uxpckFecha.Size = New System.Drawing.Size(158, 24)
        Me.uxpckFecha.TabIndex = 1
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.Busqueda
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
        Me.uxtxtNombre.Location = New System.Drawing.Point(15, 28)
        Me.uxtxtNombre.MargenPanelControles = -50
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(422, 24)
        Me.uxtxtNombre.TabIndex = 0
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Me.uxgrdPreguntas
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxtxtNotas
        '
        Me.uxtxtNotas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNotas.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNotas.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNotas.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNotas.Estilo = Recursos.LabelBase.EstiloControl.Busqueda
        Me.uxtxtNotas.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtNotas.Formato = Nothing
        Me.uxtxtNotas.Label.AutoSize = True
        Me.uxtxtNotas.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNotas.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNotas.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNotas.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNotas.Label.Size = New System.Drawing.Size(35, 13)
        Me.uxtxtNotas.Label.TabIndex = 0
        Me.uxtxtNotas.Label.Text = "Notas"
        Me.uxtxtNotas.Location = New System.Drawing.Point(15, 61)
        Me.uxtxtNotas.MargenPanelControles = -50
        Me.uxtxtNotas.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNotas.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNotas.Multiline = True
        Me.uxtxtNotas.Name = "uxtxtNotas"
        Me.uxtxtNotas.NombreCampo = "Notas"
        Me.uxtxtNotas.NombreParametro = "@Notas"
        Me.uxtxtNotas.Size = New System.Drawing.Size(624, 43)
        Me.uxtxtNotas.TabIndex = 9
        Me.uxtxtNotas.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNotas.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'CheckListsModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(681, 514)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "CheckListsModiForm"
        Me.NombreId = "@IdCheckList"
        Me.NombreIdRegistro = "IdCheckList"
        Me.ProcDelete = "up_MCL_CheckLists_Delete"
        Me.ProcInsert = "up_MCL_CheckLists_Insert"
        Me.ProcSelect = "up_MCL_CheckLists_Select"
        Me.ProcUpdate = "up_MCL_CheckLists_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "CheckBoxes16"
        Me.Text = "Añadir / modificar maestros de checklists"
        uxttBotonGuardar.Control = Me.uxbtnGuardar
        uxttBotonGuardar.Texto = "Guarda los cambios realizados."
        uxttBotonSalir.Control = Me.uxbtnSalir
        uxttBotonSalir.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(uxttBotonGuardar)
        Me.ToolTipColeccion.Add(uxttBotonSalir)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        CType(Me.uxgrdPreguntas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbTipoArea As Recursos.LabelCombo
    Friend WithEvents uxpckFecha As Recursos.LabelDate
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxtxtObservaciones As Recursos.LabelText
    Friend WithEvents uxtxtPregunta As Recursos.LabelText
    Friend WithEvents uxgrdPreguntas As System.Windows.Forms.DataGridView
    Friend WithEvents uxbtnModificar As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminar As System.Windows.Forms.Button
    Friend WithEvents uxbtnAñadir As System.Windows.Forms.Button
    Friend WithEvents uxColumnIdPregunta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPregunta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnObservacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxtxtNotas As Recursos.LabelText
End Class
