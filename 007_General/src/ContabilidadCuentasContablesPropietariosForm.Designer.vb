<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContabilidadCuentasContablesPropietariosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContabilidadCuentasContablesPropietariosForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxColumnIdCuentaContablePropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnSociedad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEjercicio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCuentaContablePrimeraConDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCuentaContableSegundaConDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCuentaContableTerceraConDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCuentaContableCuartaConDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCuentaContableQuintaConDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCuentaContableSextaConDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCuentaContableGasto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCuentaContableIngreso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltCuentaContableSexta = New Recursos.FiltroText
        Me.uxfltCuentaContableQuinta = New Recursos.FiltroText
        Me.uxfltCuentaContableCuarta = New Recursos.FiltroText
        Me.uxfltCuentaContableIngreso = New Recursos.FiltroText
        Me.uxfltCuentaContableGasto = New Recursos.FiltroText
        Me.uxfltCuentaContableTercera = New Recursos.FiltroText
        Me.uxfltCuentaContableSegunda = New Recursos.FiltroText
        Me.uxfltCuentaContablePrimera = New Recursos.FiltroText
        Me.uxfltPropietario = New Recursos.FiltroCombo
        Me.uxfltTipoPropietario = New Recursos.FiltroCombo
        Me.uxfltEjercicio = New Recursos.FiltroCombo
        Me.uxfltSociedad = New General.FiltroComboSociedad
        Me.uxbtnBuscar = New System.Windows.Forms.Button
        Me.uxToolStripGeneral = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonNuevo = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonVer = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonModificar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonEliminar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.uxToolStripButtonSalir = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripDatos = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonFiltrar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonBuscar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFiltros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxToolStripContainer
        '
        '
        'uxToolStripContainer.BottomToolStripPanel
        '
        Me.uxToolStripContainer.BottomToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.uxToolStripContainer.BottomToolStripPanel.Controls.Add(Me.uxStatusStrip)
        Me.uxToolStripContainer.BottomToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        '
        'uxToolStripContainer.ContentPanel
        '
        Me.uxToolStripContainer.ContentPanel.BackColor = System.Drawing.SystemColors.Control
        Me.uxToolStripContainer.ContentPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgrd)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgbxFiltros)
        Me.uxToolStripContainer.ContentPanel.Size = New System.Drawing.Size(1016, 683)
        Me.uxToolStripContainer.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'uxToolStripContainer.LeftToolStripPanel
        '
        Me.uxToolStripContainer.LeftToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.uxToolStripContainer.LeftToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripContainer.LeftToolStripPanelVisible = False
        Me.uxToolStripContainer.Location = New System.Drawing.Point(0, 0)
        Me.uxToolStripContainer.Name = "uxToolStripContainer"
        '
        'uxToolStripContainer.RightToolStripPanel
        '
        Me.uxToolStripContainer.RightToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.uxToolStripContainer.RightToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripContainer.RightToolStripPanelVisible = False
        Me.uxToolStripContainer.Size = New System.Drawing.Size(1016, 734)
        Me.uxToolStripContainer.TabIndex = 0
        Me.uxToolStripContainer.Text = "ToolStripContainer1"
        '
        'uxToolStripContainer.TopToolStripPanel
        '
        Me.uxToolStripContainer.TopToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.uxToolStripContainer.TopToolStripPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripGeneral)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripDatos)
        Me.uxToolStripContainer.TopToolStripPanel.MaximumSize = New System.Drawing.Size(0, 55)
        Me.uxToolStripContainer.TopToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        '
        'uxStatusStrip
        '
        Me.uxStatusStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.uxStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripStatusLabelFiltro, Me.uxToolStripStatusLabelRegistros, Me.uxToolStripProgressBar})
        Me.uxStatusStrip.Location = New System.Drawing.Point(0, 0)
        Me.uxStatusStrip.Name = "uxStatusStrip"
        Me.uxStatusStrip.ShowItemToolTips = True
        Me.uxStatusStrip.Size = New System.Drawing.Size(1016, 24)
        Me.uxStatusStrip.TabIndex = 0
        '
        'uxToolStripStatusLabelFiltro
        '
        Me.uxToolStripStatusLabelFiltro.AutoToolTip = True
        Me.uxToolStripStatusLabelFiltro.BackColor = System.Drawing.SystemColors.Control
        Me.uxToolStripStatusLabelFiltro.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.uxToolStripStatusLabelFiltro.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.uxToolStripStatusLabelFiltro.Name = "uxToolStripStatusLabelFiltro"
        Me.uxToolStripStatusLabelFiltro.Size = New System.Drawing.Size(719, 19)
        Me.uxToolStripStatusLabelFiltro.Spring = True
        Me.uxToolStripStatusLabelFiltro.Text = "Sin filtro"
        Me.uxToolStripStatusLabelFiltro.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'uxToolStripStatusLabelRegistros
        '
        Me.uxToolStripStatusLabelRegistros.AutoSize = False
        Me.uxToolStripStatusLabelRegistros.BackColor = System.Drawing.SystemColors.Control
        Me.uxToolStripStatusLabelRegistros.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.uxToolStripStatusLabelRegistros.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.uxToolStripStatusLabelRegistros.Name = "uxToolStripStatusLabelRegistros"
        Me.uxToolStripStatusLabelRegistros.Size = New System.Drawing.Size(180, 19)
        Me.uxToolStripStatusLabelRegistros.Text = "Mostrando 0 registro(s)"
        Me.uxToolStripStatusLabelRegistros.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'uxToolStripProgressBar
        '
        Me.uxToolStripProgressBar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.uxToolStripProgressBar.AutoSize = False
        Me.uxToolStripProgressBar.Name = "uxToolStripProgressBar"
        Me.uxToolStripProgressBar.Size = New System.Drawing.Size(100, 18)
        '
        'uxgrd
        '
        Me.uxgrd.AllowUserToAddRows = False
        Me.uxgrd.AllowUserToDeleteRows = False
        Me.uxgrd.AllowUserToResizeRows = False
        Me.uxgrd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrd.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdCuentaContablePropietario, Me.uxColumnSociedad, Me.uxColumnEjercicio, Me.uxColumnTipoPropietario, Me.uxColumnPropietario, Me.uxColumnCuentaContablePrimeraConDescripcion, Me.uxColumnCuentaContableSegundaConDescripcion, Me.uxColumnCuentaContableTerceraConDescripcion, Me.uxColumnCuentaContableCuartaConDescripcion, Me.uxColumnCuentaContableQuintaConDescripcion, Me.uxColumnCuentaContableSextaConDescripcion, Me.uxColumnCuentaContableGasto, Me.uxColumnCuentaContableIngreso})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 148)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 528)
        Me.uxgrd.TabIndex = 0
        Me.uxgrd.Tag = "Examinador16"
        '
        'uxColumnIdCuentaContablePropietario
        '
        Me.uxColumnIdCuentaContablePropietario.DataPropertyName = "IdCuentaContablePropietario"
        Me.uxColumnIdCuentaContablePropietario.HeaderText = "IdCuentaContablePropietario"
        Me.uxColumnIdCuentaContablePropietario.Name = "uxColumnIdCuentaContablePropietario"
        Me.uxColumnIdCuentaContablePropietario.ReadOnly = True
        Me.uxColumnIdCuentaContablePropietario.Visible = False
        '
        'uxColumnSociedad
        '
        Me.uxColumnSociedad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnSociedad.DataPropertyName = "Sociedad"
        Me.uxColumnSociedad.HeaderText = "Sociedad"
        Me.uxColumnSociedad.Name = "uxColumnSociedad"
        Me.uxColumnSociedad.ReadOnly = True
        Me.uxColumnSociedad.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnSociedad.Width = 200
        '
        'uxColumnEjercicio
        '
        Me.uxColumnEjercicio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnEjercicio.DataPropertyName = "Ejercicio"
        Me.uxColumnEjercicio.HeaderText = "Ejercicio"
        Me.uxColumnEjercicio.Name = "uxColumnEjercicio"
        Me.uxColumnEjercicio.ReadOnly = True
        Me.uxColumnEjercicio.Width = 200
        '
        'uxColumnTipoPropietario
        '
        Me.uxColumnTipoPropietario.DataPropertyName = "TipoPropietario"
        Me.uxColumnTipoPropietario.HeaderText = "Tipo de entidad"
        Me.uxColumnTipoPropietario.Name = "uxColumnTipoPropietario"
        Me.uxColumnTipoPropietario.ReadOnly = True
        '
        'uxColumnPropietario
        '
        Me.uxColumnPropietario.DataPropertyName = "Propietario"
        Me.uxColumnPropietario.HeaderText = "Entidad"
        Me.uxColumnPropietario.Name = "uxColumnPropietario"
        Me.uxColumnPropietario.ReadOnly = True
        '
        'uxColumnCuentaContablePrimeraConDescripcion
        '
        Me.uxColumnCuentaContablePrimeraConDescripcion.DataPropertyName = "CuentaContablePrimeraConDescripcion"
        Me.uxColumnCuentaContablePrimeraConDescripcion.HeaderText = "C.C. Entidad 1"
        Me.uxColumnCuentaContablePrimeraConDescripcion.Name = "uxColumnCuentaContablePrimeraConDescripcion"
        Me.uxColumnCuentaContablePrimeraConDescripcion.ReadOnly = True
        '
        'uxColumnCuentaContableSegundaConDescripcion
        '
        Me.uxColumnCuentaContableSegundaConDescripcion.DataPropertyName = "CuentaContableSegundaConDescripcion"
        Me.uxColumnCuentaContableSegundaConDescripcion.HeaderText = "C.C. Entidad 2"
        Me.uxColumnCuentaContableSegundaConDescripcion.Name = "uxColumnCuentaContableSegundaConDescripcion"
        Me.uxColumnCuentaContableSegundaConDescripcion.ReadOnly = True
        '
        'uxColumnCuentaContableTerceraConDescripcion
        '
        Me.uxColumnCuentaContableTerceraConDescripcion.DataPropertyName = "CuentaContableTerceraConDescripcion"
        Me.uxColumnCuentaContableTerceraConDescripcion.HeaderText = "C.C. Entidad 3"
        Me.uxColumnCuentaContableTerceraConDescripcion.Name = "uxColumnCuentaContableTerceraConDescripcion"
        Me.uxColumnCuentaContableTerceraConDescripcion.ReadOnly = True
        '
        'uxColumnCuentaContableCuartaConDescripcion
        '
        Me.uxColumnCuentaContableCuartaConDescripcion.DataPropertyName = "CuentaContableCuartaConDescripcion"
        Me.uxColumnCuentaContableCuartaConDescripcion.HeaderText = "C.C. Entidad 4"
        Me.uxColumnCuentaContableCuartaConDescripcion.Name = "uxColumnCuentaContableCuartaConDescripcion"
        Me.uxColumnCuentaContableCuartaConDescripcion.ReadOnly = True
        '
        'uxColumnCuentaContableQuintaConDescripcion
        '
        Me.uxColumnCuentaContableQuintaConDescripcion.DataPropertyName = "CuentaContableQuintaConDescripcion"
        Me.uxColumnCuentaContableQuintaConDescripcion.HeaderText = "C.C. Entidad 5"
        Me.uxColumnCuentaContableQuintaConDescripcion.Name = "uxColumnCuentaContableQuintaConDescripcion"
        Me.uxColumnCuentaContableQuintaConDescripcion.ReadOnly = True
        '
        'uxColumnCuentaContableSextaConDescripcion
        '
        Me.uxColumnCuentaContableSextaConDescripcion.DataPropertyName = "CuentaContableSextaConDescripcion"
        Me.uxColumnCuentaContableSextaConDescripcion.HeaderText = "C.C. Entidad 6"
        Me.uxColumnCuentaContableSextaConDescripcion.Name = "uxColumnCuentaContableSextaConDescripcion"
        Me.uxColumnCuentaContableSextaConDescripcion.ReadOnly = True
        '
        'uxColumnCuentaContableGasto
        '
        Me.uxColumnCuentaContableGasto.DataPropertyName = "CuentaContableGasto"
        Me.uxColumnCuentaContableGasto.HeaderText = "C.C. Gasto"
        Me.uxColumnCuentaContableGasto.Name = "uxColumnCuentaContableGasto"
        Me.uxColumnCuentaContableGasto.ReadOnly = True
        '
        'uxColumnCuentaContableIngreso
        '
        Me.uxColumnCuentaContableIngreso.DataPropertyName = "CuentaContableIngreso"
        Me.uxColumnCuentaContableIngreso.HeaderText = "C.C. Ingreso"
        Me.uxColumnCuentaContableIngreso.Name = "uxColumnCuentaContableIngreso"
        Me.uxColumnCuentaContableIngreso.ReadOnly = True
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Me.uxgrd
        Me.uxMenuGrid.IntegrarMenuAcciones = True
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxgbxFiltros
        '
        Me.uxgbxFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCuentaContableSexta)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCuentaContableQuinta)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCuentaContableCuarta)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCuentaContableIngreso)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCuentaContableGasto)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCuentaContableTercera)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCuentaContableSegunda)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCuentaContablePrimera)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPropietario)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTipoPropietario)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltEjercicio)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltSociedad)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 139)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltCuentaContableSexta
        '
        Me.uxfltCuentaContableSexta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltCuentaContableSexta.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContableSexta.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCuentaContableSexta.CheckBox.AutoSize = True
        Me.uxfltCuentaContableSexta.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContableSexta.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCuentaContableSexta.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCuentaContableSexta.CheckBox.Size = New System.Drawing.Size(96, 17)
        Me.uxfltCuentaContableSexta.CheckBox.TabIndex = 0
        Me.uxfltCuentaContableSexta.CheckBox.Text = "C.C. Entidad 6"
        Me.uxfltCuentaContableSexta.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCuentaContableSexta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCuentaContableSexta.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltCuentaContableSexta.Location = New System.Drawing.Point(684, 38)
        Me.uxfltCuentaContableSexta.MargenPanelControles = 45
        Me.uxfltCuentaContableSexta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCuentaContableSexta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCuentaContableSexta.Name = "uxfltCuentaContableSexta"
        Me.uxfltCuentaContableSexta.NombreParametro = "@CuentaContableSexta"
        Me.uxfltCuentaContableSexta.Size = New System.Drawing.Size(252, 24)
        Me.uxfltCuentaContableSexta.TabIndex = 9
        Me.uxfltCuentaContableSexta.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCuentaContableSexta.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contiene
        Me.uxfltCuentaContableSexta.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TextIlimitado
        '
        'uxfltCuentaContableQuinta
        '
        Me.uxfltCuentaContableQuinta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltCuentaContableQuinta.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContableQuinta.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCuentaContableQuinta.CheckBox.AutoSize = True
        Me.uxfltCuentaContableQuinta.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContableQuinta.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCuentaContableQuinta.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCuentaContableQuinta.CheckBox.Size = New System.Drawing.Size(96, 17)
        Me.uxfltCuentaContableQuinta.CheckBox.TabIndex = 0
        Me.uxfltCuentaContableQuinta.CheckBox.Text = "C.C. Entidad 5"
        Me.uxfltCuentaContableQuinta.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCuentaContableQuinta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCuentaContableQuinta.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltCuentaContableQuinta.Location = New System.Drawing.Point(684, 14)
        Me.uxfltCuentaContableQuinta.MargenPanelControles = 45
        Me.uxfltCuentaContableQuinta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCuentaContableQuinta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCuentaContableQuinta.Name = "uxfltCuentaContableQuinta"
        Me.uxfltCuentaContableQuinta.NombreParametro = "@CuentaContableQuinta"
        Me.uxfltCuentaContableQuinta.Size = New System.Drawing.Size(252, 24)
        Me.uxfltCuentaContableQuinta.TabIndex = 8
        Me.uxfltCuentaContableQuinta.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCuentaContableQuinta.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contiene
        Me.uxfltCuentaContableQuinta.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TextIlimitado
        '
        'uxfltCuentaContableCuarta
        '
        Me.uxfltCuentaContableCuarta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltCuentaContableCuarta.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContableCuarta.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCuentaContableCuarta.CheckBox.AutoSize = True
        Me.uxfltCuentaContableCuarta.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContableCuarta.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCuentaContableCuarta.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCuentaContableCuarta.CheckBox.Size = New System.Drawing.Size(96, 17)
        Me.uxfltCuentaContableCuarta.CheckBox.TabIndex = 0
        Me.uxfltCuentaContableCuarta.CheckBox.Text = "C.C. Entidad 4"
        Me.uxfltCuentaContableCuarta.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCuentaContableCuarta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCuentaContableCuarta.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltCuentaContableCuarta.Location = New System.Drawing.Point(425, 86)
        Me.uxfltCuentaContableCuarta.MargenPanelControles = 45
        Me.uxfltCuentaContableCuarta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCuentaContableCuarta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCuentaContableCuarta.Name = "uxfltCuentaContableCuarta"
        Me.uxfltCuentaContableCuarta.NombreParametro = "@CuentaContableCuarta"
        Me.uxfltCuentaContableCuarta.Size = New System.Drawing.Size(252, 24)
        Me.uxfltCuentaContableCuarta.TabIndex = 7
        Me.uxfltCuentaContableCuarta.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCuentaContableCuarta.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contiene
        Me.uxfltCuentaContableCuarta.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TextIlimitado
        '
        'uxfltCuentaContableIngreso
        '
        Me.uxfltCuentaContableIngreso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltCuentaContableIngreso.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContableIngreso.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCuentaContableIngreso.CheckBox.AutoSize = True
        Me.uxfltCuentaContableIngreso.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContableIngreso.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCuentaContableIngreso.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCuentaContableIngreso.CheckBox.Size = New System.Drawing.Size(88, 17)
        Me.uxfltCuentaContableIngreso.CheckBox.TabIndex = 0
        Me.uxfltCuentaContableIngreso.CheckBox.Text = "C.C. Ingreso"
        Me.uxfltCuentaContableIngreso.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCuentaContableIngreso.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCuentaContableIngreso.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltCuentaContableIngreso.Location = New System.Drawing.Point(684, 86)
        Me.uxfltCuentaContableIngreso.MargenPanelControles = 45
        Me.uxfltCuentaContableIngreso.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCuentaContableIngreso.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCuentaContableIngreso.Name = "uxfltCuentaContableIngreso"
        Me.uxfltCuentaContableIngreso.NombreParametro = "@CuentaContableIngreso"
        Me.uxfltCuentaContableIngreso.Size = New System.Drawing.Size(252, 24)
        Me.uxfltCuentaContableIngreso.TabIndex = 11
        Me.uxfltCuentaContableIngreso.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCuentaContableIngreso.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contiene
        Me.uxfltCuentaContableIngreso.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TextIlimitado
        '
        'uxfltCuentaContableGasto
        '
        Me.uxfltCuentaContableGasto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltCuentaContableGasto.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContableGasto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCuentaContableGasto.CheckBox.AutoSize = True
        Me.uxfltCuentaContableGasto.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContableGasto.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCuentaContableGasto.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCuentaContableGasto.CheckBox.Size = New System.Drawing.Size(79, 17)
        Me.uxfltCuentaContableGasto.CheckBox.TabIndex = 0
        Me.uxfltCuentaContableGasto.CheckBox.Text = "C.C. Gasto"
        Me.uxfltCuentaContableGasto.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCuentaContableGasto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCuentaContableGasto.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltCuentaContableGasto.Location = New System.Drawing.Point(684, 62)
        Me.uxfltCuentaContableGasto.MargenPanelControles = 45
        Me.uxfltCuentaContableGasto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCuentaContableGasto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCuentaContableGasto.Name = "uxfltCuentaContableGasto"
        Me.uxfltCuentaContableGasto.NombreParametro = "@CuentaContableGasto"
        Me.uxfltCuentaContableGasto.Size = New System.Drawing.Size(252, 24)
        Me.uxfltCuentaContableGasto.TabIndex = 10
        Me.uxfltCuentaContableGasto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCuentaContableGasto.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contiene
        Me.uxfltCuentaContableGasto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TextIlimitado
        '
        'uxfltCuentaContableTercera
        '
        Me.uxfltCuentaContableTercera.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltCuentaContableTercera.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContableTercera.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCuentaContableTercera.CheckBox.AutoSize = True
        Me.uxfltCuentaContableTercera.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContableTercera.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCuentaContableTercera.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCuentaContableTercera.CheckBox.Size = New System.Drawing.Size(96, 17)
        Me.uxfltCuentaContableTercera.CheckBox.TabIndex = 0
        Me.uxfltCuentaContableTercera.CheckBox.Text = "C.C. Entidad 3"
        Me.uxfltCuentaContableTercera.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCuentaContableTercera.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCuentaContableTercera.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltCuentaContableTercera.Location = New System.Drawing.Point(425, 62)
        Me.uxfltCuentaContableTercera.MargenPanelControles = 45
        Me.uxfltCuentaContableTercera.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCuentaContableTercera.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCuentaContableTercera.Name = "uxfltCuentaContableTercera"
        Me.uxfltCuentaContableTercera.NombreParametro = "@CuentaContableTercera"
        Me.uxfltCuentaContableTercera.Size = New System.Drawing.Size(252, 24)
        Me.uxfltCuentaContableTercera.TabIndex = 6
        Me.uxfltCuentaContableTercera.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCuentaContableTercera.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contiene
        Me.uxfltCuentaContableTercera.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TextIlimitado
        '
        'uxfltCuentaContableSegunda
        '
        Me.uxfltCuentaContableSegunda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltCuentaContableSegunda.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContableSegunda.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCuentaContableSegunda.CheckBox.AutoSize = True
        Me.uxfltCuentaContableSegunda.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContableSegunda.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCuentaContableSegunda.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCuentaContableSegunda.CheckBox.Size = New System.Drawing.Size(96, 17)
        Me.uxfltCuentaContableSegunda.CheckBox.TabIndex = 0
        Me.uxfltCuentaContableSegunda.CheckBox.Text = "C.C. Entidad 2"
        Me.uxfltCuentaContableSegunda.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCuentaContableSegunda.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCuentaContableSegunda.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltCuentaContableSegunda.Location = New System.Drawing.Point(425, 38)
        Me.uxfltCuentaContableSegunda.MargenPanelControles = 45
        Me.uxfltCuentaContableSegunda.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCuentaContableSegunda.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCuentaContableSegunda.Name = "uxfltCuentaContableSegunda"
        Me.uxfltCuentaContableSegunda.NombreParametro = "@CuentaContableSegunda"
        Me.uxfltCuentaContableSegunda.Size = New System.Drawing.Size(252, 24)
        Me.uxfltCuentaContableSegunda.TabIndex = 5
        Me.uxfltCuentaContableSegunda.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCuentaContableSegunda.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contiene
        Me.uxfltCuentaContableSegunda.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TextIlimitado
        '
        'uxfltCuentaContablePrimera
        '
        Me.uxfltCuentaContablePrimera.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltCuentaContablePrimera.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContablePrimera.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltCuentaContablePrimera.CheckBox.AutoSize = True
        Me.uxfltCuentaContablePrimera.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCuentaContablePrimera.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCuentaContablePrimera.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCuentaContablePrimera.CheckBox.Size = New System.Drawing.Size(96, 17)
        Me.uxfltCuentaContablePrimera.CheckBox.TabIndex = 0
        Me.uxfltCuentaContablePrimera.CheckBox.Text = "C.C. Entidad 1"
        Me.uxfltCuentaContablePrimera.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCuentaContablePrimera.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCuentaContablePrimera.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltCuentaContablePrimera.Location = New System.Drawing.Point(425, 14)
        Me.uxfltCuentaContablePrimera.MargenPanelControles = 45
        Me.uxfltCuentaContablePrimera.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCuentaContablePrimera.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCuentaContablePrimera.Name = "uxfltCuentaContablePrimera"
        Me.uxfltCuentaContablePrimera.NombreParametro = "@CuentaContablePrimera"
        Me.uxfltCuentaContablePrimera.Size = New System.Drawing.Size(252, 24)
        Me.uxfltCuentaContablePrimera.TabIndex = 4
        Me.uxfltCuentaContablePrimera.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltCuentaContablePrimera.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contiene
        Me.uxfltCuentaContablePrimera.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TextIlimitado
        '
        'uxfltPropietario
        '
        Me.uxfltPropietario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario.CheckBox.AutoSize = True
        Me.uxfltPropietario.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPropietario.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPropietario.CheckBox.Size = New System.Drawing.Size(62, 17)
        Me.uxfltPropietario.CheckBox.TabIndex = 0
        Me.uxfltPropietario.CheckBox.Text = "Entidad"
        Me.uxfltPropietario.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltPropietario.Enabled = False
        Me.uxfltPropietario.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltPropietario.Location = New System.Drawing.Point(9, 86)
        Me.uxfltPropietario.MargenPanelControles = -10
        Me.uxfltPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPropietario.MiembroMostrar = ""
        Me.uxfltPropietario.MiembroValor = ""
        Me.uxfltPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPropietario.Name = "uxfltPropietario"
        Me.uxfltPropietario.NombreParametro = "@IdPropietario"
        Me.uxfltPropietario.ProcSelect = ""
        Me.uxfltPropietario.Size = New System.Drawing.Size(410, 24)
        Me.uxfltPropietario.TabIndex = 3
        Me.uxfltPropietario.UsarComboEscribe = True
        '
        'uxfltTipoPropietario
        '
        Me.uxfltTipoPropietario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltTipoPropietario.AutoCargarDatos = True
        Me.uxfltTipoPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoPropietario.CheckBox.AutoSize = True
        Me.uxfltTipoPropietario.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoPropietario.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTipoPropietario.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTipoPropietario.CheckBox.Size = New System.Drawing.Size(100, 17)
        Me.uxfltTipoPropietario.CheckBox.TabIndex = 0
        Me.uxfltTipoPropietario.CheckBox.Text = "Tipo de entidad"
        Me.uxfltTipoPropietario.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTipoPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTipoPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTipoPropietario.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltTipoPropietario.Location = New System.Drawing.Point(9, 62)
        Me.uxfltTipoPropietario.MargenPanelControles = -10
        Me.uxfltTipoPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTipoPropietario.MiembroMostrar = "Nombre"
        Me.uxfltTipoPropietario.MiembroValor = "IdTipoPropietario"
        Me.uxfltTipoPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTipoPropietario.Name = "uxfltTipoPropietario"
        Me.uxfltTipoPropietario.NombreParametro = "@IdTipoPropietario"
        Me.uxfltTipoPropietario.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@CadenaIdsTipo", System.Data.SqlDbType.VarChar, 3, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1,3"))
        Me.uxfltTipoPropietario.ProcSelect = "up_cb_TiposPropietarios_Select"
        Me.uxfltTipoPropietario.Size = New System.Drawing.Size(410, 24)
        Me.uxfltTipoPropietario.TabIndex = 2
        Me.uxfltTipoPropietario.UsarComboEscribe = True
        '
        'uxfltEjercicio
        '
        Me.uxfltEjercicio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltEjercicio.AutoCargarDatos = True
        Me.uxfltEjercicio.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEjercicio.CheckBox.AutoSize = True
        Me.uxfltEjercicio.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltEjercicio.CheckBox.Checked = True
        Me.uxfltEjercicio.CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxfltEjercicio.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltEjercicio.CheckBox.Name = "uxchkFiltro"
        Me.uxfltEjercicio.CheckBox.Size = New System.Drawing.Size(65, 17)
        Me.uxfltEjercicio.CheckBox.TabIndex = 0
        Me.uxfltEjercicio.CheckBox.Text = "Ejercicio"
        Me.uxfltEjercicio.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltEjercicio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltEjercicio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltEjercicio.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltEjercicio.Location = New System.Drawing.Point(9, 38)
        Me.uxfltEjercicio.MargenPanelControles = -10
        Me.uxfltEjercicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltEjercicio.MiembroMostrar = "DescripcionEjercicio"
        Me.uxfltEjercicio.MiembroValor = "IdEjercicio"
        Me.uxfltEjercicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltEjercicio.Name = "uxfltEjercicio"
        Me.uxfltEjercicio.NombreParametro = "@IdEjercicio"
        Me.uxfltEjercicio.ProcSelect = "up_cb_Ejercicios_Select"
        Me.uxfltEjercicio.Size = New System.Drawing.Size(410, 24)
        Me.uxfltEjercicio.TabIndex = 1
        Me.uxfltEjercicio.UsarComboEscribe = True
        '
        'uxfltSociedad
        '
        Me.uxfltSociedad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfltSociedad.BackColor = System.Drawing.Color.Transparent
        Me.uxfltSociedad.CheckBox.AutoSize = True
        Me.uxfltSociedad.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltSociedad.CheckBox.Checked = True
        Me.uxfltSociedad.CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxfltSociedad.CheckBox.Enabled = False
        Me.uxfltSociedad.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltSociedad.CheckBox.Name = "uxchkFiltro"
        Me.uxfltSociedad.CheckBox.Size = New System.Drawing.Size(69, 17)
        Me.uxfltSociedad.CheckBox.TabIndex = 0
        Me.uxfltSociedad.CheckBox.Text = "Sociedad"
        Me.uxfltSociedad.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltSociedad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltSociedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltSociedad.Estilo = Recursos.FiltroBase.EstiloControl.Normal
        Me.uxfltSociedad.Location = New System.Drawing.Point(9, 14)
        Me.uxfltSociedad.MargenPanelControles = -10
        Me.uxfltSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltSociedad.MiembroMostrar = Nothing
        Me.uxfltSociedad.MiembroValor = Nothing
        Me.uxfltSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltSociedad.Name = "uxfltSociedad"
        Me.uxfltSociedad.NombreParametro = "@IdSociedad"
        Me.uxfltSociedad.ProcSelect = Nothing
        Me.uxfltSociedad.SeleccionarSiempre = True
        Me.uxfltSociedad.Size = New System.Drawing.Size(410, 24)
        Me.uxfltSociedad.TabIndex = 0
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 78)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscar.TabIndex = 12
        Me.uxbtnBuscar.Tag = "Buscar"
        Me.uxbtnBuscar.Text = "Buscar"
        Me.uxbtnBuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxbtnBuscar.UseVisualStyleBackColor = True
        '
        'uxToolStripGeneral
        '
        Me.uxToolStripGeneral.BackgroundImage = CType(resources.GetObject("uxToolStripGeneral.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripGeneral.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripGeneral.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripGeneral.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripGeneral.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonNuevo, Me.uxToolStripButtonVer, Me.uxToolStripButtonModificar, Me.uxToolStripButtonEliminar, Me.uxToolStripSeparator, Me.uxToolStripButtonSalir})
        Me.uxToolStripGeneral.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.uxToolStripGeneral.Location = New System.Drawing.Point(3, 0)
        Me.uxToolStripGeneral.Name = "uxToolStripGeneral"
        Me.uxToolStripGeneral.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripGeneral.Size = New System.Drawing.Size(128, 27)
        Me.uxToolStripGeneral.TabIndex = 0
        Me.uxToolStripGeneral.Text = "General"
        '
        'uxToolStripButtonNuevo
        '
        Me.uxToolStripButtonNuevo.AutoSize = False
        Me.uxToolStripButtonNuevo.AutoToolTip = False
        Me.uxToolStripButtonNuevo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonNuevo.Name = "uxToolStripButtonNuevo"
        Me.uxToolStripButtonNuevo.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonNuevo.Text = "Nuevo16"
        Me.uxToolStripButtonNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonNuevo.ToolTipText = "Nuevo"
        '
        'uxToolStripButtonVer
        '
        Me.uxToolStripButtonVer.AutoSize = False
        Me.uxToolStripButtonVer.AutoToolTip = False
        Me.uxToolStripButtonVer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVer.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.uxToolStripButtonVer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVer.Name = "uxToolStripButtonVer"
        Me.uxToolStripButtonVer.Size = New System.Drawing.Size(23, 24)
        Me.uxToolStripButtonVer.Text = "Ver16"
        Me.uxToolStripButtonVer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonVer.ToolTipText = "Ver"
        '
        'uxToolStripButtonModificar
        '
        Me.uxToolStripButtonModificar.AutoSize = False
        Me.uxToolStripButtonModificar.AutoToolTip = False
        Me.uxToolStripButtonModificar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonModificar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonModificar.Name = "uxToolStripButtonModificar"
        Me.uxToolStripButtonModificar.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonModificar.Text = "Modificar16"
        Me.uxToolStripButtonModificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonModificar.ToolTipText = "Modificar"
        '
        'uxToolStripButtonEliminar
        '
        Me.uxToolStripButtonEliminar.AutoSize = False
        Me.uxToolStripButtonEliminar.AutoToolTip = False
        Me.uxToolStripButtonEliminar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonEliminar.Name = "uxToolStripButtonEliminar"
        Me.uxToolStripButtonEliminar.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonEliminar.Text = "CheckNo16"
        Me.uxToolStripButtonEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonEliminar.ToolTipText = "Eliminar"
        '
        'uxToolStripSeparator
        '
        Me.uxToolStripSeparator.AutoSize = False
        Me.uxToolStripSeparator.Name = "uxToolStripSeparator"
        Me.uxToolStripSeparator.Size = New System.Drawing.Size(6, 24)
        '
        'uxToolStripButtonSalir
        '
        Me.uxToolStripButtonSalir.AutoSize = False
        Me.uxToolStripButtonSalir.AutoToolTip = False
        Me.uxToolStripButtonSalir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonSalir.Name = "uxToolStripButtonSalir"
        Me.uxToolStripButtonSalir.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonSalir.Text = "Salir16"
        Me.uxToolStripButtonSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonSalir.ToolTipText = "Salir"
        '
        'uxToolStripDatos
        '
        Me.uxToolStripDatos.BackgroundImage = CType(resources.GetObject("uxToolStripDatos.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripDatos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripDatos.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripDatos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripDatos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonFiltrar, Me.uxToolStripButtonBuscar})
        Me.uxToolStripDatos.Location = New System.Drawing.Point(131, 0)
        Me.uxToolStripDatos.Name = "uxToolStripDatos"
        Me.uxToolStripDatos.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripDatos.Size = New System.Drawing.Size(51, 27)
        Me.uxToolStripDatos.TabIndex = 1
        Me.uxToolStripDatos.Text = "Datos"
        '
        'uxToolStripButtonFiltrar
        '
        Me.uxToolStripButtonFiltrar.AutoSize = False
        Me.uxToolStripButtonFiltrar.AutoToolTip = False
        Me.uxToolStripButtonFiltrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonFiltrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonFiltrar.Name = "uxToolStripButtonFiltrar"
        Me.uxToolStripButtonFiltrar.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonFiltrar.Text = "CheckSi16"
        Me.uxToolStripButtonFiltrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonFiltrar.ToolTipText = "Mostrar/Ocultar Filtros"
        '
        'uxToolStripButtonBuscar
        '
        Me.uxToolStripButtonBuscar.AutoSize = False
        Me.uxToolStripButtonBuscar.AutoToolTip = False
        Me.uxToolStripButtonBuscar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonBuscar.Name = "uxToolStripButtonBuscar"
        Me.uxToolStripButtonBuscar.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonBuscar.Text = "Buscar16"
        Me.uxToolStripButtonBuscar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonBuscar.ToolTipText = "Buscar"
        '
        'ContabilidadCuentasContablesPropietariosForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridPrincipal = Me.uxgrd
        Me.GroupBoxFiltros = Me.uxgbxFiltros
        Me.InformacionArchivos.NombreMostrarModuloArchivos = Nothing
        Me.InformacionArchivos.NombreValorModuloArchivos = Nothing
        Me.InformacionAvisos.CampoCadenaParaAñadirATitulo = Nothing
        Me.InformacionAvisos.CampoEmail = Nothing
        Me.InformacionAvisos.CampoSms = Nothing
        Me.InformacionAvisos.NombreOrigenEnvio = Nothing
        Me.InformacionCriterios.CadenaValoresFiltro = Nothing
        Me.InformacionCriterios.CampoID = Nothing
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.InformacionPunteos.CadenaValoresFiltro = Nothing
        Me.InformacionPunteos.CampoID = Nothing
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "ContabilidadCuentasContablesPropietariosForm"
        Me.NombreId = "@IdCuentaContablePropietario"
        Me.NombreIdRegistro = "IdCuentaContablePropietario"
        Me.ProcDelete = "up_cb_CuentasContables_Propietarios_Delete"
        Me.ProcInsert = "up_cb_CuentasContables_Propietarios_Insert"
        Me.ProcSelect = "up_cb_CuentasContables_Propietarios_Select"
        Me.ProcUpdate = "up_cb_CuentasContables_Propietarios_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "BlocLapizAsignar16"
        Me.Text = "Asignación de cuentas contables"
        Me.ToolStripContainer = Me.uxToolStripContainer
        Me.ToolStripProgressBar = Me.uxToolStripProgressBar
        Me.ToolStripStatusLabelFiltro = Me.uxToolStripStatusLabelFiltro
        Me.ToolStripStatusLabelRegistros = Me.uxToolStripStatusLabelRegistros
        Me.uxToolStripContainer.BottomToolStripPanel.ResumeLayout(False)
        Me.uxToolStripContainer.BottomToolStripPanel.PerformLayout()
        Me.uxToolStripContainer.ContentPanel.ResumeLayout(False)
        Me.uxToolStripContainer.TopToolStripPanel.ResumeLayout(False)
        Me.uxToolStripContainer.TopToolStripPanel.PerformLayout()
        Me.uxToolStripContainer.ResumeLayout(False)
        Me.uxToolStripContainer.PerformLayout()
        Me.uxStatusStrip.ResumeLayout(False)
        Me.uxStatusStrip.PerformLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxFiltros.ResumeLayout(False)
        Me.uxToolStripGeneral.ResumeLayout(False)
        Me.uxToolStripGeneral.PerformLayout()
        Me.uxToolStripDatos.ResumeLayout(False)
        Me.uxToolStripDatos.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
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
    Friend WithEvents uxfltPropietario As Recursos.FiltroCombo
    Friend WithEvents uxfltTipoPropietario As Recursos.FiltroCombo
    Friend WithEvents uxfltEjercicio As Recursos.FiltroCombo
    Friend WithEvents uxfltSociedad As General.FiltroComboSociedad
    Friend WithEvents uxfltCuentaContableIngreso As Recursos.FiltroText
    Friend WithEvents uxfltCuentaContableGasto As Recursos.FiltroText
    Friend WithEvents uxfltCuentaContableTercera As Recursos.FiltroText
    Friend WithEvents uxfltCuentaContableSegunda As Recursos.FiltroText
    Friend WithEvents uxfltCuentaContablePrimera As Recursos.FiltroText
    Friend WithEvents uxfltCuentaContableSexta As Recursos.FiltroText
    Friend WithEvents uxfltCuentaContableQuinta As Recursos.FiltroText
    Friend WithEvents uxfltCuentaContableCuarta As Recursos.FiltroText
    Friend WithEvents uxColumnIdCuentaContablePropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSociedad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEjercicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCuentaContablePrimeraConDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCuentaContableSegundaConDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCuentaContableTerceraConDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCuentaContableCuartaConDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCuentaContableQuintaConDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCuentaContableSextaConDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCuentaContableGasto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCuentaContableIngreso As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
