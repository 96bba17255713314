<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CuentasTesoreriaExtractosVencimientosModiForm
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
        Dim ToolTipRuta As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxnudAño = New Recursos.LabelNumeric
        Me.uxnudMes = New Recursos.LabelNumeric
        Me.uxcmbTarjeta = New Recursos.LabelCombo
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.uxtxtImportePendiente = New Recursos.LabelText
        Me.uxtxtImporte = New Recursos.LabelText
        Me.uxcmbSociedad = New LabelComboSociedad
        Me.uxgbxVencimiento = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.uxpckFechaPagado = New Recursos.LabelDate
        Me.uxcmbFormaPago = New Recursos.LabelCombo
        Me.uxtxtNumeroVencimiento = New Recursos.LabelText
        Me.uxcmbTesoreria = New Recursos.LabelCombo
        Me.uxtxtNumeroDocumento = New Recursos.LabelText
        Me.uxnudImportePagado = New Recursos.LabelNumeric
        Me.uxnudImporte = New Recursos.LabelNumeric
        Me.uxnudPorcentajeImporte = New Recursos.LabelNumeric
        Me.uxpckFecha = New Recursos.LabelDate
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.uxgbxVencimiento.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(407, 399)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(473, 399)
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
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxnudAño)
        Me.uxgbx.Controls.Add(Me.uxnudMes)
        Me.uxgbx.Controls.Add(Me.uxcmbTarjeta)
        Me.uxgbx.Controls.Add(Me.Label4)
        Me.uxgbx.Controls.Add(Me.Label3)
        Me.uxgbx.Controls.Add(Me.uxtxtImportePendiente)
        Me.uxgbx.Controls.Add(Me.uxtxtImporte)
        Me.uxgbx.Controls.Add(Me.uxcmbSociedad)
        Me.uxgbx.Location = New System.Drawing.Point(6, 8)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(524, 140)
        Me.uxgbx.TabIndex = 5
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del extracto"
        '
        'uxnudAño
        '
        Me.uxnudAño.AutoGuardar = False
        Me.uxnudAño.BackColor = System.Drawing.Color.Transparent
        Me.uxnudAño.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudAño.DecimalPlaces = 0
        Me.uxnudAño.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudAño.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudAño.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudAño.Label.AutoSize = True
        Me.uxnudAño.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudAño.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudAño.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudAño.Label.Name = "uxlblEtiqueta"
        Me.uxnudAño.Label.Size = New System.Drawing.Size(26, 13)
        Me.uxnudAño.Label.TabIndex = 0
        Me.uxnudAño.Label.Text = "Año"
        Me.uxnudAño.Location = New System.Drawing.Point(228, 71)
        Me.uxnudAño.MargenPanelControles = -50
        Me.uxnudAño.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudAño.Maximum = New Decimal(New Integer() {2078, 0, 0, 0})
        Me.uxnudAño.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.uxnudAño.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudAño.Name = "uxnudAño"
        Me.uxnudAño.NombreCampo = "AñoExtracto"
        Me.uxnudAño.NombreParametro = ""
        Me.uxnudAño.Size = New System.Drawing.Size(160, 24)
        Me.uxnudAño.TabIndex = 8
        Me.uxnudAño.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudAño.ThousandsSeparator = False
        Me.uxnudAño.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxnudMes
        '
        Me.uxnudMes.AutoGuardar = False
        Me.uxnudMes.BackColor = System.Drawing.Color.Transparent
        Me.uxnudMes.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudMes.DecimalPlaces = 0
        Me.uxnudMes.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudMes.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudMes.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudMes.Label.AutoSize = True
        Me.uxnudMes.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudMes.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudMes.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudMes.Label.Name = "uxlblEtiqueta"
        Me.uxnudMes.Label.Size = New System.Drawing.Size(26, 13)
        Me.uxnudMes.Label.TabIndex = 0
        Me.uxnudMes.Label.Text = "Mes"
        Me.uxnudMes.Location = New System.Drawing.Point(30, 71)
        Me.uxnudMes.MargenPanelControles = -50
        Me.uxnudMes.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudMes.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.uxnudMes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudMes.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudMes.Name = "uxnudMes"
        Me.uxnudMes.NombreCampo = "MesExtracto"
        Me.uxnudMes.NombreParametro = ""
        Me.uxnudMes.Size = New System.Drawing.Size(162, 24)
        Me.uxnudMes.TabIndex = 7
        Me.uxnudMes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudMes.ThousandsSeparator = False
        Me.uxnudMes.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxcmbTarjeta
        '
        Me.uxcmbTarjeta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTarjeta.AutoCargarDatos = True
        Me.uxcmbTarjeta.AutoGuardar = False
        Me.uxcmbTarjeta.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTarjeta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTarjeta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTarjeta.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTarjeta.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTarjeta.Label.AutoSize = True
        Me.uxcmbTarjeta.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTarjeta.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTarjeta.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTarjeta.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTarjeta.Label.Size = New System.Drawing.Size(42, 13)
        Me.uxcmbTarjeta.Label.TabIndex = 0
        Me.uxcmbTarjeta.Label.Text = "Tarjeta"
        Me.uxcmbTarjeta.Location = New System.Drawing.Point(30, 47)
        Me.uxcmbTarjeta.MargenPanelControles = -50
        Me.uxcmbTarjeta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTarjeta.MiembroMostrar = "Nombre"
        Me.uxcmbTarjeta.MiembroValor = "IdTesoreria"
        Me.uxcmbTarjeta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTarjeta.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Descripcion
        Me.uxcmbTarjeta.Name = "uxcmbTarjeta"
        Me.uxcmbTarjeta.NombreCampo = "IdTesoreriaTarjeta"
        Me.uxcmbTarjeta.NombreParametro = ""
        Me.uxcmbTarjeta.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@Tarjeta", System.Data.SqlDbType.TinyInt, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxcmbTarjeta.ProcSelect = "up_CuentasTesoreria_Select_Corto"
        Me.uxcmbTarjeta.SeleccionarSiempre = True
        Me.uxcmbTarjeta.Size = New System.Drawing.Size(463, 24)
        Me.uxcmbTarjeta.TabIndex = 0
        Me.uxcmbTarjeta.UsarComboEscribe = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Location = New System.Drawing.Point(391, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "€"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Enabled = False
        Me.Label3.Location = New System.Drawing.Point(195, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "€"
        '
        'uxtxtImportePendiente
        '
        Me.uxtxtImportePendiente.AutoGuardar = False
        Me.uxtxtImportePendiente.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtImportePendiente.Bloqueado = True
        Me.uxtxtImportePendiente.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtImportePendiente.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtImportePendiente.Enabled = False
        Me.uxtxtImportePendiente.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtImportePendiente.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtImportePendiente.Formato = Nothing
        Me.uxtxtImportePendiente.ForzarCero = True
        Me.uxtxtImportePendiente.Label.AutoSize = True
        Me.uxtxtImportePendiente.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtImportePendiente.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtImportePendiente.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtImportePendiente.Label.Name = "uxlblEtiqueta"
        Me.uxtxtImportePendiente.Label.Size = New System.Drawing.Size(55, 13)
        Me.uxtxtImportePendiente.Label.TabIndex = 0
        Me.uxtxtImportePendiente.Label.Text = "Pendiente"
        Me.uxtxtImportePendiente.Location = New System.Drawing.Point(228, 95)
        Me.uxtxtImportePendiente.MargenPanelControles = -50
        Me.uxtxtImportePendiente.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtImportePendiente.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtImportePendiente.Name = "uxtxtImportePendiente"
        Me.uxtxtImportePendiente.NombreCampo = "ImporteExtractoPendiente"
        Me.uxtxtImportePendiente.NombreParametro = Nothing
        Me.uxtxtImportePendiente.Size = New System.Drawing.Size(160, 24)
        Me.uxtxtImportePendiente.TabIndex = 5
        Me.uxtxtImportePendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtImportePendiente.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Decimal2
        '
        'uxtxtImporte
        '
        Me.uxtxtImporte.AutoGuardar = False
        Me.uxtxtImporte.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtImporte.Bloqueado = True
        Me.uxtxtImporte.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtImporte.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtImporte.Enabled = False
        Me.uxtxtImporte.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtImporte.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtImporte.Formato = Nothing
        Me.uxtxtImporte.ForzarCero = True
        Me.uxtxtImporte.Label.AutoSize = True
        Me.uxtxtImporte.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtImporte.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtImporte.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtImporte.Label.Name = "uxlblEtiqueta"
        Me.uxtxtImporte.Label.Size = New System.Drawing.Size(42, 13)
        Me.uxtxtImporte.Label.TabIndex = 0
        Me.uxtxtImporte.Label.Text = "Importe"
        Me.uxtxtImporte.Location = New System.Drawing.Point(30, 95)
        Me.uxtxtImporte.MargenPanelControles = -50
        Me.uxtxtImporte.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtImporte.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtImporte.Name = "uxtxtImporte"
        Me.uxtxtImporte.NombreCampo = "ImporteExtracto"
        Me.uxtxtImporte.NombreParametro = Nothing
        Me.uxtxtImporte.Size = New System.Drawing.Size(162, 24)
        Me.uxtxtImporte.TabIndex = 3
        Me.uxtxtImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtImporte.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Decimal2
        '
        'uxcmbSociedad
        '
        Me.uxcmbSociedad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbSociedad.AutoGuardar = False
        Me.uxcmbSociedad.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSociedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSociedad.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbSociedad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbSociedad.Label.AutoSize = True
        Me.uxcmbSociedad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbSociedad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSociedad.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSociedad.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxcmbSociedad.Label.TabIndex = 0
        Me.uxcmbSociedad.Label.Text = "Sociedad"
        Me.uxcmbSociedad.Location = New System.Drawing.Point(30, 23)
        Me.uxcmbSociedad.MargenPanelControles = -50
        Me.uxcmbSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSociedad.MiembroMostrar = Nothing
        Me.uxcmbSociedad.MiembroValor = Nothing
        Me.uxcmbSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSociedad.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Descripcion
        Me.uxcmbSociedad.Name = "uxcmbSociedad"
        Me.uxcmbSociedad.NombreCampo = "IdSociedad"
        Me.uxcmbSociedad.NombreParametro = Nothing
        Me.uxcmbSociedad.ProcSelect = Nothing
        Me.uxcmbSociedad.Size = New System.Drawing.Size(463, 24)
        Me.uxcmbSociedad.TabIndex = 0
        Me.uxcmbSociedad.UsarComboEscribe = True
        '
        'uxgbxVencimiento
        '
        Me.uxgbxVencimiento.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxVencimiento.Controls.Add(Me.Label2)
        Me.uxgbxVencimiento.Controls.Add(Me.Label1)
        Me.uxgbxVencimiento.Controls.Add(Me.uxpckFechaPagado)
        Me.uxgbxVencimiento.Controls.Add(Me.uxcmbFormaPago)
        Me.uxgbxVencimiento.Controls.Add(Me.uxtxtNumeroVencimiento)
        Me.uxgbxVencimiento.Controls.Add(Me.uxcmbTesoreria)
        Me.uxgbxVencimiento.Controls.Add(Me.uxtxtNumeroDocumento)
        Me.uxgbxVencimiento.Controls.Add(Me.uxnudImportePagado)
        Me.uxgbxVencimiento.Controls.Add(Me.uxnudImporte)
        Me.uxgbxVencimiento.Controls.Add(Me.uxnudPorcentajeImporte)
        Me.uxgbxVencimiento.Controls.Add(Me.uxpckFecha)
        Me.uxgbxVencimiento.Location = New System.Drawing.Point(6, 154)
        Me.uxgbxVencimiento.Name = "uxgbxVencimiento"
        Me.uxgbxVencimiento.Size = New System.Drawing.Size(524, 239)
        Me.uxgbxVencimiento.TabIndex = 6
        Me.uxgbxVencimiento.TabStop = False
        Me.uxgbxVencimiento.Text = "Datos del vencimiento"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(496, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "€"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(496, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "€"
        '
        'uxpckFechaPagado
        '
        Me.uxpckFechaPagado.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaPagado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaPagado.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.InicioMesActualSemanal
        Me.uxpckFechaPagado.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckFechaPagado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFechaPagado.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaPagado.Label.AutoSize = True
        Me.uxpckFechaPagado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaPagado.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFechaPagado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaPagado.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaPagado.Label.Size = New System.Drawing.Size(75, 13)
        Me.uxpckFechaPagado.Label.TabIndex = 0
        Me.uxpckFechaPagado.Label.Text = "Fecha pagado"
        Me.uxpckFechaPagado.Location = New System.Drawing.Point(30, 75)
        Me.uxpckFechaPagado.MargenPanelControles = -25
        Me.uxpckFechaPagado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaPagado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaPagado.Name = "uxpckFechaPagado"
        Me.uxpckFechaPagado.NombreCampo = "FechaPagado"
        Me.uxpckFechaPagado.NombreParametro = "@FechaPagado"
        Me.uxpckFechaPagado.Size = New System.Drawing.Size(225, 24)
        Me.uxpckFechaPagado.TabIndex = 2
        '
        'uxcmbFormaPago
        '
        Me.uxcmbFormaPago.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbFormaPago.AutoCargarDatos = True
        Me.uxcmbFormaPago.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFormaPago.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbFormaPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbFormaPago.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbFormaPago.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbFormaPago.Label.AutoSize = True
        Me.uxcmbFormaPago.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFormaPago.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbFormaPago.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbFormaPago.Label.Name = "uxlblEtiqueta"
        Me.uxcmbFormaPago.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxcmbFormaPago.Label.TabIndex = 0
        Me.uxcmbFormaPago.Label.Text = "Forma pago"
        Me.uxcmbFormaPago.Location = New System.Drawing.Point(30, 123)
        Me.uxcmbFormaPago.MargenPanelControles = -25
        Me.uxcmbFormaPago.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbFormaPago.MiembroMostrar = "Descripcion"
        Me.uxcmbFormaPago.MiembroValor = "IdFormaPago"
        Me.uxcmbFormaPago.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbFormaPago.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Descripcion
        Me.uxcmbFormaPago.Name = "uxcmbFormaPago"
        Me.uxcmbFormaPago.NombreCampo = "IdFormaPago"
        Me.uxcmbFormaPago.NombreParametro = "@IdFormaPago"
        Me.uxcmbFormaPago.ProcSelect = "up_bp_FormasPago_Select"
        Me.uxcmbFormaPago.Size = New System.Drawing.Size(463, 24)
        Me.uxcmbFormaPago.TabIndex = 4
        Me.uxcmbFormaPago.UsarComboEscribe = True
        '
        'uxtxtNumeroVencimiento
        '
        Me.uxtxtNumeroVencimiento.AutoGuardar = False
        Me.uxtxtNumeroVencimiento.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNumeroVencimiento.Bloqueado = True
        Me.uxtxtNumeroVencimiento.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNumeroVencimiento.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNumeroVencimiento.Enabled = False
        Me.uxtxtNumeroVencimiento.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtNumeroVencimiento.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtNumeroVencimiento.Formato = Nothing
        Me.uxtxtNumeroVencimiento.Label.AutoSize = True
        Me.uxtxtNumeroVencimiento.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNumeroVencimiento.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtNumeroVencimiento.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNumeroVencimiento.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNumeroVencimiento.Label.Size = New System.Drawing.Size(79, 13)
        Me.uxtxtNumeroVencimiento.Label.TabIndex = 0
        Me.uxtxtNumeroVencimiento.Label.Text = "Nº vencimiento"
        Me.uxtxtNumeroVencimiento.Location = New System.Drawing.Point(30, 27)
        Me.uxtxtNumeroVencimiento.MargenPanelControles = -25
        Me.uxtxtNumeroVencimiento.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNumeroVencimiento.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNumeroVencimiento.Name = "uxtxtNumeroVencimiento"
        Me.uxtxtNumeroVencimiento.NombreCampo = "NumVencimiento"
        Me.uxtxtNumeroVencimiento.NombreParametro = ""
        Me.uxtxtNumeroVencimiento.Size = New System.Drawing.Size(225, 24)
        Me.uxtxtNumeroVencimiento.TabIndex = 0
        Me.uxtxtNumeroVencimiento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtNumeroVencimiento.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Entero
        '
        'uxcmbTesoreria
        '
        Me.uxcmbTesoreria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTesoreria.AutoCargarDatos = True
        Me.uxcmbTesoreria.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTesoreria.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTesoreria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTesoreria.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTesoreria.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTesoreria.Label.AutoSize = True
        Me.uxcmbTesoreria.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTesoreria.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTesoreria.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTesoreria.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTesoreria.Label.Size = New System.Drawing.Size(53, 13)
        Me.uxcmbTesoreria.Label.TabIndex = 0
        Me.uxcmbTesoreria.Label.Text = "Tesorería"
        Me.uxcmbTesoreria.Location = New System.Drawing.Point(30, 99)
        Me.uxcmbTesoreria.MargenPanelControles = -25
        Me.uxcmbTesoreria.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTesoreria.MiembroMostrar = "Nombre"
        Me.uxcmbTesoreria.MiembroValor = "IdTesoreria"
        Me.uxcmbTesoreria.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTesoreria.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Descripcion
        Me.uxcmbTesoreria.Name = "uxcmbTesoreria"
        Me.uxcmbTesoreria.NombreCampo = "IdTesoreriaPago"
        Me.uxcmbTesoreria.NombreParametro = "@IdTesoreria"
        Me.uxcmbTesoreria.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdSociedad", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxcmbTesoreria.ProcSelect = "up_CuentasTesoreria_Select_Corto"
        Me.uxcmbTesoreria.Size = New System.Drawing.Size(463, 24)
        Me.uxcmbTesoreria.TabIndex = 3
        Me.uxcmbTesoreria.UsarComboEscribe = True
        '
        'uxtxtNumeroDocumento
        '
        Me.uxtxtNumeroDocumento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNumeroDocumento.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNumeroDocumento.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNumeroDocumento.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNumeroDocumento.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtNumeroDocumento.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtNumeroDocumento.Formato = Nothing
        Me.uxtxtNumeroDocumento.Label.AutoSize = True
        Me.uxtxtNumeroDocumento.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNumeroDocumento.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtNumeroDocumento.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNumeroDocumento.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNumeroDocumento.Label.Size = New System.Drawing.Size(75, 13)
        Me.uxtxtNumeroDocumento.Label.TabIndex = 0
        Me.uxtxtNumeroDocumento.Label.Text = "Nº documento"
        Me.uxtxtNumeroDocumento.Location = New System.Drawing.Point(30, 147)
        Me.uxtxtNumeroDocumento.MargenPanelControles = -25
        Me.uxtxtNumeroDocumento.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNumeroDocumento.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNumeroDocumento.Multiline = True
        Me.uxtxtNumeroDocumento.Name = "uxtxtNumeroDocumento"
        Me.uxtxtNumeroDocumento.NombreCampo = "NumDocumento"
        Me.uxtxtNumeroDocumento.NombreParametro = "@NumDocumento"
        Me.uxtxtNumeroDocumento.Size = New System.Drawing.Size(463, 83)
        Me.uxtxtNumeroDocumento.TabIndex = 5
        Me.uxtxtNumeroDocumento.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNumeroDocumento.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxnudImportePagado
        '
        Me.uxnudImportePagado.BackColor = System.Drawing.Color.Transparent
        Me.uxnudImportePagado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudImportePagado.DecimalPlaces = 2
        Me.uxnudImportePagado.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudImportePagado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudImportePagado.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudImportePagado.Label.AutoSize = True
        Me.uxnudImportePagado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudImportePagado.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudImportePagado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudImportePagado.Label.Name = "uxlblEtiqueta"
        Me.uxnudImportePagado.Label.Size = New System.Drawing.Size(43, 13)
        Me.uxnudImportePagado.Label.TabIndex = 0
        Me.uxnudImportePagado.Label.Text = "Pagado"
        Me.uxnudImportePagado.Location = New System.Drawing.Point(299, 75)
        Me.uxnudImportePagado.MargenPanelControles = -40
        Me.uxnudImportePagado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudImportePagado.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.uxnudImportePagado.Minimum = New Decimal(New Integer() {1661992959, 1808227885, 5, -2147483648})
        Me.uxnudImportePagado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudImportePagado.Name = "uxnudImportePagado"
        Me.uxnudImportePagado.NombreCampo = "ImportePagado"
        Me.uxnudImportePagado.NombreParametro = "@ImportePagado"
        Me.uxnudImportePagado.SeleccionarTodoEnFoco = True
        Me.uxnudImportePagado.Size = New System.Drawing.Size(194, 24)
        Me.uxnudImportePagado.TabIndex = 8
        Me.uxnudImportePagado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudImportePagado.ThousandsSeparator = False
        Me.uxnudImportePagado.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxnudImporte
        '
        Me.uxnudImporte.BackColor = System.Drawing.Color.Transparent
        Me.uxnudImporte.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudImporte.DecimalPlaces = 2
        Me.uxnudImporte.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudImporte.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudImporte.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudImporte.Label.AutoSize = True
        Me.uxnudImporte.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudImporte.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudImporte.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudImporte.Label.Name = "uxlblEtiqueta"
        Me.uxnudImporte.Label.Size = New System.Drawing.Size(45, 13)
        Me.uxnudImporte.Label.TabIndex = 0
        Me.uxnudImporte.Label.Text = "Importe"
        Me.uxnudImporte.Location = New System.Drawing.Point(299, 51)
        Me.uxnudImporte.MargenPanelControles = -40
        Me.uxnudImporte.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudImporte.Maximum = New Decimal(New Integer() {1661992959, 1808227885, 5, 0})
        Me.uxnudImporte.Minimum = New Decimal(New Integer() {1661992959, 1808227885, 5, -2147483648})
        Me.uxnudImporte.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudImporte.Name = "uxnudImporte"
        Me.uxnudImporte.NombreCampo = "Importe"
        Me.uxnudImporte.NombreParametro = "@Importe"
        Me.uxnudImporte.SeleccionarTodoEnFoco = True
        Me.uxnudImporte.Size = New System.Drawing.Size(194, 24)
        Me.uxnudImporte.TabIndex = 7
        Me.uxnudImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudImporte.ThousandsSeparator = False
        Me.uxnudImporte.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxnudPorcentajeImporte
        '
        Me.uxnudPorcentajeImporte.AutoCubrir = False
        Me.uxnudPorcentajeImporte.AutoGuardar = False
        Me.uxnudPorcentajeImporte.BackColor = System.Drawing.Color.Transparent
        Me.uxnudPorcentajeImporte.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudPorcentajeImporte.DecimalPlaces = 0
        Me.uxnudPorcentajeImporte.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudPorcentajeImporte.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudPorcentajeImporte.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudPorcentajeImporte.Label.AutoSize = True
        Me.uxnudPorcentajeImporte.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudPorcentajeImporte.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudPorcentajeImporte.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudPorcentajeImporte.Label.Name = "uxlblEtiqueta"
        Me.uxnudPorcentajeImporte.Label.Size = New System.Drawing.Size(59, 13)
        Me.uxnudPorcentajeImporte.Label.TabIndex = 0
        Me.uxnudPorcentajeImporte.Label.Text = "% Importe"
        Me.uxnudPorcentajeImporte.Location = New System.Drawing.Point(30, 51)
        Me.uxnudPorcentajeImporte.MargenPanelControles = -25
        Me.uxnudPorcentajeImporte.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudPorcentajeImporte.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.uxnudPorcentajeImporte.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudPorcentajeImporte.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudPorcentajeImporte.Name = "uxnudPorcentajeImporte"
        Me.uxnudPorcentajeImporte.NombreCampo = Nothing
        Me.uxnudPorcentajeImporte.NombreParametro = Nothing
        Me.uxnudPorcentajeImporte.Size = New System.Drawing.Size(225, 24)
        Me.uxnudPorcentajeImporte.TabIndex = 1
        Me.uxnudPorcentajeImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudPorcentajeImporte.ThousandsSeparator = False
        Me.uxnudPorcentajeImporte.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxpckFecha
        '
        Me.uxpckFecha.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFecha.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.InicioMesActualSemanal
        Me.uxpckFecha.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckFecha.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFecha.Label.AutoSize = True
        Me.uxpckFecha.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFecha.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFecha.Label.Name = "uxlblEtiqueta"
        Me.uxpckFecha.Label.Size = New System.Drawing.Size(36, 13)
        Me.uxpckFecha.Label.TabIndex = 0
        Me.uxpckFecha.Label.Text = "Fecha"
        Me.uxpckFecha.Location = New System.Drawing.Point(299, 27)
        Me.uxpckFecha.MargenPanelControles = -40
        Me.uxpckFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFecha.Name = "uxpckFecha"
        Me.uxpckFecha.NombreCampo = "Fecha"
        Me.uxpckFecha.NombreParametro = "@Fecha"
        Me.uxpckFecha.ShowCheckBox = False
        Me.uxpckFecha.Size = New System.Drawing.Size(194, 24)
        Me.uxpckFecha.TabIndex = 6
        '
        'CuentasTesoreriaExtractosVencimientosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(538, 463)
        Me.ComprobarBloqueoRegistros = True
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxgbxVencimiento)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelComboIdSociedadBloqueo = Me.uxcmbSociedad
        Me.LabelDateFechaBloqueo = Me.uxpckFechaPagado
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "CuentasTesoreriaExtractosVencimientosModiForm"
        Me.NombreId = "@IdTesoreriaExtractoTarjetaVencimiento"
        Me.NombreIdRegistro = "IdTesoreriaExtractoTarjetaVencimiento"
        Me.ProcDelete = "up_Tesorerias_ExtractosTarjetas_Vencimientos_Delete"
        Me.ProcInsert = "up_Tesorerias_ExtractosTarjetas_Vencimientos_Insert"
        Me.ProcSelect = "up_Tesorerias_ExtractosTarjetas_Vencimientos_Select"
        Me.ProcUpdate = "up_Tesorerias_ExtractosTarjetas_Vencimientos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "DineroRojo16"
        Me.Text = "Añadir / modificar vencimiento de extracto de tarjeta"
        ToolTipRuta.Control = Me.uxbtnGuardar
        ToolTipRuta.Texto = "Guarda los cambios realizados."
        ToolTipRow.Control = Me.uxbtnSalir
        ToolTipRow.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRuta)
        Me.ToolTipColeccion.Add(ToolTipRow)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbx.PerformLayout()
        Me.uxgbxVencimiento.ResumeLayout(False)
        Me.uxgbxVencimiento.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents uxtxtImportePendiente As Recursos.LabelText
    Friend WithEvents uxtxtImporte As Recursos.LabelText
    Friend WithEvents uxcmbSociedad As LabelComboSociedad
    Friend WithEvents uxgbxVencimiento As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents uxpckFechaPagado As Recursos.LabelDate
    Protected WithEvents uxcmbFormaPago As Recursos.LabelCombo
    Protected WithEvents uxtxtNumeroVencimiento As Recursos.LabelText
    Friend WithEvents uxcmbTesoreria As Recursos.LabelCombo
    Friend WithEvents uxtxtNumeroDocumento As Recursos.LabelText
    Friend WithEvents uxnudImportePagado As Recursos.LabelNumeric
    Protected WithEvents uxnudImporte As Recursos.LabelNumeric
    Protected WithEvents uxnudPorcentajeImporte As Recursos.LabelNumeric
    Protected WithEvents uxpckFecha As Recursos.LabelDate
    Friend WithEvents uxcmbTarjeta As Recursos.LabelCombo
    Friend WithEvents uxnudAño As Recursos.LabelNumeric
    Friend WithEvents uxnudMes As Recursos.LabelNumeric

End Class
