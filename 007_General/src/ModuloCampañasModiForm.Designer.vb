<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModuloCampañasModiForm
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxtxtNombre = New Recursos.LabelText
        Me.uxpckFecha = New Recursos.LabelDate
        Me.uxpckFechaDesde = New Recursos.LabelDate
        Me.uxpckFechaHasta = New Recursos.LabelDate
        Me.uxcmbTipo = New Recursos.LabelCombo
        Me.uxcmbEstado = New Recursos.LabelCombo
        Me.uxfndResponsable = New Recursos.LabelBuscar
        Me.uxgbxEstadoIntegrantes = New System.Windows.Forms.GroupBox
        Me.uxcmbEstadoIntegrante = New Recursos.LabelCombo
        Me.uxbtnAñadirEstado = New System.Windows.Forms.Button
        Me.uxbtnEliminarEstado = New System.Windows.Forms.Button
        Me.uxgrdEstados = New System.Windows.Forms.DataGridView
        Me.uxColumnIdCampañaEstadoIntegrante = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdCampaña = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoEstadoIntegrante = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEstadoIntegrante = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumIntegrantes = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdColor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnColor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxgbxPersonalAsignado = New System.Windows.Forms.GroupBox
        Me.uxfndPersonal = New Recursos.LabelBuscar
        Me.uxbtnAñadirPersonal = New System.Windows.Forms.Button
        Me.uxbtnEliminarPersonal = New System.Windows.Forms.Button
        Me.uxgrdPersonal = New System.Windows.Forms.DataGridView
        Me.uxgbxOrientadaA = New System.Windows.Forms.GroupBox
        Me.uxcmbTipoOrientadoA = New Recursos.LabelCombo
        Me.uxfndOrientadoA = New Recursos.LabelBuscar
        Me.uxbtnAñadirOrientadoA = New System.Windows.Forms.Button
        Me.uxbtnBorrarOrientadoA = New System.Windows.Forms.Button
        Me.uxgrdOrientadoA = New System.Windows.Forms.DataGridView
        Me.uxColumnOrientadoAIdCampañaOrientadoA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnOrientadoAIdCampaña = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnOrientadoAIdTipoPropietarioOrientadoA = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnOrientadoATipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnOrientadoAIdPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnOrientadoAPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxgbxTipos = New System.Windows.Forms.GroupBox
        Me.uxgrdIntegrantes = New System.Windows.Forms.DataGridView
        Me.uxColumnIntegranteTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIntegranteNumeroIntegrantes = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxgbxMarcadores = New System.Windows.Forms.GroupBox
        Me.uxcmbTipoPropietario = New Recursos.LabelCombo
        Me.uxcmbTipoMarcador = New Recursos.LabelCombo
        Me.uxcmbMarcador = New Recursos.LabelCombo
        Me.uxbtnAñadirMarcador = New System.Windows.Forms.Button
        Me.uxbtnEliminarMarcador = New System.Windows.Forms.Button
        Me.uxgrdMarcadores = New System.Windows.Forms.DataGridView
        Me.uxColumnMarcadoresIdCampañaMarcador = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnMarcadoresIdCampaña = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnMarcadoresIdTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnMarcadoresIdMarcador = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnMarcadoresIdTipoMarcador = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnMarcadoresTipoPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnMarcadoresTipoMarcador = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnMarcadoresMarcador = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxbtnIntegrantes = New System.Windows.Forms.Button
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxColumnIdCampañaPersonal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCampañaPersonal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdPersonal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPersonal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPersonalPermisoEdicion = New System.Windows.Forms.DataGridViewCheckBoxColumn
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.uxgbxEstadoIntegrantes.SuspendLayout()
        CType(Me.uxgrdEstados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxPersonalAsignado.SuspendLayout()
        CType(Me.uxgrdPersonal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxOrientadaA.SuspendLayout()
        CType(Me.uxgrdOrientadoA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxTipos.SuspendLayout()
        CType(Me.uxgrdIntegrantes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxMarcadores.SuspendLayout()
        CType(Me.uxgrdMarcadores, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Controls.Add(Me.uxpckFecha)
        Me.uxgbx.Controls.Add(Me.uxpckFechaDesde)
        Me.uxgbx.Controls.Add(Me.uxpckFechaHasta)
        Me.uxgbx.Controls.Add(Me.uxcmbTipo)
        Me.uxgbx.Controls.Add(Me.uxcmbEstado)
        Me.uxgbx.Controls.Add(Me.uxfndResponsable)
        Me.uxgbx.Controls.Add(Me.uxgbxEstadoIntegrantes)
        Me.uxgbx.Controls.Add(Me.uxgbxPersonalAsignado)
        Me.uxgbx.Controls.Add(Me.uxgbxOrientadaA)
        Me.uxgbx.Controls.Add(Me.uxgbxTipos)
        Me.uxgbx.Controls.Add(Me.uxgbxMarcadores)
        Me.uxgbx.Controls.Add(Me.uxbtnIntegrantes)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(1005, 702)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la campaña"
        '
        'uxtxtNombre
        '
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
        Me.uxtxtNombre.Location = New System.Drawing.Point(15, 28)
        Me.uxtxtNombre.MargenPanelControles = -40
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(497, 24)
        Me.uxtxtNombre.TabIndex = 0
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxpckFecha
        '
        Me.uxpckFecha.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFecha.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.DiaActual
        Me.uxpckFecha.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckFecha.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFecha.Label.AutoSize = True
        Me.uxpckFecha.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFecha.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFecha.Label.Name = "uxlblEtiqueta"
        Me.uxpckFecha.Label.Size = New System.Drawing.Size(37, 13)
        Me.uxpckFecha.Label.TabIndex = 0
        Me.uxpckFecha.Label.Text = "Fecha"
        Me.uxpckFecha.Location = New System.Drawing.Point(529, 28)
        Me.uxpckFecha.MargenPanelControles = -70
        Me.uxpckFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFecha.Name = "uxpckFecha"
        Me.uxpckFecha.NombreCampo = "Fecha"
        Me.uxpckFecha.NombreParametro = "@Fecha"
        Me.uxpckFecha.ShowCheckBox = False
        Me.uxpckFecha.Size = New System.Drawing.Size(130, 24)
        Me.uxpckFecha.TabIndex = 1
        '
        'uxpckFechaDesde
        '
        Me.uxpckFechaDesde.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaDesde.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaDesde.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.DiaActual
        Me.uxpckFechaDesde.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckFechaDesde.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaDesde.Label.AutoSize = True
        Me.uxpckFechaDesde.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaDesde.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFechaDesde.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaDesde.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaDesde.Label.Size = New System.Drawing.Size(69, 13)
        Me.uxpckFechaDesde.Label.TabIndex = 0
        Me.uxpckFechaDesde.Label.Text = "Fecha desde"
        Me.uxpckFechaDesde.Location = New System.Drawing.Point(676, 28)
        Me.uxpckFechaDesde.MargenPanelControles = -40
        Me.uxpckFechaDesde.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaDesde.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaDesde.Name = "uxpckFechaDesde"
        Me.uxpckFechaDesde.NombreCampo = "FechaDesde"
        Me.uxpckFechaDesde.NombreParametro = "@FechaDesde"
        Me.uxpckFechaDesde.ShowCheckBox = False
        Me.uxpckFechaDesde.Size = New System.Drawing.Size(160, 24)
        Me.uxpckFechaDesde.TabIndex = 2
        '
        'uxpckFechaHasta
        '
        Me.uxpckFechaHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaHasta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaHasta.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.DiaActual
        Me.uxpckFechaHasta.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckFechaHasta.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaHasta.Label.AutoSize = True
        Me.uxpckFechaHasta.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaHasta.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFechaHasta.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaHasta.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaHasta.Label.Size = New System.Drawing.Size(33, 13)
        Me.uxpckFechaHasta.Label.TabIndex = 0
        Me.uxpckFechaHasta.Label.Text = "hasta"
        Me.uxpckFechaHasta.Location = New System.Drawing.Point(843, 28)
        Me.uxpckFechaHasta.MargenPanelControles = -75
        Me.uxpckFechaHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaHasta.Name = "uxpckFechaHasta"
        Me.uxpckFechaHasta.NombreCampo = "FechaHasta"
        Me.uxpckFechaHasta.NombreParametro = "@FechaHasta"
        Me.uxpckFechaHasta.ShowCheckBox = False
        Me.uxpckFechaHasta.Size = New System.Drawing.Size(126, 24)
        Me.uxpckFechaHasta.TabIndex = 3
        '
        'uxcmbTipo
        '
        Me.uxcmbTipo.AutoCargarDatos = True
        Me.uxcmbTipo.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipo.FormularioLink = Nothing
        Me.uxcmbTipo.Label.AutoSize = True
        Me.uxcmbTipo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipo.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipo.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipo.Label.Size = New System.Drawing.Size(27, 13)
        Me.uxcmbTipo.Label.TabIndex = 0
        Me.uxcmbTipo.Label.Text = "Tipo"
        Me.uxcmbTipo.Location = New System.Drawing.Point(15, 52)
        Me.uxcmbTipo.MargenPanelControles = -40
        Me.uxcmbTipo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipo.MiembroMostrar = "Nombre"
        Me.uxcmbTipo.MiembroValor = "IdTipo"
        Me.uxcmbTipo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Cadena
        Me.uxcmbTipo.Name = "uxcmbTipo"
        Me.uxcmbTipo.NombreCampo = "IdTipoCampaña"
        Me.uxcmbTipo.NombreParametro = "@IdTipoCampaña"
        Me.uxcmbTipo.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "20"))
        Me.uxcmbTipo.ProcSelect = "up_Tipos_Select"
        Me.uxcmbTipo.SeleccionarSiempre = True
        Me.uxcmbTipo.Size = New System.Drawing.Size(497, 24)
        Me.uxcmbTipo.TabIndex = 4
        Me.uxcmbTipo.UsarComboEscribe = True
        '
        'uxcmbEstado
        '
        Me.uxcmbEstado.AutoCargarDatos = True
        Me.uxcmbEstado.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEstado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbEstado.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbEstado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbEstado.FormularioLink = Nothing
        Me.uxcmbEstado.Label.AutoSize = True
        Me.uxcmbEstado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEstado.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbEstado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbEstado.Label.Name = "uxlblEtiqueta"
        Me.uxcmbEstado.Label.Size = New System.Drawing.Size(40, 13)
        Me.uxcmbEstado.Label.TabIndex = 0
        Me.uxcmbEstado.Label.Text = "Estado"
        Me.uxcmbEstado.Location = New System.Drawing.Point(529, 52)
        Me.uxcmbEstado.MargenPanelControles = -70
        Me.uxcmbEstado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbEstado.MiembroMostrar = "Nombre"
        Me.uxcmbEstado.MiembroValor = "IdTipo"
        Me.uxcmbEstado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbEstado.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Cadena
        Me.uxcmbEstado.Name = "uxcmbEstado"
        Me.uxcmbEstado.NombreCampo = "IdTipoEstado"
        Me.uxcmbEstado.NombreParametro = "@IdTipoEstado"
        Me.uxcmbEstado.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "21"))
        Me.uxcmbEstado.ProcSelect = "up_Tipos_Select"
        Me.uxcmbEstado.SeleccionarSiempre = True
        Me.uxcmbEstado.Size = New System.Drawing.Size(440, 24)
        Me.uxcmbEstado.TabIndex = 5
        Me.uxcmbEstado.UsarComboEscribe = True
        '
        'uxfndResponsable
        '
        Me.uxfndResponsable.AnchoListBox = 0
        Me.uxfndResponsable.BackColor = System.Drawing.Color.Transparent
        Me.uxfndResponsable.Buscador = True
        Me.uxfndResponsable.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.AlVisualizar
        Me.uxfndResponsable.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndResponsable.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndResponsable.ControlEnlazado = Nothing
        Me.uxfndResponsable.DataTable = Nothing
        Me.uxfndResponsable.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndResponsable.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndResponsable.Habilitado = True
        Me.uxfndResponsable.IgnorarAcentos = False
        Me.uxfndResponsable.Label.AutoSize = True
        Me.uxfndResponsable.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndResponsable.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndResponsable.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndResponsable.Label.Name = "uxlblEtiqueta"
        Me.uxfndResponsable.Label.Size = New System.Drawing.Size(69, 13)
        Me.uxfndResponsable.Label.TabIndex = 0
        Me.uxfndResponsable.Label.Text = "Responsable"
        Me.uxfndResponsable.Location = New System.Drawing.Point(15, 76)
        Me.uxfndResponsable.MargenPanelControles = -40
        Me.uxfndResponsable.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndResponsable.MiembroFiltrar = Nothing
        Me.uxfndResponsable.MiembroMostrar = Nothing
        Me.uxfndResponsable.MiembroValor = Nothing
        Me.uxfndResponsable.MiembroValorSecundario = Nothing
        Me.uxfndResponsable.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndResponsable.Name = "uxfndResponsable"
        Me.uxfndResponsable.NombreCampo = "IdResponsable"
        Me.uxfndResponsable.NombreCampoMostrar = "Responsable"
        Me.uxfndResponsable.NombreParametro = "@IdResponsable"
        Me.uxfndResponsable.NombreParametroFiltrado = Nothing
        Me.uxfndResponsable.ProcSelect = Nothing
        Me.uxfndResponsable.Size = New System.Drawing.Size(954, 24)
        Me.uxfndResponsable.TabIndex = 6
        Me.uxfndResponsable.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndResponsable.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxgbxEstadoIntegrantes
        '
        Me.uxgbxEstadoIntegrantes.Controls.Add(Me.uxcmbEstadoIntegrante)
        Me.uxgbxEstadoIntegrantes.Controls.Add(Me.uxbtnAñadirEstado)
        Me.uxgbxEstadoIntegrantes.Controls.Add(Me.uxbtnEliminarEstado)
        Me.uxgbxEstadoIntegrantes.Controls.Add(Me.uxgrdEstados)
        Me.uxgbxEstadoIntegrantes.Location = New System.Drawing.Point(5, 112)
        Me.uxgbxEstadoIntegrantes.Name = "uxgbxEstadoIntegrantes"
        Me.uxgbxEstadoIntegrantes.Size = New System.Drawing.Size(546, 222)
        Me.uxgbxEstadoIntegrantes.TabIndex = 7
        Me.uxgbxEstadoIntegrantes.TabStop = False
        Me.uxgbxEstadoIntegrantes.Text = "Estado integrantes"
        '
        'uxcmbEstadoIntegrante
        '
        Me.uxcmbEstadoIntegrante.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbEstadoIntegrante.AutoCargarDatos = True
        Me.uxcmbEstadoIntegrante.AutoCubrir = False
        Me.uxcmbEstadoIntegrante.AutoGuardar = False
        Me.uxcmbEstadoIntegrante.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEstadoIntegrante.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbEstadoIntegrante.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbEstadoIntegrante.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbEstadoIntegrante.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbEstadoIntegrante.FormularioLink = Nothing
        Me.uxcmbEstadoIntegrante.Label.AutoSize = True
        Me.uxcmbEstadoIntegrante.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEstadoIntegrante.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbEstadoIntegrante.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbEstadoIntegrante.Label.Name = "uxlblEtiqueta"
        Me.uxcmbEstadoIntegrante.Label.Size = New System.Drawing.Size(40, 13)
        Me.uxcmbEstadoIntegrante.Label.TabIndex = 0
        Me.uxcmbEstadoIntegrante.Label.Text = "Estado"
        Me.uxcmbEstadoIntegrante.Location = New System.Drawing.Point(16, 17)
        Me.uxcmbEstadoIntegrante.MargenPanelControles = -50
        Me.uxcmbEstadoIntegrante.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbEstadoIntegrante.MiembroMostrar = "Nombre"
        Me.uxcmbEstadoIntegrante.MiembroValor = "IdTipo"
        Me.uxcmbEstadoIntegrante.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbEstadoIntegrante.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Cadena
        Me.uxcmbEstadoIntegrante.Name = "uxcmbEstadoIntegrante"
        Me.uxcmbEstadoIntegrante.NombreCampo = "IdTipoEstado"
        Me.uxcmbEstadoIntegrante.NombreParametro = "@IdTipoEstado"
        Me.uxcmbEstadoIntegrante.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "22"))
        Me.uxcmbEstadoIntegrante.ProcSelect = "up_Tipos_Select"
        Me.uxcmbEstadoIntegrante.SeleccionarSiempre = True
        Me.uxcmbEstadoIntegrante.Size = New System.Drawing.Size(451, 24)
        Me.uxcmbEstadoIntegrante.TabIndex = 0
        Me.uxcmbEstadoIntegrante.UsarComboEscribe = True
        '
        'uxbtnAñadirEstado
        '
        Me.uxbtnAñadirEstado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirEstado.Location = New System.Drawing.Point(488, 16)
        Me.uxbtnAñadirEstado.Name = "uxbtnAñadirEstado"
        Me.uxbtnAñadirEstado.Size = New System.Drawing.Size(23, 21)
        Me.uxbtnAñadirEstado.TabIndex = 1
        Me.uxbtnAñadirEstado.Tag = "Anadir16"
        Me.uxbtnAñadirEstado.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarEstado
        '
        Me.uxbtnEliminarEstado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarEstado.Location = New System.Drawing.Point(517, 16)
        Me.uxbtnEliminarEstado.Name = "uxbtnEliminarEstado"
        Me.uxbtnEliminarEstado.Size = New System.Drawing.Size(23, 21)
        Me.uxbtnEliminarEstado.TabIndex = 2
        Me.uxbtnEliminarEstado.Tag = "CheckNo16"
        Me.uxbtnEliminarEstado.UseVisualStyleBackColor = True
        '
        'uxgrdEstados
        '
        Me.uxgrdEstados.AllowUserToAddRows = False
        Me.uxgrdEstados.AllowUserToDeleteRows = False
        Me.uxgrdEstados.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdEstados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdEstados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdCampañaEstadoIntegrante, Me.uxColumnIdCampaña, Me.uxColumnIdTipoEstadoIntegrante, Me.uxColumnEstadoIntegrante, Me.uxColumnNumIntegrantes, Me.uxColumnIdColor, Me.uxColumnColor})
        Me.uxgrdEstados.Location = New System.Drawing.Point(6, 43)
        Me.uxgrdEstados.Name = "uxgrdEstados"
        Me.uxgrdEstados.ReadOnly = True
        Me.uxgrdEstados.RowHeadersWidth = 22
        Me.uxgrdEstados.Size = New System.Drawing.Size(534, 173)
        Me.uxgrdEstados.TabIndex = 3
        '
        'uxColumnIdCampañaEstadoIntegrante
        '
        Me.uxColumnIdCampañaEstadoIntegrante.DataPropertyName = "IdCampañaEstadoIntegrante"
        Me.uxColumnIdCampañaEstadoIntegrante.HeaderText = "IdCampañaEstadoIntegrante"
        Me.uxColumnIdCampañaEstadoIntegrante.Name = "uxColumnIdCampañaEstadoIntegrante"
        Me.uxColumnIdCampañaEstadoIntegrante.ReadOnly = True
        Me.uxColumnIdCampañaEstadoIntegrante.Visible = False
        '
        'uxColumnIdCampaña
        '
        Me.uxColumnIdCampaña.DataPropertyName = "IdCampaña"
        Me.uxColumnIdCampaña.HeaderText = "IdCampaña"
        Me.uxColumnIdCampaña.Name = "uxColumnIdCampaña"
        Me.uxColumnIdCampaña.ReadOnly = True
        Me.uxColumnIdCampaña.Visible = False
        '
        'uxColumnIdTipoEstadoIntegrante
        '
        Me.uxColumnIdTipoEstadoIntegrante.DataPropertyName = "IdTipoEstadoIntegrante"
        Me.uxColumnIdTipoEstadoIntegrante.HeaderText = "IdTipoEstadoIntegrante"
        Me.uxColumnIdTipoEstadoIntegrante.Name = "uxColumnIdTipoEstadoIntegrante"
        Me.uxColumnIdTipoEstadoIntegrante.ReadOnly = True
        Me.uxColumnIdTipoEstadoIntegrante.Visible = False
        '
        'uxColumnEstadoIntegrante
        '
        Me.uxColumnEstadoIntegrante.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnEstadoIntegrante.DataPropertyName = "TipoEstadoIntegrante"
        Me.uxColumnEstadoIntegrante.HeaderText = "Estado"
        Me.uxColumnEstadoIntegrante.Name = "uxColumnEstadoIntegrante"
        Me.uxColumnEstadoIntegrante.ReadOnly = True
        '
        'uxColumnNumIntegrantes
        '
        Me.uxColumnNumIntegrantes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNumIntegrantes.DataPropertyName = "NumIntegrantes"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnNumIntegrantes.DefaultCellStyle = DataGridViewCellStyle4
        Me.uxColumnNumIntegrantes.HeaderText = "Nº Integrantes"
        Me.uxColumnNumIntegrantes.Name = "uxColumnNumIntegrantes"
        Me.uxColumnNumIntegrantes.ReadOnly = True
        Me.uxColumnNumIntegrantes.Width = 110
        '
        'uxColumnIdColor
        '
        Me.uxColumnIdColor.DataPropertyName = "Color"
        Me.uxColumnIdColor.HeaderText = "IdColor"
        Me.uxColumnIdColor.Name = "uxColumnIdColor"
        Me.uxColumnIdColor.ReadOnly = True
        Me.uxColumnIdColor.Visible = False
        Me.uxColumnIdColor.Width = 80
        '
        'uxColumnColor
        '
        Me.uxColumnColor.HeaderText = "Color"
        Me.uxColumnColor.Name = "uxColumnColor"
        Me.uxColumnColor.ReadOnly = True
        Me.uxColumnColor.Width = 40
        '
        'uxgbxPersonalAsignado
        '
        Me.uxgbxPersonalAsignado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxPersonalAsignado.Controls.Add(Me.uxfndPersonal)
        Me.uxgbxPersonalAsignado.Controls.Add(Me.uxbtnAñadirPersonal)
        Me.uxgbxPersonalAsignado.Controls.Add(Me.uxbtnEliminarPersonal)
        Me.uxgbxPersonalAsignado.Controls.Add(Me.uxgrdPersonal)
        Me.uxgbxPersonalAsignado.Location = New System.Drawing.Point(554, 112)
        Me.uxgbxPersonalAsignado.Name = "uxgbxPersonalAsignado"
        Me.uxgbxPersonalAsignado.Size = New System.Drawing.Size(447, 222)
        Me.uxgbxPersonalAsignado.TabIndex = 8
        Me.uxgbxPersonalAsignado.TabStop = False
        Me.uxgbxPersonalAsignado.Text = "Personal asignado"
        '
        'uxfndPersonal
        '
        Me.uxfndPersonal.AnchoListBox = 0
        Me.uxfndPersonal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndPersonal.AutoCubrir = False
        Me.uxfndPersonal.AutoGuardar = False
        Me.uxfndPersonal.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPersonal.Buscador = True
        Me.uxfndPersonal.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.AlVisualizar
        Me.uxfndPersonal.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndPersonal.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndPersonal.ControlEnlazado = Nothing
        Me.uxfndPersonal.DataTable = Nothing
        Me.uxfndPersonal.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndPersonal.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndPersonal.Habilitado = True
        Me.uxfndPersonal.IgnorarAcentos = False
        Me.uxfndPersonal.Label.AutoSize = True
        Me.uxfndPersonal.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPersonal.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndPersonal.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndPersonal.Label.Name = "uxlblEtiqueta"
        Me.uxfndPersonal.Label.Size = New System.Drawing.Size(60, 13)
        Me.uxfndPersonal.Label.TabIndex = 0
        Me.uxfndPersonal.Label.Text = "Asignado a"
        Me.uxfndPersonal.Location = New System.Drawing.Point(6, 17)
        Me.uxfndPersonal.MargenPanelControles = -40
        Me.uxfndPersonal.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndPersonal.MiembroFiltrar = Nothing
        Me.uxfndPersonal.MiembroMostrar = Nothing
        Me.uxfndPersonal.MiembroValor = Nothing
        Me.uxfndPersonal.MiembroValorSecundario = Nothing
        Me.uxfndPersonal.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndPersonal.Name = "uxfndPersonal"
        Me.uxfndPersonal.NombreCampo = ""
        Me.uxfndPersonal.NombreCampoMostrar = ""
        Me.uxfndPersonal.NombreParametro = ""
        Me.uxfndPersonal.NombreParametroFiltrado = Nothing
        Me.uxfndPersonal.ProcSelect = Nothing
        Me.uxfndPersonal.Size = New System.Drawing.Size(365, 24)
        Me.uxfndPersonal.TabIndex = 0
        Me.uxfndPersonal.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndPersonal.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxbtnAñadirPersonal
        '
        Me.uxbtnAñadirPersonal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirPersonal.Location = New System.Drawing.Point(389, 18)
        Me.uxbtnAñadirPersonal.Name = "uxbtnAñadirPersonal"
        Me.uxbtnAñadirPersonal.Size = New System.Drawing.Size(23, 21)
        Me.uxbtnAñadirPersonal.TabIndex = 1
        Me.uxbtnAñadirPersonal.Tag = "Anadir16"
        Me.uxbtnAñadirPersonal.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarPersonal
        '
        Me.uxbtnEliminarPersonal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarPersonal.Location = New System.Drawing.Point(418, 18)
        Me.uxbtnEliminarPersonal.Name = "uxbtnEliminarPersonal"
        Me.uxbtnEliminarPersonal.Size = New System.Drawing.Size(23, 21)
        Me.uxbtnEliminarPersonal.TabIndex = 2
        Me.uxbtnEliminarPersonal.Tag = "CheckNo16"
        Me.uxbtnEliminarPersonal.UseVisualStyleBackColor = True
        '
        'uxgrdPersonal
        '
        Me.uxgrdPersonal.AllowUserToAddRows = False
        Me.uxgrdPersonal.AllowUserToDeleteRows = False
        Me.uxgrdPersonal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdPersonal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdPersonal.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdCampañaPersonal, Me.uxColumnCampañaPersonal, Me.uxColumnIdPersonal, Me.uxColumnPersonal, Me.uxColumnPersonalPermisoEdicion})
        Me.uxgrdPersonal.Location = New System.Drawing.Point(6, 44)
        Me.uxgrdPersonal.Name = "uxgrdPersonal"
        Me.uxgrdPersonal.ReadOnly = True
        Me.uxgrdPersonal.RowHeadersWidth = 22
        Me.uxgrdPersonal.Size = New System.Drawing.Size(435, 172)
        Me.uxgrdPersonal.TabIndex = 3
        '
        'uxgbxOrientadaA
        '
        Me.uxgbxOrientadaA.Controls.Add(Me.uxcmbTipoOrientadoA)
        Me.uxgbxOrientadaA.Controls.Add(Me.uxfndOrientadoA)
        Me.uxgbxOrientadaA.Controls.Add(Me.uxbtnAñadirOrientadoA)
        Me.uxgbxOrientadaA.Controls.Add(Me.uxbtnBorrarOrientadoA)
        Me.uxgbxOrientadaA.Controls.Add(Me.uxgrdOrientadoA)
        Me.uxgbxOrientadaA.Location = New System.Drawing.Point(5, 340)
        Me.uxgbxOrientadaA.Name = "uxgbxOrientadaA"
        Me.uxgbxOrientadaA.Size = New System.Drawing.Size(723, 184)
        Me.uxgbxOrientadaA.TabIndex = 9
        Me.uxgbxOrientadaA.TabStop = False
        Me.uxgbxOrientadaA.Text = "Orientada a"
        '
        'uxcmbTipoOrientadoA
        '
        Me.uxcmbTipoOrientadoA.AutoCargarDatos = True
        Me.uxcmbTipoOrientadoA.AutoCubrir = False
        Me.uxcmbTipoOrientadoA.AutoGuardar = False
        Me.uxcmbTipoOrientadoA.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoOrientadoA.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoOrientadoA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoOrientadoA.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoOrientadoA.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoOrientadoA.FormularioLink = Nothing
        Me.uxcmbTipoOrientadoA.Label.AutoSize = True
        Me.uxcmbTipoOrientadoA.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoOrientadoA.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipoOrientadoA.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoOrientadoA.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoOrientadoA.Label.Size = New System.Drawing.Size(27, 13)
        Me.uxcmbTipoOrientadoA.Label.TabIndex = 0
        Me.uxcmbTipoOrientadoA.Label.Text = "Tipo"
        Me.uxcmbTipoOrientadoA.Location = New System.Drawing.Point(6, 15)
        Me.uxcmbTipoOrientadoA.MargenPanelControles = -80
        Me.uxcmbTipoOrientadoA.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoOrientadoA.MiembroMostrar = "Nombre"
        Me.uxcmbTipoOrientadoA.MiembroValor = "IdTipoPropietarioOrientadoA"
        Me.uxcmbTipoOrientadoA.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoOrientadoA.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Cadena
        Me.uxcmbTipoOrientadoA.Name = "uxcmbTipoOrientadoA"
        Me.uxcmbTipoOrientadoA.NombreCampo = "IdTipoPropietarioOrientadoA"
        Me.uxcmbTipoOrientadoA.NombreParametro = "@IdTipoPropietarioOrientadoA"
        Me.uxcmbTipoOrientadoA.ProcSelect = "up_cp_TiposPropietarios_OrientadoA_Select"
        Me.uxcmbTipoOrientadoA.SeleccionarSiempre = True
        Me.uxcmbTipoOrientadoA.Size = New System.Drawing.Size(228, 24)
        Me.uxcmbTipoOrientadoA.TabIndex = 0
        Me.uxcmbTipoOrientadoA.UsarComboEscribe = True
        '
        'uxfndOrientadoA
        '
        Me.uxfndOrientadoA.AnchoListBox = 0
        Me.uxfndOrientadoA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndOrientadoA.AutoCargarDatos = True
        Me.uxfndOrientadoA.AutoCubrir = False
        Me.uxfndOrientadoA.AutoGuardar = False
        Me.uxfndOrientadoA.BackColor = System.Drawing.Color.Transparent
        Me.uxfndOrientadoA.Buscador = True
        Me.uxfndOrientadoA.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.AlVisualizar
        Me.uxfndOrientadoA.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndOrientadoA.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndOrientadoA.ControlEnlazado = Nothing
        Me.uxfndOrientadoA.DataTable = Nothing
        Me.uxfndOrientadoA.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndOrientadoA.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndOrientadoA.Habilitado = True
        Me.uxfndOrientadoA.IgnorarAcentos = False
        Me.uxfndOrientadoA.Label.AutoSize = True
        Me.uxfndOrientadoA.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndOrientadoA.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndOrientadoA.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndOrientadoA.Label.Name = "uxlblEtiqueta"
        Me.uxfndOrientadoA.Label.Size = New System.Drawing.Size(48, 13)
        Me.uxfndOrientadoA.Label.TabIndex = 0
        Me.uxfndOrientadoA.Label.Text = "Personal"
        Me.uxfndOrientadoA.Location = New System.Drawing.Point(249, 15)
        Me.uxfndOrientadoA.MargenPanelControles = -40
        Me.uxfndOrientadoA.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndOrientadoA.MiembroFiltrar = Nothing
        Me.uxfndOrientadoA.MiembroMostrar = Nothing
        Me.uxfndOrientadoA.MiembroValor = Nothing
        Me.uxfndOrientadoA.MiembroValorSecundario = Nothing
        Me.uxfndOrientadoA.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndOrientadoA.Name = "uxfndOrientadoA"
        Me.uxfndOrientadoA.NombreCampo = ""
        Me.uxfndOrientadoA.NombreCampoMostrar = ""
        Me.uxfndOrientadoA.NombreParametro = ""
        Me.uxfndOrientadoA.NombreParametroFiltrado = Nothing
        Me.uxfndOrientadoA.ProcSelect = Nothing
        Me.uxfndOrientadoA.Size = New System.Drawing.Size(406, 24)
        Me.uxfndOrientadoA.TabIndex = 1
        Me.uxfndOrientadoA.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndOrientadoA.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxbtnAñadirOrientadoA
        '
        Me.uxbtnAñadirOrientadoA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirOrientadoA.Location = New System.Drawing.Point(665, 16)
        Me.uxbtnAñadirOrientadoA.Name = "uxbtnAñadirOrientadoA"
        Me.uxbtnAñadirOrientadoA.Size = New System.Drawing.Size(23, 21)
        Me.uxbtnAñadirOrientadoA.TabIndex = 2
        Me.uxbtnAñadirOrientadoA.Tag = "Anadir16"
        Me.uxbtnAñadirOrientadoA.UseVisualStyleBackColor = True
        '
        'uxbtnBorrarOrientadoA
        '
        Me.uxbtnBorrarOrientadoA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBorrarOrientadoA.Location = New System.Drawing.Point(694, 16)
        Me.uxbtnBorrarOrientadoA.Name = "uxbtnBorrarOrientadoA"
        Me.uxbtnBorrarOrientadoA.Size = New System.Drawing.Size(23, 21)
        Me.uxbtnBorrarOrientadoA.TabIndex = 3
        Me.uxbtnBorrarOrientadoA.Tag = "CheckNo16"
        Me.uxbtnBorrarOrientadoA.UseVisualStyleBackColor = True
        '
        'uxgrdOrientadoA
        '
        Me.uxgrdOrientadoA.AllowUserToAddRows = False
        Me.uxgrdOrientadoA.AllowUserToDeleteRows = False
        Me.uxgrdOrientadoA.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdOrientadoA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdOrientadoA.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnOrientadoAIdCampañaOrientadoA, Me.uxColumnOrientadoAIdCampaña, Me.uxColumnOrientadoAIdTipoPropietarioOrientadoA, Me.uxColumnOrientadoATipoPropietario, Me.uxColumnOrientadoAIdPropietario, Me.uxColumnOrientadoAPropietario})
        Me.uxgrdOrientadoA.Location = New System.Drawing.Point(6, 43)
        Me.uxgrdOrientadoA.Name = "uxgrdOrientadoA"
        Me.uxgrdOrientadoA.ReadOnly = True
        Me.uxgrdOrientadoA.RowHeadersWidth = 22
        Me.uxgrdOrientadoA.Size = New System.Drawing.Size(711, 135)
        Me.uxgrdOrientadoA.TabIndex = 4
        '
        'uxColumnOrientadoAIdCampañaOrientadoA
        '
        Me.uxColumnOrientadoAIdCampañaOrientadoA.DataPropertyName = "IdCampañaOrientadoA"
        Me.uxColumnOrientadoAIdCampañaOrientadoA.HeaderText = "IdCampañaOrientadoA"
        Me.uxColumnOrientadoAIdCampañaOrientadoA.Name = "uxColumnOrientadoAIdCampañaOrientadoA"
        Me.uxColumnOrientadoAIdCampañaOrientadoA.ReadOnly = True
        Me.uxColumnOrientadoAIdCampañaOrientadoA.Visible = False
        '
        'uxColumnOrientadoAIdCampaña
        '
        Me.uxColumnOrientadoAIdCampaña.DataPropertyName = "IdCampaña"
        Me.uxColumnOrientadoAIdCampaña.HeaderText = "IdCampaña"
        Me.uxColumnOrientadoAIdCampaña.Name = "uxColumnOrientadoAIdCampaña"
        Me.uxColumnOrientadoAIdCampaña.ReadOnly = True
        Me.uxColumnOrientadoAIdCampaña.Visible = False
        '
        'uxColumnOrientadoAIdTipoPropietarioOrientadoA
        '
        Me.uxColumnOrientadoAIdTipoPropietarioOrientadoA.DataPropertyName = "IdTipoPropietarioOrientadoA"
        Me.uxColumnOrientadoAIdTipoPropietarioOrientadoA.HeaderText = "IdTipoPropietarioOrientadoA"
        Me.uxColumnOrientadoAIdTipoPropietarioOrientadoA.Name = "uxColumnOrientadoAIdTipoPropietarioOrientadoA"
        Me.uxColumnOrientadoAIdTipoPropietarioOrientadoA.ReadOnly = True
        Me.uxColumnOrientadoAIdTipoPropietarioOrientadoA.Visible = False
        '
        'uxColumnOrientadoATipoPropietario
        '
        Me.uxColumnOrientadoATipoPropietario.DataPropertyName = "TipoPropietario"
        Me.uxColumnOrientadoATipoPropietario.HeaderText = "Tipo"
        Me.uxColumnOrientadoATipoPropietario.Name = "uxColumnOrientadoATipoPropietario"
        Me.uxColumnOrientadoATipoPropietario.ReadOnly = True
        Me.uxColumnOrientadoATipoPropietario.Width = 200
        '
        'uxColumnOrientadoAIdPropietario
        '
        Me.uxColumnOrientadoAIdPropietario.DataPropertyName = "IdPropietario"
        Me.uxColumnOrientadoAIdPropietario.HeaderText = "IdPropietario"
        Me.uxColumnOrientadoAIdPropietario.Name = "uxColumnOrientadoAIdPropietario"
        Me.uxColumnOrientadoAIdPropietario.ReadOnly = True
        Me.uxColumnOrientadoAIdPropietario.Visible = False
        '
        'uxColumnOrientadoAPropietario
        '
        Me.uxColumnOrientadoAPropietario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnOrientadoAPropietario.DataPropertyName = "Propietario"
        Me.uxColumnOrientadoAPropietario.HeaderText = "Nombre"
        Me.uxColumnOrientadoAPropietario.Name = "uxColumnOrientadoAPropietario"
        Me.uxColumnOrientadoAPropietario.ReadOnly = True
        '
        'uxgbxTipos
        '
        Me.uxgbxTipos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxTipos.Controls.Add(Me.uxgrdIntegrantes)
        Me.uxgbxTipos.Location = New System.Drawing.Point(734, 340)
        Me.uxgbxTipos.Name = "uxgbxTipos"
        Me.uxgbxTipos.Size = New System.Drawing.Size(265, 184)
        Me.uxgbxTipos.TabIndex = 12
        Me.uxgbxTipos.TabStop = False
        Me.uxgbxTipos.Text = "Tipos de integrantes"
        '
        'uxgrdIntegrantes
        '
        Me.uxgrdIntegrantes.AllowUserToAddRows = False
        Me.uxgrdIntegrantes.AllowUserToDeleteRows = False
        Me.uxgrdIntegrantes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdIntegrantes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdIntegrantes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIntegranteTipoPropietario, Me.uxColumnIntegranteNumeroIntegrantes})
        Me.uxgrdIntegrantes.Location = New System.Drawing.Point(6, 20)
        Me.uxgrdIntegrantes.Name = "uxgrdIntegrantes"
        Me.uxgrdIntegrantes.ReadOnly = True
        Me.uxgrdIntegrantes.RowHeadersWidth = 22
        Me.uxgrdIntegrantes.Size = New System.Drawing.Size(253, 158)
        Me.uxgrdIntegrantes.TabIndex = 4
        '
        'uxColumnIntegranteTipoPropietario
        '
        Me.uxColumnIntegranteTipoPropietario.DataPropertyName = "TipoPropietario"
        Me.uxColumnIntegranteTipoPropietario.HeaderText = "Tipo"
        Me.uxColumnIntegranteTipoPropietario.Name = "uxColumnIntegranteTipoPropietario"
        Me.uxColumnIntegranteTipoPropietario.ReadOnly = True
        Me.uxColumnIntegranteTipoPropietario.Width = 180
        '
        'uxColumnIntegranteNumeroIntegrantes
        '
        Me.uxColumnIntegranteNumeroIntegrantes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnIntegranteNumeroIntegrantes.DataPropertyName = "NumeroIntegrantes"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnIntegranteNumeroIntegrantes.DefaultCellStyle = DataGridViewCellStyle3
        Me.uxColumnIntegranteNumeroIntegrantes.HeaderText = "Nº."
        Me.uxColumnIntegranteNumeroIntegrantes.Name = "uxColumnIntegranteNumeroIntegrantes"
        Me.uxColumnIntegranteNumeroIntegrantes.ReadOnly = True
        '
        'uxgbxMarcadores
        '
        Me.uxgbxMarcadores.Controls.Add(Me.uxcmbTipoPropietario)
        Me.uxgbxMarcadores.Controls.Add(Me.uxcmbTipoMarcador)
        Me.uxgbxMarcadores.Controls.Add(Me.uxcmbMarcador)
        Me.uxgbxMarcadores.Controls.Add(Me.uxbtnAñadirMarcador)
        Me.uxgbxMarcadores.Controls.Add(Me.uxbtnEliminarMarcador)
        Me.uxgbxMarcadores.Controls.Add(Me.uxgrdMarcadores)
        Me.uxgbxMarcadores.Location = New System.Drawing.Point(5, 530)
        Me.uxgbxMarcadores.Name = "uxgbxMarcadores"
        Me.uxgbxMarcadores.Size = New System.Drawing.Size(994, 139)
        Me.uxgbxMarcadores.TabIndex = 10
        Me.uxgbxMarcadores.TabStop = False
        Me.uxgbxMarcadores.Text = "Marcadores"
        '
        'uxcmbTipoPropietario
        '
        Me.uxcmbTipoPropietario.AutoCargarDatos = True
        Me.uxcmbTipoPropietario.AutoCubrir = False
        Me.uxcmbTipoPropietario.AutoGuardar = False
        Me.uxcmbTipoPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoPropietario.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoPropietario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoPropietario.FormularioLink = Nothing
        Me.uxcmbTipoPropietario.Label.AutoSize = True
        Me.uxcmbTipoPropietario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipoPropietario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoPropietario.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoPropietario.Label.Size = New System.Drawing.Size(80, 13)
        Me.uxcmbTipoPropietario.Label.TabIndex = 0
        Me.uxcmbTipoPropietario.Label.Text = "Tipo integrante"
        Me.uxcmbTipoPropietario.Location = New System.Drawing.Point(6, 15)
        Me.uxcmbTipoPropietario.MargenPanelControles = -30
        Me.uxcmbTipoPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoPropietario.MiembroMostrar = "Nombre"
        Me.uxcmbTipoPropietario.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoPropietario.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Cadena
        Me.uxcmbTipoPropietario.Name = "uxcmbTipoPropietario"
        Me.uxcmbTipoPropietario.NombreCampo = ""
        Me.uxcmbTipoPropietario.NombreParametro = ""
        Me.uxcmbTipoPropietario.ProcSelect = "up_cp_TiposPropietarios_Select"
        Me.uxcmbTipoPropietario.SeleccionarSiempre = True
        Me.uxcmbTipoPropietario.Size = New System.Drawing.Size(263, 24)
        Me.uxcmbTipoPropietario.TabIndex = 0
        Me.uxcmbTipoPropietario.UsarComboEscribe = True
        '
        'uxcmbTipoMarcador
        '
        Me.uxcmbTipoMarcador.AutoCargarDatos = True
        Me.uxcmbTipoMarcador.AutoCubrir = False
        Me.uxcmbTipoMarcador.AutoGuardar = False
        Me.uxcmbTipoMarcador.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoMarcador.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoMarcador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoMarcador.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoMarcador.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoMarcador.FormularioLink = Nothing
        Me.uxcmbTipoMarcador.Label.AutoSize = True
        Me.uxcmbTipoMarcador.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoMarcador.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipoMarcador.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoMarcador.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoMarcador.Label.Size = New System.Drawing.Size(75, 13)
        Me.uxcmbTipoMarcador.Label.TabIndex = 0
        Me.uxcmbTipoMarcador.Label.Text = "Tipo marcador"
        Me.uxcmbTipoMarcador.Location = New System.Drawing.Point(286, 15)
        Me.uxcmbTipoMarcador.MargenPanelControles = -30
        Me.uxcmbTipoMarcador.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoMarcador.MiembroMostrar = "Nombre"
        Me.uxcmbTipoMarcador.MiembroValor = "IdTipoMarcador"
        Me.uxcmbTipoMarcador.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoMarcador.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Cadena
        Me.uxcmbTipoMarcador.Name = "uxcmbTipoMarcador"
        Me.uxcmbTipoMarcador.NombreCampo = ""
        Me.uxcmbTipoMarcador.NombreParametro = ""
        Me.uxcmbTipoMarcador.ProcSelect = "up_mc_TipoMarcador_Select"
        Me.uxcmbTipoMarcador.SeleccionarSiempre = True
        Me.uxcmbTipoMarcador.Size = New System.Drawing.Size(221, 24)
        Me.uxcmbTipoMarcador.TabIndex = 1
        Me.uxcmbTipoMarcador.UsarComboEscribe = True
        '
        'uxcmbMarcador
        '
        Me.uxcmbMarcador.AutoCargarDatos = True
        Me.uxcmbMarcador.AutoCubrir = False
        Me.uxcmbMarcador.AutoGuardar = False
        Me.uxcmbMarcador.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMarcador.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbMarcador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbMarcador.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbMarcador.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbMarcador.FormularioLink = Nothing
        Me.uxcmbMarcador.Label.AutoSize = True
        Me.uxcmbMarcador.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMarcador.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbMarcador.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbMarcador.Label.Name = "uxlblEtiqueta"
        Me.uxcmbMarcador.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxcmbMarcador.Label.TabIndex = 0
        Me.uxcmbMarcador.Label.Text = "Marcador"
        Me.uxcmbMarcador.Location = New System.Drawing.Point(524, 15)
        Me.uxcmbMarcador.MargenPanelControles = -60
        Me.uxcmbMarcador.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbMarcador.MiembroMostrar = "Nombre"
        Me.uxcmbMarcador.MiembroValor = "IdMarcador"
        Me.uxcmbMarcador.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbMarcador.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Cadena
        Me.uxcmbMarcador.Name = "uxcmbMarcador"
        Me.uxcmbMarcador.NombreCampo = ""
        Me.uxcmbMarcador.NombreParametro = ""
        Me.uxcmbMarcador.ProcSelect = "up_mc_Marcador_Select"
        Me.uxcmbMarcador.SeleccionarSiempre = True
        Me.uxcmbMarcador.Size = New System.Drawing.Size(394, 24)
        Me.uxcmbMarcador.TabIndex = 2
        Me.uxcmbMarcador.UsarComboEscribe = True
        '
        'uxbtnAñadirMarcador
        '
        Me.uxbtnAñadirMarcador.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirMarcador.Location = New System.Drawing.Point(936, 16)
        Me.uxbtnAñadirMarcador.Name = "uxbtnAñadirMarcador"
        Me.uxbtnAñadirMarcador.Size = New System.Drawing.Size(23, 21)
        Me.uxbtnAñadirMarcador.TabIndex = 3
        Me.uxbtnAñadirMarcador.Tag = "Anadir16"
        Me.uxbtnAñadirMarcador.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarMarcador
        '
        Me.uxbtnEliminarMarcador.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarMarcador.Location = New System.Drawing.Point(965, 16)
        Me.uxbtnEliminarMarcador.Name = "uxbtnEliminarMarcador"
        Me.uxbtnEliminarMarcador.Size = New System.Drawing.Size(23, 21)
        Me.uxbtnEliminarMarcador.TabIndex = 4
        Me.uxbtnEliminarMarcador.Tag = "CheckNo16"
        Me.uxbtnEliminarMarcador.UseVisualStyleBackColor = True
        '
        'uxgrdMarcadores
        '
        Me.uxgrdMarcadores.AllowUserToAddRows = False
        Me.uxgrdMarcadores.AllowUserToDeleteRows = False
        Me.uxgrdMarcadores.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdMarcadores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdMarcadores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnMarcadoresIdCampañaMarcador, Me.uxColumnMarcadoresIdCampaña, Me.uxColumnMarcadoresIdTipoPropietario, Me.uxColumnMarcadoresIdMarcador, Me.uxColumnMarcadoresIdTipoMarcador, Me.uxColumnMarcadoresTipoPropietario, Me.uxColumnMarcadoresTipoMarcador, Me.uxColumnMarcadoresMarcador})
        Me.uxgrdMarcadores.Location = New System.Drawing.Point(6, 43)
        Me.uxgrdMarcadores.Name = "uxgrdMarcadores"
        Me.uxgrdMarcadores.ReadOnly = True
        Me.uxgrdMarcadores.RowHeadersWidth = 22
        Me.uxgrdMarcadores.Size = New System.Drawing.Size(982, 90)
        Me.uxgrdMarcadores.TabIndex = 5
        '
        'uxColumnMarcadoresIdCampañaMarcador
        '
        Me.uxColumnMarcadoresIdCampañaMarcador.DataPropertyName = "IdCampañaMarcador"
        Me.uxColumnMarcadoresIdCampañaMarcador.HeaderText = "IdCampañaMarcador"
        Me.uxColumnMarcadoresIdCampañaMarcador.Name = "uxColumnMarcadoresIdCampañaMarcador"
        Me.uxColumnMarcadoresIdCampañaMarcador.ReadOnly = True
        Me.uxColumnMarcadoresIdCampañaMarcador.Visible = False
        '
        'uxColumnMarcadoresIdCampaña
        '
        Me.uxColumnMarcadoresIdCampaña.DataPropertyName = "IdCampaña"
        Me.uxColumnMarcadoresIdCampaña.HeaderText = "IdCampaña"
        Me.uxColumnMarcadoresIdCampaña.Name = "uxColumnMarcadoresIdCampaña"
        Me.uxColumnMarcadoresIdCampaña.ReadOnly = True
        Me.uxColumnMarcadoresIdCampaña.Visible = False
        '
        'uxColumnMarcadoresIdTipoPropietario
        '
        Me.uxColumnMarcadoresIdTipoPropietario.DataPropertyName = "IdTipoPropietario"
        Me.uxColumnMarcadoresIdTipoPropietario.HeaderText = "IdTipoPropietario"
        Me.uxColumnMarcadoresIdTipoPropietario.Name = "uxColumnMarcadoresIdTipoPropietario"
        Me.uxColumnMarcadoresIdTipoPropietario.ReadOnly = True
        Me.uxColumnMarcadoresIdTipoPropietario.Visible = False
        '
        'uxColumnMarcadoresIdMarcador
        '
        Me.uxColumnMarcadoresIdMarcador.DataPropertyName = "IdMarcador"
        Me.uxColumnMarcadoresIdMarcador.HeaderText = "IdMarcador"
        Me.uxColumnMarcadoresIdMarcador.Name = "uxColumnMarcadoresIdMarcador"
        Me.uxColumnMarcadoresIdMarcador.ReadOnly = True
        Me.uxColumnMarcadoresIdMarcador.Visible = False
        '
        'uxColumnMarcadoresIdTipoMarcador
        '
        Me.uxColumnMarcadoresIdTipoMarcador.DataPropertyName = "IdTipoMarcador"
        Me.uxColumnMarcadoresIdTipoMarcador.HeaderText = "IdTipoMarcador"
        Me.uxColumnMarcadoresIdTipoMarcador.Name = "uxColumnMarcadoresIdTipoMarcador"
        Me.uxColumnMarcadoresIdTipoMarcador.ReadOnly = True
        Me.uxColumnMarcadoresIdTipoMarcador.Visible = False
        '
        'uxColumnMarcadoresTipoPropietario
        '
        Me.uxColumnMarcadoresTipoPropietario.DataPropertyName = "TipoPropietario"
        Me.uxColumnMarcadoresTipoPropietario.HeaderText = "Tipo integrante"
        Me.uxColumnMarcadoresTipoPropietario.Name = "uxColumnMarcadoresTipoPropietario"
        Me.uxColumnMarcadoresTipoPropietario.ReadOnly = True
        Me.uxColumnMarcadoresTipoPropietario.Width = 200
        '
        'uxColumnMarcadoresTipoMarcador
        '
        Me.uxColumnMarcadoresTipoMarcador.DataPropertyName = "TipoMarcador"
        Me.uxColumnMarcadoresTipoMarcador.HeaderText = "Tipo marcador"
        Me.uxColumnMarcadoresTipoMarcador.Name = "uxColumnMarcadoresTipoMarcador"
        Me.uxColumnMarcadoresTipoMarcador.ReadOnly = True
        '
        'uxColumnMarcadoresMarcador
        '
        Me.uxColumnMarcadoresMarcador.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnMarcadoresMarcador.DataPropertyName = "Marcador"
        Me.uxColumnMarcadoresMarcador.HeaderText = "Marcador"
        Me.uxColumnMarcadoresMarcador.Name = "uxColumnMarcadoresMarcador"
        Me.uxColumnMarcadoresMarcador.ReadOnly = True
        '
        'uxbtnIntegrantes
        '
        Me.uxbtnIntegrantes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxbtnIntegrantes.Location = New System.Drawing.Point(6, 673)
        Me.uxbtnIntegrantes.Name = "uxbtnIntegrantes"
        Me.uxbtnIntegrantes.Size = New System.Drawing.Size(75, 23)
        Me.uxbtnIntegrantes.TabIndex = 11
        Me.uxbtnIntegrantes.Text = "Integrantes"
        Me.uxbtnIntegrantes.UseVisualStyleBackColor = True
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
        'uxColumnIdCampañaPersonal
        '
        Me.uxColumnIdCampañaPersonal.DataPropertyName = "IdCampañaPersonal"
        Me.uxColumnIdCampañaPersonal.HeaderText = "IdCampañaPersonal"
        Me.uxColumnIdCampañaPersonal.Name = "uxColumnIdCampañaPersonal"
        Me.uxColumnIdCampañaPersonal.ReadOnly = True
        Me.uxColumnIdCampañaPersonal.Visible = False
        '
        'uxColumnCampañaPersonal
        '
        Me.uxColumnCampañaPersonal.DataPropertyName = "IdCampaña"
        Me.uxColumnCampañaPersonal.HeaderText = "IdCampaña"
        Me.uxColumnCampañaPersonal.Name = "uxColumnCampañaPersonal"
        Me.uxColumnCampañaPersonal.ReadOnly = True
        Me.uxColumnCampañaPersonal.Visible = False
        '
        'uxColumnIdPersonal
        '
        Me.uxColumnIdPersonal.DataPropertyName = "IdPersonal"
        Me.uxColumnIdPersonal.HeaderText = "IdPersonal"
        Me.uxColumnIdPersonal.Name = "uxColumnIdPersonal"
        Me.uxColumnIdPersonal.ReadOnly = True
        Me.uxColumnIdPersonal.Visible = False
        '
        'uxColumnPersonal
        '
        Me.uxColumnPersonal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnPersonal.DataPropertyName = "Personal"
        Me.uxColumnPersonal.HeaderText = "Asignado a"
        Me.uxColumnPersonal.Name = "uxColumnPersonal"
        Me.uxColumnPersonal.ReadOnly = True
        '
        'uxColumnPersonalPermisoEdicion
        '
        Me.uxColumnPersonalPermisoEdicion.DataPropertyName = "PermisoEdicion"
        Me.uxColumnPersonalPermisoEdicion.HeaderText = "Puede editar"
        Me.uxColumnPersonalPermisoEdicion.Name = "uxColumnPersonalPermisoEdicion"
        Me.uxColumnPersonalPermisoEdicion.ReadOnly = True
        '
        'ModuloCampañasModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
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
        Me.Name = "ModuloCampañasModiForm"
        Me.NombreId = "@IdCampaña"
        Me.NombreIdRegistro = "IdCampaña"
        Me.ProcDelete = "up_cp_Campañas_Delete"
        Me.ProcInsert = "up_cp_Campañas_Insert"
        Me.ProcSelect = "up_cp_Campañas_Select"
        Me.ProcUpdate = "up_cp_Campañas_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "CarpetaRoja16"
        Me.Text = "Añadir / modificar campaña"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbxEstadoIntegrantes.ResumeLayout(False)
        CType(Me.uxgrdEstados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxPersonalAsignado.ResumeLayout(False)
        CType(Me.uxgrdPersonal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxOrientadaA.ResumeLayout(False)
        CType(Me.uxgrdOrientadoA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxTipos.ResumeLayout(False)
        CType(Me.uxgrdIntegrantes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxMarcadores.ResumeLayout(False)
        CType(Me.uxgrdMarcadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxpckFecha As Recursos.LabelDate
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxcmbEstado As Recursos.LabelCombo
    Friend WithEvents uxcmbTipo As Recursos.LabelCombo
    Friend WithEvents uxpckFechaHasta As Recursos.LabelDate
    Friend WithEvents uxpckFechaDesde As Recursos.LabelDate
    Friend WithEvents uxfndResponsable As Recursos.LabelBuscar
    Friend WithEvents uxbtnIntegrantes As System.Windows.Forms.Button
    Friend WithEvents uxgbxEstadoIntegrantes As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbEstadoIntegrante As Recursos.LabelCombo
    Friend WithEvents uxbtnAñadirEstado As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminarEstado As System.Windows.Forms.Button
    Friend WithEvents uxgrdEstados As System.Windows.Forms.DataGridView
    Friend WithEvents uxgbxPersonalAsignado As System.Windows.Forms.GroupBox
    Friend WithEvents uxfndPersonal As Recursos.LabelBuscar
    Friend WithEvents uxbtnAñadirPersonal As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminarPersonal As System.Windows.Forms.Button
    Friend WithEvents uxgrdPersonal As System.Windows.Forms.DataGridView
    Friend WithEvents uxgbxOrientadaA As System.Windows.Forms.GroupBox
    Friend WithEvents uxfndOrientadoA As Recursos.LabelBuscar
    Friend WithEvents uxcmbTipoOrientadoA As Recursos.LabelCombo
    Friend WithEvents uxbtnAñadirOrientadoA As System.Windows.Forms.Button
    Friend WithEvents uxbtnBorrarOrientadoA As System.Windows.Forms.Button
    Friend WithEvents uxgrdOrientadoA As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnOrientadoAIdCampañaOrientadoA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnOrientadoAIdCampaña As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnOrientadoAIdTipoPropietarioOrientadoA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnOrientadoATipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnOrientadoAIdPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnOrientadoAPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxgbxMarcadores As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbTipoPropietario As Recursos.LabelCombo
    Friend WithEvents uxcmbTipoMarcador As Recursos.LabelCombo
    Friend WithEvents uxcmbMarcador As Recursos.LabelCombo
    Friend WithEvents uxbtnAñadirMarcador As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminarMarcador As System.Windows.Forms.Button
    Friend WithEvents uxgrdMarcadores As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnMarcadoresIdCampañaMarcador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnMarcadoresIdCampaña As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnMarcadoresIdTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnMarcadoresIdMarcador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnMarcadoresIdTipoMarcador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnMarcadoresTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnMarcadoresTipoMarcador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnMarcadoresMarcador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxgbxTipos As System.Windows.Forms.GroupBox
    Friend WithEvents uxgrdIntegrantes As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnIntegranteTipoPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIntegranteNumeroIntegrantes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdCampañaEstadoIntegrante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdCampaña As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoEstadoIntegrante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEstadoIntegrante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumIntegrantes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdCampañaPersonal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCampañaPersonal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPersonal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPersonal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPersonalPermisoEdicion As System.Windows.Forms.DataGridViewCheckBoxColumn

End Class
