<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContabilidadCuentasContablesCopiarForm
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
        Me.uxbtnCopiar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxcmbPlanGeneralEjercicioOrigen = New Recursos.LabelCombo()
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen = New Recursos.LabelNumeric()
        Me.uxcmbEjercicioOrigen = New Recursos.LabelCombo()
        Me.uxcmbSociedadOrigen = New LabelComboSociedad()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.uxcmbPlanGeneralEjercicioDestino = New Recursos.LabelCombo()
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino = New Recursos.LabelNumeric()
        Me.uxcmbEjercicioDestino = New Recursos.LabelCombo()
        Me.uxcmbSociedadDestino = New LabelComboSociedad()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxbtnCopiar
        '
        Me.uxbtnCopiar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnCopiar.Location = New System.Drawing.Point(653, 246)
        Me.uxbtnCopiar.Name = "uxbtnCopiar"
        Me.uxbtnCopiar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnCopiar.TabIndex = 2
        Me.uxbtnCopiar.Tag = "Cargar"
        Me.uxbtnCopiar.Text = "Copiar"
        Me.uxbtnCopiar.UseVisualStyleBackColor = True
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(719, 246)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 3
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxcmbPlanGeneralEjercicioOrigen)
        Me.uxgbx.Controls.Add(Me.uxnudNumeroDigitosPlanContableEjercicioOrigen)
        Me.uxgbx.Controls.Add(Me.uxcmbEjercicioOrigen)
        Me.uxgbx.Controls.Add(Me.uxcmbSociedadOrigen)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(773, 110)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Ejercicio de origen"
        '
        'uxcmbPlanGeneralEjercicioOrigen
        '
        Me.uxcmbPlanGeneralEjercicioOrigen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbPlanGeneralEjercicioOrigen.AutoCargarDatos = True
        Me.uxcmbPlanGeneralEjercicioOrigen.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPlanGeneralEjercicioOrigen.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPlanGeneralEjercicioOrigen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbPlanGeneralEjercicioOrigen.Enabled = False
        Me.uxcmbPlanGeneralEjercicioOrigen.Estilo = Recursos.LabelBase.EstiloControl.CajaTexto
        Me.uxcmbPlanGeneralEjercicioOrigen.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Etiqueta
        Me.uxcmbPlanGeneralEjercicioOrigen.Label.AutoSize = True
        Me.uxcmbPlanGeneralEjercicioOrigen.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPlanGeneralEjercicioOrigen.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbPlanGeneralEjercicioOrigen.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPlanGeneralEjercicioOrigen.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPlanGeneralEjercicioOrigen.Label.Size = New System.Drawing.Size(66, 13)
        Me.uxcmbPlanGeneralEjercicioOrigen.Label.TabIndex = 0
        Me.uxcmbPlanGeneralEjercicioOrigen.Label.Text = "Plan general"
        Me.uxcmbPlanGeneralEjercicioOrigen.Location = New System.Drawing.Point(12, 80)
        Me.uxcmbPlanGeneralEjercicioOrigen.MargenPanelControles = -40
        Me.uxcmbPlanGeneralEjercicioOrigen.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPlanGeneralEjercicioOrigen.MiembroMostrar = "Nombre"
        Me.uxcmbPlanGeneralEjercicioOrigen.MiembroValor = "IdPlanGeneral"
        Me.uxcmbPlanGeneralEjercicioOrigen.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPlanGeneralEjercicioOrigen.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.PorValor
        Me.uxcmbPlanGeneralEjercicioOrigen.Name = "uxcmbPlanGeneralEjercicioOrigen"
        Me.uxcmbPlanGeneralEjercicioOrigen.NombreCampo = "IdPlanGeneral"
        Me.uxcmbPlanGeneralEjercicioOrigen.NombreParametro = "@IdPlanGeneral"
        Me.uxcmbPlanGeneralEjercicioOrigen.ProcSelect = "up_cb_PlanesGenerales_Select"
        Me.uxcmbPlanGeneralEjercicioOrigen.Size = New System.Drawing.Size(483, 24)
        Me.uxcmbPlanGeneralEjercicioOrigen.TabIndex = 2
        '
        'uxnudNumeroDigitosPlanContableEjercicioOrigen
        '
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.BackColor = System.Drawing.Color.Transparent
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.DecimalPlaces = 0
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.Enabled = False
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.Estilo = Recursos.LabelBase.EstiloControl.CajaTexto
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Etiqueta
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.Label.AutoSize = True
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.Label.Name = "uxlblEtiqueta"
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.Label.Size = New System.Drawing.Size(153, 13)
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.Label.TabIndex = 0
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.Label.Text = "Nº de dígitos del plan contable"
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.Location = New System.Drawing.Point(511, 80)
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.MargenPanelControles = 45
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.Minimum = New Decimal(New Integer() {1661992959, 1808227885, 5, -2147483648})
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.Name = "uxnudNumeroDigitosPlanContableEjercicioOrigen"
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.NombreCampo = "NumeroDigitosPlanContable"
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.NombreParametro = "@NumeroDigitosPlanContable"
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.RealizarSeguimientoDeCambios = False
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.SeleccionarTodoEnFoco = True
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.Size = New System.Drawing.Size(244, 24)
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.TabIndex = 3
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.ThousandsSeparator = False
        Me.uxnudNumeroDigitosPlanContableEjercicioOrigen.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxcmbEjercicioOrigen
        '
        Me.uxcmbEjercicioOrigen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbEjercicioOrigen.AutoCargarDatos = True
        Me.uxcmbEjercicioOrigen.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEjercicioOrigen.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbEjercicioOrigen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbEjercicioOrigen.Estilo = Recursos.LabelBase.EstiloControl.CajaTexto
        Me.uxcmbEjercicioOrigen.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Etiqueta
        Me.uxcmbEjercicioOrigen.Label.AutoSize = True
        Me.uxcmbEjercicioOrigen.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEjercicioOrigen.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbEjercicioOrigen.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbEjercicioOrigen.Label.Name = "uxlblEtiqueta"
        Me.uxcmbEjercicioOrigen.Label.Size = New System.Drawing.Size(46, 13)
        Me.uxcmbEjercicioOrigen.Label.TabIndex = 0
        Me.uxcmbEjercicioOrigen.Label.Text = "Ejercicio"
        Me.uxcmbEjercicioOrigen.Location = New System.Drawing.Point(12, 48)
        Me.uxcmbEjercicioOrigen.MargenPanelControles = -40
        Me.uxcmbEjercicioOrigen.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbEjercicioOrigen.MiembroMostrar = "DescripcionEjercicio"
        Me.uxcmbEjercicioOrigen.MiembroValor = "IdEjercicio"
        Me.uxcmbEjercicioOrigen.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbEjercicioOrigen.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.PorValor
        Me.uxcmbEjercicioOrigen.Name = "uxcmbEjercicioOrigen"
        Me.uxcmbEjercicioOrigen.NombreCampo = "IdEjercicio"
        Me.uxcmbEjercicioOrigen.NombreParametro = "@IdEjercicio"
        Me.uxcmbEjercicioOrigen.ProcSelect = "up_cb_Ejercicios_Select"
        Me.uxcmbEjercicioOrigen.Size = New System.Drawing.Size(743, 24)
        Me.uxcmbEjercicioOrigen.TabIndex = 1
        '
        'uxcmbSociedadOrigen
        '
        Me.uxcmbSociedadOrigen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbSociedadOrigen.AutoGuardar = False
        Me.uxcmbSociedadOrigen.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedadOrigen.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSociedadOrigen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSociedadOrigen.Estilo = Recursos.LabelBase.EstiloControl.CajaTexto
        Me.uxcmbSociedadOrigen.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Etiqueta
        Me.uxcmbSociedadOrigen.Label.AutoSize = True
        Me.uxcmbSociedadOrigen.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedadOrigen.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbSociedadOrigen.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSociedadOrigen.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSociedadOrigen.Label.Size = New System.Drawing.Size(50, 13)
        Me.uxcmbSociedadOrigen.Label.TabIndex = 0
        Me.uxcmbSociedadOrigen.Label.Text = "Sociedad"
        Me.uxcmbSociedadOrigen.Location = New System.Drawing.Point(12, 17)
        Me.uxcmbSociedadOrigen.MargenPanelControles = -40
        Me.uxcmbSociedadOrigen.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSociedadOrigen.MiembroMostrar = Nothing
        Me.uxcmbSociedadOrigen.MiembroValor = Nothing
        Me.uxcmbSociedadOrigen.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSociedadOrigen.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.PorValor
        Me.uxcmbSociedadOrigen.Name = "uxcmbSociedadOrigen"
        Me.uxcmbSociedadOrigen.NombreCampo = Nothing
        Me.uxcmbSociedadOrigen.NombreParametro = Nothing
        Me.uxcmbSociedadOrigen.ProcSelect = Nothing
        Me.uxcmbSociedadOrigen.Size = New System.Drawing.Size(743, 24)
        Me.uxcmbSociedadOrigen.TabIndex = 0
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.uxcmbPlanGeneralEjercicioDestino)
        Me.GroupBox1.Controls.Add(Me.uxnudNumeroDigitosPlanContableEjercicioDestino)
        Me.GroupBox1.Controls.Add(Me.uxcmbEjercicioDestino)
        Me.GroupBox1.Controls.Add(Me.uxcmbSociedadDestino)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 130)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(773, 110)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ejercicio de destino"
        '
        'uxcmbPlanGeneralEjercicioDestino
        '
        Me.uxcmbPlanGeneralEjercicioDestino.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbPlanGeneralEjercicioDestino.AutoCargarDatos = True
        Me.uxcmbPlanGeneralEjercicioDestino.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPlanGeneralEjercicioDestino.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPlanGeneralEjercicioDestino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbPlanGeneralEjercicioDestino.Enabled = False
        Me.uxcmbPlanGeneralEjercicioDestino.Estilo = Recursos.LabelBase.EstiloControl.CajaTexto
        Me.uxcmbPlanGeneralEjercicioDestino.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Etiqueta
        Me.uxcmbPlanGeneralEjercicioDestino.Label.AutoSize = True
        Me.uxcmbPlanGeneralEjercicioDestino.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPlanGeneralEjercicioDestino.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbPlanGeneralEjercicioDestino.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPlanGeneralEjercicioDestino.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPlanGeneralEjercicioDestino.Label.Size = New System.Drawing.Size(66, 13)
        Me.uxcmbPlanGeneralEjercicioDestino.Label.TabIndex = 0
        Me.uxcmbPlanGeneralEjercicioDestino.Label.Text = "Plan general"
        Me.uxcmbPlanGeneralEjercicioDestino.Location = New System.Drawing.Point(12, 80)
        Me.uxcmbPlanGeneralEjercicioDestino.MargenPanelControles = -40
        Me.uxcmbPlanGeneralEjercicioDestino.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPlanGeneralEjercicioDestino.MiembroMostrar = "Nombre"
        Me.uxcmbPlanGeneralEjercicioDestino.MiembroValor = "IdPlanGeneral"
        Me.uxcmbPlanGeneralEjercicioDestino.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPlanGeneralEjercicioDestino.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.PorValor
        Me.uxcmbPlanGeneralEjercicioDestino.Name = "uxcmbPlanGeneralEjercicioDestino"
        Me.uxcmbPlanGeneralEjercicioDestino.NombreCampo = "IdPlanGeneral"
        Me.uxcmbPlanGeneralEjercicioDestino.NombreParametro = "@IdPlanGeneral"
        Me.uxcmbPlanGeneralEjercicioDestino.ProcSelect = "up_cb_PlanesGenerales_Select"
        Me.uxcmbPlanGeneralEjercicioDestino.Size = New System.Drawing.Size(483, 24)
        Me.uxcmbPlanGeneralEjercicioDestino.TabIndex = 2
        '
        'uxnudNumeroDigitosPlanContableEjercicioDestino
        '
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.BackColor = System.Drawing.Color.Transparent
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.DecimalPlaces = 0
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.Enabled = False
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.Estilo = Recursos.LabelBase.EstiloControl.CajaTexto
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Etiqueta
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.Label.AutoSize = True
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.Label.Name = "uxlblEtiqueta"
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.Label.Size = New System.Drawing.Size(153, 13)
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.Label.TabIndex = 0
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.Label.Text = "Nº de dígitos del plan contable"
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.Location = New System.Drawing.Point(511, 80)
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.MargenPanelControles = 45
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.Maximum = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.Minimum = New Decimal(New Integer() {1661992959, 1808227885, 5, -2147483648})
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.Name = "uxnudNumeroDigitosPlanContableEjercicioDestino"
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.NombreCampo = "NumeroDigitosPlanContable"
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.NombreParametro = "@NumeroDigitosPlanContable"
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.RealizarSeguimientoDeCambios = False
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.SeleccionarTodoEnFoco = True
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.Size = New System.Drawing.Size(244, 24)
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.TabIndex = 3
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.ThousandsSeparator = False
        Me.uxnudNumeroDigitosPlanContableEjercicioDestino.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxcmbEjercicioDestino
        '
        Me.uxcmbEjercicioDestino.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbEjercicioDestino.AutoCargarDatos = True
        Me.uxcmbEjercicioDestino.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEjercicioDestino.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbEjercicioDestino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbEjercicioDestino.Estilo = Recursos.LabelBase.EstiloControl.CajaTexto
        Me.uxcmbEjercicioDestino.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Etiqueta
        Me.uxcmbEjercicioDestino.Label.AutoSize = True
        Me.uxcmbEjercicioDestino.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEjercicioDestino.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbEjercicioDestino.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbEjercicioDestino.Label.Name = "uxlblEtiqueta"
        Me.uxcmbEjercicioDestino.Label.Size = New System.Drawing.Size(46, 13)
        Me.uxcmbEjercicioDestino.Label.TabIndex = 0
        Me.uxcmbEjercicioDestino.Label.Text = "Ejercicio"
        Me.uxcmbEjercicioDestino.Location = New System.Drawing.Point(12, 48)
        Me.uxcmbEjercicioDestino.MargenPanelControles = -40
        Me.uxcmbEjercicioDestino.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbEjercicioDestino.MiembroMostrar = "DescripcionEjercicio"
        Me.uxcmbEjercicioDestino.MiembroValor = "IdEjercicio"
        Me.uxcmbEjercicioDestino.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbEjercicioDestino.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.PorValor
        Me.uxcmbEjercicioDestino.Name = "uxcmbEjercicioDestino"
        Me.uxcmbEjercicioDestino.NombreCampo = "IdEjercicio"
        Me.uxcmbEjercicioDestino.NombreParametro = "@IdEjercicio"
        Me.uxcmbEjercicioDestino.ProcSelect = "up_cb_Ejercicios_Select"
        Me.uxcmbEjercicioDestino.Size = New System.Drawing.Size(743, 24)
        Me.uxcmbEjercicioDestino.TabIndex = 1
        '
        'uxcmbSociedadDestino
        '
        Me.uxcmbSociedadDestino.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbSociedadDestino.AutoGuardar = False
        Me.uxcmbSociedadDestino.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedadDestino.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSociedadDestino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSociedadDestino.Estilo = Recursos.LabelBase.EstiloControl.CajaTexto
        Me.uxcmbSociedadDestino.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Etiqueta
        Me.uxcmbSociedadDestino.Label.AutoSize = True
        Me.uxcmbSociedadDestino.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedadDestino.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbSociedadDestino.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSociedadDestino.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSociedadDestino.Label.Size = New System.Drawing.Size(50, 13)
        Me.uxcmbSociedadDestino.Label.TabIndex = 0
        Me.uxcmbSociedadDestino.Label.Text = "Sociedad"
        Me.uxcmbSociedadDestino.Location = New System.Drawing.Point(12, 17)
        Me.uxcmbSociedadDestino.MargenPanelControles = -40
        Me.uxcmbSociedadDestino.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSociedadDestino.MiembroMostrar = Nothing
        Me.uxcmbSociedadDestino.MiembroValor = Nothing
        Me.uxcmbSociedadDestino.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSociedadDestino.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.PorValor
        Me.uxcmbSociedadDestino.Name = "uxcmbSociedadDestino"
        Me.uxcmbSociedadDestino.NombreCampo = Nothing
        Me.uxcmbSociedadDestino.NombreParametro = Nothing
        Me.uxcmbSociedadDestino.ProcSelect = Nothing
        Me.uxcmbSociedadDestino.Size = New System.Drawing.Size(743, 24)
        Me.uxcmbSociedadDestino.TabIndex = 0
        '
        'ContabilidadCuentasContablesCopiarForm
        '
        Me.AutoCubrir = False
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnCopiar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(784, 304)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnCopiar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ContabilidadCuentasContablesCopiarForm"
        Me.NombreId = "@IdEjercicio"
        Me.NombreIdRegistro = "IdEjercicio"
        Me.ProcDelete = ""
        Me.ProcInsert = ""
        Me.ProcSelect = ""
        Me.ProcUpdate = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Cargar16"
        Me.Text = "Copiar cuentas contables"
        Me.TipoAccesoDatos = Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.TodosControlesEnlazadosSinTabla
        ToolTipRow1.Control = Me.uxbtnCopiar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnCopiar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbEjercicioOrigen As Recursos.LabelCombo
    Friend WithEvents uxcmbSociedadOrigen As LabelComboSociedad
    Friend WithEvents uxcmbPlanGeneralEjercicioOrigen As Recursos.LabelCombo
    Friend WithEvents uxnudNumeroDigitosPlanContableEjercicioOrigen As Recursos.LabelNumeric
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbPlanGeneralEjercicioDestino As Recursos.LabelCombo
    Friend WithEvents uxnudNumeroDigitosPlanContableEjercicioDestino As Recursos.LabelNumeric
    Friend WithEvents uxcmbEjercicioDestino As Recursos.LabelCombo
    Friend WithEvents uxcmbSociedadDestino As LabelComboSociedad
End Class
