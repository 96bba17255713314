<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZonasModiForm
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
        Dim CustomTableRow1 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow2 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow3 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow4 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ParametroGuardar1 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim ParametroGuardar2 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim ParametroGuardar3 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim ParametroGuardar4 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim ParametroGuardar5 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxcmbTipoZona = New Recursos.LabelCombo
        Me.uxGroupBox = New System.Windows.Forms.GroupBox
        Me.uxcmbTipo = New Recursos.LabelCombo
        Me.uxtxtNombreFiltro = New Recursos.LabelText
        Me.uxPanelAsignacionZonas = New Recursos.PanelAsignacion
        Me.uxColumnIdZonaAsociada = New System.Windows.Forms.DataGridViewColumn
        Me.uxColumnIdZona = New System.Windows.Forms.DataGridViewColumn
        Me.uxColumnTipo = New System.Windows.Forms.DataGridViewColumn
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewColumn
        Me.uxColumnPrefijo = New System.Windows.Forms.DataGridViewColumn
        Me.uxColumnCodigo = New System.Windows.Forms.DataGridViewColumn
        Me.uxColumnIdPais = New System.Windows.Forms.DataGridViewColumn
        Me.uxColumnIdComunidad = New System.Windows.Forms.DataGridViewColumn
        Me.uxColumnIdProvincia = New System.Windows.Forms.DataGridViewColumn
        Me.uxColumnIdTipo = New System.Windows.Forms.DataGridViewColumn
        Me.uxColumnTipoD = New System.Windows.Forms.DataGridViewColumn
        Me.uxColumnNombreD = New System.Windows.Forms.DataGridViewColumn
        Me.uxColumnPrefijoD = New System.Windows.Forms.DataGridViewColumn
        Me.uxColumnCodigoD = New System.Windows.Forms.DataGridViewColumn
        Me.uxColumnIdPaisD = New System.Windows.Forms.DataGridViewColumn
        Me.uxColumnIdComunidadD = New System.Windows.Forms.DataGridViewColumn
        Me.uxColumnIdProvinciaD = New System.Windows.Forms.DataGridViewColumn
        Me.uxColumnIdTipoD = New System.Windows.Forms.DataGridViewColumn
        Me.uxtxtObservaciones = New Recursos.LabelText
        Me.uxtxtPrefijo = New Recursos.LabelText
        Me.uxtxtCodigo = New Recursos.LabelText
        Me.uxtxtNombre = New Recursos.LabelText
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.uxGroupBox.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(354, 603)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(420, 603)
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
        Me.uxgbx.Controls.Add(Me.uxcmbTipoZona)
        Me.uxgbx.Controls.Add(Me.uxGroupBox)
        Me.uxgbx.Controls.Add(Me.uxtxtObservaciones)
        Me.uxgbx.Controls.Add(Me.uxtxtPrefijo)
        Me.uxgbx.Controls.Add(Me.uxtxtCodigo)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(474, 627)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la zona geográfica"
        '
        'uxcmbTipoZona
        '
        Me.uxcmbTipoZona.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoZona.AutoCargarDatos = True
        Me.uxcmbTipoZona.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoZona.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoZona.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoZona.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoZona.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoZona.Label.AutoSize = True
        Me.uxcmbTipoZona.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoZona.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoZona.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoZona.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoZona.Label.Size = New System.Drawing.Size(28, 13)
        Me.uxcmbTipoZona.Label.TabIndex = 0
        Me.uxcmbTipoZona.Label.Text = "Tipo"
        Me.uxcmbTipoZona.Location = New System.Drawing.Point(23, 41)
        Me.uxcmbTipoZona.MargenPanelControles = -50
        Me.uxcmbTipoZona.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoZona.MiembroMostrar = "Nombre"
        Me.uxcmbTipoZona.MiembroValor = "IdTipo"
        Me.uxcmbTipoZona.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoZona.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbTipoZona.Name = "uxcmbTipoZona"
        Me.uxcmbTipoZona.NombreCampo = "IdTipo"
        Me.uxcmbTipoZona.NombreParametro = "@IdTipo"
        Me.uxcmbTipoZona.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "6"))
        Me.uxcmbTipoZona.ProcSelect = "up_Tipos_Select"
        Me.uxcmbTipoZona.Size = New System.Drawing.Size(428, 24)
        Me.uxcmbTipoZona.TabIndex = 1
        Me.uxcmbTipoZona.UsarComboEscribe = True
        '
        'uxGroupBox
        '
        Me.uxGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBox.Controls.Add(Me.uxcmbTipo)
        Me.uxGroupBox.Controls.Add(Me.uxtxtNombreFiltro)
        Me.uxGroupBox.Controls.Add(Me.uxPanelAsignacionZonas)
        Me.uxGroupBox.Location = New System.Drawing.Point(6, 201)
        Me.uxGroupBox.Name = "uxGroupBox"
        Me.uxGroupBox.Size = New System.Drawing.Size(461, 420)
        Me.uxGroupBox.TabIndex = 5
        Me.uxGroupBox.TabStop = False
        Me.uxGroupBox.Text = "Asociar"
        '
        'uxcmbTipo
        '
        Me.uxcmbTipo.AutoCubrir = False
        Me.uxcmbTipo.AutoGuardar = False
        Me.uxcmbTipo.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipo.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow1.Nombre = "Todos"
        CustomTableRow1.Valor = 0
        CustomTableRow2.Nombre = "País"
        CustomTableRow2.Valor = 1
        CustomTableRow3.Nombre = "Comunidad autónoma"
        CustomTableRow3.Valor = 2
        CustomTableRow4.Nombre = "Provincia"
        CustomTableRow4.Valor = 3
        Me.uxcmbTipo.CustomTable.Add(CustomTableRow1)
        Me.uxcmbTipo.CustomTable.Add(CustomTableRow2)
        Me.uxcmbTipo.CustomTable.Add(CustomTableRow3)
        Me.uxcmbTipo.CustomTable.Add(CustomTableRow4)
        Me.uxcmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipo.Label.AutoSize = True
        Me.uxcmbTipo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipo.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipo.Label.Size = New System.Drawing.Size(28, 13)
        Me.uxcmbTipo.Label.TabIndex = 0
        Me.uxcmbTipo.Label.Text = "Tipo"
        Me.uxcmbTipo.Location = New System.Drawing.Point(11, 17)
        Me.uxcmbTipo.MargenPanelControles = -70
        Me.uxcmbTipo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipo.MiembroMostrar = Nothing
        Me.uxcmbTipo.MiembroValor = Nothing
        Me.uxcmbTipo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbTipo.Name = "uxcmbTipo"
        Me.uxcmbTipo.NombreCampo = Nothing
        Me.uxcmbTipo.NombreParametro = Nothing
        Me.uxcmbTipo.ProcSelect = vbNullString
        Me.uxcmbTipo.Size = New System.Drawing.Size(192, 24)
        Me.uxcmbTipo.TabIndex = 0
        Me.uxcmbTipo.UsarCustomTable = True
        '
        'uxtxtNombreFiltro
        '
        Me.uxtxtNombreFiltro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombreFiltro.AutoCubrir = False
        Me.uxtxtNombreFiltro.AutoGuardar = False
        Me.uxtxtNombreFiltro.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreFiltro.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombreFiltro.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombreFiltro.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtNombreFiltro.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtNombreFiltro.Formato = Nothing
        Me.uxtxtNombreFiltro.Label.AutoSize = True
        Me.uxtxtNombreFiltro.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreFiltro.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombreFiltro.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombreFiltro.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombreFiltro.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombreFiltro.Label.TabIndex = 0
        Me.uxtxtNombreFiltro.Label.Text = "Nombre"
        Me.uxtxtNombreFiltro.Location = New System.Drawing.Point(223, 17)
        Me.uxtxtNombreFiltro.MargenPanelControles = -60
        Me.uxtxtNombreFiltro.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombreFiltro.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombreFiltro.Name = "uxtxtNombreFiltro"
        Me.uxtxtNombreFiltro.NombreCampo = Nothing
        Me.uxtxtNombreFiltro.NombreParametro = Nothing
        Me.uxtxtNombreFiltro.Size = New System.Drawing.Size(222, 24)
        Me.uxtxtNombreFiltro.TabIndex = 1
        Me.uxtxtNombreFiltro.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombreFiltro.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxPanelAsignacionZonas
        '
        Me.uxPanelAsignacionZonas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxPanelAsignacionZonas.BackColor = System.Drawing.Color.Transparent
        Me.uxPanelAsignacionZonas.BotonesAsignacion = Recursos.PanelAsignacion.VisibilidadBotones.BotonesInferiores
        Me.uxPanelAsignacionZonas.Button = Nothing
        Me.uxPanelAsignacionZonas.CampoIdAsignados = "IdZonaAsociada"
        Me.uxPanelAsignacionZonas.CargarDatosAlIniciarAsignados = True
        Me.uxPanelAsignacionZonas.CargarDatosAlIniciarDisponibles = True
        Me.uxPanelAsignacionZonas.ColorFondoAsignados = System.Drawing.SystemColors.AppWorkspace
        Me.uxPanelAsignacionZonas.ColorFondoDisponibles = System.Drawing.SystemColors.AppWorkspace
        Me.uxPanelAsignacionZonas.ColumnaIntegridadReferencial = Nothing
        Me.uxPanelAsignacionZonas.ColumnasGridAsignados.Add(Me.uxColumnIdZonaAsociada)
        Me.uxPanelAsignacionZonas.ColumnasGridAsignados.Add(Me.uxColumnIdZona)
        Me.uxPanelAsignacionZonas.ColumnasGridAsignados.Add(Me.uxColumnTipo)
        Me.uxPanelAsignacionZonas.ColumnasGridAsignados.Add(Me.uxColumnNombre)
        Me.uxPanelAsignacionZonas.ColumnasGridAsignados.Add(Me.uxColumnPrefijo)
        Me.uxPanelAsignacionZonas.ColumnasGridAsignados.Add(Me.uxColumnCodigo)
        Me.uxPanelAsignacionZonas.ColumnasGridAsignados.Add(Me.uxColumnIdPais)
        Me.uxPanelAsignacionZonas.ColumnasGridAsignados.Add(Me.uxColumnIdComunidad)
        Me.uxPanelAsignacionZonas.ColumnasGridAsignados.Add(Me.uxColumnIdProvincia)
        Me.uxPanelAsignacionZonas.ColumnasGridAsignados.Add(Me.uxColumnIdTipo)
        Me.uxPanelAsignacionZonas.ColumnasGridDisponibles.Add(Me.uxColumnTipoD)
        Me.uxPanelAsignacionZonas.ColumnasGridDisponibles.Add(Me.uxColumnNombreD)
        Me.uxPanelAsignacionZonas.ColumnasGridDisponibles.Add(Me.uxColumnPrefijoD)
        Me.uxPanelAsignacionZonas.ColumnasGridDisponibles.Add(Me.uxColumnCodigoD)
        Me.uxPanelAsignacionZonas.ColumnasGridDisponibles.Add(Me.uxColumnIdPaisD)
        Me.uxPanelAsignacionZonas.ColumnasGridDisponibles.Add(Me.uxColumnIdComunidadD)
        Me.uxPanelAsignacionZonas.ColumnasGridDisponibles.Add(Me.uxColumnIdProvinciaD)
        Me.uxPanelAsignacionZonas.ColumnasGridDisponibles.Add(Me.uxColumnIdTipoD)
        Me.uxPanelAsignacionZonas.Cursor = System.Windows.Forms.Cursors.Default
        Me.uxPanelAsignacionZonas.DataTableAsignados = Nothing
        Me.uxPanelAsignacionZonas.DataTableDisponibles = Nothing
        Me.uxPanelAsignacionZonas.GridAsignadosAutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.uxPanelAsignacionZonas.GridAsignadosColumnSortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxPanelAsignacionZonas.GridAsignadosMinimunWidth = 0
        Me.uxPanelAsignacionZonas.GridDisponiblesAutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.uxPanelAsignacionZonas.GridDisponiblesColumnSortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxPanelAsignacionZonas.GridDisponiblesMinimunWidth = 0
        Me.uxPanelAsignacionZonas.Location = New System.Drawing.Point(6, 44)
        Me.uxPanelAsignacionZonas.MinimumSize = New System.Drawing.Size(246, 330)
        Me.uxPanelAsignacionZonas.Name = "uxPanelAsignacionZonas"
        Me.uxPanelAsignacionZonas.ParametroIdAsignados = "@IdZonaAsociada"
        ParametroGuardar1.NombreColumna = "IdPais"
        ParametroGuardar1.NombreParametro = "@IdPais"
        ParametroGuardar1.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar1.ValorPorDefecto = Nothing
        ParametroGuardar2.NombreColumna = "IdZona"
        ParametroGuardar2.NombreParametro = "@IdZona"
        ParametroGuardar2.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar2.ValorPorDefecto = Nothing
        ParametroGuardar3.NombreColumna = "IdComunidad"
        ParametroGuardar3.NombreParametro = "@IdComunidad"
        ParametroGuardar3.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar3.ValorPorDefecto = Nothing
        ParametroGuardar4.NombreColumna = "IdProvincia"
        ParametroGuardar4.NombreParametro = "@IdProvincia"
        ParametroGuardar4.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar4.ValorPorDefecto = Nothing
        ParametroGuardar5.NombreColumna = "IdIdentidad"
        ParametroGuardar5.NombreParametro = "@IdIdentidad"
        ParametroGuardar5.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar5.ValorPorDefecto = Nothing
        Me.uxPanelAsignacionZonas.ParametrosGuardar.Add(ParametroGuardar1)
        Me.uxPanelAsignacionZonas.ParametrosGuardar.Add(ParametroGuardar2)
        Me.uxPanelAsignacionZonas.ParametrosGuardar.Add(ParametroGuardar3)
        Me.uxPanelAsignacionZonas.ParametrosGuardar.Add(ParametroGuardar4)
        Me.uxPanelAsignacionZonas.ParametrosGuardar.Add(ParametroGuardar5)
        Me.uxPanelAsignacionZonas.ProcDeleteAsignados = "up_ZonasAsociadas_Delete"
        Me.uxPanelAsignacionZonas.ProcInsertAsignados = "up_ZonasAsociadas_Insert"
        Me.uxPanelAsignacionZonas.ProcSelectAsignados = "up_ZonasAsociadas_Select_Asignados"
        Me.uxPanelAsignacionZonas.ProcSelectDisponibles = "up_ZonasAsociadas_Select_Disponibles"
        Me.uxPanelAsignacionZonas.Size = New System.Drawing.Size(449, 367)
        Me.uxPanelAsignacionZonas.TabIndex = 2
        '
        'uxColumnIdZonaAsociada
        '
        Me.uxColumnIdZonaAsociada.DataPropertyName = "IdZonaAsociada"
        Me.uxColumnIdZonaAsociada.HeaderText = "IdZonaAsociada"
        Me.uxColumnIdZonaAsociada.Name = "uxColumnIdZonaAsociada"
        Me.uxColumnIdZonaAsociada.Visible = False
        '
        'uxColumnIdZona
        '
        Me.uxColumnIdZona.DataPropertyName = "IdZona"
        Me.uxColumnIdZona.HeaderText = "IdZona"
        Me.uxColumnIdZona.Name = "uxColumnIdZona"
        Me.uxColumnIdZona.Visible = False
        '
        'uxColumnTipo
        '
        Me.uxColumnTipo.DataPropertyName = "Tipo"
        Me.uxColumnTipo.HeaderText = "Tipo"
        Me.uxColumnTipo.Name = "uxColumnTipo"
        Me.uxColumnTipo.Width = 75
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.Width = 200
        '
        'uxColumnPrefijo
        '
        Me.uxColumnPrefijo.DataPropertyName = "Prefijo"
        Me.uxColumnPrefijo.HeaderText = "Prefijo"
        Me.uxColumnPrefijo.Name = "uxColumnPrefijo"
        '
        'uxColumnCodigo
        '
        Me.uxColumnCodigo.DataPropertyName = "Codigo"
        Me.uxColumnCodigo.HeaderText = "Código"
        Me.uxColumnCodigo.Name = "uxColumnCodigo"
        Me.uxColumnCodigo.Width = 75
        '
        'uxColumnIdPais
        '
        Me.uxColumnIdPais.DataPropertyName = "IdPais"
        Me.uxColumnIdPais.HeaderText = "IdPais"
        Me.uxColumnIdPais.Name = "uxColumnIdPais"
        Me.uxColumnIdPais.Visible = False
        '
        'uxColumnIdComunidad
        '
        Me.uxColumnIdComunidad.DataPropertyName = "IdComunidad"
        Me.uxColumnIdComunidad.HeaderText = "IdComunidad"
        Me.uxColumnIdComunidad.Name = "uxColumnIdComunidad"
        Me.uxColumnIdComunidad.Visible = False
        '
        'uxColumnIdProvincia
        '
        Me.uxColumnIdProvincia.DataPropertyName = "IdProvincia"
        Me.uxColumnIdProvincia.HeaderText = "IdProvincia"
        Me.uxColumnIdProvincia.Name = "uxColumnIdProvincia"
        Me.uxColumnIdProvincia.Visible = False
        '
        'uxColumnIdTipo
        '
        Me.uxColumnIdTipo.DataPropertyName = "IdTipo"
        Me.uxColumnIdTipo.HeaderText = "IdTipo"
        Me.uxColumnIdTipo.Name = "uxColumnIdTipo"
        Me.uxColumnIdTipo.Visible = False
        '
        'uxColumnTipoD
        '
        Me.uxColumnTipoD.DataPropertyName = "Tipo"
        Me.uxColumnTipoD.HeaderText = "Tipo"
        Me.uxColumnTipoD.Name = "uxColumnTipoD"
        Me.uxColumnTipoD.Width = 75
        '
        'uxColumnNombreD
        '
        Me.uxColumnNombreD.DataPropertyName = "Nombre"
        Me.uxColumnNombreD.HeaderText = "Nombre"
        Me.uxColumnNombreD.Name = "uxColumnNombreD"
        Me.uxColumnNombreD.Width = 200
        '
        'uxColumnPrefijoD
        '
        Me.uxColumnPrefijoD.DataPropertyName = "Prefijo"
        Me.uxColumnPrefijoD.HeaderText = "Prefijo"
        Me.uxColumnPrefijoD.Name = "uxColumnPrefijoD"
        '
        'uxColumnCodigoD
        '
        Me.uxColumnCodigoD.DataPropertyName = "Codigo"
        Me.uxColumnCodigoD.HeaderText = "Código"
        Me.uxColumnCodigoD.Name = "uxColumnCodigoD"
        Me.uxColumnCodigoD.Width = 75
        '
        'uxColumnIdPaisD
        '
        Me.uxColumnIdPaisD.DataPropertyName = "IdPais"
        Me.uxColumnIdPaisD.HeaderText = "IdPais"
        Me.uxColumnIdPaisD.Name = "uxColumnIdPaisD"
        Me.uxColumnIdPaisD.Visible = False
        '
        'uxColumnIdComunidadD
        '
        Me.uxColumnIdComunidadD.DataPropertyName = "IdComunidad"
        Me.uxColumnIdComunidadD.HeaderText = "IdComunidad"
        Me.uxColumnIdComunidadD.Name = "uxColumnIdComunidadD"
        Me.uxColumnIdComunidadD.Visible = False
        '
        'uxColumnIdProvinciaD
        '
        Me.uxColumnIdProvinciaD.DataPropertyName = "IdProvincia"
        Me.uxColumnIdProvinciaD.HeaderText = "IdProvincia"
        Me.uxColumnIdProvinciaD.Name = "uxColumnIdProvinciaD"
        Me.uxColumnIdProvinciaD.Visible = False
        '
        'uxColumnIdTipoD
        '
        Me.uxColumnIdTipoD.DataPropertyName = "IdTipo"
        Me.uxColumnIdTipoD.HeaderText = "IdTipo"
        Me.uxColumnIdTipoD.Name = "uxColumnIdTipoD"
        Me.uxColumnIdTipoD.Visible = False
        '
        'uxtxtObservaciones
        '
        Me.uxtxtObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservaciones.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtObservaciones.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtObservaciones.Estilo = Recursos.LabelBase.EstiloControl.Memo
        Me.uxtxtObservaciones.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtObservaciones.Formato = Nothing
        Me.uxtxtObservaciones.Label.AutoSize = True
        Me.uxtxtObservaciones.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtObservaciones.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtObservaciones.Label.Name = "uxlblEtiqueta"
        Me.uxtxtObservaciones.Label.Size = New System.Drawing.Size(78, 13)
        Me.uxtxtObservaciones.Label.TabIndex = 0
        Me.uxtxtObservaciones.Label.Text = "Observaciones"
        Me.uxtxtObservaciones.Location = New System.Drawing.Point(23, 117)
        Me.uxtxtObservaciones.MargenPanelControles = 0
        Me.uxtxtObservaciones.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtObservaciones.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtObservaciones.Multiline = True
        Me.uxtxtObservaciones.Name = "uxtxtObservaciones"
        Me.uxtxtObservaciones.NombreCampo = "Observaciones"
        Me.uxtxtObservaciones.NombreParametro = "@Observaciones"
        Me.uxtxtObservaciones.Size = New System.Drawing.Size(428, 81)
        Me.uxtxtObservaciones.TabIndex = 4
        Me.uxtxtObservaciones.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtObservaciones.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxtxtPrefijo
        '
        Me.uxtxtPrefijo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtPrefijo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPrefijo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtPrefijo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtPrefijo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtPrefijo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtPrefijo.Formato = Nothing
        Me.uxtxtPrefijo.Label.AutoSize = True
        Me.uxtxtPrefijo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPrefijo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtPrefijo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtPrefijo.Label.Name = "uxlblEtiqueta"
        Me.uxtxtPrefijo.Label.Size = New System.Drawing.Size(36, 13)
        Me.uxtxtPrefijo.Label.TabIndex = 0
        Me.uxtxtPrefijo.Label.Text = "Prefijo"
        Me.uxtxtPrefijo.Location = New System.Drawing.Point(23, 65)
        Me.uxtxtPrefijo.MargenPanelControles = -50
        Me.uxtxtPrefijo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtPrefijo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtPrefijo.Name = "uxtxtPrefijo"
        Me.uxtxtPrefijo.NombreCampo = "Prefijo"
        Me.uxtxtPrefijo.NombreParametro = "@Prefijo"
        Me.uxtxtPrefijo.Size = New System.Drawing.Size(428, 24)
        Me.uxtxtPrefijo.TabIndex = 2
        Me.uxtxtPrefijo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtPrefijo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxtxtCodigo
        '
        Me.uxtxtCodigo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCodigo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtCodigo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtCodigo.Formato = Nothing
        Me.uxtxtCodigo.Label.AutoSize = True
        Me.uxtxtCodigo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigo.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigo.Label.Size = New System.Drawing.Size(40, 13)
        Me.uxtxtCodigo.Label.TabIndex = 0
        Me.uxtxtCodigo.Label.Text = "Código"
        Me.uxtxtCodigo.Location = New System.Drawing.Point(23, 89)
        Me.uxtxtCodigo.MargenPanelControles = -50
        Me.uxtxtCodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigo.Name = "uxtxtCodigo"
        Me.uxtxtCodigo.NombreCampo = "Codigo"
        Me.uxtxtCodigo.NombreParametro = "@Codigo"
        Me.uxtxtCodigo.Size = New System.Drawing.Size(428, 24)
        Me.uxtxtCodigo.TabIndex = 3
        Me.uxtxtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.uxtxtNombre.Location = New System.Drawing.Point(23, 17)
        Me.uxtxtNombre.MargenPanelControles = -50
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(428, 24)
        Me.uxtxtNombre.TabIndex = 0
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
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
        'ZonasModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(485, 661)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ZonasModiForm"
        Me.NombreId = "@IdZona"
        Me.NombreIdRegistro = "IdZona"
        Me.ProcDelete = "up_Zonas_Delete"
        Me.ProcInsert = "up_Zonas_Insert"
        Me.ProcSelect = "up_Zonas_Select"
        Me.ProcUpdate = "up_Zonas_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Lugar16"
        Me.Text = "Añadir / modificar zona geográfica"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxGroupBox.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxColumnTipo As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnPrefijo As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnCodigo As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnTipoD As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnNombreD As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnPrefijoD As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnCodigoD As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnIdPaisD As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnIdComunidadD As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnIdProvinciaD As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnIdPais As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnIdComunidad As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnIdProvincia As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnIdZona As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnIdZonaAsociada As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnIdTipoD As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnIdTipo As System.Windows.Forms.DataGridViewColumn
    Protected WithEvents uxgbx As System.Windows.Forms.GroupBox
    Protected WithEvents uxtxtObservaciones As Recursos.LabelText
    Protected WithEvents uxtxtPrefijo As Recursos.LabelText
    Protected WithEvents uxtxtCodigo As Recursos.LabelText
    Protected WithEvents uxtxtNombre As Recursos.LabelText
    Protected WithEvents uxGroupBox As System.Windows.Forms.GroupBox
    Protected WithEvents uxtxtNombreFiltro As Recursos.LabelText
    Protected WithEvents uxPanelAsignacionZonas As Recursos.PanelAsignacion
    Protected WithEvents uxcmbTipo As Recursos.LabelCombo
    Friend WithEvents uxcmbTipoZona As Recursos.LabelCombo

End Class
