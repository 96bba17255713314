<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CuentasTesoreriaMovimientosModiForm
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
        Dim uxToolTipRowbtnGuardar As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim uxToolTipRowbtnSalir As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxfndCuentaContable = New Recursos.LabelBuscar
        Me.uxoptGasto = New Recursos.RadioButtonI
        Me.uxoptIngreso = New Recursos.RadioButtonI
        Me.Label1 = New System.Windows.Forms.Label
        Me.uxtxtNumDocumento = New Recursos.LabelText
        Me.uxcmbFormaPago = New Recursos.LabelCombo
        Me.uxtxtImporte = New Recursos.LabelText
        Me.uxtxtConcepto = New Recursos.LabelText
        Me.uxpckFecha = New Recursos.LabelDate
        Me.uxcmbTesoreria = New Recursos.LabelCombo
        Me.uxcmbSociedad = New LabelComboSociedad
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(450, 235)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(516, 235)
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
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxfndCuentaContable)
        Me.uxgbx.Controls.Add(Me.uxoptGasto)
        Me.uxgbx.Controls.Add(Me.uxoptIngreso)
        Me.uxgbx.Controls.Add(Me.Label1)
        Me.uxgbx.Controls.Add(Me.uxtxtNumDocumento)
        Me.uxgbx.Controls.Add(Me.uxcmbFormaPago)
        Me.uxgbx.Controls.Add(Me.uxtxtImporte)
        Me.uxgbx.Controls.Add(Me.uxtxtConcepto)
        Me.uxgbx.Controls.Add(Me.uxpckFecha)
        Me.uxgbx.Controls.Add(Me.uxcmbTesoreria)
        Me.uxgbx.Controls.Add(Me.uxcmbSociedad)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(570, 261)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la transacción"
        '
        'uxfndCuentaContable
        '
        Me.uxfndCuentaContable.AnchoListBox = 0
        Me.uxfndCuentaContable.AutoCargarDatos = True
        Me.uxfndCuentaContable.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCuentaContable.Buscador = True
        Me.uxfndCuentaContable.Caracteres = 2
        Me.uxfndCuentaContable.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.SeleccionCargaDatos
        Me.uxfndCuentaContable.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndCuentaContable.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndCuentaContable.ControlEnlazado = Nothing
        Me.uxfndCuentaContable.DataTable = Nothing
        Me.uxfndCuentaContable.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndCuentaContable.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndCuentaContable.Habilitado = True
        Me.uxfndCuentaContable.Label.AutoSize = True
        Me.uxfndCuentaContable.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCuentaContable.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxfndCuentaContable.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndCuentaContable.Label.Name = "uxlblEtiqueta"
        Me.uxfndCuentaContable.Label.Size = New System.Drawing.Size(86, 13)
        Me.uxfndCuentaContable.Label.TabIndex = 0
        Me.uxfndCuentaContable.Label.Text = "Cuenta contable"
        Me.uxfndCuentaContable.Location = New System.Drawing.Point(28, 194)
        Me.uxfndCuentaContable.MargenPanelControles = 0
        Me.uxfndCuentaContable.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndCuentaContable.MiembroMostrar = "Nombre"
        Me.uxfndCuentaContable.MiembroValor = "IdCuentaContable"
        Me.uxfndCuentaContable.MiembroValorSecundario = Nothing
        Me.uxfndCuentaContable.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndCuentaContable.Name = "uxfndCuentaContable"
        Me.uxfndCuentaContable.NombreCampo = "IdCuentaContable"
        Me.uxfndCuentaContable.NombreCampoMostrar = "CuentaContable"
        Me.uxfndCuentaContable.NombreParametro = "@IdCuentaContable"
        Me.uxfndCuentaContable.NombreParametroFiltrado = "@Nombre"
        Me.uxfndCuentaContable.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdEjercicio", System.Data.SqlDbType.[Int], 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxfndCuentaContable.ProcSelect = "up_cb_CuentasContables_Select"
        Me.uxfndCuentaContable.Size = New System.Drawing.Size(511, 24)
        Me.uxfndCuentaContable.TabIndex = 20
        Me.uxfndCuentaContable.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndCuentaContable.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Sin_acentos
        '
        'uxoptGasto
        '
        Me.uxoptGasto.AutoSize = True
        Me.uxoptGasto.Location = New System.Drawing.Point(358, 124)
        Me.uxoptGasto.Name = "uxoptGasto"
        Me.uxoptGasto.Size = New System.Drawing.Size(53, 17)
        Me.uxoptGasto.TabIndex = 19
        Me.uxoptGasto.Text = "Gasto"
        Me.uxoptGasto.UseVisualStyleBackColor = True
        '
        'uxoptIngreso
        '
        Me.uxoptIngreso.AutoSize = True
        Me.uxoptIngreso.Checked = True
        Me.uxoptIngreso.Location = New System.Drawing.Point(290, 124)
        Me.uxoptIngreso.Name = "uxoptIngreso"
        Me.uxoptIngreso.Size = New System.Drawing.Size(62, 17)
        Me.uxoptIngreso.TabIndex = 18
        Me.uxoptIngreso.TabStop = True
        Me.uxoptIngreso.Text = "Ingreso"
        Me.uxoptIngreso.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(241, 126)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "€"
        '
        'uxtxtNumDocumento
        '
        Me.uxtxtNumDocumento.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNumDocumento.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNumDocumento.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNumDocumento.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtNumDocumento.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtNumDocumento.Formato = Nothing
        Me.uxtxtNumDocumento.Label.AutoSize = True
        Me.uxtxtNumDocumento.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNumDocumento.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtNumDocumento.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNumDocumento.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNumDocumento.Label.Size = New System.Drawing.Size(90, 13)
        Me.uxtxtNumDocumento.Label.TabIndex = 0
        Me.uxtxtNumDocumento.Label.Text = "Nº de documento"
        Me.uxtxtNumDocumento.Location = New System.Drawing.Point(28, 170)
        Me.uxtxtNumDocumento.MargenPanelControles = 0
        Me.uxtxtNumDocumento.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNumDocumento.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNumDocumento.Name = "uxtxtNumDocumento"
        Me.uxtxtNumDocumento.NombreCampo = "NumDoc"
        Me.uxtxtNumDocumento.NombreParametro = "@NumDoc"
        Me.uxtxtNumDocumento.Size = New System.Drawing.Size(511, 24)
        Me.uxtxtNumDocumento.TabIndex = 16
        Me.uxtxtNumDocumento.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNumDocumento.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Sin_acentos
        '
        'uxcmbFormaPago
        '
        Me.uxcmbFormaPago.AutoCargarDatos = True
        Me.uxcmbFormaPago.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFormaPago.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbFormaPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbFormaPago.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbFormaPago.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbFormaPago.Label.AutoSize = True
        Me.uxcmbFormaPago.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFormaPago.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbFormaPago.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbFormaPago.Label.Name = "uxlblEtiqueta"
        Me.uxcmbFormaPago.Label.Size = New System.Drawing.Size(79, 13)
        Me.uxcmbFormaPago.Label.TabIndex = 0
        Me.uxcmbFormaPago.Label.Text = "Forma de pago"
        Me.uxcmbFormaPago.Location = New System.Drawing.Point(28, 146)
        Me.uxcmbFormaPago.MargenPanelControles = 0
        Me.uxcmbFormaPago.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbFormaPago.MiembroMostrar = "Descripcion"
        Me.uxcmbFormaPago.MiembroValor = "IdFormaPago"
        Me.uxcmbFormaPago.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbFormaPago.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Lista
        Me.uxcmbFormaPago.Name = "uxcmbFormaPago"
        Me.uxcmbFormaPago.NombreCampo = "IdFormaPago"
        Me.uxcmbFormaPago.NombreParametro = "@idFormaPago"
        Me.uxcmbFormaPago.ProcSelect = "up_bp_FormasPago_Select"
        Me.uxcmbFormaPago.Size = New System.Drawing.Size(511, 24)
        Me.uxcmbFormaPago.TabIndex = 15
        Me.uxcmbFormaPago.UsarComboEscribe = True
        '
        'uxtxtImporte
        '
        Me.uxtxtImporte.AutoCubrir = False
        Me.uxtxtImporte.AutoGuardar = False
        Me.uxtxtImporte.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtImporte.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtImporte.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtImporte.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtImporte.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtImporte.Formato = "N2"
        Me.uxtxtImporte.ForzarCero = True
        Me.uxtxtImporte.Label.AutoSize = True
        Me.uxtxtImporte.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtImporte.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtImporte.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtImporte.Label.Name = "uxlblEtiqueta"
        Me.uxtxtImporte.Label.Size = New System.Drawing.Size(45, 13)
        Me.uxtxtImporte.Label.TabIndex = 0
        Me.uxtxtImporte.Label.Text = "Importe"
        Me.uxtxtImporte.Location = New System.Drawing.Point(28, 122)
        Me.uxtxtImporte.MargenPanelControles = 0
        Me.uxtxtImporte.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtImporte.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtImporte.Name = "uxtxtImporte"
        Me.uxtxtImporte.NombreCampo = ""
        Me.uxtxtImporte.NombreParametro = ""
        Me.uxtxtImporte.Size = New System.Drawing.Size(210, 24)
        Me.uxtxtImporte.TabIndex = 14
        Me.uxtxtImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtImporte.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Decimales
        '
        'uxtxtConcepto
        '
        Me.uxtxtConcepto.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtConcepto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtConcepto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtConcepto.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtConcepto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtConcepto.Formato = Nothing
        Me.uxtxtConcepto.Label.AutoSize = True
        Me.uxtxtConcepto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtConcepto.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtConcepto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtConcepto.Label.Name = "uxlblEtiqueta"
        Me.uxtxtConcepto.Label.Size = New System.Drawing.Size(53, 13)
        Me.uxtxtConcepto.Label.TabIndex = 0
        Me.uxtxtConcepto.Label.Text = "Concepto"
        Me.uxtxtConcepto.Location = New System.Drawing.Point(28, 98)
        Me.uxtxtConcepto.MargenPanelControles = 0
        Me.uxtxtConcepto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtConcepto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtConcepto.Name = "uxtxtConcepto"
        Me.uxtxtConcepto.NombreCampo = "concepto"
        Me.uxtxtConcepto.NombreParametro = "@Concepto"
        Me.uxtxtConcepto.Size = New System.Drawing.Size(511, 24)
        Me.uxtxtConcepto.TabIndex = 13
        Me.uxtxtConcepto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtConcepto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Sin_acentos
        '
        'uxpckFecha
        '
        Me.uxpckFecha.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFecha.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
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
        Me.uxpckFecha.Location = New System.Drawing.Point(28, 74)
        Me.uxpckFecha.MargenPanelControles = 0
        Me.uxpckFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFecha.Name = "uxpckFecha"
        Me.uxpckFecha.NombreCampo = "fecha"
        Me.uxpckFecha.NombreParametro = "@Fecha"
        Me.uxpckFecha.ShowCheckBox = False
        Me.uxpckFecha.Size = New System.Drawing.Size(210, 24)
        Me.uxpckFecha.TabIndex = 12
        '
        'uxcmbTesoreria
        '
        Me.uxcmbTesoreria.AutoCargarDatos = True
        Me.uxcmbTesoreria.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTesoreria.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTesoreria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTesoreria.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTesoreria.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTesoreria.Label.AutoSize = True
        Me.uxcmbTesoreria.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTesoreria.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTesoreria.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTesoreria.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTesoreria.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxcmbTesoreria.Label.TabIndex = 0
        Me.uxcmbTesoreria.Label.Text = "Tesorería"
        Me.uxcmbTesoreria.Location = New System.Drawing.Point(28, 50)
        Me.uxcmbTesoreria.MargenPanelControles = 0
        Me.uxcmbTesoreria.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTesoreria.MiembroMostrar = "Nombre"
        Me.uxcmbTesoreria.MiembroValor = "IdTesoreria"
        Me.uxcmbTesoreria.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTesoreria.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Lista
        Me.uxcmbTesoreria.Name = "uxcmbTesoreria"
        Me.uxcmbTesoreria.NombreCampo = "IdTesoreria"
        Me.uxcmbTesoreria.NombreParametro = "@idTesoreria"
        Me.uxcmbTesoreria.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdSociedad", System.Data.SqlDbType.[Int], 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxcmbTesoreria.ProcSelect = "up_bp_Tesorerias_Select"
        Me.uxcmbTesoreria.SeleccionarSiempre = True
        Me.uxcmbTesoreria.Size = New System.Drawing.Size(511, 24)
        Me.uxcmbTesoreria.TabIndex = 10
        Me.uxcmbTesoreria.UsarComboEscribe = True
        '
        'uxcmbSociedad
        '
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
        Me.uxcmbSociedad.Location = New System.Drawing.Point(28, 26)
        Me.uxcmbSociedad.MargenPanelControles = 0
        Me.uxcmbSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSociedad.MiembroMostrar = Nothing
        Me.uxcmbSociedad.MiembroValor = Nothing
        Me.uxcmbSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSociedad.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Lista
        Me.uxcmbSociedad.Name = "uxcmbSociedad"
        Me.uxcmbSociedad.NombreCampo = "IdSociedad"
        Me.uxcmbSociedad.NombreParametro = ""
        Me.uxcmbSociedad.ProcSelect = Nothing
        Me.uxcmbSociedad.SeleccionarSiempre = True
        Me.uxcmbSociedad.Size = New System.Drawing.Size(511, 24)
        Me.uxcmbSociedad.TabIndex = 9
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'CuentasTesoreriaMovimientosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(581, 295)
        Me.ComprobarBloqueoRegistros = True
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.LabelComboIdSociedadBloqueo = Me.uxcmbSociedad
        Me.LabelDateFechaBloqueo = Me.uxpckFecha
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "CuentasTesoreriaMovimientosModiForm"
        Me.NombreId = "@IdTransaccion"
        Me.NombreIdRegistro = "IdTransaccion"
        Me.ProcDelete = ""
        Me.ProcInsert = "up_Transaccion_Insertar"
        Me.ProcSelect = "up_Transacciones_Select"
        Me.ProcUpdate = "up_Transaccion_Modificar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "MonedasPequeñas16"
        Me.Text = "Añadir / modificar transacción de tesorería"
        uxToolTipRowbtnGuardar.Control = Me.uxbtnGuardar
        uxToolTipRowbtnGuardar.Texto = "Guarda los cambios realizados."
        uxToolTipRowbtnSalir.Control = Me.uxbtnSalir
        uxToolTipRowbtnSalir.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(uxToolTipRowbtnGuardar)
        Me.ToolTipColeccion.Add(uxToolTipRowbtnSalir)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbx.PerformLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents uxtxtNumDocumento As Recursos.LabelText
    Friend WithEvents uxcmbFormaPago As Recursos.LabelCombo
    Friend WithEvents uxtxtImporte As Recursos.LabelText
    Friend WithEvents uxtxtConcepto As Recursos.LabelText
    Friend WithEvents uxpckFecha As Recursos.LabelDate
    Friend WithEvents uxcmbTesoreria As Recursos.LabelCombo
    Friend WithEvents uxcmbSociedad As LabelComboSociedad
    Friend WithEvents uxoptGasto As Recursos.RadioButtonI
    Friend WithEvents uxoptIngreso As Recursos.RadioButtonI
    Friend WithEvents uxfndCuentaContable As Recursos.LabelBuscar

End Class
