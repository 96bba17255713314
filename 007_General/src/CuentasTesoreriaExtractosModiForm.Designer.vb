<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CuentasTesoreriaExtractosModiForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxtxtDescripcion = New Recursos.LabelText()
        Me.uxnudAño = New Recursos.LabelNumeric()
        Me.uxnudMes = New Recursos.LabelNumeric()
        Me.uxcmbTesoreria = New Recursos.LabelCombo()
        Me.uxcmbSociedad = New General.LabelComboSociedad()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxMovimientos = New System.Windows.Forms.GroupBox()
        Me.uxtxtGastos = New Recursos.LabelText()
        Me.uxtxtSaldo = New Recursos.LabelText()
        Me.uxtxtIngresos = New Recursos.LabelText()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.uxfndTransaccion = New Recursos.LabelBuscar()
        Me.uxgrdMovimientos = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdTesoreriaExtractoTarjetaMovimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTransaccion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIngreso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnGasto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxbtnEliminar = New System.Windows.Forms.Button()
        Me.uxbtnAñadir = New System.Windows.Forms.Button()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxMovimientos.SuspendLayout()
        CType(Me.uxgrdMovimientos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(885, 670)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(951, 670)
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
        Me.uxgbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgbx.Controls.Add(Me.uxnudAño)
        Me.uxgbx.Controls.Add(Me.uxnudMes)
        Me.uxgbx.Controls.Add(Me.uxcmbTesoreria)
        Me.uxgbx.Controls.Add(Me.uxcmbSociedad)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(1005, 104)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del extracto"
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcion.Estilo = Recursos.LabelBase.EstiloControl.SinFondo
        Me.uxtxtDescripcion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.SinEtiqueta
        Me.uxtxtDescripcion.Formato = Nothing
        Me.uxtxtDescripcion.Label.AutoSize = True
        Me.uxtxtDescripcion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtDescripcion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcion.Label.Size = New System.Drawing.Size(61, 13)
        Me.uxtxtDescripcion.Label.TabIndex = 0
        Me.uxtxtDescripcion.Label.Text = "Descripcion"
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(513, 22)
        Me.uxtxtDescripcion.MargenPanelControles = -50
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Multiline = True
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = "Descripcion"
        Me.uxtxtDescripcion.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(468, 72)
        Me.uxtxtDescripcion.TabIndex = 4
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxnudAño
        '
        Me.uxnudAño.BackColor = System.Drawing.Color.Transparent
        Me.uxnudAño.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudAño.DecimalPlaces = 0
        Me.uxnudAño.Estilo = Recursos.LabelBase.EstiloControl.SinFondo
        Me.uxnudAño.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.SinEtiqueta
        Me.uxnudAño.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudAño.Label.AutoSize = True
        Me.uxnudAño.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudAño.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudAño.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudAño.Label.Name = "uxlblEtiqueta"
        Me.uxnudAño.Label.Size = New System.Drawing.Size(26, 13)
        Me.uxnudAño.Label.TabIndex = 0
        Me.uxnudAño.Label.Text = "Año"
        Me.uxnudAño.Location = New System.Drawing.Point(200, 70)
        Me.uxnudAño.MargenPanelControles = -50
        Me.uxnudAño.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudAño.Maximum = New Decimal(New Integer() {2078, 0, 0, 0})
        Me.uxnudAño.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.uxnudAño.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudAño.Name = "uxnudAño"
        Me.uxnudAño.NombreCampo = "Año"
        Me.uxnudAño.NombreParametro = "@Año"
        Me.uxnudAño.Size = New System.Drawing.Size(152, 24)
        Me.uxnudAño.TabIndex = 3
        Me.uxnudAño.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudAño.ThousandsSeparator = False
        Me.uxnudAño.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxnudMes
        '
        Me.uxnudMes.BackColor = System.Drawing.Color.Transparent
        Me.uxnudMes.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudMes.DecimalPlaces = 0
        Me.uxnudMes.Estilo = Recursos.LabelBase.EstiloControl.SinFondo
        Me.uxnudMes.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.SinEtiqueta
        Me.uxnudMes.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudMes.Label.AutoSize = True
        Me.uxnudMes.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudMes.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudMes.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudMes.Label.Name = "uxlblEtiqueta"
        Me.uxnudMes.Label.Size = New System.Drawing.Size(26, 13)
        Me.uxnudMes.Label.TabIndex = 0
        Me.uxnudMes.Label.Text = "Mes"
        Me.uxnudMes.Location = New System.Drawing.Point(19, 70)
        Me.uxnudMes.MargenPanelControles = -50
        Me.uxnudMes.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudMes.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.uxnudMes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudMes.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudMes.Name = "uxnudMes"
        Me.uxnudMes.NombreCampo = "Mes"
        Me.uxnudMes.NombreParametro = "@Mes"
        Me.uxnudMes.Size = New System.Drawing.Size(142, 24)
        Me.uxnudMes.TabIndex = 2
        Me.uxnudMes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudMes.ThousandsSeparator = False
        Me.uxnudMes.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxcmbTesoreria
        '
        Me.uxcmbTesoreria.AutoCargarDatos = True
        Me.uxcmbTesoreria.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTesoreria.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTesoreria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTesoreria.Estilo = Recursos.LabelBase.EstiloControl.SinFondo
        Me.uxcmbTesoreria.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.SinEtiqueta
        Me.uxcmbTesoreria.Label.AutoSize = True
        Me.uxcmbTesoreria.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTesoreria.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTesoreria.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTesoreria.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTesoreria.Label.Size = New System.Drawing.Size(42, 13)
        Me.uxcmbTesoreria.Label.TabIndex = 0
        Me.uxcmbTesoreria.Label.Text = "Tarjeta"
        Me.uxcmbTesoreria.Location = New System.Drawing.Point(16, 46)
        Me.uxcmbTesoreria.MargenPanelControles = -50
        Me.uxcmbTesoreria.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTesoreria.MiembroMostrar = "Nombre"
        Me.uxcmbTesoreria.MiembroValor = "IdTesoreria"
        Me.uxcmbTesoreria.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTesoreria.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.SoloLectura
        Me.uxcmbTesoreria.Name = "uxcmbTesoreria"
        Me.uxcmbTesoreria.NombreCampo = "IdTesoreria"
        Me.uxcmbTesoreria.NombreParametro = "@IdTesoreria"
        Me.uxcmbTesoreria.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@Tarjeta", System.Data.SqlDbType.TinyInt, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxcmbTesoreria.ProcSelect = "up_CuentasTesoreria_Select_Corto"
        Me.uxcmbTesoreria.SeleccionarSiempre = True
        Me.uxcmbTesoreria.Size = New System.Drawing.Size(484, 24)
        Me.uxcmbTesoreria.TabIndex = 1
        Me.uxcmbTesoreria.UsarComboEscribe = True
        '
        'uxcmbSociedad
        '
        Me.uxcmbSociedad.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSociedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSociedad.Estilo = Recursos.LabelBase.EstiloControl.SinFondo
        Me.uxcmbSociedad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.SinEtiqueta
        Me.uxcmbSociedad.Label.AutoSize = True
        Me.uxcmbSociedad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbSociedad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSociedad.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSociedad.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxcmbSociedad.Label.TabIndex = 0
        Me.uxcmbSociedad.Label.Text = "Sociedad"
        Me.uxcmbSociedad.Location = New System.Drawing.Point(16, 22)
        Me.uxcmbSociedad.MargenPanelControles = -50
        Me.uxcmbSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSociedad.MiembroMostrar = Nothing
        Me.uxcmbSociedad.MiembroValor = Nothing
        Me.uxcmbSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSociedad.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.SoloLectura
        Me.uxcmbSociedad.Name = "uxcmbSociedad"
        Me.uxcmbSociedad.NombreCampo = Nothing
        Me.uxcmbSociedad.NombreParametro = Nothing
        Me.uxcmbSociedad.ProcSelect = Nothing
        Me.uxcmbSociedad.Size = New System.Drawing.Size(484, 24)
        Me.uxcmbSociedad.TabIndex = 0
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
        'uxgbxMovimientos
        '
        Me.uxgbxMovimientos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxMovimientos.Controls.Add(Me.uxtxtGastos)
        Me.uxgbxMovimientos.Controls.Add(Me.uxtxtSaldo)
        Me.uxgbxMovimientos.Controls.Add(Me.uxtxtIngresos)
        Me.uxgbxMovimientos.Controls.Add(Me.Label9)
        Me.uxgbxMovimientos.Controls.Add(Me.Label7)
        Me.uxgbxMovimientos.Controls.Add(Me.Label8)
        Me.uxgbxMovimientos.Controls.Add(Me.uxfndTransaccion)
        Me.uxgbxMovimientos.Controls.Add(Me.uxgrdMovimientos)
        Me.uxgbxMovimientos.Controls.Add(Me.uxbtnEliminar)
        Me.uxgbxMovimientos.Controls.Add(Me.uxbtnAñadir)
        Me.uxgbxMovimientos.Location = New System.Drawing.Point(6, 116)
        Me.uxgbxMovimientos.Name = "uxgbxMovimientos"
        Me.uxgbxMovimientos.Size = New System.Drawing.Size(1005, 590)
        Me.uxgbxMovimientos.TabIndex = 3
        Me.uxgbxMovimientos.TabStop = False
        Me.uxgbxMovimientos.Text = "Datos de movimientos"
        '
        'uxtxtGastos
        '
        Me.uxtxtGastos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtGastos.AutoCubrir = False
        Me.uxtxtGastos.AutoGuardar = False
        Me.uxtxtGastos.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtGastos.Bloqueado = True
        Me.uxtxtGastos.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtGastos.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtGastos.Enabled = False
        Me.uxtxtGastos.Estilo = Recursos.LabelBase.EstiloControl.SinFondo
        Me.uxtxtGastos.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.SinEtiqueta
        Me.uxtxtGastos.Formato = "N2"
        Me.uxtxtGastos.ForzarCero = True
        Me.uxtxtGastos.Label.AutoSize = True
        Me.uxtxtGastos.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtGastos.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtGastos.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtGastos.Label.Name = "uxlblEtiqueta"
        Me.uxtxtGastos.Label.Size = New System.Drawing.Size(40, 13)
        Me.uxtxtGastos.Label.TabIndex = 0
        Me.uxtxtGastos.Label.Text = "Gastos"
        Me.uxtxtGastos.Location = New System.Drawing.Point(636, 562)
        Me.uxtxtGastos.MargenPanelControles = -60
        Me.uxtxtGastos.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtGastos.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtGastos.Name = "uxtxtGastos"
        Me.uxtxtGastos.NombreCampo = ""
        Me.uxtxtGastos.NombreParametro = ""
        Me.uxtxtGastos.Size = New System.Drawing.Size(154, 24)
        Me.uxtxtGastos.TabIndex = 28
        Me.uxtxtGastos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtGastos.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Euros
        '
        'uxtxtSaldo
        '
        Me.uxtxtSaldo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtSaldo.AutoCubrir = False
        Me.uxtxtSaldo.AutoGuardar = False
        Me.uxtxtSaldo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtSaldo.Bloqueado = True
        Me.uxtxtSaldo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtSaldo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtSaldo.Enabled = False
        Me.uxtxtSaldo.Estilo = Recursos.LabelBase.EstiloControl.SinFondo
        Me.uxtxtSaldo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.SinEtiqueta
        Me.uxtxtSaldo.Formato = "N2"
        Me.uxtxtSaldo.ForzarCero = True
        Me.uxtxtSaldo.Label.AutoSize = True
        Me.uxtxtSaldo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtSaldo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtSaldo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtSaldo.Label.Name = "uxlblEtiqueta"
        Me.uxtxtSaldo.Label.Size = New System.Drawing.Size(31, 13)
        Me.uxtxtSaldo.Label.TabIndex = 0
        Me.uxtxtSaldo.Label.Text = "Total"
        Me.uxtxtSaldo.Location = New System.Drawing.Point(830, 563)
        Me.uxtxtSaldo.MargenPanelControles = -60
        Me.uxtxtSaldo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtSaldo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtSaldo.Name = "uxtxtSaldo"
        Me.uxtxtSaldo.NombreCampo = ""
        Me.uxtxtSaldo.NombreParametro = ""
        Me.uxtxtSaldo.Size = New System.Drawing.Size(151, 24)
        Me.uxtxtSaldo.TabIndex = 30
        Me.uxtxtSaldo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtSaldo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Euros
        '
        'uxtxtIngresos
        '
        Me.uxtxtIngresos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtIngresos.AutoCubrir = False
        Me.uxtxtIngresos.AutoGuardar = False
        Me.uxtxtIngresos.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtIngresos.Bloqueado = True
        Me.uxtxtIngresos.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtIngresos.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtIngresos.Enabled = False
        Me.uxtxtIngresos.Estilo = Recursos.LabelBase.EstiloControl.SinFondo
        Me.uxtxtIngresos.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.SinEtiqueta
        Me.uxtxtIngresos.Formato = "N2"
        Me.uxtxtIngresos.ForzarCero = True
        Me.uxtxtIngresos.Label.AutoSize = True
        Me.uxtxtIngresos.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtIngresos.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtIngresos.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtIngresos.Label.Name = "uxlblEtiqueta"
        Me.uxtxtIngresos.Label.Size = New System.Drawing.Size(47, 13)
        Me.uxtxtIngresos.Label.TabIndex = 0
        Me.uxtxtIngresos.Label.Text = "Ingresos"
        Me.uxtxtIngresos.Location = New System.Drawing.Point(423, 562)
        Me.uxtxtIngresos.MargenPanelControles = -50
        Me.uxtxtIngresos.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtIngresos.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtIngresos.Name = "uxtxtIngresos"
        Me.uxtxtIngresos.NombreCampo = ""
        Me.uxtxtIngresos.NombreParametro = ""
        Me.uxtxtIngresos.Size = New System.Drawing.Size(167, 24)
        Me.uxtxtIngresos.TabIndex = 26
        Me.uxtxtIngresos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtIngresos.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Euros
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Enabled = False
        Me.Label9.Location = New System.Drawing.Point(984, 567)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "€"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Enabled = False
        Me.Label7.Location = New System.Drawing.Point(593, 566)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 13)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "€"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Enabled = False
        Me.Label8.Location = New System.Drawing.Point(793, 567)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "€"
        '
        'uxfndTransaccion
        '
        Me.uxfndTransaccion.AnchoListBox = 0
        Me.uxfndTransaccion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndTransaccion.AutoCubrir = False
        Me.uxfndTransaccion.AutoGuardar = False
        Me.uxfndTransaccion.BackColor = System.Drawing.Color.Transparent
        Me.uxfndTransaccion.Caracteres = 2
        Me.uxfndTransaccion.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.FormularioBusqueda
        Me.uxfndTransaccion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndTransaccion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndTransaccion.ControlEnlazado = Nothing
        Me.uxfndTransaccion.DataTable = Nothing
        Me.uxfndTransaccion.Estilo = Recursos.LabelBase.EstiloControl.SinFondo
        Me.uxfndTransaccion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.SinEtiqueta
        Me.uxfndTransaccion.Habilitado = True
        Me.uxfndTransaccion.Label.AutoSize = True
        Me.uxfndTransaccion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndTransaccion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndTransaccion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndTransaccion.Label.Name = "uxlblEtiqueta"
        Me.uxfndTransaccion.Label.Size = New System.Drawing.Size(61, 13)
        Me.uxfndTransaccion.Label.TabIndex = 0
        Me.uxfndTransaccion.Label.Text = "Movimiento"
        Me.uxfndTransaccion.Location = New System.Drawing.Point(16, 24)
        Me.uxfndTransaccion.MargenPanelControles = -40
        Me.uxfndTransaccion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndTransaccion.MiembroMostrar = "Descripcion"
        Me.uxfndTransaccion.MiembroValor = "idtransaccion"
        Me.uxfndTransaccion.MiembroValorSecundario = Nothing
        Me.uxfndTransaccion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndTransaccion.Name = "uxfndTransaccion"
        Me.uxfndTransaccion.NombreCampo = ""
        Me.uxfndTransaccion.NombreCampoMostrar = ""
        Me.uxfndTransaccion.NombreParametro = ""
        Me.uxfndTransaccion.NombreParametroFiltrado = "@Concepto"
        Me.uxfndTransaccion.ProcSelect = "up_Transacciones_Select"
        Me.uxfndTransaccion.Size = New System.Drawing.Size(899, 24)
        Me.uxfndTransaccion.TabIndex = 25
        Me.uxfndTransaccion.TabStop = False
        Me.uxfndTransaccion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndTransaccion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxgrdMovimientos
        '
        Me.uxgrdMovimientos.AllowUserToAddRows = False
        Me.uxgrdMovimientos.AllowUserToDeleteRows = False
        Me.uxgrdMovimientos.AllowUserToResizeRows = False
        Me.uxgrdMovimientos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdMovimientos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdMovimientos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdMovimientos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdTesoreriaExtractoTarjetaMovimiento, Me.uxColumnIdTransaccion, Me.uxColumnFecha, Me.uxColumnDescripcion, Me.uxColumnIngreso, Me.uxColumnGasto, Me.uxColumnSaldo})
        Me.uxgrdMovimientos.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdMovimientos.Location = New System.Drawing.Point(6, 54)
        Me.uxgrdMovimientos.Name = "uxgrdMovimientos"
        Me.uxgrdMovimientos.ReadOnly = True
        Me.uxgrdMovimientos.Size = New System.Drawing.Size(993, 505)
        Me.uxgrdMovimientos.TabIndex = 24
        '
        'uxColumnIdTesoreriaExtractoTarjetaMovimiento
        '
        Me.uxColumnIdTesoreriaExtractoTarjetaMovimiento.DataPropertyName = "IdTesoreriaExtractoTarjetaMovimiento"
        Me.uxColumnIdTesoreriaExtractoTarjetaMovimiento.HeaderText = "IdTesoreriaExtractoTarjetaMovimiento"
        Me.uxColumnIdTesoreriaExtractoTarjetaMovimiento.Name = "uxColumnIdTesoreriaExtractoTarjetaMovimiento"
        Me.uxColumnIdTesoreriaExtractoTarjetaMovimiento.ReadOnly = True
        Me.uxColumnIdTesoreriaExtractoTarjetaMovimiento.Visible = False
        '
        'uxColumnIdTransaccion
        '
        Me.uxColumnIdTransaccion.DataPropertyName = "IdTransaccion"
        Me.uxColumnIdTransaccion.HeaderText = "IdTransaccion"
        Me.uxColumnIdTransaccion.Name = "uxColumnIdTransaccion"
        Me.uxColumnIdTransaccion.ReadOnly = True
        Me.uxColumnIdTransaccion.Visible = False
        '
        'uxColumnFecha
        '
        Me.uxColumnFecha.DataPropertyName = "Fecha"
        DataGridViewCellStyle1.Format = "d"
        Me.uxColumnFecha.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnFecha.HeaderText = "Fecha"
        Me.uxColumnFecha.Name = "uxColumnFecha"
        Me.uxColumnFecha.ReadOnly = True
        '
        'uxColumnDescripcion
        '
        Me.uxColumnDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnDescripcion.HeaderText = "Descripcion"
        Me.uxColumnDescripcion.Name = "uxColumnDescripcion"
        Me.uxColumnDescripcion.ReadOnly = True
        Me.uxColumnDescripcion.Width = 540
        '
        'uxColumnIngreso
        '
        Me.uxColumnIngreso.DataPropertyName = "Ingreso"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        Me.uxColumnIngreso.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnIngreso.HeaderText = "Ingreso €"
        Me.uxColumnIngreso.Name = "uxColumnIngreso"
        Me.uxColumnIngreso.ReadOnly = True
        '
        'uxColumnGasto
        '
        Me.uxColumnGasto.DataPropertyName = "Gasto"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        Me.uxColumnGasto.DefaultCellStyle = DataGridViewCellStyle3
        Me.uxColumnGasto.HeaderText = "Gasto €"
        Me.uxColumnGasto.Name = "uxColumnGasto"
        Me.uxColumnGasto.ReadOnly = True
        '
        'uxColumnSaldo
        '
        Me.uxColumnSaldo.DataPropertyName = "Saldo"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        Me.uxColumnSaldo.DefaultCellStyle = DataGridViewCellStyle4
        Me.uxColumnSaldo.HeaderText = "Saldo €"
        Me.uxColumnSaldo.Name = "uxColumnSaldo"
        Me.uxColumnSaldo.ReadOnly = True
        '
        'uxbtnEliminar
        '
        Me.uxbtnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminar.Location = New System.Drawing.Point(967, 20)
        Me.uxbtnEliminar.Name = "uxbtnEliminar"
        Me.uxbtnEliminar.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnEliminar.TabIndex = 23
        Me.uxbtnEliminar.TabStop = False
        Me.uxbtnEliminar.Tag = "CheckNo16"
        Me.uxbtnEliminar.UseVisualStyleBackColor = True
        '
        'uxbtnAñadir
        '
        Me.uxbtnAñadir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadir.DialogResult = System.Windows.Forms.DialogResult.None
        Me.uxbtnAñadir.Location = New System.Drawing.Point(929, 20)
        Me.uxbtnAñadir.Name = "uxbtnAñadir"
        Me.uxbtnAñadir.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnAñadir.TabIndex = 22
        Me.uxbtnAñadir.Tag = "Anadir16"
        Me.uxbtnAñadir.UseVisualStyleBackColor = True
        '
        'CuentasTesoreriaExtractosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxgbxMovimientos)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "CuentasTesoreriaExtractosModiForm"
        Me.NombreId = "@IdTesoreriaExtractoTarjeta"
        Me.NombreIdRegistro = "IdTesoreriaExtractoTarjeta"
        Me.ProcDelete = "up_Tesorerias_ExtractosTarjetas_Delete"
        Me.ProcInsert = "up_Tesorerias_ExtractosTarjetas_Insert"
        Me.ProcSelect = "up_Tesorerias_ExtractosTarjetas_Select"
        Me.ProcUpdate = "up_Tesorerias_ExtractosTarjetas_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "CheckSiRojo16"
        Me.Text = "Añadir / modificar extractos de tarjetas"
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
        Me.uxgbxMovimientos.ResumeLayout(False)
        Me.uxgbxMovimientos.PerformLayout()
        CType(Me.uxgrdMovimientos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbTesoreria As Recursos.LabelCombo
    Friend WithEvents uxcmbSociedad As General.LabelComboSociedad
    Friend WithEvents uxgbxMovimientos As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtGastos As Recursos.LabelText
    Friend WithEvents uxtxtSaldo As Recursos.LabelText
    Friend WithEvents uxtxtIngresos As Recursos.LabelText
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents uxfndTransaccion As Recursos.LabelBuscar
    Friend WithEvents uxgrdMovimientos As System.Windows.Forms.DataGridView
    Friend WithEvents uxbtnEliminar As System.Windows.Forms.Button
    Friend WithEvents uxbtnAñadir As System.Windows.Forms.Button
    Friend WithEvents uxnudAño As Recursos.LabelNumeric
    Friend WithEvents uxnudMes As Recursos.LabelNumeric
    Friend WithEvents uxtxtDescripcion As Recursos.LabelText
    Friend WithEvents uxColumnIdTesoreriaExtractoTarjetaMovimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTransaccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIngreso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnGasto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSaldo As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
