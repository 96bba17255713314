<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MatrizArchivosAñadirIntegrantesModiForm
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
        Dim uxToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim uxToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxcmbMatriz = New Recursos.LabelCombo
        Me.uxgbxEstadoIntegrantes = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.uxbtnModificar = New System.Windows.Forms.Button
        Me.uxcmbTipoIntegrante = New Recursos.LabelCombo
        Me.uxbtnEliminar = New System.Windows.Forms.Button
        Me.uxcmbTipo = New Recursos.LabelCombo
        Me.uxfndIntegrante = New Recursos.LabelBuscar
        Me.uxbtnAñadir = New System.Windows.Forms.Button
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxColumnIdMatrizArchivoIntegrante = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdMatrizArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDesactivarAviso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdMatrizArchivoTipoIntegrante = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoIntegrante = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnBaja = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.uxgbxEstadoIntegrantes.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.uxbtnGuardar.Visible = False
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
        Me.uxbtnSalir.Visible = False
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxcmbMatriz)
        Me.uxgbx.Controls.Add(Me.uxgbxEstadoIntegrantes)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(1005, 700)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de los integrantes"
        '
        'uxcmbMatriz
        '
        Me.uxcmbMatriz.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbMatriz.AutoCargarDatos = True
        Me.uxcmbMatriz.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMatriz.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbMatriz.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbMatriz.Enabled = False
        Me.uxcmbMatriz.Estilo = Recursos.LabelBase.EstiloControl.Estandar
        Me.uxcmbMatriz.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Estandar
        Me.uxcmbMatriz.FormularioLink = Nothing
        Me.uxcmbMatriz.Label.AutoSize = True
        Me.uxcmbMatriz.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMatriz.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbMatriz.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbMatriz.Label.Name = "uxlblEtiqueta"
        Me.uxcmbMatriz.Label.Size = New System.Drawing.Size(35, 13)
        Me.uxcmbMatriz.Label.TabIndex = 0
        Me.uxcmbMatriz.Label.Text = "Matriz"
        Me.uxcmbMatriz.Location = New System.Drawing.Point(23, 31)
        Me.uxcmbMatriz.MargenPanelControles = -50
        Me.uxcmbMatriz.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbMatriz.MiembroMostrar = "Nombre"
        Me.uxcmbMatriz.MiembroValor = "IdMatrizArchivo"
        Me.uxcmbMatriz.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbMatriz.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Simple
        Me.uxcmbMatriz.Name = "uxcmbMatriz"
        Me.uxcmbMatriz.NombreCampo = "IdMatrizArchivo"
        Me.uxcmbMatriz.NombreParametro = "@IdMatrizArchivo"
        Me.uxcmbMatriz.ProcSelect = "up_MatrizArchivos_Select_Corto"
        Me.uxcmbMatriz.Size = New System.Drawing.Size(949, 24)
        Me.uxcmbMatriz.TabIndex = 3
        '
        'uxgbxEstadoIntegrantes
        '
        Me.uxgbxEstadoIntegrantes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxEstadoIntegrantes.Controls.Add(Me.Label1)
        Me.uxgbxEstadoIntegrantes.Controls.Add(Me.uxbtnModificar)
        Me.uxgbxEstadoIntegrantes.Controls.Add(Me.uxcmbTipoIntegrante)
        Me.uxgbxEstadoIntegrantes.Controls.Add(Me.uxbtnEliminar)
        Me.uxgbxEstadoIntegrantes.Controls.Add(Me.uxcmbTipo)
        Me.uxgbxEstadoIntegrantes.Controls.Add(Me.uxfndIntegrante)
        Me.uxgbxEstadoIntegrantes.Controls.Add(Me.uxbtnAñadir)
        Me.uxgbxEstadoIntegrantes.Controls.Add(Me.uxgrd)
        Me.uxgbxEstadoIntegrantes.Location = New System.Drawing.Point(6, 68)
        Me.uxgbxEstadoIntegrantes.Name = "uxgbxEstadoIntegrantes"
        Me.uxgbxEstadoIntegrantes.Size = New System.Drawing.Size(993, 626)
        Me.uxgbxEstadoIntegrantes.TabIndex = 7
        Me.uxgbxEstadoIntegrantes.TabStop = False
        Me.uxgbxEstadoIntegrantes.Text = "Integrantes"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 611)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(366, 11)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Seleccion simple para editar registro, múltiple para cambio masivo del tipo de in" & _
            "tegrante"
        '
        'uxbtnModificar
        '
        Me.uxbtnModificar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificar.Location = New System.Drawing.Point(942, 18)
        Me.uxbtnModificar.Name = "uxbtnModificar"
        Me.uxbtnModificar.Size = New System.Drawing.Size(23, 21)
        Me.uxbtnModificar.TabIndex = 9
        Me.uxbtnModificar.Tag = "Modificar16"
        Me.uxbtnModificar.UseVisualStyleBackColor = True
        '
        'uxcmbTipoIntegrante
        '
        Me.uxcmbTipoIntegrante.AnadirElementoSinAsignar = True
        Me.uxcmbTipoIntegrante.AutoCargarDatos = True
        Me.uxcmbTipoIntegrante.AutoCubrir = False
        Me.uxcmbTipoIntegrante.AutoGuardar = False
        Me.uxcmbTipoIntegrante.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoIntegrante.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoIntegrante.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoIntegrante.Estilo = Recursos.LabelBase.EstiloControl.Estandar
        Me.uxcmbTipoIntegrante.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Estandar
        Me.uxcmbTipoIntegrante.FormularioLink = Nothing
        Me.uxcmbTipoIntegrante.Label.AutoSize = True
        Me.uxcmbTipoIntegrante.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoIntegrante.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipoIntegrante.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoIntegrante.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoIntegrante.Label.Size = New System.Drawing.Size(27, 13)
        Me.uxcmbTipoIntegrante.Label.TabIndex = 0
        Me.uxcmbTipoIntegrante.Label.Text = "Tipo"
        Me.uxcmbTipoIntegrante.Location = New System.Drawing.Point(752, 17)
        Me.uxcmbTipoIntegrante.MargenPanelControles = -80
        Me.uxcmbTipoIntegrante.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoIntegrante.MiembroMostrar = "Nombre"
        Me.uxcmbTipoIntegrante.MiembroValor = "IdMatrizArchivoTipoIntegrante"
        Me.uxcmbTipoIntegrante.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoIntegrante.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Simple
        Me.uxcmbTipoIntegrante.Name = "uxcmbTipoIntegrante"
        Me.uxcmbTipoIntegrante.NombreCampo = "IdMatrizArchivoTipoIntegrante"
        Me.uxcmbTipoIntegrante.NombreParametro = "@IdMatrizArchivoTipoIntegrante"
        Me.uxcmbTipoIntegrante.ProcSelect = "up_MatrizArchivos_TiposIntegrantes_Select"
        Me.uxcmbTipoIntegrante.SeleccionarSiempre = True
        Me.uxcmbTipoIntegrante.Size = New System.Drawing.Size(160, 24)
        Me.uxcmbTipoIntegrante.TabIndex = 8
        Me.uxcmbTipoIntegrante.UsarComboEscribe = True
        '
        'uxbtnEliminar
        '
        Me.uxbtnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminar.Location = New System.Drawing.Point(964, 18)
        Me.uxbtnEliminar.Name = "uxbtnEliminar"
        Me.uxbtnEliminar.Size = New System.Drawing.Size(23, 21)
        Me.uxbtnEliminar.TabIndex = 7
        Me.uxbtnEliminar.Tag = "CheckNo16"
        Me.uxbtnEliminar.UseVisualStyleBackColor = True
        '
        'uxcmbTipo
        '
        Me.uxcmbTipo.AutoCargarDatos = True
        Me.uxcmbTipo.AutoCubrir = False
        Me.uxcmbTipo.AutoGuardar = False
        Me.uxcmbTipo.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipo.Enabled = False
        Me.uxcmbTipo.Estilo = Recursos.LabelBase.EstiloControl.Estandar
        Me.uxcmbTipo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Estandar
        Me.uxcmbTipo.FormularioLink = Nothing
        Me.uxcmbTipo.Label.AutoSize = True
        Me.uxcmbTipo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipo.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipo.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipo.Label.Size = New System.Drawing.Size(56, 13)
        Me.uxcmbTipo.Label.TabIndex = 0
        Me.uxcmbTipo.Label.Text = "Tipo menú"
        Me.uxcmbTipo.Location = New System.Drawing.Point(6, 17)
        Me.uxcmbTipo.MargenPanelControles = -50
        Me.uxcmbTipo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipo.MiembroMostrar = "Nombre"
        Me.uxcmbTipo.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Simple
        Me.uxcmbTipo.Name = "uxcmbTipo"
        Me.uxcmbTipo.NombreCampo = "IdTipoPropietario"
        Me.uxcmbTipo.NombreParametro = "@IdTipoPropietario"
        Me.uxcmbTipo.ProcSelect = "up_TiposPropietarios_Select"
        Me.uxcmbTipo.SeleccionarSiempre = True
        Me.uxcmbTipo.Size = New System.Drawing.Size(186, 24)
        Me.uxcmbTipo.TabIndex = 4
        Me.uxcmbTipo.UsarComboEscribe = True
        '
        'uxfndIntegrante
        '
        Me.uxfndIntegrante.AnchoListBox = 0
        Me.uxfndIntegrante.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndIntegrante.AutoCargarDatos = True
        Me.uxfndIntegrante.AutoCubrir = False
        Me.uxfndIntegrante.AutoGuardar = False
        Me.uxfndIntegrante.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIntegrante.Buscador = True
        Me.uxfndIntegrante.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.AntesDeFoco
        Me.uxfndIntegrante.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndIntegrante.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndIntegrante.ControlEnlazado = Nothing
        Me.uxfndIntegrante.DataTable = Nothing
        Me.uxfndIntegrante.Estilo = Recursos.LabelBase.EstiloControl.Estandar
        Me.uxfndIntegrante.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Estandar
        Me.uxfndIntegrante.Habilitado = True
        Me.uxfndIntegrante.IgnorarAcentos = False
        Me.uxfndIntegrante.Label.AutoSize = True
        Me.uxfndIntegrante.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIntegrante.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndIntegrante.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndIntegrante.Label.Name = "uxlblEtiqueta"
        Me.uxfndIntegrante.Label.Size = New System.Drawing.Size(104, 13)
        Me.uxfndIntegrante.Label.TabIndex = 0
        Me.uxfndIntegrante.Label.Text = "(Nombre descriptivo)"
        Me.uxfndIntegrante.Location = New System.Drawing.Point(206, 17)
        Me.uxfndIntegrante.MargenPanelControles = 0
        Me.uxfndIntegrante.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndIntegrante.MiembroFiltrar = Nothing
        Me.uxfndIntegrante.MiembroMostrar = Nothing
        Me.uxfndIntegrante.MiembroValor = Nothing
        Me.uxfndIntegrante.MiembroValorSecundario = Nothing
        Me.uxfndIntegrante.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndIntegrante.Name = "uxfndIntegrante"
        Me.uxfndIntegrante.NombreCampo = Nothing
        Me.uxfndIntegrante.NombreCampoMostrar = Nothing
        Me.uxfndIntegrante.NombreParametro = Nothing
        Me.uxfndIntegrante.NombreParametroFiltrado = Nothing
        Me.uxfndIntegrante.ProcSelect = Nothing
        Me.uxfndIntegrante.Size = New System.Drawing.Size(535, 24)
        Me.uxfndIntegrante.TabIndex = 5
        Me.uxfndIntegrante.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndIntegrante.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Varios
        '
        'uxbtnAñadir
        '
        Me.uxbtnAñadir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadir.Location = New System.Drawing.Point(920, 18)
        Me.uxbtnAñadir.Name = "uxbtnAñadir"
        Me.uxbtnAñadir.Size = New System.Drawing.Size(23, 21)
        Me.uxbtnAñadir.TabIndex = 1
        Me.uxbtnAñadir.Tag = "Anadir16"
        Me.uxbtnAñadir.UseVisualStyleBackColor = True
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdMatrizArchivoIntegrante, Me.uxColumnIdMatrizArchivo, Me.uxColumnIdTipoPropietario, Me.uxColumnIdPropietario, Me.uxColumnTipoPropietario, Me.uxColumnNombre, Me.uxColumnDesactivarAviso, Me.uxColumnIdMatrizArchivoTipoIntegrante, Me.uxColumnTipoIntegrante, Me.uxColumnBaja})
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(6, 44)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.RowHeadersWidth = 23
        Me.uxgrd.Size = New System.Drawing.Size(981, 567)
        Me.uxgrd.TabIndex = 6
        '
        'uxColumnIdMatrizArchivoIntegrante
        '
        Me.uxColumnIdMatrizArchivoIntegrante.DataPropertyName = "IdMatrizArchivoIntegrante"
        Me.uxColumnIdMatrizArchivoIntegrante.HeaderText = "IdMatrizArchivoIntegrante"
        Me.uxColumnIdMatrizArchivoIntegrante.Name = "uxColumnIdMatrizArchivoIntegrante"
        Me.uxColumnIdMatrizArchivoIntegrante.ReadOnly = True
        Me.uxColumnIdMatrizArchivoIntegrante.Visible = False
        '
        'uxColumnIdMatrizArchivo
        '
        Me.uxColumnIdMatrizArchivo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdMatrizArchivo.DataPropertyName = "IdMatrizArchivo"
        Me.uxColumnIdMatrizArchivo.HeaderText = "IdMatrizArchivo"
        Me.uxColumnIdMatrizArchivo.Name = "uxColumnIdMatrizArchivo"
        Me.uxColumnIdMatrizArchivo.ReadOnly = True
        Me.uxColumnIdMatrizArchivo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnIdMatrizArchivo.Visible = False
        Me.uxColumnIdMatrizArchivo.Width = 200
        '
        'uxColumnIdTipoPropietario
        '
        Me.uxColumnIdTipoPropietario.DataPropertyName = "IdTipoPropietario"
        Me.uxColumnIdTipoPropietario.HeaderText = "IdTipoPropietario"
        Me.uxColumnIdTipoPropietario.Name = "uxColumnIdTipoPropietario"
        Me.uxColumnIdTipoPropietario.ReadOnly = True
        Me.uxColumnIdTipoPropietario.Visible = False
        '
        'uxColumnIdPropietario
        '
        Me.uxColumnIdPropietario.DataPropertyName = "IdPropietario"
        Me.uxColumnIdPropietario.HeaderText = "IdPropietario"
        Me.uxColumnIdPropietario.Name = "uxColumnIdPropietario"
        Me.uxColumnIdPropietario.ReadOnly = True
        Me.uxColumnIdPropietario.Visible = False
        '
        'uxColumnTipoPropietario
        '
        Me.uxColumnTipoPropietario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoPropietario.DataPropertyName = "TipoPropietario"
        Me.uxColumnTipoPropietario.HeaderText = "Tipo"
        Me.uxColumnTipoPropietario.Name = "uxColumnTipoPropietario"
        Me.uxColumnTipoPropietario.ReadOnly = True
        Me.uxColumnTipoPropietario.Width = 200
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.DataPropertyName = "Propietario"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        '
        'uxColumnDesactivarAviso
        '
        Me.uxColumnDesactivarAviso.DataPropertyName = "DesactivarAviso"
        Me.uxColumnDesactivarAviso.HeaderText = "Desactivar aviso"
        Me.uxColumnDesactivarAviso.Name = "uxColumnDesactivarAviso"
        Me.uxColumnDesactivarAviso.ReadOnly = True
        Me.uxColumnDesactivarAviso.Visible = False
        '
        'uxColumnIdMatrizArchivoTipoIntegrante
        '
        Me.uxColumnIdMatrizArchivoTipoIntegrante.DataPropertyName = "IdMatrizArchivoTipoIntegrante"
        Me.uxColumnIdMatrizArchivoTipoIntegrante.HeaderText = "IdMatrizArchivoTipoIntegrante"
        Me.uxColumnIdMatrizArchivoTipoIntegrante.Name = "uxColumnIdMatrizArchivoTipoIntegrante"
        Me.uxColumnIdMatrizArchivoTipoIntegrante.ReadOnly = True
        Me.uxColumnIdMatrizArchivoTipoIntegrante.Visible = False
        '
        'uxColumnTipoIntegrante
        '
        Me.uxColumnTipoIntegrante.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoIntegrante.DataPropertyName = "TipoIntegrante"
        Me.uxColumnTipoIntegrante.HeaderText = "Tipo integrante"
        Me.uxColumnTipoIntegrante.Name = "uxColumnTipoIntegrante"
        Me.uxColumnTipoIntegrante.ReadOnly = True
        Me.uxColumnTipoIntegrante.Width = 150
        '
        'uxColumnBaja
        '
        Me.uxColumnBaja.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnBaja.DataPropertyName = "Baja"
        Me.uxColumnBaja.HeaderText = "Baja"
        Me.uxColumnBaja.Name = "uxColumnBaja"
        Me.uxColumnBaja.ReadOnly = True
        Me.uxColumnBaja.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnBaja.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxColumnBaja.Width = 40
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
        'MatrizArchivosAñadirIntegrantesModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoCubrir = False
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "MatrizArchivosAñadirIntegrantesModiForm"
        Me.NombreId = "@IdPrueba"
        Me.NombreIdRegistro = "IdPrueba"
        Me.ProcDelete = "up_fx_Prueba_Delete"
        Me.ProcInsert = "up_fx_Prueba_Insert"
        Me.ProcSelect = "up_fx_Prueba_Select"
        Me.ProcUpdate = "up_fx_Prueba_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "CarpetaRojaVarios16"
        Me.Text = "Añadir integrantes"
        Me.TipoAccesoDatos = Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.TipoModIn
        uxToolTipRow1.Control = Me.uxbtnGuardar
        uxToolTipRow1.Texto = "Guarda los cambios realizados."
        uxToolTipRow2.Control = Me.uxbtnSalir
        uxToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(uxToolTipRow1)
        Me.ToolTipColeccion.Add(uxToolTipRow2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbxEstadoIntegrantes.ResumeLayout(False)
        Me.uxgbxEstadoIntegrantes.PerformLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbMatriz As Recursos.LabelCombo
    Friend WithEvents uxgbxEstadoIntegrantes As System.Windows.Forms.GroupBox
    Friend WithEvents uxbtnAñadir As System.Windows.Forms.Button
    Friend WithEvents uxfndIntegrante As Recursos.LabelBuscar
    Friend WithEvents uxcmbTipo As Recursos.LabelCombo
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxbtnEliminar As System.Windows.Forms.Button
    Friend WithEvents uxcmbTipoIntegrante As Recursos.LabelCombo
    Friend WithEvents uxbtnModificar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents uxColumnIdMatrizArchivoIntegrante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdMatrizArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDesactivarAviso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdMatrizArchivoTipoIntegrante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoIntegrante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnBaja As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
