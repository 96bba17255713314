<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PlataformasElearningInstanciasCursosModiForm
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
        Dim uxpUxInfoTip_0 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim uxpUxInfoTip_1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxpnlAsistido = New System.Windows.Forms.Panel
        Me.uxcmbCampusEmpresa = New Recursos.LabelCombo
        Me.uxcmbCodContenido = New Recursos.LabelCombo
        Me.uxcmbAsistido = New Recursos.LabelCombo
        Me.uxpnlManual = New System.Windows.Forms.Panel
        Me.uxtxtNombreCampus = New Recursos.LabelText
        Me.uxtxtIdCampus = New Recursos.LabelText
        Me.uxtxtNombreContenido = New Recursos.LabelText
        Me.uxtxtCodContenido = New Recursos.LabelText
        Me.uxgrdContenidos = New System.Windows.Forms.DataGridView
        Me.uxColumnId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCodContenido = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnOrden = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdPlataformaElearningInstanciaCurso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxbtnDeleteContenido = New System.Windows.Forms.Button
        Me.uxbtnAddContenido = New System.Windows.Forms.Button
        Me.uxfndPlataformaInstancias = New Recursos.LabelBuscar
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.uxpnlAsistido.SuspendLayout()
        Me.uxpnlManual.SuspendLayout()
        CType(Me.uxgrdContenidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(885, 342)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(951, 342)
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
        Me.uxgbx.Controls.Add(Me.uxpnlAsistido)
        Me.uxgbx.Controls.Add(Me.uxcmbAsistido)
        Me.uxgbx.Controls.Add(Me.uxpnlManual)
        Me.uxgbx.Controls.Add(Me.uxgrdContenidos)
        Me.uxgbx.Controls.Add(Me.uxbtnDeleteContenido)
        Me.uxgbx.Controls.Add(Me.uxbtnAddContenido)
        Me.uxgbx.Controls.Add(Me.uxfndPlataformaInstancias)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(1005, 332)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Tag = "Libros16"
        Me.uxgbx.Text = "Datos de la instancia"
        '
        'uxpnlAsistido
        '
        Me.uxpnlAsistido.Controls.Add(Me.uxcmbCampusEmpresa)
        Me.uxpnlAsistido.Controls.Add(Me.uxcmbCodContenido)
        Me.uxpnlAsistido.Location = New System.Drawing.Point(15, 76)
        Me.uxpnlAsistido.Name = "uxpnlAsistido"
        Me.uxpnlAsistido.Size = New System.Drawing.Size(555, 52)
        Me.uxpnlAsistido.TabIndex = 50
        '
        'uxcmbCampusEmpresa
        '
        Me.uxcmbCampusEmpresa.AutoCubrir = False
        Me.uxcmbCampusEmpresa.AutoGuardar = False
        Me.uxcmbCampusEmpresa.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCampusEmpresa.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbCampusEmpresa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbCampusEmpresa.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxcmbCampusEmpresa.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxcmbCampusEmpresa.FormularioLink = Nothing
        Me.uxcmbCampusEmpresa.Label.AutoSize = True
        Me.uxcmbCampusEmpresa.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCampusEmpresa.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbCampusEmpresa.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbCampusEmpresa.Label.Name = "uxlblEtiqueta"
        Me.uxcmbCampusEmpresa.Label.Size = New System.Drawing.Size(90, 13)
        Me.uxcmbCampusEmpresa.Label.TabIndex = 0
        Me.uxcmbCampusEmpresa.Label.Text = "Campus/Empresa"
        Me.uxcmbCampusEmpresa.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbCampusEmpresa.MargenPanelControles = 0
        Me.uxcmbCampusEmpresa.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbCampusEmpresa.MiembroMostrar = Nothing
        Me.uxcmbCampusEmpresa.MiembroValor = Nothing
        Me.uxcmbCampusEmpresa.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbCampusEmpresa.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbCampusEmpresa.Name = "uxcmbCampusEmpresa"
        Me.uxcmbCampusEmpresa.NombreCampo = "IdEmpresaCampus"
        Me.uxcmbCampusEmpresa.NombreParametro = "@IdEmpresaCampus"
        Me.uxcmbCampusEmpresa.ProcSelect = Nothing
        Me.uxcmbCampusEmpresa.Size = New System.Drawing.Size(535, 24)
        Me.uxcmbCampusEmpresa.TabIndex = 49
        '
        'uxcmbCodContenido
        '
        Me.uxcmbCodContenido.AutoCubrir = False
        Me.uxcmbCodContenido.AutoGuardar = False
        Me.uxcmbCodContenido.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCodContenido.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbCodContenido.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbCodContenido.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxcmbCodContenido.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxcmbCodContenido.FormularioLink = Nothing
        Me.uxcmbCodContenido.Label.AutoSize = True
        Me.uxcmbCodContenido.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCodContenido.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbCodContenido.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbCodContenido.Label.Name = "uxlblEtiqueta"
        Me.uxcmbCodContenido.Label.Size = New System.Drawing.Size(56, 13)
        Me.uxcmbCodContenido.Label.TabIndex = 0
        Me.uxcmbCodContenido.Label.Text = "Contenido"
        Me.uxcmbCodContenido.Location = New System.Drawing.Point(0, 27)
        Me.uxcmbCodContenido.MargenPanelControles = 0
        Me.uxcmbCodContenido.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbCodContenido.MiembroMostrar = Nothing
        Me.uxcmbCodContenido.MiembroValor = Nothing
        Me.uxcmbCodContenido.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbCodContenido.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbCodContenido.Name = "uxcmbCodContenido"
        Me.uxcmbCodContenido.NombreCampo = Nothing
        Me.uxcmbCodContenido.NombreParametro = Nothing
        Me.uxcmbCodContenido.ProcSelect = Nothing
        Me.uxcmbCodContenido.Size = New System.Drawing.Size(535, 24)
        Me.uxcmbCodContenido.TabIndex = 48
        '
        'uxcmbAsistido
        '
        Me.uxcmbAsistido.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAsistido.CargarConSiNo = True
        Me.uxcmbAsistido.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbAsistido.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbAsistido.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxcmbAsistido.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxcmbAsistido.FormularioLink = Nothing
        Me.uxcmbAsistido.Label.AutoSize = True
        Me.uxcmbAsistido.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAsistido.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbAsistido.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbAsistido.Label.Name = "uxlblEtiqueta"
        Me.uxcmbAsistido.Label.Size = New System.Drawing.Size(79, 13)
        Me.uxcmbAsistido.Label.TabIndex = 0
        Me.uxcmbAsistido.Label.Text = "Datos asistidos"
        Me.uxcmbAsistido.Location = New System.Drawing.Point(15, 52)
        Me.uxcmbAsistido.MargenPanelControles = 0
        Me.uxcmbAsistido.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbAsistido.MiembroMostrar = Nothing
        Me.uxcmbAsistido.MiembroValor = Nothing
        Me.uxcmbAsistido.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbAsistido.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbAsistido.Name = "uxcmbAsistido"
        Me.uxcmbAsistido.NombreCampo = "Asistido"
        Me.uxcmbAsistido.NombreParametro = "@Asistido"
        Me.uxcmbAsistido.ProcSelect = Nothing
        Me.uxcmbAsistido.Size = New System.Drawing.Size(250, 24)
        Me.uxcmbAsistido.TabIndex = 51
        '
        'uxpnlManual
        '
        Me.uxpnlManual.Controls.Add(Me.uxtxtNombreCampus)
        Me.uxpnlManual.Controls.Add(Me.uxtxtIdCampus)
        Me.uxpnlManual.Controls.Add(Me.uxtxtNombreContenido)
        Me.uxpnlManual.Controls.Add(Me.uxtxtCodContenido)
        Me.uxpnlManual.Location = New System.Drawing.Point(15, 76)
        Me.uxpnlManual.Name = "uxpnlManual"
        Me.uxpnlManual.Size = New System.Drawing.Size(918, 55)
        Me.uxpnlManual.TabIndex = 52
        '
        'uxtxtNombreCampus
        '
        Me.uxtxtNombreCampus.AutoCubrir = False
        Me.uxtxtNombreCampus.AutoGuardar = False
        Me.uxtxtNombreCampus.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreCampus.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombreCampus.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombreCampus.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtNombreCampus.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtNombreCampus.Formato = Nothing
        Me.uxtxtNombreCampus.Label.AutoSize = True
        Me.uxtxtNombreCampus.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreCampus.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtNombreCampus.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombreCampus.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombreCampus.Label.Size = New System.Drawing.Size(83, 13)
        Me.uxtxtNombreCampus.Label.TabIndex = 0
        Me.uxtxtNombreCampus.Label.Text = "Nombre campus"
        Me.uxtxtNombreCampus.Location = New System.Drawing.Point(295, 3)
        Me.uxtxtNombreCampus.MargenPanelControles = 0
        Me.uxtxtNombreCampus.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombreCampus.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombreCampus.Name = "uxtxtNombreCampus"
        Me.uxtxtNombreCampus.NombreCampo = Nothing
        Me.uxtxtNombreCampus.NombreParametro = Nothing
        Me.uxtxtNombreCampus.Size = New System.Drawing.Size(623, 24)
        Me.uxtxtNombreCampus.TabIndex = 4
        Me.uxtxtNombreCampus.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombreCampus.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxtxtIdCampus
        '
        Me.uxtxtIdCampus.AutoCubrir = False
        Me.uxtxtIdCampus.AutoGuardar = False
        Me.uxtxtIdCampus.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtIdCampus.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtIdCampus.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtIdCampus.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtIdCampus.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtIdCampus.Formato = Nothing
        Me.uxtxtIdCampus.Label.AutoSize = True
        Me.uxtxtIdCampus.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtIdCampus.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtIdCampus.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtIdCampus.Label.Name = "uxlblEtiqueta"
        Me.uxtxtIdCampus.Label.Size = New System.Drawing.Size(55, 13)
        Me.uxtxtIdCampus.Label.TabIndex = 0
        Me.uxtxtIdCampus.Label.Text = "IdCampus"
        Me.uxtxtIdCampus.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtIdCampus.MargenPanelControles = 0
        Me.uxtxtIdCampus.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtIdCampus.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtIdCampus.Name = "uxtxtIdCampus"
        Me.uxtxtIdCampus.NombreCampo = Nothing
        Me.uxtxtIdCampus.NombreParametro = Nothing
        Me.uxtxtIdCampus.Size = New System.Drawing.Size(250, 24)
        Me.uxtxtIdCampus.TabIndex = 3
        Me.uxtxtIdCampus.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtIdCampus.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxtxtNombreContenido
        '
        Me.uxtxtNombreContenido.AutoCubrir = False
        Me.uxtxtNombreContenido.AutoGuardar = False
        Me.uxtxtNombreContenido.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreContenido.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombreContenido.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombreContenido.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtNombreContenido.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtNombreContenido.Formato = Nothing
        Me.uxtxtNombreContenido.Label.AutoSize = True
        Me.uxtxtNombreContenido.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreContenido.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtNombreContenido.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombreContenido.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombreContenido.Label.Size = New System.Drawing.Size(94, 13)
        Me.uxtxtNombreContenido.Label.TabIndex = 0
        Me.uxtxtNombreContenido.Label.Text = "Nombre contenido"
        Me.uxtxtNombreContenido.Location = New System.Drawing.Point(295, 27)
        Me.uxtxtNombreContenido.MargenPanelControles = 0
        Me.uxtxtNombreContenido.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombreContenido.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombreContenido.Name = "uxtxtNombreContenido"
        Me.uxtxtNombreContenido.NombreCampo = Nothing
        Me.uxtxtNombreContenido.NombreParametro = Nothing
        Me.uxtxtNombreContenido.Size = New System.Drawing.Size(623, 24)
        Me.uxtxtNombreContenido.TabIndex = 1
        Me.uxtxtNombreContenido.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombreContenido.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxtxtCodContenido
        '
        Me.uxtxtCodContenido.AutoCubrir = False
        Me.uxtxtCodContenido.AutoGuardar = False
        Me.uxtxtCodContenido.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodContenido.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodContenido.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodContenido.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtCodContenido.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxtxtCodContenido.Formato = Nothing
        Me.uxtxtCodContenido.Label.AutoSize = True
        Me.uxtxtCodContenido.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodContenido.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtCodContenido.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodContenido.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodContenido.Label.Size = New System.Drawing.Size(82, 13)
        Me.uxtxtCodContenido.Label.TabIndex = 0
        Me.uxtxtCodContenido.Label.Text = "Cod. Contenido"
        Me.uxtxtCodContenido.Location = New System.Drawing.Point(0, 27)
        Me.uxtxtCodContenido.MargenPanelControles = 0
        Me.uxtxtCodContenido.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodContenido.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodContenido.Name = "uxtxtCodContenido"
        Me.uxtxtCodContenido.NombreCampo = Nothing
        Me.uxtxtCodContenido.NombreParametro = Nothing
        Me.uxtxtCodContenido.Size = New System.Drawing.Size(250, 24)
        Me.uxtxtCodContenido.TabIndex = 0
        Me.uxtxtCodContenido.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodContenido.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxgrdContenidos
        '
        Me.uxgrdContenidos.AllowUserToAddRows = False
        Me.uxgrdContenidos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdContenidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdContenidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnId, Me.uxColumnCodContenido, Me.uxColumnNombre, Me.uxColumnOrden, Me.uxColumnIdPlataformaElearningInstanciaCurso})
        Me.uxgrdContenidos.Location = New System.Drawing.Point(15, 134)
        Me.uxgrdContenidos.Name = "uxgrdContenidos"
        Me.uxgrdContenidos.ReadOnly = True
        Me.uxgrdContenidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.uxgrdContenidos.Size = New System.Drawing.Size(974, 172)
        Me.uxgrdContenidos.TabIndex = 47
        '
        'uxColumnId
        '
        Me.uxColumnId.DataPropertyName = "IdPlataformaElearningInstanciaCursoContenido"
        Me.uxColumnId.HeaderText = "Id"
        Me.uxColumnId.Name = "uxColumnId"
        Me.uxColumnId.ReadOnly = True
        Me.uxColumnId.Visible = False
        '
        'uxColumnCodContenido
        '
        Me.uxColumnCodContenido.DataPropertyName = "CodContenido"
        Me.uxColumnCodContenido.HeaderText = "Cod. Contenido"
        Me.uxColumnCodContenido.Name = "uxColumnCodContenido"
        Me.uxColumnCodContenido.ReadOnly = True
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.DataPropertyName = "NombreContenido"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        '
        'uxColumnOrden
        '
        Me.uxColumnOrden.DataPropertyName = "Orden"
        Me.uxColumnOrden.HeaderText = "Orden"
        Me.uxColumnOrden.Name = "uxColumnOrden"
        Me.uxColumnOrden.ReadOnly = True
        '
        'uxColumnIdPlataformaElearningInstanciaCurso
        '
        Me.uxColumnIdPlataformaElearningInstanciaCurso.DataPropertyName = "IdPlataformaElearningInstanciaCurso"
        Me.uxColumnIdPlataformaElearningInstanciaCurso.HeaderText = "IdPlataformaElearningInstanciaAccionFormativa"
        Me.uxColumnIdPlataformaElearningInstanciaCurso.Name = "uxColumnIdPlataformaElearningInstanciaCurso"
        Me.uxColumnIdPlataformaElearningInstanciaCurso.ReadOnly = True
        Me.uxColumnIdPlataformaElearningInstanciaCurso.Visible = False
        '
        'uxbtnDeleteContenido
        '
        Me.uxbtnDeleteContenido.Location = New System.Drawing.Point(966, 107)
        Me.uxbtnDeleteContenido.Name = "uxbtnDeleteContenido"
        Me.uxbtnDeleteContenido.Size = New System.Drawing.Size(23, 23)
        Me.uxbtnDeleteContenido.TabIndex = 46
        Me.uxbtnDeleteContenido.Tag = "ArribaRojo16"
        Me.uxbtnDeleteContenido.UseVisualStyleBackColor = True
        '
        'uxbtnAddContenido
        '
        Me.uxbtnAddContenido.Location = New System.Drawing.Point(939, 107)
        Me.uxbtnAddContenido.Name = "uxbtnAddContenido"
        Me.uxbtnAddContenido.Size = New System.Drawing.Size(23, 23)
        Me.uxbtnAddContenido.TabIndex = 45
        Me.uxbtnAddContenido.Tag = "Abajo16"
        Me.uxbtnAddContenido.UseVisualStyleBackColor = True
        '
        'uxfndPlataformaInstancias
        '
        Me.uxfndPlataformaInstancias.AnchoListBox = 0
        Me.uxfndPlataformaInstancias.AutoCargarDatos = True
        Me.uxfndPlataformaInstancias.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPlataformaInstancias.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.EnBloque
        Me.uxfndPlataformaInstancias.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndPlataformaInstancias.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndPlataformaInstancias.ControlEnlazado = Nothing
        Me.uxfndPlataformaInstancias.DataTable = Nothing
        Me.uxfndPlataformaInstancias.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxfndPlataformaInstancias.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxfndPlataformaInstancias.Habilitado = True
        Me.uxfndPlataformaInstancias.IgnorarAcentos = False
        Me.uxfndPlataformaInstancias.Label.AutoSize = True
        Me.uxfndPlataformaInstancias.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPlataformaInstancias.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndPlataformaInstancias.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndPlataformaInstancias.Label.Name = "uxlblEtiqueta"
        Me.uxfndPlataformaInstancias.Label.Size = New System.Drawing.Size(50, 13)
        Me.uxfndPlataformaInstancias.Label.TabIndex = 0
        Me.uxfndPlataformaInstancias.Label.Text = "Instancia"
        Me.uxfndPlataformaInstancias.Location = New System.Drawing.Point(15, 27)
        Me.uxfndPlataformaInstancias.MargenPanelControles = 0
        Me.uxfndPlataformaInstancias.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndPlataformaInstancias.MiembroFiltrar = Nothing
        Me.uxfndPlataformaInstancias.MiembroMostrar = "Nombre"
        Me.uxfndPlataformaInstancias.MiembroValor = "IdPlataformaElearningInstancia"
        Me.uxfndPlataformaInstancias.MiembroValorSecundario = Nothing
        Me.uxfndPlataformaInstancias.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndPlataformaInstancias.Name = "uxfndPlataformaInstancias"
        Me.uxfndPlataformaInstancias.NombreCampo = "IdPlataformaElearningInstancia"
        Me.uxfndPlataformaInstancias.NombreCampoMostrar = "PlataformaElearningInstancia"
        Me.uxfndPlataformaInstancias.NombreParametro = "@IdPlataformaElearningInstancia"
        Me.uxfndPlataformaInstancias.NombreParametroFiltrado = Nothing
        Me.uxfndPlataformaInstancias.ProcSelect = "up_pe_PlataformasElearningInstancias_Select"
        Me.uxfndPlataformaInstancias.Size = New System.Drawing.Size(974, 24)
        Me.uxfndPlataformaInstancias.TabIndex = 44
        Me.uxfndPlataformaInstancias.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndPlataformaInstancias.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.ModificandoDataSource = False
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'PlataformasElearningInstanciasCursosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 400)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "PlataformasElearningInstanciasCursosModiForm"
        Me.NombreId = "@IdPlataformaElearningInstanciaCurso"
        Me.NombreIdRegistro = "IdPlataformaElearningInstanciaCurso"
        Me.ProcDelete = "up_pe_PlataformasElearningInstancias_Cursos_Delete"
        Me.ProcInsert = "up_pe_PlataformasElearningInstancias_Cursos_Insert"
        Me.ProcSelect = "up_pe_PlataformasElearningInstancias_Cursos_Select"
        Me.ProcUpdate = "up_pe_PlataformasElearningInstancias_Cursos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Libros16"
        Me.Text = "Añadir / modificar instancia de plataforma eLearning"
        uxpUxInfoTip_0.Control = Me.uxbtnGuardar
        uxpUxInfoTip_0.Texto = "Guarda los cambios realizados."
        uxpUxInfoTip_1.Control = Me.uxbtnSalir
        uxpUxInfoTip_1.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(uxpUxInfoTip_0)
        Me.ToolTipColeccion.Add(uxpUxInfoTip_1)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxpnlAsistido.ResumeLayout(False)
        Me.uxpnlManual.ResumeLayout(False)
        CType(Me.uxgrdContenidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbCampusEmpresa As Recursos.LabelCombo
    Friend WithEvents uxcmbCodContenido As Recursos.LabelCombo
    Friend WithEvents uxgrdContenidos As System.Windows.Forms.DataGridView
    Friend WithEvents uxbtnDeleteContenido As System.Windows.Forms.Button
    Friend WithEvents uxbtnAddContenido As System.Windows.Forms.Button
    Friend WithEvents uxfndPlataformaInstancias As Recursos.LabelBuscar
    Friend WithEvents uxColumnId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodContenido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnOrden As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPlataformaElearningInstanciaCurso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxpnlAsistido As System.Windows.Forms.Panel
    Friend WithEvents uxcmbAsistido As Recursos.LabelCombo
    Friend WithEvents uxpnlManual As System.Windows.Forms.Panel
    Friend WithEvents uxtxtNombreCampus As Recursos.LabelText
    Friend WithEvents uxtxtIdCampus As Recursos.LabelText
    Friend WithEvents uxtxtNombreContenido As Recursos.LabelText
    Friend WithEvents uxtxtCodContenido As Recursos.LabelText
End Class
