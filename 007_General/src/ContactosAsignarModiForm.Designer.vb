<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContactosAsignarModiForm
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
        components = New System.ComponentModel.Container()
        Dim ParametroGuardar1 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ParametroGuardar2 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ParametroGuardar3 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ParametroGuardar4 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ParametroGuardar5 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ParametroGuardar6 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ParametroGuardar7 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ParametroGuardar8 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx_Realizador = New System.Windows.Forms.GroupBox()
        Me.uxfndPropietario_Realizador = New Recursos.LabelBuscar()
        Me.uxbtnBuscar_Realizador = New System.Windows.Forms.Button()
        Me.uxtxtNombrePropietario_Realizador = New Recursos.LabelText()
        Me.uxPanelAsignacionPropietarios_Realizador = New Recursos.PanelAsignacion()
        Me.uxColumnIdContactoPropietario = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnIdPropietario = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnIdTipoPropietario = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnPropietario = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnIdPropietarioDisponible = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnIdTipoPropietarioDisponible = New System.Windows.Forms.DataGridViewColumn()
        Me.uxColumnPropietarioDisponible = New System.Windows.Forms.DataGridViewColumn()
        Me.uxcmbTipoPropietario_Realizador = New Recursos.LabelCombo()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbx_Asociado = New System.Windows.Forms.GroupBox()
        Me.uxfndPropietario_Asociado = New Recursos.LabelBuscar()
        Me.uxbtnBuscar_Asociado = New System.Windows.Forms.Button()
        Me.uxtxtNombrePropietario_Asociado = New Recursos.LabelText()
        Me.uxPanelAsignacionPropietarios_Asociado = New Recursos.PanelAsignacion()
        Me.uxcmbTipoPropietario_Asociado = New Recursos.LabelCombo()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx_Realizador.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx_Asociado.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(796, 567)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 0
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(862, 567)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 1
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxgbx_Realizador
        '
        Me.uxgbx_Realizador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxgbx_Realizador.Controls.Add(Me.uxfndPropietario_Realizador)
        Me.uxgbx_Realizador.Controls.Add(Me.uxbtnBuscar_Realizador)
        Me.uxgbx_Realizador.Controls.Add(Me.uxtxtNombrePropietario_Realizador)
        Me.uxgbx_Realizador.Controls.Add(Me.uxPanelAsignacionPropietarios_Realizador)
        Me.uxgbx_Realizador.Controls.Add(Me.uxcmbTipoPropietario_Realizador)
        Me.uxgbx_Realizador.Location = New System.Drawing.Point(6, 12)
        Me.uxgbx_Realizador.Name = "uxgbx_Realizador"
        Me.uxgbx_Realizador.Size = New System.Drawing.Size(458, 549)
        Me.uxgbx_Realizador.TabIndex = 0
        Me.uxgbx_Realizador.TabStop = False
        Me.uxgbx_Realizador.Text = "Registros realizador"
        '
        'uxfndPropietario_Realizador
        '
        Me.uxfndPropietario_Realizador.AutoCargarDatos = True
        Me.uxfndPropietario_Realizador.AutoCubrir = False
        Me.uxfndPropietario_Realizador.AutoGuardar = False
        Me.uxfndPropietario_Realizador.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario_Realizador.Buscador = True
        Me.uxfndPropietario_Realizador.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Automatico
        Me.uxfndPropietario_Realizador.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndPropietario_Realizador.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndPropietario_Realizador.ControlEnlazado = Nothing
        Me.uxfndPropietario_Realizador.DataTable = Nothing
        Me.uxfndPropietario_Realizador.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndPropietario_Realizador.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndPropietario_Realizador.Label.AutoSize = True
        Me.uxfndPropietario_Realizador.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario_Realizador.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxfndPropietario_Realizador.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndPropietario_Realizador.Label.Name = "uxlblEtiqueta"
        Me.uxfndPropietario_Realizador.Label.Size = New System.Drawing.Size(47, 13)
        Me.uxfndPropietario_Realizador.Label.TabIndex = 0
        Me.uxfndPropietario_Realizador.Label.Text = "Registro"
        Me.uxfndPropietario_Realizador.Location = New System.Drawing.Point(15, 65)
        Me.uxfndPropietario_Realizador.MargenPanelControles = -30
        Me.uxfndPropietario_Realizador.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndPropietario_Realizador.MiembroMostrar = "Nombre"
        Me.uxfndPropietario_Realizador.MiembroValor = "Id"
        Me.uxfndPropietario_Realizador.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndPropietario_Realizador.Name = "uxfndPropietario_Realizador"
        Me.uxfndPropietario_Realizador.NombreCampo = "@IdPropietario"
        Me.uxfndPropietario_Realizador.NombreCampoMostrar = "@Nombre"
        Me.uxfndPropietario_Realizador.NombreParametro = "@IdPropietario"
        Me.uxfndPropietario_Realizador.NombreParametroFiltrado = "@Nombre"
        Me.uxfndPropietario_Realizador.ProcSelect = "@up_Propietarios_Select"
        Me.uxfndPropietario_Realizador.Size = New System.Drawing.Size(352, 24)
        Me.uxfndPropietario_Realizador.TabIndex = 1
        Me.uxfndPropietario_Realizador.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndPropietario_Realizador.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TextoTodos
        '
        'uxbtnBuscar_Realizador
        '
        Me.uxbtnBuscar_Realizador.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar_Realizador.Location = New System.Drawing.Point(390, 17)
        Me.uxbtnBuscar_Realizador.Name = "uxbtnBuscar_Realizador"
        Me.uxbtnBuscar_Realizador.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar_Realizador.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscar_Realizador.TabIndex = 3
        Me.uxbtnBuscar_Realizador.Tag = "Buscar"
        Me.uxbtnBuscar_Realizador.Text = "Buscar"
        Me.uxbtnBuscar_Realizador.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxbtnBuscar_Realizador.UseVisualStyleBackColor = True
        '
        'uxtxtNombrePropietario_Realizador
        '
        Me.uxtxtNombrePropietario_Realizador.AutoCubrir = False
        Me.uxtxtNombrePropietario_Realizador.AutoGuardar = False
        Me.uxtxtNombrePropietario_Realizador.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombrePropietario_Realizador.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombrePropietario_Realizador.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombrePropietario_Realizador.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtNombrePropietario_Realizador.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtNombrePropietario_Realizador.Formato = Nothing
        Me.uxtxtNombrePropietario_Realizador.Label.AutoSize = True
        Me.uxtxtNombrePropietario_Realizador.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombrePropietario_Realizador.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombrePropietario_Realizador.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombrePropietario_Realizador.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombrePropietario_Realizador.Label.Size = New System.Drawing.Size(81, 13)
        Me.uxtxtNombrePropietario_Realizador.Label.TabIndex = 0
        Me.uxtxtNombrePropietario_Realizador.Label.Text = "Nombre registro"
        Me.uxtxtNombrePropietario_Realizador.Location = New System.Drawing.Point(15, 41)
        Me.uxtxtNombrePropietario_Realizador.MargenPanelControles = -30
        Me.uxtxtNombrePropietario_Realizador.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombrePropietario_Realizador.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombrePropietario_Realizador.Name = "uxtxtNombrePropietario_Realizador"
        Me.uxtxtNombrePropietario_Realizador.NombreCampo = "Nombre"
        Me.uxtxtNombrePropietario_Realizador.NombreParametro = "@Nombre"
        Me.uxtxtNombrePropietario_Realizador.Size = New System.Drawing.Size(352, 24)
        Me.uxtxtNombrePropietario_Realizador.TabIndex = 2
        Me.uxtxtNombrePropietario_Realizador.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombrePropietario_Realizador.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TextoTodos
        '
        'uxPanelAsignacionPropietarios_Realizador
        '
        Me.uxPanelAsignacionPropietarios_Realizador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxPanelAsignacionPropietarios_Realizador.BackColor = System.Drawing.Color.Transparent
        Me.uxPanelAsignacionPropietarios_Realizador.BotonesAsignacion = Recursos.PanelAsignacion.VisibilidadBotones.Ambos
        Me.uxPanelAsignacionPropietarios_Realizador.Button = Me.uxbtnBuscar_Realizador
        Me.uxPanelAsignacionPropietarios_Realizador.CampoIdAsignados = "IdContactoPropietario"
        Me.uxPanelAsignacionPropietarios_Realizador.ColorFondoAsignados = System.Drawing.SystemColors.AppWorkspace
        Me.uxPanelAsignacionPropietarios_Realizador.ColorFondoDisponibles = System.Drawing.SystemColors.AppWorkspace
        Me.uxPanelAsignacionPropietarios_Realizador.ColumnaIntegridadReferencial = "IdPropietario"
        Me.uxPanelAsignacionPropietarios_Realizador.ColumnasGridAsignados.Add(Me.uxColumnIdContactoPropietario)
        Me.uxPanelAsignacionPropietarios_Realizador.ColumnasGridAsignados.Add(Me.uxColumnIdPropietario)
        Me.uxPanelAsignacionPropietarios_Realizador.ColumnasGridAsignados.Add(Me.uxColumnIdTipoPropietario)
        Me.uxPanelAsignacionPropietarios_Realizador.ColumnasGridAsignados.Add(Me.uxColumnPropietario)
        Me.uxPanelAsignacionPropietarios_Realizador.ColumnasGridDisponibles.Add(Me.uxColumnIdPropietarioDisponible)
        Me.uxPanelAsignacionPropietarios_Realizador.ColumnasGridDisponibles.Add(Me.uxColumnIdTipoPropietarioDisponible)
        Me.uxPanelAsignacionPropietarios_Realizador.ColumnasGridDisponibles.Add(Me.uxColumnPropietarioDisponible)
        Me.uxPanelAsignacionPropietarios_Realizador.Cursor = System.Windows.Forms.Cursors.Default
        Me.uxPanelAsignacionPropietarios_Realizador.DataTableAsignados = Nothing
        Me.uxPanelAsignacionPropietarios_Realizador.DataTableDisponibles = Nothing
        Me.uxPanelAsignacionPropietarios_Realizador.GridAsignadosAutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.uxPanelAsignacionPropietarios_Realizador.GridAsignadosColumnSortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxPanelAsignacionPropietarios_Realizador.GridAsignadosMinimunWidth = 0
        Me.uxPanelAsignacionPropietarios_Realizador.GridDisponiblesAutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.uxPanelAsignacionPropietarios_Realizador.GridDisponiblesColumnSortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxPanelAsignacionPropietarios_Realizador.GridDisponiblesMinimunWidth = 0
        Me.uxPanelAsignacionPropietarios_Realizador.Location = New System.Drawing.Point(6, 92)
        Me.uxPanelAsignacionPropietarios_Realizador.MinimumSize = New System.Drawing.Size(246, 330)
        Me.uxPanelAsignacionPropietarios_Realizador.Name = "uxPanelAsignacionPropietarios_Realizador"
        Me.uxPanelAsignacionPropietarios_Realizador.ParametroIdAsignados = "@IdContactoPropietario"
        ParametroGuardar1.NombreColumna = "IdContacto"
        ParametroGuardar1.NombreParametro = "@IdContacto"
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
        Me.uxPanelAsignacionPropietarios_Realizador.ParametrosGuardar.Add(ParametroGuardar1)
        Me.uxPanelAsignacionPropietarios_Realizador.ParametrosGuardar.Add(ParametroGuardar2)
        Me.uxPanelAsignacionPropietarios_Realizador.ParametrosGuardar.Add(ParametroGuardar3)
        Me.uxPanelAsignacionPropietarios_Realizador.ParametrosGuardar.Add(ParametroGuardar4)
        Me.uxPanelAsignacionPropietarios_Realizador.ParametrosSelectAsignados.Add(New System.Data.SqlClient.SqlParameter("@IdContacto", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxPanelAsignacionPropietarios_Realizador.ParametrosSelectAsignados.Add(New System.Data.SqlClient.SqlParameter("@IdTipoPropietario", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxPanelAsignacionPropietarios_Realizador.ParametrosSelectDisponibles.Add(New System.Data.SqlClient.SqlParameter("@IdTipoPropietario", System.Data.SqlDbType.Int))
        Me.uxPanelAsignacionPropietarios_Realizador.ParametrosSelectDisponibles.Add(New System.Data.SqlClient.SqlParameter("@Nombre", ""))
        Me.uxPanelAsignacionPropietarios_Realizador.ParametrosSelectDisponibles.Add(New System.Data.SqlClient.SqlParameter("@IdPropietario", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, ""))
        Me.uxPanelAsignacionPropietarios_Realizador.ProcDeleteAsignados = "up_Contactos_Propietarios_Delete"
        Me.uxPanelAsignacionPropietarios_Realizador.ProcInsertAsignados = "up_Contactos_Propietarios_Insert"
        Me.uxPanelAsignacionPropietarios_Realizador.ProcSelectAsignados = "up_Contactos_Propietarios_Select"
        Me.uxPanelAsignacionPropietarios_Realizador.ProcSelectDisponibles = "up_ContactosTiposPropietariosDatos_Select"
        Me.uxPanelAsignacionPropietarios_Realizador.Size = New System.Drawing.Size(444, 451)
        Me.uxPanelAsignacionPropietarios_Realizador.TabIndex = 4
        '
        'uxColumnIdContactoPropietario
        '
        Me.uxColumnIdContactoPropietario.DataPropertyName = "IdContactoPropietario"
        Me.uxColumnIdContactoPropietario.HeaderText = "IdContactoPropietario"
        Me.uxColumnIdContactoPropietario.Name = "uxColumnIdContactoPropietario"
        Me.uxColumnIdContactoPropietario.Visible = False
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
        'uxcmbTipoPropietario_Realizador
        '
        Me.uxcmbTipoPropietario_Realizador.AutoCargarDatos = True
        Me.uxcmbTipoPropietario_Realizador.AutoCubrir = False
        Me.uxcmbTipoPropietario_Realizador.AutoGuardar = False
        Me.uxcmbTipoPropietario_Realizador.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario_Realizador.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoPropietario_Realizador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoPropietario_Realizador.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoPropietario_Realizador.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoPropietario_Realizador.Label.AutoSize = True
        Me.uxcmbTipoPropietario_Realizador.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario_Realizador.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoPropietario_Realizador.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoPropietario_Realizador.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoPropietario_Realizador.Label.Size = New System.Drawing.Size(72, 13)
        Me.uxcmbTipoPropietario_Realizador.Label.TabIndex = 0
        Me.uxcmbTipoPropietario_Realizador.Label.Text = "Tipo de menú"
        Me.uxcmbTipoPropietario_Realizador.Location = New System.Drawing.Point(15, 17)
        Me.uxcmbTipoPropietario_Realizador.MargenPanelControles = -30
        Me.uxcmbTipoPropietario_Realizador.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoPropietario_Realizador.MiembroMostrar = "Nombre"
        Me.uxcmbTipoPropietario_Realizador.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoPropietario_Realizador.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoPropietario_Realizador.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbTipoPropietario_Realizador.Name = "uxcmbTipoPropietario_Realizador"
        Me.uxcmbTipoPropietario_Realizador.NombreCampo = "IdTipoPropietario"
        Me.uxcmbTipoPropietario_Realizador.NombreParametro = "@IdTipoPropietario"
        Me.uxcmbTipoPropietario_Realizador.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("IdTipo", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxcmbTipoPropietario_Realizador.ProcSelect = "up_ContactosTiposPropietarios_Select"
        Me.uxcmbTipoPropietario_Realizador.SeleccionarSiempre = True
        Me.uxcmbTipoPropietario_Realizador.Size = New System.Drawing.Size(352, 24)
        Me.uxcmbTipoPropietario_Realizador.TabIndex = 0
        Me.uxcmbTipoPropietario_Realizador.UsarComboEscribe = True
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
        'uxgbx_Asociado
        '
        Me.uxgbx_Asociado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxgbx_Asociado.Controls.Add(Me.uxfndPropietario_Asociado)
        Me.uxgbx_Asociado.Controls.Add(Me.uxbtnBuscar_Asociado)
        Me.uxgbx_Asociado.Controls.Add(Me.uxtxtNombrePropietario_Asociado)
        Me.uxgbx_Asociado.Controls.Add(Me.uxPanelAsignacionPropietarios_Asociado)
        Me.uxgbx_Asociado.Controls.Add(Me.uxcmbTipoPropietario_Asociado)
        Me.uxgbx_Asociado.Location = New System.Drawing.Point(470, 12)
        Me.uxgbx_Asociado.Name = "uxgbx_Asociado"
        Me.uxgbx_Asociado.Size = New System.Drawing.Size(458, 549)
        Me.uxgbx_Asociado.TabIndex = 2
        Me.uxgbx_Asociado.TabStop = False
        Me.uxgbx_Asociado.Text = "Registros asociado"
        '
        'uxfndPropietario_Asociado
        '
        Me.uxfndPropietario_Asociado.AutoCargarDatos = True
        Me.uxfndPropietario_Asociado.AutoCubrir = False
        Me.uxfndPropietario_Asociado.AutoGuardar = False
        Me.uxfndPropietario_Asociado.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario_Asociado.Buscador = True
        Me.uxfndPropietario_Asociado.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Automatico
        Me.uxfndPropietario_Asociado.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndPropietario_Asociado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndPropietario_Asociado.ControlEnlazado = Nothing
        Me.uxfndPropietario_Asociado.DataTable = Nothing
        Me.uxfndPropietario_Asociado.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndPropietario_Asociado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndPropietario_Asociado.Label.AutoSize = True
        Me.uxfndPropietario_Asociado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario_Asociado.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxfndPropietario_Asociado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndPropietario_Asociado.Label.Name = "uxlblEtiqueta"
        Me.uxfndPropietario_Asociado.Label.Size = New System.Drawing.Size(47, 13)
        Me.uxfndPropietario_Asociado.Label.TabIndex = 0
        Me.uxfndPropietario_Asociado.Label.Text = "Registro"
        Me.uxfndPropietario_Asociado.Location = New System.Drawing.Point(15, 65)
        Me.uxfndPropietario_Asociado.MargenPanelControles = -30
        Me.uxfndPropietario_Asociado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndPropietario_Asociado.MiembroMostrar = "Nombre"
        Me.uxfndPropietario_Asociado.MiembroValor = "Id"
        Me.uxfndPropietario_Asociado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndPropietario_Asociado.Name = "uxfndPropietario_Asociado"
        Me.uxfndPropietario_Asociado.NombreCampo = "@IdPropietario"
        Me.uxfndPropietario_Asociado.NombreCampoMostrar = "@Nombre"
        Me.uxfndPropietario_Asociado.NombreParametro = "@IdPropietario"
        Me.uxfndPropietario_Asociado.NombreParametroFiltrado = "@Nombre"
        Me.uxfndPropietario_Asociado.ProcSelect = "@up_Propietarios_Select"
        Me.uxfndPropietario_Asociado.Size = New System.Drawing.Size(350, 24)
        Me.uxfndPropietario_Asociado.TabIndex = 1
        Me.uxfndPropietario_Asociado.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndPropietario_Asociado.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TextoTodos
        '
        'uxbtnBuscar_Asociado
        '
        Me.uxbtnBuscar_Asociado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar_Asociado.Location = New System.Drawing.Point(390, 17)
        Me.uxbtnBuscar_Asociado.Name = "uxbtnBuscar_Asociado"
        Me.uxbtnBuscar_Asociado.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.uxbtnBuscar_Asociado.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnBuscar_Asociado.TabIndex = 3
        Me.uxbtnBuscar_Asociado.Tag = "Buscar"
        Me.uxbtnBuscar_Asociado.Text = "Buscar"
        Me.uxbtnBuscar_Asociado.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxbtnBuscar_Asociado.UseVisualStyleBackColor = True
        '
        'uxtxtNombrePropietario_Asociado
        '
        Me.uxtxtNombrePropietario_Asociado.AutoCubrir = False
        Me.uxtxtNombrePropietario_Asociado.AutoGuardar = False
        Me.uxtxtNombrePropietario_Asociado.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombrePropietario_Asociado.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombrePropietario_Asociado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombrePropietario_Asociado.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtNombrePropietario_Asociado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtNombrePropietario_Asociado.Formato = Nothing
        Me.uxtxtNombrePropietario_Asociado.Label.AutoSize = True
        Me.uxtxtNombrePropietario_Asociado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombrePropietario_Asociado.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombrePropietario_Asociado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombrePropietario_Asociado.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombrePropietario_Asociado.Label.Size = New System.Drawing.Size(81, 13)
        Me.uxtxtNombrePropietario_Asociado.Label.TabIndex = 0
        Me.uxtxtNombrePropietario_Asociado.Label.Text = "Nombre registro"
        Me.uxtxtNombrePropietario_Asociado.Location = New System.Drawing.Point(15, 41)
        Me.uxtxtNombrePropietario_Asociado.MargenPanelControles = -30
        Me.uxtxtNombrePropietario_Asociado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombrePropietario_Asociado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombrePropietario_Asociado.Name = "uxtxtNombrePropietario_Asociado"
        Me.uxtxtNombrePropietario_Asociado.NombreCampo = "Nombre"
        Me.uxtxtNombrePropietario_Asociado.NombreParametro = "@Nombre"
        Me.uxtxtNombrePropietario_Asociado.Size = New System.Drawing.Size(350, 24)
        Me.uxtxtNombrePropietario_Asociado.TabIndex = 2
        Me.uxtxtNombrePropietario_Asociado.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombrePropietario_Asociado.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TextoTodos
        '
        'uxPanelAsignacionPropietarios_Asociado
        '
        Me.uxPanelAsignacionPropietarios_Asociado.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxPanelAsignacionPropietarios_Asociado.BackColor = System.Drawing.Color.Transparent
        Me.uxPanelAsignacionPropietarios_Asociado.BotonesAsignacion = Recursos.PanelAsignacion.VisibilidadBotones.Ambos
        Me.uxPanelAsignacionPropietarios_Asociado.Button = Me.uxbtnBuscar_Asociado
        Me.uxPanelAsignacionPropietarios_Asociado.CampoIdAsignados = "IdContactoPropietario"
        Me.uxPanelAsignacionPropietarios_Asociado.ColorFondoAsignados = System.Drawing.SystemColors.AppWorkspace
        Me.uxPanelAsignacionPropietarios_Asociado.ColorFondoDisponibles = System.Drawing.SystemColors.AppWorkspace
        Me.uxPanelAsignacionPropietarios_Asociado.ColumnaIntegridadReferencial = "IdPropietario"
        Me.uxPanelAsignacionPropietarios_Asociado.ColumnasGridAsignados.Add(Me.uxColumnIdContactoPropietario)
        Me.uxPanelAsignacionPropietarios_Asociado.ColumnasGridAsignados.Add(Me.uxColumnIdPropietario)
        Me.uxPanelAsignacionPropietarios_Asociado.ColumnasGridAsignados.Add(Me.uxColumnIdTipoPropietario)
        Me.uxPanelAsignacionPropietarios_Asociado.ColumnasGridAsignados.Add(Me.uxColumnPropietario)
        Me.uxPanelAsignacionPropietarios_Asociado.ColumnasGridDisponibles.Add(Me.uxColumnIdPropietarioDisponible)
        Me.uxPanelAsignacionPropietarios_Asociado.ColumnasGridDisponibles.Add(Me.uxColumnIdTipoPropietarioDisponible)
        Me.uxPanelAsignacionPropietarios_Asociado.ColumnasGridDisponibles.Add(Me.uxColumnPropietarioDisponible)
        Me.uxPanelAsignacionPropietarios_Asociado.Cursor = System.Windows.Forms.Cursors.Default
        Me.uxPanelAsignacionPropietarios_Asociado.DataTableAsignados = Nothing
        Me.uxPanelAsignacionPropietarios_Asociado.DataTableDisponibles = Nothing
        Me.uxPanelAsignacionPropietarios_Asociado.GridAsignadosAutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.uxPanelAsignacionPropietarios_Asociado.GridAsignadosColumnSortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxPanelAsignacionPropietarios_Asociado.GridAsignadosMinimunWidth = 0
        Me.uxPanelAsignacionPropietarios_Asociado.GridDisponiblesAutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.uxPanelAsignacionPropietarios_Asociado.GridDisponiblesColumnSortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxPanelAsignacionPropietarios_Asociado.GridDisponiblesMinimunWidth = 0
        Me.uxPanelAsignacionPropietarios_Asociado.Location = New System.Drawing.Point(6, 92)
        Me.uxPanelAsignacionPropietarios_Asociado.MinimumSize = New System.Drawing.Size(246, 330)
        Me.uxPanelAsignacionPropietarios_Asociado.Name = "uxPanelAsignacionPropietarios_Asociado"
        Me.uxPanelAsignacionPropietarios_Asociado.ParametroIdAsignados = "@IdContactoPropietario"
        ParametroGuardar5.NombreColumna = "IdContacto"
        ParametroGuardar5.NombreParametro = "@IdContacto"
        ParametroGuardar5.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar5.ValorPorDefecto = ""
        ParametroGuardar6.NombreColumna = "IdTipoPropietario"
        ParametroGuardar6.NombreParametro = "@IdTipoPropietario"
        ParametroGuardar6.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar6.ValorPorDefecto = ""
        ParametroGuardar7.NombreColumna = "IdPropietario"
        ParametroGuardar7.NombreParametro = "@IdPropietario"
        ParametroGuardar7.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar7.ValorPorDefecto = ""
        ParametroGuardar8.NombreColumna = "IdIdentidad"
        ParametroGuardar8.NombreParametro = "@IdIdentidad"
        ParametroGuardar8.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar8.ValorPorDefecto = ""
        Me.uxPanelAsignacionPropietarios_Asociado.ParametrosGuardar.Add(ParametroGuardar5)
        Me.uxPanelAsignacionPropietarios_Asociado.ParametrosGuardar.Add(ParametroGuardar6)
        Me.uxPanelAsignacionPropietarios_Asociado.ParametrosGuardar.Add(ParametroGuardar7)
        Me.uxPanelAsignacionPropietarios_Asociado.ParametrosGuardar.Add(ParametroGuardar8)
        Me.uxPanelAsignacionPropietarios_Asociado.ParametrosSelectAsignados.Add(New System.Data.SqlClient.SqlParameter("@IdContacto", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxPanelAsignacionPropietarios_Asociado.ParametrosSelectAsignados.Add(New System.Data.SqlClient.SqlParameter("@IdTipoPropietario", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxPanelAsignacionPropietarios_Asociado.ParametrosSelectDisponibles.Add(New System.Data.SqlClient.SqlParameter("@IdTipoPropietario", System.Data.SqlDbType.Int))
        Me.uxPanelAsignacionPropietarios_Asociado.ParametrosSelectDisponibles.Add(New System.Data.SqlClient.SqlParameter("@Nombre", ""))
        Me.uxPanelAsignacionPropietarios_Asociado.ParametrosSelectDisponibles.Add(New System.Data.SqlClient.SqlParameter("@IdPropietario", System.Data.SqlDbType.Int, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, ""))
        Me.uxPanelAsignacionPropietarios_Asociado.ProcDeleteAsignados = "up_Contactos_Propietarios_Delete"
        Me.uxPanelAsignacionPropietarios_Asociado.ProcInsertAsignados = "up_Contactos_Propietarios_Insert"
        Me.uxPanelAsignacionPropietarios_Asociado.ProcSelectAsignados = "up_Contactos_Propietarios_Select"
        Me.uxPanelAsignacionPropietarios_Asociado.ProcSelectDisponibles = "up_ContactosTiposPropietariosDatos_Select"
        Me.uxPanelAsignacionPropietarios_Asociado.Size = New System.Drawing.Size(444, 451)
        Me.uxPanelAsignacionPropietarios_Asociado.TabIndex = 4
        '
        'uxcmbTipoPropietario_Asociado
        '
        Me.uxcmbTipoPropietario_Asociado.AutoCargarDatos = True
        Me.uxcmbTipoPropietario_Asociado.AutoCubrir = False
        Me.uxcmbTipoPropietario_Asociado.AutoGuardar = False
        Me.uxcmbTipoPropietario_Asociado.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario_Asociado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoPropietario_Asociado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoPropietario_Asociado.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoPropietario_Asociado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoPropietario_Asociado.Label.AutoSize = True
        Me.uxcmbTipoPropietario_Asociado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario_Asociado.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoPropietario_Asociado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoPropietario_Asociado.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoPropietario_Asociado.Label.Size = New System.Drawing.Size(72, 13)
        Me.uxcmbTipoPropietario_Asociado.Label.TabIndex = 0
        Me.uxcmbTipoPropietario_Asociado.Label.Text = "Tipo de menú"
        Me.uxcmbTipoPropietario_Asociado.Location = New System.Drawing.Point(15, 17)
        Me.uxcmbTipoPropietario_Asociado.MargenPanelControles = -30
        Me.uxcmbTipoPropietario_Asociado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoPropietario_Asociado.MiembroMostrar = "Nombre"
        Me.uxcmbTipoPropietario_Asociado.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoPropietario_Asociado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoPropietario_Asociado.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbTipoPropietario_Asociado.Name = "uxcmbTipoPropietario_Asociado"
        Me.uxcmbTipoPropietario_Asociado.NombreCampo = "IdTipoPropietario"
        Me.uxcmbTipoPropietario_Asociado.NombreParametro = "@IdTipoPropietario"
        Me.uxcmbTipoPropietario_Asociado.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipo", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxcmbTipoPropietario_Asociado.ProcSelect = "up_ContactosTiposPropietarios_Select"
        Me.uxcmbTipoPropietario_Asociado.SeleccionarSiempre = True
        Me.uxcmbTipoPropietario_Asociado.Size = New System.Drawing.Size(350, 24)
        Me.uxcmbTipoPropietario_Asociado.TabIndex = 0
        Me.uxcmbTipoPropietario_Asociado.UsarComboEscribe = True
        '
        'ContactosAsignarModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoCubrir = False
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(934, 634)
        Me.Controls.Add(Me.uxgbx_Asociado)
        Me.Controls.Add(Me.uxgbx_Realizador)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ContactosAsignarModiForm"
        Me.NombreId = "@IdContacto"
        Me.NombreIdRegistro = "IdContacto"
        Me.ProcDelete = "up_Contactos_Propietarios_Delete"
        Me.ProcInsert = "up_Contactos_Propietarios_Insert"
        Me.ProcSelect = "up_Contactos_Propietarios_Select"
        Me.ProcUpdate = "up_Contactos_Propietarios_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Presupuesto16"
        Me.Text = "Asignar registros al contacto"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx_Realizador.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx_Asociado.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx_Realizador As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbTipoPropietario_Realizador As Recursos.LabelCombo
    Friend WithEvents uxPanelAsignacionPropietarios_Realizador As Recursos.PanelAsignacion
    Friend WithEvents uxtxtNombrePropietario_Realizador As Recursos.LabelText
    Friend WithEvents uxbtnBuscar_Realizador As System.Windows.Forms.Button
    Friend WithEvents uxColumnIdPropietario As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnPropietario As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnPropietarioDisponible As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnIdContactoPropietario As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnIdPropietarioDisponible As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnIdTipoPropietarioDisponible As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnIdTipoPropietario As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxfndPropietario_Realizador As Recursos.LabelBuscar
    Friend WithEvents uxgbx_Asociado As System.Windows.Forms.GroupBox
    Friend WithEvents uxfndPropietario_Asociado As Recursos.LabelBuscar
    Friend WithEvents uxbtnBuscar_Asociado As System.Windows.Forms.Button
    Friend WithEvents uxtxtNombrePropietario_Asociado As Recursos.LabelText
    Friend WithEvents uxPanelAsignacionPropietarios_Asociado As Recursos.PanelAsignacion
    Friend WithEvents uxcmbTipoPropietario_Asociado As Recursos.LabelCombo

End Class
