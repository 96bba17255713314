<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformesFiltrosModiForm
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
        Dim uxToolTipRowGuardar As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim uxToolTipRowSalir As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxcmbOrigenImpresion = New Recursos.LabelCombo
        Me.uxcmbFiltro = New Recursos.LabelCombo
        Me.uxcmbInforme = New Recursos.LabelCombo
        Me.uxgbxValores = New System.Windows.Forms.GroupBox
        Me.uxcmbValores = New Recursos.LabelCombo
        Me.uxfndValores = New Recursos.LabelBuscar
        Me.uxbtnAñadir = New System.Windows.Forms.Button
        Me.uxbtnEliminar = New System.Windows.Forms.Button
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxColumnIdInformeOrigenImpresionFiltro = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdInformeOrigenImpresion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdOrigenImpresionFiltro = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnInforme = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnOrigenImpresionFiltro = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnValorId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnValorNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.uxgbxValores.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(659, 508)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(725, 508)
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
        Me.uxgbx.Controls.Add(Me.uxcmbOrigenImpresion)
        Me.uxgbx.Controls.Add(Me.uxcmbFiltro)
        Me.uxgbx.Controls.Add(Me.uxcmbInforme)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(779, 101)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del filtro"
        '
        'uxcmbOrigenImpresion
        '
        Me.uxcmbOrigenImpresion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbOrigenImpresion.AutoCargarDatos = True
        Me.uxcmbOrigenImpresion.AutoGuardar = False
        Me.uxcmbOrigenImpresion.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbOrigenImpresion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbOrigenImpresion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.uxcmbOrigenImpresion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbOrigenImpresion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbOrigenImpresion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbOrigenImpresion.FormularioLink = Nothing
        Me.uxcmbOrigenImpresion.Label.AutoSize = True
        Me.uxcmbOrigenImpresion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbOrigenImpresion.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbOrigenImpresion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbOrigenImpresion.Label.Name = "uxlblEtiqueta"
        Me.uxcmbOrigenImpresion.Label.Size = New System.Drawing.Size(102, 13)
        Me.uxcmbOrigenImpresion.Label.TabIndex = 0
        Me.uxcmbOrigenImpresion.Label.Text = "Origen de impresión"
        Me.uxcmbOrigenImpresion.Location = New System.Drawing.Point(14, 22)
        Me.uxcmbOrigenImpresion.MargenPanelControles = 0
        Me.uxcmbOrigenImpresion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbOrigenImpresion.MiembroMostrar = "Nombre"
        Me.uxcmbOrigenImpresion.MiembroValor = "IdOrigenImpresion"
        Me.uxcmbOrigenImpresion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbOrigenImpresion.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Todos
        Me.uxcmbOrigenImpresion.Name = "uxcmbOrigenImpresion"
        Me.uxcmbOrigenImpresion.NombreCampo = "IdOrigenImpresion"
        Me.uxcmbOrigenImpresion.NombreParametro = "@IdOrigenImpresion"
        Me.uxcmbOrigenImpresion.ProcSelect = "up_in_OrigenesImpresion_Select"
        Me.uxcmbOrigenImpresion.Size = New System.Drawing.Size(741, 24)
        Me.uxcmbOrigenImpresion.TabIndex = 0
        '
        'uxcmbFiltro
        '
        Me.uxcmbFiltro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbFiltro.AutoGuardar = False
        Me.uxcmbFiltro.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFiltro.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbFiltro.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.uxcmbFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbFiltro.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbFiltro.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbFiltro.FormularioLink = Nothing
        Me.uxcmbFiltro.Label.AutoSize = True
        Me.uxcmbFiltro.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFiltro.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbFiltro.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbFiltro.Label.Name = "uxlblEtiqueta"
        Me.uxcmbFiltro.Label.Size = New System.Drawing.Size(31, 13)
        Me.uxcmbFiltro.Label.TabIndex = 0
        Me.uxcmbFiltro.Label.Text = "Filtro"
        Me.uxcmbFiltro.Location = New System.Drawing.Point(14, 46)
        Me.uxcmbFiltro.MargenPanelControles = -50
        Me.uxcmbFiltro.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbFiltro.MiembroMostrar = "Nombre"
        Me.uxcmbFiltro.MiembroValor = "IdOrigenImpresionFiltro"
        Me.uxcmbFiltro.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbFiltro.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Todos
        Me.uxcmbFiltro.Name = "uxcmbFiltro"
        Me.uxcmbFiltro.NombreCampo = "IdOrigenImpresionFiltro"
        Me.uxcmbFiltro.NombreParametro = "@IdOrigenImpresionFiltro"
        Me.uxcmbFiltro.ProcSelect = "up_in_OrigenesImpresion_Filtros_Select"
        Me.uxcmbFiltro.Size = New System.Drawing.Size(741, 24)
        Me.uxcmbFiltro.TabIndex = 1
        '
        'uxcmbInforme
        '
        Me.uxcmbInforme.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbInforme.AutoGuardar = False
        Me.uxcmbInforme.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbInforme.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbInforme.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.uxcmbInforme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbInforme.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbInforme.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbInforme.FormularioLink = Nothing
        Me.uxcmbInforme.Label.AutoSize = True
        Me.uxcmbInforme.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbInforme.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbInforme.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbInforme.Label.Name = "uxlblEtiqueta"
        Me.uxcmbInforme.Label.Size = New System.Drawing.Size(45, 13)
        Me.uxcmbInforme.Label.TabIndex = 0
        Me.uxcmbInforme.Label.Text = "Informe"
        Me.uxcmbInforme.Location = New System.Drawing.Point(14, 70)
        Me.uxcmbInforme.MargenPanelControles = -50
        Me.uxcmbInforme.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbInforme.MiembroMostrar = "Informe"
        Me.uxcmbInforme.MiembroValor = "IdInformeOrigenImpresion"
        Me.uxcmbInforme.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbInforme.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Todos
        Me.uxcmbInforme.Name = "uxcmbInforme"
        Me.uxcmbInforme.NombreCampo = "IdInformeOrigenImpresion"
        Me.uxcmbInforme.NombreParametro = "@IdInformeOrigenImpresion"
        Me.uxcmbInforme.ProcSelect = "up_in_Informes_OrigenesImpresion_Select"
        Me.uxcmbInforme.Size = New System.Drawing.Size(741, 24)
        Me.uxcmbInforme.TabIndex = 2
        '
        'uxgbxValores
        '
        Me.uxgbxValores.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxValores.Controls.Add(Me.uxcmbValores)
        Me.uxgbxValores.Controls.Add(Me.uxfndValores)
        Me.uxgbxValores.Controls.Add(Me.uxbtnAñadir)
        Me.uxgbxValores.Controls.Add(Me.uxbtnEliminar)
        Me.uxgbxValores.Controls.Add(Me.uxgrd)
        Me.uxgbxValores.Location = New System.Drawing.Point(6, 102)
        Me.uxgbxValores.Name = "uxgbxValores"
        Me.uxgbxValores.Size = New System.Drawing.Size(779, 438)
        Me.uxgbxValores.TabIndex = 10
        Me.uxgbxValores.TabStop = False
        '
        'uxcmbValores
        '
        Me.uxcmbValores.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbValores.AutoCubrir = False
        Me.uxcmbValores.AutoGuardar = False
        Me.uxcmbValores.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbValores.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbValores.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.uxcmbValores.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbValores.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbValores.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbValores.FormularioLink = Nothing
        Me.uxcmbValores.Label.AutoSize = True
        Me.uxcmbValores.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbValores.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbValores.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbValores.Label.Name = "uxlblEtiqueta"
        Me.uxcmbValores.Label.Size = New System.Drawing.Size(56, 13)
        Me.uxcmbValores.Label.TabIndex = 0
        Me.uxcmbValores.Label.Text = "Valor filtro"
        Me.uxcmbValores.Location = New System.Drawing.Point(14, 14)
        Me.uxcmbValores.MargenPanelControles = -50
        Me.uxcmbValores.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbValores.MiembroMostrar = ""
        Me.uxcmbValores.MiembroValor = ""
        Me.uxcmbValores.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbValores.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Todos
        Me.uxcmbValores.Name = "uxcmbValores"
        Me.uxcmbValores.NombreCampo = ""
        Me.uxcmbValores.NombreParametro = ""
        Me.uxcmbValores.ProcSelect = ""
        Me.uxcmbValores.SeleccionarSiempre = True
        Me.uxcmbValores.Size = New System.Drawing.Size(674, 24)
        Me.uxcmbValores.TabIndex = 10
        Me.uxcmbValores.UsarComboEscribe = True
        Me.uxcmbValores.Visible = False
        '
        'uxfndValores
        '
        Me.uxfndValores.AnchoListBox = 0
        Me.uxfndValores.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndValores.AutoCubrir = False
        Me.uxfndValores.AutoGuardar = False
        Me.uxfndValores.BackColor = System.Drawing.Color.Transparent
        Me.uxfndValores.Buscador = True
        Me.uxfndValores.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Bajo_Demanda
        Me.uxfndValores.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndValores.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndValores.ControlEnlazado = Nothing
        Me.uxfndValores.DataTable = Nothing
        Me.uxfndValores.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndValores.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndValores.Habilitado = True
        Me.uxfndValores.IgnorarAcentos = False
        Me.uxfndValores.Label.AutoSize = True
        Me.uxfndValores.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndValores.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndValores.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndValores.Label.Name = "uxlblEtiqueta"
        Me.uxfndValores.Label.Size = New System.Drawing.Size(53, 13)
        Me.uxfndValores.Label.TabIndex = 0
        Me.uxfndValores.Label.Text = "Valor filtro"
        Me.uxfndValores.Location = New System.Drawing.Point(14, 14)
        Me.uxfndValores.MargenPanelControles = -50
        Me.uxfndValores.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndValores.MiembroFiltrar = Nothing
        Me.uxfndValores.MiembroMostrar = Nothing
        Me.uxfndValores.MiembroValor = Nothing
        Me.uxfndValores.MiembroValorSecundario = Nothing
        Me.uxfndValores.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndValores.Name = "uxfndValores"
        Me.uxfndValores.NombreCampo = "ValorId"
        Me.uxfndValores.NombreCampoMostrar = Nothing
        Me.uxfndValores.NombreParametro = "@ValorId"
        Me.uxfndValores.NombreParametroFiltrado = Nothing
        Me.uxfndValores.ProcSelect = Nothing
        Me.uxfndValores.Size = New System.Drawing.Size(674, 24)
        Me.uxfndValores.TabIndex = 4
        Me.uxfndValores.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndValores.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxbtnAñadir
        '
        Me.uxbtnAñadir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadir.Location = New System.Drawing.Point(703, 12)
        Me.uxbtnAñadir.Name = "uxbtnAñadir"
        Me.uxbtnAñadir.Size = New System.Drawing.Size(32, 26)
        Me.uxbtnAñadir.TabIndex = 8
        Me.uxbtnAñadir.Tag = "Anadir16"
        Me.uxbtnAñadir.UseVisualStyleBackColor = True
        '
        'uxbtnEliminar
        '
        Me.uxbtnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminar.Location = New System.Drawing.Point(741, 12)
        Me.uxbtnEliminar.Name = "uxbtnEliminar"
        Me.uxbtnEliminar.Size = New System.Drawing.Size(32, 26)
        Me.uxbtnEliminar.TabIndex = 9
        Me.uxbtnEliminar.Tag = "CheckNo16"
        Me.uxbtnEliminar.UseVisualStyleBackColor = True
        '
        'uxgrd
        '
        Me.uxgrd.AllowUserToAddRows = False
        Me.uxgrd.AllowUserToDeleteRows = False
        Me.uxgrd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdInformeOrigenImpresionFiltro, Me.uxColumnIdInformeOrigenImpresion, Me.uxColumnIdOrigenImpresionFiltro, Me.uxColumnInforme, Me.uxColumnOrigenImpresionFiltro, Me.uxColumnValorId, Me.uxColumnValorNombre})
        Me.uxgrd.Location = New System.Drawing.Point(6, 44)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.RowHeadersWidth = 21
        Me.uxgrd.Size = New System.Drawing.Size(767, 388)
        Me.uxgrd.TabIndex = 5
        '
        'uxColumnIdInformeOrigenImpresionFiltro
        '
        Me.uxColumnIdInformeOrigenImpresionFiltro.DataPropertyName = "IdInformeOrigenImpresionFiltro"
        Me.uxColumnIdInformeOrigenImpresionFiltro.HeaderText = "IdInformeOrigenImpresionFiltro"
        Me.uxColumnIdInformeOrigenImpresionFiltro.Name = "uxColumnIdInformeOrigenImpresionFiltro"
        Me.uxColumnIdInformeOrigenImpresionFiltro.ReadOnly = True
        Me.uxColumnIdInformeOrigenImpresionFiltro.Visible = False
        '
        'uxColumnIdInformeOrigenImpresion
        '
        Me.uxColumnIdInformeOrigenImpresion.DataPropertyName = "IdInformeOrigenImpresion"
        Me.uxColumnIdInformeOrigenImpresion.HeaderText = "IdInformeOrigenImpresion"
        Me.uxColumnIdInformeOrigenImpresion.Name = "uxColumnIdInformeOrigenImpresion"
        Me.uxColumnIdInformeOrigenImpresion.ReadOnly = True
        Me.uxColumnIdInformeOrigenImpresion.Visible = False
        '
        'uxColumnIdOrigenImpresionFiltro
        '
        Me.uxColumnIdOrigenImpresionFiltro.DataPropertyName = "IdOrigenImpresionFiltro"
        Me.uxColumnIdOrigenImpresionFiltro.HeaderText = "IdOrigenImpresionFiltro"
        Me.uxColumnIdOrigenImpresionFiltro.Name = "uxColumnIdOrigenImpresionFiltro"
        Me.uxColumnIdOrigenImpresionFiltro.ReadOnly = True
        Me.uxColumnIdOrigenImpresionFiltro.Visible = False
        '
        'uxColumnInforme
        '
        Me.uxColumnInforme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnInforme.DataPropertyName = "Informe"
        Me.uxColumnInforme.HeaderText = "Informe"
        Me.uxColumnInforme.Name = "uxColumnInforme"
        Me.uxColumnInforme.ReadOnly = True
        Me.uxColumnInforme.Width = 200
        '
        'uxColumnOrigenImpresionFiltro
        '
        Me.uxColumnOrigenImpresionFiltro.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnOrigenImpresionFiltro.DataPropertyName = "OrigenImpresionFiltro"
        Me.uxColumnOrigenImpresionFiltro.HeaderText = "Filtro"
        Me.uxColumnOrigenImpresionFiltro.Name = "uxColumnOrigenImpresionFiltro"
        Me.uxColumnOrigenImpresionFiltro.ReadOnly = True
        Me.uxColumnOrigenImpresionFiltro.Width = 150
        '
        'uxColumnValorId
        '
        Me.uxColumnValorId.DataPropertyName = "ValorId"
        Me.uxColumnValorId.HeaderText = "ValorId"
        Me.uxColumnValorId.Name = "uxColumnValorId"
        Me.uxColumnValorId.ReadOnly = True
        Me.uxColumnValorId.Visible = False
        '
        'uxColumnValorNombre
        '
        Me.uxColumnValorNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnValorNombre.DataPropertyName = "ValorNombre"
        Me.uxColumnValorNombre.HeaderText = "Valor"
        Me.uxColumnValorNombre.Name = "uxColumnValorNombre"
        Me.uxColumnValorNombre.ReadOnly = True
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(186, 186)
        '
        'InformesFiltrosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(790, 568)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxgbxValores)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        InformacionInformes.CampoEmail = Nothing
        InformacionInformes.CampoIdentificador = Nothing
        InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "InformesFiltrosModiForm"
        Me.NombreId = "@IdInformeOrigenImpresionFiltro"
        Me.NombreIdRegistro = "IdInformeOrigenImpresionFiltro"
        Me.ProcDelete = ""
        Me.ProcInsert = ""
        Me.ProcSelect = "up_in_Informes_OrigenesImpresion_Filtros_Select"
        Me.ProcUpdate = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "HojaLupa16"
        Me.Text = "Añadir / modificar filtros de informe"
        uxToolTipRowGuardar.Control = Me.uxbtnGuardar
        uxToolTipRowGuardar.Texto = "Guarda los cambios realizados."
        uxToolTipRowSalir.Control = Me.uxbtnSalir
        uxToolTipRowSalir.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(uxToolTipRowGuardar)
        Me.ToolTipColeccion.Add(uxToolTipRowSalir)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbxValores.ResumeLayout(False)
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbInforme As Recursos.LabelCombo
    Friend WithEvents uxcmbFiltro As Recursos.LabelCombo
    Friend WithEvents uxcmbOrigenImpresion As Recursos.LabelCombo
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxfndValores As Recursos.LabelBuscar
    Friend WithEvents uxgbxValores As System.Windows.Forms.GroupBox
    Friend WithEvents uxbtnAñadir As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminar As System.Windows.Forms.Button
    Friend WithEvents uxColumnIdInformeOrigenImpresionFiltro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdInformeOrigenImpresion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdOrigenImpresionFiltro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnInforme As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnOrigenImpresionFiltro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnValorId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnValorNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxcmbValores As Recursos.LabelCombo
End Class
