<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MarcadoresModiForm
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
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow3 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow4 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow5 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxbtnAñadirValor = New System.Windows.Forms.Button()
        Me.uxbtnModificarValor = New System.Windows.Forms.Button()
        Me.uxbtnEliminarValor = New System.Windows.Forms.Button()
        Me.uxgbxDatos = New System.Windows.Forms.GroupBox()
        Me.uxcmbTipoPropietario = New Recursos.LabelCombo()
        Me.uxtxtNombre = New Recursos.LabelText()
        Me.uxcmbVerAlInicio = New Recursos.LabelCombo()
        Me.uxcmbSeguridad = New Recursos.LabelCombo()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxValores = New System.Windows.Forms.GroupBox()
        Me.uxtxtNombreValor = New Recursos.LabelText()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.uxlblColor = New System.Windows.Forms.Label()
        Me.uxbtnPaletaColor = New System.Windows.Forms.Button()
        Me.uxnudRojo = New Recursos.LabelNumeric()
        Me.uxnudVerde = New Recursos.LabelNumeric()
        Me.uxnudAzul = New Recursos.LabelNumeric()
        Me.uxgrdValores = New System.Windows.Forms.DataGridView()
        Me.uxColumnValorIdMarcadorValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnValorIdMarcador = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnValorNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnValorColorValor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnValorColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxgbxSeguridad = New System.Windows.Forms.GroupBox()
        Me.uxoptSeguridadGrupo = New System.Windows.Forms.RadioButton()
        Me.uxoptSeguridadUsuario = New System.Windows.Forms.RadioButton()
        Me.uxcmbTipoUsuario = New Recursos.LabelCombo()
        Me.uxcmbUsuario = New Recursos.LabelCombo()
        Me.uxgrdSeguridad = New System.Windows.Forms.DataGridView()
        Me.uxbtnAñadirSeguridad = New System.Windows.Forms.Button()
        Me.uxbtnEliminarSeguridad = New System.Windows.Forms.Button()
        Me.uxcmbGrupo = New Recursos.LabelCombo()
        Me.uxColumnSeguridadIdMarcadorUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnSeguridadIdMarcador = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnSeguridadIdIdentidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdGrupo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Grupo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnSeguridadTipoUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnSeguridadUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnVerAlInicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnVerAlInicioTexto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxcmbVerAlInicioSeguridad = New Recursos.LabelCombo()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxDatos.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxValores.SuspendLayout()
        CType(Me.uxgrdValores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxSeguridad.SuspendLayout()
        CType(Me.uxgrdSeguridad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(703, 526)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 3
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(769, 526)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 4
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxbtnAñadirValor
        '
        Me.uxbtnAñadirValor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirValor.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnAñadirValor.Location = New System.Drawing.Point(787, 46)
        Me.uxbtnAñadirValor.Name = "uxbtnAñadirValor"
        Me.uxbtnAñadirValor.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnAñadirValor.TabIndex = 8
        Me.uxbtnAñadirValor.Tag = "Anadir16"
        Me.uxbtnAñadirValor.UseVisualStyleBackColor = True
        '
        'uxbtnModificarValor
        '
        Me.uxbtnModificarValor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificarValor.Location = New System.Drawing.Point(787, 76)
        Me.uxbtnModificarValor.Name = "uxbtnModificarValor"
        Me.uxbtnModificarValor.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnModificarValor.TabIndex = 9
        Me.uxbtnModificarValor.Tag = "Modificar16"
        Me.uxbtnModificarValor.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarValor
        '
        Me.uxbtnEliminarValor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarValor.Location = New System.Drawing.Point(787, 106)
        Me.uxbtnEliminarValor.Name = "uxbtnEliminarValor"
        Me.uxbtnEliminarValor.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnEliminarValor.TabIndex = 10
        Me.uxbtnEliminarValor.TabStop = False
        Me.uxbtnEliminarValor.Tag = "CheckNo16"
        Me.uxbtnEliminarValor.UseVisualStyleBackColor = True
        '
        'uxgbxDatos
        '
        Me.uxgbxDatos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxDatos.Controls.Add(Me.uxcmbTipoPropietario)
        Me.uxgbxDatos.Controls.Add(Me.uxtxtNombre)
        Me.uxgbxDatos.Controls.Add(Me.uxcmbVerAlInicio)
        Me.uxgbxDatos.Controls.Add(Me.uxcmbSeguridad)
        Me.uxgbxDatos.Location = New System.Drawing.Point(7, 3)
        Me.uxgbxDatos.Name = "uxgbxDatos"
        Me.uxgbxDatos.Size = New System.Drawing.Size(822, 71)
        Me.uxgbxDatos.TabIndex = 0
        Me.uxgbxDatos.TabStop = False
        Me.uxgbxDatos.Text = "Datos del marcador"
        '
        'uxcmbTipoPropietario
        '
        Me.uxcmbTipoPropietario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoPropietario.AutoCargarDatos = True
        Me.uxcmbTipoPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoPropietario.Enabled = False
        Me.uxcmbTipoPropietario.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoPropietario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoPropietario.FormularioLink = Nothing
        Me.uxcmbTipoPropietario.Label.AutoSize = True
        Me.uxcmbTipoPropietario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipoPropietario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoPropietario.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoPropietario.Label.Size = New System.Drawing.Size(97, 13)
        Me.uxcmbTipoPropietario.Label.TabIndex = 0
        Me.uxcmbTipoPropietario.Label.Text = "Tipo de propietario"
        Me.uxcmbTipoPropietario.Location = New System.Drawing.Point(9, 16)
        Me.uxcmbTipoPropietario.MargenPanelControles = 20
        Me.uxcmbTipoPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoPropietario.MiembroMostrar = "Nombre"
        Me.uxcmbTipoPropietario.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoPropietario.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.NoBloquear
        Me.uxcmbTipoPropietario.Name = "uxcmbTipoPropietario"
        Me.uxcmbTipoPropietario.NombreCampo = "IdTipoPropietario"
        Me.uxcmbTipoPropietario.NombreParametro = "@IdTipoPropietario"
        Me.uxcmbTipoPropietario.ProcSelect = "up_mc_TipoPropietario_Select"
        Me.uxcmbTipoPropietario.SeleccionarSiempre = True
        Me.uxcmbTipoPropietario.Size = New System.Drawing.Size(795, 24)
        Me.uxcmbTipoPropietario.TabIndex = 0
        Me.uxcmbTipoPropietario.UsarComboEscribe = True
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
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(108, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre del marcador"
        Me.uxtxtNombre.Location = New System.Drawing.Point(9, 40)
        Me.uxtxtNombre.MargenPanelControles = 20
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(534, 24)
        Me.uxtxtNombre.TabIndex = 1
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxcmbVerAlInicio
        '
        Me.uxcmbVerAlInicio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbVerAlInicio.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbVerAlInicio.CargarConSiNo = True
        Me.uxcmbVerAlInicio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbVerAlInicio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbVerAlInicio.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbVerAlInicio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbVerAlInicio.FormularioLink = Nothing
        Me.uxcmbVerAlInicio.Label.AutoSize = True
        Me.uxcmbVerAlInicio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbVerAlInicio.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbVerAlInicio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbVerAlInicio.Label.Name = "uxlblEtiqueta"
        Me.uxcmbVerAlInicio.Label.Size = New System.Drawing.Size(60, 13)
        Me.uxcmbVerAlInicio.Label.TabIndex = 0
        Me.uxcmbVerAlInicio.Label.Text = "Ver al inicio"
        Me.uxcmbVerAlInicio.Location = New System.Drawing.Point(704, 40)
        Me.uxcmbVerAlInicio.MargenPanelControles = -50
        Me.uxcmbVerAlInicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbVerAlInicio.MiembroMostrar = Nothing
        Me.uxcmbVerAlInicio.MiembroValor = Nothing
        Me.uxcmbVerAlInicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbVerAlInicio.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.NoBloquear
        Me.uxcmbVerAlInicio.Name = "uxcmbVerAlInicio"
        Me.uxcmbVerAlInicio.NombreCampo = "VerAlInicio"
        Me.uxcmbVerAlInicio.NombreParametro = "@VerAlInicio"
        Me.uxcmbVerAlInicio.ProcSelect = Nothing
        Me.uxcmbVerAlInicio.SeleccionarSiempre = True
        Me.uxcmbVerAlInicio.Size = New System.Drawing.Size(100, 24)
        Me.uxcmbVerAlInicio.TabIndex = 2
        '
        'uxcmbSeguridad
        '
        Me.uxcmbSeguridad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbSeguridad.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSeguridad.CargarConSiNo = True
        Me.uxcmbSeguridad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSeguridad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbSeguridad.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbSeguridad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbSeguridad.FormularioLink = Nothing
        Me.uxcmbSeguridad.Label.AutoSize = True
        Me.uxcmbSeguridad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSeguridad.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbSeguridad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSeguridad.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSeguridad.Label.Size = New System.Drawing.Size(112, 13)
        Me.uxcmbSeguridad.Label.TabIndex = 0
        Me.uxcmbSeguridad.Label.Text = "Seguridad por usuario"
        Me.uxcmbSeguridad.Location = New System.Drawing.Point(549, 40)
        Me.uxcmbSeguridad.MargenPanelControles = 0
        Me.uxcmbSeguridad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSeguridad.MiembroMostrar = Nothing
        Me.uxcmbSeguridad.MiembroValor = Nothing
        Me.uxcmbSeguridad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSeguridad.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.NoBloquear
        Me.uxcmbSeguridad.Name = "uxcmbSeguridad"
        Me.uxcmbSeguridad.NombreCampo = "SeguridadPorUsuario"
        Me.uxcmbSeguridad.NombreParametro = "@SeguridadPorUsuario"
        Me.uxcmbSeguridad.ProcSelect = Nothing
        Me.uxcmbSeguridad.SeleccionarSiempre = True
        Me.uxcmbSeguridad.Size = New System.Drawing.Size(150, 24)
        Me.uxcmbSeguridad.TabIndex = 3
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
        'uxgbxValores
        '
        Me.uxgbxValores.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxValores.Controls.Add(Me.uxtxtNombreValor)
        Me.uxgbxValores.Controls.Add(Me.Label1)
        Me.uxgbxValores.Controls.Add(Me.uxlblColor)
        Me.uxgbxValores.Controls.Add(Me.uxbtnPaletaColor)
        Me.uxgbxValores.Controls.Add(Me.uxnudRojo)
        Me.uxgbxValores.Controls.Add(Me.uxnudVerde)
        Me.uxgbxValores.Controls.Add(Me.uxnudAzul)
        Me.uxgbxValores.Controls.Add(Me.uxgrdValores)
        Me.uxgbxValores.Controls.Add(Me.uxbtnAñadirValor)
        Me.uxgbxValores.Controls.Add(Me.uxbtnModificarValor)
        Me.uxgbxValores.Controls.Add(Me.uxbtnEliminarValor)
        Me.uxgbxValores.Location = New System.Drawing.Point(7, 80)
        Me.uxgbxValores.Name = "uxgbxValores"
        Me.uxgbxValores.Size = New System.Drawing.Size(822, 235)
        Me.uxgbxValores.TabIndex = 1
        Me.uxgbxValores.TabStop = False
        Me.uxgbxValores.Text = "Valores del marcador"
        '
        'uxtxtNombreValor
        '
        Me.uxtxtNombreValor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombreValor.AutoCubrir = False
        Me.uxtxtNombreValor.AutoGuardar = False
        Me.uxtxtNombreValor.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreValor.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombreValor.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombreValor.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtNombreValor.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtNombreValor.Formato = Nothing
        Me.uxtxtNombreValor.Label.AutoSize = True
        Me.uxtxtNombreValor.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreValor.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtNombreValor.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombreValor.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombreValor.Label.Size = New System.Drawing.Size(88, 13)
        Me.uxtxtNombreValor.Label.TabIndex = 0
        Me.uxtxtNombreValor.Label.Text = "Nombre del valor"
        Me.uxtxtNombreValor.Location = New System.Drawing.Point(9, 20)
        Me.uxtxtNombreValor.MargenPanelControles = 20
        Me.uxtxtNombreValor.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombreValor.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombreValor.Name = "uxtxtNombreValor"
        Me.uxtxtNombreValor.NombreCampo = ""
        Me.uxtxtNombreValor.NombreParametro = Nothing
        Me.uxtxtNombreValor.Size = New System.Drawing.Size(584, 24)
        Me.uxtxtNombreValor.TabIndex = 0
        Me.uxtxtNombreValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombreValor.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(605, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Color"
        '
        'uxlblColor
        '
        Me.uxlblColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.uxlblColor.Location = New System.Drawing.Point(637, 19)
        Me.uxlblColor.Name = "uxlblColor"
        Me.uxlblColor.Size = New System.Drawing.Size(27, 25)
        Me.uxlblColor.TabIndex = 2
        '
        'uxbtnPaletaColor
        '
        Me.uxbtnPaletaColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnPaletaColor.Location = New System.Drawing.Point(666, 19)
        Me.uxbtnPaletaColor.Name = "uxbtnPaletaColor"
        Me.uxbtnPaletaColor.Size = New System.Drawing.Size(27, 25)
        Me.uxbtnPaletaColor.TabIndex = 3
        Me.uxbtnPaletaColor.Tag = "Color16"
        Me.uxbtnPaletaColor.UseVisualStyleBackColor = True
        '
        'uxnudRojo
        '
        Me.uxnudRojo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxnudRojo.AutoCubrir = False
        Me.uxnudRojo.AutoGuardar = False
        Me.uxnudRojo.BackColor = System.Drawing.Color.Transparent
        Me.uxnudRojo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudRojo.DecimalPlaces = 0
        Me.uxnudRojo.Estilo = Recursos.LabelBase.EstiloControl.Minimo
        Me.uxnudRojo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudRojo.Increment = New Decimal(New Integer() {20, 0, 0, 0})
        Me.uxnudRojo.Label.AutoSize = True
        Me.uxnudRojo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudRojo.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudRojo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudRojo.Label.Name = "uxlblEtiqueta"
        Me.uxnudRojo.Label.Size = New System.Drawing.Size(26, 13)
        Me.uxnudRojo.Label.TabIndex = 0
        Me.uxnudRojo.Label.Text = "    R"
        Me.uxnudRojo.Location = New System.Drawing.Point(696, 5)
        Me.uxnudRojo.MargenPanelControles = -70
        Me.uxnudRojo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudRojo.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.uxnudRojo.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudRojo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudRojo.Name = "uxnudRojo"
        Me.uxnudRojo.NombreCampo = "Rojo"
        Me.uxnudRojo.NombreParametro = "@Rojo"
        Me.uxnudRojo.Size = New System.Drawing.Size(41, 39)
        Me.uxnudRojo.TabIndex = 4
        Me.uxnudRojo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudRojo.ThousandsSeparator = False
        Me.uxnudRojo.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxnudVerde
        '
        Me.uxnudVerde.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxnudVerde.AutoCubrir = False
        Me.uxnudVerde.AutoGuardar = False
        Me.uxnudVerde.BackColor = System.Drawing.Color.Transparent
        Me.uxnudVerde.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudVerde.DecimalPlaces = 0
        Me.uxnudVerde.Estilo = Recursos.LabelBase.EstiloControl.Minimo
        Me.uxnudVerde.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudVerde.Increment = New Decimal(New Integer() {20, 0, 0, 0})
        Me.uxnudVerde.Label.AutoSize = True
        Me.uxnudVerde.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudVerde.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudVerde.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudVerde.Label.Name = "uxlblEtiqueta"
        Me.uxnudVerde.Label.Size = New System.Drawing.Size(26, 13)
        Me.uxnudVerde.Label.TabIndex = 0
        Me.uxnudVerde.Label.Text = "    G"
        Me.uxnudVerde.Location = New System.Drawing.Point(737, 5)
        Me.uxnudVerde.MargenPanelControles = -70
        Me.uxnudVerde.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudVerde.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.uxnudVerde.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudVerde.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudVerde.Name = "uxnudVerde"
        Me.uxnudVerde.NombreCampo = "Verde"
        Me.uxnudVerde.NombreParametro = "@Verde"
        Me.uxnudVerde.Size = New System.Drawing.Size(41, 39)
        Me.uxnudVerde.TabIndex = 5
        Me.uxnudVerde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudVerde.ThousandsSeparator = False
        Me.uxnudVerde.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxnudAzul
        '
        Me.uxnudAzul.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxnudAzul.AutoCubrir = False
        Me.uxnudAzul.AutoGuardar = False
        Me.uxnudAzul.BackColor = System.Drawing.Color.Transparent
        Me.uxnudAzul.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudAzul.DecimalPlaces = 0
        Me.uxnudAzul.Estilo = Recursos.LabelBase.EstiloControl.Minimo
        Me.uxnudAzul.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudAzul.Increment = New Decimal(New Integer() {20, 0, 0, 0})
        Me.uxnudAzul.Label.AutoSize = True
        Me.uxnudAzul.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudAzul.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudAzul.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudAzul.Label.Name = "uxlblEtiqueta"
        Me.uxnudAzul.Label.Size = New System.Drawing.Size(28, 13)
        Me.uxnudAzul.Label.TabIndex = 0
        Me.uxnudAzul.Label.Text = "     B"
        Me.uxnudAzul.Location = New System.Drawing.Point(778, 5)
        Me.uxnudAzul.MargenPanelControles = -70
        Me.uxnudAzul.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudAzul.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.uxnudAzul.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudAzul.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudAzul.Name = "uxnudAzul"
        Me.uxnudAzul.NombreCampo = "Azul"
        Me.uxnudAzul.NombreParametro = "@Azul"
        Me.uxnudAzul.Size = New System.Drawing.Size(41, 39)
        Me.uxnudAzul.TabIndex = 6
        Me.uxnudAzul.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudAzul.ThousandsSeparator = False
        Me.uxnudAzul.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxgrdValores
        '
        Me.uxgrdValores.AllowUserToAddRows = False
        Me.uxgrdValores.AllowUserToDeleteRows = False
        Me.uxgrdValores.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdValores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdValores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnValorIdMarcadorValor, Me.uxColumnValorIdMarcador, Me.uxColumnValorNombre, Me.uxColumnValorColorValor, Me.uxColumnValorColor})
        Me.uxgrdValores.Location = New System.Drawing.Point(5, 46)
        Me.uxgrdValores.MultiSelect = False
        Me.uxgrdValores.Name = "uxgrdValores"
        Me.uxgrdValores.ReadOnly = True
        Me.uxgrdValores.RowHeadersWidth = 22
        Me.uxgrdValores.Size = New System.Drawing.Size(779, 184)
        Me.uxgrdValores.TabIndex = 7
        Me.uxgrdValores.TabStop = False
        '
        'uxColumnValorIdMarcadorValor
        '
        Me.uxColumnValorIdMarcadorValor.DataPropertyName = "IdMarcadorValor"
        Me.uxColumnValorIdMarcadorValor.HeaderText = "IdMarcadorValor"
        Me.uxColumnValorIdMarcadorValor.Name = "uxColumnValorIdMarcadorValor"
        Me.uxColumnValorIdMarcadorValor.ReadOnly = True
        Me.uxColumnValorIdMarcadorValor.Visible = False
        '
        'uxColumnValorIdMarcador
        '
        Me.uxColumnValorIdMarcador.DataPropertyName = "IdMarcador"
        Me.uxColumnValorIdMarcador.HeaderText = "IdMarcador"
        Me.uxColumnValorIdMarcador.Name = "uxColumnValorIdMarcador"
        Me.uxColumnValorIdMarcador.ReadOnly = True
        Me.uxColumnValorIdMarcador.Visible = False
        '
        'uxColumnValorNombre
        '
        Me.uxColumnValorNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnValorNombre.DataPropertyName = "Nombre"
        Me.uxColumnValorNombre.HeaderText = "Nombre del valor"
        Me.uxColumnValorNombre.Name = "uxColumnValorNombre"
        Me.uxColumnValorNombre.ReadOnly = True
        '
        'uxColumnValorColorValor
        '
        Me.uxColumnValorColorValor.DataPropertyName = "Color"
        Me.uxColumnValorColorValor.HeaderText = "ColorValor"
        Me.uxColumnValorColorValor.Name = "uxColumnValorColorValor"
        Me.uxColumnValorColorValor.ReadOnly = True
        Me.uxColumnValorColorValor.Visible = False
        '
        'uxColumnValorColor
        '
        Me.uxColumnValorColor.HeaderText = "Color asignado"
        Me.uxColumnValorColor.Name = "uxColumnValorColor"
        Me.uxColumnValorColor.ReadOnly = True
        Me.uxColumnValorColor.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnValorColor.Width = 110
        '
        'uxgbxSeguridad
        '
        Me.uxgbxSeguridad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxSeguridad.Controls.Add(Me.uxcmbVerAlInicioSeguridad)
        Me.uxgbxSeguridad.Controls.Add(Me.uxoptSeguridadGrupo)
        Me.uxgbxSeguridad.Controls.Add(Me.uxoptSeguridadUsuario)
        Me.uxgbxSeguridad.Controls.Add(Me.uxcmbTipoUsuario)
        Me.uxgbxSeguridad.Controls.Add(Me.uxcmbUsuario)
        Me.uxgbxSeguridad.Controls.Add(Me.uxgrdSeguridad)
        Me.uxgbxSeguridad.Controls.Add(Me.uxbtnAñadirSeguridad)
        Me.uxgbxSeguridad.Controls.Add(Me.uxbtnEliminarSeguridad)
        Me.uxgbxSeguridad.Controls.Add(Me.uxcmbGrupo)
        Me.uxgbxSeguridad.Location = New System.Drawing.Point(7, 316)
        Me.uxgbxSeguridad.Name = "uxgbxSeguridad"
        Me.uxgbxSeguridad.Size = New System.Drawing.Size(822, 204)
        Me.uxgbxSeguridad.TabIndex = 2
        Me.uxgbxSeguridad.TabStop = False
        Me.uxgbxSeguridad.Text = "Seguridad del marcador"
        '
        'uxoptSeguridadGrupo
        '
        Me.uxoptSeguridadGrupo.AutoSize = True
        Me.uxoptSeguridadGrupo.Location = New System.Drawing.Point(76, 20)
        Me.uxoptSeguridadGrupo.Name = "uxoptSeguridadGrupo"
        Me.uxoptSeguridadGrupo.Size = New System.Drawing.Size(54, 17)
        Me.uxoptSeguridadGrupo.TabIndex = 7
        Me.uxoptSeguridadGrupo.Text = "Grupo"
        Me.uxoptSeguridadGrupo.UseVisualStyleBackColor = True
        '
        'uxoptSeguridadUsuario
        '
        Me.uxoptSeguridadUsuario.AutoSize = True
        Me.uxoptSeguridadUsuario.Checked = True
        Me.uxoptSeguridadUsuario.Location = New System.Drawing.Point(9, 20)
        Me.uxoptSeguridadUsuario.Name = "uxoptSeguridadUsuario"
        Me.uxoptSeguridadUsuario.Size = New System.Drawing.Size(61, 17)
        Me.uxoptSeguridadUsuario.TabIndex = 6
        Me.uxoptSeguridadUsuario.TabStop = True
        Me.uxoptSeguridadUsuario.Text = "Usuario"
        Me.uxoptSeguridadUsuario.UseVisualStyleBackColor = True
        '
        'uxcmbTipoUsuario
        '
        Me.uxcmbTipoUsuario.AutoCubrir = False
        Me.uxcmbTipoUsuario.AutoGuardar = False
        Me.uxcmbTipoUsuario.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoUsuario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoUsuario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoUsuario.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoUsuario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoUsuario.FormularioLink = Nothing
        Me.uxcmbTipoUsuario.Label.AutoSize = True
        Me.uxcmbTipoUsuario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoUsuario.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipoUsuario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoUsuario.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoUsuario.Label.Size = New System.Drawing.Size(65, 13)
        Me.uxcmbTipoUsuario.Label.TabIndex = 0
        Me.uxcmbTipoUsuario.Label.Text = "Tipo usuario"
        Me.uxcmbTipoUsuario.Location = New System.Drawing.Point(139, 19)
        Me.uxcmbTipoUsuario.MargenPanelControles = -40
        Me.uxcmbTipoUsuario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoUsuario.MiembroMostrar = Nothing
        Me.uxcmbTipoUsuario.MiembroValor = Nothing
        Me.uxcmbTipoUsuario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoUsuario.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.NoBloquear
        Me.uxcmbTipoUsuario.Name = "uxcmbTipoUsuario"
        Me.uxcmbTipoUsuario.NombreCampo = Nothing
        Me.uxcmbTipoUsuario.NombreParametro = Nothing
        Me.uxcmbTipoUsuario.ProcSelect = Nothing
        Me.uxcmbTipoUsuario.Size = New System.Drawing.Size(209, 24)
        Me.uxcmbTipoUsuario.TabIndex = 0
        '
        'uxcmbUsuario
        '
        Me.uxcmbUsuario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbUsuario.AutoCubrir = False
        Me.uxcmbUsuario.AutoGuardar = False
        Me.uxcmbUsuario.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbUsuario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbUsuario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbUsuario.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbUsuario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbUsuario.FormularioLink = Nothing
        Me.uxcmbUsuario.Label.AutoSize = True
        Me.uxcmbUsuario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbUsuario.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbUsuario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbUsuario.Label.Name = "uxlblEtiqueta"
        Me.uxcmbUsuario.Label.Size = New System.Drawing.Size(43, 13)
        Me.uxcmbUsuario.Label.TabIndex = 0
        Me.uxcmbUsuario.Label.Text = "Usuario"
        Me.uxcmbUsuario.Location = New System.Drawing.Point(358, 19)
        Me.uxcmbUsuario.MargenPanelControles = -60
        Me.uxcmbUsuario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbUsuario.MiembroMostrar = Nothing
        Me.uxcmbUsuario.MiembroValor = Nothing
        Me.uxcmbUsuario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbUsuario.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.NoBloquear
        Me.uxcmbUsuario.Name = "uxcmbUsuario"
        Me.uxcmbUsuario.NombreCampo = Nothing
        Me.uxcmbUsuario.NombreParametro = Nothing
        Me.uxcmbUsuario.ProcSelect = Nothing
        Me.uxcmbUsuario.Size = New System.Drawing.Size(350, 24)
        Me.uxcmbUsuario.TabIndex = 1
        '
        'uxgrdSeguridad
        '
        Me.uxgrdSeguridad.AllowUserToAddRows = False
        Me.uxgrdSeguridad.AllowUserToDeleteRows = False
        Me.uxgrdSeguridad.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdSeguridad.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdSeguridad.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnSeguridadIdMarcadorUsuario, Me.uxColumnSeguridadIdMarcador, Me.uxColumnSeguridadIdIdentidad, Me.uxColumnIdGrupo, Me.Grupo, Me.uxColumnSeguridadTipoUsuario, Me.uxColumnSeguridadUsuario, Me.uxColumnVerAlInicio, Me.uxColumnVerAlInicioTexto})
        Me.uxgrdSeguridad.Location = New System.Drawing.Point(5, 48)
        Me.uxgrdSeguridad.MultiSelect = False
        Me.uxgrdSeguridad.Name = "uxgrdSeguridad"
        Me.uxgrdSeguridad.ReadOnly = True
        Me.uxgrdSeguridad.RowHeadersWidth = 22
        Me.uxgrdSeguridad.Size = New System.Drawing.Size(779, 151)
        Me.uxgrdSeguridad.TabIndex = 2
        Me.uxgrdSeguridad.TabStop = False
        '
        'uxbtnAñadirSeguridad
        '
        Me.uxbtnAñadirSeguridad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirSeguridad.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnAñadirSeguridad.Location = New System.Drawing.Point(787, 47)
        Me.uxbtnAñadirSeguridad.Name = "uxbtnAñadirSeguridad"
        Me.uxbtnAñadirSeguridad.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnAñadirSeguridad.TabIndex = 3
        Me.uxbtnAñadirSeguridad.Tag = "Anadir16"
        Me.uxbtnAñadirSeguridad.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarSeguridad
        '
        Me.uxbtnEliminarSeguridad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarSeguridad.Location = New System.Drawing.Point(787, 77)
        Me.uxbtnEliminarSeguridad.Name = "uxbtnEliminarSeguridad"
        Me.uxbtnEliminarSeguridad.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnEliminarSeguridad.TabIndex = 5
        Me.uxbtnEliminarSeguridad.TabStop = False
        Me.uxbtnEliminarSeguridad.Tag = "CheckNo16"
        Me.uxbtnEliminarSeguridad.UseVisualStyleBackColor = True
        '
        'uxcmbGrupo
        '
        Me.uxcmbGrupo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbGrupo.AutoCubrir = False
        Me.uxcmbGrupo.AutoGuardar = False
        Me.uxcmbGrupo.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbGrupo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbGrupo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbGrupo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbGrupo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbGrupo.FormularioLink = Nothing
        Me.uxcmbGrupo.Label.AutoSize = True
        Me.uxcmbGrupo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbGrupo.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbGrupo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbGrupo.Label.Name = "uxlblEtiqueta"
        Me.uxcmbGrupo.Label.Size = New System.Drawing.Size(36, 13)
        Me.uxcmbGrupo.Label.TabIndex = 0
        Me.uxcmbGrupo.Label.Text = "Grupo"
        Me.uxcmbGrupo.Location = New System.Drawing.Point(139, 19)
        Me.uxcmbGrupo.MargenPanelControles = -60
        Me.uxcmbGrupo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbGrupo.MiembroMostrar = Nothing
        Me.uxcmbGrupo.MiembroValor = Nothing
        Me.uxcmbGrupo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbGrupo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.NoBloquear
        Me.uxcmbGrupo.Name = "uxcmbGrupo"
        Me.uxcmbGrupo.NombreCampo = Nothing
        Me.uxcmbGrupo.NombreParametro = Nothing
        Me.uxcmbGrupo.ProcSelect = Nothing
        Me.uxcmbGrupo.Size = New System.Drawing.Size(569, 24)
        Me.uxcmbGrupo.TabIndex = 8
        Me.uxcmbGrupo.Visible = False
        '
        'uxColumnSeguridadIdMarcadorUsuario
        '
        Me.uxColumnSeguridadIdMarcadorUsuario.DataPropertyName = "IdMarcadorUsuario"
        Me.uxColumnSeguridadIdMarcadorUsuario.HeaderText = "IdMarcadorUsuario"
        Me.uxColumnSeguridadIdMarcadorUsuario.Name = "uxColumnSeguridadIdMarcadorUsuario"
        Me.uxColumnSeguridadIdMarcadorUsuario.ReadOnly = True
        Me.uxColumnSeguridadIdMarcadorUsuario.Visible = False
        '
        'uxColumnSeguridadIdMarcador
        '
        Me.uxColumnSeguridadIdMarcador.DataPropertyName = "IdMarcador"
        Me.uxColumnSeguridadIdMarcador.HeaderText = "IdMarcador"
        Me.uxColumnSeguridadIdMarcador.Name = "uxColumnSeguridadIdMarcador"
        Me.uxColumnSeguridadIdMarcador.ReadOnly = True
        Me.uxColumnSeguridadIdMarcador.Visible = False
        '
        'uxColumnSeguridadIdIdentidad
        '
        Me.uxColumnSeguridadIdIdentidad.DataPropertyName = "IdIdentidad"
        Me.uxColumnSeguridadIdIdentidad.HeaderText = "IdIdentidad"
        Me.uxColumnSeguridadIdIdentidad.Name = "uxColumnSeguridadIdIdentidad"
        Me.uxColumnSeguridadIdIdentidad.ReadOnly = True
        Me.uxColumnSeguridadIdIdentidad.Visible = False
        '
        'uxColumnIdGrupo
        '
        Me.uxColumnIdGrupo.DataPropertyName = "IdGrupo"
        Me.uxColumnIdGrupo.HeaderText = "IdGrupo"
        Me.uxColumnIdGrupo.Name = "uxColumnIdGrupo"
        Me.uxColumnIdGrupo.ReadOnly = True
        Me.uxColumnIdGrupo.Visible = False
        '
        'Grupo
        '
        Me.Grupo.DataPropertyName = "Grupo"
        Me.Grupo.HeaderText = "Grupo"
        Me.Grupo.Name = "Grupo"
        Me.Grupo.ReadOnly = True
        Me.Grupo.Width = 200
        '
        'uxColumnSeguridadTipoUsuario
        '
        Me.uxColumnSeguridadTipoUsuario.DataPropertyName = "TipoUsuario"
        Me.uxColumnSeguridadTipoUsuario.HeaderText = "Tipo usuario"
        Me.uxColumnSeguridadTipoUsuario.Name = "uxColumnSeguridadTipoUsuario"
        Me.uxColumnSeguridadTipoUsuario.ReadOnly = True
        '
        'uxColumnSeguridadUsuario
        '
        Me.uxColumnSeguridadUsuario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnSeguridadUsuario.DataPropertyName = "Usuario"
        Me.uxColumnSeguridadUsuario.HeaderText = "Usuario"
        Me.uxColumnSeguridadUsuario.Name = "uxColumnSeguridadUsuario"
        Me.uxColumnSeguridadUsuario.ReadOnly = True
        '
        'uxColumnVerAlInicio
        '
        Me.uxColumnVerAlInicio.DataPropertyName = "VerAlInicio"
        Me.uxColumnVerAlInicio.HeaderText = "VerAlInicio"
        Me.uxColumnVerAlInicio.Name = "uxColumnVerAlInicio"
        Me.uxColumnVerAlInicio.ReadOnly = True
        Me.uxColumnVerAlInicio.Visible = False
        '
        'uxColumnVerAlInicioTexto
        '
        Me.uxColumnVerAlInicioTexto.DataPropertyName = "VerAlInicioTexto"
        Me.uxColumnVerAlInicioTexto.HeaderText = "Ver al inicio"
        Me.uxColumnVerAlInicioTexto.Name = "uxColumnVerAlInicioTexto"
        Me.uxColumnVerAlInicioTexto.ReadOnly = True
        '
        'uxcmbVerAlInicioSeguridad
        '
        Me.uxcmbVerAlInicioSeguridad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbVerAlInicioSeguridad.AutoCubrir = False
        Me.uxcmbVerAlInicioSeguridad.AutoGuardar = False
        Me.uxcmbVerAlInicioSeguridad.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbVerAlInicioSeguridad.CargarConSiNo = True
        Me.uxcmbVerAlInicioSeguridad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbVerAlInicioSeguridad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbVerAlInicioSeguridad.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbVerAlInicioSeguridad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbVerAlInicioSeguridad.FormularioLink = Nothing
        Me.uxcmbVerAlInicioSeguridad.Label.AutoSize = True
        Me.uxcmbVerAlInicioSeguridad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbVerAlInicioSeguridad.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbVerAlInicioSeguridad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbVerAlInicioSeguridad.Label.Name = "uxlblEtiqueta"
        Me.uxcmbVerAlInicioSeguridad.Label.Size = New System.Drawing.Size(60, 13)
        Me.uxcmbVerAlInicioSeguridad.Label.TabIndex = 0
        Me.uxcmbVerAlInicioSeguridad.Label.Text = "Ver al inicio"
        Me.uxcmbVerAlInicioSeguridad.Location = New System.Drawing.Point(718, 19)
        Me.uxcmbVerAlInicioSeguridad.MargenPanelControles = -50
        Me.uxcmbVerAlInicioSeguridad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbVerAlInicioSeguridad.MiembroMostrar = Nothing
        Me.uxcmbVerAlInicioSeguridad.MiembroValor = Nothing
        Me.uxcmbVerAlInicioSeguridad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbVerAlInicioSeguridad.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.NoBloquear
        Me.uxcmbVerAlInicioSeguridad.Name = "uxcmbVerAlInicioSeguridad"
        Me.uxcmbVerAlInicioSeguridad.NombreCampo = ""
        Me.uxcmbVerAlInicioSeguridad.NombreParametro = ""
        Me.uxcmbVerAlInicioSeguridad.ProcSelect = Nothing
        Me.uxcmbVerAlInicioSeguridad.SeleccionarSiempre = True
        Me.uxcmbVerAlInicioSeguridad.Size = New System.Drawing.Size(100, 24)
        Me.uxcmbVerAlInicioSeguridad.TabIndex = 9
        '
        'MarcadoresModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(834, 586)
        Me.Controls.Add(Me.uxgbxDatos)
        Me.Controls.Add(Me.uxgbxValores)
        Me.Controls.Add(Me.uxgbxSeguridad)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "MarcadoresModiForm"
        Me.NombreId = "@IdMarcador"
        Me.NombreIdRegistro = "IdMarcador"
        Me.ProcDelete = "up_mc_Marcador_Delete"
        Me.ProcInsert = "up_mc_Marcador_Insert"
        Me.ProcSelect = "up_mc_Marcador_Select"
        Me.ProcUpdate = "up_mc_Marcador_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Marca16"
        Me.Text = "Añadir / modificar marcador"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        ToolTipRow3.Control = Me.uxbtnAñadirValor
        ToolTipRow3.Texto = "Añadir el valor a la lista"
        ToolTipRow4.Control = Me.uxbtnModificarValor
        ToolTipRow4.Texto = "Modificar datos del valor seleccionado"
        ToolTipRow5.Control = Me.uxbtnEliminarValor
        ToolTipRow5.Texto = "Eliminar el valor seleccionado"
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.ToolTipColeccion.Add(ToolTipRow3)
        Me.ToolTipColeccion.Add(ToolTipRow4)
        Me.ToolTipColeccion.Add(ToolTipRow5)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxDatos.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxValores.ResumeLayout(False)
        Me.uxgbxValores.PerformLayout()
        CType(Me.uxgrdValores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxSeguridad.ResumeLayout(False)
        Me.uxgbxSeguridad.PerformLayout()
        CType(Me.uxgrdSeguridad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbxDatos As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxcmbTipoPropietario As Recursos.LabelCombo
    Friend WithEvents uxgbxValores As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtNombreValor As Recursos.LabelText
    Friend WithEvents uxbtnModificarValor As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminarValor As System.Windows.Forms.Button
    Friend WithEvents uxbtnAñadirValor As System.Windows.Forms.Button
    Friend WithEvents uxgrdValores As System.Windows.Forms.DataGridView
    Friend WithEvents uxcmbVerAlInicio As Recursos.LabelCombo
    Friend WithEvents uxnudAzul As Recursos.LabelNumeric
    Friend WithEvents uxlblColor As System.Windows.Forms.Label
    Friend WithEvents uxnudVerde As Recursos.LabelNumeric
    Friend WithEvents uxbtnPaletaColor As System.Windows.Forms.Button
    Friend WithEvents uxnudRojo As Recursos.LabelNumeric
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents uxcmbSeguridad As Recursos.LabelCombo
    Friend WithEvents uxgbxSeguridad As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbUsuario As Recursos.LabelCombo
    Friend WithEvents uxbtnEliminarSeguridad As System.Windows.Forms.Button
    Friend WithEvents uxbtnAñadirSeguridad As System.Windows.Forms.Button
    Friend WithEvents uxgrdSeguridad As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnValorIdMarcadorValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnValorIdMarcador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnValorNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnValorColorValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnValorColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxcmbGrupo As Recursos.LabelCombo
    Friend WithEvents uxoptSeguridadGrupo As System.Windows.Forms.RadioButton
    Friend WithEvents uxoptSeguridadUsuario As System.Windows.Forms.RadioButton
    Friend WithEvents uxcmbTipoUsuario As Recursos.LabelCombo
    Friend WithEvents uxColumnSeguridadIdMarcadorUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSeguridadIdMarcador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSeguridadIdIdentidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdGrupo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grupo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSeguridadTipoUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSeguridadUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVerAlInicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVerAlInicioTexto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxcmbVerAlInicioSeguridad As Recursos.LabelCombo

End Class
