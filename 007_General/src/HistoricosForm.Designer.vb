<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HistoricosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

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
        Dim Tabla As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim Tabla1 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim Tabla2 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim Tabla3 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HistoricosForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxgrdHistoricoLinea = New System.Windows.Forms.DataGridView
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxColumnIdHistoricoModificacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdHistoricoModificacionTabla = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombreTabla = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTabla = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdRegistro = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnModificaciones = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnBorrado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnRegistroXML = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltCampos = New Recursos.FiltroCombo
        Me.uxtxtValor = New Recursos.LabelText
        Me.uxfltRegistroXML = New Recursos.FiltroText
        Me.uxfltBorrado = New Recursos.FiltroCombo
        Me.uxfltUsuario = New Recursos.FiltroText
        Me.uxfltFecha = New Recursos.FiltroDateDesdeHasta
        Me.uxfltTabla = New Recursos.FiltroCombo
        Me.uxfltTipo = New Recursos.FiltroCombo
        Me.uxbtnBuscar = New System.Windows.Forms.Button
        Me.uxToolStripGeneral = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonNuevo = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonVer = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonModificar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonEliminar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.uxToolStripButtonSalir = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripDatos = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonFiltrar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripButtonBuscar = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        CType(Me.uxgrdHistoricoLinea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFiltros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxToolStripContainer
        '
        '
        'uxToolStripContainer.BottomToolStripPanel
        '
        Me.uxToolStripContainer.BottomToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.uxToolStripContainer.BottomToolStripPanel.Controls.Add(Me.uxStatusStrip)
        Me.uxToolStripContainer.BottomToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        '
        'uxToolStripContainer.ContentPanel
        '
        Me.uxToolStripContainer.ContentPanel.BackColor = System.Drawing.SystemColors.Control
        Me.uxToolStripContainer.ContentPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgrdHistoricoLinea)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgrd)
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgbxFiltros)
        Me.uxToolStripContainer.ContentPanel.Size = New System.Drawing.Size(1016, 683)
        Me.uxToolStripContainer.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'uxToolStripContainer.LeftToolStripPanel
        '
        Me.uxToolStripContainer.LeftToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.uxToolStripContainer.LeftToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripContainer.LeftToolStripPanelVisible = False
        Me.uxToolStripContainer.Location = New System.Drawing.Point(0, 0)
        Me.uxToolStripContainer.Name = "uxToolStripContainer"
        '
        'uxToolStripContainer.RightToolStripPanel
        '
        Me.uxToolStripContainer.RightToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.uxToolStripContainer.RightToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripContainer.RightToolStripPanelVisible = False
        Me.uxToolStripContainer.Size = New System.Drawing.Size(1016, 734)
        Me.uxToolStripContainer.TabIndex = 0
        Me.uxToolStripContainer.Text = "ToolStripContainer1"
        '
        'uxToolStripContainer.TopToolStripPanel
        '
        Me.uxToolStripContainer.TopToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.uxToolStripContainer.TopToolStripPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripGeneral)
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripDatos)
        Me.uxToolStripContainer.TopToolStripPanel.MaximumSize = New System.Drawing.Size(0, 55)
        Me.uxToolStripContainer.TopToolStripPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        '
        'uxStatusStrip
        '
        Me.uxStatusStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.uxStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripStatusLabelFiltro, Me.uxToolStripStatusLabelRegistros, Me.uxToolStripProgressBar})
        Me.uxStatusStrip.Location = New System.Drawing.Point(0, 0)
        Me.uxStatusStrip.Name = "uxStatusStrip"
        Me.uxStatusStrip.ShowItemToolTips = True
        Me.uxStatusStrip.Size = New System.Drawing.Size(1016, 24)
        Me.uxStatusStrip.TabIndex = 0
        '
        'uxToolStripStatusLabelFiltro
        '
        Me.uxToolStripStatusLabelFiltro.AutoToolTip = True
        Me.uxToolStripStatusLabelFiltro.BackColor = System.Drawing.SystemColors.Control
        Me.uxToolStripStatusLabelFiltro.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.uxToolStripStatusLabelFiltro.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.uxToolStripStatusLabelFiltro.Name = "uxToolStripStatusLabelFiltro"
        Me.uxToolStripStatusLabelFiltro.Size = New System.Drawing.Size(719, 19)
        Me.uxToolStripStatusLabelFiltro.Spring = True
        Me.uxToolStripStatusLabelFiltro.Text = "Sin filtro"
        Me.uxToolStripStatusLabelFiltro.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'uxToolStripStatusLabelRegistros
        '
        Me.uxToolStripStatusLabelRegistros.AutoSize = False
        Me.uxToolStripStatusLabelRegistros.BackColor = System.Drawing.SystemColors.Control
        Me.uxToolStripStatusLabelRegistros.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.uxToolStripStatusLabelRegistros.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedOuter
        Me.uxToolStripStatusLabelRegistros.Name = "uxToolStripStatusLabelRegistros"
        Me.uxToolStripStatusLabelRegistros.Size = New System.Drawing.Size(180, 19)
        Me.uxToolStripStatusLabelRegistros.Text = "Mostrando 0 registro(s)"
        Me.uxToolStripStatusLabelRegistros.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'uxToolStripProgressBar
        '
        Me.uxToolStripProgressBar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.uxToolStripProgressBar.AutoSize = False
        Me.uxToolStripProgressBar.Name = "uxToolStripProgressBar"
        Me.uxToolStripProgressBar.Size = New System.Drawing.Size(100, 18)
        '
        'uxgrdHistoricoLinea
        '
        Me.uxgrdHistoricoLinea.AllowUserToAddRows = False
        Me.uxgrdHistoricoLinea.AllowUserToDeleteRows = False
        Me.uxgrdHistoricoLinea.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdHistoricoLinea.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdHistoricoLinea.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdHistoricoLinea.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdHistoricoLinea.Location = New System.Drawing.Point(3, 631)
        Me.uxgrdHistoricoLinea.Name = "uxgrdHistoricoLinea"
        Me.uxgrdHistoricoLinea.Size = New System.Drawing.Size(1006, 45)
        Me.uxgrdHistoricoLinea.TabIndex = 2
        '
        'uxgrd
        '
        Me.uxgrd.AllowUserToAddRows = False
        Me.uxgrd.AllowUserToDeleteRows = False
        Me.uxgrd.AllowUserToResizeRows = False
        Me.uxgrd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdHistoricoModificacion, Me.uxColumnIdHistoricoModificacionTabla, Me.uxColumnNombreTabla, Me.uxColumnTabla, Me.uxColumnIdRegistro, Me.uxColumnModificaciones, Me.uxColumnBorrado, Me.uxColumnFecha, Me.uxColumnUsuario, Me.uxColumnRegistroXML})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 102)
        Me.uxgrd.MultiSelect = False
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 523)
        Me.uxgrd.TabIndex = 1
        '
        'uxColumnIdHistoricoModificacion
        '
        Me.uxColumnIdHistoricoModificacion.DataPropertyName = "IdHistoricoModificacion"
        Me.uxColumnIdHistoricoModificacion.HeaderText = "IdHistoricoModificacion"
        Me.uxColumnIdHistoricoModificacion.Name = "uxColumnIdHistoricoModificacion"
        Me.uxColumnIdHistoricoModificacion.ReadOnly = True
        Me.uxColumnIdHistoricoModificacion.Visible = False
        '
        'uxColumnIdHistoricoModificacionTabla
        '
        Me.uxColumnIdHistoricoModificacionTabla.DataPropertyName = "IdHistoricoModificacionTabla"
        Me.uxColumnIdHistoricoModificacionTabla.HeaderText = "IdHistoricoModificacionTabla"
        Me.uxColumnIdHistoricoModificacionTabla.Name = "uxColumnIdHistoricoModificacionTabla"
        Me.uxColumnIdHistoricoModificacionTabla.ReadOnly = True
        Me.uxColumnIdHistoricoModificacionTabla.Visible = False
        '
        'uxColumnNombreTabla
        '
        Me.uxColumnNombreTabla.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombreTabla.DataPropertyName = "NombreTabla"
        Me.uxColumnNombreTabla.HeaderText = "Nombre tabla"
        Me.uxColumnNombreTabla.Name = "uxColumnNombreTabla"
        Me.uxColumnNombreTabla.ReadOnly = True
        Me.uxColumnNombreTabla.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnNombreTabla.Width = 280
        '
        'uxColumnTabla
        '
        Me.uxColumnTabla.DataPropertyName = "Tabla"
        Me.uxColumnTabla.HeaderText = "Tabla"
        Me.uxColumnTabla.Name = "uxColumnTabla"
        Me.uxColumnTabla.ReadOnly = True
        Me.uxColumnTabla.Visible = False
        '
        'uxColumnIdRegistro
        '
        Me.uxColumnIdRegistro.DataPropertyName = "IdRegistro"
        Me.uxColumnIdRegistro.HeaderText = "IdRegistro"
        Me.uxColumnIdRegistro.Name = "uxColumnIdRegistro"
        Me.uxColumnIdRegistro.ReadOnly = True
        '
        'uxColumnModificaciones
        '
        Me.uxColumnModificaciones.DataPropertyName = "Modificaciones"
        Me.uxColumnModificaciones.HeaderText = "Modificaciones"
        Me.uxColumnModificaciones.Name = "uxColumnModificaciones"
        Me.uxColumnModificaciones.ReadOnly = True
        '
        'uxColumnBorrado
        '
        Me.uxColumnBorrado.DataPropertyName = "Borrado"
        Me.uxColumnBorrado.HeaderText = "Borrado"
        Me.uxColumnBorrado.Name = "uxColumnBorrado"
        Me.uxColumnBorrado.ReadOnly = True
        '
        'uxColumnFecha
        '
        Me.uxColumnFecha.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFecha.DataPropertyName = "FechaModificacion"
        DataGridViewCellStyle1.Format = "G"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.uxColumnFecha.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnFecha.HeaderText = "Última modificación"
        Me.uxColumnFecha.Name = "uxColumnFecha"
        Me.uxColumnFecha.ReadOnly = True
        Me.uxColumnFecha.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnFecha.Width = 120
        '
        'uxColumnUsuario
        '
        Me.uxColumnUsuario.DataPropertyName = "Usuario"
        Me.uxColumnUsuario.HeaderText = "hecha por"
        Me.uxColumnUsuario.Name = "uxColumnUsuario"
        Me.uxColumnUsuario.ReadOnly = True
        '
        'uxColumnRegistroXML
        '
        Me.uxColumnRegistroXML.DataPropertyName = "RegistroXML"
        Me.uxColumnRegistroXML.HeaderText = "RegistroXML"
        Me.uxColumnRegistroXML.Name = "uxColumnRegistroXML"
        Me.uxColumnRegistroXML.ReadOnly = True
        Me.uxColumnRegistroXML.Visible = False
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Me.uxgrd
        Me.uxMenuGrid.IntegrarMenuAcciones = True
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxgbxFiltros
        '
        Me.uxgbxFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.uxgbxFiltros.Controls.Add(Me.uxfltCampos)
        Me.uxgbxFiltros.Controls.Add(Me.uxtxtValor)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltRegistroXML)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltBorrado)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltUsuario)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFecha)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTabla)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTipo)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 93)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltCampos
        '
        Me.uxfltCampos.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCampos.CheckBox.AutoSize = True
        Me.uxfltCampos.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltCampos.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltCampos.CheckBox.Name = "uxchkFiltro"
        Me.uxfltCampos.CheckBox.Size = New System.Drawing.Size(64, 17)
        Me.uxfltCampos.CheckBox.TabIndex = 0
        Me.uxfltCampos.CheckBox.Text = "Campos"
        Me.uxfltCampos.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltCampos.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltCampos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltCampos.Estilo = Recursos.FiltroBase.EstiloControl.Formulario
        Me.uxfltCampos.GenerarCadenaFiltrado = False
        Me.uxfltCampos.GenerarParametros = False
        Me.uxfltCampos.Location = New System.Drawing.Point(369, 41)
        Me.uxfltCampos.MargenPanelControles = -44
        Me.uxfltCampos.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltCampos.MiembroMostrar = Nothing
        Me.uxfltCampos.MiembroValor = Nothing
        Me.uxfltCampos.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltCampos.Name = "uxfltCampos"
        Me.uxfltCampos.NombreParametro = "@Contiene"
        Me.uxfltCampos.ProcSelect = Nothing
        Me.uxfltCampos.Size = New System.Drawing.Size(250, 24)
        Me.uxfltCampos.TabIndex = 13
        Me.uxfltCampos.UsarCustomTable = True
        Me.uxfltCampos.Visible = False
        '
        'uxtxtValor
        '
        Me.uxtxtValor.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtValor.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtValor.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtValor.Estilo = Recursos.LabelBase.EstiloControl.Formulario
        Me.uxtxtValor.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.DosPuntos
        Me.uxtxtValor.Formato = Nothing
        Me.uxtxtValor.Label.AutoSize = True
        Me.uxtxtValor.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtValor.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtValor.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtValor.Label.Name = "uxlblEtiqueta"
        Me.uxtxtValor.Label.Size = New System.Drawing.Size(31, 13)
        Me.uxtxtValor.Label.TabIndex = 0
        Me.uxtxtValor.Label.Text = "Valor"
        Me.uxtxtValor.Location = New System.Drawing.Point(658, 41)
        Me.uxtxtValor.MargenPanelControles = -60
        Me.uxtxtValor.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtValor.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtValor.Name = "uxtxtValor"
        Me.uxtxtValor.NombreCampo = Nothing
        Me.uxtxtValor.NombreParametro = Nothing
        Me.uxtxtValor.Size = New System.Drawing.Size(268, 24)
        Me.uxtxtValor.TabIndex = 12
        Me.uxtxtValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtValor.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        Me.uxtxtValor.Visible = False
        '
        'uxfltRegistroXML
        '
        Me.uxfltRegistroXML.BackColor = System.Drawing.Color.Transparent
        Me.uxfltRegistroXML.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltRegistroXML.CheckBox.AutoSize = True
        Me.uxfltRegistroXML.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltRegistroXML.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltRegistroXML.CheckBox.Name = "uxchkFiltro"
        Me.uxfltRegistroXML.CheckBox.Size = New System.Drawing.Size(69, 17)
        Me.uxfltRegistroXML.CheckBox.TabIndex = 0
        Me.uxfltRegistroXML.CheckBox.Text = "Contiene"
        Me.uxfltRegistroXML.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltRegistroXML.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltRegistroXML.Estilo = Recursos.FiltroBase.EstiloControl.Formulario
        Me.uxfltRegistroXML.Location = New System.Drawing.Point(369, 65)
        Me.uxfltRegistroXML.MargenPanelControles = -44
        Me.uxfltRegistroXML.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltRegistroXML.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltRegistroXML.Name = "uxfltRegistroXML"
        Me.uxfltRegistroXML.NombreParametro = "@RegistroXML"
        Me.uxfltRegistroXML.Size = New System.Drawing.Size(557, 24)
        Me.uxfltRegistroXML.TabIndex = 9
        Me.uxfltRegistroXML.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltRegistroXML.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contiene
        Me.uxfltRegistroXML.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxfltBorrado
        '
        Me.uxfltBorrado.BackColor = System.Drawing.Color.Transparent
        Me.uxfltBorrado.CheckBox.AutoSize = True
        Me.uxfltBorrado.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltBorrado.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltBorrado.CheckBox.Name = "uxchkFiltro"
        Me.uxfltBorrado.CheckBox.Size = New System.Drawing.Size(64, 17)
        Me.uxfltBorrado.CheckBox.TabIndex = 0
        Me.uxfltBorrado.CheckBox.Text = "Borrado"
        Me.uxfltBorrado.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltBorrado.ColorFoco = System.Drawing.Color.LightCyan
        Tabla.Nombre = "No"
        Tabla.Valor = 0
        Tabla1.Nombre = "Sí"
        Tabla1.Valor = 1
        Me.uxfltBorrado.CustomTable.Add(Tabla)
        Me.uxfltBorrado.CustomTable.Add(Tabla1)
        Me.uxfltBorrado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltBorrado.Estilo = Recursos.FiltroBase.EstiloControl.Formulario
        Me.uxfltBorrado.Location = New System.Drawing.Point(642, 17)
        Me.uxfltBorrado.MargenPanelControles = -44
        Me.uxfltBorrado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltBorrado.MiembroMostrar = Nothing
        Me.uxfltBorrado.MiembroValor = Nothing
        Me.uxfltBorrado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltBorrado.Name = "uxfltBorrado"
        Me.uxfltBorrado.NombreParametro = "@Borrado"
        Me.uxfltBorrado.ProcSelect = Nothing
        Me.uxfltBorrado.Size = New System.Drawing.Size(151, 24)
        Me.uxfltBorrado.TabIndex = 8
        Me.uxfltBorrado.UsarComboEscribe = True
        Me.uxfltBorrado.UsarCustomTable = True
        '
        'uxfltUsuario
        '
        Me.uxfltUsuario.BackColor = System.Drawing.Color.Transparent
        Me.uxfltUsuario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltUsuario.CheckBox.AutoSize = True
        Me.uxfltUsuario.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltUsuario.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltUsuario.CheckBox.Name = "uxchkFiltro"
        Me.uxfltUsuario.CheckBox.Size = New System.Drawing.Size(62, 17)
        Me.uxfltUsuario.CheckBox.TabIndex = 0
        Me.uxfltUsuario.CheckBox.Text = "Usuario"
        Me.uxfltUsuario.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltUsuario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltUsuario.Estilo = Recursos.FiltroBase.EstiloControl.Formulario
        Me.uxfltUsuario.Location = New System.Drawing.Point(369, 17)
        Me.uxfltUsuario.MargenPanelControles = -44
        Me.uxfltUsuario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltUsuario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltUsuario.Name = "uxfltUsuario"
        Me.uxfltUsuario.NombreParametro = "@Usuario"
        Me.uxfltUsuario.Size = New System.Drawing.Size(250, 24)
        Me.uxfltUsuario.TabIndex = 7
        Me.uxfltUsuario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltUsuario.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contiene
        Me.uxfltUsuario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxfltFecha
        '
        Me.uxfltFecha.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFecha.CheckBox.AutoSize = True
        Me.uxfltFecha.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFecha.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltFecha.CheckBox.Name = "uxchkFiltro"
        Me.uxfltFecha.CheckBox.Size = New System.Drawing.Size(116, 17)
        Me.uxfltFecha.CheckBox.TabIndex = 0
        Me.uxfltFecha.CheckBox.Text = "Fecha modificación"
        Me.uxfltFecha.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltFecha.ColorFocoDesde = System.Drawing.Color.LightCyan
        Me.uxfltFecha.ColorFocoHasta = System.Drawing.Color.LightCyan
        Me.uxfltFecha.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxfltFecha.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxfltFecha.Estilo = Recursos.FiltroBase.EstiloControl.Formulario
        Me.uxfltFecha.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFecha.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFecha.Location = New System.Drawing.Point(18, 65)
        Me.uxfltFecha.MargenPanelControles = 0
        Me.uxfltFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFecha.Name = "uxfltFecha"
        Me.uxfltFecha.NombreParametroDesde = "@FechaModificacionDesde"
        Me.uxfltFecha.NombreParametroHasta = "@FechaModificacionHasta"
        Me.uxfltFecha.ShowCheckBoxDesde = False
        Me.uxfltFecha.ShowCheckBoxHasta = False
        Me.uxfltFecha.Size = New System.Drawing.Size(318, 24)
        Me.uxfltFecha.TabIndex = 6
        '
        'uxfltTabla
        '
        Me.uxfltTabla.AutoCargarDatos = True
        Me.uxfltTabla.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTabla.CheckBox.AutoSize = True
        Me.uxfltTabla.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTabla.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTabla.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTabla.CheckBox.Size = New System.Drawing.Size(52, 17)
        Me.uxfltTabla.CheckBox.TabIndex = 0
        Me.uxfltTabla.CheckBox.Text = "Tabla"
        Me.uxfltTabla.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTabla.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTabla.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTabla.Estilo = Recursos.FiltroBase.EstiloControl.Formulario
        Me.uxfltTabla.Location = New System.Drawing.Point(18, 41)
        Me.uxfltTabla.MargenPanelControles = 0
        Me.uxfltTabla.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTabla.MiembroMostrar = "Descripcion"
        Me.uxfltTabla.MiembroValor = "IdHistoricoModificacionTabla"
        Me.uxfltTabla.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTabla.Name = "uxfltTabla"
        Me.uxfltTabla.NombreParametro = "@IdHistoricoModificacionTabla"
        Me.uxfltTabla.ProcSelect = "up_HistoricosModificacionesTablas_Select_Utilizados"
        Me.uxfltTabla.Size = New System.Drawing.Size(318, 24)
        Me.uxfltTabla.TabIndex = 5
        Me.uxfltTabla.UsarComboEscribe = True
        '
        'uxfltTipo
        '
        Me.uxfltTipo.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipo.CheckBox.AutoSize = True
        Me.uxfltTipo.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipo.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTipo.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTipo.CheckBox.Size = New System.Drawing.Size(107, 17)
        Me.uxfltTipo.CheckBox.TabIndex = 0
        Me.uxfltTipo.CheckBox.Text = "Tipo modificación"
        Me.uxfltTipo.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTipo.ColorFoco = System.Drawing.Color.LightCyan
        Tabla2.Nombre = "Update"
        Tabla2.Valor = 1
        Tabla3.Nombre = "Delete"
        Tabla3.Valor = 2
        Me.uxfltTipo.CustomTable.Add(Tabla2)
        Me.uxfltTipo.CustomTable.Add(Tabla3)
        Me.uxfltTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTipo.Estilo = Recursos.FiltroBase.EstiloControl.Formulario
        Me.uxfltTipo.Location = New System.Drawing.Point(18, 17)
        Me.uxfltTipo.MargenPanelControles = 0
        Me.uxfltTipo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTipo.MiembroMostrar = Nothing
        Me.uxfltTipo.MiembroValor = Nothing
        Me.uxfltTipo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTipo.Name = "uxfltTipo"
        Me.uxfltTipo.NombreParametro = "@IdHistoricoModificacionTipo"
        Me.uxfltTipo.ProcSelect = Nothing
        Me.uxfltTipo.Size = New System.Drawing.Size(318, 24)
        Me.uxfltTipo.TabIndex = 4
        Me.uxfltTipo.UsarComboEscribe = True
        Me.uxfltTipo.UsarCustomTable = True
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(940, 28)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscar.TabIndex = 3
        Me.uxbtnBuscar.Tag = "Buscar"
        Me.uxbtnBuscar.Text = "Buscar"
        Me.uxbtnBuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxbtnBuscar.UseVisualStyleBackColor = True
        '
        'uxToolStripGeneral
        '
        Me.uxToolStripGeneral.BackgroundImage = CType(Resources.GetObject("uxToolStripGeneral.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripGeneral.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripGeneral.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripGeneral.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripGeneral.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonNuevo, Me.uxToolStripButtonVer, Me.uxToolStripButtonModificar, Me.uxToolStripButtonEliminar, Me.uxToolStripSeparator, Me.uxToolStripButtonSalir})
        Me.uxToolStripGeneral.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.uxToolStripGeneral.Location = New System.Drawing.Point(3, 0)
        Me.uxToolStripGeneral.Name = "uxToolStripGeneral"
        Me.uxToolStripGeneral.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripGeneral.Size = New System.Drawing.Size(128, 27)
        Me.uxToolStripGeneral.TabIndex = 0
        Me.uxToolStripGeneral.Text = "General"
        '
        'uxToolStripButtonNuevo
        '
        Me.uxToolStripButtonNuevo.AutoSize = False
        Me.uxToolStripButtonNuevo.AutoToolTip = False
        Me.uxToolStripButtonNuevo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonNuevo.Name = "uxToolStripButtonNuevo"
        Me.uxToolStripButtonNuevo.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonNuevo.Text = "Nuevo16"
        Me.uxToolStripButtonNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonNuevo.ToolTipText = "Nuevo"
        '
        'uxToolStripButtonVer
        '
        Me.uxToolStripButtonVer.AutoSize = False
        Me.uxToolStripButtonVer.AutoToolTip = False
        Me.uxToolStripButtonVer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonVer.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.uxToolStripButtonVer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonVer.Name = "uxToolStripButtonVer"
        Me.uxToolStripButtonVer.Size = New System.Drawing.Size(23, 24)
        Me.uxToolStripButtonVer.Text = "Ver16"
        Me.uxToolStripButtonVer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonVer.ToolTipText = "Ver"
        '
        'uxToolStripButtonModificar
        '
        Me.uxToolStripButtonModificar.AutoSize = False
        Me.uxToolStripButtonModificar.AutoToolTip = False
        Me.uxToolStripButtonModificar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonModificar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonModificar.Name = "uxToolStripButtonModificar"
        Me.uxToolStripButtonModificar.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonModificar.Text = "Modificar16"
        Me.uxToolStripButtonModificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonModificar.ToolTipText = "Modificar"
        '
        'uxToolStripButtonEliminar
        '
        Me.uxToolStripButtonEliminar.AutoSize = False
        Me.uxToolStripButtonEliminar.AutoToolTip = False
        Me.uxToolStripButtonEliminar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonEliminar.Name = "uxToolStripButtonEliminar"
        Me.uxToolStripButtonEliminar.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonEliminar.Text = "CheckNo16"
        Me.uxToolStripButtonEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonEliminar.ToolTipText = "Eliminar"
        '
        'uxToolStripSeparator
        '
        Me.uxToolStripSeparator.AutoSize = False
        Me.uxToolStripSeparator.Name = "uxToolStripSeparator"
        Me.uxToolStripSeparator.Size = New System.Drawing.Size(6, 24)
        '
        'uxToolStripButtonSalir
        '
        Me.uxToolStripButtonSalir.AutoSize = False
        Me.uxToolStripButtonSalir.AutoToolTip = False
        Me.uxToolStripButtonSalir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonSalir.Name = "uxToolStripButtonSalir"
        Me.uxToolStripButtonSalir.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonSalir.Text = "Salir16"
        Me.uxToolStripButtonSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonSalir.ToolTipText = "Salir"
        '
        'uxToolStripDatos
        '
        Me.uxToolStripDatos.BackgroundImage = CType(Resources.GetObject("uxToolStripDatos.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripDatos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripDatos.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripDatos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripDatos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonFiltrar, Me.uxToolStripButtonBuscar})
        Me.uxToolStripDatos.Location = New System.Drawing.Point(162, 0)
        Me.uxToolStripDatos.Name = "uxToolStripDatos"
        Me.uxToolStripDatos.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripDatos.Size = New System.Drawing.Size(51, 27)
        Me.uxToolStripDatos.TabIndex = 1
        Me.uxToolStripDatos.Text = "Datos"
        '
        'uxToolStripButtonFiltrar
        '
        Me.uxToolStripButtonFiltrar.AutoSize = False
        Me.uxToolStripButtonFiltrar.AutoToolTip = False
        Me.uxToolStripButtonFiltrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonFiltrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonFiltrar.Name = "uxToolStripButtonFiltrar"
        Me.uxToolStripButtonFiltrar.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonFiltrar.Text = "CheckSi16"
        Me.uxToolStripButtonFiltrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonFiltrar.ToolTipText = "Mostrar/Ocultar Filtros"
        '
        'uxToolStripButtonBuscar
        '
        Me.uxToolStripButtonBuscar.AutoSize = False
        Me.uxToolStripButtonBuscar.AutoToolTip = False
        Me.uxToolStripButtonBuscar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonBuscar.Name = "uxToolStripButtonBuscar"
        Me.uxToolStripButtonBuscar.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonBuscar.Text = "Buscar16"
        Me.uxToolStripButtonBuscar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonBuscar.ToolTipText = "Buscar"
        '
        'HistoricosForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridPrincipal = Me.uxgrd
        Me.GroupBoxFiltros = Me.uxgbxFiltros
        Me.InformacionArchivos.AltoGrids = 0
        Me.InformacionArchivos.Delegado = Nothing
        Me.InformacionArchivos.ListaPropiedadesArchivoForm = Nothing
        Me.InformacionArchivos.NombreMostrarModuloArchivos = Nothing
        Me.InformacionArchivos.NombreValorModuloArchivos = Nothing
        Me.InformacionArchivos.ProcSelectArbolConsulta = Nothing
        Me.InformacionAvisos.CampoCadenaParaAñadirATitulo = Nothing
        Me.InformacionAvisos.CampoEmail = Nothing
        Me.InformacionAvisos.CampoIdPropietario = Nothing
        Me.InformacionAvisos.CampoSms = Nothing
        Me.InformacionAvisos.NombreOrigenEnvio = Nothing
        Me.InformacionCriterios.CadenaValoresFiltro = Nothing
        Me.InformacionCriterios.CampoID = Nothing
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.InformacionPunteos.CadenaValoresFiltro = Nothing
        Me.InformacionPunteos.CampoID = Nothing
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "HistoricosForm"
        Me.NombreId = "@IdHistoricoModificacion"
        Me.NombreIdRegistro = "IdHistoricoModificacion"
        Me.ProcDelete = "up_fx_Prueba_Delete"
        Me.ProcInsert = "up_fx_Prueba_Insert"
        Me.ProcSelect = "up_HistoricosModificaciones_Select_General"
        Me.ProcUpdate = "up_fx_Prueba_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Historial16"
        Me.Text = "Históricos"
        Me.ToolStripContainer = Me.uxToolStripContainer
        Me.ToolStripProgressBar = Me.uxToolStripProgressBar
        Me.ToolStripStatusLabelFiltro = Me.uxToolStripStatusLabelFiltro
        Me.ToolStripStatusLabelRegistros = Me.uxToolStripStatusLabelRegistros
        Me.uxToolStripContainer.BottomToolStripPanel.ResumeLayout(False)
        Me.uxToolStripContainer.BottomToolStripPanel.PerformLayout()
        Me.uxToolStripContainer.ContentPanel.ResumeLayout(False)
        Me.uxToolStripContainer.TopToolStripPanel.ResumeLayout(False)
        Me.uxToolStripContainer.TopToolStripPanel.PerformLayout()
        Me.uxToolStripContainer.ResumeLayout(False)
        Me.uxToolStripContainer.PerformLayout()
        Me.uxStatusStrip.ResumeLayout(False)
        Me.uxStatusStrip.PerformLayout()
        CType(Me.uxgrdHistoricoLinea, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxFiltros.ResumeLayout(False)
        Me.uxToolStripGeneral.ResumeLayout(False)
        Me.uxToolStripGeneral.PerformLayout()
        Me.uxToolStripDatos.ResumeLayout(False)
        Me.uxToolStripDatos.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxToolStripStatusLabelFiltro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripStatusLabelRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents uxgbxFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents uxToolStripButtonNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents uxToolStripButtonSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonFiltrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonVer As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripContainer As System.Windows.Forms.ToolStripContainer
    Friend WithEvents uxColumnIdHistoricoModificacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdHistoricoModificacionTabla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreTabla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTabla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdRegistro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnModificaciones As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnBorrado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRegistroXML As System.Windows.Forms.DataGridViewTextBoxColumn
    Protected WithEvents uxbtnBuscar As System.Windows.Forms.Button
    Protected WithEvents uxgrd As System.Windows.Forms.DataGridView
    Protected WithEvents uxfltUsuario As Recursos.FiltroText
    Protected WithEvents uxfltFecha As Recursos.FiltroDateDesdeHasta
    Protected WithEvents uxfltTabla As Recursos.FiltroCombo
    Protected WithEvents uxfltTipo As Recursos.FiltroCombo
    Protected WithEvents uxgrdHistoricoLinea As System.Windows.Forms.DataGridView
    Protected WithEvents uxfltBorrado As Recursos.FiltroCombo
    Protected WithEvents uxfltRegistroXML As Recursos.FiltroText
    Protected WithEvents uxtxtValor As Recursos.LabelText
    Protected WithEvents uxfltCampos As Recursos.FiltroCombo
    Protected WithEvents uxStatusStrip As System.Windows.Forms.StatusStrip
    Protected WithEvents uxToolStripGeneral As System.Windows.Forms.ToolStrip
    Protected WithEvents uxToolStripDatos As System.Windows.Forms.ToolStrip
    Protected WithEvents uxMenuGrid As Recursos.MenuGrid
End Class
