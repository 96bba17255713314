<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContactosPermisosModiForm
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
        Dim CustomTableRow5 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow2 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow6 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow3 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow7 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxcmbTipoPropietario_Realizador = New Recursos.LabelCombo
        Me.uxfndPropietario_Realizador = New Recursos.LabelBuscar
        Me.uxbtnModificar = New System.Windows.Forms.Button
        Me.uxbtnAñadir = New System.Windows.Forms.Button
        Me.uxbtnEliminar = New System.Windows.Forms.Button
        Me.uxcmbTipoAsociado = New Recursos.LabelCombo
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxColumnIdContactoPermisoTipo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdContactoPermiso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoPropietarioAsociado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnAccesoContacto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnAccesoMostrar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDerivarContacto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDerivarMostrar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnAccesoFicha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnAccesoFichasMostrar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnAltaContacto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnAltaMostrar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxcmbAsociadoAltaContacto = New Recursos.LabelCombo
        Me.uxcmbAsociadoDerivarContacto = New Recursos.LabelCombo
        Me.uxcmbAsociadoAccesoFichas = New Recursos.LabelCombo
        Me.uxcmbAsociadoAccesoContactos = New Recursos.LabelCombo
        Me.uxcmbAltaContacto = New Recursos.LabelCombo
        Me.uxcmbAccesoFicha = New Recursos.LabelCombo
        Me.uxcmbDerivarContacto = New Recursos.LabelCombo
        Me.uxcmbAccesoContacto = New Recursos.LabelCombo
        Me.uxoptAsociado = New Recursos.RadioButtonI
        Me.uxoptGeneral = New Recursos.RadioButtonI
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(859, 685)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(925, 685)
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
        Me.uxgbx.Controls.Add(Me.uxcmbTipoPropietario_Realizador)
        Me.uxgbx.Controls.Add(Me.uxfndPropietario_Realizador)
        Me.uxgbx.Controls.Add(Me.uxbtnModificar)
        Me.uxgbx.Controls.Add(Me.uxbtnAñadir)
        Me.uxgbx.Controls.Add(Me.uxbtnEliminar)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoAsociado)
        Me.uxgbx.Controls.Add(Me.uxgrd)
        Me.uxgbx.Controls.Add(Me.uxcmbAsociadoAltaContacto)
        Me.uxgbx.Controls.Add(Me.uxcmbAsociadoDerivarContacto)
        Me.uxgbx.Controls.Add(Me.uxcmbAsociadoAccesoFichas)
        Me.uxgbx.Controls.Add(Me.uxcmbAsociadoAccesoContactos)
        Me.uxgbx.Controls.Add(Me.uxcmbAltaContacto)
        Me.uxgbx.Controls.Add(Me.uxcmbAccesoFicha)
        Me.uxgbx.Controls.Add(Me.uxcmbDerivarContacto)
        Me.uxgbx.Controls.Add(Me.uxcmbAccesoContacto)
        Me.uxgbx.Controls.Add(Me.uxoptAsociado)
        Me.uxgbx.Controls.Add(Me.uxoptGeneral)
        Me.uxgbx.Location = New System.Drawing.Point(6, 3)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(979, 660)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        '
        'uxcmbTipoPropietario_Realizador
        '
        Me.uxcmbTipoPropietario_Realizador.AutoCargarDatos = True
        Me.uxcmbTipoPropietario_Realizador.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario_Realizador.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoPropietario_Realizador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoPropietario_Realizador.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoPropietario_Realizador.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoPropietario_Realizador.FormularioLink = Nothing
        Me.uxcmbTipoPropietario_Realizador.Label.AutoSize = True
        Me.uxcmbTipoPropietario_Realizador.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario_Realizador.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoPropietario_Realizador.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoPropietario_Realizador.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoPropietario_Realizador.Label.Size = New System.Drawing.Size(72, 13)
        Me.uxcmbTipoPropietario_Realizador.Label.TabIndex = 0
        Me.uxcmbTipoPropietario_Realizador.Label.Text = "Realizado por"
        Me.uxcmbTipoPropietario_Realizador.Location = New System.Drawing.Point(17, 21)
        Me.uxcmbTipoPropietario_Realizador.MargenPanelControles = -20
        Me.uxcmbTipoPropietario_Realizador.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoPropietario_Realizador.MiembroMostrar = "Nombre"
        Me.uxcmbTipoPropietario_Realizador.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoPropietario_Realizador.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoPropietario_Realizador.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.PorTexto
        Me.uxcmbTipoPropietario_Realizador.Name = "uxcmbTipoPropietario_Realizador"
        Me.uxcmbTipoPropietario_Realizador.NombreCampo = "IdTipoPropietarioRealizador"
        Me.uxcmbTipoPropietario_Realizador.NombreParametro = "@IdTipoPropietarioRealizador"
        Me.uxcmbTipoPropietario_Realizador.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipo", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxcmbTipoPropietario_Realizador.ProcSelect = "up_ContactosTiposPropietarios_Select"
        Me.uxcmbTipoPropietario_Realizador.SeleccionarSiempre = True
        Me.uxcmbTipoPropietario_Realizador.Size = New System.Drawing.Size(250, 24)
        Me.uxcmbTipoPropietario_Realizador.TabIndex = 19
        Me.uxcmbTipoPropietario_Realizador.UsarComboEscribe = True
        '
        'uxfndPropietario_Realizador
        '
        Me.uxfndPropietario_Realizador.AnchoListBox = 0
        Me.uxfndPropietario_Realizador.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndPropietario_Realizador.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario_Realizador.Buscador = True
        Me.uxfndPropietario_Realizador.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Automatico
        Me.uxfndPropietario_Realizador.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndPropietario_Realizador.ColorFoco = System.Drawing.SystemColors.Window
        Me.uxfndPropietario_Realizador.ControlEnlazado = Nothing
        Me.uxfndPropietario_Realizador.DataTable = Nothing
        Me.uxfndPropietario_Realizador.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndPropietario_Realizador.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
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
        Me.uxfndPropietario_Realizador.Location = New System.Drawing.Point(287, 21)
        Me.uxfndPropietario_Realizador.MargenPanelControles = -20
        Me.uxfndPropietario_Realizador.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndPropietario_Realizador.MiembroFiltrar = Nothing
        Me.uxfndPropietario_Realizador.MiembroMostrar = "Nombre"
        Me.uxfndPropietario_Realizador.MiembroValor = "IdCliente"
        Me.uxfndPropietario_Realizador.MiembroValorSecundario = Nothing
        Me.uxfndPropietario_Realizador.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndPropietario_Realizador.Name = "uxfndPropietario_Realizador"
        Me.uxfndPropietario_Realizador.NombreCampo = "IdPropietarioRealizador"
        Me.uxfndPropietario_Realizador.NombreCampoMostrar = "DatoPropietario"
        Me.uxfndPropietario_Realizador.NombreParametro = "@IdPropietarioRealizador"
        Me.uxfndPropietario_Realizador.NombreParametroFiltrado = "@Nombre"
        Me.uxfndPropietario_Realizador.ProcSelect = "up_FX_Select_Listado"
        Me.uxfndPropietario_Realizador.Size = New System.Drawing.Size(669, 24)
        Me.uxfndPropietario_Realizador.TabIndex = 20
        Me.uxfndPropietario_Realizador.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndPropietario_Realizador.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxbtnModificar
        '
        Me.uxbtnModificar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificar.Location = New System.Drawing.Point(902, 357)
        Me.uxbtnModificar.Name = "uxbtnModificar"
        Me.uxbtnModificar.Size = New System.Drawing.Size(24, 23)
        Me.uxbtnModificar.TabIndex = 18
        Me.uxbtnModificar.Tag = "Modificar16"
        Me.uxbtnModificar.UseVisualStyleBackColor = True
        '
        'uxbtnAñadir
        '
        Me.uxbtnAñadir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadir.Location = New System.Drawing.Point(871, 357)
        Me.uxbtnAñadir.Name = "uxbtnAñadir"
        Me.uxbtnAñadir.Size = New System.Drawing.Size(25, 23)
        Me.uxbtnAñadir.TabIndex = 13
        Me.uxbtnAñadir.Tag = "Anadir16"
        Me.uxbtnAñadir.UseVisualStyleBackColor = True
        '
        'uxbtnEliminar
        '
        Me.uxbtnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminar.Location = New System.Drawing.Point(932, 357)
        Me.uxbtnEliminar.Name = "uxbtnEliminar"
        Me.uxbtnEliminar.Size = New System.Drawing.Size(24, 23)
        Me.uxbtnEliminar.TabIndex = 14
        Me.uxbtnEliminar.Tag = "CheckNo16"
        Me.uxbtnEliminar.UseVisualStyleBackColor = True
        '
        'uxcmbTipoAsociado
        '
        Me.uxcmbTipoAsociado.AutoCargarDatos = True
        Me.uxcmbTipoAsociado.AutoCubrir = False
        Me.uxcmbTipoAsociado.AutoGuardar = False
        Me.uxcmbTipoAsociado.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoAsociado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoAsociado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoAsociado.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoAsociado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoAsociado.FormularioLink = Nothing
        Me.uxcmbTipoAsociado.Label.AutoSize = True
        Me.uxcmbTipoAsociado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoAsociado.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipoAsociado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoAsociado.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoAsociado.Label.Size = New System.Drawing.Size(87, 13)
        Me.uxcmbTipoAsociado.Label.TabIndex = 0
        Me.uxcmbTipoAsociado.Label.Text = "Tipo de asociado"
        Me.uxcmbTipoAsociado.Location = New System.Drawing.Point(17, 256)
        Me.uxcmbTipoAsociado.MargenPanelControles = 0
        Me.uxcmbTipoAsociado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoAsociado.MiembroMostrar = "Nombre"
        Me.uxcmbTipoAsociado.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoAsociado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoAsociado.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.PorTexto
        Me.uxcmbTipoAsociado.Name = "uxcmbTipoAsociado"
        Me.uxcmbTipoAsociado.NombreCampo = "Nombre"
        Me.uxcmbTipoAsociado.NombreParametro = "@IdTipoPropietarioAsociado"
        Me.uxcmbTipoAsociado.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipo", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxcmbTipoAsociado.ProcSelect = "up_ContactosTiposPropietarios_Select"
        Me.uxcmbTipoAsociado.Size = New System.Drawing.Size(250, 24)
        Me.uxcmbTipoAsociado.TabIndex = 12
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
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdContactoPermisoTipo, Me.uxColumnIdContactoPermiso, Me.uxColumnIdTipoPropietarioAsociado, Me.uxColumnNombre, Me.uxColumnAccesoContacto, Me.uxColumnAccesoMostrar, Me.uxColumnDerivarContacto, Me.uxColumnDerivarMostrar, Me.uxColumnAccesoFicha, Me.uxColumnAccesoFichasMostrar, Me.uxColumnAltaContacto, Me.uxColumnAltaMostrar})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(17, 405)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(956, 249)
        Me.uxgrd.TabIndex = 11
        '
        'uxColumnIdContactoPermisoTipo
        '
        Me.uxColumnIdContactoPermisoTipo.DataPropertyName = "IdContactoPermisoTipo"
        Me.uxColumnIdContactoPermisoTipo.HeaderText = "IdContactoPermisoTipo"
        Me.uxColumnIdContactoPermisoTipo.Name = "uxColumnIdContactoPermisoTipo"
        Me.uxColumnIdContactoPermisoTipo.ReadOnly = True
        Me.uxColumnIdContactoPermisoTipo.Visible = False
        '
        'uxColumnIdContactoPermiso
        '
        Me.uxColumnIdContactoPermiso.DataPropertyName = "IdContactoPermiso"
        Me.uxColumnIdContactoPermiso.HeaderText = "IdContactoPermiso"
        Me.uxColumnIdContactoPermiso.Name = "uxColumnIdContactoPermiso"
        Me.uxColumnIdContactoPermiso.ReadOnly = True
        Me.uxColumnIdContactoPermiso.Visible = False
        '
        'uxColumnIdTipoPropietarioAsociado
        '
        Me.uxColumnIdTipoPropietarioAsociado.DataPropertyName = "IdTipoPropietarioAsociado"
        Me.uxColumnIdTipoPropietarioAsociado.HeaderText = "IdTipoPropietarioAsociado"
        Me.uxColumnIdTipoPropietarioAsociado.Name = "uxColumnIdTipoPropietarioAsociado"
        Me.uxColumnIdTipoPropietarioAsociado.ReadOnly = True
        Me.uxColumnIdTipoPropietarioAsociado.Visible = False
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        '
        'uxColumnAccesoContacto
        '
        Me.uxColumnAccesoContacto.DataPropertyName = "AccesoContacto"
        Me.uxColumnAccesoContacto.HeaderText = "Acceso a todos los contactos"
        Me.uxColumnAccesoContacto.Name = "uxColumnAccesoContacto"
        Me.uxColumnAccesoContacto.ReadOnly = True
        Me.uxColumnAccesoContacto.Visible = False
        '
        'uxColumnAccesoMostrar
        '
        Me.uxColumnAccesoMostrar.DataPropertyName = "AccesoMostrar"
        Me.uxColumnAccesoMostrar.HeaderText = "Acceso a todos los contactos"
        Me.uxColumnAccesoMostrar.Name = "uxColumnAccesoMostrar"
        Me.uxColumnAccesoMostrar.ReadOnly = True
        '
        'uxColumnDerivarContacto
        '
        Me.uxColumnDerivarContacto.DataPropertyName = "DerivarContacto"
        Me.uxColumnDerivarContacto.HeaderText = "Poder derivar contacto a compañero"
        Me.uxColumnDerivarContacto.Name = "uxColumnDerivarContacto"
        Me.uxColumnDerivarContacto.ReadOnly = True
        Me.uxColumnDerivarContacto.Visible = False
        '
        'uxColumnDerivarMostrar
        '
        Me.uxColumnDerivarMostrar.DataPropertyName = "DerivarMostrar"
        Me.uxColumnDerivarMostrar.HeaderText = "Poder derivar contacto a compañero"
        Me.uxColumnDerivarMostrar.Name = "uxColumnDerivarMostrar"
        Me.uxColumnDerivarMostrar.ReadOnly = True
        '
        'uxColumnAccesoFicha
        '
        Me.uxColumnAccesoFicha.DataPropertyName = "AccesoFicha"
        Me.uxColumnAccesoFicha.HeaderText = "Acceso a fichas"
        Me.uxColumnAccesoFicha.Name = "uxColumnAccesoFicha"
        Me.uxColumnAccesoFicha.ReadOnly = True
        Me.uxColumnAccesoFicha.Visible = False
        '
        'uxColumnAccesoFichasMostrar
        '
        Me.uxColumnAccesoFichasMostrar.DataPropertyName = "AccesoFichasMostrar"
        Me.uxColumnAccesoFichasMostrar.HeaderText = "Acceso a fichas"
        Me.uxColumnAccesoFichasMostrar.Name = "uxColumnAccesoFichasMostrar"
        Me.uxColumnAccesoFichasMostrar.ReadOnly = True
        '
        'uxColumnAltaContacto
        '
        Me.uxColumnAltaContacto.DataPropertyName = "AltaContacto"
        Me.uxColumnAltaContacto.HeaderText = "Alta contactos"
        Me.uxColumnAltaContacto.Name = "uxColumnAltaContacto"
        Me.uxColumnAltaContacto.ReadOnly = True
        Me.uxColumnAltaContacto.Visible = False
        '
        'uxColumnAltaMostrar
        '
        Me.uxColumnAltaMostrar.DataPropertyName = "AltaMostrar"
        Me.uxColumnAltaMostrar.HeaderText = "Alta contactos"
        Me.uxColumnAltaMostrar.Name = "uxColumnAltaMostrar"
        Me.uxColumnAltaMostrar.ReadOnly = True
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxcmbAsociadoAltaContacto
        '
        Me.uxcmbAsociadoAltaContacto.AutoCubrir = False
        Me.uxcmbAsociadoAltaContacto.AutoGuardar = False
        Me.uxcmbAsociadoAltaContacto.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAsociadoAltaContacto.CargarConSiNo = True
        Me.uxcmbAsociadoAltaContacto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbAsociadoAltaContacto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbAsociadoAltaContacto.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbAsociadoAltaContacto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbAsociadoAltaContacto.FormularioLink = Nothing
        Me.uxcmbAsociadoAltaContacto.Label.AutoSize = True
        Me.uxcmbAsociadoAltaContacto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAsociadoAltaContacto.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbAsociadoAltaContacto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbAsociadoAltaContacto.Label.Name = "uxlblEtiqueta"
        Me.uxcmbAsociadoAltaContacto.Label.Size = New System.Drawing.Size(76, 13)
        Me.uxcmbAsociadoAltaContacto.Label.TabIndex = 0
        Me.uxcmbAsociadoAltaContacto.Label.Text = "Alta contactos"
        Me.uxcmbAsociadoAltaContacto.Location = New System.Drawing.Point(383, 356)
        Me.uxcmbAsociadoAltaContacto.MargenPanelControles = 80
        Me.uxcmbAsociadoAltaContacto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbAsociadoAltaContacto.MiembroMostrar = Nothing
        Me.uxcmbAsociadoAltaContacto.MiembroValor = Nothing
        Me.uxcmbAsociadoAltaContacto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbAsociadoAltaContacto.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.PorTexto
        Me.uxcmbAsociadoAltaContacto.Name = "uxcmbAsociadoAltaContacto"
        Me.uxcmbAsociadoAltaContacto.NombreCampo = "AltaContacto"
        Me.uxcmbAsociadoAltaContacto.NombreParametro = "@AltaContacto"
        Me.uxcmbAsociadoAltaContacto.ProcSelect = Nothing
        Me.uxcmbAsociadoAltaContacto.Size = New System.Drawing.Size(250, 24)
        Me.uxcmbAsociadoAltaContacto.TabIndex = 10
        '
        'uxcmbAsociadoDerivarContacto
        '
        Me.uxcmbAsociadoDerivarContacto.AutoCubrir = False
        Me.uxcmbAsociadoDerivarContacto.AutoGuardar = False
        Me.uxcmbAsociadoDerivarContacto.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAsociadoDerivarContacto.CargarConSiNo = True
        Me.uxcmbAsociadoDerivarContacto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbAsociadoDerivarContacto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbAsociadoDerivarContacto.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbAsociadoDerivarContacto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbAsociadoDerivarContacto.FormularioLink = Nothing
        Me.uxcmbAsociadoDerivarContacto.Label.AutoSize = True
        Me.uxcmbAsociadoDerivarContacto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAsociadoDerivarContacto.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbAsociadoDerivarContacto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbAsociadoDerivarContacto.Label.Name = "uxlblEtiqueta"
        Me.uxcmbAsociadoDerivarContacto.Label.Size = New System.Drawing.Size(182, 13)
        Me.uxcmbAsociadoDerivarContacto.Label.TabIndex = 0
        Me.uxcmbAsociadoDerivarContacto.Label.Text = "Poder derivar contacto a compañero"
        Me.uxcmbAsociadoDerivarContacto.Location = New System.Drawing.Point(17, 356)
        Me.uxcmbAsociadoDerivarContacto.MargenPanelControles = 80
        Me.uxcmbAsociadoDerivarContacto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbAsociadoDerivarContacto.MiembroMostrar = Nothing
        Me.uxcmbAsociadoDerivarContacto.MiembroValor = Nothing
        Me.uxcmbAsociadoDerivarContacto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbAsociadoDerivarContacto.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.PorTexto
        Me.uxcmbAsociadoDerivarContacto.Name = "uxcmbAsociadoDerivarContacto"
        Me.uxcmbAsociadoDerivarContacto.NombreCampo = "DerivarContacto"
        Me.uxcmbAsociadoDerivarContacto.NombreParametro = "@DerivarContacto"
        Me.uxcmbAsociadoDerivarContacto.ProcSelect = Nothing
        Me.uxcmbAsociadoDerivarContacto.Size = New System.Drawing.Size(250, 24)
        Me.uxcmbAsociadoDerivarContacto.TabIndex = 9
        '
        'uxcmbAsociadoAccesoFichas
        '
        Me.uxcmbAsociadoAccesoFichas.AutoCubrir = False
        Me.uxcmbAsociadoAccesoFichas.AutoGuardar = False
        Me.uxcmbAsociadoAccesoFichas.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAsociadoAccesoFichas.CargarConSiNo = True
        Me.uxcmbAsociadoAccesoFichas.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbAsociadoAccesoFichas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbAsociadoAccesoFichas.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbAsociadoAccesoFichas.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbAsociadoAccesoFichas.FormularioLink = Nothing
        Me.uxcmbAsociadoAccesoFichas.Label.AutoSize = True
        Me.uxcmbAsociadoAccesoFichas.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAsociadoAccesoFichas.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbAsociadoAccesoFichas.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbAsociadoAccesoFichas.Label.Name = "uxlblEtiqueta"
        Me.uxcmbAsociadoAccesoFichas.Label.Size = New System.Drawing.Size(81, 13)
        Me.uxcmbAsociadoAccesoFichas.Label.TabIndex = 0
        Me.uxcmbAsociadoAccesoFichas.Label.Text = "Acceso a fichas"
        Me.uxcmbAsociadoAccesoFichas.Location = New System.Drawing.Point(383, 309)
        Me.uxcmbAsociadoAccesoFichas.MargenPanelControles = 80
        Me.uxcmbAsociadoAccesoFichas.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbAsociadoAccesoFichas.MiembroMostrar = Nothing
        Me.uxcmbAsociadoAccesoFichas.MiembroValor = Nothing
        Me.uxcmbAsociadoAccesoFichas.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbAsociadoAccesoFichas.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.PorTexto
        Me.uxcmbAsociadoAccesoFichas.Name = "uxcmbAsociadoAccesoFichas"
        Me.uxcmbAsociadoAccesoFichas.NombreCampo = "AccesoFicha"
        Me.uxcmbAsociadoAccesoFichas.NombreParametro = "@AccesoFicha"
        Me.uxcmbAsociadoAccesoFichas.ProcSelect = Nothing
        Me.uxcmbAsociadoAccesoFichas.Size = New System.Drawing.Size(250, 24)
        Me.uxcmbAsociadoAccesoFichas.TabIndex = 8
        '
        'uxcmbAsociadoAccesoContactos
        '
        Me.uxcmbAsociadoAccesoContactos.AutoCubrir = False
        Me.uxcmbAsociadoAccesoContactos.AutoGuardar = False
        Me.uxcmbAsociadoAccesoContactos.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAsociadoAccesoContactos.CargarConSiNo = True
        Me.uxcmbAsociadoAccesoContactos.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbAsociadoAccesoContactos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbAsociadoAccesoContactos.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbAsociadoAccesoContactos.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbAsociadoAccesoContactos.FormularioLink = Nothing
        Me.uxcmbAsociadoAccesoContactos.Label.AutoSize = True
        Me.uxcmbAsociadoAccesoContactos.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAsociadoAccesoContactos.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbAsociadoAccesoContactos.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbAsociadoAccesoContactos.Label.Name = "uxlblEtiqueta"
        Me.uxcmbAsociadoAccesoContactos.Label.Size = New System.Drawing.Size(146, 13)
        Me.uxcmbAsociadoAccesoContactos.Label.TabIndex = 0
        Me.uxcmbAsociadoAccesoContactos.Label.Text = "Acceso a todos los contactos"
        Me.uxcmbAsociadoAccesoContactos.Location = New System.Drawing.Point(17, 309)
        Me.uxcmbAsociadoAccesoContactos.MargenPanelControles = 80
        Me.uxcmbAsociadoAccesoContactos.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbAsociadoAccesoContactos.MiembroMostrar = Nothing
        Me.uxcmbAsociadoAccesoContactos.MiembroValor = Nothing
        Me.uxcmbAsociadoAccesoContactos.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbAsociadoAccesoContactos.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.PorTexto
        Me.uxcmbAsociadoAccesoContactos.Name = "uxcmbAsociadoAccesoContactos"
        Me.uxcmbAsociadoAccesoContactos.NombreCampo = "AccesoContacto"
        Me.uxcmbAsociadoAccesoContactos.NombreParametro = "@AccesoContacto"
        Me.uxcmbAsociadoAccesoContactos.ProcSelect = Nothing
        Me.uxcmbAsociadoAccesoContactos.Size = New System.Drawing.Size(250, 24)
        Me.uxcmbAsociadoAccesoContactos.TabIndex = 7
        '
        'uxcmbAltaContacto
        '
        Me.uxcmbAltaContacto.AutoCubrir = False
        Me.uxcmbAltaContacto.AutoGuardar = False
        Me.uxcmbAltaContacto.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAltaContacto.CargarConSiNo = True
        Me.uxcmbAltaContacto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbAltaContacto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbAltaContacto.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbAltaContacto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbAltaContacto.FormularioLink = Nothing
        Me.uxcmbAltaContacto.Label.AutoSize = True
        Me.uxcmbAltaContacto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAltaContacto.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbAltaContacto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbAltaContacto.Label.Name = "uxlblEtiqueta"
        Me.uxcmbAltaContacto.Label.Size = New System.Drawing.Size(76, 13)
        Me.uxcmbAltaContacto.Label.TabIndex = 0
        Me.uxcmbAltaContacto.Label.Text = "Alta contactos"
        Me.uxcmbAltaContacto.Location = New System.Drawing.Point(383, 148)
        Me.uxcmbAltaContacto.MargenPanelControles = 80
        Me.uxcmbAltaContacto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbAltaContacto.MiembroMostrar = Nothing
        Me.uxcmbAltaContacto.MiembroValor = Nothing
        Me.uxcmbAltaContacto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbAltaContacto.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.PorTexto
        Me.uxcmbAltaContacto.Name = "uxcmbAltaContacto"
        Me.uxcmbAltaContacto.NombreCampo = "AltaContacto"
        Me.uxcmbAltaContacto.NombreParametro = "@AltaContacto"
        Me.uxcmbAltaContacto.ProcSelect = Nothing
        Me.uxcmbAltaContacto.Size = New System.Drawing.Size(250, 24)
        Me.uxcmbAltaContacto.TabIndex = 6
        Me.uxcmbAltaContacto.UsarCustomTable = True
        '
        'uxcmbAccesoFicha
        '
        Me.uxcmbAccesoFicha.AutoCubrir = False
        Me.uxcmbAccesoFicha.AutoGuardar = False
        Me.uxcmbAccesoFicha.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAccesoFicha.CargarConSiNo = True
        Me.uxcmbAccesoFicha.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow1.Nombre = "No"
        CustomTableRow1.Valor = 0
        CustomTableRow5.Nombre = "Si"
        CustomTableRow5.Valor = 1
        Me.uxcmbAccesoFicha.CustomTable.Add(CustomTableRow1)
        Me.uxcmbAccesoFicha.CustomTable.Add(CustomTableRow5)
        Me.uxcmbAccesoFicha.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbAccesoFicha.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbAccesoFicha.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbAccesoFicha.FormularioLink = Nothing
        Me.uxcmbAccesoFicha.Label.AutoSize = True
        Me.uxcmbAccesoFicha.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAccesoFicha.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbAccesoFicha.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbAccesoFicha.Label.Name = "uxlblEtiqueta"
        Me.uxcmbAccesoFicha.Label.Size = New System.Drawing.Size(81, 13)
        Me.uxcmbAccesoFicha.Label.TabIndex = 0
        Me.uxcmbAccesoFicha.Label.Text = "Acceso a fichas"
        Me.uxcmbAccesoFicha.Location = New System.Drawing.Point(383, 104)
        Me.uxcmbAccesoFicha.MargenPanelControles = 80
        Me.uxcmbAccesoFicha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbAccesoFicha.MiembroMostrar = Nothing
        Me.uxcmbAccesoFicha.MiembroValor = Nothing
        Me.uxcmbAccesoFicha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbAccesoFicha.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.PorTexto
        Me.uxcmbAccesoFicha.Name = "uxcmbAccesoFicha"
        Me.uxcmbAccesoFicha.NombreCampo = "AccesoFicha"
        Me.uxcmbAccesoFicha.NombreParametro = "@AccesoFicha"
        Me.uxcmbAccesoFicha.ProcSelect = Nothing
        Me.uxcmbAccesoFicha.Size = New System.Drawing.Size(250, 24)
        Me.uxcmbAccesoFicha.TabIndex = 5
        Me.uxcmbAccesoFicha.UsarCustomTable = True
        '
        'uxcmbDerivarContacto
        '
        Me.uxcmbDerivarContacto.AutoCubrir = False
        Me.uxcmbDerivarContacto.AutoGuardar = False
        Me.uxcmbDerivarContacto.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbDerivarContacto.CargarConSiNo = True
        Me.uxcmbDerivarContacto.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow2.Nombre = "No"
        CustomTableRow2.Valor = 0
        CustomTableRow6.Nombre = "Si"
        CustomTableRow6.Valor = 1
        Me.uxcmbDerivarContacto.CustomTable.Add(CustomTableRow2)
        Me.uxcmbDerivarContacto.CustomTable.Add(CustomTableRow6)
        Me.uxcmbDerivarContacto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbDerivarContacto.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbDerivarContacto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbDerivarContacto.FormularioLink = Nothing
        Me.uxcmbDerivarContacto.Label.AutoSize = True
        Me.uxcmbDerivarContacto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbDerivarContacto.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbDerivarContacto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbDerivarContacto.Label.Name = "uxlblEtiqueta"
        Me.uxcmbDerivarContacto.Label.Size = New System.Drawing.Size(182, 13)
        Me.uxcmbDerivarContacto.Label.TabIndex = 0
        Me.uxcmbDerivarContacto.Label.Text = "Poder derivar contacto a compañero"
        Me.uxcmbDerivarContacto.Location = New System.Drawing.Point(16, 144)
        Me.uxcmbDerivarContacto.MargenPanelControles = 80
        Me.uxcmbDerivarContacto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbDerivarContacto.MiembroMostrar = Nothing
        Me.uxcmbDerivarContacto.MiembroValor = Nothing
        Me.uxcmbDerivarContacto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbDerivarContacto.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.PorTexto
        Me.uxcmbDerivarContacto.Name = "uxcmbDerivarContacto"
        Me.uxcmbDerivarContacto.NombreCampo = "DerivarContacto"
        Me.uxcmbDerivarContacto.NombreParametro = "@DerivarContacto"
        Me.uxcmbDerivarContacto.ProcSelect = Nothing
        Me.uxcmbDerivarContacto.Size = New System.Drawing.Size(250, 24)
        Me.uxcmbDerivarContacto.TabIndex = 4
        Me.uxcmbDerivarContacto.UsarCustomTable = True
        '
        'uxcmbAccesoContacto
        '
        Me.uxcmbAccesoContacto.AutoCubrir = False
        Me.uxcmbAccesoContacto.AutoGuardar = False
        Me.uxcmbAccesoContacto.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAccesoContacto.CargarConSiNo = True
        Me.uxcmbAccesoContacto.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow3.Nombre = "No"
        CustomTableRow3.Valor = 0
        CustomTableRow7.Nombre = "Si"
        CustomTableRow7.Valor = 1
        Me.uxcmbAccesoContacto.CustomTable.Add(CustomTableRow3)
        Me.uxcmbAccesoContacto.CustomTable.Add(CustomTableRow7)
        Me.uxcmbAccesoContacto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbAccesoContacto.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbAccesoContacto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbAccesoContacto.FormularioLink = Nothing
        Me.uxcmbAccesoContacto.Label.AutoSize = True
        Me.uxcmbAccesoContacto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAccesoContacto.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbAccesoContacto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbAccesoContacto.Label.Name = "uxlblEtiqueta"
        Me.uxcmbAccesoContacto.Label.Size = New System.Drawing.Size(146, 13)
        Me.uxcmbAccesoContacto.Label.TabIndex = 0
        Me.uxcmbAccesoContacto.Label.Text = "Acceso a todos los contactos"
        Me.uxcmbAccesoContacto.Location = New System.Drawing.Point(17, 104)
        Me.uxcmbAccesoContacto.MargenPanelControles = 80
        Me.uxcmbAccesoContacto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbAccesoContacto.MiembroMostrar = Nothing
        Me.uxcmbAccesoContacto.MiembroValor = Nothing
        Me.uxcmbAccesoContacto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbAccesoContacto.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.PorTexto
        Me.uxcmbAccesoContacto.Name = "uxcmbAccesoContacto"
        Me.uxcmbAccesoContacto.NombreCampo = "AccesoContacto"
        Me.uxcmbAccesoContacto.NombreParametro = "@AccesoContacto"
        Me.uxcmbAccesoContacto.ProcSelect = Nothing
        Me.uxcmbAccesoContacto.Size = New System.Drawing.Size(250, 24)
        Me.uxcmbAccesoContacto.TabIndex = 3
        Me.uxcmbAccesoContacto.UsarCustomTable = True
        '
        'uxoptAsociado
        '
        Me.uxoptAsociado.AutoSize = True
        Me.uxoptAsociado.Location = New System.Drawing.Point(17, 214)
        Me.uxoptAsociado.Name = "uxoptAsociado"
        Me.uxoptAsociado.Size = New System.Drawing.Size(86, 17)
        Me.uxoptAsociado.TabIndex = 2
        Me.uxoptAsociado.TabStop = True
        Me.uxoptAsociado.Text = "Por asociado"
        Me.uxoptAsociado.UseVisualStyleBackColor = True
        '
        'uxoptGeneral
        '
        Me.uxoptGeneral.AutoSize = True
        Me.uxoptGeneral.Location = New System.Drawing.Point(16, 58)
        Me.uxoptGeneral.Name = "uxoptGeneral"
        Me.uxoptGeneral.Size = New System.Drawing.Size(62, 17)
        Me.uxoptGeneral.TabIndex = 1
        Me.uxoptGeneral.TabStop = True
        Me.uxoptGeneral.Text = "General"
        Me.uxoptGeneral.UseVisualStyleBackColor = True
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'ContactosPermisosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(990, 743)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ContactosPermisosModiForm"
        Me.NombreId = "@IdContactoPermiso"
        Me.NombreIdRegistro = "IdContactoPermiso"
        Me.ProcDelete = "up_ContactosPermisos_Delete"
        Me.ProcInsert = "up_ContactosPermisos_Insert"
        Me.ProcSelect = "up_ContactosPermisos_Select"
        Me.ProcUpdate = "up_ContactosPermisos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "PizarraPersona16"
        Me.Text = "Añadir / modificar permisos de contacto"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbx.PerformLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbAsociadoAltaContacto As Recursos.LabelCombo
    Friend WithEvents uxcmbAsociadoDerivarContacto As Recursos.LabelCombo
    Friend WithEvents uxcmbAsociadoAccesoFichas As Recursos.LabelCombo
    Friend WithEvents uxcmbAsociadoAccesoContactos As Recursos.LabelCombo
    Friend WithEvents uxcmbAltaContacto As Recursos.LabelCombo
    Friend WithEvents uxcmbAccesoFicha As Recursos.LabelCombo
    Friend WithEvents uxcmbDerivarContacto As Recursos.LabelCombo
    Friend WithEvents uxcmbAccesoContacto As Recursos.LabelCombo
    Friend WithEvents uxoptAsociado As Recursos.RadioButtonI
    Friend WithEvents uxoptGeneral As Recursos.RadioButtonI
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxcmbTipoAsociado As Recursos.LabelCombo
    Friend WithEvents uxbtnAñadir As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminar As System.Windows.Forms.Button
    Friend WithEvents uxbtnModificar As System.Windows.Forms.Button
    Public WithEvents uxcmbTipoPropietario_Realizador As Recursos.LabelCombo
    Public WithEvents uxfndPropietario_Realizador As Recursos.LabelBuscar
    Friend WithEvents uxColumnIdContactoPermisoTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdContactoPermiso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoPropietarioAsociado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAccesoContacto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAccesoMostrar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDerivarContacto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDerivarMostrar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAccesoFicha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAccesoFichasMostrar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAltaContacto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAltaMostrar As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
