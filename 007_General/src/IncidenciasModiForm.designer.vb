<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IncidenciasModiForm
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
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxGroupBox = New System.Windows.Forms.GroupBox()
        Me.uxcmbTipoEstadoCierre = New Recursos.LabelCombo()
        Me.uxcmbTipoEstado = New Recursos.LabelCombo()
        Me.uxtxtAccionesAcordadas = New Recursos.LabelText()
        Me.uxtxtResolucion = New Recursos.LabelText()
        Me.uxcmbTipoPropietario_Resolucion = New Recursos.LabelCombo()
        Me.uxfndPropietario_Resolucion = New Recursos.LabelBuscar()
        Me.uxpckFechaCreacion = New Recursos.LabelDate()
        Me.uxpckHoraCreacion = New Recursos.LabelDate()
        Me.uxpckFecha = New Recursos.LabelDate()
        Me.uxpckHora = New Recursos.LabelDate()
        Me.uxcmbTipoPropietario_Realizador = New Recursos.LabelCombo()
        Me.uxfndPropietario_Realizador = New Recursos.LabelBuscar()
        Me.uxcmbTipoPropietario_Asociado = New Recursos.LabelCombo()
        Me.uxfndPropietario_Asociado = New Recursos.LabelBuscar()
        Me.uxtxtIncidencia = New Recursos.LabelText()
        Me.uxgbxCamposEspecificos = New System.Windows.Forms.GroupBox()
        Me.uxSplitContainer = New System.Windows.Forms.SplitContainer()
        Me.uxTableLayoutPanel_Incidencia = New System.Windows.Forms.TableLayoutPanel()
        Me.uxTableLayoutPanel_TipoIncidencia = New System.Windows.Forms.TableLayoutPanel()
        Me.uxcmbClasificado = New Recursos.LabelCombo()
        Me.uxcmbTipoIncidencia = New Recursos.LabelCombo()
        Me.uxfndTipificacion = New Recursos.LabelTreeView()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxGroupBox.SuspendLayout()
        Me.uxgbxCamposEspecificos.SuspendLayout()
        Me.uxSplitContainer.Panel1.SuspendLayout()
        Me.uxSplitContainer.Panel2.SuspendLayout()
        Me.uxSplitContainer.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(878, 669)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(944, 669)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        Me.uxbtnSalir.Visible = False
        '
        'uxGroupBox
        '
        Me.uxGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBox.Controls.Add(Me.uxcmbTipoEstadoCierre)
        Me.uxGroupBox.Controls.Add(Me.uxcmbTipoEstado)
        Me.uxGroupBox.Controls.Add(Me.uxtxtAccionesAcordadas)
        Me.uxGroupBox.Controls.Add(Me.uxtxtResolucion)
        Me.uxGroupBox.Controls.Add(Me.uxcmbTipoPropietario_Resolucion)
        Me.uxGroupBox.Controls.Add(Me.uxfndPropietario_Resolucion)
        Me.uxGroupBox.Controls.Add(Me.uxpckFechaCreacion)
        Me.uxGroupBox.Controls.Add(Me.uxpckHoraCreacion)
        Me.uxGroupBox.Controls.Add(Me.uxpckFecha)
        Me.uxGroupBox.Controls.Add(Me.uxpckHora)
        Me.uxGroupBox.Controls.Add(Me.uxcmbTipoPropietario_Realizador)
        Me.uxGroupBox.Controls.Add(Me.uxfndPropietario_Realizador)
        Me.uxGroupBox.Controls.Add(Me.uxcmbTipoPropietario_Asociado)
        Me.uxGroupBox.Controls.Add(Me.uxfndPropietario_Asociado)
        Me.uxGroupBox.Controls.Add(Me.uxtxtIncidencia)
        Me.uxGroupBox.Controls.Add(Me.uxgbxCamposEspecificos)
        Me.uxGroupBox.Controls.Add(Me.uxcmbClasificado)
        Me.uxGroupBox.Controls.Add(Me.uxcmbTipoIncidencia)
        Me.uxGroupBox.Controls.Add(Me.uxfndTipificacion)
        Me.uxGroupBox.Location = New System.Drawing.Point(5, 1)
        Me.uxGroupBox.Name = "uxGroupBox"
        Me.uxGroupBox.Size = New System.Drawing.Size(1006, 704)
        Me.uxGroupBox.TabIndex = 0
        Me.uxGroupBox.TabStop = False
        Me.uxGroupBox.Text = "Datos de la incidencia"
        '
        'uxcmbTipoEstadoCierre
        '
        Me.uxcmbTipoEstadoCierre.AnadirElementoSinAsignar = True
        Me.uxcmbTipoEstadoCierre.AutoCargarDatos = True
        Me.uxcmbTipoEstadoCierre.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoEstadoCierre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoEstadoCierre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoEstadoCierre.Estilo = Recursos.LabelBase.EstiloControl.Si
        Me.uxcmbTipoEstadoCierre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Si
        Me.uxcmbTipoEstadoCierre.FormularioLink = Nothing
        Me.uxcmbTipoEstadoCierre.Label.AutoSize = True
        Me.uxcmbTipoEstadoCierre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoEstadoCierre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoEstadoCierre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoEstadoCierre.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoEstadoCierre.Label.Size = New System.Drawing.Size(84, 13)
        Me.uxcmbTipoEstadoCierre.Label.TabIndex = 0
        Me.uxcmbTipoEstadoCierre.Label.Text = "Estado de cierre"
        Me.uxcmbTipoEstadoCierre.Location = New System.Drawing.Point(505, 19)
        Me.uxcmbTipoEstadoCierre.MargenPanelControles = -25
        Me.uxcmbTipoEstadoCierre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoEstadoCierre.MiembroMostrar = "Nombre"
        Me.uxcmbTipoEstadoCierre.MiembroValor = "IdTipo"
        Me.uxcmbTipoEstadoCierre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoEstadoCierre.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.MiembroValor
        Me.uxcmbTipoEstadoCierre.Name = "uxcmbTipoEstadoCierre"
        Me.uxcmbTipoEstadoCierre.NombreCampo = "IdTipoEstadoCierre"
        Me.uxcmbTipoEstadoCierre.NombreParametro = "@IdTipoEstadoCierre"
        Me.uxcmbTipoEstadoCierre.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "@IdTipoDefinicion", System.Data.DataRowVersion.Current, "19"))
        Me.uxcmbTipoEstadoCierre.ProcSelect = "up_TiposCerrados_Select"
        Me.uxcmbTipoEstadoCierre.Size = New System.Drawing.Size(252, 24)
        Me.uxcmbTipoEstadoCierre.TabIndex = 27
        Me.uxcmbTipoEstadoCierre.UsarComboEscribe = True
        '
        'uxcmbTipoEstado
        '
        Me.uxcmbTipoEstado.AutoCargarDatos = True
        Me.uxcmbTipoEstado.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoEstado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoEstado.Estilo = Recursos.LabelBase.EstiloControl.Si
        Me.uxcmbTipoEstado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Si
        Me.uxcmbTipoEstado.FormularioLink = Nothing
        Me.uxcmbTipoEstado.Label.AutoSize = True
        Me.uxcmbTipoEstado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoEstado.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoEstado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoEstado.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoEstado.Label.Size = New System.Drawing.Size(40, 13)
        Me.uxcmbTipoEstado.Label.TabIndex = 0
        Me.uxcmbTipoEstado.Label.Text = "Estado"
        Me.uxcmbTipoEstado.Location = New System.Drawing.Point(302, 19)
        Me.uxcmbTipoEstado.MargenPanelControles = -70
        Me.uxcmbTipoEstado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoEstado.MiembroMostrar = "Nombre"
        Me.uxcmbTipoEstado.MiembroValor = "IdTipo"
        Me.uxcmbTipoEstado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoEstado.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.MiembroValor
        Me.uxcmbTipoEstado.Name = "uxcmbTipoEstado"
        Me.uxcmbTipoEstado.NombreCampo = "IdTipoEstado"
        Me.uxcmbTipoEstado.NombreParametro = "@IdTipoEstado"
        Me.uxcmbTipoEstado.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "@IdTipoDefinicion", System.Data.DataRowVersion.Current, "18"))
        Me.uxcmbTipoEstado.ProcSelect = "up_TiposCerrados_Select"
        Me.uxcmbTipoEstado.Size = New System.Drawing.Size(194, 24)
        Me.uxcmbTipoEstado.TabIndex = 26
        Me.uxcmbTipoEstado.UsarComboEscribe = True
        '
        'uxtxtAccionesAcordadas
        '
        Me.uxtxtAccionesAcordadas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtAccionesAcordadas.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtAccionesAcordadas.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtAccionesAcordadas.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtAccionesAcordadas.Estilo = Recursos.LabelBase.EstiloControl.Si
        Me.uxtxtAccionesAcordadas.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Si
        Me.uxtxtAccionesAcordadas.Formato = Nothing
        Me.uxtxtAccionesAcordadas.Label.AutoSize = True
        Me.uxtxtAccionesAcordadas.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtAccionesAcordadas.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtAccionesAcordadas.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtAccionesAcordadas.Label.Name = "uxlblEtiqueta"
        Me.uxtxtAccionesAcordadas.Label.Size = New System.Drawing.Size(82, 13)
        Me.uxtxtAccionesAcordadas.Label.TabIndex = 0
        Me.uxtxtAccionesAcordadas.Label.Text = "Acc. acordadas"
        Me.uxtxtAccionesAcordadas.Location = New System.Drawing.Point(12, 344)
        Me.uxtxtAccionesAcordadas.MargenPanelControles = -30
        Me.uxtxtAccionesAcordadas.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtAccionesAcordadas.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtAccionesAcordadas.Multiline = True
        Me.uxtxtAccionesAcordadas.Name = "uxtxtAccionesAcordadas"
        Me.uxtxtAccionesAcordadas.NombreCampo = "AccionesAcordadas"
        Me.uxtxtAccionesAcordadas.NombreParametro = "@AccionesAcordadas"
        Me.uxtxtAccionesAcordadas.Size = New System.Drawing.Size(973, 114)
        Me.uxtxtAccionesAcordadas.TabIndex = 25
        Me.uxtxtAccionesAcordadas.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtAccionesAcordadas.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxtxtResolucion
        '
        Me.uxtxtResolucion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtResolucion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtResolucion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtResolucion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtResolucion.Estilo = Recursos.LabelBase.EstiloControl.Si
        Me.uxtxtResolucion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Si
        Me.uxtxtResolucion.Formato = Nothing
        Me.uxtxtResolucion.Label.AutoSize = True
        Me.uxtxtResolucion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtResolucion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtResolucion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtResolucion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtResolucion.Label.Size = New System.Drawing.Size(60, 13)
        Me.uxtxtResolucion.Label.TabIndex = 0
        Me.uxtxtResolucion.Label.Text = "Resolución"
        Me.uxtxtResolucion.Location = New System.Drawing.Point(12, 230)
        Me.uxtxtResolucion.MargenPanelControles = -30
        Me.uxtxtResolucion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtResolucion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtResolucion.Multiline = True
        Me.uxtxtResolucion.Name = "uxtxtResolucion"
        Me.uxtxtResolucion.NombreCampo = "Resolucion"
        Me.uxtxtResolucion.NombreParametro = "@Resolucion"
        Me.uxtxtResolucion.Size = New System.Drawing.Size(973, 114)
        Me.uxtxtResolucion.TabIndex = 24
        Me.uxtxtResolucion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtResolucion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxcmbTipoPropietario_Resolucion
        '
        Me.uxcmbTipoPropietario_Resolucion.AutoCargarDatos = True
        Me.uxcmbTipoPropietario_Resolucion.AutoGuardar = False
        Me.uxcmbTipoPropietario_Resolucion.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario_Resolucion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoPropietario_Resolucion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoPropietario_Resolucion.Estilo = Recursos.LabelBase.EstiloControl.Si
        Me.uxcmbTipoPropietario_Resolucion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Si
        Me.uxcmbTipoPropietario_Resolucion.FormularioLink = Nothing
        Me.uxcmbTipoPropietario_Resolucion.Label.AutoSize = True
        Me.uxcmbTipoPropietario_Resolucion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario_Resolucion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoPropietario_Resolucion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoPropietario_Resolucion.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoPropietario_Resolucion.Label.Size = New System.Drawing.Size(67, 13)
        Me.uxcmbTipoPropietario_Resolucion.Label.TabIndex = 0
        Me.uxcmbTipoPropietario_Resolucion.Label.Text = "Resuelto por"
        Me.uxcmbTipoPropietario_Resolucion.Location = New System.Drawing.Point(12, 92)
        Me.uxcmbTipoPropietario_Resolucion.MargenPanelControles = -30
        Me.uxcmbTipoPropietario_Resolucion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoPropietario_Resolucion.MiembroMostrar = "Nombre"
        Me.uxcmbTipoPropietario_Resolucion.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoPropietario_Resolucion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoPropietario_Resolucion.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.MiembroValor
        Me.uxcmbTipoPropietario_Resolucion.Name = "uxcmbTipoPropietario_Resolucion"
        Me.uxcmbTipoPropietario_Resolucion.NombreCampo = "IdTipoPropietarioResolutor"
        Me.uxcmbTipoPropietario_Resolucion.NombreParametro = "@IdTipoPropietarioResolutor"
        Me.uxcmbTipoPropietario_Resolucion.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipo", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "2"))
        Me.uxcmbTipoPropietario_Resolucion.ProcSelect = "up_nc_IncidenciasTiposPropietarios_Select"
        Me.uxcmbTipoPropietario_Resolucion.SeleccionarSiempre = True
        Me.uxcmbTipoPropietario_Resolucion.Size = New System.Drawing.Size(236, 24)
        Me.uxcmbTipoPropietario_Resolucion.TabIndex = 22
        Me.uxcmbTipoPropietario_Resolucion.UsarComboEscribe = True
        '
        'uxfndPropietario_Resolucion
        '
        Me.uxfndPropietario_Resolucion.AnchoListBox = 0
        Me.uxfndPropietario_Resolucion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndPropietario_Resolucion.AutoGuardar = False
        Me.uxfndPropietario_Resolucion.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario_Resolucion.Buscador = True
        Me.uxfndPropietario_Resolucion.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Bajo
        Me.uxfndPropietario_Resolucion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndPropietario_Resolucion.ColorFoco = System.Drawing.SystemColors.Window
        Me.uxfndPropietario_Resolucion.ControlEnlazado = Nothing
        Me.uxfndPropietario_Resolucion.DataTable = Nothing
        Me.uxfndPropietario_Resolucion.Estilo = Recursos.LabelBase.EstiloControl.Si
        Me.uxfndPropietario_Resolucion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Si
        Me.uxfndPropietario_Resolucion.Habilitado = True
        Me.uxfndPropietario_Resolucion.IgnorarAcentos = False
        Me.uxfndPropietario_Resolucion.Label.AutoSize = True
        Me.uxfndPropietario_Resolucion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario_Resolucion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndPropietario_Resolucion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndPropietario_Resolucion.Label.Name = "uxlblFiltro"
        Me.uxfndPropietario_Resolucion.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxfndPropietario_Resolucion.Label.TabIndex = 0
        Me.uxfndPropietario_Resolucion.Label.Text = "Resolutor"
        Me.uxfndPropietario_Resolucion.Location = New System.Drawing.Point(252, 92)
        Me.uxfndPropietario_Resolucion.MargenPanelControles = -20
        Me.uxfndPropietario_Resolucion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndPropietario_Resolucion.MiembroFiltrar = Nothing
        Me.uxfndPropietario_Resolucion.MiembroMostrar = "NombreCompleto"
        Me.uxfndPropietario_Resolucion.MiembroValor = "IdPersonal"
        Me.uxfndPropietario_Resolucion.MiembroValorSecundario = Nothing
        Me.uxfndPropietario_Resolucion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndPropietario_Resolucion.Name = "uxfndPropietario_Resolucion"
        Me.uxfndPropietario_Resolucion.NombreCampo = "IdPropietarioResolutor"
        Me.uxfndPropietario_Resolucion.NombreCampoMostrar = "NombrePropietarioResolutor"
        Me.uxfndPropietario_Resolucion.NombreParametro = "@IdPropietarioResolutor"
        Me.uxfndPropietario_Resolucion.NombreParametroFiltrado = "@NombreCompleto"
        Me.uxfndPropietario_Resolucion.ProcSelect = "up_bp_Personal_Select_Corto"
        Me.uxfndPropietario_Resolucion.Size = New System.Drawing.Size(733, 24)
        Me.uxfndPropietario_Resolucion.TabIndex = 23
        Me.uxfndPropietario_Resolucion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndPropietario_Resolucion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxpckFechaCreacion
        '
        Me.uxpckFechaCreacion.AutoGuardar = False
        Me.uxpckFechaCreacion.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaCreacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaCreacion.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Normal
        Me.uxpckFechaCreacion.Estilo = Recursos.LabelBase.EstiloControl.Si
        Me.uxpckFechaCreacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Si
        Me.uxpckFechaCreacion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaCreacion.Label.AutoSize = True
        Me.uxpckFechaCreacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaCreacion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFechaCreacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaCreacion.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaCreacion.Label.Size = New System.Drawing.Size(81, 13)
        Me.uxpckFechaCreacion.Label.TabIndex = 0
        Me.uxpckFechaCreacion.Label.Text = "Fecha creación"
        Me.uxpckFechaCreacion.Location = New System.Drawing.Point(12, 19)
        Me.uxpckFechaCreacion.MargenPanelControles = -30
        Me.uxpckFechaCreacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaCreacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaCreacion.Name = "uxpckFechaCreacion"
        Me.uxpckFechaCreacion.NombreCampo = "FechaCreacion"
        Me.uxpckFechaCreacion.NombreParametro = "@FechaCreacion"
        Me.uxpckFechaCreacion.ShowCheckBox = False
        Me.uxpckFechaCreacion.Size = New System.Drawing.Size(159, 24)
        Me.uxpckFechaCreacion.TabIndex = 2
        '
        'uxpckHoraCreacion
        '
        Me.uxpckHoraCreacion.AutoGuardar = False
        Me.uxpckHoraCreacion.BackColor = System.Drawing.Color.Transparent
        Me.uxpckHoraCreacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckHoraCreacion.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Normal
        Me.uxpckHoraCreacion.Estilo = Recursos.LabelBase.EstiloControl.Si
        Me.uxpckHoraCreacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Si
        Me.uxpckHoraCreacion.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.uxpckHoraCreacion.Label.AutoSize = True
        Me.uxpckHoraCreacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckHoraCreacion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckHoraCreacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckHoraCreacion.Label.Name = "uxlblEtiqueta"
        Me.uxpckHoraCreacion.Label.Size = New System.Drawing.Size(30, 13)
        Me.uxpckHoraCreacion.Label.TabIndex = 0
        Me.uxpckHoraCreacion.Label.Text = "Hora"
        Me.uxpckHoraCreacion.Location = New System.Drawing.Point(182, 19)
        Me.uxpckHoraCreacion.MargenPanelControles = -80
        Me.uxpckHoraCreacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckHoraCreacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckHoraCreacion.Name = "uxpckHoraCreacion"
        Me.uxpckHoraCreacion.NombreCampo = "FechaCreacion"
        Me.uxpckHoraCreacion.NombreParametro = "@FechaCreacion"
        Me.uxpckHoraCreacion.ShowCheckBox = False
        Me.uxpckHoraCreacion.Size = New System.Drawing.Size(100, 24)
        Me.uxpckHoraCreacion.TabIndex = 3
        '
        'uxpckFecha
        '
        Me.uxpckFecha.AutoGuardar = False
        Me.uxpckFecha.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFecha.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Normal
        Me.uxpckFecha.Estilo = Recursos.LabelBase.EstiloControl.Si
        Me.uxpckFecha.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Si
        Me.uxpckFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFecha.Label.AutoSize = True
        Me.uxpckFecha.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFecha.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFecha.Label.Name = "uxlblEtiqueta"
        Me.uxpckFecha.Label.Size = New System.Drawing.Size(37, 13)
        Me.uxpckFecha.Label.TabIndex = 0
        Me.uxpckFecha.Label.Text = "Fecha"
        Me.uxpckFecha.Location = New System.Drawing.Point(757, 19)
        Me.uxpckFecha.MargenPanelControles = -70
        Me.uxpckFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFecha.Name = "uxpckFecha"
        Me.uxpckFecha.NombreCampo = "Fecha"
        Me.uxpckFecha.NombreParametro = "@Fecha"
        Me.uxpckFecha.ShowCheckBox = False
        Me.uxpckFecha.Size = New System.Drawing.Size(120, 24)
        Me.uxpckFecha.TabIndex = 5
        '
        'uxpckHora
        '
        Me.uxpckHora.AutoGuardar = False
        Me.uxpckHora.BackColor = System.Drawing.Color.Transparent
        Me.uxpckHora.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckHora.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Normal
        Me.uxpckHora.Estilo = Recursos.LabelBase.EstiloControl.Si
        Me.uxpckHora.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Si
        Me.uxpckHora.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.uxpckHora.Label.AutoSize = True
        Me.uxpckHora.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckHora.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckHora.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckHora.Label.Name = "uxlblEtiqueta"
        Me.uxpckHora.Label.Size = New System.Drawing.Size(30, 13)
        Me.uxpckHora.Label.TabIndex = 0
        Me.uxpckHora.Label.Text = "Hora"
        Me.uxpckHora.Location = New System.Drawing.Point(886, 19)
        Me.uxpckHora.MargenPanelControles = -80
        Me.uxpckHora.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckHora.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckHora.Name = "uxpckHora"
        Me.uxpckHora.NombreCampo = "Fecha"
        Me.uxpckHora.NombreParametro = "@Fecha"
        Me.uxpckHora.ShowCheckBox = False
        Me.uxpckHora.Size = New System.Drawing.Size(99, 24)
        Me.uxpckHora.TabIndex = 6
        '
        'uxcmbTipoPropietario_Realizador
        '
        Me.uxcmbTipoPropietario_Realizador.AutoCargarDatos = True
        Me.uxcmbTipoPropietario_Realizador.AutoGuardar = False
        Me.uxcmbTipoPropietario_Realizador.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario_Realizador.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoPropietario_Realizador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoPropietario_Realizador.Estilo = Recursos.LabelBase.EstiloControl.Si
        Me.uxcmbTipoPropietario_Realizador.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Si
        Me.uxcmbTipoPropietario_Realizador.FormularioLink = Nothing
        Me.uxcmbTipoPropietario_Realizador.Label.AutoSize = True
        Me.uxcmbTipoPropietario_Realizador.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario_Realizador.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoPropietario_Realizador.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoPropietario_Realizador.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoPropietario_Realizador.Label.Size = New System.Drawing.Size(72, 13)
        Me.uxcmbTipoPropietario_Realizador.Label.TabIndex = 0
        Me.uxcmbTipoPropietario_Realizador.Label.Text = "Realizado por"
        Me.uxcmbTipoPropietario_Realizador.Location = New System.Drawing.Point(12, 44)
        Me.uxcmbTipoPropietario_Realizador.MargenPanelControles = -30
        Me.uxcmbTipoPropietario_Realizador.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoPropietario_Realizador.MiembroMostrar = "Nombre"
        Me.uxcmbTipoPropietario_Realizador.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoPropietario_Realizador.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoPropietario_Realizador.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.MiembroValor
        Me.uxcmbTipoPropietario_Realizador.Name = "uxcmbTipoPropietario_Realizador"
        Me.uxcmbTipoPropietario_Realizador.NombreCampo = "IdTipoPropietarioRealizador"
        Me.uxcmbTipoPropietario_Realizador.NombreParametro = "@IdTipoPropietarioRealizador"
        Me.uxcmbTipoPropietario_Realizador.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipo", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxcmbTipoPropietario_Realizador.ProcSelect = "up_nc_IncidenciasTiposPropietarios_Select"
        Me.uxcmbTipoPropietario_Realizador.SeleccionarSiempre = True
        Me.uxcmbTipoPropietario_Realizador.Size = New System.Drawing.Size(236, 24)
        Me.uxcmbTipoPropietario_Realizador.TabIndex = 8
        Me.uxcmbTipoPropietario_Realizador.UsarComboEscribe = True
        '
        'uxfndPropietario_Realizador
        '
        Me.uxfndPropietario_Realizador.AnchoListBox = 0
        Me.uxfndPropietario_Realizador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndPropietario_Realizador.AutoGuardar = False
        Me.uxfndPropietario_Realizador.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario_Realizador.Buscador = True
        Me.uxfndPropietario_Realizador.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Bajo
        Me.uxfndPropietario_Realizador.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndPropietario_Realizador.ColorFoco = System.Drawing.SystemColors.Window
        Me.uxfndPropietario_Realizador.ControlEnlazado = Nothing
        Me.uxfndPropietario_Realizador.DataTable = Nothing
        Me.uxfndPropietario_Realizador.Estilo = Recursos.LabelBase.EstiloControl.Si
        Me.uxfndPropietario_Realizador.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Si
        Me.uxfndPropietario_Realizador.Habilitado = True
        Me.uxfndPropietario_Realizador.IgnorarAcentos = False
        Me.uxfndPropietario_Realizador.Label.AutoSize = True
        Me.uxfndPropietario_Realizador.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario_Realizador.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndPropietario_Realizador.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndPropietario_Realizador.Label.Name = "uxlblFiltro"
        Me.uxfndPropietario_Realizador.Label.Size = New System.Drawing.Size(57, 13)
        Me.uxfndPropietario_Realizador.Label.TabIndex = 0
        Me.uxfndPropietario_Realizador.Label.Text = "Realizador"
        Me.uxfndPropietario_Realizador.Location = New System.Drawing.Point(252, 44)
        Me.uxfndPropietario_Realizador.MargenPanelControles = -20
        Me.uxfndPropietario_Realizador.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndPropietario_Realizador.MiembroFiltrar = Nothing
        Me.uxfndPropietario_Realizador.MiembroMostrar = "Nombre"
        Me.uxfndPropietario_Realizador.MiembroValor = "IdCliente"
        Me.uxfndPropietario_Realizador.MiembroValorSecundario = Nothing
        Me.uxfndPropietario_Realizador.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndPropietario_Realizador.Name = "uxfndPropietario_Realizador"
        Me.uxfndPropietario_Realizador.NombreCampo = "IdPropietarioRealizador"
        Me.uxfndPropietario_Realizador.NombreCampoMostrar = "NombrePropietarioRealizador"
        Me.uxfndPropietario_Realizador.NombreParametro = "@IdPropietarioRealizador"
        Me.uxfndPropietario_Realizador.NombreParametroFiltrado = "@Nombre"
        Me.uxfndPropietario_Realizador.ProcSelect = "up_FX_Select_Listado"
        Me.uxfndPropietario_Realizador.Size = New System.Drawing.Size(733, 24)
        Me.uxfndPropietario_Realizador.TabIndex = 9
        Me.uxfndPropietario_Realizador.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndPropietario_Realizador.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxcmbTipoPropietario_Asociado
        '
        Me.uxcmbTipoPropietario_Asociado.AutoCargarDatos = True
        Me.uxcmbTipoPropietario_Asociado.AutoGuardar = False
        Me.uxcmbTipoPropietario_Asociado.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario_Asociado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoPropietario_Asociado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoPropietario_Asociado.Estilo = Recursos.LabelBase.EstiloControl.Si
        Me.uxcmbTipoPropietario_Asociado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Si
        Me.uxcmbTipoPropietario_Asociado.FormularioLink = Nothing
        Me.uxcmbTipoPropietario_Asociado.Label.AutoSize = True
        Me.uxcmbTipoPropietario_Asociado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario_Asociado.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoPropietario_Asociado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoPropietario_Asociado.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoPropietario_Asociado.Label.Size = New System.Drawing.Size(60, 13)
        Me.uxcmbTipoPropietario_Asociado.Label.TabIndex = 0
        Me.uxcmbTipoPropietario_Asociado.Label.Text = "Asociado a"
        Me.uxcmbTipoPropietario_Asociado.Location = New System.Drawing.Point(12, 68)
        Me.uxcmbTipoPropietario_Asociado.MargenPanelControles = -30
        Me.uxcmbTipoPropietario_Asociado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoPropietario_Asociado.MiembroMostrar = "Nombre"
        Me.uxcmbTipoPropietario_Asociado.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoPropietario_Asociado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoPropietario_Asociado.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.MiembroValor
        Me.uxcmbTipoPropietario_Asociado.Name = "uxcmbTipoPropietario_Asociado"
        Me.uxcmbTipoPropietario_Asociado.NombreCampo = "IdTipoPropietarioAsociado"
        Me.uxcmbTipoPropietario_Asociado.NombreParametro = "@IdTipoPropietarioAsociado"
        Me.uxcmbTipoPropietario_Asociado.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipo", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxcmbTipoPropietario_Asociado.ProcSelect = "up_nc_IncidenciasTiposPropietarios_Select"
        Me.uxcmbTipoPropietario_Asociado.SeleccionarSiempre = True
        Me.uxcmbTipoPropietario_Asociado.Size = New System.Drawing.Size(236, 24)
        Me.uxcmbTipoPropietario_Asociado.TabIndex = 10
        Me.uxcmbTipoPropietario_Asociado.UsarComboEscribe = True
        '
        'uxfndPropietario_Asociado
        '
        Me.uxfndPropietario_Asociado.AnchoListBox = 0
        Me.uxfndPropietario_Asociado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndPropietario_Asociado.AutoGuardar = False
        Me.uxfndPropietario_Asociado.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario_Asociado.Buscador = True
        Me.uxfndPropietario_Asociado.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Bajo
        Me.uxfndPropietario_Asociado.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndPropietario_Asociado.ColorFoco = System.Drawing.SystemColors.Window
        Me.uxfndPropietario_Asociado.ControlEnlazado = Nothing
        Me.uxfndPropietario_Asociado.DataTable = Nothing
        Me.uxfndPropietario_Asociado.Estilo = Recursos.LabelBase.EstiloControl.Si
        Me.uxfndPropietario_Asociado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Si
        Me.uxfndPropietario_Asociado.Habilitado = True
        Me.uxfndPropietario_Asociado.IgnorarAcentos = False
        Me.uxfndPropietario_Asociado.Label.AutoSize = True
        Me.uxfndPropietario_Asociado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario_Asociado.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndPropietario_Asociado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndPropietario_Asociado.Label.Name = "uxlblFiltro"
        Me.uxfndPropietario_Asociado.Label.Size = New System.Drawing.Size(51, 13)
        Me.uxfndPropietario_Asociado.Label.TabIndex = 0
        Me.uxfndPropietario_Asociado.Label.Text = "Asociado"
        Me.uxfndPropietario_Asociado.Location = New System.Drawing.Point(252, 68)
        Me.uxfndPropietario_Asociado.MargenPanelControles = -20
        Me.uxfndPropietario_Asociado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndPropietario_Asociado.MiembroFiltrar = Nothing
        Me.uxfndPropietario_Asociado.MiembroMostrar = "NombreCompleto"
        Me.uxfndPropietario_Asociado.MiembroValor = "IdPersonal"
        Me.uxfndPropietario_Asociado.MiembroValorSecundario = Nothing
        Me.uxfndPropietario_Asociado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndPropietario_Asociado.Name = "uxfndPropietario_Asociado"
        Me.uxfndPropietario_Asociado.NombreCampo = "IdPropietarioAsociado"
        Me.uxfndPropietario_Asociado.NombreCampoMostrar = "NombrePropietarioAsociado"
        Me.uxfndPropietario_Asociado.NombreParametro = "@IdPropietarioAsociado"
        Me.uxfndPropietario_Asociado.NombreParametroFiltrado = "@NombreCompleto"
        Me.uxfndPropietario_Asociado.ProcSelect = "up_bp_Personal_Select_Corto"
        Me.uxfndPropietario_Asociado.Size = New System.Drawing.Size(733, 24)
        Me.uxfndPropietario_Asociado.TabIndex = 11
        Me.uxfndPropietario_Asociado.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndPropietario_Asociado.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxtxtIncidencia
        '
        Me.uxtxtIncidencia.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtIncidencia.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtIncidencia.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtIncidencia.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtIncidencia.Estilo = Recursos.LabelBase.EstiloControl.Si
        Me.uxtxtIncidencia.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Si
        Me.uxtxtIncidencia.Formato = Nothing
        Me.uxtxtIncidencia.Label.AutoSize = True
        Me.uxtxtIncidencia.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtIncidencia.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtIncidencia.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtIncidencia.Label.Name = "uxlblEtiqueta"
        Me.uxtxtIncidencia.Label.Size = New System.Drawing.Size(56, 13)
        Me.uxtxtIncidencia.Label.TabIndex = 0
        Me.uxtxtIncidencia.Label.Text = "Incidencia"
        Me.uxtxtIncidencia.Location = New System.Drawing.Point(12, 116)
        Me.uxtxtIncidencia.MargenPanelControles = -30
        Me.uxtxtIncidencia.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtIncidencia.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtIncidencia.Multiline = True
        Me.uxtxtIncidencia.Name = "uxtxtIncidencia"
        Me.uxtxtIncidencia.NombreCampo = "Incidencia"
        Me.uxtxtIncidencia.NombreParametro = "@Incidencia"
        Me.uxtxtIncidencia.Size = New System.Drawing.Size(973, 114)
        Me.uxtxtIncidencia.TabIndex = 12
        Me.uxtxtIncidencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtIncidencia.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxgbxCamposEspecificos
        '
        Me.uxgbxCamposEspecificos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxCamposEspecificos.Controls.Add(Me.uxSplitContainer)
        Me.uxgbxCamposEspecificos.Location = New System.Drawing.Point(6, 461)
        Me.uxgbxCamposEspecificos.Name = "uxgbxCamposEspecificos"
        Me.uxgbxCamposEspecificos.Size = New System.Drawing.Size(994, 164)
        Me.uxgbxCamposEspecificos.TabIndex = 13
        Me.uxgbxCamposEspecificos.TabStop = False
        Me.uxgbxCamposEspecificos.Text = "Datos de los campos específicos"
        '
        'uxSplitContainer
        '
        Me.uxSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxSplitContainer.Location = New System.Drawing.Point(3, 17)
        Me.uxSplitContainer.Name = "uxSplitContainer"
        '
        'uxSplitContainer.Panel1
        '
        Me.uxSplitContainer.Panel1.Controls.Add(Me.uxTableLayoutPanel_Incidencia)
        '
        'uxSplitContainer.Panel2
        '
        Me.uxSplitContainer.Panel2.Controls.Add(Me.uxTableLayoutPanel_TipoIncidencia)
        Me.uxSplitContainer.Size = New System.Drawing.Size(988, 144)
        Me.uxSplitContainer.SplitterDistance = 479
        Me.uxSplitContainer.TabIndex = 1
        '
        'uxTableLayoutPanel_Incidencia
        '
        Me.uxTableLayoutPanel_Incidencia.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.uxTableLayoutPanel_Incidencia.ColumnCount = 2
        Me.uxTableLayoutPanel_Incidencia.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.uxTableLayoutPanel_Incidencia.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.uxTableLayoutPanel_Incidencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxTableLayoutPanel_Incidencia.Location = New System.Drawing.Point(0, 0)
        Me.uxTableLayoutPanel_Incidencia.Margin = New System.Windows.Forms.Padding(50, 3, 50, 3)
        Me.uxTableLayoutPanel_Incidencia.Name = "uxTableLayoutPanel_Incidencia"
        Me.uxTableLayoutPanel_Incidencia.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.uxTableLayoutPanel_Incidencia.RowCount = 1
        Me.uxTableLayoutPanel_Incidencia.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.uxTableLayoutPanel_Incidencia.Size = New System.Drawing.Size(479, 144)
        Me.uxTableLayoutPanel_Incidencia.TabIndex = 0
        '
        'uxTableLayoutPanel_TipoIncidencia
        '
        Me.uxTableLayoutPanel_TipoIncidencia.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.uxTableLayoutPanel_TipoIncidencia.ColumnCount = 2
        Me.uxTableLayoutPanel_TipoIncidencia.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.uxTableLayoutPanel_TipoIncidencia.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.uxTableLayoutPanel_TipoIncidencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxTableLayoutPanel_TipoIncidencia.Location = New System.Drawing.Point(0, 0)
        Me.uxTableLayoutPanel_TipoIncidencia.Margin = New System.Windows.Forms.Padding(50, 3, 50, 3)
        Me.uxTableLayoutPanel_TipoIncidencia.Name = "uxTableLayoutPanel_TipoIncidencia"
        Me.uxTableLayoutPanel_TipoIncidencia.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.uxTableLayoutPanel_TipoIncidencia.RowCount = 1
        Me.uxTableLayoutPanel_TipoIncidencia.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.uxTableLayoutPanel_TipoIncidencia.Size = New System.Drawing.Size(505, 144)
        Me.uxTableLayoutPanel_TipoIncidencia.TabIndex = 0
        '
        'uxcmbClasificado
        '
        Me.uxcmbClasificado.AnadirElementoSinAsignar = True
        Me.uxcmbClasificado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxcmbClasificado.AutoCargarDatos = True
        Me.uxcmbClasificado.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbClasificado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbClasificado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbClasificado.Estilo = Recursos.LabelBase.EstiloControl.Si
        Me.uxcmbClasificado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Si
        Me.uxcmbClasificado.FormularioLink = Nothing
        Me.uxcmbClasificado.Label.AutoSize = True
        Me.uxcmbClasificado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbClasificado.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbClasificado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbClasificado.Label.Name = "uxlblEtiqueta"
        Me.uxcmbClasificado.Label.Size = New System.Drawing.Size(87, 13)
        Me.uxcmbClasificado.Label.TabIndex = 0
        Me.uxcmbClasificado.Label.Text = "Clasificado como"
        Me.uxcmbClasificado.Location = New System.Drawing.Point(505, 628)
        Me.uxcmbClasificado.MargenPanelControles = -20
        Me.uxcmbClasificado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbClasificado.MiembroMostrar = "Nombre"
        Me.uxcmbClasificado.MiembroValor = "IdIncidenciaClasificacion"
        Me.uxcmbClasificado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbClasificado.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.MiembroValor
        Me.uxcmbClasificado.Name = "uxcmbClasificado"
        Me.uxcmbClasificado.NombreCampo = "IdIncidenciaClasificacion"
        Me.uxcmbClasificado.NombreParametro = "@IdIncidenciaClasificacion"
        Me.uxcmbClasificado.ProcSelect = "up_nc_IncidenciasClasificaciones_Select"
        Me.uxcmbClasificado.Size = New System.Drawing.Size(480, 24)
        Me.uxcmbClasificado.TabIndex = 16
        Me.uxcmbClasificado.UsarComboEscribe = True
        '
        'uxcmbTipoIncidencia
        '
        Me.uxcmbTipoIncidencia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoIncidencia.AutoCargarDatos = True
        Me.uxcmbTipoIncidencia.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoIncidencia.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoIncidencia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoIncidencia.Estilo = Recursos.LabelBase.EstiloControl.Si
        Me.uxcmbTipoIncidencia.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Si
        Me.uxcmbTipoIncidencia.FormularioLink = Nothing
        Me.uxcmbTipoIncidencia.Label.AutoSize = True
        Me.uxcmbTipoIncidencia.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoIncidencia.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoIncidencia.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoIncidencia.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoIncidencia.Label.Size = New System.Drawing.Size(94, 13)
        Me.uxcmbTipoIncidencia.Label.TabIndex = 0
        Me.uxcmbTipoIncidencia.Label.Text = "Tipo de incidencia"
        Me.uxcmbTipoIncidencia.Location = New System.Drawing.Point(12, 628)
        Me.uxcmbTipoIncidencia.MargenPanelControles = -10
        Me.uxcmbTipoIncidencia.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoIncidencia.MiembroMostrar = "Nombre"
        Me.uxcmbTipoIncidencia.MiembroValor = "IdTipo"
        Me.uxcmbTipoIncidencia.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoIncidencia.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.MiembroValor
        Me.uxcmbTipoIncidencia.Name = "uxcmbTipoIncidencia"
        Me.uxcmbTipoIncidencia.NombreCampo = "IdTipoIncidencia"
        Me.uxcmbTipoIncidencia.NombreParametro = "@IdTipoIncidencia"
        Me.uxcmbTipoIncidencia.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "@IdTipoDefinicion", System.Data.DataRowVersion.Current, "23"))
        Me.uxcmbTipoIncidencia.ProcSelect = "up_Tipos_Select"
        Me.uxcmbTipoIncidencia.Size = New System.Drawing.Size(476, 24)
        Me.uxcmbTipoIncidencia.TabIndex = 17
        Me.uxcmbTipoIncidencia.UsarComboEscribe = True
        '
        'uxfndTipificacion
        '
        Me.uxfndTipificacion.AnadirElementoSinAsignar = True
        Me.uxfndTipificacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxfndTipificacion.AutoCargarDatos = True
        Me.uxfndTipificacion.BackColor = System.Drawing.Color.Transparent
        Me.uxfndTipificacion.Estilo = Recursos.LabelBase.EstiloControl.Si
        Me.uxfndTipificacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Si
        Me.uxfndTipificacion.Label.AutoSize = True
        Me.uxfndTipificacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndTipificacion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndTipificacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndTipificacion.Label.Name = "uxlblEtiqueta"
        Me.uxfndTipificacion.Label.Size = New System.Drawing.Size(61, 13)
        Me.uxfndTipificacion.Label.TabIndex = 0
        Me.uxfndTipificacion.Label.Text = "Tipificación"
        Me.uxfndTipificacion.Location = New System.Drawing.Point(12, 652)
        Me.uxfndTipificacion.MargenPanelControles = -10
        Me.uxfndTipificacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndTipificacion.MiembroMostrar = "Nombre"
        Me.uxfndTipificacion.MiembroValor = "IdIncidenciaTipificacion"
        Me.uxfndTipificacion.MiembroValorPadre = "IdIncidenciaTipificacionPadre"
        Me.uxfndTipificacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndTipificacion.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.MiembroValor
        Me.uxfndTipificacion.Name = "uxfndTipificacion"
        Me.uxfndTipificacion.NombreCampo = "IdIncidenciaTipificacion"
        Me.uxfndTipificacion.NombreParametro = "@IdIncidenciaTipificacion"
        Me.uxfndTipificacion.PermiteSeleccionarRama = False
        Me.uxfndTipificacion.ProcSelect = "up_nc_IncidenciasTipificacion_Select"
        Me.uxfndTipificacion.Size = New System.Drawing.Size(973, 24)
        Me.uxfndTipificacion.TabIndex = 18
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'IncidenciasModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxGroupBox)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "IncidenciasModiForm"
        Me.NombreId = "@IdIncidencia"
        Me.NombreIdRegistro = "IdIncidencia"
        Me.ProcDelete = "up_nc_Incidencias_Delete"
        Me.ProcInsert = "up_nc_Incidencias_Insert"
        Me.ProcSelect = "up_nc_Incidencias_Select"
        Me.ProcUpdate = "up_nc_Incidencias_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "BlocLapizVerdeAsignar16"
        Me.Text = "Añadir / modificar incidencia"
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxGroupBox.ResumeLayout(False)
        Me.uxgbxCamposEspecificos.ResumeLayout(False)
        Me.uxSplitContainer.Panel1.ResumeLayout(False)
        Me.uxSplitContainer.Panel2.ResumeLayout(False)
        Me.uxSplitContainer.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Protected WithEvents uxGroupBox As System.Windows.Forms.GroupBox
    Protected WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Protected WithEvents uxbtnSalir As System.Windows.Forms.Button
    Protected WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Public WithEvents uxcmbTipoIncidencia As Recursos.LabelCombo
    Public WithEvents uxtxtIncidencia As Recursos.LabelText
    Public WithEvents uxcmbClasificado As Recursos.LabelCombo
    Public WithEvents uxfndPropietario_Asociado As Recursos.LabelBuscar
    Public WithEvents uxfndPropietario_Realizador As Recursos.LabelBuscar
    Public WithEvents uxcmbTipoPropietario_Asociado As Recursos.LabelCombo
    Public WithEvents uxcmbTipoPropietario_Realizador As Recursos.LabelCombo
    Public WithEvents uxpckHora As Recursos.LabelDate
    Public WithEvents uxpckFechaCreacion As Recursos.LabelDate
    Public WithEvents uxpckHoraCreacion As Recursos.LabelDate
    Public WithEvents uxpckFecha As Recursos.LabelDate
    Friend WithEvents uxfndTipificacion As Recursos.LabelTreeView
    Friend WithEvents uxgbxCamposEspecificos As System.Windows.Forms.GroupBox
    Friend WithEvents uxTableLayoutPanel_Incidencia As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents uxSplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents uxTableLayoutPanel_TipoIncidencia As System.Windows.Forms.TableLayoutPanel
    Public WithEvents uxtxtAccionesAcordadas As Recursos.LabelText
    Public WithEvents uxtxtResolucion As Recursos.LabelText
    Public WithEvents uxcmbTipoPropietario_Resolucion As Recursos.LabelCombo
    Public WithEvents uxfndPropietario_Resolucion As Recursos.LabelBuscar
    Public WithEvents uxcmbTipoEstadoCierre As Recursos.LabelCombo
    Public WithEvents uxcmbTipoEstado As Recursos.LabelCombo
End Class
