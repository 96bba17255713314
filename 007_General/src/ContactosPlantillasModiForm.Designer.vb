<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContactosPlantillasModiForm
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
        Dim uxToolTipGuardar As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim uxToolTipSalir As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxpckHora = New System.Windows.Forms.DateTimePicker
        Me.uxnudIntervalo = New Recursos.LabelNumeric
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.uxchkDomingo = New System.Windows.Forms.CheckBox
        Me.uxchkSabado = New System.Windows.Forms.CheckBox
        Me.uxchkViernes = New System.Windows.Forms.CheckBox
        Me.uxchkJueves = New System.Windows.Forms.CheckBox
        Me.uxchkMiercoles = New System.Windows.Forms.CheckBox
        Me.uxchkMartes = New System.Windows.Forms.CheckBox
        Me.uxchkLunes = New System.Windows.Forms.CheckBox
        Me.uxgrdFechas = New System.Windows.Forms.DataGridView
        Me.uxColumnCabeceras = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxColumnIdContactoPlantillaTipo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdContactoPlantilla = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoPropietarioRealizador = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdPropietarioRealizador = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoRealizador = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombrePropietarioRealizador = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxbtnAñadir = New System.Windows.Forms.Button
        Me.uxbtnEliminar = New System.Windows.Forms.Button
        Me.uxcmbTipoPropietario_Realizador = New Recursos.LabelCombo
        Me.uxfndPropietario_Realizador = New Recursos.LabelBuscar
        Me.uxtxtNombre = New Recursos.LabelText
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxgrdFechas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(897, 639)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(963, 639)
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
        Me.uxgbx.Controls.Add(Me.uxpckHora)
        Me.uxgbx.Controls.Add(Me.uxnudIntervalo)
        Me.uxgbx.Controls.Add(Me.Label8)
        Me.uxgbx.Controls.Add(Me.Label7)
        Me.uxgbx.Controls.Add(Me.Label6)
        Me.uxgbx.Controls.Add(Me.Label5)
        Me.uxgbx.Controls.Add(Me.Label4)
        Me.uxgbx.Controls.Add(Me.Label3)
        Me.uxgbx.Controls.Add(Me.Label2)
        Me.uxgbx.Controls.Add(Me.Label1)
        Me.uxgbx.Controls.Add(Me.uxchkDomingo)
        Me.uxgbx.Controls.Add(Me.uxchkSabado)
        Me.uxgbx.Controls.Add(Me.uxchkViernes)
        Me.uxgbx.Controls.Add(Me.uxchkJueves)
        Me.uxgbx.Controls.Add(Me.uxchkMiercoles)
        Me.uxgbx.Controls.Add(Me.uxchkMartes)
        Me.uxgbx.Controls.Add(Me.uxchkLunes)
        Me.uxgbx.Controls.Add(Me.uxgrdFechas)
        Me.uxgbx.Controls.Add(Me.uxgrd)
        Me.uxgbx.Controls.Add(Me.uxbtnAñadir)
        Me.uxgbx.Controls.Add(Me.uxbtnEliminar)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoPropietario_Realizador)
        Me.uxgbx.Controls.Add(Me.uxfndPropietario_Realizador)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(1017, 629)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la plantilla del contacto"
        '
        'uxpckHora
        '
        Me.uxpckHora.CustomFormat = "HH:mm"
        Me.uxpckHora.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.uxpckHora.Location = New System.Drawing.Point(898, 539)
        Me.uxpckHora.Name = "uxpckHora"
        Me.uxpckHora.ShowUpDown = True
        Me.uxpckHora.Size = New System.Drawing.Size(53, 21)
        Me.uxpckHora.TabIndex = 44
        Me.uxpckHora.Visible = False
        '
        'uxnudIntervalo
        '
        Me.uxnudIntervalo.AutoCubrir = False
        Me.uxnudIntervalo.BackColor = System.Drawing.Color.Transparent
        Me.uxnudIntervalo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudIntervalo.DecimalPlaces = 0
        Me.uxnudIntervalo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudIntervalo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudIntervalo.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudIntervalo.Label.AutoSize = True
        Me.uxnudIntervalo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudIntervalo.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudIntervalo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudIntervalo.Label.Name = "uxlblEtiqueta"
        Me.uxnudIntervalo.Label.Size = New System.Drawing.Size(110, 13)
        Me.uxnudIntervalo.Label.TabIndex = 0
        Me.uxnudIntervalo.Label.Text = "Intervalo de llamadas"
        Me.uxnudIntervalo.Location = New System.Drawing.Point(410, 554)
        Me.uxnudIntervalo.MargenPanelControles = 0
        Me.uxnudIntervalo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudIntervalo.Maximum = New Decimal(New Integer() {2147483646, 0, 0, 0})
        Me.uxnudIntervalo.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudIntervalo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudIntervalo.Name = "uxnudIntervalo"
        Me.uxnudIntervalo.NombreCampo = "Intervalo"
        Me.uxnudIntervalo.NombreParametro = "@Intervalo"
        Me.uxnudIntervalo.Size = New System.Drawing.Size(163, 24)
        Me.uxnudIntervalo.TabIndex = 43
        Me.uxnudIntervalo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudIntervalo.ThousandsSeparator = False
        Me.uxnudIntervalo.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(323, 547)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(14, 13)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = "D"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(290, 548)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 13)
        Me.Label7.TabIndex = 40
        Me.Label7.Text = "S"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(256, 548)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "V"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(226, 547)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(12, 13)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "J"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(191, 547)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "X"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(155, 547)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 13)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "M"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(122, 547)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(12, 13)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "L"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(28, 564)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Día de la semana"
        '
        'uxchkDomingo
        '
        Me.uxchkDomingo.AutoSize = True
        Me.uxchkDomingo.Location = New System.Drawing.Point(322, 564)
        Me.uxchkDomingo.Name = "uxchkDomingo"
        Me.uxchkDomingo.Size = New System.Drawing.Size(15, 14)
        Me.uxchkDomingo.TabIndex = 33
        Me.uxchkDomingo.UseVisualStyleBackColor = True
        '
        'uxchkSabado
        '
        Me.uxchkSabado.AutoSize = True
        Me.uxchkSabado.Location = New System.Drawing.Point(289, 564)
        Me.uxchkSabado.Name = "uxchkSabado"
        Me.uxchkSabado.Size = New System.Drawing.Size(15, 14)
        Me.uxchkSabado.TabIndex = 32
        Me.uxchkSabado.UseVisualStyleBackColor = True
        '
        'uxchkViernes
        '
        Me.uxchkViernes.AutoSize = True
        Me.uxchkViernes.Location = New System.Drawing.Point(255, 564)
        Me.uxchkViernes.Name = "uxchkViernes"
        Me.uxchkViernes.Size = New System.Drawing.Size(15, 14)
        Me.uxchkViernes.TabIndex = 31
        Me.uxchkViernes.UseVisualStyleBackColor = True
        '
        'uxchkJueves
        '
        Me.uxchkJueves.AutoSize = True
        Me.uxchkJueves.Location = New System.Drawing.Point(225, 564)
        Me.uxchkJueves.Name = "uxchkJueves"
        Me.uxchkJueves.Size = New System.Drawing.Size(15, 14)
        Me.uxchkJueves.TabIndex = 30
        Me.uxchkJueves.UseVisualStyleBackColor = True
        '
        'uxchkMiercoles
        '
        Me.uxchkMiercoles.AutoSize = True
        Me.uxchkMiercoles.Location = New System.Drawing.Point(190, 564)
        Me.uxchkMiercoles.Name = "uxchkMiercoles"
        Me.uxchkMiercoles.Size = New System.Drawing.Size(15, 14)
        Me.uxchkMiercoles.TabIndex = 29
        Me.uxchkMiercoles.UseVisualStyleBackColor = True
        '
        'uxchkMartes
        '
        Me.uxchkMartes.AutoSize = True
        Me.uxchkMartes.Location = New System.Drawing.Point(155, 564)
        Me.uxchkMartes.Name = "uxchkMartes"
        Me.uxchkMartes.Size = New System.Drawing.Size(15, 14)
        Me.uxchkMartes.TabIndex = 28
        Me.uxchkMartes.UseVisualStyleBackColor = True
        '
        'uxchkLunes
        '
        Me.uxchkLunes.AutoSize = True
        Me.uxchkLunes.Location = New System.Drawing.Point(120, 564)
        Me.uxchkLunes.Name = "uxchkLunes"
        Me.uxchkLunes.Size = New System.Drawing.Size(15, 14)
        Me.uxchkLunes.TabIndex = 27
        Me.uxchkLunes.UseVisualStyleBackColor = True
        '
        'uxgrdFechas
        '
        Me.uxgrdFechas.AllowUserToAddRows = False
        Me.uxgrdFechas.AllowUserToDeleteRows = False
        Me.uxgrdFechas.AllowUserToResizeRows = False
        Me.uxgrdFechas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdFechas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdFechas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnCabeceras})
        Me.uxgrdFechas.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdFechas.Location = New System.Drawing.Point(15, 316)
        Me.uxgrdFechas.Name = "uxgrdFechas"
        Me.uxgrdFechas.ReadOnly = True
        Me.uxgrdFechas.Size = New System.Drawing.Size(995, 202)
        Me.uxgrdFechas.TabIndex = 26
        '
        'uxColumnCabeceras
        '
        Me.uxColumnCabeceras.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.uxColumnCabeceras.HeaderText = ""
        Me.uxColumnCabeceras.Name = "uxColumnCabeceras"
        Me.uxColumnCabeceras.ReadOnly = True
        Me.uxColumnCabeceras.Width = 19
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdContactoPlantillaTipo, Me.uxColumnIdContactoPlantilla, Me.uxColumnIdTipoPropietarioRealizador, Me.uxColumnIdPropietarioRealizador, Me.uxColumnTipoRealizador, Me.uxColumnNombrePropietarioRealizador})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(15, 98)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(996, 198)
        Me.uxgrd.TabIndex = 25
        '
        'uxColumnIdContactoPlantillaTipo
        '
        Me.uxColumnIdContactoPlantillaTipo.DataPropertyName = "IdContactoPlantillaTipo"
        Me.uxColumnIdContactoPlantillaTipo.HeaderText = "IdContactoPlantillaTipo"
        Me.uxColumnIdContactoPlantillaTipo.Name = "uxColumnIdContactoPlantillaTipo"
        Me.uxColumnIdContactoPlantillaTipo.ReadOnly = True
        Me.uxColumnIdContactoPlantillaTipo.Visible = False
        '
        'uxColumnIdContactoPlantilla
        '
        Me.uxColumnIdContactoPlantilla.DataPropertyName = "IdContactoPlantilla"
        Me.uxColumnIdContactoPlantilla.HeaderText = "IdContactoPlantilla"
        Me.uxColumnIdContactoPlantilla.Name = "uxColumnIdContactoPlantilla"
        Me.uxColumnIdContactoPlantilla.ReadOnly = True
        Me.uxColumnIdContactoPlantilla.Visible = False
        '
        'uxColumnIdTipoPropietarioRealizador
        '
        Me.uxColumnIdTipoPropietarioRealizador.DataPropertyName = "IdTipoPropietarioRealizador"
        Me.uxColumnIdTipoPropietarioRealizador.HeaderText = "IdTipoPropietarioRealizador"
        Me.uxColumnIdTipoPropietarioRealizador.Name = "uxColumnIdTipoPropietarioRealizador"
        Me.uxColumnIdTipoPropietarioRealizador.ReadOnly = True
        Me.uxColumnIdTipoPropietarioRealizador.Visible = False
        '
        'uxColumnIdPropietarioRealizador
        '
        Me.uxColumnIdPropietarioRealizador.DataPropertyName = "IdPropietarioRealizador"
        Me.uxColumnIdPropietarioRealizador.HeaderText = "IdPropietarioRealizador"
        Me.uxColumnIdPropietarioRealizador.Name = "uxColumnIdPropietarioRealizador"
        Me.uxColumnIdPropietarioRealizador.ReadOnly = True
        Me.uxColumnIdPropietarioRealizador.Visible = False
        '
        'uxColumnTipoRealizador
        '
        Me.uxColumnTipoRealizador.DataPropertyName = "NombreTipoPropietario"
        Me.uxColumnTipoRealizador.HeaderText = "Tipo de realizador"
        Me.uxColumnTipoRealizador.Name = "uxColumnTipoRealizador"
        Me.uxColumnTipoRealizador.ReadOnly = True
        '
        'uxColumnNombrePropietarioRealizador
        '
        Me.uxColumnNombrePropietarioRealizador.DataPropertyName = "NombrePropietarioRealizador"
        Me.uxColumnNombrePropietarioRealizador.HeaderText = "Realizador"
        Me.uxColumnNombrePropietarioRealizador.Name = "uxColumnNombrePropietarioRealizador"
        Me.uxColumnNombrePropietarioRealizador.ReadOnly = True
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(186, 208)
        '
        'uxbtnAñadir
        '
        Me.uxbtnAñadir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadir.Location = New System.Drawing.Point(955, 69)
        Me.uxbtnAñadir.Name = "uxbtnAñadir"
        Me.uxbtnAñadir.Size = New System.Drawing.Size(25, 23)
        Me.uxbtnAñadir.TabIndex = 23
        Me.uxbtnAñadir.Tag = "Anadir16"
        Me.uxbtnAñadir.UseVisualStyleBackColor = True
        '
        'uxbtnEliminar
        '
        Me.uxbtnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminar.Location = New System.Drawing.Point(987, 69)
        Me.uxbtnEliminar.Name = "uxbtnEliminar"
        Me.uxbtnEliminar.Size = New System.Drawing.Size(24, 23)
        Me.uxbtnEliminar.TabIndex = 24
        Me.uxbtnEliminar.Tag = "CheckNo16"
        Me.uxbtnEliminar.UseVisualStyleBackColor = True
        '
        'uxcmbTipoPropietario_Realizador
        '
        Me.uxcmbTipoPropietario_Realizador.AutoCargarDatos = True
        Me.uxcmbTipoPropietario_Realizador.AutoCubrir = False
        Me.uxcmbTipoPropietario_Realizador.AutoGuardar = False
        Me.uxcmbTipoPropietario_Realizador.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario_Realizador.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoPropietario_Realizador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoPropietario_Realizador.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoPropietario_Realizador.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoPropietario_Realizador.FormularioLink = Nothing
        Me.uxcmbTipoPropietario_Realizador.Label.AutoSize = True
        Me.uxcmbTipoPropietario_Realizador.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario_Realizador.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoPropietario_Realizador.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoPropietario_Realizador.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoPropietario_Realizador.Label.Size = New System.Drawing.Size(72, 13)
        Me.uxcmbTipoPropietario_Realizador.Label.TabIndex = 0
        Me.uxcmbTipoPropietario_Realizador.Label.Text = "Realizado por"
        Me.uxcmbTipoPropietario_Realizador.Location = New System.Drawing.Point(15, 68)
        Me.uxcmbTipoPropietario_Realizador.MargenPanelControles = -20
        Me.uxcmbTipoPropietario_Realizador.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoPropietario_Realizador.MiembroMostrar = "Nombre"
        Me.uxcmbTipoPropietario_Realizador.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoPropietario_Realizador.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoPropietario_Realizador.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Auto
        Me.uxcmbTipoPropietario_Realizador.Name = "uxcmbTipoPropietario_Realizador"
        Me.uxcmbTipoPropietario_Realizador.NombreCampo = "IdTipoPropietario"
        Me.uxcmbTipoPropietario_Realizador.NombreParametro = "@IdTipoPropietario"
        Me.uxcmbTipoPropietario_Realizador.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipo", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxcmbTipoPropietario_Realizador.ProcSelect = "up_ContactosTiposPropietarios_Select"
        Me.uxcmbTipoPropietario_Realizador.SeleccionarSiempre = True
        Me.uxcmbTipoPropietario_Realizador.Size = New System.Drawing.Size(236, 24)
        Me.uxcmbTipoPropietario_Realizador.TabIndex = 21
        Me.uxcmbTipoPropietario_Realizador.UsarComboEscribe = True
        '
        'uxfndPropietario_Realizador
        '
        Me.uxfndPropietario_Realizador.AnchoListBox = 0
        Me.uxfndPropietario_Realizador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndPropietario_Realizador.AutoCubrir = False
        Me.uxfndPropietario_Realizador.AutoGuardar = False
        Me.uxfndPropietario_Realizador.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario_Realizador.Buscador = True
        Me.uxfndPropietario_Realizador.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.CuandoSeVisualiza
        Me.uxfndPropietario_Realizador.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndPropietario_Realizador.ColorFoco = System.Drawing.SystemColors.Window
        Me.uxfndPropietario_Realizador.ControlEnlazado = Nothing
        Me.uxfndPropietario_Realizador.DataTable = Nothing
        Me.uxfndPropietario_Realizador.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndPropietario_Realizador.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndPropietario_Realizador.Habilitado = True
        Me.uxfndPropietario_Realizador.IgnorarAcentos = False
        Me.uxfndPropietario_Realizador.Label.AutoSize = True
        Me.uxfndPropietario_Realizador.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario_Realizador.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndPropietario_Realizador.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndPropietario_Realizador.Label.Name = "uxlblFiltro"
        Me.uxfndPropietario_Realizador.Label.Size = New System.Drawing.Size(57, 13)
        Me.uxfndPropietario_Realizador.Label.TabIndex = 0
        Me.uxfndPropietario_Realizador.Label.Text = "Realizador"
        Me.uxfndPropietario_Realizador.Location = New System.Drawing.Point(255, 68)
        Me.uxfndPropietario_Realizador.MargenPanelControles = -20
        Me.uxfndPropietario_Realizador.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndPropietario_Realizador.MiembroFiltrar = Nothing
        Me.uxfndPropietario_Realizador.MiembroMostrar = "Nombre"
        Me.uxfndPropietario_Realizador.MiembroValor = "IdCliente"
        Me.uxfndPropietario_Realizador.MiembroValorSecundario = Nothing
        Me.uxfndPropietario_Realizador.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndPropietario_Realizador.Name = "uxfndPropietario_Realizador"
        Me.uxfndPropietario_Realizador.NombreCampo = "IdPropietarioRealizador"
        Me.uxfndPropietario_Realizador.NombreCampoMostrar = "DatoPropietario"
        Me.uxfndPropietario_Realizador.NombreParametro = "@IdPropietarioRealizador"
        Me.uxfndPropietario_Realizador.NombreParametroFiltrado = "@Nombre"
        Me.uxfndPropietario_Realizador.ProcSelect = "up_FX_Select_Listado"
        Me.uxfndPropietario_Realizador.Size = New System.Drawing.Size(592, 24)
        Me.uxfndPropietario_Realizador.TabIndex = 22
        Me.uxfndPropietario_Realizador.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndPropietario_Realizador.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.Normal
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
        Me.uxtxtNombre.MargenPanelControles = -20
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(333, 24)
        Me.uxtxtNombre.TabIndex = 0
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'ContactosPlantillasModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1028, 697)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ContactosPlantillasModiForm"
        Me.NombreId = "@IdContactoPlantilla"
        Me.NombreIdRegistro = "IdContactoPlantilla"
        Me.ProcDelete = "up_ContactosPlantillas_Delete"
        Me.ProcInsert = "up_ContactosPlantillas_Insert"
        Me.ProcSelect = "up_ContactosPlantillas_Select"
        Me.ProcUpdate = "up_ContactosPlantillas_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Presupuesto16"
        Me.Text = "Añadir / modificar plantilla del contacto"
        uxToolTipGuardar.Control = Me.uxbtnGuardar
        uxToolTipGuardar.Texto = "Guarda los cambios realizados."
        uxToolTipSalir.Control = Me.uxbtnSalir
        uxToolTipSalir.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(uxToolTipGuardar)
        Me.ToolTipColeccion.Add(uxToolTipSalir)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbx.PerformLayout()
        CType(Me.uxgrdFechas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Public WithEvents uxcmbTipoPropietario_Realizador As Recursos.LabelCombo
    Public WithEvents uxfndPropietario_Realizador As Recursos.LabelBuscar
    Friend WithEvents uxbtnAñadir As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminar As System.Windows.Forms.Button
    Friend WithEvents uxgrdFechas As System.Windows.Forms.DataGridView
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxnudIntervalo As Recursos.LabelNumeric
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents uxchkDomingo As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkSabado As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkViernes As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkJueves As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkMiercoles As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkMartes As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkLunes As System.Windows.Forms.CheckBox
    Friend WithEvents uxColumnIdContactoPlantillaTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdContactoPlantilla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoPropietarioRealizador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPropietarioRealizador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoRealizador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombrePropietarioRealizador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCabeceras As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxpckHora As System.Windows.Forms.DateTimePicker
End Class
