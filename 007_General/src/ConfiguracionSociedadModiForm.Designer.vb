<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfiguracionSociedadModiForm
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
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxcmbAlmacen = New Recursos.LabelCombo
        Me.uxcmbCentroTrabajo = New Recursos.LabelCombo
        Me.uxcmbCaja = New Recursos.LabelCombo
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxcmbAlmacenDestino = New Recursos.LabelCombo
        Me.uxTabControl = New System.Windows.Forms.TabControl
        Me.uxtabPageGeneral = New System.Windows.Forms.TabPage
        Me.uxTabPageCentrosTrabajo = New System.Windows.Forms.TabPage
        Me.uxcmbCentroTrabajoSociedad = New Recursos.LabelCombo
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxColumnIdSociedad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnSociedad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdCentroTrabajo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCentroTrabajo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxcmbSociedad = New General.LabelComboSociedad
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.uxTabControl.SuspendLayout()
        Me.uxtabPageGeneral.SuspendLayout()
        Me.uxTabPageCentrosTrabajo.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(365, 204)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(431, 204)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        Me.uxbtnSalir.Visible = False
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(186, 186)
        '
        'uxcmbAlmacen
        '
        Me.uxcmbAlmacen.AnadirElementoSinAsignar = True
        Me.uxcmbAlmacen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbAlmacen.AutoCargarDatos = True
        Me.uxcmbAlmacen.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAlmacen.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbAlmacen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbAlmacen.Estilo = Recursos.LabelBase.EstiloControl.ComboListaRO
        Me.uxcmbAlmacen.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Horizontal
        Me.uxcmbAlmacen.FormularioLink = Nothing
        Me.uxcmbAlmacen.Label.AutoSize = True
        Me.uxcmbAlmacen.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAlmacen.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbAlmacen.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbAlmacen.Label.Name = "uxlblEtiqueta"
        Me.uxcmbAlmacen.Label.Size = New System.Drawing.Size(47, 13)
        Me.uxcmbAlmacen.Label.TabIndex = 0
        Me.uxcmbAlmacen.Label.Text = "Almacén"
        Me.uxcmbAlmacen.Location = New System.Drawing.Point(5, 42)
        Me.uxcmbAlmacen.MargenPanelControles = -30
        Me.uxcmbAlmacen.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbAlmacen.MiembroMostrar = "Nombre"
        Me.uxcmbAlmacen.MiembroValor = "IdAlmacen"
        Me.uxcmbAlmacen.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbAlmacen.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Combo
        Me.uxcmbAlmacen.Name = "uxcmbAlmacen"
        Me.uxcmbAlmacen.NombreCampo = Nothing
        Me.uxcmbAlmacen.NombreParametro = Nothing
        Me.uxcmbAlmacen.ProcSelect = "up_Almacenes_Select"
        Me.uxcmbAlmacen.Size = New System.Drawing.Size(439, 24)
        Me.uxcmbAlmacen.TabIndex = 5
        '
        'uxcmbCentroTrabajo
        '
        Me.uxcmbCentroTrabajo.AnadirElementoSinAsignar = True
        Me.uxcmbCentroTrabajo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbCentroTrabajo.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCentroTrabajo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbCentroTrabajo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbCentroTrabajo.Estilo = Recursos.LabelBase.EstiloControl.ComboListaRO
        Me.uxcmbCentroTrabajo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Horizontal
        Me.uxcmbCentroTrabajo.FormularioLink = Nothing
        Me.uxcmbCentroTrabajo.Label.AutoSize = True
        Me.uxcmbCentroTrabajo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCentroTrabajo.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbCentroTrabajo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbCentroTrabajo.Label.Name = "uxlblEtiqueta"
        Me.uxcmbCentroTrabajo.Label.Size = New System.Drawing.Size(78, 13)
        Me.uxcmbCentroTrabajo.Label.TabIndex = 0
        Me.uxcmbCentroTrabajo.Label.Text = "Centro trabajo"
        Me.uxcmbCentroTrabajo.Location = New System.Drawing.Point(5, 66)
        Me.uxcmbCentroTrabajo.MargenPanelControles = -30
        Me.uxcmbCentroTrabajo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbCentroTrabajo.MiembroMostrar = "Nombre"
        Me.uxcmbCentroTrabajo.MiembroValor = "IdCentroTrabajo"
        Me.uxcmbCentroTrabajo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbCentroTrabajo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Combo
        Me.uxcmbCentroTrabajo.Name = "uxcmbCentroTrabajo"
        Me.uxcmbCentroTrabajo.NombreCampo = Nothing
        Me.uxcmbCentroTrabajo.NombreParametro = Nothing
        Me.uxcmbCentroTrabajo.ProcSelect = Nothing
        Me.uxcmbCentroTrabajo.Size = New System.Drawing.Size(439, 24)
        Me.uxcmbCentroTrabajo.TabIndex = 6
        '
        'uxcmbCaja
        '
        Me.uxcmbCaja.AnadirElementoSinAsignar = True
        Me.uxcmbCaja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbCaja.AutoCargarDatos = True
        Me.uxcmbCaja.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCaja.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbCaja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbCaja.Estilo = Recursos.LabelBase.EstiloControl.ComboListaRO
        Me.uxcmbCaja.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Horizontal
        Me.uxcmbCaja.FormularioLink = Nothing
        Me.uxcmbCaja.Label.AutoSize = True
        Me.uxcmbCaja.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCaja.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbCaja.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbCaja.Label.Name = "uxlblEtiqueta"
        Me.uxcmbCaja.Label.Size = New System.Drawing.Size(29, 13)
        Me.uxcmbCaja.Label.TabIndex = 0
        Me.uxcmbCaja.Label.Text = "Caja"
        Me.uxcmbCaja.Location = New System.Drawing.Point(5, 90)
        Me.uxcmbCaja.MargenPanelControles = -30
        Me.uxcmbCaja.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbCaja.MiembroMostrar = "Nombre"
        Me.uxcmbCaja.MiembroValor = "IdCaja"
        Me.uxcmbCaja.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbCaja.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Combo
        Me.uxcmbCaja.Name = "uxcmbCaja"
        Me.uxcmbCaja.NombreCampo = Nothing
        Me.uxcmbCaja.NombreParametro = Nothing
        Me.uxcmbCaja.ProcSelect = "up_CajasTPV_Select"
        Me.uxcmbCaja.Size = New System.Drawing.Size(439, 24)
        Me.uxcmbCaja.TabIndex = 7
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxcmbAlmacenDestino)
        Me.uxgbx.Controls.Add(Me.uxcmbCaja)
        Me.uxgbx.Controls.Add(Me.uxcmbCentroTrabajo)
        Me.uxgbx.Controls.Add(Me.uxcmbAlmacen)
        Me.uxgbx.Controls.Add(Me.uxcmbSociedad)
        Me.uxgbx.Location = New System.Drawing.Point(6, 3)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(467, 195)
        Me.uxgbx.TabIndex = 8
        Me.uxgbx.TabStop = False
        '
        'uxcmbAlmacenDestino
        '
        Me.uxcmbAlmacenDestino.AnadirElementoSinAsignar = True
        Me.uxcmbAlmacenDestino.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbAlmacenDestino.AutoCargarDatos = True
        Me.uxcmbAlmacenDestino.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAlmacenDestino.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbAlmacenDestino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbAlmacenDestino.Estilo = Recursos.LabelBase.EstiloControl.ComboListaRO
        Me.uxcmbAlmacenDestino.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Horizontal
        Me.uxcmbAlmacenDestino.FormularioLink = Nothing
        Me.uxcmbAlmacenDestino.Label.AutoSize = True
        Me.uxcmbAlmacenDestino.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAlmacenDestino.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbAlmacenDestino.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbAlmacenDestino.Label.Name = "uxlblEtiqueta"
        Me.uxcmbAlmacenDestino.Label.Size = New System.Drawing.Size(85, 13)
        Me.uxcmbAlmacenDestino.Label.TabIndex = 0
        Me.uxcmbAlmacenDestino.Label.Text = "Almacén destino"
        Me.uxcmbAlmacenDestino.Location = New System.Drawing.Point(5, 114)
        Me.uxcmbAlmacenDestino.MargenPanelControles = -30
        Me.uxcmbAlmacenDestino.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbAlmacenDestino.MiembroMostrar = "Nombre"
        Me.uxcmbAlmacenDestino.MiembroValor = "IdAlmacen"
        Me.uxcmbAlmacenDestino.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbAlmacenDestino.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Combo
        Me.uxcmbAlmacenDestino.Name = "uxcmbAlmacenDestino"
        Me.uxcmbAlmacenDestino.NombreCampo = Nothing
        Me.uxcmbAlmacenDestino.NombreParametro = Nothing
        Me.uxcmbAlmacenDestino.ProcSelect = "up_Almacenes_Select"
        Me.uxcmbAlmacenDestino.Size = New System.Drawing.Size(439, 24)
        Me.uxcmbAlmacenDestino.TabIndex = 8
        '
        'uxTabControl
        '
        Me.uxTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTabControl.Controls.Add(Me.uxtabPageGeneral)
        Me.uxTabControl.Controls.Add(Me.uxTabPageCentrosTrabajo)
        Me.uxTabControl.Location = New System.Drawing.Point(7, 3)
        Me.uxTabControl.Name = "uxTabControl"
        Me.uxTabControl.SelectedIndex = 0
        Me.uxTabControl.Size = New System.Drawing.Size(484, 230)
        Me.uxTabControl.TabIndex = 9
        '
        'uxtabPageGeneral
        '
        Me.uxtabPageGeneral.Controls.Add(Me.uxgbx)
        Me.uxtabPageGeneral.Location = New System.Drawing.Point(4, 22)
        Me.uxtabPageGeneral.Name = "uxtabPageGeneral"
        Me.uxtabPageGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.uxtabPageGeneral.Size = New System.Drawing.Size(476, 204)
        Me.uxtabPageGeneral.TabIndex = 0
        Me.uxtabPageGeneral.Text = "General"
        Me.uxtabPageGeneral.UseVisualStyleBackColor = True
        '
        'uxTabPageCentrosTrabajo
        '
        Me.uxTabPageCentrosTrabajo.Controls.Add(Me.uxcmbCentroTrabajoSociedad)
        Me.uxTabPageCentrosTrabajo.Controls.Add(Me.uxgrd)
        Me.uxTabPageCentrosTrabajo.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageCentrosTrabajo.Name = "uxTabPageCentrosTrabajo"
        Me.uxTabPageCentrosTrabajo.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPageCentrosTrabajo.Size = New System.Drawing.Size(476, 204)
        Me.uxTabPageCentrosTrabajo.TabIndex = 1
        Me.uxTabPageCentrosTrabajo.Text = "Centros de trabajo"
        Me.uxTabPageCentrosTrabajo.UseVisualStyleBackColor = True
        '
        'uxcmbCentroTrabajoSociedad
        '
        Me.uxcmbCentroTrabajoSociedad.AnadirElementoSinAsignar = True
        Me.uxcmbCentroTrabajoSociedad.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCentroTrabajoSociedad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbCentroTrabajoSociedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbCentroTrabajoSociedad.Estilo = Recursos.LabelBase.EstiloControl.ComboListaRO
        Me.uxcmbCentroTrabajoSociedad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Horizontal
        Me.uxcmbCentroTrabajoSociedad.FormularioLink = Nothing
        Me.uxcmbCentroTrabajoSociedad.Label.AutoSize = True
        Me.uxcmbCentroTrabajoSociedad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCentroTrabajoSociedad.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbCentroTrabajoSociedad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbCentroTrabajoSociedad.Label.Name = "uxlblEtiqueta"
        Me.uxcmbCentroTrabajoSociedad.Label.Size = New System.Drawing.Size(0, 13)
        Me.uxcmbCentroTrabajoSociedad.Label.TabIndex = 0
        Me.uxcmbCentroTrabajoSociedad.Location = New System.Drawing.Point(147, 34)
        Me.uxcmbCentroTrabajoSociedad.MargenPanelControles = -110
        Me.uxcmbCentroTrabajoSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbCentroTrabajoSociedad.MiembroMostrar = Nothing
        Me.uxcmbCentroTrabajoSociedad.MiembroValor = Nothing
        Me.uxcmbCentroTrabajoSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbCentroTrabajoSociedad.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Combo
        Me.uxcmbCentroTrabajoSociedad.Name = "uxcmbCentroTrabajoSociedad"
        Me.uxcmbCentroTrabajoSociedad.NombreCampo = Nothing
        Me.uxcmbCentroTrabajoSociedad.NombreParametro = Nothing
        Me.uxcmbCentroTrabajoSociedad.ProcSelect = Nothing
        Me.uxcmbCentroTrabajoSociedad.Size = New System.Drawing.Size(107, 24)
        Me.uxcmbCentroTrabajoSociedad.TabIndex = 1
        Me.uxcmbCentroTrabajoSociedad.Visible = False
        '
        'uxgrd
        '
        Me.uxgrd.AllowUserToAddRows = False
        Me.uxgrd.AllowUserToDeleteRows = False
        Me.uxgrd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdSociedad, Me.uxColumnSociedad, Me.uxColumnIdCentroTrabajo, Me.uxColumnCentroTrabajo})
        Me.uxgrd.Location = New System.Drawing.Point(6, 6)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(464, 192)
        Me.uxgrd.TabIndex = 0
        '
        'uxColumnIdSociedad
        '
        Me.uxColumnIdSociedad.DataPropertyName = "IdSociedad"
        Me.uxColumnIdSociedad.HeaderText = "IdSociedad"
        Me.uxColumnIdSociedad.Name = "uxColumnIdSociedad"
        Me.uxColumnIdSociedad.ReadOnly = True
        Me.uxColumnIdSociedad.Visible = False
        '
        'uxColumnSociedad
        '
        Me.uxColumnSociedad.DataPropertyName = "NombreComercial"
        Me.uxColumnSociedad.HeaderText = "Sociedad"
        Me.uxColumnSociedad.Name = "uxColumnSociedad"
        Me.uxColumnSociedad.ReadOnly = True
        Me.uxColumnSociedad.Width = 200
        '
        'uxColumnIdCentroTrabajo
        '
        Me.uxColumnIdCentroTrabajo.DataPropertyName = "IdCentroTrabajo"
        Me.uxColumnIdCentroTrabajo.HeaderText = "IdCentroTrabajo"
        Me.uxColumnIdCentroTrabajo.Name = "uxColumnIdCentroTrabajo"
        Me.uxColumnIdCentroTrabajo.ReadOnly = True
        Me.uxColumnIdCentroTrabajo.Visible = False
        '
        'uxColumnCentroTrabajo
        '
        Me.uxColumnCentroTrabajo.DataPropertyName = "CentroTrabajo"
        Me.uxColumnCentroTrabajo.HeaderText = "Centro trabajo"
        Me.uxColumnCentroTrabajo.Name = "uxColumnCentroTrabajo"
        Me.uxColumnCentroTrabajo.ReadOnly = True
        Me.uxColumnCentroTrabajo.Width = 200
        '
        'uxcmbSociedad
        '
        Me.uxcmbSociedad.AnadirElementoSinAsignar = True
        Me.uxcmbSociedad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbSociedad.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSociedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSociedad.Estilo = Recursos.LabelBase.EstiloControl.ComboListaRO
        Me.uxcmbSociedad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Horizontal
        Me.uxcmbSociedad.FormularioLink = Nothing
        Me.uxcmbSociedad.Label.AutoSize = True
        Me.uxcmbSociedad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbSociedad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSociedad.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSociedad.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxcmbSociedad.Label.TabIndex = 0
        Me.uxcmbSociedad.Label.Text = "Sociedad"
        Me.uxcmbSociedad.Location = New System.Drawing.Point(5, 18)
        Me.uxcmbSociedad.MargenPanelControles = -30
        Me.uxcmbSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSociedad.MiembroMostrar = Nothing
        Me.uxcmbSociedad.MiembroValor = Nothing
        Me.uxcmbSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSociedad.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Combo
        Me.uxcmbSociedad.Name = "uxcmbSociedad"
        Me.uxcmbSociedad.NombreCampo = Nothing
        Me.uxcmbSociedad.NombreParametro = Nothing
        Me.uxcmbSociedad.ProcSelect = Nothing
        Me.uxcmbSociedad.Size = New System.Drawing.Size(439, 24)
        Me.uxcmbSociedad.TabIndex = 4
        '
        'ConfiguracionSociedadModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoCubrir = False
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(496, 262)
        Me.Controls.Add(Me.uxTabControl)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ConfiguracionSociedadModiForm"
        Me.NombreId = "@IdPrueba"
        Me.NombreIdRegistro = "IdPrueba"
        Me.ProcDelete = "up_fx_Prueba_Delete"
        Me.ProcInsert = "up_fx_Prueba_Insert"
        Me.ProcSelect = "up_fx_Prueba_Select"
        Me.ProcUpdate = "up_fx_Prueba_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Configurar16"
        Me.Text = "Configuración de la sociedad y almacén por defecto"
        Me.TipoAccesoDatos = Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.SinAcceso
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxTabControl.ResumeLayout(False)
        Me.uxtabPageGeneral.ResumeLayout(False)
        Me.uxTabPageCentrosTrabajo.ResumeLayout(False)
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxcmbCaja As Recursos.LabelCombo
    Friend WithEvents uxcmbCentroTrabajo As Recursos.LabelCombo
    Friend WithEvents uxcmbAlmacen As Recursos.LabelCombo
    Friend WithEvents uxcmbSociedad As General.LabelComboSociedad
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbAlmacenDestino As Recursos.LabelCombo
    Friend WithEvents uxTabControl As System.Windows.Forms.TabControl
    Friend WithEvents uxtabPageGeneral As System.Windows.Forms.TabPage
    Friend WithEvents uxTabPageCentrosTrabajo As System.Windows.Forms.TabPage
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxcmbCentroTrabajoSociedad As Recursos.LabelCombo
    Friend WithEvents uxColumnIdSociedad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSociedad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdCentroTrabajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCentroTrabajo As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
