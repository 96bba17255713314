<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContabilidadEjerciciosCierreDeshacerForm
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
        Dim DataGridViewCellStyle274 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle275 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle276 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle277 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle278 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle279 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ToolTipRow7 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow8 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxCierre = New System.Windows.Forms.GroupBox()
        Me.uxpckFechaFinCierre = New Recursos.LabelDate()
        Me.uxpckFechaInicioCierre = New Recursos.LabelDate()
        Me.uxtxtNumeroDigitosCierre = New Recursos.LabelText()
        Me.uxtxtAñoCierre = New Recursos.LabelText()
        Me.uxtxtNombreCierre = New Recursos.LabelText()
        Me.uxcmbSociedadCierre = New General.LabelComboSociedad()
        Me.uxgbxApertura = New System.Windows.Forms.GroupBox()
        Me.uxpckFechaFinApertura = New Recursos.LabelDate()
        Me.uxpckFechaInicioApertura = New Recursos.LabelDate()
        Me.uxtxtNumeroDigitosApertura = New Recursos.LabelText()
        Me.uxtxtAñoApertura = New Recursos.LabelText()
        Me.uxtxtNombreApertura = New Recursos.LabelText()
        Me.uxcmbSociedadApertura = New General.LabelComboSociedad()
        Me.uxtxtAviso = New System.Windows.Forms.Label()
        Me.uxtxtAviso2 = New System.Windows.Forms.Label()
        Me.uxtabCierre = New System.Windows.Forms.TabPage()
        Me.uxgrdCierre = New System.Windows.Forms.DataGridView()
        Me.uxColumnCierreHaber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCierreDebe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCierreCodigoCuentaContable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCierreDescripcionAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCierreFechaAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCierreNumeroAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxtabPYG = New System.Windows.Forms.TabPage()
        Me.uxgrdPYG = New System.Windows.Forms.DataGridView()
        Me.uxColumnPYGHaber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPYGDebe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPYGCodigoCuentaCotable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPYGDescripcionAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPYGFechaAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPYGNumeroAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxTabControl = New System.Windows.Forms.TabControl()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxCierre.SuspendLayout()
        Me.uxgbxApertura.SuspendLayout()
        Me.uxtabCierre.SuspendLayout()
        CType(Me.uxgrdCierre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxtabPYG.SuspendLayout()
        CType(Me.uxgrdPYG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxTabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(885, 674)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(951, 674)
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
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(198, 286)
        '
        'uxgbxCierre
        '
        Me.uxgbxCierre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxCierre.Controls.Add(Me.uxpckFechaFinCierre)
        Me.uxgbxCierre.Controls.Add(Me.uxpckFechaInicioCierre)
        Me.uxgbxCierre.Controls.Add(Me.uxtxtNumeroDigitosCierre)
        Me.uxgbxCierre.Controls.Add(Me.uxtxtAñoCierre)
        Me.uxgbxCierre.Controls.Add(Me.uxtxtNombreCierre)
        Me.uxgbxCierre.Controls.Add(Me.uxcmbSociedadCierre)
        Me.uxgbxCierre.Location = New System.Drawing.Point(8, 3)
        Me.uxgbxCierre.Name = "uxgbxCierre"
        Me.uxgbxCierre.Size = New System.Drawing.Size(1003, 74)
        Me.uxgbxCierre.TabIndex = 4
        Me.uxgbxCierre.TabStop = False
        Me.uxgbxCierre.Text = "Datos del ejercicio de cierre"
        '
        'uxpckFechaFinCierre
        '
        Me.uxpckFechaFinCierre.AutoGuardar = False
        Me.uxpckFechaFinCierre.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFinCierre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaFinCierre.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Nulo
        Me.uxpckFechaFinCierre.Enabled = False
        Me.uxpckFechaFinCierre.Estilo = Recursos.LabelBase.EstiloControl.LabelDefecto
        Me.uxpckFechaFinCierre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ControlEtiqueta
        Me.uxpckFechaFinCierre.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaFinCierre.Label.AutoSize = True
        Me.uxpckFechaFinCierre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFinCierre.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFechaFinCierre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaFinCierre.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaFinCierre.Label.Size = New System.Drawing.Size(66, 13)
        Me.uxpckFechaFinCierre.Label.TabIndex = 0
        Me.uxpckFechaFinCierre.Label.Text = "Fecha de fin"
        Me.uxpckFechaFinCierre.Location = New System.Drawing.Point(705, 41)
        Me.uxpckFechaFinCierre.MargenPanelControles = 0
        Me.uxpckFechaFinCierre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaFinCierre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaFinCierre.Name = "uxpckFechaFinCierre"
        Me.uxpckFechaFinCierre.NombreCampo = "FechaFin"
        Me.uxpckFechaFinCierre.NombreParametro = Nothing
        Me.uxpckFechaFinCierre.ShowCheckBox = False
        Me.uxpckFechaFinCierre.Size = New System.Drawing.Size(209, 24)
        Me.uxpckFechaFinCierre.TabIndex = 5
        '
        'uxpckFechaInicioCierre
        '
        Me.uxpckFechaInicioCierre.AutoGuardar = False
        Me.uxpckFechaInicioCierre.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaInicioCierre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaInicioCierre.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Nulo
        Me.uxpckFechaInicioCierre.Enabled = False
        Me.uxpckFechaInicioCierre.Estilo = Recursos.LabelBase.EstiloControl.LabelDefecto
        Me.uxpckFechaInicioCierre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ControlEtiqueta
        Me.uxpckFechaInicioCierre.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaInicioCierre.Label.AutoSize = True
        Me.uxpckFechaInicioCierre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaInicioCierre.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFechaInicioCierre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaInicioCierre.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaInicioCierre.Label.Size = New System.Drawing.Size(77, 13)
        Me.uxpckFechaInicioCierre.Label.TabIndex = 0
        Me.uxpckFechaInicioCierre.Label.Text = "Fecha de inicio"
        Me.uxpckFechaInicioCierre.Location = New System.Drawing.Point(705, 17)
        Me.uxpckFechaInicioCierre.MargenPanelControles = 0
        Me.uxpckFechaInicioCierre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaInicioCierre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaInicioCierre.Name = "uxpckFechaInicioCierre"
        Me.uxpckFechaInicioCierre.NombreCampo = "FechaInicio"
        Me.uxpckFechaInicioCierre.NombreParametro = Nothing
        Me.uxpckFechaInicioCierre.ShowCheckBox = False
        Me.uxpckFechaInicioCierre.Size = New System.Drawing.Size(209, 24)
        Me.uxpckFechaInicioCierre.TabIndex = 4
        '
        'uxtxtNumeroDigitosCierre
        '
        Me.uxtxtNumeroDigitosCierre.AutoGuardar = False
        Me.uxtxtNumeroDigitosCierre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNumeroDigitosCierre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNumeroDigitosCierre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNumeroDigitosCierre.Enabled = False
        Me.uxtxtNumeroDigitosCierre.Estilo = Recursos.LabelBase.EstiloControl.LabelDefecto
        Me.uxtxtNumeroDigitosCierre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ControlEtiqueta
        Me.uxtxtNumeroDigitosCierre.Formato = Nothing
        Me.uxtxtNumeroDigitosCierre.Label.AutoSize = True
        Me.uxtxtNumeroDigitosCierre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNumeroDigitosCierre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNumeroDigitosCierre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNumeroDigitosCierre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNumeroDigitosCierre.Label.Size = New System.Drawing.Size(108, 13)
        Me.uxtxtNumeroDigitosCierre.Label.TabIndex = 0
        Me.uxtxtNumeroDigitosCierre.Label.Text = "Nº díg. plan contable"
        Me.uxtxtNumeroDigitosCierre.Location = New System.Drawing.Point(425, 41)
        Me.uxtxtNumeroDigitosCierre.MargenPanelControles = 0
        Me.uxtxtNumeroDigitosCierre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNumeroDigitosCierre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNumeroDigitosCierre.Name = "uxtxtNumeroDigitosCierre"
        Me.uxtxtNumeroDigitosCierre.NombreCampo = "NumeroDigitosPlanContable"
        Me.uxtxtNumeroDigitosCierre.NombreParametro = Nothing
        Me.uxtxtNumeroDigitosCierre.Size = New System.Drawing.Size(250, 24)
        Me.uxtxtNumeroDigitosCierre.TabIndex = 3
        Me.uxtxtNumeroDigitosCierre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNumeroDigitosCierre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.CadenaTexto
        '
        'uxtxtAñoCierre
        '
        Me.uxtxtAñoCierre.AutoGuardar = False
        Me.uxtxtAñoCierre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtAñoCierre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtAñoCierre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtAñoCierre.Enabled = False
        Me.uxtxtAñoCierre.Estilo = Recursos.LabelBase.EstiloControl.LabelDefecto
        Me.uxtxtAñoCierre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ControlEtiqueta
        Me.uxtxtAñoCierre.Formato = Nothing
        Me.uxtxtAñoCierre.Label.AutoSize = True
        Me.uxtxtAñoCierre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtAñoCierre.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtAñoCierre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtAñoCierre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtAñoCierre.Label.Size = New System.Drawing.Size(26, 13)
        Me.uxtxtAñoCierre.Label.TabIndex = 0
        Me.uxtxtAñoCierre.Label.Text = "Año"
        Me.uxtxtAñoCierre.Location = New System.Drawing.Point(425, 17)
        Me.uxtxtAñoCierre.MargenPanelControles = 0
        Me.uxtxtAñoCierre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtAñoCierre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtAñoCierre.Name = "uxtxtAñoCierre"
        Me.uxtxtAñoCierre.NombreCampo = "Año"
        Me.uxtxtAñoCierre.NombreParametro = Nothing
        Me.uxtxtAñoCierre.Size = New System.Drawing.Size(250, 24)
        Me.uxtxtAñoCierre.TabIndex = 2
        Me.uxtxtAñoCierre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtAñoCierre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.CadenaTexto
        '
        'uxtxtNombreCierre
        '
        Me.uxtxtNombreCierre.AutoGuardar = False
        Me.uxtxtNombreCierre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreCierre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombreCierre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombreCierre.Enabled = False
        Me.uxtxtNombreCierre.Estilo = Recursos.LabelBase.EstiloControl.LabelDefecto
        Me.uxtxtNombreCierre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ControlEtiqueta
        Me.uxtxtNombreCierre.Formato = Nothing
        Me.uxtxtNombreCierre.Label.AutoSize = True
        Me.uxtxtNombreCierre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreCierre.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtNombreCierre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombreCierre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombreCierre.Label.Size = New System.Drawing.Size(103, 13)
        Me.uxtxtNombreCierre.Label.TabIndex = 0
        Me.uxtxtNombreCierre.Label.Text = "Nombre del ejercicio"
        Me.uxtxtNombreCierre.Location = New System.Drawing.Point(4, 41)
        Me.uxtxtNombreCierre.MargenPanelControles = 0
        Me.uxtxtNombreCierre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombreCierre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombreCierre.Name = "uxtxtNombreCierre"
        Me.uxtxtNombreCierre.NombreCampo = "Nombre"
        Me.uxtxtNombreCierre.NombreParametro = Nothing
        Me.uxtxtNombreCierre.Size = New System.Drawing.Size(407, 24)
        Me.uxtxtNombreCierre.TabIndex = 1
        Me.uxtxtNombreCierre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombreCierre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.CadenaTexto
        '
        'uxcmbSociedadCierre
        '
        Me.uxcmbSociedadCierre.AutoGuardar = False
        Me.uxcmbSociedadCierre.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedadCierre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSociedadCierre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSociedadCierre.Enabled = False
        Me.uxcmbSociedadCierre.Estilo = Recursos.LabelBase.EstiloControl.LabelDefecto
        Me.uxcmbSociedadCierre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ControlEtiqueta
        Me.uxcmbSociedadCierre.Label.AutoSize = True
        Me.uxcmbSociedadCierre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedadCierre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbSociedadCierre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSociedadCierre.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSociedadCierre.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxcmbSociedadCierre.Label.TabIndex = 0
        Me.uxcmbSociedadCierre.Label.Text = "Sociedad"
        Me.uxcmbSociedadCierre.Location = New System.Drawing.Point(4, 17)
        Me.uxcmbSociedadCierre.MargenPanelControles = 0
        Me.uxcmbSociedadCierre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSociedadCierre.MiembroMostrar = Nothing
        Me.uxcmbSociedadCierre.MiembroValor = Nothing
        Me.uxcmbSociedadCierre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSociedadCierre.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Ninguna
        Me.uxcmbSociedadCierre.Name = "uxcmbSociedadCierre"
        Me.uxcmbSociedadCierre.NombreCampo = Nothing
        Me.uxcmbSociedadCierre.NombreParametro = Nothing
        Me.uxcmbSociedadCierre.ProcSelect = Nothing
        Me.uxcmbSociedadCierre.Size = New System.Drawing.Size(407, 24)
        Me.uxcmbSociedadCierre.TabIndex = 0
        '
        'uxgbxApertura
        '
        Me.uxgbxApertura.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxApertura.Controls.Add(Me.uxpckFechaFinApertura)
        Me.uxgbxApertura.Controls.Add(Me.uxpckFechaInicioApertura)
        Me.uxgbxApertura.Controls.Add(Me.uxtxtNumeroDigitosApertura)
        Me.uxgbxApertura.Controls.Add(Me.uxtxtAñoApertura)
        Me.uxgbxApertura.Controls.Add(Me.uxtxtNombreApertura)
        Me.uxgbxApertura.Controls.Add(Me.uxcmbSociedadApertura)
        Me.uxgbxApertura.Location = New System.Drawing.Point(8, 83)
        Me.uxgbxApertura.Name = "uxgbxApertura"
        Me.uxgbxApertura.Size = New System.Drawing.Size(1003, 89)
        Me.uxgbxApertura.TabIndex = 5
        Me.uxgbxApertura.TabStop = False
        Me.uxgbxApertura.Text = "Datos del ejercicio de apertura"
        '
        'uxpckFechaFinApertura
        '
        Me.uxpckFechaFinApertura.AutoCubrir = False
        Me.uxpckFechaFinApertura.AutoGuardar = False
        Me.uxpckFechaFinApertura.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFinApertura.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaFinApertura.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Nulo
        Me.uxpckFechaFinApertura.Enabled = False
        Me.uxpckFechaFinApertura.Estilo = Recursos.LabelBase.EstiloControl.LabelDefecto
        Me.uxpckFechaFinApertura.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ControlEtiqueta
        Me.uxpckFechaFinApertura.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaFinApertura.Label.AutoSize = True
        Me.uxpckFechaFinApertura.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFinApertura.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFechaFinApertura.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaFinApertura.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaFinApertura.Label.Size = New System.Drawing.Size(66, 13)
        Me.uxpckFechaFinApertura.Label.TabIndex = 0
        Me.uxpckFechaFinApertura.Label.Text = "Fecha de fin"
        Me.uxpckFechaFinApertura.Location = New System.Drawing.Point(705, 41)
        Me.uxpckFechaFinApertura.MargenPanelControles = 0
        Me.uxpckFechaFinApertura.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaFinApertura.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaFinApertura.Name = "uxpckFechaFinApertura"
        Me.uxpckFechaFinApertura.NombreCampo = "FechaFin"
        Me.uxpckFechaFinApertura.NombreParametro = Nothing
        Me.uxpckFechaFinApertura.ShowCheckBox = False
        Me.uxpckFechaFinApertura.Size = New System.Drawing.Size(209, 24)
        Me.uxpckFechaFinApertura.TabIndex = 5
        '
        'uxpckFechaInicioApertura
        '
        Me.uxpckFechaInicioApertura.AutoCubrir = False
        Me.uxpckFechaInicioApertura.AutoGuardar = False
        Me.uxpckFechaInicioApertura.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaInicioApertura.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaInicioApertura.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Nulo
        Me.uxpckFechaInicioApertura.Enabled = False
        Me.uxpckFechaInicioApertura.Estilo = Recursos.LabelBase.EstiloControl.LabelDefecto
        Me.uxpckFechaInicioApertura.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ControlEtiqueta
        Me.uxpckFechaInicioApertura.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaInicioApertura.Label.AutoSize = True
        Me.uxpckFechaInicioApertura.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaInicioApertura.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFechaInicioApertura.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaInicioApertura.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaInicioApertura.Label.Size = New System.Drawing.Size(77, 13)
        Me.uxpckFechaInicioApertura.Label.TabIndex = 0
        Me.uxpckFechaInicioApertura.Label.Text = "Fecha de inicio"
        Me.uxpckFechaInicioApertura.Location = New System.Drawing.Point(705, 17)
        Me.uxpckFechaInicioApertura.MargenPanelControles = 0
        Me.uxpckFechaInicioApertura.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaInicioApertura.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaInicioApertura.Name = "uxpckFechaInicioApertura"
        Me.uxpckFechaInicioApertura.NombreCampo = "FechaInicio"
        Me.uxpckFechaInicioApertura.NombreParametro = Nothing
        Me.uxpckFechaInicioApertura.ShowCheckBox = False
        Me.uxpckFechaInicioApertura.Size = New System.Drawing.Size(209, 24)
        Me.uxpckFechaInicioApertura.TabIndex = 4
        '
        'uxtxtNumeroDigitosApertura
        '
        Me.uxtxtNumeroDigitosApertura.AutoGuardar = False
        Me.uxtxtNumeroDigitosApertura.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNumeroDigitosApertura.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNumeroDigitosApertura.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNumeroDigitosApertura.Enabled = False
        Me.uxtxtNumeroDigitosApertura.Estilo = Recursos.LabelBase.EstiloControl.LabelDefecto
        Me.uxtxtNumeroDigitosApertura.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ControlEtiqueta
        Me.uxtxtNumeroDigitosApertura.Formato = Nothing
        Me.uxtxtNumeroDigitosApertura.Label.AutoSize = True
        Me.uxtxtNumeroDigitosApertura.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNumeroDigitosApertura.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtNumeroDigitosApertura.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNumeroDigitosApertura.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNumeroDigitosApertura.Label.Size = New System.Drawing.Size(107, 13)
        Me.uxtxtNumeroDigitosApertura.Label.TabIndex = 0
        Me.uxtxtNumeroDigitosApertura.Label.Text = "Nº díg. plan contable"
        Me.uxtxtNumeroDigitosApertura.Location = New System.Drawing.Point(425, 41)
        Me.uxtxtNumeroDigitosApertura.MargenPanelControles = 0
        Me.uxtxtNumeroDigitosApertura.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNumeroDigitosApertura.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNumeroDigitosApertura.Name = "uxtxtNumeroDigitosApertura"
        Me.uxtxtNumeroDigitosApertura.NombreCampo = "NumeroDigitosPlanContable"
        Me.uxtxtNumeroDigitosApertura.NombreParametro = Nothing
        Me.uxtxtNumeroDigitosApertura.Size = New System.Drawing.Size(250, 24)
        Me.uxtxtNumeroDigitosApertura.TabIndex = 3
        Me.uxtxtNumeroDigitosApertura.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNumeroDigitosApertura.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.CadenaTexto
        '
        'uxtxtAñoApertura
        '
        Me.uxtxtAñoApertura.AutoCubrir = False
        Me.uxtxtAñoApertura.AutoGuardar = False
        Me.uxtxtAñoApertura.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtAñoApertura.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtAñoApertura.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtAñoApertura.Enabled = False
        Me.uxtxtAñoApertura.Estilo = Recursos.LabelBase.EstiloControl.LabelDefecto
        Me.uxtxtAñoApertura.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ControlEtiqueta
        Me.uxtxtAñoApertura.Formato = Nothing
        Me.uxtxtAñoApertura.Label.AutoSize = True
        Me.uxtxtAñoApertura.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtAñoApertura.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtAñoApertura.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtAñoApertura.Label.Name = "uxlblEtiqueta"
        Me.uxtxtAñoApertura.Label.Size = New System.Drawing.Size(26, 13)
        Me.uxtxtAñoApertura.Label.TabIndex = 0
        Me.uxtxtAñoApertura.Label.Text = "Año"
        Me.uxtxtAñoApertura.Location = New System.Drawing.Point(425, 17)
        Me.uxtxtAñoApertura.MargenPanelControles = 0
        Me.uxtxtAñoApertura.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtAñoApertura.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtAñoApertura.Name = "uxtxtAñoApertura"
        Me.uxtxtAñoApertura.NombreCampo = "Año"
        Me.uxtxtAñoApertura.NombreParametro = Nothing
        Me.uxtxtAñoApertura.Size = New System.Drawing.Size(250, 24)
        Me.uxtxtAñoApertura.TabIndex = 2
        Me.uxtxtAñoApertura.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtAñoApertura.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.CadenaTexto
        '
        'uxtxtNombreApertura
        '
        Me.uxtxtNombreApertura.AutoCubrir = False
        Me.uxtxtNombreApertura.AutoGuardar = False
        Me.uxtxtNombreApertura.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreApertura.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombreApertura.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombreApertura.Enabled = False
        Me.uxtxtNombreApertura.Estilo = Recursos.LabelBase.EstiloControl.LabelDefecto
        Me.uxtxtNombreApertura.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ControlEtiqueta
        Me.uxtxtNombreApertura.Formato = Nothing
        Me.uxtxtNombreApertura.Label.AutoSize = True
        Me.uxtxtNombreApertura.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreApertura.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtNombreApertura.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombreApertura.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombreApertura.Label.Size = New System.Drawing.Size(103, 13)
        Me.uxtxtNombreApertura.Label.TabIndex = 0
        Me.uxtxtNombreApertura.Label.Text = "Nombre del ejercicio"
        Me.uxtxtNombreApertura.Location = New System.Drawing.Point(4, 41)
        Me.uxtxtNombreApertura.MargenPanelControles = 0
        Me.uxtxtNombreApertura.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombreApertura.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombreApertura.Name = "uxtxtNombreApertura"
        Me.uxtxtNombreApertura.NombreCampo = "Nombre"
        Me.uxtxtNombreApertura.NombreParametro = Nothing
        Me.uxtxtNombreApertura.Size = New System.Drawing.Size(407, 24)
        Me.uxtxtNombreApertura.TabIndex = 1
        Me.uxtxtNombreApertura.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombreApertura.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.CadenaTexto
        '
        'uxcmbSociedadApertura
        '
        Me.uxcmbSociedadApertura.AutoGuardar = False
        Me.uxcmbSociedadApertura.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedadApertura.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSociedadApertura.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSociedadApertura.Enabled = False
        Me.uxcmbSociedadApertura.Estilo = Recursos.LabelBase.EstiloControl.LabelDefecto
        Me.uxcmbSociedadApertura.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ControlEtiqueta
        Me.uxcmbSociedadApertura.Label.AutoSize = True
        Me.uxcmbSociedadApertura.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedadApertura.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbSociedadApertura.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSociedadApertura.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSociedadApertura.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxcmbSociedadApertura.Label.TabIndex = 0
        Me.uxcmbSociedadApertura.Label.Text = "Sociedad"
        Me.uxcmbSociedadApertura.Location = New System.Drawing.Point(4, 17)
        Me.uxcmbSociedadApertura.MargenPanelControles = 0
        Me.uxcmbSociedadApertura.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSociedadApertura.MiembroMostrar = Nothing
        Me.uxcmbSociedadApertura.MiembroValor = Nothing
        Me.uxcmbSociedadApertura.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSociedadApertura.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Ninguna
        Me.uxcmbSociedadApertura.Name = "uxcmbSociedadApertura"
        Me.uxcmbSociedadApertura.NombreCampo = Nothing
        Me.uxcmbSociedadApertura.NombreParametro = Nothing
        Me.uxcmbSociedadApertura.ProcSelect = Nothing
        Me.uxcmbSociedadApertura.Size = New System.Drawing.Size(407, 24)
        Me.uxcmbSociedadApertura.TabIndex = 0
        '
        'uxtxtAviso
        '
        Me.uxtxtAviso.AutoSize = True
        Me.uxtxtAviso.ForeColor = System.Drawing.Color.Red
        Me.uxtxtAviso.Location = New System.Drawing.Point(12, 674)
        Me.uxtxtAviso.Name = "uxtxtAviso"
        Me.uxtxtAviso.Size = New System.Drawing.Size(0, 13)
        Me.uxtxtAviso.TabIndex = 6
        '
        'uxtxtAviso2
        '
        Me.uxtxtAviso2.AutoSize = True
        Me.uxtxtAviso2.ForeColor = System.Drawing.Color.Red
        Me.uxtxtAviso2.Location = New System.Drawing.Point(12, 687)
        Me.uxtxtAviso2.Name = "uxtxtAviso2"
        Me.uxtxtAviso2.Size = New System.Drawing.Size(0, 13)
        Me.uxtxtAviso2.TabIndex = 12
        '
        'uxtabCierre
        '
        Me.uxtabCierre.Controls.Add(Me.uxgrdCierre)
        Me.uxtabCierre.Location = New System.Drawing.Point(4, 22)
        Me.uxtabCierre.Name = "uxtabCierre"
        Me.uxtabCierre.Padding = New System.Windows.Forms.Padding(3)
        Me.uxtabCierre.Size = New System.Drawing.Size(995, 464)
        Me.uxtabCierre.TabIndex = 1
        Me.uxtabCierre.Text = "Asiento de cierre"
        Me.uxtabCierre.UseVisualStyleBackColor = True
        '
        'uxgrdCierre
        '
        Me.uxgrdCierre.AllowUserToAddRows = False
        Me.uxgrdCierre.AllowUserToDeleteRows = False
        Me.uxgrdCierre.AllowUserToResizeRows = False
        Me.uxgrdCierre.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdCierre.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdCierre.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnCierreNumeroAsiento, Me.uxColumnCierreFechaAsiento, Me.uxColumnCierreDescripcionAsiento, Me.uxColumnCierreCodigoCuentaContable, Me.uxColumnCierreDebe, Me.uxColumnCierreHaber})
        Me.uxgrdCierre.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdCierre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxgrdCierre.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdCierre.Location = New System.Drawing.Point(3, 3)
        Me.uxgrdCierre.Name = "uxgrdCierre"
        Me.uxgrdCierre.ReadOnly = True
        Me.uxgrdCierre.Size = New System.Drawing.Size(989, 458)
        Me.uxgrdCierre.TabIndex = 2
        '
        'uxColumnCierreHaber
        '
        Me.uxColumnCierreHaber.DataPropertyName = "Haber"
        DataGridViewCellStyle274.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle274.Format = "C2"
        DataGridViewCellStyle274.NullValue = Nothing
        Me.uxColumnCierreHaber.DefaultCellStyle = DataGridViewCellStyle274
        Me.uxColumnCierreHaber.HeaderText = "Haber"
        Me.uxColumnCierreHaber.Name = "uxColumnCierreHaber"
        Me.uxColumnCierreHaber.ReadOnly = True
        Me.uxColumnCierreHaber.Width = 90
        '
        'uxColumnCierreDebe
        '
        Me.uxColumnCierreDebe.DataPropertyName = "Debe"
        DataGridViewCellStyle275.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle275.Format = "C2"
        DataGridViewCellStyle275.NullValue = Nothing
        Me.uxColumnCierreDebe.DefaultCellStyle = DataGridViewCellStyle275
        Me.uxColumnCierreDebe.HeaderText = "Debe"
        Me.uxColumnCierreDebe.Name = "uxColumnCierreDebe"
        Me.uxColumnCierreDebe.ReadOnly = True
        Me.uxColumnCierreDebe.Width = 90
        '
        'uxColumnCierreCodigoCuentaContable
        '
        Me.uxColumnCierreCodigoCuentaContable.DataPropertyName = "CodigoNombreCuentaContable"
        Me.uxColumnCierreCodigoCuentaContable.HeaderText = "Cuenta contable"
        Me.uxColumnCierreCodigoCuentaContable.Name = "uxColumnCierreCodigoCuentaContable"
        Me.uxColumnCierreCodigoCuentaContable.ReadOnly = True
        Me.uxColumnCierreCodigoCuentaContable.Width = 400
        '
        'uxColumnCierreDescripcionAsiento
        '
        Me.uxColumnCierreDescripcionAsiento.DataPropertyName = "DescripcionAsiento"
        Me.uxColumnCierreDescripcionAsiento.HeaderText = "Descripción"
        Me.uxColumnCierreDescripcionAsiento.Name = "uxColumnCierreDescripcionAsiento"
        Me.uxColumnCierreDescripcionAsiento.ReadOnly = True
        Me.uxColumnCierreDescripcionAsiento.Width = 200
        '
        'uxColumnCierreFechaAsiento
        '
        Me.uxColumnCierreFechaAsiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCierreFechaAsiento.DataPropertyName = "FechaAsiento"
        DataGridViewCellStyle276.Format = "d"
        DataGridViewCellStyle276.NullValue = Nothing
        Me.uxColumnCierreFechaAsiento.DefaultCellStyle = DataGridViewCellStyle276
        Me.uxColumnCierreFechaAsiento.HeaderText = "Fecha"
        Me.uxColumnCierreFechaAsiento.Name = "uxColumnCierreFechaAsiento"
        Me.uxColumnCierreFechaAsiento.ReadOnly = True
        Me.uxColumnCierreFechaAsiento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnCierreFechaAsiento.Width = 70
        '
        'uxColumnCierreNumeroAsiento
        '
        Me.uxColumnCierreNumeroAsiento.DataPropertyName = "NumeroAsiento"
        Me.uxColumnCierreNumeroAsiento.HeaderText = "Nº asiento"
        Me.uxColumnCierreNumeroAsiento.Name = "uxColumnCierreNumeroAsiento"
        Me.uxColumnCierreNumeroAsiento.ReadOnly = True
        Me.uxColumnCierreNumeroAsiento.Width = 80
        '
        'uxtabPYG
        '
        Me.uxtabPYG.Controls.Add(Me.uxgrdPYG)
        Me.uxtabPYG.Location = New System.Drawing.Point(4, 22)
        Me.uxtabPYG.Name = "uxtabPYG"
        Me.uxtabPYG.Padding = New System.Windows.Forms.Padding(3)
        Me.uxtabPYG.Size = New System.Drawing.Size(995, 464)
        Me.uxtabPYG.TabIndex = 0
        Me.uxtabPYG.Text = "Asiento de regularización"
        Me.uxtabPYG.UseVisualStyleBackColor = True
        '
        'uxgrdPYG
        '
        Me.uxgrdPYG.AllowUserToAddRows = False
        Me.uxgrdPYG.AllowUserToDeleteRows = False
        Me.uxgrdPYG.AllowUserToResizeRows = False
        Me.uxgrdPYG.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdPYG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdPYG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnPYGNumeroAsiento, Me.uxColumnPYGFechaAsiento, Me.uxColumnPYGDescripcionAsiento, Me.uxColumnPYGCodigoCuentaCotable, Me.uxColumnPYGDebe, Me.uxColumnPYGHaber})
        Me.uxgrdPYG.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdPYG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxgrdPYG.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdPYG.Location = New System.Drawing.Point(3, 3)
        Me.uxgrdPYG.Name = "uxgrdPYG"
        Me.uxgrdPYG.ReadOnly = True
        Me.uxgrdPYG.Size = New System.Drawing.Size(989, 458)
        Me.uxgrdPYG.TabIndex = 2
        '
        'uxColumnPYGHaber
        '
        Me.uxColumnPYGHaber.DataPropertyName = "Haber"
        DataGridViewCellStyle277.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle277.Format = "C2"
        DataGridViewCellStyle277.NullValue = Nothing
        Me.uxColumnPYGHaber.DefaultCellStyle = DataGridViewCellStyle277
        Me.uxColumnPYGHaber.HeaderText = "Haber"
        Me.uxColumnPYGHaber.Name = "uxColumnPYGHaber"
        Me.uxColumnPYGHaber.ReadOnly = True
        Me.uxColumnPYGHaber.Width = 90
        '
        'uxColumnPYGDebe
        '
        Me.uxColumnPYGDebe.DataPropertyName = "Debe"
        DataGridViewCellStyle278.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle278.Format = "C2"
        DataGridViewCellStyle278.NullValue = Nothing
        Me.uxColumnPYGDebe.DefaultCellStyle = DataGridViewCellStyle278
        Me.uxColumnPYGDebe.HeaderText = "Debe"
        Me.uxColumnPYGDebe.Name = "uxColumnPYGDebe"
        Me.uxColumnPYGDebe.ReadOnly = True
        Me.uxColumnPYGDebe.Width = 90
        '
        'uxColumnPYGCodigoCuentaCotable
        '
        Me.uxColumnPYGCodigoCuentaCotable.DataPropertyName = "CodigoNombreCuentaContable"
        Me.uxColumnPYGCodigoCuentaCotable.HeaderText = "Cuenta contable"
        Me.uxColumnPYGCodigoCuentaCotable.Name = "uxColumnPYGCodigoCuentaCotable"
        Me.uxColumnPYGCodigoCuentaCotable.ReadOnly = True
        Me.uxColumnPYGCodigoCuentaCotable.Width = 400
        '
        'uxColumnPYGDescripcionAsiento
        '
        Me.uxColumnPYGDescripcionAsiento.DataPropertyName = "DescripcionAsiento"
        Me.uxColumnPYGDescripcionAsiento.HeaderText = "Descripción"
        Me.uxColumnPYGDescripcionAsiento.Name = "uxColumnPYGDescripcionAsiento"
        Me.uxColumnPYGDescripcionAsiento.ReadOnly = True
        Me.uxColumnPYGDescripcionAsiento.Width = 200
        '
        'uxColumnPYGFechaAsiento
        '
        Me.uxColumnPYGFechaAsiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnPYGFechaAsiento.DataPropertyName = "FechaAsiento"
        DataGridViewCellStyle279.Format = "d"
        DataGridViewCellStyle279.NullValue = Nothing
        Me.uxColumnPYGFechaAsiento.DefaultCellStyle = DataGridViewCellStyle279
        Me.uxColumnPYGFechaAsiento.HeaderText = "Fecha"
        Me.uxColumnPYGFechaAsiento.Name = "uxColumnPYGFechaAsiento"
        Me.uxColumnPYGFechaAsiento.ReadOnly = True
        Me.uxColumnPYGFechaAsiento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnPYGFechaAsiento.Width = 70
        '
        'uxColumnPYGNumeroAsiento
        '
        Me.uxColumnPYGNumeroAsiento.DataPropertyName = "NumeroAsiento"
        Me.uxColumnPYGNumeroAsiento.HeaderText = "Nº asiento"
        Me.uxColumnPYGNumeroAsiento.Name = "uxColumnPYGNumeroAsiento"
        Me.uxColumnPYGNumeroAsiento.ReadOnly = True
        Me.uxColumnPYGNumeroAsiento.Width = 80
        '
        'uxTabControl
        '
        Me.uxTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTabControl.Controls.Add(Me.uxtabPYG)
        Me.uxTabControl.Controls.Add(Me.uxtabCierre)
        Me.uxTabControl.Location = New System.Drawing.Point(8, 178)
        Me.uxTabControl.Name = "uxTabControl"
        Me.uxTabControl.SelectedIndex = 0
        Me.uxTabControl.Size = New System.Drawing.Size(1003, 490)
        Me.uxTabControl.TabIndex = 3
        '
        'ContabilidadEjerciciosCierreDeshacerForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxtxtAviso2)
        Me.Controls.Add(Me.uxtxtAviso)
        Me.Controls.Add(Me.uxgbxApertura)
        Me.Controls.Add(Me.uxgbxCierre)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxTabControl)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ContabilidadEjerciciosCierreDeshacerForm"
        Me.NombreId = "@IdEjercicio"
        Me.NombreIdRegistro = "IdEjercicio"
        Me.ProcDelete = ""
        Me.ProcInsert = ""
        Me.ProcSelect = "up_cb_Ejercicios_Select"
        Me.ProcUpdate = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Bloquear16"
        Me.Text = "Deshacer cierre de contabilidad del ejercicio"
        ToolTipRow7.Control = Me.uxbtnGuardar
        ToolTipRow7.Texto = "Guarda los cambios realizados."
        ToolTipRow8.Control = Me.uxbtnSalir
        ToolTipRow8.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow7)
        Me.ToolTipColeccion.Add(ToolTipRow8)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxCierre.ResumeLayout(False)
        Me.uxgbxApertura.ResumeLayout(False)
        Me.uxtabCierre.ResumeLayout(False)
        CType(Me.uxgrdCierre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxtabPYG.ResumeLayout(False)
        CType(Me.uxgrdPYG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxTabControl.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbxCierre As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbSociedadCierre As General.LabelComboSociedad
    Friend WithEvents uxpckFechaFinCierre As Recursos.LabelDate
    Friend WithEvents uxpckFechaInicioCierre As Recursos.LabelDate
    Friend WithEvents uxtxtNumeroDigitosCierre As Recursos.LabelText
    Friend WithEvents uxtxtAñoCierre As Recursos.LabelText
    Friend WithEvents uxtxtNombreCierre As Recursos.LabelText
    Friend WithEvents uxgbxApertura As System.Windows.Forms.GroupBox
    Friend WithEvents uxpckFechaFinApertura As Recursos.LabelDate
    Friend WithEvents uxpckFechaInicioApertura As Recursos.LabelDate
    Friend WithEvents uxtxtNumeroDigitosApertura As Recursos.LabelText
    Friend WithEvents uxtxtAñoApertura As Recursos.LabelText
    Friend WithEvents uxtxtNombreApertura As Recursos.LabelText
    Friend WithEvents uxcmbSociedadApertura As General.LabelComboSociedad
    Friend WithEvents uxtxtAviso As System.Windows.Forms.Label
    Friend WithEvents uxtxtAviso2 As System.Windows.Forms.Label
    Friend WithEvents uxTabControl As System.Windows.Forms.TabControl
    Friend WithEvents uxtabPYG As System.Windows.Forms.TabPage
    Friend WithEvents uxgrdPYG As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnPYGNumeroAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPYGFechaAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPYGDescripcionAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPYGCodigoCuentaCotable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPYGDebe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPYGHaber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxtabCierre As System.Windows.Forms.TabPage
    Friend WithEvents uxgrdCierre As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnCierreNumeroAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCierreFechaAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCierreDescripcionAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCierreCodigoCuentaContable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCierreDebe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCierreHaber As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
