<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ControlCopiasSeguridadForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ControlCopiasSeguridadForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer()
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.uxgbxLeyenda = New System.Windows.Forms.GroupBox()
        Me.uxPictureBoxDesactualizada = New System.Windows.Forms.PictureBox()
        Me.uxlblDesactualizada = New System.Windows.Forms.Label()
        Me.uxPictureBoxActualizada = New System.Windows.Forms.PictureBox()
        Me.uxPictureBoxNoComprobado = New System.Windows.Forms.PictureBox()
        Me.uxPictureBoxComprobado = New System.Windows.Forms.PictureBox()
        Me.uxlblActualizada = New System.Windows.Forms.Label()
        Me.uxlblComprobado = New System.Windows.Forms.Label()
        Me.uxlblNoComprobado = New System.Windows.Forms.Label()
        Me.uxgrd = New System.Windows.Forms.DataGridView()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox()
        Me.uxfltBaseDatos = New Recursos.FiltroText()
        Me.uxfltServidor = New Recursos.FiltroText()
        Me.uxbtnBuscar = New System.Windows.Forms.Button()
        Me.uxToolStripGeneral = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonNuevo = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonVer = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonModificar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonEliminar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.uxToolStripButtonSalir = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripDatos = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonFiltrar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonBuscar = New System.Windows.Forms.ToolStripButton()
        Me.uxColumnIdCopiaSeguridad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnServidor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnBaseDatos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPuerto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnEstado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPassword = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        Me.uxgbxLeyenda.SuspendLayout()
        CType(Me.uxPictureBoxDesactualizada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxPictureBoxActualizada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxPictureBoxNoComprobado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxPictureBoxComprobado, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxgbxLeyenda)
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
        'uxgbxLeyenda
        '
        Me.uxgbxLeyenda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxgbxLeyenda.Controls.Add(Me.uxPictureBoxDesactualizada)
        Me.uxgbxLeyenda.Controls.Add(Me.uxlblDesactualizada)
        Me.uxgbxLeyenda.Controls.Add(Me.uxPictureBoxActualizada)
        Me.uxgbxLeyenda.Controls.Add(Me.uxPictureBoxNoComprobado)
        Me.uxgbxLeyenda.Controls.Add(Me.uxPictureBoxComprobado)
        Me.uxgbxLeyenda.Controls.Add(Me.uxlblActualizada)
        Me.uxgbxLeyenda.Controls.Add(Me.uxlblComprobado)
        Me.uxgbxLeyenda.Controls.Add(Me.uxlblNoComprobado)
        Me.uxgbxLeyenda.Location = New System.Drawing.Point(3, 613)
        Me.uxgbxLeyenda.Name = "uxgbxLeyenda"
        Me.uxgbxLeyenda.Size = New System.Drawing.Size(625, 63)
        Me.uxgbxLeyenda.TabIndex = 3
        Me.uxgbxLeyenda.TabStop = False
        Me.uxgbxLeyenda.Text = "Leyenda"
        '
        'uxPictureBoxDesactualizada
        '
        Me.uxPictureBoxDesactualizada.BackColor = System.Drawing.Color.PowderBlue
        Me.uxPictureBoxDesactualizada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxPictureBoxDesactualizada.Location = New System.Drawing.Point(322, 17)
        Me.uxPictureBoxDesactualizada.Name = "uxPictureBoxDesactualizada"
        Me.uxPictureBoxDesactualizada.Size = New System.Drawing.Size(15, 16)
        Me.uxPictureBoxDesactualizada.TabIndex = 10
        Me.uxPictureBoxDesactualizada.TabStop = False
        '
        'uxlblDesactualizada
        '
        Me.uxlblDesactualizada.AutoSize = True
        Me.uxlblDesactualizada.Location = New System.Drawing.Point(343, 18)
        Me.uxlblDesactualizada.Name = "uxlblDesactualizada"
        Me.uxlblDesactualizada.Size = New System.Drawing.Size(204, 13)
        Me.uxlblDesactualizada.TabIndex = 9
        Me.uxlblDesactualizada.Text = "La última copia es de hace más de 3 días."
        '
        'uxPictureBoxActualizada
        '
        Me.uxPictureBoxActualizada.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.uxPictureBoxActualizada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxPictureBoxActualizada.Location = New System.Drawing.Point(322, 39)
        Me.uxPictureBoxActualizada.Name = "uxPictureBoxActualizada"
        Me.uxPictureBoxActualizada.Size = New System.Drawing.Size(15, 16)
        Me.uxPictureBoxActualizada.TabIndex = 8
        Me.uxPictureBoxActualizada.TabStop = False
        '
        'uxPictureBoxNoComprobado
        '
        Me.uxPictureBoxNoComprobado.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.uxPictureBoxNoComprobado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxPictureBoxNoComprobado.Location = New System.Drawing.Point(4, 17)
        Me.uxPictureBoxNoComprobado.Name = "uxPictureBoxNoComprobado"
        Me.uxPictureBoxNoComprobado.Size = New System.Drawing.Size(15, 16)
        Me.uxPictureBoxNoComprobado.TabIndex = 6
        Me.uxPictureBoxNoComprobado.TabStop = False
        '
        'uxPictureBoxComprobado
        '
        Me.uxPictureBoxComprobado.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.uxPictureBoxComprobado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxPictureBoxComprobado.Location = New System.Drawing.Point(4, 39)
        Me.uxPictureBoxComprobado.Name = "uxPictureBoxComprobado"
        Me.uxPictureBoxComprobado.Size = New System.Drawing.Size(15, 16)
        Me.uxPictureBoxComprobado.TabIndex = 7
        Me.uxPictureBoxComprobado.TabStop = False
        '
        'uxlblActualizada
        '
        Me.uxlblActualizada.AutoSize = True
        Me.uxlblActualizada.Location = New System.Drawing.Point(343, 40)
        Me.uxlblActualizada.Name = "uxlblActualizada"
        Me.uxlblActualizada.Size = New System.Drawing.Size(182, 13)
        Me.uxlblActualizada.TabIndex = 2
        Me.uxlblActualizada.Text = "La última copia tiene 3 días o menos."
        '
        'uxlblComprobado
        '
        Me.uxlblComprobado.AutoSize = True
        Me.uxlblComprobado.Location = New System.Drawing.Point(21, 41)
        Me.uxlblComprobado.Name = "uxlblComprobado"
        Me.uxlblComprobado.Size = New System.Drawing.Size(233, 13)
        Me.uxlblComprobado.TabIndex = 1
        Me.uxlblComprobado.Text = "No se ha realizado ninguna copia de seguridad."
        '
        'uxlblNoComprobado
        '
        Me.uxlblNoComprobado.AutoSize = True
        Me.uxlblNoComprobado.Location = New System.Drawing.Point(21, 18)
        Me.uxlblNoComprobado.Name = "uxlblNoComprobado"
        Me.uxlblNoComprobado.Size = New System.Drawing.Size(271, 13)
        Me.uxlblNoComprobado.TabIndex = 0
        Me.uxlblNoComprobado.Text = "No se ha podido establecer la conexión con el servidor."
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdCopiaSeguridad, Me.uxColumnCliente, Me.uxColumnServidor, Me.uxColumnBaseDatos, Me.uxColumnPuerto, Me.uxColumnFecha, Me.uxColumnEstado, Me.uxColumnUsuario, Me.uxColumnPassword})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 148)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 459)
        Me.uxgrd.TabIndex = 1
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
        Me.uxgbxFiltros.Controls.Add(Me.uxfltBaseDatos)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltServidor)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 139)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltBaseDatos
        '
        Me.uxfltBaseDatos.BackColor = System.Drawing.Color.Transparent
        Me.uxfltBaseDatos.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltBaseDatos.CheckBox.AutoSize = True
        Me.uxfltBaseDatos.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltBaseDatos.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltBaseDatos.CheckBox.Name = "uxchkFiltro"
        Me.uxfltBaseDatos.CheckBox.Size = New System.Drawing.Size(94, 17)
        Me.uxfltBaseDatos.CheckBox.TabIndex = 0
        Me.uxfltBaseDatos.CheckBox.Text = "Base de datos"
        Me.uxfltBaseDatos.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltBaseDatos.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltBaseDatos.Estilo = Recursos.FiltroBase.EstiloControl.TextBoxSimple
        Me.uxfltBaseDatos.Location = New System.Drawing.Point(7, 41)
        Me.uxfltBaseDatos.MargenPanelControles = 0
        Me.uxfltBaseDatos.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltBaseDatos.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltBaseDatos.Name = "uxfltBaseDatos"
        Me.uxfltBaseDatos.NombreParametro = "@BaseDatos"
        Me.uxfltBaseDatos.Size = New System.Drawing.Size(463, 24)
        Me.uxfltBaseDatos.TabIndex = 4
        Me.uxfltBaseDatos.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltBaseDatos.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contiene
        Me.uxfltBaseDatos.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfltServidor
        '
        Me.uxfltServidor.BackColor = System.Drawing.Color.Transparent
        Me.uxfltServidor.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltServidor.CheckBox.AutoSize = True
        Me.uxfltServidor.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltServidor.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltServidor.CheckBox.Name = "uxchkFiltro"
        Me.uxfltServidor.CheckBox.Size = New System.Drawing.Size(66, 17)
        Me.uxfltServidor.CheckBox.TabIndex = 0
        Me.uxfltServidor.CheckBox.Text = "Servidor"
        Me.uxfltServidor.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltServidor.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltServidor.Estilo = Recursos.FiltroBase.EstiloControl.TextBoxSimple
        Me.uxfltServidor.Location = New System.Drawing.Point(7, 17)
        Me.uxfltServidor.MargenPanelControles = 0
        Me.uxfltServidor.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltServidor.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltServidor.Name = "uxfltServidor"
        Me.uxfltServidor.NombreParametro = "@Servidor"
        Me.uxfltServidor.Size = New System.Drawing.Size(463, 24)
        Me.uxfltServidor.TabIndex = 0
        Me.uxfltServidor.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltServidor.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Contiene
        Me.uxfltServidor.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 78)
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
        Me.uxToolStripGeneral.BackgroundImage = CType(resources.GetObject("uxToolStripGeneral.BackgroundImage"), System.Drawing.Image)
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
        Me.uxToolStripDatos.BackgroundImage = CType(resources.GetObject("uxToolStripDatos.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripDatos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripDatos.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripDatos.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripDatos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonFiltrar, Me.uxToolStripButtonBuscar})
        Me.uxToolStripDatos.Location = New System.Drawing.Point(131, 0)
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
        'uxColumnIdCopiaSeguridad
        '
        Me.uxColumnIdCopiaSeguridad.DataPropertyName = "IdCopiaSeguridad"
        Me.uxColumnIdCopiaSeguridad.HeaderText = "IdCopiaSeguridad"
        Me.uxColumnIdCopiaSeguridad.Name = "uxColumnIdCopiaSeguridad"
        Me.uxColumnIdCopiaSeguridad.ReadOnly = True
        Me.uxColumnIdCopiaSeguridad.Visible = False
        '
        'uxColumnCliente
        '
        Me.uxColumnCliente.DataPropertyName = "NombreCliente"
        Me.uxColumnCliente.HeaderText = "Nombre"
        Me.uxColumnCliente.Name = "uxColumnCliente"
        Me.uxColumnCliente.ReadOnly = True
        '
        'uxColumnServidor
        '
        Me.uxColumnServidor.DataPropertyName = "Servidor"
        Me.uxColumnServidor.HeaderText = "Servidor"
        Me.uxColumnServidor.Name = "uxColumnServidor"
        Me.uxColumnServidor.ReadOnly = True
        '
        'uxColumnBaseDatos
        '
        Me.uxColumnBaseDatos.DataPropertyName = "BaseDatos"
        Me.uxColumnBaseDatos.HeaderText = "Base de datos"
        Me.uxColumnBaseDatos.Name = "uxColumnBaseDatos"
        Me.uxColumnBaseDatos.ReadOnly = True
        '
        'uxColumnPuerto
        '
        Me.uxColumnPuerto.DataPropertyName = "Puerto"
        Me.uxColumnPuerto.HeaderText = "Puerto"
        Me.uxColumnPuerto.Name = "uxColumnPuerto"
        Me.uxColumnPuerto.ReadOnly = True
        '
        'uxColumnFecha
        '
        DataGridViewCellStyle1.Format = "d"
        Me.uxColumnFecha.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnFecha.HeaderText = "Fecha"
        Me.uxColumnFecha.Name = "uxColumnFecha"
        Me.uxColumnFecha.ReadOnly = True
        '
        'uxColumnEstado
        '
        Me.uxColumnEstado.HeaderText = "Estado"
        Me.uxColumnEstado.Name = "uxColumnEstado"
        Me.uxColumnEstado.ReadOnly = True
        Me.uxColumnEstado.Visible = False
        '
        'uxColumnUsuario
        '
        Me.uxColumnUsuario.DataPropertyName = "Usuario"
        Me.uxColumnUsuario.HeaderText = "Usuario"
        Me.uxColumnUsuario.Name = "uxColumnUsuario"
        Me.uxColumnUsuario.ReadOnly = True
        Me.uxColumnUsuario.Visible = False
        '
        'uxColumnPassword
        '
        Me.uxColumnPassword.DataPropertyName = "Password"
        Me.uxColumnPassword.HeaderText = "Password"
        Me.uxColumnPassword.Name = "uxColumnPassword"
        Me.uxColumnPassword.ReadOnly = True
        Me.uxColumnPassword.Visible = False
        '
        'ControlCopiasSeguridadForm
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
        Me.InformacionAvisos.CampoCadenaParaAñadirATitulo = Nothing
        Me.InformacionAvisos.CampoEmail = Nothing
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
        Me.Name = "ControlCopiasSeguridadForm"
        Me.NombreId = "@IdCopiaSeguridad"
        Me.NombreIdRegistro = "IdCopiaSeguridad"
        Me.ProcDelete = "up_CopiasSeguridad_Delete"
        Me.ProcInsert = "up_CopiasSeguridad_Insert"
        Me.ProcSelect = "up_CopiasSeguridad_Select"
        Me.ProcUpdate = "up_CopiasSeguridad_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Material16"
        Me.Text = "Control de copias de seguridad"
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
        Me.uxgbxLeyenda.ResumeLayout(False)
        Me.uxgbxLeyenda.PerformLayout()
        CType(Me.uxPictureBoxDesactualizada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxPictureBoxActualizada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxPictureBoxNoComprobado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxPictureBoxComprobado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxFiltros.ResumeLayout(False)
        Me.uxToolStripGeneral.ResumeLayout(False)
        Me.uxToolStripGeneral.PerformLayout()
        Me.uxToolStripDatos.ResumeLayout(False)
        Me.uxToolStripDatos.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents uxToolStripStatusLabelFiltro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripStatusLabelRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents uxfltServidor As Recursos.FiltroText
    Friend WithEvents uxgbxFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents uxToolStripGeneral As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents uxToolStripButtonSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripDatos As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonFiltrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonVer As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxbtnBuscar As System.Windows.Forms.Button
    Friend WithEvents uxToolStripContainer As System.Windows.Forms.ToolStripContainer
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxfltBaseDatos As Recursos.FiltroText
    Friend WithEvents uxgbxLeyenda As System.Windows.Forms.GroupBox
    Friend WithEvents uxPictureBoxActualizada As System.Windows.Forms.PictureBox
    Friend WithEvents uxPictureBoxNoComprobado As System.Windows.Forms.PictureBox
    Friend WithEvents uxPictureBoxComprobado As System.Windows.Forms.PictureBox
    Friend WithEvents uxlblActualizada As System.Windows.Forms.Label
    Friend WithEvents uxlblComprobado As System.Windows.Forms.Label
    Friend WithEvents uxlblNoComprobado As System.Windows.Forms.Label
    Friend WithEvents uxPictureBoxDesactualizada As System.Windows.Forms.PictureBox
    Friend WithEvents uxlblDesactualizada As System.Windows.Forms.Label
    Friend WithEvents uxColumnIdCopiaSeguridad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnServidor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnBaseDatos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPuerto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEstado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPassword As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
