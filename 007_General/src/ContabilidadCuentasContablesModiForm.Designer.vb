<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContabilidadCuentasContablesModiForm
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow3 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxTabControl = New System.Windows.Forms.TabControl()
        Me.uxTabPageCuentaContable = New System.Windows.Forms.TabPage()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxgrdCuentasProximas = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdCuentaContable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdSociedad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdEjercicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCodigoCuenta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxlblCuentasProximas = New System.Windows.Forms.Label()
        Me.uxcmbEjercicio = New Recursos.LabelCombo()
        Me.uxcmbSociedad = New LabelComboSociedad()
        Me.uxtxtDescripcion = New Recursos.LabelText()
        Me.uxtxtNombre = New Recursos.LabelText()
        Me.uxtxtCodigoCuenta = New Recursos.LabelText()
        Me.uxTabPageContabilidadAnalitica = New System.Windows.Forms.TabPage()
        Me.uxgbxContabilidadAnalitica = New System.Windows.Forms.GroupBox()
        Me.uxtxtContabilidadAnaliticaTotal = New Recursos.LabelText()
        Me.uxgrdContabilidadAnalitica = New System.Windows.Forms.DataGridView()
        Me.uxbtnContabilidadAnaliticaEliminar = New System.Windows.Forms.Button()
        Me.uxbtnContabilidadAnaliticaAñadir = New System.Windows.Forms.Button()
        Me.uxbtnContabilidadAnaliticaModificar = New System.Windows.Forms.Button()
        Me.uxnudContabilidadAnaliticaPorcentaje = New Recursos.LabelNumeric()
        Me.uxfndContabilidadAnaliticaCuentaContable = New Recursos.LabelBuscar()
        Me.uxcmbContabilidadAnaliticaEjercicio = New Recursos.LabelCombo()
        Me.uxchkContabilidadAnalitica = New Recursos.CheckBoxI()
        Me.uxColumnCAIdCuentaContableCuentaAnalitica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCAIdCuentaContableAnalitica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCAIdCuentaContable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCACodigoCuentaContableAnalitica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCANombreCuentaContableAnalitica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCAPorcentaje = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCACodigoNombreCuentaContableAnalitica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxTabControl.SuspendLayout()
        Me.uxTabPageCuentaContable.SuspendLayout()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxgrdCuentasProximas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxTabPageContabilidadAnalitica.SuspendLayout()
        Me.uxgbxContabilidadAnalitica.SuspendLayout()
        CType(Me.uxgrdContabilidadAnalitica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(653, 504)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(719, 504)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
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
        'uxTabControl
        '
        Me.uxTabControl.Controls.Add(Me.uxTabPageCuentaContable)
        Me.uxTabControl.Controls.Add(Me.uxTabPageContabilidadAnalitica)
        Me.uxTabControl.Location = New System.Drawing.Point(2, 1)
        Me.uxTabControl.Name = "uxTabControl"
        Me.uxTabControl.SelectedIndex = 0
        Me.uxTabControl.Size = New System.Drawing.Size(779, 497)
        Me.uxTabControl.TabIndex = 0
        '
        'uxTabPageCuentaContable
        '
        Me.uxTabPageCuentaContable.Controls.Add(Me.uxgbx)
        Me.uxTabPageCuentaContable.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageCuentaContable.Name = "uxTabPageCuentaContable"
        Me.uxTabPageCuentaContable.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPageCuentaContable.Size = New System.Drawing.Size(771, 471)
        Me.uxTabPageCuentaContable.TabIndex = 0
        Me.uxTabPageCuentaContable.Text = "Datos de la cuenta contable"
        Me.uxTabPageCuentaContable.UseVisualStyleBackColor = True
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxgrdCuentasProximas)
        Me.uxgbx.Controls.Add(Me.uxlblCuentasProximas)
        Me.uxgbx.Controls.Add(Me.uxcmbEjercicio)
        Me.uxgbx.Controls.Add(Me.uxcmbSociedad)
        Me.uxgbx.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Controls.Add(Me.uxtxtCodigoCuenta)
        Me.uxgbx.Location = New System.Drawing.Point(4, -3)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(763, 470)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        '
        'uxgrdCuentasProximas
        '
        Me.uxgrdCuentasProximas.AllowUserToAddRows = False
        Me.uxgrdCuentasProximas.AllowUserToDeleteRows = False
        Me.uxgrdCuentasProximas.AllowUserToResizeRows = False
        Me.uxgrdCuentasProximas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdCuentasProximas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdCuentasProximas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdCuentasProximas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdCuentasProximas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdCuentaContable, Me.uxColumnIdSociedad, Me.uxColumnIdEjercicio, Me.uxColumnCodigoCuenta, Me.uxColumnNombre, Me.uxColumnDescripcion})
        Me.uxgrdCuentasProximas.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdCuentasProximas.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdCuentasProximas.Location = New System.Drawing.Point(14, 307)
        Me.uxgrdCuentasProximas.Name = "uxgrdCuentasProximas"
        Me.uxgrdCuentasProximas.ReadOnly = True
        Me.uxgrdCuentasProximas.Size = New System.Drawing.Size(727, 151)
        Me.uxgrdCuentasProximas.TabIndex = 6
        '
        'uxColumnIdCuentaContable
        '
        Me.uxColumnIdCuentaContable.DataPropertyName = "IdCuentaContable"
        Me.uxColumnIdCuentaContable.HeaderText = "IdCuentaContable"
        Me.uxColumnIdCuentaContable.Name = "uxColumnIdCuentaContable"
        Me.uxColumnIdCuentaContable.ReadOnly = True
        Me.uxColumnIdCuentaContable.Visible = False
        '
        'uxColumnIdSociedad
        '
        Me.uxColumnIdSociedad.DataPropertyName = "IdSociedad"
        Me.uxColumnIdSociedad.HeaderText = "IdSociedad"
        Me.uxColumnIdSociedad.Name = "uxColumnIdSociedad"
        Me.uxColumnIdSociedad.ReadOnly = True
        Me.uxColumnIdSociedad.Visible = False
        '
        'uxColumnIdEjercicio
        '
        Me.uxColumnIdEjercicio.DataPropertyName = "IdEjercicio"
        Me.uxColumnIdEjercicio.HeaderText = "IdEjercicio"
        Me.uxColumnIdEjercicio.Name = "uxColumnIdEjercicio"
        Me.uxColumnIdEjercicio.ReadOnly = True
        Me.uxColumnIdEjercicio.Visible = False
        '
        'uxColumnCodigoCuenta
        '
        Me.uxColumnCodigoCuenta.DataPropertyName = "CodigoCuenta"
        Me.uxColumnCodigoCuenta.HeaderText = "Código"
        Me.uxColumnCodigoCuenta.Name = "uxColumnCodigoCuenta"
        Me.uxColumnCodigoCuenta.ReadOnly = True
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnNombre.Width = 200
        '
        'uxColumnDescripcion
        '
        Me.uxColumnDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnDescripcion.HeaderText = "Descripción"
        Me.uxColumnDescripcion.Name = "uxColumnDescripcion"
        Me.uxColumnDescripcion.ReadOnly = True
        Me.uxColumnDescripcion.Width = 200
        '
        'uxlblCuentasProximas
        '
        Me.uxlblCuentasProximas.AutoSize = True
        Me.uxlblCuentasProximas.Location = New System.Drawing.Point(11, 285)
        Me.uxlblCuentasProximas.Name = "uxlblCuentasProximas"
        Me.uxlblCuentasProximas.Size = New System.Drawing.Size(93, 13)
        Me.uxlblCuentasProximas.TabIndex = 5
        Me.uxlblCuentasProximas.Text = "Cuentas próximas"
        '
        'uxcmbEjercicio
        '
        Me.uxcmbEjercicio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbEjercicio.AutoCargarDatos = True
        Me.uxcmbEjercicio.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEjercicio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbEjercicio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbEjercicio.Estilo = Recursos.LabelBase.EstiloControl.Sencillo
        Me.uxcmbEjercicio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ropaToolStripMenuItem
        Me.uxcmbEjercicio.Label.AutoSize = True
        Me.uxcmbEjercicio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEjercicio.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbEjercicio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbEjercicio.Label.Name = "uxlblEtiqueta"
        Me.uxcmbEjercicio.Label.Size = New System.Drawing.Size(46, 13)
        Me.uxcmbEjercicio.Label.TabIndex = 0
        Me.uxcmbEjercicio.Label.Text = "Ejercicio"
        Me.uxcmbEjercicio.Location = New System.Drawing.Point(11, 46)
        Me.uxcmbEjercicio.MargenPanelControles = -35
        Me.uxcmbEjercicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbEjercicio.MiembroMostrar = "DescripcionEjercicio"
        Me.uxcmbEjercicio.MiembroValor = "IdEjercicio"
        Me.uxcmbEjercicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbEjercicio.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.ComboBox
        Me.uxcmbEjercicio.Name = "uxcmbEjercicio"
        Me.uxcmbEjercicio.NombreCampo = "IdEjercicio"
        Me.uxcmbEjercicio.NombreParametro = "@IdEjercicio"
        Me.uxcmbEjercicio.ProcSelect = "up_cb_Ejercicios_Select"
        Me.uxcmbEjercicio.Size = New System.Drawing.Size(730, 24)
        Me.uxcmbEjercicio.TabIndex = 1
        '
        'uxcmbSociedad
        '
        Me.uxcmbSociedad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbSociedad.AutoGuardar = False
        Me.uxcmbSociedad.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSociedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSociedad.Estilo = Recursos.LabelBase.EstiloControl.Sencillo
        Me.uxcmbSociedad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ropaToolStripMenuItem
        Me.uxcmbSociedad.Label.AutoSize = True
        Me.uxcmbSociedad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbSociedad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSociedad.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSociedad.Label.Size = New System.Drawing.Size(50, 13)
        Me.uxcmbSociedad.Label.TabIndex = 0
        Me.uxcmbSociedad.Label.Text = "Sociedad"
        Me.uxcmbSociedad.Location = New System.Drawing.Point(11, 17)
        Me.uxcmbSociedad.MargenPanelControles = -35
        Me.uxcmbSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSociedad.MiembroMostrar = Nothing
        Me.uxcmbSociedad.MiembroValor = Nothing
        Me.uxcmbSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSociedad.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.ComboBox
        Me.uxcmbSociedad.Name = "uxcmbSociedad"
        Me.uxcmbSociedad.NombreCampo = Nothing
        Me.uxcmbSociedad.NombreParametro = Nothing
        Me.uxcmbSociedad.ProcSelect = Nothing
        Me.uxcmbSociedad.Size = New System.Drawing.Size(730, 24)
        Me.uxcmbSociedad.TabIndex = 0
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcion.Estilo = Recursos.LabelBase.EstiloControl.Sencillo
        Me.uxtxtDescripcion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ropaToolStripMenuItem
        Me.uxtxtDescripcion.Formato = Nothing
        Me.uxtxtDescripcion.Label.AutoSize = True
        Me.uxtxtDescripcion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDescripcion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcion.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxtxtDescripcion.Label.TabIndex = 0
        Me.uxtxtDescripcion.Label.Text = "Descripción"
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(11, 133)
        Me.uxtxtDescripcion.MargenPanelControles = -35
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Multiline = True
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = "Descripcion"
        Me.uxtxtDescripcion.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(730, 144)
        Me.uxtxtDescripcion.TabIndex = 4
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        Me.uxtxtDescripcion.UtilizarCorrectorOrtografico = True
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.Sencillo
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ropaToolStripMenuItem
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(11, 104)
        Me.uxtxtNombre.MargenPanelControles = -35
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(730, 24)
        Me.uxtxtNombre.TabIndex = 3
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        Me.uxtxtNombre.UtilizarCorrectorOrtografico = True
        '
        'uxtxtCodigoCuenta
        '
        Me.uxtxtCodigoCuenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCodigoCuenta.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoCuenta.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoCuenta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoCuenta.Decimales = 0
        Me.uxtxtCodigoCuenta.Estilo = Recursos.LabelBase.EstiloControl.Sencillo
        Me.uxtxtCodigoCuenta.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ropaToolStripMenuItem
        Me.uxtxtCodigoCuenta.Formato = Nothing
        Me.uxtxtCodigoCuenta.Label.AutoSize = True
        Me.uxtxtCodigoCuenta.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoCuenta.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoCuenta.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoCuenta.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigoCuenta.Label.Size = New System.Drawing.Size(40, 13)
        Me.uxtxtCodigoCuenta.Label.TabIndex = 0
        Me.uxtxtCodigoCuenta.Label.Text = "Código"
        Me.uxtxtCodigoCuenta.Location = New System.Drawing.Point(11, 75)
        Me.uxtxtCodigoCuenta.MargenPanelControles = -35
        Me.uxtxtCodigoCuenta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoCuenta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoCuenta.Name = "uxtxtCodigoCuenta"
        Me.uxtxtCodigoCuenta.NombreCampo = "CodigoCuenta"
        Me.uxtxtCodigoCuenta.NombreParametro = "@CodigoCuenta"
        Me.uxtxtCodigoCuenta.Size = New System.Drawing.Size(730, 24)
        Me.uxtxtCodigoCuenta.TabIndex = 2
        Me.uxtxtCodigoCuenta.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoCuenta.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.NumericoDecimalConMil
        Me.uxtxtCodigoCuenta.ValorMinimo = 0
        '
        'uxTabPageContabilidadAnalitica
        '
        Me.uxTabPageContabilidadAnalitica.Controls.Add(Me.uxgbxContabilidadAnalitica)
        Me.uxTabPageContabilidadAnalitica.Controls.Add(Me.uxcmbContabilidadAnaliticaEjercicio)
        Me.uxTabPageContabilidadAnalitica.Controls.Add(Me.uxchkContabilidadAnalitica)
        Me.uxTabPageContabilidadAnalitica.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageContabilidadAnalitica.Name = "uxTabPageContabilidadAnalitica"
        Me.uxTabPageContabilidadAnalitica.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPageContabilidadAnalitica.Size = New System.Drawing.Size(771, 471)
        Me.uxTabPageContabilidadAnalitica.TabIndex = 1
        Me.uxTabPageContabilidadAnalitica.Text = "Contabilidad analítica"
        Me.uxTabPageContabilidadAnalitica.UseVisualStyleBackColor = True
        '
        'uxgbxContabilidadAnalitica
        '
        Me.uxgbxContabilidadAnalitica.Controls.Add(Me.uxtxtContabilidadAnaliticaTotal)
        Me.uxgbxContabilidadAnalitica.Controls.Add(Me.uxgrdContabilidadAnalitica)
        Me.uxgbxContabilidadAnalitica.Controls.Add(Me.uxbtnContabilidadAnaliticaEliminar)
        Me.uxgbxContabilidadAnalitica.Controls.Add(Me.uxbtnContabilidadAnaliticaAñadir)
        Me.uxgbxContabilidadAnalitica.Controls.Add(Me.uxbtnContabilidadAnaliticaModificar)
        Me.uxgbxContabilidadAnalitica.Controls.Add(Me.uxnudContabilidadAnaliticaPorcentaje)
        Me.uxgbxContabilidadAnalitica.Controls.Add(Me.uxfndContabilidadAnaliticaCuentaContable)
        Me.uxgbxContabilidadAnalitica.Enabled = False
        Me.uxgbxContabilidadAnalitica.Location = New System.Drawing.Point(5, 47)
        Me.uxgbxContabilidadAnalitica.Name = "uxgbxContabilidadAnalitica"
        Me.uxgbxContabilidadAnalitica.Size = New System.Drawing.Size(761, 420)
        Me.uxgbxContabilidadAnalitica.TabIndex = 2
        Me.uxgbxContabilidadAnalitica.TabStop = False
        Me.uxgbxContabilidadAnalitica.Text = "Reparto automático"
        '
        'uxtxtContabilidadAnaliticaTotal
        '
        Me.uxtxtContabilidadAnaliticaTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtContabilidadAnaliticaTotal.AutoCubrir = False
        Me.uxtxtContabilidadAnaliticaTotal.AutoGuardar = False
        Me.uxtxtContabilidadAnaliticaTotal.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContabilidadAnaliticaTotal.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtContabilidadAnaliticaTotal.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtContabilidadAnaliticaTotal.Decimales = 0
        Me.uxtxtContabilidadAnaliticaTotal.Estilo = Recursos.LabelBase.EstiloControl.Sencillo
        Me.uxtxtContabilidadAnaliticaTotal.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ropaToolStripMenuItem
        Me.uxtxtContabilidadAnaliticaTotal.Formato = Nothing
        Me.uxtxtContabilidadAnaliticaTotal.Label.AutoSize = True
        Me.uxtxtContabilidadAnaliticaTotal.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContabilidadAnaliticaTotal.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtContabilidadAnaliticaTotal.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtContabilidadAnaliticaTotal.Label.Name = "uxlblEtiqueta"
        Me.uxtxtContabilidadAnaliticaTotal.Label.Size = New System.Drawing.Size(31, 13)
        Me.uxtxtContabilidadAnaliticaTotal.Label.TabIndex = 0
        Me.uxtxtContabilidadAnaliticaTotal.Label.Text = "Total"
        Me.uxtxtContabilidadAnaliticaTotal.Location = New System.Drawing.Point(541, 389)
        Me.uxtxtContabilidadAnaliticaTotal.MargenPanelControles = -70
        Me.uxtxtContabilidadAnaliticaTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtContabilidadAnaliticaTotal.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtContabilidadAnaliticaTotal.Name = "uxtxtContabilidadAnaliticaTotal"
        Me.uxtxtContabilidadAnaliticaTotal.NombreCampo = "CodigoCuenta"
        Me.uxtxtContabilidadAnaliticaTotal.NombreParametro = "@CodigoCuenta"
        Me.uxtxtContabilidadAnaliticaTotal.Size = New System.Drawing.Size(170, 24)
        Me.uxtxtContabilidadAnaliticaTotal.TabIndex = 6
        Me.uxtxtContabilidadAnaliticaTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtContabilidadAnaliticaTotal.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.NumericoDecimalConMil
        Me.uxtxtContabilidadAnaliticaTotal.ValorMinimo = 0
        '
        'uxgrdContabilidadAnalitica
        '
        Me.uxgrdContabilidadAnalitica.AllowUserToAddRows = False
        Me.uxgrdContabilidadAnalitica.AllowUserToDeleteRows = False
        Me.uxgrdContabilidadAnalitica.AllowUserToResizeRows = False
        Me.uxgrdContabilidadAnalitica.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdContabilidadAnalitica.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdContabilidadAnalitica.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdContabilidadAnalitica.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdContabilidadAnalitica.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnCAIdCuentaContableCuentaAnalitica, Me.uxColumnCAIdCuentaContableAnalitica, Me.uxColumnCAIdCuentaContable, Me.uxColumnCACodigoCuentaContableAnalitica, Me.uxColumnCANombreCuentaContableAnalitica, Me.uxColumnCAPorcentaje, Me.uxColumnCACodigoNombreCuentaContableAnalitica})
        Me.uxgrdContabilidadAnalitica.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdContabilidadAnalitica.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdContabilidadAnalitica.Location = New System.Drawing.Point(10, 61)
        Me.uxgrdContabilidadAnalitica.Name = "uxgrdContabilidadAnalitica"
        Me.uxgrdContabilidadAnalitica.ReadOnly = True
        Me.uxgrdContabilidadAnalitica.Size = New System.Drawing.Size(701, 324)
        Me.uxgrdContabilidadAnalitica.TabIndex = 5
        '
        'uxbtnContabilidadAnaliticaEliminar
        '
        Me.uxbtnContabilidadAnaliticaEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnContabilidadAnaliticaEliminar.Location = New System.Drawing.Point(722, 71)
        Me.uxbtnContabilidadAnaliticaEliminar.Name = "uxbtnContabilidadAnaliticaEliminar"
        Me.uxbtnContabilidadAnaliticaEliminar.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnContabilidadAnaliticaEliminar.TabIndex = 4
        Me.uxbtnContabilidadAnaliticaEliminar.Tag = "CheckNo16"
        Me.uxbtnContabilidadAnaliticaEliminar.UseVisualStyleBackColor = True
        '
        'uxbtnContabilidadAnaliticaAñadir
        '
        Me.uxbtnContabilidadAnaliticaAñadir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnContabilidadAnaliticaAñadir.Location = New System.Drawing.Point(722, 13)
        Me.uxbtnContabilidadAnaliticaAñadir.Name = "uxbtnContabilidadAnaliticaAñadir"
        Me.uxbtnContabilidadAnaliticaAñadir.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnContabilidadAnaliticaAñadir.TabIndex = 2
        Me.uxbtnContabilidadAnaliticaAñadir.Tag = "Anadir16"
        Me.uxbtnContabilidadAnaliticaAñadir.UseVisualStyleBackColor = True
        '
        'uxbtnContabilidadAnaliticaModificar
        '
        Me.uxbtnContabilidadAnaliticaModificar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnContabilidadAnaliticaModificar.Location = New System.Drawing.Point(722, 42)
        Me.uxbtnContabilidadAnaliticaModificar.Name = "uxbtnContabilidadAnaliticaModificar"
        Me.uxbtnContabilidadAnaliticaModificar.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnContabilidadAnaliticaModificar.TabIndex = 3
        Me.uxbtnContabilidadAnaliticaModificar.Tag = "Modificar16"
        Me.uxbtnContabilidadAnaliticaModificar.UseVisualStyleBackColor = True
        '
        'uxnudContabilidadAnaliticaPorcentaje
        '
        Me.uxnudContabilidadAnaliticaPorcentaje.AutoCubrir = False
        Me.uxnudContabilidadAnaliticaPorcentaje.AutoGuardar = False
        Me.uxnudContabilidadAnaliticaPorcentaje.BackColor = System.Drawing.Color.Transparent
        Me.uxnudContabilidadAnaliticaPorcentaje.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudContabilidadAnaliticaPorcentaje.DecimalPlaces = 2
        Me.uxnudContabilidadAnaliticaPorcentaje.Estilo = Recursos.LabelBase.EstiloControl.Decimales
        Me.uxnudContabilidadAnaliticaPorcentaje.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ropaToolStripMenuItem
        Me.uxnudContabilidadAnaliticaPorcentaje.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudContabilidadAnaliticaPorcentaje.Label.AutoSize = True
        Me.uxnudContabilidadAnaliticaPorcentaje.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudContabilidadAnaliticaPorcentaje.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudContabilidadAnaliticaPorcentaje.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudContabilidadAnaliticaPorcentaje.Label.Name = "uxlblEtiqueta"
        Me.uxnudContabilidadAnaliticaPorcentaje.Label.Size = New System.Drawing.Size(59, 13)
        Me.uxnudContabilidadAnaliticaPorcentaje.Label.TabIndex = 0
        Me.uxnudContabilidadAnaliticaPorcentaje.Label.Text = "Porcentaje"
        Me.uxnudContabilidadAnaliticaPorcentaje.Location = New System.Drawing.Point(580, 17)
        Me.uxnudContabilidadAnaliticaPorcentaje.MargenPanelControles = -20
        Me.uxnudContabilidadAnaliticaPorcentaje.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudContabilidadAnaliticaPorcentaje.Maximum = New Decimal(New Integer() {1241513983, 370409800, 542101, 0})
        Me.uxnudContabilidadAnaliticaPorcentaje.Minimum = New Decimal(New Integer() {1241513983, 370409800, 542101, -2147483648})
        Me.uxnudContabilidadAnaliticaPorcentaje.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudContabilidadAnaliticaPorcentaje.Name = "uxnudContabilidadAnaliticaPorcentaje"
        Me.uxnudContabilidadAnaliticaPorcentaje.NombreCampo = "Debe"
        Me.uxnudContabilidadAnaliticaPorcentaje.NombreParametro = "@Debe"
        Me.uxnudContabilidadAnaliticaPorcentaje.SeleccionarTodoEnFoco = True
        Me.uxnudContabilidadAnaliticaPorcentaje.Size = New System.Drawing.Size(131, 39)
        Me.uxnudContabilidadAnaliticaPorcentaje.TabIndex = 1
        Me.uxnudContabilidadAnaliticaPorcentaje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudContabilidadAnaliticaPorcentaje.ThousandsSeparator = False
        Me.uxnudContabilidadAnaliticaPorcentaje.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfndContabilidadAnaliticaCuentaContable
        '
        Me.uxfndContabilidadAnaliticaCuentaContable.AnchoListBox = 0
        Me.uxfndContabilidadAnaliticaCuentaContable.AutoCubrir = False
        Me.uxfndContabilidadAnaliticaCuentaContable.AutoGuardar = False
        Me.uxfndContabilidadAnaliticaCuentaContable.BackColor = System.Drawing.Color.Transparent
        Me.uxfndContabilidadAnaliticaCuentaContable.Buscador = True
        Me.uxfndContabilidadAnaliticaCuentaContable.Caracteres = 2
        Me.uxfndContabilidadAnaliticaCuentaContable.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.bajo_petición
        Me.uxfndContabilidadAnaliticaCuentaContable.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndContabilidadAnaliticaCuentaContable.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndContabilidadAnaliticaCuentaContable.ControlEnlazado = Nothing
        Me.uxfndContabilidadAnaliticaCuentaContable.DataTable = Nothing
        Me.uxfndContabilidadAnaliticaCuentaContable.Estilo = Recursos.LabelBase.EstiloControl.Decimales
        Me.uxfndContabilidadAnaliticaCuentaContable.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ropaToolStripMenuItem
        Me.uxfndContabilidadAnaliticaCuentaContable.Label.AutoSize = True
        Me.uxfndContabilidadAnaliticaCuentaContable.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndContabilidadAnaliticaCuentaContable.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndContabilidadAnaliticaCuentaContable.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndContabilidadAnaliticaCuentaContable.Label.Name = "uxlblEtiqueta"
        Me.uxfndContabilidadAnaliticaCuentaContable.Label.Size = New System.Drawing.Size(85, 13)
        Me.uxfndContabilidadAnaliticaCuentaContable.Label.TabIndex = 0
        Me.uxfndContabilidadAnaliticaCuentaContable.Label.Text = "Cuenta contable"
        Me.uxfndContabilidadAnaliticaCuentaContable.Location = New System.Drawing.Point(10, 17)
        Me.uxfndContabilidadAnaliticaCuentaContable.MargenPanelControles = -20
        Me.uxfndContabilidadAnaliticaCuentaContable.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndContabilidadAnaliticaCuentaContable.MiembroMostrar = "CodigoCuentaNombre"
        Me.uxfndContabilidadAnaliticaCuentaContable.MiembroValor = "IdCuentaContableAnalitica"
        Me.uxfndContabilidadAnaliticaCuentaContable.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndContabilidadAnaliticaCuentaContable.Name = "uxfndContabilidadAnaliticaCuentaContable"
        Me.uxfndContabilidadAnaliticaCuentaContable.NombreCampo = "IdCuentaContablePrimera"
        Me.uxfndContabilidadAnaliticaCuentaContable.NombreCampoMostrar = "CuentaContablePrimera"
        Me.uxfndContabilidadAnaliticaCuentaContable.NombreParametro = "@IdCuentaContablePrimera"
        Me.uxfndContabilidadAnaliticaCuentaContable.NombreParametroFiltrado = "@CodigoCuentaInicio"
        Me.uxfndContabilidadAnaliticaCuentaContable.ProcSelect = "up_cb_CuentasContablesAnalitica_Select"
        Me.uxfndContabilidadAnaliticaCuentaContable.Size = New System.Drawing.Size(562, 39)
        Me.uxfndContabilidadAnaliticaCuentaContable.TabIndex = 0
        Me.uxfndContabilidadAnaliticaCuentaContable.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndContabilidadAnaliticaCuentaContable.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxcmbContabilidadAnaliticaEjercicio
        '
        Me.uxcmbContabilidadAnaliticaEjercicio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbContabilidadAnaliticaEjercicio.AutoCargarDatos = True
        Me.uxcmbContabilidadAnaliticaEjercicio.AutoGuardar = False
        Me.uxcmbContabilidadAnaliticaEjercicio.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbContabilidadAnaliticaEjercicio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbContabilidadAnaliticaEjercicio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbContabilidadAnaliticaEjercicio.Enabled = False
        Me.uxcmbContabilidadAnaliticaEjercicio.Estilo = Recursos.LabelBase.EstiloControl.Sencillo
        Me.uxcmbContabilidadAnaliticaEjercicio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ropaToolStripMenuItem
        Me.uxcmbContabilidadAnaliticaEjercicio.Label.AutoSize = True
        Me.uxcmbContabilidadAnaliticaEjercicio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbContabilidadAnaliticaEjercicio.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbContabilidadAnaliticaEjercicio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbContabilidadAnaliticaEjercicio.Label.Name = "uxlblEtiqueta"
        Me.uxcmbContabilidadAnaliticaEjercicio.Label.Size = New System.Drawing.Size(107, 13)
        Me.uxcmbContabilidadAnaliticaEjercicio.Label.TabIndex = 0
        Me.uxcmbContabilidadAnaliticaEjercicio.Label.Text = "(Nombre descriptivo)"
        Me.uxcmbContabilidadAnaliticaEjercicio.Location = New System.Drawing.Point(178, 11)
        Me.uxcmbContabilidadAnaliticaEjercicio.MargenPanelControles = -110
        Me.uxcmbContabilidadAnaliticaEjercicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbContabilidadAnaliticaEjercicio.MiembroMostrar = "DescripcionEjercicio"
        Me.uxcmbContabilidadAnaliticaEjercicio.MiembroValor = "IdEjercicio"
        Me.uxcmbContabilidadAnaliticaEjercicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbContabilidadAnaliticaEjercicio.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.ComboBox
        Me.uxcmbContabilidadAnaliticaEjercicio.Name = "uxcmbContabilidadAnaliticaEjercicio"
        Me.uxcmbContabilidadAnaliticaEjercicio.NombreCampo = "IdEjercicio"
        Me.uxcmbContabilidadAnaliticaEjercicio.NombreParametro = "@IdEjercicio"
        Me.uxcmbContabilidadAnaliticaEjercicio.ProcSelect = "up_cb_Ejercicios_Select"
        Me.uxcmbContabilidadAnaliticaEjercicio.Size = New System.Drawing.Size(574, 24)
        Me.uxcmbContabilidadAnaliticaEjercicio.TabIndex = 1
        '
        'uxchkContabilidadAnalitica
        '
        Me.uxchkContabilidadAnalitica.AutoSize = True
        Me.uxchkContabilidadAnalitica.Location = New System.Drawing.Point(10, 15)
        Me.uxchkContabilidadAnalitica.Name = "uxchkContabilidadAnalitica"
        Me.uxchkContabilidadAnalitica.Size = New System.Drawing.Size(162, 17)
        Me.uxchkContabilidadAnalitica.TabIndex = 0
        Me.uxchkContabilidadAnalitica.Text = "Activar contabilidad analítica"
        Me.uxchkContabilidadAnalitica.UseVisualStyleBackColor = True
        '
        'uxColumnCAIdCuentaContableCuentaAnalitica
        '
        Me.uxColumnCAIdCuentaContableCuentaAnalitica.DataPropertyName = "IdCuentaContableCuentaAnalitica"
        Me.uxColumnCAIdCuentaContableCuentaAnalitica.HeaderText = "IdCuentaContableCuentaAnalitica"
        Me.uxColumnCAIdCuentaContableCuentaAnalitica.Name = "uxColumnCAIdCuentaContableCuentaAnalitica"
        Me.uxColumnCAIdCuentaContableCuentaAnalitica.ReadOnly = True
        Me.uxColumnCAIdCuentaContableCuentaAnalitica.Visible = False
        '
        'uxColumnCAIdCuentaContableAnalitica
        '
        Me.uxColumnCAIdCuentaContableAnalitica.DataPropertyName = "IdCuentaContableAnalitica"
        Me.uxColumnCAIdCuentaContableAnalitica.HeaderText = "IdCuentaContableAnalitica"
        Me.uxColumnCAIdCuentaContableAnalitica.Name = "uxColumnCAIdCuentaContableAnalitica"
        Me.uxColumnCAIdCuentaContableAnalitica.ReadOnly = True
        Me.uxColumnCAIdCuentaContableAnalitica.Visible = False
        '
        'uxColumnCAIdCuentaContable
        '
        Me.uxColumnCAIdCuentaContable.DataPropertyName = "IdCuentaContable"
        Me.uxColumnCAIdCuentaContable.HeaderText = "IdCuentaContable"
        Me.uxColumnCAIdCuentaContable.Name = "uxColumnCAIdCuentaContable"
        Me.uxColumnCAIdCuentaContable.ReadOnly = True
        Me.uxColumnCAIdCuentaContable.Visible = False
        '
        'uxColumnCACodigoCuentaContableAnalitica
        '
        Me.uxColumnCACodigoCuentaContableAnalitica.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCACodigoCuentaContableAnalitica.DataPropertyName = "CodigoCuentaContableAnalitica"
        Me.uxColumnCACodigoCuentaContableAnalitica.HeaderText = "Código"
        Me.uxColumnCACodigoCuentaContableAnalitica.Name = "uxColumnCACodigoCuentaContableAnalitica"
        Me.uxColumnCACodigoCuentaContableAnalitica.ReadOnly = True
        Me.uxColumnCACodigoCuentaContableAnalitica.Width = 260
        '
        'uxColumnCANombreCuentaContableAnalitica
        '
        Me.uxColumnCANombreCuentaContableAnalitica.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCANombreCuentaContableAnalitica.DataPropertyName = "NombreCuentaContableAnalitica"
        Me.uxColumnCANombreCuentaContableAnalitica.HeaderText = "Nombre"
        Me.uxColumnCANombreCuentaContableAnalitica.Name = "uxColumnCANombreCuentaContableAnalitica"
        Me.uxColumnCANombreCuentaContableAnalitica.ReadOnly = True
        Me.uxColumnCANombreCuentaContableAnalitica.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnCANombreCuentaContableAnalitica.Width = 270
        '
        'uxColumnCAPorcentaje
        '
        Me.uxColumnCAPorcentaje.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCAPorcentaje.DataPropertyName = "Porcentaje"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnCAPorcentaje.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnCAPorcentaje.HeaderText = "%"
        Me.uxColumnCAPorcentaje.Name = "uxColumnCAPorcentaje"
        Me.uxColumnCAPorcentaje.ReadOnly = True
        Me.uxColumnCAPorcentaje.Width = 120
        '
        'uxColumnCACodigoNombreCuentaContableAnalitica
        '
        Me.uxColumnCACodigoNombreCuentaContableAnalitica.DataPropertyName = "CodigoNombreCuentaContableAnalitica"
        Me.uxColumnCACodigoNombreCuentaContableAnalitica.HeaderText = "CodigoNombreCuentaContableAnalitica"
        Me.uxColumnCACodigoNombreCuentaContableAnalitica.Name = "uxColumnCACodigoNombreCuentaContableAnalitica"
        Me.uxColumnCACodigoNombreCuentaContableAnalitica.ReadOnly = True
        Me.uxColumnCACodigoNombreCuentaContableAnalitica.Visible = False
        '
        'ContabilidadCuentasContablesModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.uxTabControl)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ContabilidadCuentasContablesModiForm"
        Me.NombreId = "@IdCuentaContable"
        Me.NombreIdRegistro = "IdCuentaContable"
        Me.ProcDelete = "up_cb_CuentasContables_Delete"
        Me.ProcInsert = "up_cb_CuentasContables_Insert"
        Me.ProcSelect = "up_cb_CuentasContables_Select"
        Me.ProcUpdate = "up_cb_CuentasContables_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "BlocLapiz16"
        Me.Text = "Añadir / modificar cuenta contable"
        ToolTipRow2.Control = Me.uxbtnGuardar
        ToolTipRow2.Texto = "Guarda los cambios realizados."
        ToolTipRow3.Control = Me.uxbtnSalir
        ToolTipRow3.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.ToolTipColeccion.Add(ToolTipRow3)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxTabControl.ResumeLayout(False)
        Me.uxTabPageCuentaContable.ResumeLayout(False)
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbx.PerformLayout()
        CType(Me.uxgrdCuentasProximas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxTabPageContabilidadAnalitica.ResumeLayout(False)
        Me.uxTabPageContabilidadAnalitica.PerformLayout()
        Me.uxgbxContabilidadAnalitica.ResumeLayout(False)
        CType(Me.uxgrdContabilidadAnalitica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxTabControl As System.Windows.Forms.TabControl
    Friend WithEvents uxTabPageCuentaContable As System.Windows.Forms.TabPage
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbEjercicio As Recursos.LabelCombo
    Friend WithEvents uxcmbSociedad As LabelComboSociedad
    Friend WithEvents uxtxtDescripcion As Recursos.LabelText
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxtxtCodigoCuenta As Recursos.LabelText
    Friend WithEvents uxTabPageContabilidadAnalitica As System.Windows.Forms.TabPage
    Friend WithEvents uxlblCuentasProximas As System.Windows.Forms.Label
    Friend WithEvents uxgrdCuentasProximas As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnIdCuentaContable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdSociedad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdEjercicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigoCuenta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxcmbContabilidadAnaliticaEjercicio As Recursos.LabelCombo
    Friend WithEvents uxchkContabilidadAnalitica As Recursos.CheckBoxI
    Friend WithEvents uxgbxContabilidadAnalitica As System.Windows.Forms.GroupBox
    Friend WithEvents uxfndContabilidadAnaliticaCuentaContable As Recursos.LabelBuscar
    Friend WithEvents uxnudContabilidadAnaliticaPorcentaje As Recursos.LabelNumeric
    Friend WithEvents uxtxtContabilidadAnaliticaTotal As Recursos.LabelText
    Friend WithEvents uxgrdContabilidadAnalitica As System.Windows.Forms.DataGridView
    Friend WithEvents uxbtnContabilidadAnaliticaEliminar As System.Windows.Forms.Button
    Friend WithEvents uxbtnContabilidadAnaliticaAñadir As System.Windows.Forms.Button
    Friend WithEvents uxbtnContabilidadAnaliticaModificar As System.Windows.Forms.Button
    Friend WithEvents uxColumnCAIdCuentaContableCuentaAnalitica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCAIdCuentaContableAnalitica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCAIdCuentaContable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCACodigoCuentaContableAnalitica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCANombreCuentaContableAnalitica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCAPorcentaje As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCACodigoNombreCuentaContableAnalitica As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
