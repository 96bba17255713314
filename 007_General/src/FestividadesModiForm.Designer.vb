<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FestividadesModiForm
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
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxgrdLugares = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdFestividadLugar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdPais = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdComunidadAutonoma = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdLocalidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxbtnSociedadEliminar = New System.Windows.Forms.Button()
        Me.uxbtnSociedadNuevo = New System.Windows.Forms.Button()
        Me.uxfndLugar = New Recursos.LabelBuscar()
        Me.uxcmbTipo = New Recursos.LabelCombo()
        Me.uxpckFecha = New Recursos.LabelDate()
        Me.uxtxtDescripcion = New Recursos.LabelText()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxgrdLugares, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(401, 415)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(467, 415)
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
        Me.uxgbx.Controls.Add(Me.uxgrdLugares)
        Me.uxgbx.Controls.Add(Me.uxbtnSociedadEliminar)
        Me.uxgbx.Controls.Add(Me.uxbtnSociedadNuevo)
        Me.uxgbx.Controls.Add(Me.uxfndLugar)
        Me.uxgbx.Controls.Add(Me.uxcmbTipo)
        Me.uxgbx.Controls.Add(Me.uxpckFecha)
        Me.uxgbx.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(521, 405)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la festividad"
        '
        'uxgrdLugares
        '
        Me.uxgrdLugares.AllowUserToAddRows = False
        Me.uxgrdLugares.AllowUserToDeleteRows = False
        Me.uxgrdLugares.AllowUserToResizeRows = False
        Me.uxgrdLugares.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdLugares.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdLugares.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.uxgrdLugares.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdFestividadLugar, Me.uxColumnIdPais, Me.uxColumnIdComunidadAutonoma, Me.uxColumnIdLocalidad, Me.uxColumnNombre})
        Me.uxgrdLugares.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdLugares.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdLugares.Location = New System.Drawing.Point(15, 137)
        Me.uxgrdLugares.Name = "uxgrdLugares"
        Me.uxgrdLugares.ReadOnly = True
        Me.uxgrdLugares.RowHeadersWidth = 10
        Me.uxgrdLugares.Size = New System.Drawing.Size(499, 259)
        Me.uxgrdLugares.TabIndex = 6
        '
        'uxColumnIdFestividadLugar
        '
        Me.uxColumnIdFestividadLugar.DataPropertyName = "IdFestividadLugar"
        Me.uxColumnIdFestividadLugar.HeaderText = "IdFestividadLugar"
        Me.uxColumnIdFestividadLugar.Name = "uxColumnIdFestividadLugar"
        Me.uxColumnIdFestividadLugar.ReadOnly = True
        Me.uxColumnIdFestividadLugar.Visible = False
        '
        'uxColumnIdPais
        '
        Me.uxColumnIdPais.DataPropertyName = "IdPais"
        Me.uxColumnIdPais.HeaderText = "IdPais"
        Me.uxColumnIdPais.Name = "uxColumnIdPais"
        Me.uxColumnIdPais.ReadOnly = True
        Me.uxColumnIdPais.Visible = False
        '
        'uxColumnIdComunidadAutonoma
        '
        Me.uxColumnIdComunidadAutonoma.DataPropertyName = "IdComunidadAutonoma"
        Me.uxColumnIdComunidadAutonoma.HeaderText = "IdComunidadAutonoma"
        Me.uxColumnIdComunidadAutonoma.Name = "uxColumnIdComunidadAutonoma"
        Me.uxColumnIdComunidadAutonoma.ReadOnly = True
        Me.uxColumnIdComunidadAutonoma.Visible = False
        '
        'uxColumnIdLocalidad
        '
        Me.uxColumnIdLocalidad.DataPropertyName = "IdLocalidad"
        Me.uxColumnIdLocalidad.HeaderText = "IdLocalidad"
        Me.uxColumnIdLocalidad.Name = "uxColumnIdLocalidad"
        Me.uxColumnIdLocalidad.ReadOnly = True
        Me.uxColumnIdLocalidad.Visible = False
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.Width = 340
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxbtnSociedadEliminar
        '
        Me.uxbtnSociedadEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSociedadEliminar.Location = New System.Drawing.Point(491, 107)
        Me.uxbtnSociedadEliminar.Name = "uxbtnSociedadEliminar"
        Me.uxbtnSociedadEliminar.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnSociedadEliminar.TabIndex = 5
        Me.uxbtnSociedadEliminar.Tag = "CheckNo16"
        Me.uxbtnSociedadEliminar.UseVisualStyleBackColor = True
        '
        'uxbtnSociedadNuevo
        '
        Me.uxbtnSociedadNuevo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSociedadNuevo.Location = New System.Drawing.Point(461, 107)
        Me.uxbtnSociedadNuevo.Name = "uxbtnSociedadNuevo"
        Me.uxbtnSociedadNuevo.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnSociedadNuevo.TabIndex = 4
        Me.uxbtnSociedadNuevo.Tag = "Anadir16"
        Me.uxbtnSociedadNuevo.UseVisualStyleBackColor = True
        '
        'uxfndLugar
        '
        Me.uxfndLugar.AnchoListBox = 0
        Me.uxfndLugar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndLugar.AutoCargarDatos = True
        Me.uxfndLugar.AutoCubrir = False
        Me.uxfndLugar.AutoGuardar = False
        Me.uxfndLugar.BackColor = System.Drawing.Color.Transparent
        Me.uxfndLugar.Buscador = True
        Me.uxfndLugar.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Automatico
        Me.uxfndLugar.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndLugar.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndLugar.ControlEnlazado = Nothing
        Me.uxfndLugar.DataTable = Nothing
        Me.uxfndLugar.DevolverNulos = True
        Me.uxfndLugar.EscrituraLibre = True
        Me.uxfndLugar.Estilo = Recursos.LabelBase.EstiloControl.Obligatorio
        Me.uxfndLugar.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Horizontal
        Me.uxfndLugar.Habilitado = True
        Me.uxfndLugar.IgnorarAcentos = False
        Me.uxfndLugar.Label.AutoSize = True
        Me.uxfndLugar.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndLugar.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndLugar.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndLugar.Label.Name = "uxlblEtiqueta"
        Me.uxfndLugar.Label.Size = New System.Drawing.Size(34, 13)
        Me.uxfndLugar.Label.TabIndex = 0
        Me.uxfndLugar.Label.Text = "Lugar"
        Me.uxfndLugar.Location = New System.Drawing.Point(15, 93)
        Me.uxfndLugar.MargenPanelControles = 0
        Me.uxfndLugar.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndLugar.MiembroFiltrar = Nothing
        Me.uxfndLugar.MiembroMostrar = "Nombre"
        Me.uxfndLugar.MiembroValor = "IdPais"
        Me.uxfndLugar.MiembroValorSecundario = Nothing
        Me.uxfndLugar.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndLugar.Name = "uxfndLugar"
        Me.uxfndLugar.NombreCampo = "IdPais"
        Me.uxfndLugar.NombreCampoMostrar = "NombrePais"
        Me.uxfndLugar.NombreParametro = "@IdPais"
        Me.uxfndLugar.NombreParametroFiltrado = "@Nombre"
        Me.uxfndLugar.ProcSelect = "up_Paises_Select"
        Me.uxfndLugar.Size = New System.Drawing.Size(440, 44)
        Me.uxfndLugar.TabIndex = 3
        Me.uxfndLugar.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndLugar.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cualquiera
        '
        'uxcmbTipo
        '
        Me.uxcmbTipo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipo.AutoCargarDatos = True
        Me.uxcmbTipo.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Horizontal
        Me.uxcmbTipo.FormularioLink = Nothing
        Me.uxcmbTipo.Label.AutoSize = True
        Me.uxcmbTipo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipo.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipo.Label.Size = New System.Drawing.Size(28, 13)
        Me.uxcmbTipo.Label.TabIndex = 0
        Me.uxcmbTipo.Label.Text = "Tipo"
        Me.uxcmbTipo.Location = New System.Drawing.Point(233, 31)
        Me.uxcmbTipo.MargenPanelControles = -50
        Me.uxcmbTipo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipo.MiembroMostrar = "Nombre"
        Me.uxcmbTipo.MiembroValor = "IdTipo"
        Me.uxcmbTipo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Id
        Me.uxcmbTipo.Name = "uxcmbTipo"
        Me.uxcmbTipo.NombreCampo = "IdTipo"
        Me.uxcmbTipo.NombreParametro = "@IdTipo"
        Me.uxcmbTipo.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "17"))
        Me.uxcmbTipo.ProcSelect = "up_TiposCerrados_Select"
        Me.uxcmbTipo.Size = New System.Drawing.Size(281, 24)
        Me.uxcmbTipo.TabIndex = 1
        Me.uxcmbTipo.UsarComboEscribe = True
        '
        'uxpckFecha
        '
        Me.uxpckFecha.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFecha.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Hoy
        Me.uxpckFecha.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckFecha.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Horizontal
        Me.uxpckFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFecha.Label.AutoSize = True
        Me.uxpckFecha.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFecha.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFecha.Label.Name = "uxlblEtiqueta"
        Me.uxpckFecha.Label.Size = New System.Drawing.Size(37, 13)
        Me.uxpckFecha.Label.TabIndex = 0
        Me.uxpckFecha.Label.Text = "Fecha"
        Me.uxpckFecha.Location = New System.Drawing.Point(15, 31)
        Me.uxpckFecha.MargenPanelControles = -50
        Me.uxpckFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFecha.Name = "uxpckFecha"
        Me.uxpckFecha.NombreCampo = "Fecha"
        Me.uxpckFecha.NombreParametro = "@Fecha"
        Me.uxpckFecha.ShowCheckBox = False
        Me.uxpckFecha.Size = New System.Drawing.Size(158, 24)
        Me.uxpckFecha.TabIndex = 0
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtDescripcion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Horizontal
        Me.uxtxtDescripcion.Formato = Nothing
        Me.uxtxtDescripcion.Label.AutoSize = True
        Me.uxtxtDescripcion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDescripcion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcion.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxtxtDescripcion.Label.TabIndex = 0
        Me.uxtxtDescripcion.Label.Text = "Descripción"
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(15, 55)
        Me.uxtxtDescripcion.MargenPanelControles = -50
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = "Descripcion"
        Me.uxtxtDescripcion.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(499, 24)
        Me.uxtxtDescripcion.TabIndex = 2
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cualquiera
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'FestividadesModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(532, 473)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.Controls.Add(Me.uxgbx)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "FestividadesModiForm"
        Me.NombreId = "@IdFestividad"
        Me.NombreIdRegistro = "IdFestividad"
        Me.ProcDelete = "up_Festividades_Delete"
        Me.ProcInsert = "up_Festividades_Insert"
        Me.ProcSelect = "up_Festividades_Select"
        Me.ProcUpdate = "up_Festividades_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Calendario16"
        Me.Text = "Añadir / modificar festividades"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        CType(Me.uxgrdLugares, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbTipo As Recursos.LabelCombo
    Friend WithEvents uxpckFecha As Recursos.LabelDate
    Friend WithEvents uxtxtDescripcion As Recursos.LabelText
    Protected WithEvents uxfndLugar As Recursos.LabelBuscar
    Friend WithEvents uxgrdLugares As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnIdFestividadLugar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPais As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdComunidadAutonoma As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdLocalidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxbtnSociedadEliminar As System.Windows.Forms.Button
    Friend WithEvents uxbtnSociedadNuevo As System.Windows.Forms.Button

End Class
