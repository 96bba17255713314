<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UnidadesMedidaModiForm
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
        Dim CustomTableRow1 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow2 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxgbxEquivalencias = New System.Windows.Forms.GroupBox
        Me.uxchkCalcular = New System.Windows.Forms.CheckBox
        Me.uxnudValor = New Recursos.LabelNumeric
        Me.uxcmbConversionFinal = New Recursos.LabelCombo
        Me.uxcmbConversionInicial = New Recursos.LabelCombo
        Me.uxgrdConversiones = New System.Windows.Forms.DataGridView
        Me.uxColumnIdConversion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdUnidadMedidaInicial = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdUnidadMedida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombreUnidadMedida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFactorConversion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFactorConversionInverso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnResultado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnResultadoInverso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombreUnidadMedidaConvertida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxcmbTipo = New Recursos.LabelCombo
        Me.uxtxtSimbolo = New Recursos.LabelText
        Me.uxtxtNombre = New Recursos.LabelText
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxcmbPorDefecto = New Recursos.LabelCombo
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.uxgbxEquivalencias.SuspendLayout()
        CType(Me.uxgrdConversiones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(365, 452)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(431, 452)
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
        Me.uxgbx.Controls.Add(Me.uxcmbPorDefecto)
        Me.uxgbx.Controls.Add(Me.uxgbxEquivalencias)
        Me.uxgbx.Controls.Add(Me.uxcmbTipo)
        Me.uxgbx.Controls.Add(Me.uxtxtSimbolo)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(485, 474)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la unidad de medida"
        '
        'uxgbxEquivalencias
        '
        Me.uxgbxEquivalencias.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxEquivalencias.Controls.Add(Me.uxchkCalcular)
        Me.uxgbxEquivalencias.Controls.Add(Me.uxnudValor)
        Me.uxgbxEquivalencias.Controls.Add(Me.uxcmbConversionFinal)
        Me.uxgbxEquivalencias.Controls.Add(Me.uxcmbConversionInicial)
        Me.uxgbxEquivalencias.Controls.Add(Me.uxgrdConversiones)
        Me.uxgbxEquivalencias.Location = New System.Drawing.Point(15, 125)
        Me.uxgbxEquivalencias.Name = "uxgbxEquivalencias"
        Me.uxgbxEquivalencias.Size = New System.Drawing.Size(463, 343)
        Me.uxgbxEquivalencias.TabIndex = 3
        Me.uxgbxEquivalencias.TabStop = False
        Me.uxgbxEquivalencias.Text = "Equivalencias"
        '
        'uxchkCalcular
        '
        Me.uxchkCalcular.AutoSize = True
        Me.uxchkCalcular.Location = New System.Drawing.Point(17, 20)
        Me.uxchkCalcular.Name = "uxchkCalcular"
        Me.uxchkCalcular.Size = New System.Drawing.Size(71, 17)
        Me.uxchkCalcular.TabIndex = 0
        Me.uxchkCalcular.Text = "Convertir"
        Me.uxchkCalcular.UseVisualStyleBackColor = True
        '
        'uxnudValor
        '
        Me.uxnudValor.AutoCubrir = False
        Me.uxnudValor.AutoGuardar = False
        Me.uxnudValor.BackColor = System.Drawing.Color.Transparent
        Me.uxnudValor.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudValor.DecimalPlaces = 4
        Me.uxnudValor.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudValor.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudValor.IgnorarBorrarValor = True
        Me.uxnudValor.IgnorarMantenerDatos = True
        Me.uxnudValor.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudValor.Label.AutoSize = True
        Me.uxnudValor.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudValor.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxnudValor.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudValor.Label.Name = "uxlblEtiqueta"
        Me.uxnudValor.Label.Size = New System.Drawing.Size(13, 13)
        Me.uxnudValor.Label.TabIndex = 0
        Me.uxnudValor.Label.Text = "="
        Me.uxnudValor.Location = New System.Drawing.Point(176, 39)
        Me.uxnudValor.MantenerDatosParaSiguienteRegistro = False
        Me.uxnudValor.MargenPanelControles = -95
        Me.uxnudValor.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudValor.Maximum = New Decimal(New Integer() {1569325055, 23283064, 0, 0})
        Me.uxnudValor.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudValor.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudValor.Name = "uxnudValor"
        Me.uxnudValor.NombreCampo = Nothing
        Me.uxnudValor.NombreParametro = Nothing
        Me.uxnudValor.Size = New System.Drawing.Size(95, 25)
        Me.uxnudValor.TabIndex = 2
        Me.uxnudValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudValor.ThousandsSeparator = False
        Me.uxnudValor.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.uxnudValor.Visible = False
        '
        'uxcmbConversionFinal
        '
        Me.uxcmbConversionFinal.AutoCubrir = False
        Me.uxcmbConversionFinal.AutoGuardar = False
        Me.uxcmbConversionFinal.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbConversionFinal.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbConversionFinal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbConversionFinal.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbConversionFinal.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbConversionFinal.IgnorarBorrarValor = True
        Me.uxcmbConversionFinal.IgnorarMantenerDatos = True
        Me.uxcmbConversionFinal.Label.AutoSize = True
        Me.uxcmbConversionFinal.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbConversionFinal.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbConversionFinal.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbConversionFinal.Label.Name = "uxlblEtiqueta"
        Me.uxcmbConversionFinal.Label.Size = New System.Drawing.Size(10, 13)
        Me.uxcmbConversionFinal.Label.TabIndex = 0
        Me.uxcmbConversionFinal.Label.Text = " "
        Me.uxcmbConversionFinal.Location = New System.Drawing.Point(280, 39)
        Me.uxcmbConversionFinal.MantenerDatosParaSiguienteRegistro = False
        Me.uxcmbConversionFinal.MargenPanelControles = -110
        Me.uxcmbConversionFinal.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbConversionFinal.MiembroMostrar = "Nombre"
        Me.uxcmbConversionFinal.MiembroValor = "IdUnidadMedida"
        Me.uxcmbConversionFinal.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbConversionFinal.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.SinSeleccion
        Me.uxcmbConversionFinal.Name = "uxcmbConversionFinal"
        Me.uxcmbConversionFinal.NombreCampo = Nothing
        Me.uxcmbConversionFinal.NombreParametro = Nothing
        Me.uxcmbConversionFinal.ProcSelect = "up_UnidadesMedida_Select"
        Me.uxcmbConversionFinal.Size = New System.Drawing.Size(139, 25)
        Me.uxcmbConversionFinal.TabIndex = 3
        Me.uxcmbConversionFinal.UsarComboEscribe = True
        Me.uxcmbConversionFinal.Visible = False
        '
        'uxcmbConversionInicial
        '
        Me.uxcmbConversionInicial.AutoCubrir = False
        Me.uxcmbConversionInicial.AutoGuardar = False
        Me.uxcmbConversionInicial.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbConversionInicial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbConversionInicial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbConversionInicial.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbConversionInicial.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbConversionInicial.IgnorarBorrarValor = True
        Me.uxcmbConversionInicial.IgnorarMantenerDatos = True
        Me.uxcmbConversionInicial.Label.AutoSize = True
        Me.uxcmbConversionInicial.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbConversionInicial.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbConversionInicial.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbConversionInicial.Label.Name = "uxlblEtiqueta"
        Me.uxcmbConversionInicial.Label.Size = New System.Drawing.Size(13, 13)
        Me.uxcmbConversionInicial.Label.TabIndex = 0
        Me.uxcmbConversionInicial.Label.Text = "1"
        Me.uxcmbConversionInicial.Location = New System.Drawing.Point(17, 39)
        Me.uxcmbConversionInicial.MantenerDatosParaSiguienteRegistro = False
        Me.uxcmbConversionInicial.MargenPanelControles = -100
        Me.uxcmbConversionInicial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbConversionInicial.MiembroMostrar = "Nombre"
        Me.uxcmbConversionInicial.MiembroValor = "IdUnidadMedida"
        Me.uxcmbConversionInicial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbConversionInicial.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.SinSeleccion
        Me.uxcmbConversionInicial.Name = "uxcmbConversionInicial"
        Me.uxcmbConversionInicial.NombreCampo = Nothing
        Me.uxcmbConversionInicial.NombreParametro = Nothing
        Me.uxcmbConversionInicial.ProcSelect = "up_UnidadesMedida_Select"
        Me.uxcmbConversionInicial.Size = New System.Drawing.Size(149, 25)
        Me.uxcmbConversionInicial.TabIndex = 1
        Me.uxcmbConversionInicial.UsarComboEscribe = True
        Me.uxcmbConversionInicial.Visible = False
        '
        'uxgrdConversiones
        '
        Me.uxgrdConversiones.AllowUserToAddRows = False
        Me.uxgrdConversiones.AllowUserToDeleteRows = False
        Me.uxgrdConversiones.AllowUserToResizeRows = False
        Me.uxgrdConversiones.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdConversiones.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdConversiones.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdConversion, Me.uxColumnIdUnidadMedidaInicial, Me.uxColumnIdUnidadMedida, Me.uxColumnNombreUnidadMedida, Me.uxColumnFactorConversion, Me.uxColumnFactorConversionInverso, Me.uxColumnResultado, Me.uxColumnResultadoInverso, Me.uxColumnNombreUnidadMedidaConvertida})
        Me.uxgrdConversiones.Location = New System.Drawing.Point(17, 67)
        Me.uxgrdConversiones.Name = "uxgrdConversiones"
        Me.uxgrdConversiones.RowHeadersWidth = 4
        Me.uxgrdConversiones.Size = New System.Drawing.Size(428, 270)
        Me.uxgrdConversiones.TabIndex = 4
        '
        'uxColumnIdConversion
        '
        Me.uxColumnIdConversion.DataPropertyName = "IdConversion"
        Me.uxColumnIdConversion.HeaderText = "IdConversion"
        Me.uxColumnIdConversion.Name = "uxColumnIdConversion"
        Me.uxColumnIdConversion.Visible = False
        '
        'uxColumnIdUnidadMedidaInicial
        '
        Me.uxColumnIdUnidadMedidaInicial.DataPropertyName = "IdUnidadMedidaInicial"
        Me.uxColumnIdUnidadMedidaInicial.HeaderText = "IdUnidadMedidaInicial"
        Me.uxColumnIdUnidadMedidaInicial.Name = "uxColumnIdUnidadMedidaInicial"
        Me.uxColumnIdUnidadMedidaInicial.Visible = False
        '
        'uxColumnIdUnidadMedida
        '
        Me.uxColumnIdUnidadMedida.DataPropertyName = "IdUnidadMedida"
        Me.uxColumnIdUnidadMedida.HeaderText = "IdUnidadMedida"
        Me.uxColumnIdUnidadMedida.Name = "uxColumnIdUnidadMedida"
        Me.uxColumnIdUnidadMedida.Visible = False
        '
        'uxColumnNombreUnidadMedida
        '
        Me.uxColumnNombreUnidadMedida.DataPropertyName = "NombreUnidadMedida"
        Me.uxColumnNombreUnidadMedida.HeaderText = "Unidad"
        Me.uxColumnNombreUnidadMedida.Name = "uxColumnNombreUnidadMedida"
        '
        'uxColumnFactorConversion
        '
        Me.uxColumnFactorConversion.DataPropertyName = "FactorConversion"
        Me.uxColumnFactorConversion.HeaderText = "FactorConversion"
        Me.uxColumnFactorConversion.Name = "uxColumnFactorConversion"
        Me.uxColumnFactorConversion.Visible = False
        '
        'uxColumnFactorConversionInverso
        '
        Me.uxColumnFactorConversionInverso.DataPropertyName = "FactorConversionInverso"
        Me.uxColumnFactorConversionInverso.HeaderText = "FactorConversionInverso"
        Me.uxColumnFactorConversionInverso.Name = "uxColumnFactorConversionInverso"
        Me.uxColumnFactorConversionInverso.Visible = False
        '
        'uxColumnResultado
        '
        Me.uxColumnResultado.DataPropertyName = "Resultado"
        Me.uxColumnResultado.HeaderText = "Equivale"
        Me.uxColumnResultado.Name = "uxColumnResultado"
        '
        'uxColumnResultadoInverso
        '
        Me.uxColumnResultadoInverso.DataPropertyName = "ResultadoInverso"
        Me.uxColumnResultadoInverso.HeaderText = "EquivaleInverso"
        Me.uxColumnResultadoInverso.Name = "uxColumnResultadoInverso"
        Me.uxColumnResultadoInverso.Visible = False
        '
        'uxColumnNombreUnidadMedidaConvertida
        '
        Me.uxColumnNombreUnidadMedidaConvertida.DataPropertyName = "NombreUnidadMedidaConvertida"
        Me.uxColumnNombreUnidadMedidaConvertida.HeaderText = "Unidad final"
        Me.uxColumnNombreUnidadMedidaConvertida.Name = "uxColumnNombreUnidadMedidaConvertida"
        '
        'uxcmbTipo
        '
        Me.uxcmbTipo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipo.AutoCargarDatos = True
        Me.uxcmbTipo.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipo.Label.AutoSize = True
        Me.uxcmbTipo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipo.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipo.Label.TabIndex = 0
        Me.uxcmbTipo.Label.Text = "Tipo unidad medida"
        Me.uxcmbTipo.Location = New System.Drawing.Point(19, 74)
        Me.uxcmbTipo.MargenPanelControles = 0
        Me.uxcmbTipo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipo.MiembroMostrar = "Nombre"
        Me.uxcmbTipo.MiembroValor = "IdTipo"
        Me.uxcmbTipo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.SinSeleccion
        Me.uxcmbTipo.Name = "uxcmbTipo"
        Me.uxcmbTipo.NombreCampo = "IdTipo"
        Me.uxcmbTipo.NombreParametro = "@IdTipo"
        Me.uxcmbTipo.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxcmbTipo.ProcSelect = "up_Tipos_Select"
        Me.uxcmbTipo.Size = New System.Drawing.Size(426, 24)
        Me.uxcmbTipo.TabIndex = 2
        Me.uxcmbTipo.UsarComboEscribe = True
        '
        'uxtxtSimbolo
        '
        Me.uxtxtSimbolo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtSimbolo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtSimbolo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtSimbolo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtSimbolo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtSimbolo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtSimbolo.Formato = Nothing
        Me.uxtxtSimbolo.Label.AutoSize = True
        Me.uxtxtSimbolo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtSimbolo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtSimbolo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtSimbolo.Label.Name = "uxlblEtiqueta"
        Me.uxtxtSimbolo.Label.Size = New System.Drawing.Size(46, 13)
        Me.uxtxtSimbolo.Label.TabIndex = 0
        Me.uxtxtSimbolo.Label.Text = "Símbolo"
        Me.uxtxtSimbolo.Location = New System.Drawing.Point(19, 50)
        Me.uxtxtSimbolo.MargenPanelControles = 0
        Me.uxtxtSimbolo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtSimbolo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtSimbolo.Name = "uxtxtSimbolo"
        Me.uxtxtSimbolo.NombreCampo = "Simbolo"
        Me.uxtxtSimbolo.NombreParametro = "@Simbolo"
        Me.uxtxtSimbolo.Size = New System.Drawing.Size(426, 24)
        Me.uxtxtSimbolo.TabIndex = 1
        Me.uxtxtSimbolo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtSimbolo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Entero
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.uxtxtNombre.Location = New System.Drawing.Point(19, 26)
        Me.uxtxtNombre.MargenPanelControles = 0
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(426, 24)
        Me.uxtxtNombre.TabIndex = 0
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Entero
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
        'uxcmbPorDefecto
        '
        Me.uxcmbPorDefecto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbPorDefecto.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPorDefecto.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow1.Nombre = "No"
        CustomTableRow1.Valor = 0
        CustomTableRow2.Nombre = "Sí"
        CustomTableRow2.Valor = 1
        Me.uxcmbPorDefecto.CustomTable.Add(CustomTableRow1)
        Me.uxcmbPorDefecto.CustomTable.Add(CustomTableRow2)
        Me.uxcmbPorDefecto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbPorDefecto.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbPorDefecto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbPorDefecto.Label.AutoSize = True
        Me.uxcmbPorDefecto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPorDefecto.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbPorDefecto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPorDefecto.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPorDefecto.Label.Size = New System.Drawing.Size(62, 13)
        Me.uxcmbPorDefecto.Label.TabIndex = 0
        Me.uxcmbPorDefecto.Label.Text = "Por defecto"
        Me.uxcmbPorDefecto.Location = New System.Drawing.Point(19, 98)
        Me.uxcmbPorDefecto.MargenPanelControles = 0
        Me.uxcmbPorDefecto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPorDefecto.MiembroMostrar = "Nombre"
        Me.uxcmbPorDefecto.MiembroValor = "IdTipo"
        Me.uxcmbPorDefecto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPorDefecto.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.SinSeleccion
        Me.uxcmbPorDefecto.Name = "uxcmbPorDefecto"
        Me.uxcmbPorDefecto.NombreCampo = "PorDefecto"
        Me.uxcmbPorDefecto.NombreParametro = "@PorDefecto"
        Me.uxcmbPorDefecto.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxcmbPorDefecto.ProcSelect = "up_Tipos_Select"
        Me.uxcmbPorDefecto.Size = New System.Drawing.Size(162, 24)
        Me.uxcmbPorDefecto.TabIndex = 4
        Me.uxcmbPorDefecto.UsarComboEscribe = True
        Me.uxcmbPorDefecto.UsarCustomTable = True
        '
        'UnidadesMedidaModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(496, 510)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "UnidadesMedidaModiForm"
        Me.NombreId = "@IdUnidadMedida"
        Me.NombreIdRegistro = "IdUnidadMedida"
        Me.ProcDelete = "up_UnidadesMedida_Delete"
        Me.ProcInsert = "up_UnidadesMedida_Insert"
        Me.ProcSelect = "up_UnidadesMedida_Select"
        Me.ProcUpdate = "up_UnidadesMedida_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Regla16"
        Me.Text = "Añadir / modificar unidad de medida"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbxEquivalencias.ResumeLayout(False)
        Me.uxgbxEquivalencias.PerformLayout()
        CType(Me.uxgrdConversiones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Protected WithEvents uxbtnSalir As System.Windows.Forms.Button
    Protected WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Protected WithEvents uxgbx As System.Windows.Forms.GroupBox
    Protected WithEvents uxcmbTipo As Recursos.LabelCombo
    Protected WithEvents uxtxtSimbolo As Recursos.LabelText
    Protected WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxgbxEquivalencias As System.Windows.Forms.GroupBox
    Friend WithEvents uxnudValor As Recursos.LabelNumeric
    Friend WithEvents uxcmbConversionFinal As Recursos.LabelCombo
    Friend WithEvents uxcmbConversionInicial As Recursos.LabelCombo
    Friend WithEvents uxgrdConversiones As System.Windows.Forms.DataGridView
    Friend WithEvents uxchkCalcular As System.Windows.Forms.CheckBox
    Friend WithEvents uxColumnIdConversion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdUnidadMedidaInicial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdUnidadMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreUnidadMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFactorConversion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFactorConversionInverso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnResultado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnResultadoInverso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreUnidadMedidaConvertida As System.Windows.Forms.DataGridViewTextBoxColumn
    Protected WithEvents uxcmbPorDefecto As Recursos.LabelCombo
End Class
