<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CurriculumsAsignaModiForm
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
        Dim ParametroGuardar1 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ParametroGuardar2 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ParametroGuardar3 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ParametroGuardar4 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxfndPropietario = New Recursos.LabelBuscar()
        Me.uxbtnBuscar = New System.Windows.Forms.Button()
        Me.uxtxtNombre = New Recursos.LabelText()
        Me.uxPanelAsignacionPropietarios = New Recursos.PanelAsignacion()
        Me.uxColumnIdCurriculumPropietario = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnIdPropietario = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnIdTipoPropietario = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnPropietario = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnIdPropietarioDisponible = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnIdTipoPropietarioDisponible = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnPropietarioDisponible = New System.Windows.Forms.DataGridViewColumn()
        Me.uxcmbTipoPropietario = New Recursos.LabelCombo()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(560, 555)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 0
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        Me.uxbtnGuardar.Visible = False
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(626, 555)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 1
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
        Me.uxgbx.Controls.Add(Me.uxfndPropietario)
        Me.uxgbx.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Controls.Add(Me.uxPanelAsignacionPropietarios)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoPropietario)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(680, 582)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Registros"
        '
        'uxfndPropietario
        '
        Me.uxfndPropietario.AnchoListBox = 0
        Me.uxfndPropietario.AutoCargarDatos = True
        Me.uxfndPropietario.AutoCubrir = False
        Me.uxfndPropietario.AutoGuardar = False
        Me.uxfndPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario.Buscador = True
        Me.uxfndPropietario.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.LiveSearch
        Me.uxfndPropietario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndPropietario.ControlEnlazado = Nothing
        Me.uxfndPropietario.DataTable = Nothing
        Me.uxfndPropietario.Estilo = Recursos.LabelBase.EstiloControl.Vertical
        Me.uxfndPropietario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Std
        Me.uxfndPropietario.Habilitado = True
        Me.uxfndPropietario.Label.AutoSize = True
        Me.uxfndPropietario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxfndPropietario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndPropietario.Label.Name = "uxlblEtiqueta"
        Me.uxfndPropietario.Label.Size = New System.Drawing.Size(47, 13)
        Me.uxfndPropietario.Label.TabIndex = 0
        Me.uxfndPropietario.Label.Text = "Registro"
        Me.uxfndPropietario.Location = New System.Drawing.Point(330, 41)
        Me.uxfndPropietario.MargenPanelControles = -50
        Me.uxfndPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndPropietario.MiembroMostrar = "Nombre"
        Me.uxfndPropietario.MiembroValor = "Id"
        Me.uxfndPropietario.MiembroValorSecundario = Nothing
        Me.uxfndPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndPropietario.Name = "uxfndPropietario"
        Me.uxfndPropietario.NombreCampo = "@IdPropietario"
        Me.uxfndPropietario.NombreCampoMostrar = "@Nombre"
        Me.uxfndPropietario.NombreParametro = "@IdPropietario"
        Me.uxfndPropietario.NombreParametroFiltrado = "@Nombre"
        Me.uxfndPropietario.ProcSelect = "@up_Propietarios_Select"
        Me.uxfndPropietario.Size = New System.Drawing.Size(269, 24)
        Me.uxfndPropietario.TabIndex = 1
        Me.uxfndPropietario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndPropietario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(613, 20)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscar.TabIndex = 3
        Me.uxbtnBuscar.Tag = "Buscar"
        Me.uxbtnBuscar.Text = "Buscar"
        Me.uxbtnBuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxbtnBuscar.UseVisualStyleBackColor = True
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.AutoCubrir = False
        Me.uxtxtNombre.AutoGuardar = False
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.Vertical
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Std
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(81, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre registro"
        Me.uxtxtNombre.Location = New System.Drawing.Point(15, 41)
        Me.uxtxtNombre.MargenPanelControles = -30
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(301, 24)
        Me.uxtxtNombre.TabIndex = 2
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxPanelAsignacionPropietarios
        '
        Me.uxPanelAsignacionPropietarios.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxPanelAsignacionPropietarios.BackColor = System.Drawing.Color.Transparent
        Me.uxPanelAsignacionPropietarios.BotonesAsignacion = Recursos.PanelAsignacion.VisibilidadBotones.Todos
        Me.uxPanelAsignacionPropietarios.Button = Me.uxbtnBuscar
        Me.uxPanelAsignacionPropietarios.CampoIdAsignados = "IdCurriculumPropietario"
        Me.uxPanelAsignacionPropietarios.ColorFondoAsignados = System.Drawing.SystemColors.AppWorkspace
        Me.uxPanelAsignacionPropietarios.ColorFondoDisponibles = System.Drawing.SystemColors.AppWorkspace
        Me.uxPanelAsignacionPropietarios.ColumnaIntegridadReferencial = "IdPropietario"
        Me.uxPanelAsignacionPropietarios.ColumnasGridAsignados.Add(Me.uxColumnIdCurriculumPropietario)
        Me.uxPanelAsignacionPropietarios.ColumnasGridAsignados.Add(Me.uxColumnIdPropietario)
        Me.uxPanelAsignacionPropietarios.ColumnasGridAsignados.Add(Me.uxColumnIdTipoPropietario)
        Me.uxPanelAsignacionPropietarios.ColumnasGridAsignados.Add(Me.uxColumnPropietario)
        Me.uxPanelAsignacionPropietarios.ColumnasGridDisponibles.Add(Me.uxColumnIdPropietarioDisponible)
        Me.uxPanelAsignacionPropietarios.ColumnasGridDisponibles.Add(Me.uxColumnIdTipoPropietarioDisponible)
        Me.uxPanelAsignacionPropietarios.ColumnasGridDisponibles.Add(Me.uxColumnPropietarioDisponible)
        Me.uxPanelAsignacionPropietarios.Cursor = System.Windows.Forms.Cursors.Default
        Me.uxPanelAsignacionPropietarios.DataTableAsignados = Nothing
        Me.uxPanelAsignacionPropietarios.DataTableDisponibles = Nothing
        Me.uxPanelAsignacionPropietarios.GridAsignadosAutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.uxPanelAsignacionPropietarios.GridAsignadosColumnSortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxPanelAsignacionPropietarios.GridAsignadosMinimunWidth = 0
        Me.uxPanelAsignacionPropietarios.GridDisponiblesAutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.uxPanelAsignacionPropietarios.GridDisponiblesColumnSortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxPanelAsignacionPropietarios.GridDisponiblesMinimunWidth = 0
        Me.uxPanelAsignacionPropietarios.Location = New System.Drawing.Point(15, 81)
        Me.uxPanelAsignacionPropietarios.MinimumSize = New System.Drawing.Size(246, 330)
        Me.uxPanelAsignacionPropietarios.Name = "uxPanelAsignacionPropietarios"
        Me.uxPanelAsignacionPropietarios.ParametroIdAsignados = "@IdCurriculumPropietario"
        ParametroGuardar1.NombreColumna = "IdCurriculum"
        ParametroGuardar1.NombreParametro = "@IdCurriculum"
        ParametroGuardar1.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar1.ValorPorDefecto = ""
        ParametroGuardar2.NombreColumna = "IdTipoPropietario"
        ParametroGuardar2.NombreParametro = "@IdTipoPropietario"
        ParametroGuardar2.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar2.ValorPorDefecto = ""
        ParametroGuardar3.NombreColumna = "IdPropietario"
        ParametroGuardar3.NombreParametro = "@IdPropietario"
        ParametroGuardar3.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar3.ValorPorDefecto = ""
        ParametroGuardar4.NombreColumna = "IdIdentidad"
        ParametroGuardar4.NombreParametro = "@IdIdentidad"
        ParametroGuardar4.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar4.ValorPorDefecto = ""
        Me.uxPanelAsignacionPropietarios.ParametrosGuardar.Add(ParametroGuardar1)
        Me.uxPanelAsignacionPropietarios.ParametrosGuardar.Add(ParametroGuardar2)
        Me.uxPanelAsignacionPropietarios.ParametrosGuardar.Add(ParametroGuardar3)
        Me.uxPanelAsignacionPropietarios.ParametrosGuardar.Add(ParametroGuardar4)
        Me.uxPanelAsignacionPropietarios.ParametrosSelectAsignados.Add(New System.Data.SqlClient.SqlParameter("@IdCurriculum", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxPanelAsignacionPropietarios.ParametrosSelectAsignados.Add(New System.Data.SqlClient.SqlParameter("@IdTipoPropietario", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxPanelAsignacionPropietarios.ParametrosSelectDisponibles.Add(New System.Data.SqlClient.SqlParameter("@IdTipoPropietario", System.Data.SqlDbType.Int))
        Me.uxPanelAsignacionPropietarios.ParametrosSelectDisponibles.Add(New System.Data.SqlClient.SqlParameter("@Nombre", CType("", Object)))
        Me.uxPanelAsignacionPropietarios.ParametrosSelectDisponibles.Add(New System.Data.SqlClient.SqlParameter("@IdPropietario", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, ""))
        Me.uxPanelAsignacionPropietarios.ProcDeleteAsignados = "up_Curriculums_Propietarios_Delete"
        Me.uxPanelAsignacionPropietarios.ProcInsertAsignados = "up_Curriculums_Propietarios_Insert"
        Me.uxPanelAsignacionPropietarios.ProcSelectAsignados = "up_Curriculums_Propietarios_Select"
        Me.uxPanelAsignacionPropietarios.ProcSelectDisponibles = "up_CurriculumsTiposPropietariosDatos_Select"
        Me.uxPanelAsignacionPropietarios.Size = New System.Drawing.Size(658, 480)
        Me.uxPanelAsignacionPropietarios.TabIndex = 4
        '
        'uxColumnIdCurriculumPropietario
        '
        Me.uxColumnIdCurriculumPropietario.DataPropertyName = "IdCurriculumPropietario"
        Me.uxColumnIdCurriculumPropietario.HeaderText = "IdCurriculumPropietario"
        Me.uxColumnIdCurriculumPropietario.Name = "uxColumnIdCurriculumPropietario"
        Me.uxColumnIdCurriculumPropietario.Visible = False
        '
        'uxColumnIdPropietario
        '
        Me.uxColumnIdPropietario.DataPropertyName = "IdPropietario"
        Me.uxColumnIdPropietario.HeaderText = "IdPropietario"
        Me.uxColumnIdPropietario.Name = "uxColumnIdPropietario"
        Me.uxColumnIdPropietario.Visible = False
        '
        'uxColumnIdTipoPropietario
        '
        Me.uxColumnIdTipoPropietario.DataPropertyName = "IdTipoPropietario"
        Me.uxColumnIdTipoPropietario.HeaderText = "IdTipoPropietario"
        Me.uxColumnIdTipoPropietario.Name = "uxColumnIdTipoPropietario"
        Me.uxColumnIdTipoPropietario.Visible = False
        '
        'uxColumnPropietario
        '
        Me.uxColumnPropietario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnPropietario.DataPropertyName = "Propietario"
        Me.uxColumnPropietario.HeaderText = "Registro"
        Me.uxColumnPropietario.Name = "uxColumnPropietario"
        Me.uxColumnPropietario.Width = 200
        '
        'uxColumnIdPropietarioDisponible
        '
        Me.uxColumnIdPropietarioDisponible.DataPropertyName = "IdPropietario"
        Me.uxColumnIdPropietarioDisponible.HeaderText = "IdPropietario"
        Me.uxColumnIdPropietarioDisponible.Name = "uxColumnIdPropietarioDisponible"
        Me.uxColumnIdPropietarioDisponible.Visible = False
        '
        'uxColumnIdTipoPropietarioDisponible
        '
        Me.uxColumnIdTipoPropietarioDisponible.DataPropertyName = "IdTipoPropietario"
        Me.uxColumnIdTipoPropietarioDisponible.HeaderText = "IdTipoPropietario"
        Me.uxColumnIdTipoPropietarioDisponible.Name = "uxColumnIdTipoPropietarioDisponible"
        Me.uxColumnIdTipoPropietarioDisponible.Visible = False
        '
        'uxColumnPropietarioDisponible
        '
        Me.uxColumnPropietarioDisponible.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnPropietarioDisponible.DataPropertyName = "Propietario"
        Me.uxColumnPropietarioDisponible.HeaderText = "Registro"
        Me.uxColumnPropietarioDisponible.Name = "uxColumnPropietarioDisponible"
        Me.uxColumnPropietarioDisponible.Width = 200
        '
        'uxcmbTipoPropietario
        '
        Me.uxcmbTipoPropietario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoPropietario.AutoCargarDatos = True
        Me.uxcmbTipoPropietario.AutoCubrir = False
        Me.uxcmbTipoPropietario.AutoGuardar = False
        Me.uxcmbTipoPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoPropietario.Estilo = Recursos.LabelBase.EstiloControl.Vertical
        Me.uxcmbTipoPropietario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Std
        Me.uxcmbTipoPropietario.Label.AutoSize = True
        Me.uxcmbTipoPropietario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoPropietario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoPropietario.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoPropietario.Label.Size = New System.Drawing.Size(72, 13)
        Me.uxcmbTipoPropietario.Label.TabIndex = 0
        Me.uxcmbTipoPropietario.Label.Text = "Tipo de menú"
        Me.uxcmbTipoPropietario.Location = New System.Drawing.Point(15, 17)
        Me.uxcmbTipoPropietario.MargenPanelControles = -30
        Me.uxcmbTipoPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoPropietario.MiembroMostrar = "Nombre"
        Me.uxcmbTipoPropietario.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoPropietario.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.String
        Me.uxcmbTipoPropietario.Name = "uxcmbTipoPropietario"
        Me.uxcmbTipoPropietario.NombreCampo = "IdTipoPropietario"
        Me.uxcmbTipoPropietario.NombreParametro = "@IdTipoPropietario"
        Me.uxcmbTipoPropietario.ProcSelect = "up_CurriculumsTiposPropietarios_Select"
        Me.uxcmbTipoPropietario.SeleccionarSiempre = True
        Me.uxcmbTipoPropietario.Size = New System.Drawing.Size(301, 24)
        Me.uxcmbTipoPropietario.TabIndex = 0
        Me.uxcmbTipoPropietario.UsarComboEscribe = True
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'CurriculumsAsignaModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoCubrir = False
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(691, 613)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "CurriculumsAsignaModiForm"
        Me.NombreId = "@IdCurriculum"
        Me.NombreIdRegistro = "IdCurriculum"
        Me.ProcDelete = "up_Curriculums_Propietarios_Delete"
        Me.ProcInsert = "up_Curriculums_Propietarios_Insert"
        Me.ProcSelect = "up_Curriculums_Propietarios_Select"
        Me.ProcUpdate = "up_Curriculums_Propietarios_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Presupuesto16"
        Me.Text = "Asignar registros al curriculum"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbTipoPropietario As Recursos.LabelCombo
    Friend WithEvents uxPanelAsignacionPropietarios As Recursos.PanelAsignacion
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxbtnBuscar As System.Windows.Forms.Button
    Friend WithEvents uxColumnIdPropietario As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnPropietario As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnPropietarioDisponible As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnIdCurriculumPropietario As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnIdPropietarioDisponible As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnIdTipoPropietarioDisponible As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnIdTipoPropietario As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxfndPropietario As Recursos.LabelBuscar

End Class
