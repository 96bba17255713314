<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AlmacenesModiForm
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
        Dim CustomTableRow11 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow12 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ToolTipRow7 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow8 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxchkAlmacenProduccion = New Recursos.CheckBoxI
        Me.uxtxtCodigo = New Recursos.LabelText
        Me.uxchkSGA = New Recursos.CheckBoxI
        Me.grbxCriterio = New System.Windows.Forms.GroupBox
        Me.lblOcupacion = New System.Windows.Forms.Label
        Me.uxlblMayorNivelLLenado = New Recursos.LabelNumeric
        Me.uxlblMenorNivelLLenado = New Recursos.LabelNumeric
        Me.uxlblRotacion = New Recursos.LabelNumeric
        Me.uxlblDistribucion = New Recursos.LabelNumeric
        Me.uxchkOcupacion = New Recursos.CheckBoxI
        Me.uxchkDisribucion = New Recursos.CheckBoxI
        Me.uxchkRotacion = New Recursos.CheckBoxI
        Me.uxcmbTipoAlmacen = New Recursos.LabelCombo
        Me.uxcmbSociedad = New General.LabelComboSociedad
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.uxPanelDireccion = New Recursos.PanelDireccion
        Me.uxtxtEmail = New Recursos.LabelText
        Me.uxtxtFax = New Recursos.LabelText
        Me.uxtxtTelefono = New Recursos.LabelText
        Me.uxtxtNombre = New Recursos.LabelText
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.grbxCriterio.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(354, 435)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(420, 435)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        Me.uxbtnSalir.Visible = False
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
        'uxgbx
        '
        Me.uxgbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxchkAlmacenProduccion)
        Me.uxgbx.Controls.Add(Me.uxtxtCodigo)
        Me.uxgbx.Controls.Add(Me.uxchkSGA)
        Me.uxgbx.Controls.Add(Me.grbxCriterio)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoAlmacen)
        Me.uxgbx.Controls.Add(Me.uxcmbSociedad)
        Me.uxgbx.Controls.Add(Me.GroupBox1)
        Me.uxgbx.Controls.Add(Me.uxtxtEmail)
        Me.uxgbx.Controls.Add(Me.uxtxtFax)
        Me.uxgbx.Controls.Add(Me.uxtxtTelefono)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Location = New System.Drawing.Point(6, 5)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(474, 459)
        Me.uxgbx.TabIndex = 1
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del almacén"
        '
        'uxchkAlmacenProduccion
        '
        Me.uxchkAlmacenProduccion.AutoSize = True
        Me.uxchkAlmacenProduccion.Location = New System.Drawing.Point(22, 256)
        Me.uxchkAlmacenProduccion.Name = "uxchkAlmacenProduccion"
        Me.uxchkAlmacenProduccion.Size = New System.Drawing.Size(145, 17)
        Me.uxchkAlmacenProduccion.TabIndex = 10
        Me.uxchkAlmacenProduccion.Text = "   Almacén de producción"
        Me.uxchkAlmacenProduccion.UseVisualStyleBackColor = True
        '
        'uxtxtCodigo
        '
        Me.uxtxtCodigo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigo.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxtxtCodigo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Largo
        Me.uxtxtCodigo.Formato = Nothing
        Me.uxtxtCodigo.Label.AutoSize = True
        Me.uxtxtCodigo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigo.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigo.Label.Size = New System.Drawing.Size(40, 13)
        Me.uxtxtCodigo.Label.TabIndex = 0
        Me.uxtxtCodigo.Label.Text = "Código"
        Me.uxtxtCodigo.Location = New System.Drawing.Point(22, 28)
        Me.uxtxtCodigo.MargenPanelControles = -50
        Me.uxtxtCodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigo.Name = "uxtxtCodigo"
        Me.uxtxtCodigo.NombreCampo = "Codigo"
        Me.uxtxtCodigo.NombreParametro = "@Codigo"
        Me.uxtxtCodigo.Size = New System.Drawing.Size(137, 24)
        Me.uxtxtCodigo.TabIndex = 0
        Me.uxtxtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Otro
        '
        'uxchkSGA
        '
        Me.uxchkSGA.AutoSize = True
        Me.uxchkSGA.Location = New System.Drawing.Point(22, 281)
        Me.uxchkSGA.Name = "uxchkSGA"
        Me.uxchkSGA.Size = New System.Drawing.Size(221, 17)
        Me.uxchkSGA.TabIndex = 7
        Me.uxchkSGA.Text = "   Sistema de gestión de almacén (S.G.A)"
        Me.uxchkSGA.UseVisualStyleBackColor = True
        '
        'grbxCriterio
        '
        Me.grbxCriterio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grbxCriterio.Controls.Add(Me.lblOcupacion)
        Me.grbxCriterio.Controls.Add(Me.uxlblMayorNivelLLenado)
        Me.grbxCriterio.Controls.Add(Me.uxlblMenorNivelLLenado)
        Me.grbxCriterio.Controls.Add(Me.uxlblRotacion)
        Me.grbxCriterio.Controls.Add(Me.uxlblDistribucion)
        Me.grbxCriterio.Controls.Add(Me.uxchkOcupacion)
        Me.grbxCriterio.Controls.Add(Me.uxchkDisribucion)
        Me.grbxCriterio.Controls.Add(Me.uxchkRotacion)
        Me.grbxCriterio.Location = New System.Drawing.Point(16, 320)
        Me.grbxCriterio.Name = "grbxCriterio"
        Me.grbxCriterio.Size = New System.Drawing.Size(451, 133)
        Me.grbxCriterio.TabIndex = 9
        Me.grbxCriterio.TabStop = False
        '
        'lblOcupacion
        '
        Me.lblOcupacion.AutoSize = True
        Me.lblOcupacion.Location = New System.Drawing.Point(27, 62)
        Me.lblOcupacion.Name = "lblOcupacion"
        Me.lblOcupacion.Size = New System.Drawing.Size(93, 13)
        Me.lblOcupacion.TabIndex = 5
        Me.lblOcupacion.Text = " Ocupación Hueco"
        Me.lblOcupacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uxlblMayorNivelLLenado
        '
        Me.uxlblMayorNivelLLenado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblMayorNivelLLenado.AutoGuardar = False
        Me.uxlblMayorNivelLLenado.BackColor = System.Drawing.Color.Transparent
        Me.uxlblMayorNivelLLenado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxlblMayorNivelLLenado.DecimalPlaces = 0
        Me.uxlblMayorNivelLLenado.Enabled = False
        Me.uxlblMayorNivelLLenado.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxlblMayorNivelLLenado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Largo
        Me.uxlblMayorNivelLLenado.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxlblMayorNivelLLenado.Label.AutoSize = True
        Me.uxlblMayorNivelLLenado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxlblMayorNivelLLenado.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxlblMayorNivelLLenado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxlblMayorNivelLLenado.Label.Name = "uxlblEtiqueta"
        Me.uxlblMayorNivelLLenado.Label.Size = New System.Drawing.Size(114, 13)
        Me.uxlblMayorNivelLLenado.Label.TabIndex = 0
        Me.uxlblMayorNivelLLenado.Label.Text = "Mayor nivel de llenado"
        Me.uxlblMayorNivelLLenado.Location = New System.Drawing.Point(30, 106)
        Me.uxlblMayorNivelLLenado.MargenPanelControles = 5
        Me.uxlblMayorNivelLLenado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxlblMayorNivelLLenado.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.uxlblMayorNivelLLenado.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxlblMayorNivelLLenado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxlblMayorNivelLLenado.Name = "uxlblMayorNivelLLenado"
        Me.uxlblMayorNivelLLenado.NombreCampo = "CriterioMayorNivelLlenado"
        Me.uxlblMayorNivelLLenado.NombreParametro = "@CriterioMayorNivelLlenado"
        Me.uxlblMayorNivelLLenado.Size = New System.Drawing.Size(405, 24)
        Me.uxlblMayorNivelLLenado.TabIndex = 7
        Me.uxlblMayorNivelLLenado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxlblMayorNivelLLenado.ThousandsSeparator = False
        Me.uxlblMayorNivelLLenado.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxlblMenorNivelLLenado
        '
        Me.uxlblMenorNivelLLenado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblMenorNivelLLenado.AutoGuardar = False
        Me.uxlblMenorNivelLLenado.BackColor = System.Drawing.Color.Transparent
        Me.uxlblMenorNivelLLenado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxlblMenorNivelLLenado.DecimalPlaces = 0
        Me.uxlblMenorNivelLLenado.Enabled = False
        Me.uxlblMenorNivelLLenado.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxlblMenorNivelLLenado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Largo
        Me.uxlblMenorNivelLLenado.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxlblMenorNivelLLenado.Label.AutoSize = True
        Me.uxlblMenorNivelLLenado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxlblMenorNivelLLenado.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxlblMenorNivelLLenado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxlblMenorNivelLLenado.Label.Name = "uxlblEtiqueta"
        Me.uxlblMenorNivelLLenado.Label.Size = New System.Drawing.Size(114, 13)
        Me.uxlblMenorNivelLLenado.Label.TabIndex = 0
        Me.uxlblMenorNivelLLenado.Label.Text = "Menor nivel de llenado"
        Me.uxlblMenorNivelLLenado.Location = New System.Drawing.Point(30, 81)
        Me.uxlblMenorNivelLLenado.MargenPanelControles = 5
        Me.uxlblMenorNivelLLenado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxlblMenorNivelLLenado.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.uxlblMenorNivelLLenado.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxlblMenorNivelLLenado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxlblMenorNivelLLenado.Name = "uxlblMenorNivelLLenado"
        Me.uxlblMenorNivelLLenado.NombreCampo = "CriterioMenorNivelLLenado"
        Me.uxlblMenorNivelLLenado.NombreParametro = "@CriterioMenorNivelLLenado"
        Me.uxlblMenorNivelLLenado.Size = New System.Drawing.Size(405, 24)
        Me.uxlblMenorNivelLLenado.TabIndex = 6
        Me.uxlblMenorNivelLLenado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxlblMenorNivelLLenado.ThousandsSeparator = False
        Me.uxlblMenorNivelLLenado.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxlblRotacion
        '
        Me.uxlblRotacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblRotacion.AutoGuardar = False
        Me.uxlblRotacion.BackColor = System.Drawing.Color.Transparent
        Me.uxlblRotacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxlblRotacion.DecimalPlaces = 0
        Me.uxlblRotacion.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxlblRotacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Largo
        Me.uxlblRotacion.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxlblRotacion.Label.AutoSize = True
        Me.uxlblRotacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxlblRotacion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxlblRotacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxlblRotacion.Label.Name = "uxlblEtiqueta"
        Me.uxlblRotacion.Label.Size = New System.Drawing.Size(50, 13)
        Me.uxlblRotacion.Label.TabIndex = 0
        Me.uxlblRotacion.Label.Text = "Rotación"
        Me.uxlblRotacion.Location = New System.Drawing.Point(30, 14)
        Me.uxlblRotacion.MargenPanelControles = 5
        Me.uxlblRotacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxlblRotacion.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.uxlblRotacion.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxlblRotacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxlblRotacion.Name = "uxlblRotacion"
        Me.uxlblRotacion.NombreCampo = "CriterioRotacion"
        Me.uxlblRotacion.NombreParametro = "@CriterioRotacion"
        Me.uxlblRotacion.Size = New System.Drawing.Size(405, 24)
        Me.uxlblRotacion.TabIndex = 1
        Me.uxlblRotacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxlblRotacion.ThousandsSeparator = False
        Me.uxlblRotacion.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxlblDistribucion
        '
        Me.uxlblDistribucion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblDistribucion.AutoGuardar = False
        Me.uxlblDistribucion.BackColor = System.Drawing.Color.Transparent
        Me.uxlblDistribucion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxlblDistribucion.DecimalPlaces = 0
        Me.uxlblDistribucion.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxlblDistribucion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Largo
        Me.uxlblDistribucion.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxlblDistribucion.Label.AutoSize = True
        Me.uxlblDistribucion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxlblDistribucion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxlblDistribucion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxlblDistribucion.Label.Name = "uxlblEtiqueta"
        Me.uxlblDistribucion.Label.Size = New System.Drawing.Size(113, 13)
        Me.uxlblDistribucion.Label.TabIndex = 0
        Me.uxlblDistribucion.Label.Text = "Disribución expedición"
        Me.uxlblDistribucion.Location = New System.Drawing.Point(30, 38)
        Me.uxlblDistribucion.MargenPanelControles = 5
        Me.uxlblDistribucion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxlblDistribucion.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.uxlblDistribucion.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxlblDistribucion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxlblDistribucion.Name = "uxlblDistribucion"
        Me.uxlblDistribucion.NombreCampo = "CriterioDistribucion"
        Me.uxlblDistribucion.NombreParametro = "@CriterioDistribucion"
        Me.uxlblDistribucion.Size = New System.Drawing.Size(405, 24)
        Me.uxlblDistribucion.TabIndex = 3
        Me.uxlblDistribucion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxlblDistribucion.ThousandsSeparator = False
        Me.uxlblDistribucion.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxchkOcupacion
        '
        Me.uxchkOcupacion.AutoSize = True
        Me.uxchkOcupacion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uxchkOcupacion.Location = New System.Drawing.Point(6, 62)
        Me.uxchkOcupacion.Name = "uxchkOcupacion"
        Me.uxchkOcupacion.Size = New System.Drawing.Size(15, 14)
        Me.uxchkOcupacion.TabIndex = 4
        Me.uxchkOcupacion.UseVisualStyleBackColor = True
        '
        'uxchkDisribucion
        '
        Me.uxchkDisribucion.AutoSize = True
        Me.uxchkDisribucion.Location = New System.Drawing.Point(6, 42)
        Me.uxchkDisribucion.Name = "uxchkDisribucion"
        Me.uxchkDisribucion.Size = New System.Drawing.Size(15, 14)
        Me.uxchkDisribucion.TabIndex = 2
        Me.uxchkDisribucion.UseVisualStyleBackColor = True
        '
        'uxchkRotacion
        '
        Me.uxchkRotacion.AutoSize = True
        Me.uxchkRotacion.Location = New System.Drawing.Point(6, 19)
        Me.uxchkRotacion.Name = "uxchkRotacion"
        Me.uxchkRotacion.Size = New System.Drawing.Size(15, 14)
        Me.uxchkRotacion.TabIndex = 0
        Me.uxchkRotacion.UseVisualStyleBackColor = True
        '
        'uxcmbTipoAlmacen
        '
        Me.uxcmbTipoAlmacen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoAlmacen.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoAlmacen.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow11.Nombre = "Ordenado"
        CustomTableRow11.Valor = 0
        CustomTableRow12.Nombre = "Caotico"
        CustomTableRow12.Valor = 1
        Me.uxcmbTipoAlmacen.CustomTable.Add(CustomTableRow11)
        Me.uxcmbTipoAlmacen.CustomTable.Add(CustomTableRow12)
        Me.uxcmbTipoAlmacen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoAlmacen.Enabled = False
        Me.uxcmbTipoAlmacen.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxcmbTipoAlmacen.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Largo
        Me.uxcmbTipoAlmacen.FormularioLink = Nothing
        Me.uxcmbTipoAlmacen.Label.AutoSize = True
        Me.uxcmbTipoAlmacen.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoAlmacen.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipoAlmacen.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoAlmacen.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoAlmacen.Label.Size = New System.Drawing.Size(60, 13)
        Me.uxcmbTipoAlmacen.Label.TabIndex = 0
        Me.uxcmbTipoAlmacen.Label.Text = "T. Almacén"
        Me.uxcmbTipoAlmacen.Location = New System.Drawing.Point(22, 299)
        Me.uxcmbTipoAlmacen.MargenPanelControles = -50
        Me.uxcmbTipoAlmacen.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoAlmacen.MiembroMostrar = ""
        Me.uxcmbTipoAlmacen.MiembroValor = ""
        Me.uxcmbTipoAlmacen.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoAlmacen.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.CualquierTecla
        Me.uxcmbTipoAlmacen.Name = "uxcmbTipoAlmacen"
        Me.uxcmbTipoAlmacen.NombreCampo = "TipoAlmacen"
        Me.uxcmbTipoAlmacen.NombreParametro = "@TipoAlmacen"
        Me.uxcmbTipoAlmacen.ProcSelect = "up_Almacenes_Select"
        Me.uxcmbTipoAlmacen.Size = New System.Drawing.Size(429, 25)
        Me.uxcmbTipoAlmacen.TabIndex = 8
        Me.uxcmbTipoAlmacen.UsarCustomTable = True
        '
        'uxcmbSociedad
        '
        Me.uxcmbSociedad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbSociedad.AutoCargarDatos = True
        Me.uxcmbSociedad.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSociedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSociedad.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxcmbSociedad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Largo
        Me.uxcmbSociedad.FormularioLink = Nothing
        Me.uxcmbSociedad.Label.AutoSize = True
        Me.uxcmbSociedad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbSociedad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSociedad.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSociedad.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxcmbSociedad.Label.TabIndex = 0
        Me.uxcmbSociedad.Label.Text = "Sociedad"
        Me.uxcmbSociedad.Location = New System.Drawing.Point(22, 229)
        Me.uxcmbSociedad.MargenPanelControles = -50
        Me.uxcmbSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSociedad.MiembroMostrar = "RazonSocial"
        Me.uxcmbSociedad.MiembroValor = "IdSociedad"
        Me.uxcmbSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSociedad.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.CualquierTecla
        Me.uxcmbSociedad.Name = "uxcmbSociedad"
        Me.uxcmbSociedad.NombreCampo = "IdSociedad"
        Me.uxcmbSociedad.NombreParametro = "@IdSociedad"
        Me.uxcmbSociedad.ProcSelect = "up_Sociedades_Select"
        Me.uxcmbSociedad.Size = New System.Drawing.Size(429, 24)
        Me.uxcmbSociedad.TabIndex = 6
        Me.uxcmbSociedad.UsarComboEscribe = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.uxPanelDireccion)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 55)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(451, 118)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dirección"
        '
        'uxPanelDireccion
        '
        Me.uxPanelDireccion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxPanelDireccion.BackColor = System.Drawing.Color.Transparent
        Me.uxPanelDireccion.CambiarColorEnFoco = False
        Me.uxPanelDireccion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxPanelDireccion.IdPaisEspana = 1
        Me.uxPanelDireccion.Location = New System.Drawing.Point(6, 20)
        Me.uxPanelDireccion.MargenPanelControles = -49
        Me.uxPanelDireccion.MiembroMostrarPaises = "Nombre"
        Me.uxPanelDireccion.MiembroMostrarProvincias = "Nombre"
        Me.uxPanelDireccion.MiembroValorPaises = "IdPais"
        Me.uxPanelDireccion.MiembroValorProvincias = "IdProvincia"
        Me.uxPanelDireccion.MostrarLongitudLatitud = False
        Me.uxPanelDireccion.MostrarProvinciasCuandoPaisEspana = False
        Me.uxPanelDireccion.Name = "uxPanelDireccion"
        Me.uxPanelDireccion.ProcedimientoPaises = "up_Paises_Select"
        Me.uxPanelDireccion.ProcedimientoProvincias = "up_Provincias_Select"
        Me.uxPanelDireccion.Size = New System.Drawing.Size(429, 92)
        Me.uxPanelDireccion.TabIndex = 0
        '
        'uxtxtEmail
        '
        Me.uxtxtEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtEmail.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtEmail.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtEmail.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxtxtEmail.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Largo
        Me.uxtxtEmail.Formato = Nothing
        Me.uxtxtEmail.Label.AutoSize = True
        Me.uxtxtEmail.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtEmail.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtEmail.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtEmail.Label.Name = "uxlblEtiqueta"
        Me.uxtxtEmail.Label.Size = New System.Drawing.Size(35, 13)
        Me.uxtxtEmail.Label.TabIndex = 0
        Me.uxtxtEmail.Label.Text = "E-mail"
        Me.uxtxtEmail.Location = New System.Drawing.Point(22, 203)
        Me.uxtxtEmail.MargenPanelControles = -50
        Me.uxtxtEmail.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtEmail.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtEmail.Name = "uxtxtEmail"
        Me.uxtxtEmail.NombreCampo = "Email"
        Me.uxtxtEmail.NombreParametro = "@Email"
        Me.uxtxtEmail.Size = New System.Drawing.Size(429, 24)
        Me.uxtxtEmail.TabIndex = 5
        Me.uxtxtEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtEmail.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Otro
        '
        'uxtxtFax
        '
        Me.uxtxtFax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtFax.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtFax.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtFax.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtFax.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxtxtFax.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Largo
        Me.uxtxtFax.Formato = Nothing
        Me.uxtxtFax.Label.AutoSize = True
        Me.uxtxtFax.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtFax.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtFax.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtFax.Label.Name = "uxlblEtiqueta"
        Me.uxtxtFax.Label.Size = New System.Drawing.Size(24, 13)
        Me.uxtxtFax.Label.TabIndex = 0
        Me.uxtxtFax.Label.Text = "Fax"
        Me.uxtxtFax.Location = New System.Drawing.Point(241, 177)
        Me.uxtxtFax.MargenPanelControles = -80
        Me.uxtxtFax.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtFax.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtFax.Name = "uxtxtFax"
        Me.uxtxtFax.NombreCampo = "Fax"
        Me.uxtxtFax.NombreParametro = "@Fax"
        Me.uxtxtFax.Size = New System.Drawing.Size(210, 24)
        Me.uxtxtFax.TabIndex = 4
        Me.uxtxtFax.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtFax.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Otro
        '
        'uxtxtTelefono
        '
        Me.uxtxtTelefono.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtTelefono.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefono.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtTelefono.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtTelefono.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxtxtTelefono.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Largo
        Me.uxtxtTelefono.Formato = Nothing
        Me.uxtxtTelefono.Label.AutoSize = True
        Me.uxtxtTelefono.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefono.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtTelefono.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtTelefono.Label.Name = "uxlblEtiqueta"
        Me.uxtxtTelefono.Label.Size = New System.Drawing.Size(49, 13)
        Me.uxtxtTelefono.Label.TabIndex = 0
        Me.uxtxtTelefono.Label.Text = "Teléfono"
        Me.uxtxtTelefono.Location = New System.Drawing.Point(22, 177)
        Me.uxtxtTelefono.MargenPanelControles = -50
        Me.uxtxtTelefono.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtTelefono.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtTelefono.Name = "uxtxtTelefono"
        Me.uxtxtTelefono.NombreCampo = "Telefono"
        Me.uxtxtTelefono.NombreParametro = "@Telefono"
        Me.uxtxtTelefono.Size = New System.Drawing.Size(217, 24)
        Me.uxtxtTelefono.TabIndex = 3
        Me.uxtxtTelefono.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtTelefono.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Otro
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Largo
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(169, 28)
        Me.uxtxtNombre.MargenPanelControles = -65
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(282, 24)
        Me.uxtxtNombre.TabIndex = 1
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Otro
        '
        'AlmacenesModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(485, 493)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.ErrorProvider = Me.uxErrorProvider
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "AlmacenesModiForm"
        Me.NombreId = "@IdAlmacen"
        Me.NombreIdRegistro = "IdAlmacen"
        Me.ProcDelete = "up_Almacenes_Delete"
        Me.ProcInsert = "up_Almacenes_Insert"
        Me.ProcSelect = "up_Almacenes_Select"
        Me.ProcUpdate = "up_Almacenes_Update"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Añadir / modificar almacén"
        ToolTipRow7.Control = Me.uxbtnGuardar
        ToolTipRow7.Texto = "Guarda los cambios realizados."
        ToolTipRow8.Control = Me.uxbtnSalir
        ToolTipRow8.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow7)
        Me.ToolTipColeccion.Add(ToolTipRow8)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbx.PerformLayout()
        Me.grbxCriterio.ResumeLayout(False)
        Me.grbxCriterio.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbSociedad As General.LabelComboSociedad
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents uxPanelDireccion As Recursos.PanelDireccion
    Friend WithEvents uxtxtEmail As Recursos.LabelText
    Friend WithEvents uxtxtFax As Recursos.LabelText
    Friend WithEvents uxtxtTelefono As Recursos.LabelText
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxcmbTipoAlmacen As Recursos.LabelCombo
    Friend WithEvents grbxCriterio As System.Windows.Forms.GroupBox
    Friend WithEvents uxchkOcupacion As Recursos.CheckBoxI
    Friend WithEvents uxchkDisribucion As Recursos.CheckBoxI
    Friend WithEvents uxchkRotacion As Recursos.CheckBoxI
    Friend WithEvents uxlblDistribucion As Recursos.LabelNumeric
    Friend WithEvents uxlblRotacion As Recursos.LabelNumeric
    Friend WithEvents uxlblMenorNivelLLenado As Recursos.LabelNumeric
    Friend WithEvents uxlblMayorNivelLLenado As Recursos.LabelNumeric
    Friend WithEvents lblOcupacion As System.Windows.Forms.Label
    Friend WithEvents uxchkSGA As Recursos.CheckBoxI
    Friend WithEvents uxtxtCodigo As Recursos.LabelText
    Friend WithEvents uxchkAlmacenProduccion As Recursos.CheckBoxI

End Class
