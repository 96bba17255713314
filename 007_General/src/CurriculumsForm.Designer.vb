Imports Recursos

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CurriculumsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CurriculumsForm))
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxColumnIdCurriculum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPrimerApellido = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnSegundoApellido = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaNacimiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNuss = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDireccion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCodigoPostal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPoblacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTelefonoFijo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTelefonoMovil = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEmail = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnVehiculoPropioTexto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoSituacionLaboral = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDisponibilidadViajarTexto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox
        Me.uxfltNombrePropietarios = New Recursos.FiltroText
        Me.uxfltTipoPropietario = New Recursos.FiltroCombo
        Me.uxfltPropietario = New Recursos.FiltroBuscar
        Me.uxfltTipoDocumento = New Recursos.FiltroCombo
        Me.uxfltFechaNacimiento = New Recursos.FiltroDateDesdeHasta
        Me.uxfltSegundoApellido = New Recursos.FiltroText
        Me.uxfltPrimerApellido = New Recursos.FiltroText
        Me.uxfltNombre = New Recursos.FiltroText
        Me.uxfltDocumento = New Recursos.FiltroText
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
        Me.uxToolStripOtros = New System.Windows.Forms.ToolStrip
        Me.uxToolStripButtonAsignarPropietario = New System.Windows.Forms.ToolStripButton
        Me.uxToolStripContainer.BottomToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.ContentPanel.SuspendLayout()
        Me.uxToolStripContainer.TopToolStripPanel.SuspendLayout()
        Me.uxToolStripContainer.SuspendLayout()
        Me.uxStatusStrip.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxFiltros.SuspendLayout()
        Me.uxToolStripGeneral.SuspendLayout()
        Me.uxToolStripDatos.SuspendLayout()
        Me.uxToolStripOtros.SuspendLayout()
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
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripOtros)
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdCurriculum, Me.uxColumnIdTipoDocumento, Me.uxColumnDescripcion, Me.uxColumnPropietario, Me.uxColumnDocumento, Me.uxColumnNombre, Me.uxColumnPrimerApellido, Me.uxColumnSegundoApellido, Me.uxColumnFechaNacimiento, Me.uxColumnNuss, Me.uxColumnDireccion, Me.uxColumnCodigoPostal, Me.uxColumnPoblacion, Me.uxColumnTelefonoFijo, Me.uxColumnTelefonoMovil, Me.uxColumnFax, Me.uxColumnEmail, Me.uxColumnVehiculoPropioTexto, Me.uxColumnIdTipoSituacionLaboral, Me.uxColumnDisponibilidadViajarTexto})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 148)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1006, 528)
        Me.uxgrd.TabIndex = 1
        '
        'uxColumnIdCurriculum
        '
        Me.uxColumnIdCurriculum.DataPropertyName = "IdCurriculum"
        Me.uxColumnIdCurriculum.HeaderText = "IdCurriculum"
        Me.uxColumnIdCurriculum.Name = "uxColumnIdCurriculum"
        Me.uxColumnIdCurriculum.ReadOnly = True
        Me.uxColumnIdCurriculum.Visible = False
        '
        'uxColumnIdTipoDocumento
        '
        Me.uxColumnIdTipoDocumento.DataPropertyName = "IdTipoDocumento"
        Me.uxColumnIdTipoDocumento.HeaderText = "IdTipoDocumento"
        Me.uxColumnIdTipoDocumento.Name = "uxColumnIdTipoDocumento"
        Me.uxColumnIdTipoDocumento.ReadOnly = True
        Me.uxColumnIdTipoDocumento.Visible = False
        '
        'uxColumnDescripcion
        '
        Me.uxColumnDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnDescripcion.HeaderText = "Descripción"
        Me.uxColumnDescripcion.Name = "uxColumnDescripcion"
        Me.uxColumnDescripcion.ReadOnly = True
        '
        'uxColumnPropietario
        '
        Me.uxColumnPropietario.DataPropertyName = "Propietario"
        Me.uxColumnPropietario.HeaderText = "Propietario"
        Me.uxColumnPropietario.Name = "uxColumnPropietario"
        Me.uxColumnPropietario.ReadOnly = True
        '
        'uxColumnDocumento
        '
        Me.uxColumnDocumento.DataPropertyName = "Documento"
        Me.uxColumnDocumento.HeaderText = "Documento"
        Me.uxColumnDocumento.Name = "uxColumnDocumento"
        Me.uxColumnDocumento.ReadOnly = True
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        '
        'uxColumnPrimerApellido
        '
        Me.uxColumnPrimerApellido.DataPropertyName = "PrimerApellido"
        Me.uxColumnPrimerApellido.HeaderText = "Primer apellido"
        Me.uxColumnPrimerApellido.Name = "uxColumnPrimerApellido"
        Me.uxColumnPrimerApellido.ReadOnly = True
        '
        'uxColumnSegundoApellido
        '
        Me.uxColumnSegundoApellido.DataPropertyName = "SegundoApellido"
        Me.uxColumnSegundoApellido.HeaderText = "Segundo apellido"
        Me.uxColumnSegundoApellido.Name = "uxColumnSegundoApellido"
        Me.uxColumnSegundoApellido.ReadOnly = True
        '
        'uxColumnFechaNacimiento
        '
        Me.uxColumnFechaNacimiento.DataPropertyName = "FechaNacimiento"
        Me.uxColumnFechaNacimiento.HeaderText = "Fecha nacimiento"
        Me.uxColumnFechaNacimiento.Name = "uxColumnFechaNacimiento"
        Me.uxColumnFechaNacimiento.ReadOnly = True
        '
        'uxColumnNuss
        '
        Me.uxColumnNuss.DataPropertyName = "Nuss"
        Me.uxColumnNuss.HeaderText = "NUSS"
        Me.uxColumnNuss.Name = "uxColumnNuss"
        Me.uxColumnNuss.ReadOnly = True
        '
        'uxColumnDireccion
        '
        Me.uxColumnDireccion.DataPropertyName = "Direccion"
        Me.uxColumnDireccion.HeaderText = "Dirección"
        Me.uxColumnDireccion.Name = "uxColumnDireccion"
        Me.uxColumnDireccion.ReadOnly = True
        '
        'uxColumnCodigoPostal
        '
        Me.uxColumnCodigoPostal.DataPropertyName = "CodigoPostal"
        Me.uxColumnCodigoPostal.HeaderText = "Código postal"
        Me.uxColumnCodigoPostal.Name = "uxColumnCodigoPostal"
        Me.uxColumnCodigoPostal.ReadOnly = True
        '
        'uxColumnPoblacion
        '
        Me.uxColumnPoblacion.DataPropertyName = "Poblacion"
        Me.uxColumnPoblacion.HeaderText = "Población"
        Me.uxColumnPoblacion.Name = "uxColumnPoblacion"
        Me.uxColumnPoblacion.ReadOnly = True
        '
        'uxColumnTelefonoFijo
        '
        Me.uxColumnTelefonoFijo.DataPropertyName = "TelefonoFijo"
        Me.uxColumnTelefonoFijo.HeaderText = "Teléfono fijo"
        Me.uxColumnTelefonoFijo.Name = "uxColumnTelefonoFijo"
        Me.uxColumnTelefonoFijo.ReadOnly = True
        '
        'uxColumnTelefonoMovil
        '
        Me.uxColumnTelefonoMovil.DataPropertyName = "TelefonoMovil"
        Me.uxColumnTelefonoMovil.HeaderText = "Teléfono móvil"
        Me.uxColumnTelefonoMovil.Name = "uxColumnTelefonoMovil"
        Me.uxColumnTelefonoMovil.ReadOnly = True
        '
        'uxColumnFax
        '
        Me.uxColumnFax.DataPropertyName = "Fax"
        Me.uxColumnFax.HeaderText = "Fax"
        Me.uxColumnFax.Name = "uxColumnFax"
        Me.uxColumnFax.ReadOnly = True
        '
        'uxColumnEmail
        '
        Me.uxColumnEmail.DataPropertyName = "Email"
        Me.uxColumnEmail.HeaderText = "E-mail"
        Me.uxColumnEmail.Name = "uxColumnEmail"
        Me.uxColumnEmail.ReadOnly = True
        '
        'uxColumnVehiculoPropioTexto
        '
        Me.uxColumnVehiculoPropioTexto.DataPropertyName = "VehiculoPropioTexto"
        Me.uxColumnVehiculoPropioTexto.HeaderText = "Vehículo propio"
        Me.uxColumnVehiculoPropioTexto.Name = "uxColumnVehiculoPropioTexto"
        Me.uxColumnVehiculoPropioTexto.ReadOnly = True
        '
        'uxColumnIdTipoSituacionLaboral
        '
        Me.uxColumnIdTipoSituacionLaboral.DataPropertyName = "IdTipoSituacionLaboral"
        Me.uxColumnIdTipoSituacionLaboral.HeaderText = "IdTipoSituacionLaboral"
        Me.uxColumnIdTipoSituacionLaboral.Name = "uxColumnIdTipoSituacionLaboral"
        Me.uxColumnIdTipoSituacionLaboral.ReadOnly = True
        Me.uxColumnIdTipoSituacionLaboral.Visible = False
        '
        'uxColumnDisponibilidadViajarTexto
        '
        Me.uxColumnDisponibilidadViajarTexto.DataPropertyName = "DisponibilidadViajarTexto"
        Me.uxColumnDisponibilidadViajarTexto.HeaderText = "Disponibilidad a viajar"
        Me.uxColumnDisponibilidadViajarTexto.Name = "uxColumnDisponibilidadViajarTexto"
        Me.uxColumnDisponibilidadViajarTexto.ReadOnly = True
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
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNombrePropietarios)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTipoPropietario)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPropietario)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTipoDocumento)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFechaNacimiento)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltSegundoApellido)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltPrimerApellido)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltNombre)
        Me.uxgbxFiltros.Controls.Add(Me.uxfltDocumento)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Location = New System.Drawing.Point(3, 3)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Size = New System.Drawing.Size(1006, 139)
        Me.uxgbxFiltros.TabIndex = 0
        Me.uxgbxFiltros.TabStop = False
        '
        'uxfltNombrePropietarios
        '
        Me.uxfltNombrePropietarios.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombrePropietarios.Bloqueado = True
        Me.uxfltNombrePropietarios.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltNombrePropietarios.CheckBox.AutoSize = True
        Me.uxfltNombrePropietarios.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombrePropietarios.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNombrePropietarios.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNombrePropietarios.CheckBox.Size = New System.Drawing.Size(120, 17)
        Me.uxfltNombrePropietarios.CheckBox.TabIndex = 0
        Me.uxfltNombrePropietarios.CheckBox.Text = "Pert. a los registros"
        Me.uxfltNombrePropietarios.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNombrePropietarios.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNombrePropietarios.Enabled = False
        Me.uxfltNombrePropietarios.Estilo = Recursos.FiltroBase.EstiloControl.Arriba
        Me.uxfltNombrePropietarios.GenerarParametros = False
        Me.uxfltNombrePropietarios.Location = New System.Drawing.Point(344, 65)
        Me.uxfltNombrePropietarios.MargenPanelControles = 15
        Me.uxfltNombrePropietarios.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNombrePropietarios.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNombrePropietarios.Name = "uxfltNombrePropietarios"
        Me.uxfltNombrePropietarios.NombreParametro = "@NombrePropietarios"
        Me.uxfltNombrePropietarios.Size = New System.Drawing.Size(397, 24)
        Me.uxfltNombrePropietarios.TabIndex = 13
        Me.uxfltNombrePropietarios.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNombrePropietarios.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Comienza
        Me.uxfltNombrePropietarios.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxfltTipoPropietario
        '
        Me.uxfltTipoPropietario.AutoCargarDatos = True
        Me.uxfltTipoPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoPropietario.CheckBox.AutoSize = True
        Me.uxfltTipoPropietario.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoPropietario.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTipoPropietario.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTipoPropietario.CheckBox.Size = New System.Drawing.Size(115, 17)
        Me.uxfltTipoPropietario.CheckBox.TabIndex = 0
        Me.uxfltTipoPropietario.CheckBox.Text = "Pertenece al menú"
        Me.uxfltTipoPropietario.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTipoPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTipoPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTipoPropietario.Estilo = Recursos.FiltroBase.EstiloControl.Arriba
        Me.uxfltTipoPropietario.Location = New System.Drawing.Point(344, 17)
        Me.uxfltTipoPropietario.MargenPanelControles = 15
        Me.uxfltTipoPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTipoPropietario.MiembroMostrar = "Nombre"
        Me.uxfltTipoPropietario.MiembroValor = "IdTipoPropietario"
        Me.uxfltTipoPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTipoPropietario.Name = "uxfltTipoPropietario"
        Me.uxfltTipoPropietario.NombreParametro = "@IdTipoPropietario"
        Me.uxfltTipoPropietario.ProcSelect = "up_CurriculumsTiposPropietarios_Select"
        Me.uxfltTipoPropietario.Size = New System.Drawing.Size(397, 24)
        Me.uxfltTipoPropietario.TabIndex = 11
        '
        'uxfltPropietario
        '
        Me.uxfltPropietario.AutoCargarDatos = True
        Me.uxfltPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario.Buscador = True
        Me.uxfltPropietario.CargadoDatos = Recursos.FiltroBuscar.TipoCargadoDatos.No
        Me.uxfltPropietario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltPropietario.CheckBox.AutoSize = True
        Me.uxfltPropietario.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPropietario.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPropietario.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPropietario.CheckBox.Size = New System.Drawing.Size(126, 17)
        Me.uxfltPropietario.CheckBox.TabIndex = 0
        Me.uxfltPropietario.CheckBox.Text = "Pertenece al registro"
        Me.uxfltPropietario.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPropietario.ControlEnlazado = Nothing
        Me.uxfltPropietario.DataTable = Nothing
        Me.uxfltPropietario.Enabled = False
        Me.uxfltPropietario.Estilo = Recursos.FiltroBase.EstiloControl.Arriba
        Me.uxfltPropietario.Location = New System.Drawing.Point(344, 41)
        Me.uxfltPropietario.MargenPanelControles = 15
        Me.uxfltPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPropietario.MiembroMostrar = "ApellidosNombre"
        Me.uxfltPropietario.MiembroValor = "Id"
        Me.uxfltPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPropietario.Name = "uxfltPropietario"
        Me.uxfltPropietario.NombreParametro = "@IdsPropietario"
        Me.uxfltPropietario.NombreParametroFiltrado = "@ApellidosNombre"
        Me.uxfltPropietario.ProcSelect = "up_fx_Autores_Select"
        Me.uxfltPropietario.Size = New System.Drawing.Size(397, 24)
        Me.uxfltPropietario.TabIndex = 12
        Me.uxfltPropietario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltPropietario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxfltTipoDocumento
        '
        Me.uxfltTipoDocumento.AutoCargarDatos = True
        Me.uxfltTipoDocumento.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoDocumento.CheckBox.AutoSize = True
        Me.uxfltTipoDocumento.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltTipoDocumento.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltTipoDocumento.CheckBox.Name = "uxchkFiltro"
        Me.uxfltTipoDocumento.CheckBox.Size = New System.Drawing.Size(102, 17)
        Me.uxfltTipoDocumento.CheckBox.TabIndex = 0
        Me.uxfltTipoDocumento.CheckBox.Text = "Tipo documento"
        Me.uxfltTipoDocumento.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltTipoDocumento.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltTipoDocumento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxfltTipoDocumento.Estilo = Recursos.FiltroBase.EstiloControl.Arriba
        Me.uxfltTipoDocumento.Location = New System.Drawing.Point(753, 17)
        Me.uxfltTipoDocumento.MargenPanelControles = 0
        Me.uxfltTipoDocumento.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltTipoDocumento.MiembroMostrar = "Nombre"
        Me.uxfltTipoDocumento.MiembroValor = "IdTipo"
        Me.uxfltTipoDocumento.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltTipoDocumento.Name = "uxfltTipoDocumento"
        Me.uxfltTipoDocumento.NombreParametro = "@IdTipoDocumento"
        Me.uxfltTipoDocumento.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoDefinicion", System.Data.DataRowVersion.Current, "6"))
        Me.uxfltTipoDocumento.ProcSelect = "up_TiposCerrados_Select"
        Me.uxfltTipoDocumento.Size = New System.Drawing.Size(246, 24)
        Me.uxfltTipoDocumento.TabIndex = 4
        '
        'uxfltFechaNacimiento
        '
        Me.uxfltFechaNacimiento.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaNacimiento.CheckBox.AutoSize = True
        Me.uxfltFechaNacimiento.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltFechaNacimiento.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltFechaNacimiento.CheckBox.Name = "uxchkFiltro"
        Me.uxfltFechaNacimiento.CheckBox.Size = New System.Drawing.Size(90, 17)
        Me.uxfltFechaNacimiento.CheckBox.TabIndex = 0
        Me.uxfltFechaNacimiento.CheckBox.Text = "F. nacimiento"
        Me.uxfltFechaNacimiento.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltFechaNacimiento.ColorFocoDesde = System.Drawing.Color.LightCyan
        Me.uxfltFechaNacimiento.ColorFocoHasta = System.Drawing.Color.LightCyan
        Me.uxfltFechaNacimiento.DiaInicialDesde = Recursos.DateTimePickerI.TipoDiaInicial.PrimerDiaMesActual
        Me.uxfltFechaNacimiento.DiaInicialHasta = Recursos.DateTimePickerI.TipoDiaInicial.PrimerDiaMesActual
        Me.uxfltFechaNacimiento.Estilo = Recursos.FiltroBase.EstiloControl.Arriba
        Me.uxfltFechaNacimiento.FormatDesde = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaNacimiento.FormatHasta = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxfltFechaNacimiento.Location = New System.Drawing.Point(16, 89)
        Me.uxfltFechaNacimiento.MargenPanelControles = -10
        Me.uxfltFechaNacimiento.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltFechaNacimiento.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltFechaNacimiento.Name = "uxfltFechaNacimiento"
        Me.uxfltFechaNacimiento.NombreParametroDesde = "@FechaNacimientoDesde"
        Me.uxfltFechaNacimiento.NombreParametroHasta = "@FechaNacimientoHasta"
        Me.uxfltFechaNacimiento.Size = New System.Drawing.Size(318, 24)
        Me.uxfltFechaNacimiento.TabIndex = 3
        '
        'uxfltSegundoApellido
        '
        Me.uxfltSegundoApellido.BackColor = System.Drawing.Color.Transparent
        Me.uxfltSegundoApellido.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltSegundoApellido.CheckBox.AutoSize = True
        Me.uxfltSegundoApellido.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltSegundoApellido.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltSegundoApellido.CheckBox.Name = "uxchkFiltro"
        Me.uxfltSegundoApellido.CheckBox.Size = New System.Drawing.Size(76, 17)
        Me.uxfltSegundoApellido.CheckBox.TabIndex = 0
        Me.uxfltSegundoApellido.CheckBox.Text = "2º apellido"
        Me.uxfltSegundoApellido.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltSegundoApellido.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltSegundoApellido.Estilo = Recursos.FiltroBase.EstiloControl.Arriba
        Me.uxfltSegundoApellido.Location = New System.Drawing.Point(16, 65)
        Me.uxfltSegundoApellido.MargenPanelControles = -10
        Me.uxfltSegundoApellido.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltSegundoApellido.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltSegundoApellido.Name = "uxfltSegundoApellido"
        Me.uxfltSegundoApellido.NombreParametro = "@SegundoApellido"
        Me.uxfltSegundoApellido.Size = New System.Drawing.Size(318, 24)
        Me.uxfltSegundoApellido.TabIndex = 2
        Me.uxfltSegundoApellido.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltSegundoApellido.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Comienza
        Me.uxfltSegundoApellido.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxfltPrimerApellido
        '
        Me.uxfltPrimerApellido.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPrimerApellido.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltPrimerApellido.CheckBox.AutoSize = True
        Me.uxfltPrimerApellido.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltPrimerApellido.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltPrimerApellido.CheckBox.Name = "uxchkFiltro"
        Me.uxfltPrimerApellido.CheckBox.Size = New System.Drawing.Size(76, 17)
        Me.uxfltPrimerApellido.CheckBox.TabIndex = 0
        Me.uxfltPrimerApellido.CheckBox.Text = "1º apellido"
        Me.uxfltPrimerApellido.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltPrimerApellido.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltPrimerApellido.Estilo = Recursos.FiltroBase.EstiloControl.Arriba
        Me.uxfltPrimerApellido.Location = New System.Drawing.Point(16, 41)
        Me.uxfltPrimerApellido.MargenPanelControles = -10
        Me.uxfltPrimerApellido.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltPrimerApellido.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltPrimerApellido.Name = "uxfltPrimerApellido"
        Me.uxfltPrimerApellido.NombreParametro = "@PrimerApellido"
        Me.uxfltPrimerApellido.Size = New System.Drawing.Size(318, 24)
        Me.uxfltPrimerApellido.TabIndex = 1
        Me.uxfltPrimerApellido.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltPrimerApellido.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Comienza
        Me.uxfltPrimerApellido.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxfltNombre
        '
        Me.uxfltNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltNombre.CheckBox.AutoSize = True
        Me.uxfltNombre.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltNombre.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltNombre.CheckBox.Name = "uxchkFiltro"
        Me.uxfltNombre.CheckBox.Size = New System.Drawing.Size(63, 17)
        Me.uxfltNombre.CheckBox.TabIndex = 0
        Me.uxfltNombre.CheckBox.Text = "Nombre"
        Me.uxfltNombre.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltNombre.Estilo = Recursos.FiltroBase.EstiloControl.Arriba
        Me.uxfltNombre.Location = New System.Drawing.Point(16, 17)
        Me.uxfltNombre.MargenPanelControles = -10
        Me.uxfltNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltNombre.Name = "uxfltNombre"
        Me.uxfltNombre.NombreParametro = "@Nombre"
        Me.uxfltNombre.Size = New System.Drawing.Size(318, 24)
        Me.uxfltNombre.TabIndex = 0
        Me.uxfltNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltNombre.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Comienza
        Me.uxfltNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxfltDocumento
        '
        Me.uxfltDocumento.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDocumento.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfltDocumento.CheckBox.AutoSize = True
        Me.uxfltDocumento.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.uxfltDocumento.CheckBox.Location = New System.Drawing.Point(0, 3)
        Me.uxfltDocumento.CheckBox.Name = "uxchkFiltro"
        Me.uxfltDocumento.CheckBox.Size = New System.Drawing.Size(80, 17)
        Me.uxfltDocumento.CheckBox.TabIndex = 0
        Me.uxfltDocumento.CheckBox.Text = "Documento"
        Me.uxfltDocumento.CheckBox.UseVisualStyleBackColor = False
        Me.uxfltDocumento.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfltDocumento.Estilo = Recursos.FiltroBase.EstiloControl.Arriba
        Me.uxfltDocumento.Location = New System.Drawing.Point(753, 41)
        Me.uxfltDocumento.MargenPanelControles = 0
        Me.uxfltDocumento.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfltDocumento.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfltDocumento.Name = "uxfltDocumento"
        Me.uxfltDocumento.NombreParametro = "@Documento"
        Me.uxfltDocumento.Size = New System.Drawing.Size(246, 24)
        Me.uxfltDocumento.TabIndex = 5
        Me.uxfltDocumento.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfltDocumento.TipoComparacion = Recursos.Comun.ControlUX.CadenaArgs.Comienza
        Me.uxfltDocumento.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(939, 78)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscar.TabIndex = 6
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
        'uxToolStripOtros
        '
        Me.uxToolStripOtros.BackgroundImage = CType(resources.GetObject("uxToolStripOtros.BackgroundImage"), System.Drawing.Image)
        Me.uxToolStripOtros.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.uxToolStripOtros.Dock = System.Windows.Forms.DockStyle.None
        Me.uxToolStripOtros.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.uxToolStripOtros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonAsignarPropietario})
        Me.uxToolStripOtros.Location = New System.Drawing.Point(495, 0)
        Me.uxToolStripOtros.Name = "uxToolStripOtros"
        Me.uxToolStripOtros.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.uxToolStripOtros.Size = New System.Drawing.Size(27, 27)
        Me.uxToolStripOtros.TabIndex = 2
        Me.uxToolStripOtros.Text = "Otros"
        '
        'uxToolStripButtonAsignarPropietario
        '
        Me.uxToolStripButtonAsignarPropietario.AutoSize = False
        Me.uxToolStripButtonAsignarPropietario.AutoToolTip = False
        Me.uxToolStripButtonAsignarPropietario.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.uxToolStripButtonAsignarPropietario.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.uxToolStripButtonAsignarPropietario.Name = "uxToolStripButtonAsignarPropietario"
        Me.uxToolStripButtonAsignarPropietario.Size = New System.Drawing.Size(24, 24)
        Me.uxToolStripButtonAsignarPropietario.Text = "Grupos16"
        Me.uxToolStripButtonAsignarPropietario.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxToolStripButtonAsignarPropietario.ToolTipText = "Asignar registro al curriculum"
        '
        'CurriculumsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridModoSeleccion = Me.uxgrd
        Me.GridPrincipal = Me.uxgrd
        Me.GroupBoxFiltros = Me.uxgbxFiltros
        Me.InformacionArchivos.IdCampoEspecificoTipoPropietarioArchivosTipos = 6
        Me.InformacionArchivos.IdTipoPropietario = 59
        Me.InformacionArchivos.ModuloArchivosActivo = True
        Me.InformacionArchivos.NombreMostrarModuloArchivos = "Descripcion"
        Me.InformacionArchivos.NombreValorModuloArchivos = "IdCurriculum"
        Me.InformacionArchivos.UsarPanel = True
        Me.InformacionAvisos.CampoCadenaParaAñadirATitulo = Nothing
        Me.InformacionAvisos.CampoEmail = Nothing
        Me.InformacionAvisos.CampoSms = Nothing
        Me.InformacionAvisos.NombreOrigenEnvio = Nothing
        Me.InformacionCriterios.CadenaValoresFiltro = Nothing
        Me.InformacionCriterios.CampoID = Nothing
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = "IdCurriculum"
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.InformacionInformes.IdOrigenImpresion = 58
        Me.InformacionInformes.ModuloInformesActivo = True
        Me.InformacionPunteos.CadenaValoresFiltro = Nothing
        Me.InformacionPunteos.CampoID = Nothing
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "CurriculumsForm"
        Me.NombreId = "@IdCurriculum"
        Me.NombreIdRegistro = "IdCurriculum"
        Me.NombreMostrarModoSeleccion = "Descripcion"
        Me.NombreValorModoSeleccion = "IdCurriculum"
        Me.ProcDelete = "up_Curriculums_Delete"
        Me.ProcInsert = "up_Curriculums_Insert"
        Me.ProcSelect = "up_Curriculums_Select"
        Me.ProcUpdate = "up_Curriculums_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "BolsaEmpleo16"
        Me.Text = "Currículums"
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
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxFiltros.ResumeLayout(False)
        Me.uxToolStripGeneral.ResumeLayout(False)
        Me.uxToolStripGeneral.PerformLayout()
        Me.uxToolStripDatos.ResumeLayout(False)
        Me.uxToolStripDatos.PerformLayout()
        Me.uxToolStripOtros.ResumeLayout(False)
        Me.uxToolStripOtros.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents uxToolStripStatusLabelFiltro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripStatusLabelRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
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
    Friend WithEvents uxfltSegundoApellido As Recursos.FiltroText
    Friend WithEvents uxfltPrimerApellido As Recursos.FiltroText
    Friend WithEvents uxfltNombre As Recursos.FiltroText
    Friend WithEvents uxfltDocumento As Recursos.FiltroText
    Friend WithEvents uxfltFechaNacimiento As Recursos.FiltroDateDesdeHasta
    Friend WithEvents uxToolStripOtros As System.Windows.Forms.ToolStrip
    Friend WithEvents uxfltTipoDocumento As Recursos.FiltroCombo
    Friend WithEvents uxfltNombrePropietarios As Recursos.FiltroText
    Friend WithEvents uxfltTipoPropietario As Recursos.FiltroCombo
    Friend WithEvents uxfltPropietario As Recursos.FiltroBuscar
    Friend WithEvents uxToolStripButtonAsignarPropietario As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxColumnIdCurriculum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPrimerApellido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSegundoApellido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaNacimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNuss As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDireccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigoPostal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPoblacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTelefonoFijo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTelefonoMovil As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEmail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVehiculoPropioTexto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoSituacionLaboral As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDisponibilidadViajarTexto As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
