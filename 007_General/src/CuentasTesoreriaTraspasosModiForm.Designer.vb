<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CuentasTesoreriaTraspasosModiForm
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
    'Se puede modificar utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FilaToolTip1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim FilaToolTip2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.uxtxtNumDocumento = New Recursos.LabelText()
        Me.uxcmbFormaPago = New Recursos.LabelCombo()
        Me.uxtxtImporte = New Recursos.LabelText()
        Me.uxtxtConcepto = New Recursos.LabelText()
        Me.uxpckFecha = New Recursos.LabelDate()
        Me.uxcmbTesoreriaDestino = New Recursos.LabelCombo()
        Me.uxcmbTesoreriaOrigen = New Recursos.LabelCombo()
        Me.uxcmbSociedad = New General.LabelComboSociedad()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(450, 222)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 1
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = true
        Me.uxbtnGuardar.Visible = false
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(516, 222)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = true
        Me.uxbtnSalir.Visible = false
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxcmbSociedad)
        Me.uxgbx.Controls.Add(Me.uxcmbTesoreriaOrigen)
        Me.uxgbx.Controls.Add(Me.uxcmbTesoreriaDestino)
        Me.uxgbx.Controls.Add(Me.uxpckFecha)
        Me.uxgbx.Controls.Add(Me.uxtxtConcepto)
        Me.uxgbx.Controls.Add(Me.uxtxtImporte)
        Me.uxgbx.Controls.Add(Me.uxcmbFormaPago)
        Me.uxgbx.Controls.Add(Me.uxtxtNumDocumento)
        Me.uxgbx.Controls.Add(Me.Label1)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(570, 247)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = false
        Me.uxgbx.Text = "Datos del traspaso"
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(239, 153)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 6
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
        Me.uxtxtNumDocumento.Label.AutoSize = true
        Me.uxtxtNumDocumento.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNumDocumento.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtNumDocumento.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNumDocumento.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNumDocumento.Label.Size = New System.Drawing.Size(90, 13)
        Me.uxtxtNumDocumento.Label.TabIndex = 0
        Me.uxtxtNumDocumento.Label.Text = "Nº de documento"
        Me.uxtxtNumDocumento.Location = New System.Drawing.Point(25, 197)
        Me.uxtxtNumDocumento.MargenPanelControles = 0
        Me.uxtxtNumDocumento.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNumDocumento.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNumDocumento.Name = "uxtxtNumDocumento"
        Me.uxtxtNumDocumento.NombreCampo = "NumDocumento"
        Me.uxtxtNumDocumento.NombreParametro = "@NumeroDocumento"
        Me.uxtxtNumDocumento.Size = New System.Drawing.Size(512, 24)
        Me.uxtxtNumDocumento.TabIndex = 8
        Me.uxtxtNumDocumento.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNumDocumento.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.N
        '
        'uxcmbFormaPago
        '
        Me.uxcmbFormaPago.AutoCargarDatos = true
        Me.uxcmbFormaPago.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFormaPago.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbFormaPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbFormaPago.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbFormaPago.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbFormaPago.Label.AutoSize = true
        Me.uxcmbFormaPago.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFormaPago.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbFormaPago.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbFormaPago.Label.Name = "uxlblEtiqueta"
        Me.uxcmbFormaPago.Label.Size = New System.Drawing.Size(97, 13)
        Me.uxcmbFormaPago.Label.TabIndex = 0
        Me.uxcmbFormaPago.Label.Text = "Forma de traspaso"
        Me.uxcmbFormaPago.Location = New System.Drawing.Point(25, 173)
        Me.uxcmbFormaPago.MargenPanelControles = 0
        Me.uxcmbFormaPago.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbFormaPago.MiembroMostrar = "Descripcion"
        Me.uxcmbFormaPago.MiembroValor = "IdFormaPago"
        Me.uxcmbFormaPago.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbFormaPago.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Ninguna
        Me.uxcmbFormaPago.Name = "uxcmbFormaPago"
        Me.uxcmbFormaPago.NombreCampo = "IdFormaPago"
        Me.uxcmbFormaPago.NombreParametro = "@IdFormaPago"
        Me.uxcmbFormaPago.ProcSelect = "up_bp_FormasPago_Select"
        Me.uxcmbFormaPago.Size = New System.Drawing.Size(512, 24)
        Me.uxcmbFormaPago.TabIndex = 7
        Me.uxcmbFormaPago.UsarComboEscribe = true
        '
        'uxtxtImporte
        '
        Me.uxtxtImporte.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtImporte.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtImporte.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtImporte.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtImporte.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtImporte.Formato = "N2"
        Me.uxtxtImporte.ForzarCero = true
        Me.uxtxtImporte.Label.AutoSize = true
        Me.uxtxtImporte.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtImporte.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtImporte.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtImporte.Label.Name = "uxlblEtiqueta"
        Me.uxtxtImporte.Label.Size = New System.Drawing.Size(45, 13)
        Me.uxtxtImporte.Label.TabIndex = 0
        Me.uxtxtImporte.Label.Text = "Importe"
        Me.uxtxtImporte.Location = New System.Drawing.Point(25, 149)
        Me.uxtxtImporte.MargenPanelControles = 0
        Me.uxtxtImporte.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtImporte.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtImporte.Name = "uxtxtImporte"
        Me.uxtxtImporte.NombreCampo = "Importe"
        Me.uxtxtImporte.NombreParametro = "@Importe"
        Me.uxtxtImporte.Size = New System.Drawing.Size(211, 24)
        Me.uxtxtImporte.TabIndex = 5
        Me.uxtxtImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtImporte.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.M
        '
        'uxtxtConcepto
        '
        Me.uxtxtConcepto.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtConcepto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtConcepto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtConcepto.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtConcepto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtConcepto.Formato = Nothing
        Me.uxtxtConcepto.Label.AutoSize = true
        Me.uxtxtConcepto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtConcepto.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtConcepto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtConcepto.Label.Name = "uxlblEtiqueta"
        Me.uxtxtConcepto.Label.Size = New System.Drawing.Size(53, 13)
        Me.uxtxtConcepto.Label.TabIndex = 0
        Me.uxtxtConcepto.Label.Text = "Concepto"
        Me.uxtxtConcepto.Location = New System.Drawing.Point(25, 125)
        Me.uxtxtConcepto.MargenPanelControles = 0
        Me.uxtxtConcepto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtConcepto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtConcepto.Name = "uxtxtConcepto"
        Me.uxtxtConcepto.NombreCampo = "Concepto"
        Me.uxtxtConcepto.NombreParametro = "@Concepto"
        Me.uxtxtConcepto.Size = New System.Drawing.Size(512, 24)
        Me.uxtxtConcepto.TabIndex = 4
        Me.uxtxtConcepto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtConcepto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.N
        '
        'uxpckFecha
        '
        Me.uxpckFecha.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFecha.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxpckFecha.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckFecha.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFecha.Label.AutoSize = true
        Me.uxpckFecha.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFecha.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFecha.Label.Name = "uxlblEtiqueta"
        Me.uxpckFecha.Label.Size = New System.Drawing.Size(36, 13)
        Me.uxpckFecha.Label.TabIndex = 0
        Me.uxpckFecha.Label.Text = "Fecha"
        Me.uxpckFecha.Location = New System.Drawing.Point(25, 101)
        Me.uxpckFecha.MargenPanelControles = 0
        Me.uxpckFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFecha.Name = "uxpckFecha"
        Me.uxpckFecha.NombreCampo = "Fecha"
        Me.uxpckFecha.NombreParametro = "@Fecha"
        Me.uxpckFecha.ShowCheckBox = false
        Me.uxpckFecha.Size = New System.Drawing.Size(211, 24)
        Me.uxpckFecha.TabIndex = 3
        '
        'uxcmbTesoreriaDestino
        '
        Me.uxcmbTesoreriaDestino.AutoCargarDatos = true
        Me.uxcmbTesoreriaDestino.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTesoreriaDestino.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTesoreriaDestino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTesoreriaDestino.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTesoreriaDestino.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTesoreriaDestino.Label.AutoSize = true
        Me.uxcmbTesoreriaDestino.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTesoreriaDestino.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTesoreriaDestino.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTesoreriaDestino.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTesoreriaDestino.Label.Size = New System.Drawing.Size(90, 13)
        Me.uxcmbTesoreriaDestino.Label.TabIndex = 0
        Me.uxcmbTesoreriaDestino.Label.Text = "Tesorería destino"
        Me.uxcmbTesoreriaDestino.Location = New System.Drawing.Point(25, 77)
        Me.uxcmbTesoreriaDestino.MargenPanelControles = 0
        Me.uxcmbTesoreriaDestino.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTesoreriaDestino.MiembroMostrar = "Nombre"
        Me.uxcmbTesoreriaDestino.MiembroValor = "IdTesoreria"
        Me.uxcmbTesoreriaDestino.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTesoreriaDestino.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Ninguna
        Me.uxcmbTesoreriaDestino.Name = "uxcmbTesoreriaDestino"
        Me.uxcmbTesoreriaDestino.NombreCampo = "IdTesoreriaDestino"
        Me.uxcmbTesoreriaDestino.NombreParametro = "@IdTesoreriaDestino"
        Me.uxcmbTesoreriaDestino.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdSociedad", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, false, CType(0,Byte), CType(0,Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxcmbTesoreriaDestino.ProcSelect = "up_bp_Tesorerias_Select"
        Me.uxcmbTesoreriaDestino.SeleccionarSiempre = true
        Me.uxcmbTesoreriaDestino.Size = New System.Drawing.Size(512, 24)
        Me.uxcmbTesoreriaDestino.TabIndex = 2
        Me.uxcmbTesoreriaDestino.UsarComboEscribe = true
        '
        'uxcmbTesoreriaOrigen
        '
        Me.uxcmbTesoreriaOrigen.AutoCargarDatos = true
        Me.uxcmbTesoreriaOrigen.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTesoreriaOrigen.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTesoreriaOrigen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTesoreriaOrigen.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTesoreriaOrigen.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTesoreriaOrigen.Label.AutoSize = true
        Me.uxcmbTesoreriaOrigen.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTesoreriaOrigen.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTesoreriaOrigen.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTesoreriaOrigen.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTesoreriaOrigen.Label.Size = New System.Drawing.Size(85, 13)
        Me.uxcmbTesoreriaOrigen.Label.TabIndex = 0
        Me.uxcmbTesoreriaOrigen.Label.Text = "Tesorería origen"
        Me.uxcmbTesoreriaOrigen.Location = New System.Drawing.Point(25, 53)
        Me.uxcmbTesoreriaOrigen.MargenPanelControles = 0
        Me.uxcmbTesoreriaOrigen.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTesoreriaOrigen.MiembroMostrar = "Nombre"
        Me.uxcmbTesoreriaOrigen.MiembroValor = "IdTesoreria"
        Me.uxcmbTesoreriaOrigen.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTesoreriaOrigen.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Ninguna
        Me.uxcmbTesoreriaOrigen.Name = "uxcmbTesoreriaOrigen"
        Me.uxcmbTesoreriaOrigen.NombreCampo = "IdTesoreriaOrigen"
        Me.uxcmbTesoreriaOrigen.NombreParametro = "@IdTesoreriaOrigen"
        Me.uxcmbTesoreriaOrigen.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdSociedad", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, false, CType(0,Byte), CType(0,Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxcmbTesoreriaOrigen.ProcSelect = "up_bp_Tesorerias_Select"
        Me.uxcmbTesoreriaOrigen.SeleccionarSiempre = true
        Me.uxcmbTesoreriaOrigen.Size = New System.Drawing.Size(512, 24)
        Me.uxcmbTesoreriaOrigen.TabIndex = 1
        Me.uxcmbTesoreriaOrigen.UsarComboEscribe = true
        '
        'uxcmbSociedad
        '
        Me.uxcmbSociedad.AutoGuardar = false
        Me.uxcmbSociedad.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSociedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSociedad.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbSociedad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbSociedad.Label.AutoSize = true
        Me.uxcmbSociedad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbSociedad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSociedad.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSociedad.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxcmbSociedad.Label.TabIndex = 0
        Me.uxcmbSociedad.Label.Text = "Sociedad"
        Me.uxcmbSociedad.Location = New System.Drawing.Point(25, 29)
        Me.uxcmbSociedad.MargenPanelControles = 0
        Me.uxcmbSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSociedad.MiembroMostrar = Nothing
        Me.uxcmbSociedad.MiembroValor = Nothing
        Me.uxcmbSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSociedad.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Ninguna
        Me.uxcmbSociedad.Name = "uxcmbSociedad"
        Me.uxcmbSociedad.NombreCampo = "IdSociedad"
        Me.uxcmbSociedad.NombreParametro = ""
        Me.uxcmbSociedad.ProcSelect = Nothing
        Me.uxcmbSociedad.SeleccionarSiempre = true
        Me.uxcmbSociedad.Size = New System.Drawing.Size(512, 24)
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
        'CuentasTesoreriaTraspasosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(581, 282)
        Me.ComprobarBloqueoRegistros = true
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = true
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.LabelComboIdSociedadBloqueo = Me.uxcmbSociedad
        Me.LabelDateFechaBloqueo = Me.uxpckFecha
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "CuentasTesoreriaTraspasosModiForm"
        Me.NombreId = "@IdTransaccionTraslado"
        Me.NombreIdRegistro = "IdTransaccionTraslado"
        Me.ProcDelete = ""
        Me.ProcInsert = "up_Traspasos_Insert"
        Me.ProcSelect = "up_Traspasos_Select"
        Me.ProcUpdate = "up_Traspasos_Update"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Banco16"
        Me.Text = "Añadir / modificar traspaso de tesorería"
        FilaToolTip1.Control = Me.uxbtnGuardar
        FilaToolTip1.Texto = "Guarda los cambios realizados."
        FilaToolTip2.Control = Me.uxbtnSalir
        FilaToolTip2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(FilaToolTip1)
        Me.ToolTipColeccion.Add(FilaToolTip2)
        Me.UsarNuevaBarra = true
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(false)
        Me.uxgbx.PerformLayout
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbTesoreriaOrigen As Recursos.LabelCombo
    Friend WithEvents uxcmbSociedad As General.LabelComboSociedad
    Friend WithEvents uxpckFecha As Recursos.LabelDate
    Friend WithEvents uxcmbTesoreriaDestino As Recursos.LabelCombo
    Friend WithEvents uxtxtConcepto As Recursos.LabelText
    Friend WithEvents uxcmbFormaPago As Recursos.LabelCombo
    Friend WithEvents uxtxtImporte As Recursos.LabelText
    Friend WithEvents uxtxtNumDocumento As Recursos.LabelText
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
