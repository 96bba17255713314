<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonedasModiForm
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
    Me.uxbtnGuardar = New System.Windows.Forms.Button()
    Me.uxbtnSalir = New System.Windows.Forms.Button()
    Me.uxGroupBox = New System.Windows.Forms.GroupBox()
    Me.LabelNumeric2 = New Recursos.LabelNumeric()
    Me.LabelNumeric1 = New Recursos.LabelNumeric()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.uxtxtSimbolo = New Recursos.LabelText()
    Me.uxpckFechaConversion = New Recursos.LabelDate()
    Me.uxnudConversion = New Recursos.LabelNumeric()
    Me.uxtxtNombreCorto = New Recursos.LabelText()
    Me.uxtxtNombre = New Recursos.LabelText()
    Me.uxlblSimboloConversion = New System.Windows.Forms.Label()
    Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
    Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
    CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.uxGroupBox.SuspendLayout()
    CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'uxbtnGuardar
    '
    Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.uxbtnGuardar.Location = New System.Drawing.Point(206, 242)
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
    Me.uxbtnSalir.Location = New System.Drawing.Point(272, 242)
    Me.uxbtnSalir.Name = "uxbtnSalir"
    Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
    Me.uxbtnSalir.TabIndex = 2
    Me.uxbtnSalir.Tag = "Salir"
    Me.uxbtnSalir.Text = "Salir"
    Me.uxbtnSalir.UseVisualStyleBackColor = True
    Me.uxbtnSalir.Visible = False
    '
    'uxGroupBox
    '
    Me.uxGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.uxGroupBox.Controls.Add(Me.LabelNumeric2)
    Me.uxGroupBox.Controls.Add(Me.LabelNumeric1)
    Me.uxGroupBox.Controls.Add(Me.Label1)
    Me.uxGroupBox.Controls.Add(Me.uxtxtSimbolo)
    Me.uxGroupBox.Controls.Add(Me.uxpckFechaConversion)
    Me.uxGroupBox.Controls.Add(Me.uxnudConversion)
    Me.uxGroupBox.Controls.Add(Me.uxtxtNombreCorto)
    Me.uxGroupBox.Controls.Add(Me.uxtxtNombre)
    Me.uxGroupBox.Controls.Add(Me.uxlblSimboloConversion)
    Me.uxGroupBox.Location = New System.Drawing.Point(12, 12)
    Me.uxGroupBox.Name = "uxGroupBox"
    Me.uxGroupBox.Size = New System.Drawing.Size(320, 263)
    Me.uxGroupBox.TabIndex = 0
    Me.uxGroupBox.TabStop = False
    Me.uxGroupBox.Text = "Datos de la moneda"
    '
    'LabelNumeric2
    '
    Me.LabelNumeric2.BackColor = System.Drawing.Color.Transparent
    Me.LabelNumeric2.ColorFoco = System.Drawing.Color.LightCyan
    Me.LabelNumeric2.DecimalPlaces = 0
    Me.LabelNumeric2.Estilo = Recursos.LabelBase.EstiloControl.Norma
    Me.LabelNumeric2.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Etiqueta
    Me.LabelNumeric2.Increment = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'LabelNumeric2.Label
    '
    Me.LabelNumeric2.Label.AutoSize = True
    Me.LabelNumeric2.Label.BackColor = System.Drawing.Color.Transparent
    Me.LabelNumeric2.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.LabelNumeric2.Label.Location = New System.Drawing.Point(0, 3)
    Me.LabelNumeric2.Label.Name = "uxlblEtiqueta"
    Me.LabelNumeric2.Label.Size = New System.Drawing.Size(47, 13)
    Me.LabelNumeric2.Label.TabIndex = 0
    Me.LabelNumeric2.Label.Text = "Posición"
    Me.LabelNumeric2.Location = New System.Drawing.Point(8, 137)
    Me.LabelNumeric2.MargenPanelControles = -15
    Me.LabelNumeric2.Margin = New System.Windows.Forms.Padding(0)
    Me.LabelNumeric2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
    Me.LabelNumeric2.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
    Me.LabelNumeric2.MinimumSize = New System.Drawing.Size(0, 24)
    Me.LabelNumeric2.Name = "LabelNumeric2"
    Me.LabelNumeric2.NombreCampo = "Posicion"
    Me.LabelNumeric2.NombreParametro = "@Posicion"
    Me.LabelNumeric2.Size = New System.Drawing.Size(181, 24)
    Me.LabelNumeric2.TabIndex = 10
    Me.LabelNumeric2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.LabelNumeric2.ThousandsSeparator = False
    Me.LabelNumeric2.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
    '
    'LabelNumeric1
    '
    Me.LabelNumeric1.BackColor = System.Drawing.Color.Transparent
    Me.LabelNumeric1.ColorFoco = System.Drawing.Color.LightCyan
    Me.LabelNumeric1.DecimalPlaces = 0
    Me.LabelNumeric1.Estilo = Recursos.LabelBase.EstiloControl.Norma
    Me.LabelNumeric1.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Etiqueta
    Me.LabelNumeric1.Increment = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'LabelNumeric1.Label
    '
    Me.LabelNumeric1.Label.AutoSize = True
    Me.LabelNumeric1.Label.BackColor = System.Drawing.Color.Transparent
    Me.LabelNumeric1.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.LabelNumeric1.Label.Location = New System.Drawing.Point(0, 3)
    Me.LabelNumeric1.Label.Name = "uxlblEtiqueta"
    Me.LabelNumeric1.Label.Size = New System.Drawing.Size(56, 13)
    Me.LabelNumeric1.Label.TabIndex = 0
    Me.LabelNumeric1.Label.Text = "Decimales"
    Me.LabelNumeric1.Location = New System.Drawing.Point(8, 113)
    Me.LabelNumeric1.MargenPanelControles = -15
    Me.LabelNumeric1.Margin = New System.Windows.Forms.Padding(0)
    Me.LabelNumeric1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
    Me.LabelNumeric1.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
    Me.LabelNumeric1.MinimumSize = New System.Drawing.Size(0, 24)
    Me.LabelNumeric1.Name = "LabelNumeric1"
    Me.LabelNumeric1.NombreCampo = "Decimales"
    Me.LabelNumeric1.NombreParametro = "@Decimales"
    Me.LabelNumeric1.Size = New System.Drawing.Size(181, 24)
    Me.LabelNumeric1.TabIndex = 9
    Me.LabelNumeric1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.LabelNumeric1.ThousandsSeparator = False
    Me.LabelNumeric1.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(198, 71)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(0, 13)
    Me.Label1.TabIndex = 3
    '
    'uxtxtSimbolo
    '
    Me.uxtxtSimbolo.BackColor = System.Drawing.Color.Transparent
    Me.uxtxtSimbolo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
    Me.uxtxtSimbolo.ColorFoco = System.Drawing.Color.LightCyan
    Me.uxtxtSimbolo.Estilo = Recursos.LabelBase.EstiloControl.Norma
    Me.uxtxtSimbolo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Etiqueta
    Me.uxtxtSimbolo.Formato = Nothing
    '
    'uxtxtSimbolo.Label
    '
    Me.uxtxtSimbolo.Label.AutoSize = True
    Me.uxtxtSimbolo.Label.BackColor = System.Drawing.Color.Transparent
    Me.uxtxtSimbolo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.uxtxtSimbolo.Label.Location = New System.Drawing.Point(0, 3)
    Me.uxtxtSimbolo.Label.Name = "uxlblEtiqueta"
    Me.uxtxtSimbolo.Label.Size = New System.Drawing.Size(46, 13)
    Me.uxtxtSimbolo.Label.TabIndex = 0
    Me.uxtxtSimbolo.Label.Text = "Símbolo"
    Me.uxtxtSimbolo.Location = New System.Drawing.Point(8, 161)
    Me.uxtxtSimbolo.MargenPanelControles = -15
    Me.uxtxtSimbolo.Margin = New System.Windows.Forms.Padding(0)
    Me.uxtxtSimbolo.MinimumSize = New System.Drawing.Size(0, 24)
    Me.uxtxtSimbolo.Name = "uxtxtSimbolo"
    Me.uxtxtSimbolo.NombreCampo = "Simbolo"
    Me.uxtxtSimbolo.NombreParametro = "@Simbolo"
    Me.uxtxtSimbolo.Size = New System.Drawing.Size(181, 24)
    Me.uxtxtSimbolo.TabIndex = 8
    Me.uxtxtSimbolo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    Me.uxtxtSimbolo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
    '
    'uxpckFechaConversion
    '
    Me.uxpckFechaConversion.BackColor = System.Drawing.Color.Transparent
    Me.uxpckFechaConversion.ColorFoco = System.Drawing.Color.LightCyan
    Me.uxpckFechaConversion.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Ninguna
    Me.uxpckFechaConversion.Estilo = Recursos.LabelBase.EstiloControl.Norma
    Me.uxpckFechaConversion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Etiqueta
    Me.uxpckFechaConversion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
    '
    'uxpckFechaConversion.Label
    '
    Me.uxpckFechaConversion.Label.AutoSize = True
    Me.uxpckFechaConversion.Label.BackColor = System.Drawing.Color.Transparent
    Me.uxpckFechaConversion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.uxpckFechaConversion.Label.Location = New System.Drawing.Point(0, 3)
    Me.uxpckFechaConversion.Label.Name = "uxlblEtiqueta"
    Me.uxpckFechaConversion.Label.Size = New System.Drawing.Size(92, 13)
    Me.uxpckFechaConversion.Label.TabIndex = 0
    Me.uxpckFechaConversion.Label.Text = "Fecha conversión"
    Me.uxpckFechaConversion.Location = New System.Drawing.Point(8, 89)
    Me.uxpckFechaConversion.MargenPanelControles = -15
    Me.uxpckFechaConversion.Margin = New System.Windows.Forms.Padding(0)
    Me.uxpckFechaConversion.MinimumSize = New System.Drawing.Size(0, 24)
    Me.uxpckFechaConversion.Name = "uxpckFechaConversion"
    Me.uxpckFechaConversion.NombreCampo = "FechaConversion"
    Me.uxpckFechaConversion.NombreParametro = "@FechaConversion"
    Me.uxpckFechaConversion.ShowCheckBox = False
    Me.uxpckFechaConversion.Size = New System.Drawing.Size(181, 24)
    Me.uxpckFechaConversion.TabIndex = 4
    '
    'uxnudConversion
    '
    Me.uxnudConversion.BackColor = System.Drawing.Color.Transparent
    Me.uxnudConversion.ColorFoco = System.Drawing.Color.LightCyan
    Me.uxnudConversion.DecimalPlaces = 3
    Me.uxnudConversion.Estilo = Recursos.LabelBase.EstiloControl.Norma
    Me.uxnudConversion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Etiqueta
    Me.uxnudConversion.Increment = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'uxnudConversion.Label
    '
    Me.uxnudConversion.Label.AutoSize = True
    Me.uxnudConversion.Label.BackColor = System.Drawing.Color.Transparent
    Me.uxnudConversion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.uxnudConversion.Label.Location = New System.Drawing.Point(0, 3)
    Me.uxnudConversion.Label.Name = "uxlblEtiqueta"
    Me.uxnudConversion.Label.Size = New System.Drawing.Size(39, 13)
    Me.uxnudConversion.Label.TabIndex = 0
    Me.uxnudConversion.Label.Text = "1€ son"
    Me.uxnudConversion.Location = New System.Drawing.Point(8, 65)
    Me.uxnudConversion.MargenPanelControles = -15
    Me.uxnudConversion.Margin = New System.Windows.Forms.Padding(0)
    Me.uxnudConversion.Maximum = New Decimal(New Integer() {1410065408, 2, 0, 0})
    Me.uxnudConversion.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
    Me.uxnudConversion.MinimumSize = New System.Drawing.Size(0, 24)
    Me.uxnudConversion.Name = "uxnudConversion"
    Me.uxnudConversion.NombreCampo = "Conversion"
    Me.uxnudConversion.NombreParametro = "@Conversion"
    Me.uxnudConversion.Size = New System.Drawing.Size(181, 24)
    Me.uxnudConversion.TabIndex = 2
    Me.uxnudConversion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.uxnudConversion.ThousandsSeparator = False
    Me.uxnudConversion.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
    '
    'uxtxtNombreCorto
    '
    Me.uxtxtNombreCorto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.uxtxtNombreCorto.BackColor = System.Drawing.Color.Transparent
    Me.uxtxtNombreCorto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
    Me.uxtxtNombreCorto.ColorFoco = System.Drawing.Color.LightCyan
    Me.uxtxtNombreCorto.Estilo = Recursos.LabelBase.EstiloControl.Norma
    Me.uxtxtNombreCorto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Etiqueta
    Me.uxtxtNombreCorto.Formato = Nothing
    '
    'uxtxtNombreCorto.Label
    '
    Me.uxtxtNombreCorto.Label.AutoSize = True
    Me.uxtxtNombreCorto.Label.BackColor = System.Drawing.Color.Transparent
    Me.uxtxtNombreCorto.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.uxtxtNombreCorto.Label.Location = New System.Drawing.Point(0, 3)
    Me.uxtxtNombreCorto.Label.Name = "uxlblEtiqueta"
    Me.uxtxtNombreCorto.Label.Size = New System.Drawing.Size(71, 13)
    Me.uxtxtNombreCorto.Label.TabIndex = 0
    Me.uxtxtNombreCorto.Label.Text = "Nombre corto"
    Me.uxtxtNombreCorto.Location = New System.Drawing.Point(8, 41)
    Me.uxtxtNombreCorto.MargenPanelControles = -15
    Me.uxtxtNombreCorto.Margin = New System.Windows.Forms.Padding(0)
    Me.uxtxtNombreCorto.MinimumSize = New System.Drawing.Size(0, 24)
    Me.uxtxtNombreCorto.Name = "uxtxtNombreCorto"
    Me.uxtxtNombreCorto.NombreCampo = "NombreCorto"
    Me.uxtxtNombreCorto.NombreParametro = "@NombreCorto"
    Me.uxtxtNombreCorto.Size = New System.Drawing.Size(296, 24)
    Me.uxtxtNombreCorto.TabIndex = 1
    Me.uxtxtNombreCorto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    Me.uxtxtNombreCorto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
    '
    'uxtxtNombre
    '
    Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
    Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
    Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
    Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.Norma
    Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Etiqueta
    Me.uxtxtNombre.Formato = Nothing
    '
    'uxtxtNombre.Label
    '
    Me.uxtxtNombre.Label.AutoSize = True
    Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
    Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
    Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
    Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
    Me.uxtxtNombre.Label.TabIndex = 0
    Me.uxtxtNombre.Label.Text = "Nombre"
    Me.uxtxtNombre.Location = New System.Drawing.Point(8, 17)
    Me.uxtxtNombre.MargenPanelControles = -15
    Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
    Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
    Me.uxtxtNombre.Name = "uxtxtNombre"
    Me.uxtxtNombre.NombreCampo = "Nombre"
    Me.uxtxtNombre.NombreParametro = "@Nombre"
    Me.uxtxtNombre.Size = New System.Drawing.Size(296, 24)
    Me.uxtxtNombre.TabIndex = 0
    Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
    Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
    '
    'uxlblSimboloConversion
    '
    Me.uxlblSimboloConversion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.uxlblSimboloConversion.AutoSize = True
    Me.uxlblSimboloConversion.Location = New System.Drawing.Point(198, 70)
    Me.uxlblSimboloConversion.Name = "uxlblSimboloConversion"
    Me.uxlblSimboloConversion.Size = New System.Drawing.Size(0, 13)
    Me.uxlblSimboloConversion.TabIndex = 5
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
    'MonedasModiForm
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BotonGuardar = Me.uxbtnGuardar
    Me.BotonSalir = Me.uxbtnSalir
    Me.ClientSize = New System.Drawing.Size(344, 307)
    Me.Controls.Add(Me.uxGroupBox)
    Me.Controls.Add(Me.uxbtnGuardar)
    Me.Controls.Add(Me.uxbtnSalir)
    Me.DoubleBuffered = True
    Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.InformacionInformes.CampoEmail = Nothing
    Me.InformacionInformes.CampoIdentificador = Nothing
    Me.InformacionInformes.FiltroComboSociedad = Nothing
    Me.MinimumSize = New System.Drawing.Size(350, 345)
    Me.Name = "MonedasModiForm"
    Me.NombreId = "@IdMoneda"
    Me.NombreIdRegistro = "IdMoneda"
    Me.ProcDelete = "up_Monedas_Delete"
    Me.ProcInsert = "up_Monedas_Insert"
    Me.ProcSelect = "up_Monedas_Select"
    Me.ProcUpdate = "up_Monedas_Update"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Tag = "Dinero16"
    Me.Text = "Añadir / modificar monedas"
    Me.UsarNuevaBarra = True
    CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
    Me.uxGroupBox.ResumeLayout(False)
    Me.uxGroupBox.PerformLayout()
    CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
  Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
  Friend WithEvents uxGroupBox As System.Windows.Forms.GroupBox
  Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
  Friend WithEvents uxMenuGrid As Recursos.MenuGrid
  Friend WithEvents uxlblSimboloConversion As System.Windows.Forms.Label
  Friend WithEvents uxtxtNombreCorto As Recursos.LabelText
  Friend WithEvents uxtxtNombre As Recursos.LabelText
  Friend WithEvents uxpckFechaConversion As Recursos.LabelDate
  Friend WithEvents uxnudConversion As Recursos.LabelNumeric
  Friend WithEvents uxtxtSimbolo As Recursos.LabelText
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents LabelNumeric2 As Recursos.LabelNumeric
  Friend WithEvents LabelNumeric1 As Recursos.LabelNumeric

End Class
