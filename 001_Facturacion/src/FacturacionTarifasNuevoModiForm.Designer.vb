<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FacturacionTarifasNuevoModiForm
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxcmbTipoEntidad = New Recursos.LabelCombo
        Me.uxnudPorcentajeGeneral = New Recursos.LabelNumeric
        Me.uxfndEntidad = New Recursos.LabelBuscar
        Me.uxnudPorcentaje = New Recursos.LabelNumeric
        Me.uxbtnAñadir = New System.Windows.Forms.Button
        Me.uxbtnModificar = New System.Windows.Forms.Button
        Me.uxbtnEliminar = New System.Windows.Forms.Button
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxColumnIdTarifaFacturacionProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoTarifaFacturacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdEntidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEntidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPorcentaje = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(661, 508)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(727, 508)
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
        Me.uxgbx.Controls.Add(Me.uxcmbTipoEntidad)
        Me.uxgbx.Controls.Add(Me.uxnudPorcentajeGeneral)
        Me.uxgbx.Controls.Add(Me.uxfndEntidad)
        Me.uxgbx.Controls.Add(Me.uxnudPorcentaje)
        Me.uxgbx.Controls.Add(Me.uxbtnAñadir)
        Me.uxgbx.Controls.Add(Me.uxbtnModificar)
        Me.uxgbx.Controls.Add(Me.uxbtnEliminar)
        Me.uxgbx.Controls.Add(Me.uxgrd)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(781, 498)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la tarifa"
        '
        'uxcmbTipoEntidad
        '
        Me.uxcmbTipoEntidad.AutoCargarDatos = True
        Me.uxcmbTipoEntidad.AutoCubrir = False
        Me.uxcmbTipoEntidad.AutoGuardar = False
        Me.uxcmbTipoEntidad.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoEntidad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoEntidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoEntidad.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxcmbTipoEntidad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Ninguno
        Me.uxcmbTipoEntidad.FormularioLink = Nothing
        Me.uxcmbTipoEntidad.Label.AutoSize = True
        Me.uxcmbTipoEntidad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoEntidad.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoEntidad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoEntidad.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoEntidad.Label.Size = New System.Drawing.Size(69, 13)
        Me.uxcmbTipoEntidad.Label.TabIndex = 0
        Me.uxcmbTipoEntidad.Label.Text = "Tipo de tarifa"
        Me.uxcmbTipoEntidad.Location = New System.Drawing.Point(12, 24)
        Me.uxcmbTipoEntidad.MargenPanelControles = -30
        Me.uxcmbTipoEntidad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoEntidad.MiembroMostrar = "Nombre"
        Me.uxcmbTipoEntidad.MiembroValor = "IdTipo"
        Me.uxcmbTipoEntidad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoEntidad.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Seleccionada
        Me.uxcmbTipoEntidad.Name = "uxcmbTipoEntidad"
        Me.uxcmbTipoEntidad.NombreCampo = ""
        Me.uxcmbTipoEntidad.NombreParametro = ""
        Me.uxcmbTipoEntidad.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "28"))
        Me.uxcmbTipoEntidad.ProcSelect = "up_cf_Tipos_Select"
        Me.uxcmbTipoEntidad.SeleccionarSiempre = True
        Me.uxcmbTipoEntidad.Size = New System.Drawing.Size(322, 24)
        Me.uxcmbTipoEntidad.TabIndex = 0
        Me.uxcmbTipoEntidad.UsarComboEscribe = True
        '
        'uxnudPorcentajeGeneral
        '
        Me.uxnudPorcentajeGeneral.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxnudPorcentajeGeneral.AutoCubrir = False
        Me.uxnudPorcentajeGeneral.AutoGuardar = False
        Me.uxnudPorcentajeGeneral.BackColor = System.Drawing.Color.Transparent
        Me.uxnudPorcentajeGeneral.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudPorcentajeGeneral.DecimalPlaces = 2
        Me.uxnudPorcentajeGeneral.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxnudPorcentajeGeneral.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Ninguno
        Me.uxnudPorcentajeGeneral.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudPorcentajeGeneral.Label.AutoSize = True
        Me.uxnudPorcentajeGeneral.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudPorcentajeGeneral.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudPorcentajeGeneral.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudPorcentajeGeneral.Label.Name = "uxlblEtiqueta"
        Me.uxnudPorcentajeGeneral.Label.Size = New System.Drawing.Size(86, 13)
        Me.uxnudPorcentajeGeneral.Label.TabIndex = 0
        Me.uxnudPorcentajeGeneral.Label.Text = "% general tarifa"
        Me.uxnudPorcentajeGeneral.Location = New System.Drawing.Point(356, 24)
        Me.uxnudPorcentajeGeneral.MargenPanelControles = -20
        Me.uxnudPorcentajeGeneral.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudPorcentajeGeneral.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.uxnudPorcentajeGeneral.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudPorcentajeGeneral.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudPorcentajeGeneral.Name = "uxnudPorcentajeGeneral"
        Me.uxnudPorcentajeGeneral.NombreCampo = Nothing
        Me.uxnudPorcentajeGeneral.NombreParametro = Nothing
        Me.uxnudPorcentajeGeneral.Size = New System.Drawing.Size(162, 24)
        Me.uxnudPorcentajeGeneral.TabIndex = 1
        Me.uxnudPorcentajeGeneral.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudPorcentajeGeneral.ThousandsSeparator = False
        Me.uxnudPorcentajeGeneral.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfndEntidad
        '
        Me.uxfndEntidad.AnchoListBox = 0
        Me.uxfndEntidad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndEntidad.AutoCubrir = False
        Me.uxfndEntidad.AutoGuardar = False
        Me.uxfndEntidad.BackColor = System.Drawing.Color.Transparent
        Me.uxfndEntidad.BotonBuscarVisible = True
        Me.uxfndEntidad.Buscador = True
        Me.uxfndEntidad.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Buscador
        Me.uxfndEntidad.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndEntidad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndEntidad.ControlEnlazado = Nothing
        Me.uxfndEntidad.DataTable = Nothing
        Me.uxfndEntidad.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxfndEntidad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Ninguno
        Me.uxfndEntidad.Habilitado = True
        Me.uxfndEntidad.IgnorarAcentos = False
        Me.uxfndEntidad.Label.AutoSize = True
        Me.uxfndEntidad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndEntidad.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndEntidad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndEntidad.Label.Name = "uxlblEtiqueta"
        Me.uxfndEntidad.Label.Size = New System.Drawing.Size(43, 13)
        Me.uxfndEntidad.Label.TabIndex = 0
        Me.uxfndEntidad.Label.Text = "Entidad"
        Me.uxfndEntidad.Location = New System.Drawing.Point(12, 55)
        Me.uxfndEntidad.MargenPanelControles = -30
        Me.uxfndEntidad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndEntidad.MiembroFiltrar = Nothing
        Me.uxfndEntidad.MiembroMostrar = "NombreComercial"
        Me.uxfndEntidad.MiembroValor = "IdEntidad"
        Me.uxfndEntidad.MiembroValorSecundario = Nothing
        Me.uxfndEntidad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndEntidad.Name = "uxfndEntidad"
        Me.uxfndEntidad.NombreCampo = Nothing
        Me.uxfndEntidad.NombreCampoMostrar = Nothing
        Me.uxfndEntidad.NombreParametro = Nothing
        Me.uxfndEntidad.NombreParametroFiltrado = Nothing
        Me.uxfndEntidad.ProcSelect = "up_cf_Entidades_Select"
        Me.uxfndEntidad.Size = New System.Drawing.Size(583, 24)
        Me.uxfndEntidad.TabIndex = 2
        Me.uxfndEntidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndEntidad.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TextoLibre
        '
        'uxnudPorcentaje
        '
        Me.uxnudPorcentaje.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxnudPorcentaje.AutoCubrir = False
        Me.uxnudPorcentaje.AutoGuardar = False
        Me.uxnudPorcentaje.BackColor = System.Drawing.Color.Transparent
        Me.uxnudPorcentaje.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudPorcentaje.DecimalPlaces = 2
        Me.uxnudPorcentaje.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxnudPorcentaje.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Ninguno
        Me.uxnudPorcentaje.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudPorcentaje.Label.AutoSize = True
        Me.uxnudPorcentaje.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudPorcentaje.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudPorcentaje.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudPorcentaje.Label.Name = "uxlblEtiqueta"
        Me.uxnudPorcentaje.Label.Size = New System.Drawing.Size(47, 13)
        Me.uxnudPorcentaje.Label.TabIndex = 0
        Me.uxnudPorcentaje.Label.Text = "% tarifa"
        Me.uxnudPorcentaje.Location = New System.Drawing.Point(619, 55)
        Me.uxnudPorcentaje.MargenPanelControles = -60
        Me.uxnudPorcentaje.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudPorcentaje.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.uxnudPorcentaje.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudPorcentaje.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudPorcentaje.Name = "uxnudPorcentaje"
        Me.uxnudPorcentaje.NombreCampo = Nothing
        Me.uxnudPorcentaje.NombreParametro = Nothing
        Me.uxnudPorcentaje.Size = New System.Drawing.Size(118, 24)
        Me.uxnudPorcentaje.TabIndex = 3
        Me.uxnudPorcentaje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudPorcentaje.ThousandsSeparator = False
        Me.uxnudPorcentaje.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxbtnAñadir
        '
        Me.uxbtnAñadir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadir.Location = New System.Drawing.Point(743, 82)
        Me.uxbtnAñadir.Name = "uxbtnAñadir"
        Me.uxbtnAñadir.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnAñadir.TabIndex = 5
        Me.uxbtnAñadir.Tag = "Anadir16"
        Me.uxbtnAñadir.UseVisualStyleBackColor = True
        '
        'uxbtnModificar
        '
        Me.uxbtnModificar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificar.Location = New System.Drawing.Point(743, 116)
        Me.uxbtnModificar.Name = "uxbtnModificar"
        Me.uxbtnModificar.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnModificar.TabIndex = 6
        Me.uxbtnModificar.Tag = "Modificar16"
        Me.uxbtnModificar.UseVisualStyleBackColor = True
        '
        'uxbtnEliminar
        '
        Me.uxbtnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminar.Location = New System.Drawing.Point(743, 150)
        Me.uxbtnEliminar.Name = "uxbtnEliminar"
        Me.uxbtnEliminar.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnEliminar.TabIndex = 7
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdTarifaFacturacionProveedor, Me.uxColumnIdTipoTarifaFacturacion, Me.uxColumnIdEntidad, Me.uxColumnEntidad, Me.uxColumnPorcentaje})
        Me.uxgrd.Location = New System.Drawing.Point(12, 82)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.RowHeadersWidth = 22
        Me.uxgrd.Size = New System.Drawing.Size(725, 410)
        Me.uxgrd.TabIndex = 4
        '
        'uxColumnIdTarifaFacturacionProveedor
        '
        Me.uxColumnIdTarifaFacturacionProveedor.DataPropertyName = "IdTarifaFacturacionProveedor"
        Me.uxColumnIdTarifaFacturacionProveedor.HeaderText = "IdTarifaFacturacionProveedor"
        Me.uxColumnIdTarifaFacturacionProveedor.Name = "uxColumnIdTarifaFacturacionProveedor"
        Me.uxColumnIdTarifaFacturacionProveedor.ReadOnly = True
        Me.uxColumnIdTarifaFacturacionProveedor.Visible = False
        '
        'uxColumnIdTipoTarifaFacturacion
        '
        Me.uxColumnIdTipoTarifaFacturacion.DataPropertyName = "IdTipoTarifaFacturacion"
        Me.uxColumnIdTipoTarifaFacturacion.HeaderText = "IdTipoTarifaFacturacion"
        Me.uxColumnIdTipoTarifaFacturacion.Name = "uxColumnIdTipoTarifaFacturacion"
        Me.uxColumnIdTipoTarifaFacturacion.ReadOnly = True
        Me.uxColumnIdTipoTarifaFacturacion.Visible = False
        '
        'uxColumnIdEntidad
        '
        Me.uxColumnIdEntidad.DataPropertyName = "IdEntidad"
        Me.uxColumnIdEntidad.HeaderText = "IdEntidad"
        Me.uxColumnIdEntidad.Name = "uxColumnIdEntidad"
        Me.uxColumnIdEntidad.ReadOnly = True
        Me.uxColumnIdEntidad.Visible = False
        '
        'uxColumnEntidad
        '
        Me.uxColumnEntidad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnEntidad.DataPropertyName = "Entidad"
        Me.uxColumnEntidad.HeaderText = "Entidad"
        Me.uxColumnEntidad.Name = "uxColumnEntidad"
        Me.uxColumnEntidad.ReadOnly = True
        '
        'uxColumnPorcentaje
        '
        Me.uxColumnPorcentaje.DataPropertyName = "Porcentaje"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N2"
        Me.uxColumnPorcentaje.DefaultCellStyle = DataGridViewCellStyle9
        Me.uxColumnPorcentaje.HeaderText = "Porcentaje %"
        Me.uxColumnPorcentaje.Name = "uxColumnPorcentaje"
        Me.uxColumnPorcentaje.ReadOnly = True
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
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'FacturacionTarifasNuevoModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoCubrir = False
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(792, 573)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "CopiaFacturacionTarifasModiForm"
        Me.NombreId = "@IdPrueba"
        Me.NombreIdRegistro = "IdPrueba"
        Me.ProcDelete = "up_fx_Prueba_Delete"
        Me.ProcInsert = "up_fx_Prueba_Insert"
        Me.ProcSelect = "up_fx_Prueba_Select"
        Me.ProcUpdate = "up_fx_Prueba_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "DineroVerde16"
        Me.Text = "Añadir / modificar tarifas"
        Me.TipoAccesoDatos = Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.ListaYDetalle
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbTipoEntidad As Recursos.LabelCombo
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxnudPorcentaje As Recursos.LabelNumeric
    Friend WithEvents uxfndEntidad As Recursos.LabelBuscar
    Friend WithEvents uxbtnEliminar As System.Windows.Forms.Button
    Friend WithEvents uxbtnAñadir As System.Windows.Forms.Button
    Friend WithEvents uxbtnModificar As System.Windows.Forms.Button
    Friend WithEvents uxColumnIdTarifaFacturacionProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoTarifaFacturacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdEntidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEntidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPorcentaje As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxnudPorcentajeGeneral As Recursos.LabelNumeric

End Class
