<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContabilidadBalancesModiForm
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
        Dim CustomTableRow5 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow6 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow7 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbxDatos = New System.Windows.Forms.GroupBox
        Me.uxcmbTipoBalance = New Recursos.LabelCombo
        Me.uxtxtNombre = New Recursos.LabelText
        Me.uxcmbPlanGeneral = New Recursos.LabelCombo
        Me.uxgbxPartidas = New System.Windows.Forms.GroupBox
        Me.uxcmbPartidaPadre = New Recursos.LabelCombo
        Me.uxgrdPartidas = New System.Windows.Forms.DataGridView
        Me.uxColumnPartidasIdBalancePartida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPartidasIdBalancePartidaPadre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPartidasIdBalance = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPartidasNumeroOrden = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPartidasNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPartidasEjercicio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPartidasEjercicioNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPartidasSigno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPartidasNivel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxbtnSubirPartida = New System.Windows.Forms.Button
        Me.uxbtnBajarPartida = New System.Windows.Forms.Button
        Me.uxcmbEjercicio = New Recursos.LabelCombo
        Me.uxcmbPartidaSigno = New Recursos.LabelCombo
        Me.uxbtnModificarPartida = New System.Windows.Forms.Button
        Me.uxbtnEliminarPartida = New System.Windows.Forms.Button
        Me.uxbtnAñadirPartida = New System.Windows.Forms.Button
        Me.uxtxtPartida = New Recursos.LabelText
        Me.uxgbxCuentas = New System.Windows.Forms.GroupBox
        Me.uxcmbCuentaGrupo = New Recursos.LabelCombo
        Me.uxcmbCuentaSigno = New Recursos.LabelCombo
        Me.uxbtnModificarCuenta = New System.Windows.Forms.Button
        Me.uxbtnEliminarCuenta = New System.Windows.Forms.Button
        Me.uxbtnAñadirCuenta = New System.Windows.Forms.Button
        Me.uxcmbCuenta = New Recursos.LabelCombo
        Me.uxgrdCuentas = New System.Windows.Forms.DataGridView
        Me.uxColumnCuentasIdBalancePartidaCuenta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCuentasIdBalancePartida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCuentasIdPlanGeneralCuenta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCuentasNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCuentasIdGrupo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCuentasGrupo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCuentasSigno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxDatos.SuspendLayout()
        Me.uxgbxPartidas.SuspendLayout()
        CType(Me.uxgrdPartidas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxCuentas.SuspendLayout()
        CType(Me.uxgrdCuentas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(885, 674)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 3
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
        Me.uxbtnSalir.TabIndex = 4
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        Me.uxbtnSalir.Visible = False
        '
        'uxgbxDatos
        '
        Me.uxgbxDatos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxDatos.Controls.Add(Me.uxcmbTipoBalance)
        Me.uxgbxDatos.Controls.Add(Me.uxtxtNombre)
        Me.uxgbxDatos.Controls.Add(Me.uxcmbPlanGeneral)
        Me.uxgbxDatos.Location = New System.Drawing.Point(6, 6)
        Me.uxgbxDatos.Name = "uxgbxDatos"
        Me.uxgbxDatos.Size = New System.Drawing.Size(1005, 72)
        Me.uxgbxDatos.TabIndex = 0
        Me.uxgbxDatos.TabStop = False
        Me.uxgbxDatos.Text = "Datos del balance contable"
        '
        'uxcmbTipoBalance
        '
        Me.uxcmbTipoBalance.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoBalance.AutoCargarDatos = True
        Me.uxcmbTipoBalance.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoBalance.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoBalance.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoBalance.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoBalance.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoBalance.FormularioLink = Nothing
        Me.uxcmbTipoBalance.Label.AutoSize = True
        Me.uxcmbTipoBalance.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoBalance.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipoBalance.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoBalance.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoBalance.Label.Size = New System.Drawing.Size(82, 13)
        Me.uxcmbTipoBalance.Label.TabIndex = 0
        Me.uxcmbTipoBalance.Label.Text = "Tipo de balance"
        Me.uxcmbTipoBalance.Location = New System.Drawing.Point(514, 42)
        Me.uxcmbTipoBalance.MargenPanelControles = -28
        Me.uxcmbTipoBalance.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoBalance.MiembroMostrar = "Descripcion"
        Me.uxcmbTipoBalance.MiembroValor = "IdTipo"
        Me.uxcmbTipoBalance.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoBalance.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.DataTable
        Me.uxcmbTipoBalance.Name = "uxcmbTipoBalance"
        Me.uxcmbTipoBalance.NombreCampo = "IdTipoBalance"
        Me.uxcmbTipoBalance.NombreParametro = "@IdTipoBalance"
        Me.uxcmbTipoBalance.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "2"))
        Me.uxcmbTipoBalance.ProcSelect = "up_cb_TiposCerrados_Select"
        Me.uxcmbTipoBalance.SeleccionarSiempre = True
        Me.uxcmbTipoBalance.Size = New System.Drawing.Size(481, 24)
        Me.uxcmbTipoBalance.TabIndex = 2
        Me.uxcmbTipoBalance.UsarComboEscribe = True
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
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(84, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre balance"
        Me.uxtxtNombre.Location = New System.Drawing.Point(16, 17)
        Me.uxtxtNombre.MargenPanelControles = 0
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(979, 24)
        Me.uxtxtNombre.TabIndex = 0
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Sin_Validacion
        '
        'uxcmbPlanGeneral
        '
        Me.uxcmbPlanGeneral.AutoCargarDatos = True
        Me.uxcmbPlanGeneral.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPlanGeneral.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPlanGeneral.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbPlanGeneral.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbPlanGeneral.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbPlanGeneral.FormularioLink = Nothing
        Me.uxcmbPlanGeneral.Label.AutoSize = True
        Me.uxcmbPlanGeneral.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPlanGeneral.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbPlanGeneral.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPlanGeneral.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPlanGeneral.Label.Size = New System.Drawing.Size(110, 13)
        Me.uxcmbPlanGeneral.Label.TabIndex = 0
        Me.uxcmbPlanGeneral.Label.Text = "Plan general contable"
        Me.uxcmbPlanGeneral.Location = New System.Drawing.Point(16, 42)
        Me.uxcmbPlanGeneral.MargenPanelControles = 0
        Me.uxcmbPlanGeneral.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPlanGeneral.MiembroMostrar = "Nombre"
        Me.uxcmbPlanGeneral.MiembroValor = "IdPlanGeneral"
        Me.uxcmbPlanGeneral.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPlanGeneral.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.DataTable
        Me.uxcmbPlanGeneral.Name = "uxcmbPlanGeneral"
        Me.uxcmbPlanGeneral.NombreCampo = "IdPlanGeneral"
        Me.uxcmbPlanGeneral.NombreParametro = "@IdPlanGeneral"
        Me.uxcmbPlanGeneral.ProcSelect = "up_cb_PlanesGenerales_Select"
        Me.uxcmbPlanGeneral.SeleccionarSiempre = True
        Me.uxcmbPlanGeneral.Size = New System.Drawing.Size(488, 24)
        Me.uxcmbPlanGeneral.TabIndex = 1
        Me.uxcmbPlanGeneral.UsarComboEscribe = True
        '
        'uxgbxPartidas
        '
        Me.uxgbxPartidas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxPartidas.Controls.Add(Me.uxcmbPartidaPadre)
        Me.uxgbxPartidas.Controls.Add(Me.uxgrdPartidas)
        Me.uxgbxPartidas.Controls.Add(Me.uxbtnSubirPartida)
        Me.uxgbxPartidas.Controls.Add(Me.uxbtnBajarPartida)
        Me.uxgbxPartidas.Controls.Add(Me.uxcmbEjercicio)
        Me.uxgbxPartidas.Controls.Add(Me.uxcmbPartidaSigno)
        Me.uxgbxPartidas.Controls.Add(Me.uxbtnModificarPartida)
        Me.uxgbxPartidas.Controls.Add(Me.uxbtnEliminarPartida)
        Me.uxgbxPartidas.Controls.Add(Me.uxbtnAñadirPartida)
        Me.uxgbxPartidas.Controls.Add(Me.uxtxtPartida)
        Me.uxgbxPartidas.Location = New System.Drawing.Point(6, 84)
        Me.uxgbxPartidas.Name = "uxgbxPartidas"
        Me.uxgbxPartidas.Size = New System.Drawing.Size(1005, 318)
        Me.uxgbxPartidas.TabIndex = 1
        Me.uxgbxPartidas.TabStop = False
        Me.uxgbxPartidas.Text = "Partidas"
        '
        'uxcmbPartidaPadre
        '
        Me.uxcmbPartidaPadre.AnadirElementoSinAsignar = True
        Me.uxcmbPartidaPadre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbPartidaPadre.AutoCubrir = False
        Me.uxcmbPartidaPadre.AutoGuardar = False
        Me.uxcmbPartidaPadre.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPartidaPadre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPartidaPadre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbPartidaPadre.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbPartidaPadre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbPartidaPadre.FormularioLink = Nothing
        Me.uxcmbPartidaPadre.Label.AutoSize = True
        Me.uxcmbPartidaPadre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPartidaPadre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbPartidaPadre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPartidaPadre.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPartidaPadre.Label.Size = New System.Drawing.Size(70, 13)
        Me.uxcmbPartidaPadre.Label.TabIndex = 0
        Me.uxcmbPartidaPadre.Label.Text = "Partida padre"
        Me.uxcmbPartidaPadre.Location = New System.Drawing.Point(6, 42)
        Me.uxcmbPartidaPadre.MargenPanelControles = -40
        Me.uxcmbPartidaPadre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPartidaPadre.MiembroMostrar = ""
        Me.uxcmbPartidaPadre.MiembroValor = ""
        Me.uxcmbPartidaPadre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPartidaPadre.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.DataTable
        Me.uxcmbPartidaPadre.Name = "uxcmbPartidaPadre"
        Me.uxcmbPartidaPadre.NombreCampo = ""
        Me.uxcmbPartidaPadre.NombreParametro = ""
        Me.uxcmbPartidaPadre.ProcSelect = ""
        Me.uxcmbPartidaPadre.SeleccionarSiempre = True
        Me.uxcmbPartidaPadre.Size = New System.Drawing.Size(681, 24)
        Me.uxcmbPartidaPadre.TabIndex = 1
        Me.uxcmbPartidaPadre.UsarComboEscribe = True
        Me.uxcmbPartidaPadre.UsarCustomTable = True
        '
        'uxgrdPartidas
        '
        Me.uxgrdPartidas.AllowUserToAddRows = False
        Me.uxgrdPartidas.AllowUserToDeleteRows = False
        Me.uxgrdPartidas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdPartidas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdPartidas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnPartidasIdBalancePartida, Me.uxColumnPartidasIdBalancePartidaPadre, Me.uxColumnPartidasIdBalance, Me.uxColumnPartidasNumeroOrden, Me.uxColumnPartidasNombre, Me.uxColumnPartidasEjercicio, Me.uxColumnPartidasEjercicioNombre, Me.uxColumnPartidasSigno, Me.uxColumnPartidasNivel})
        Me.uxgrdPartidas.Location = New System.Drawing.Point(6, 69)
        Me.uxgrdPartidas.MultiSelect = False
        Me.uxgrdPartidas.Name = "uxgrdPartidas"
        Me.uxgrdPartidas.ReadOnly = True
        Me.uxgrdPartidas.Size = New System.Drawing.Size(954, 243)
        Me.uxgrdPartidas.TabIndex = 4
        '
        'uxColumnPartidasIdBalancePartida
        '
        Me.uxColumnPartidasIdBalancePartida.DataPropertyName = "IdBalancePartida"
        Me.uxColumnPartidasIdBalancePartida.HeaderText = "IdBalancePartida"
        Me.uxColumnPartidasIdBalancePartida.Name = "uxColumnPartidasIdBalancePartida"
        Me.uxColumnPartidasIdBalancePartida.ReadOnly = True
        Me.uxColumnPartidasIdBalancePartida.Visible = False
        '
        'uxColumnPartidasIdBalancePartidaPadre
        '
        Me.uxColumnPartidasIdBalancePartidaPadre.DataPropertyName = "IdBalancePartidaPadre"
        Me.uxColumnPartidasIdBalancePartidaPadre.HeaderText = "IdBalancePartidaPadre"
        Me.uxColumnPartidasIdBalancePartidaPadre.Name = "uxColumnPartidasIdBalancePartidaPadre"
        Me.uxColumnPartidasIdBalancePartidaPadre.ReadOnly = True
        Me.uxColumnPartidasIdBalancePartidaPadre.Visible = False
        '
        'uxColumnPartidasIdBalance
        '
        Me.uxColumnPartidasIdBalance.DataPropertyName = "IdBalance"
        Me.uxColumnPartidasIdBalance.HeaderText = "IdBalance"
        Me.uxColumnPartidasIdBalance.Name = "uxColumnPartidasIdBalance"
        Me.uxColumnPartidasIdBalance.ReadOnly = True
        Me.uxColumnPartidasIdBalance.Visible = False
        '
        'uxColumnPartidasNumeroOrden
        '
        Me.uxColumnPartidasNumeroOrden.DataPropertyName = "NumeroOrden"
        Me.uxColumnPartidasNumeroOrden.HeaderText = "Nº orden"
        Me.uxColumnPartidasNumeroOrden.Name = "uxColumnPartidasNumeroOrden"
        Me.uxColumnPartidasNumeroOrden.ReadOnly = True
        Me.uxColumnPartidasNumeroOrden.Width = 80
        '
        'uxColumnPartidasNombre
        '
        Me.uxColumnPartidasNombre.DataPropertyName = "Nombre"
        Me.uxColumnPartidasNombre.HeaderText = "Partida"
        Me.uxColumnPartidasNombre.Name = "uxColumnPartidasNombre"
        Me.uxColumnPartidasNombre.ReadOnly = True
        Me.uxColumnPartidasNombre.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnPartidasNombre.Width = 600
        '
        'uxColumnPartidasEjercicio
        '
        Me.uxColumnPartidasEjercicio.DataPropertyName = "Ejercicio"
        Me.uxColumnPartidasEjercicio.HeaderText = "Ejercicio"
        Me.uxColumnPartidasEjercicio.Name = "uxColumnPartidasEjercicio"
        Me.uxColumnPartidasEjercicio.ReadOnly = True
        Me.uxColumnPartidasEjercicio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnPartidasEjercicio.Visible = False
        '
        'uxColumnPartidasEjercicioNombre
        '
        Me.uxColumnPartidasEjercicioNombre.DataPropertyName = "EjercicioNombre"
        Me.uxColumnPartidasEjercicioNombre.HeaderText = "Ejercicio"
        Me.uxColumnPartidasEjercicioNombre.Name = "uxColumnPartidasEjercicioNombre"
        Me.uxColumnPartidasEjercicioNombre.ReadOnly = True
        Me.uxColumnPartidasEjercicioNombre.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnPartidasEjercicioNombre.Width = 80
        '
        'uxColumnPartidasSigno
        '
        Me.uxColumnPartidasSigno.DataPropertyName = "Signo"
        Me.uxColumnPartidasSigno.HeaderText = "Signo"
        Me.uxColumnPartidasSigno.Name = "uxColumnPartidasSigno"
        Me.uxColumnPartidasSigno.ReadOnly = True
        Me.uxColumnPartidasSigno.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnPartidasSigno.Width = 50
        '
        'uxColumnPartidasNivel
        '
        Me.uxColumnPartidasNivel.DataPropertyName = "Nivel"
        Me.uxColumnPartidasNivel.HeaderText = "Nivel"
        Me.uxColumnPartidasNivel.Name = "uxColumnPartidasNivel"
        Me.uxColumnPartidasNivel.ReadOnly = True
        Me.uxColumnPartidasNivel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnPartidasNivel.Visible = False
        '
        'uxbtnSubirPartida
        '
        Me.uxbtnSubirPartida.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSubirPartida.Location = New System.Drawing.Point(971, 171)
        Me.uxbtnSubirPartida.Name = "uxbtnSubirPartida"
        Me.uxbtnSubirPartida.Size = New System.Drawing.Size(24, 23)
        Me.uxbtnSubirPartida.TabIndex = 8
        Me.uxbtnSubirPartida.Tag = "Arriba16"
        Me.uxbtnSubirPartida.UseVisualStyleBackColor = True
        '
        'uxbtnBajarPartida
        '
        Me.uxbtnBajarPartida.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBajarPartida.Location = New System.Drawing.Point(971, 205)
        Me.uxbtnBajarPartida.Name = "uxbtnBajarPartida"
        Me.uxbtnBajarPartida.Size = New System.Drawing.Size(24, 23)
        Me.uxbtnBajarPartida.TabIndex = 9
        Me.uxbtnBajarPartida.Tag = "Abajo16"
        Me.uxbtnBajarPartida.UseVisualStyleBackColor = True
        '
        'uxcmbEjercicio
        '
        Me.uxcmbEjercicio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbEjercicio.AutoCubrir = False
        Me.uxcmbEjercicio.AutoGuardar = False
        Me.uxcmbEjercicio.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEjercicio.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow1.Nombre = "Actual"
        CustomTableRow1.Valor = 0
        CustomTableRow2.Nombre = "- 1"
        CustomTableRow2.Valor = -1
        CustomTableRow3.Nombre = "- 2"
        CustomTableRow3.Valor = -2
        Me.uxcmbEjercicio.CustomTable.Add(CustomTableRow1)
        Me.uxcmbEjercicio.CustomTable.Add(CustomTableRow2)
        Me.uxcmbEjercicio.CustomTable.Add(CustomTableRow3)
        Me.uxcmbEjercicio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbEjercicio.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbEjercicio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbEjercicio.FormularioLink = Nothing
        Me.uxcmbEjercicio.Label.AutoSize = True
        Me.uxcmbEjercicio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEjercicio.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbEjercicio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbEjercicio.Label.Name = "uxlblEtiqueta"
        Me.uxcmbEjercicio.Label.Size = New System.Drawing.Size(46, 13)
        Me.uxcmbEjercicio.Label.TabIndex = 0
        Me.uxcmbEjercicio.Label.Text = "Ejercicio"
        Me.uxcmbEjercicio.Location = New System.Drawing.Point(687, 42)
        Me.uxcmbEjercicio.MargenPanelControles = -60
        Me.uxcmbEjercicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbEjercicio.MiembroMostrar = Nothing
        Me.uxcmbEjercicio.MiembroValor = Nothing
        Me.uxcmbEjercicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbEjercicio.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.DataTable
        Me.uxcmbEjercicio.Name = "uxcmbEjercicio"
        Me.uxcmbEjercicio.NombreCampo = Nothing
        Me.uxcmbEjercicio.NombreParametro = Nothing
        Me.uxcmbEjercicio.ProcSelect = Nothing
        Me.uxcmbEjercicio.SeleccionarSiempre = True
        Me.uxcmbEjercicio.Size = New System.Drawing.Size(181, 24)
        Me.uxcmbEjercicio.TabIndex = 2
        Me.uxcmbEjercicio.UsarComboEscribe = True
        Me.uxcmbEjercicio.UsarCustomTable = True
        '
        'uxcmbPartidaSigno
        '
        Me.uxcmbPartidaSigno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbPartidaSigno.AutoCubrir = False
        Me.uxcmbPartidaSigno.AutoGuardar = False
        Me.uxcmbPartidaSigno.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPartidaSigno.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow4.Nombre = "Negativo"
        CustomTableRow4.Valor = -1
        CustomTableRow5.Nombre = "Positivo"
        CustomTableRow5.Valor = 1
        Me.uxcmbPartidaSigno.CustomTable.Add(CustomTableRow4)
        Me.uxcmbPartidaSigno.CustomTable.Add(CustomTableRow5)
        Me.uxcmbPartidaSigno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbPartidaSigno.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbPartidaSigno.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbPartidaSigno.FormularioLink = Nothing
        Me.uxcmbPartidaSigno.Label.AutoSize = True
        Me.uxcmbPartidaSigno.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPartidaSigno.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbPartidaSigno.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPartidaSigno.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPartidaSigno.Label.Size = New System.Drawing.Size(33, 13)
        Me.uxcmbPartidaSigno.Label.TabIndex = 0
        Me.uxcmbPartidaSigno.Label.Text = "Signo"
        Me.uxcmbPartidaSigno.Location = New System.Drawing.Point(868, 42)
        Me.uxcmbPartidaSigno.MargenPanelControles = -70
        Me.uxcmbPartidaSigno.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPartidaSigno.MiembroMostrar = Nothing
        Me.uxcmbPartidaSigno.MiembroValor = Nothing
        Me.uxcmbPartidaSigno.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPartidaSigno.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.DataTable
        Me.uxcmbPartidaSigno.Name = "uxcmbPartidaSigno"
        Me.uxcmbPartidaSigno.NombreCampo = Nothing
        Me.uxcmbPartidaSigno.NombreParametro = Nothing
        Me.uxcmbPartidaSigno.ProcSelect = Nothing
        Me.uxcmbPartidaSigno.SeleccionarSiempre = True
        Me.uxcmbPartidaSigno.Size = New System.Drawing.Size(127, 24)
        Me.uxcmbPartidaSigno.TabIndex = 3
        Me.uxcmbPartidaSigno.UsarComboEscribe = True
        Me.uxcmbPartidaSigno.UsarCustomTable = True
        '
        'uxbtnModificarPartida
        '
        Me.uxbtnModificarPartida.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificarPartida.Location = New System.Drawing.Point(966, 103)
        Me.uxbtnModificarPartida.Name = "uxbtnModificarPartida"
        Me.uxbtnModificarPartida.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnModificarPartida.TabIndex = 6
        Me.uxbtnModificarPartida.Tag = "Modificar16"
        Me.uxbtnModificarPartida.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarPartida
        '
        Me.uxbtnEliminarPartida.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarPartida.Location = New System.Drawing.Point(966, 137)
        Me.uxbtnEliminarPartida.Name = "uxbtnEliminarPartida"
        Me.uxbtnEliminarPartida.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnEliminarPartida.TabIndex = 7
        Me.uxbtnEliminarPartida.Tag = "CheckNo16"
        Me.uxbtnEliminarPartida.UseVisualStyleBackColor = True
        '
        'uxbtnAñadirPartida
        '
        Me.uxbtnAñadirPartida.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirPartida.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnAñadirPartida.Location = New System.Drawing.Point(966, 69)
        Me.uxbtnAñadirPartida.Name = "uxbtnAñadirPartida"
        Me.uxbtnAñadirPartida.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnAñadirPartida.TabIndex = 5
        Me.uxbtnAñadirPartida.Tag = "Anadir16"
        Me.uxbtnAñadirPartida.UseVisualStyleBackColor = True
        '
        'uxtxtPartida
        '
        Me.uxtxtPartida.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtPartida.AutoCubrir = False
        Me.uxtxtPartida.AutoGuardar = False
        Me.uxtxtPartida.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPartida.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtPartida.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtPartida.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtPartida.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtPartida.Formato = Nothing
        Me.uxtxtPartida.Label.AutoSize = True
        Me.uxtxtPartida.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPartida.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtPartida.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtPartida.Label.Name = "uxlblEtiqueta"
        Me.uxtxtPartida.Label.Size = New System.Drawing.Size(41, 13)
        Me.uxtxtPartida.Label.TabIndex = 0
        Me.uxtxtPartida.Label.Text = "Partida"
        Me.uxtxtPartida.Location = New System.Drawing.Point(6, 17)
        Me.uxtxtPartida.MargenPanelControles = -40
        Me.uxtxtPartida.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtPartida.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtPartida.Name = "uxtxtPartida"
        Me.uxtxtPartida.NombreCampo = Nothing
        Me.uxtxtPartida.NombreParametro = Nothing
        Me.uxtxtPartida.Size = New System.Drawing.Size(989, 24)
        Me.uxtxtPartida.TabIndex = 0
        Me.uxtxtPartida.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtPartida.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Sin_Validacion
        '
        'uxgbxCuentas
        '
        Me.uxgbxCuentas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxCuentas.Controls.Add(Me.uxcmbCuentaGrupo)
        Me.uxgbxCuentas.Controls.Add(Me.uxcmbCuentaSigno)
        Me.uxgbxCuentas.Controls.Add(Me.uxbtnModificarCuenta)
        Me.uxgbxCuentas.Controls.Add(Me.uxbtnEliminarCuenta)
        Me.uxgbxCuentas.Controls.Add(Me.uxbtnAñadirCuenta)
        Me.uxgbxCuentas.Controls.Add(Me.uxcmbCuenta)
        Me.uxgbxCuentas.Controls.Add(Me.uxgrdCuentas)
        Me.uxgbxCuentas.Location = New System.Drawing.Point(6, 408)
        Me.uxgbxCuentas.Name = "uxgbxCuentas"
        Me.uxgbxCuentas.Size = New System.Drawing.Size(1005, 298)
        Me.uxgbxCuentas.TabIndex = 2
        Me.uxgbxCuentas.TabStop = False
        Me.uxgbxCuentas.Text = "Cuentas"
        '
        'uxcmbCuentaGrupo
        '
        Me.uxcmbCuentaGrupo.AnadirElementoSinAsignar = True
        Me.uxcmbCuentaGrupo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbCuentaGrupo.AutoCargarDatos = True
        Me.uxcmbCuentaGrupo.AutoCubrir = False
        Me.uxcmbCuentaGrupo.AutoGuardar = False
        Me.uxcmbCuentaGrupo.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCuentaGrupo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbCuentaGrupo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbCuentaGrupo.Enabled = False
        Me.uxcmbCuentaGrupo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbCuentaGrupo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbCuentaGrupo.FormularioLink = Nothing
        Me.uxcmbCuentaGrupo.Label.AutoSize = True
        Me.uxcmbCuentaGrupo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCuentaGrupo.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbCuentaGrupo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbCuentaGrupo.Label.Name = "uxlblEtiqueta"
        Me.uxcmbCuentaGrupo.Label.Size = New System.Drawing.Size(36, 13)
        Me.uxcmbCuentaGrupo.Label.TabIndex = 0
        Me.uxcmbCuentaGrupo.Label.Text = "Grupo"
        Me.uxcmbCuentaGrupo.Location = New System.Drawing.Point(583, 17)
        Me.uxcmbCuentaGrupo.MargenPanelControles = -70
        Me.uxcmbCuentaGrupo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbCuentaGrupo.MiembroMostrar = "Nombre"
        Me.uxcmbCuentaGrupo.MiembroValor = "IdBalanceGrupo"
        Me.uxcmbCuentaGrupo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbCuentaGrupo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.DataTable
        Me.uxcmbCuentaGrupo.Name = "uxcmbCuentaGrupo"
        Me.uxcmbCuentaGrupo.NombreCampo = Nothing
        Me.uxcmbCuentaGrupo.NombreParametro = Nothing
        Me.uxcmbCuentaGrupo.ProcSelect = "up_cb_BalancesGrupos_Select"
        Me.uxcmbCuentaGrupo.SeleccionarSiempre = True
        Me.uxcmbCuentaGrupo.Size = New System.Drawing.Size(285, 24)
        Me.uxcmbCuentaGrupo.TabIndex = 1
        Me.uxcmbCuentaGrupo.UsarComboEscribe = True
        '
        'uxcmbCuentaSigno
        '
        Me.uxcmbCuentaSigno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbCuentaSigno.AutoCubrir = False
        Me.uxcmbCuentaSigno.AutoGuardar = False
        Me.uxcmbCuentaSigno.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCuentaSigno.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow6.Nombre = "Negativo"
        CustomTableRow6.Valor = -1
        CustomTableRow7.Nombre = "Positivo"
        CustomTableRow7.Valor = 1
        Me.uxcmbCuentaSigno.CustomTable.Add(CustomTableRow6)
        Me.uxcmbCuentaSigno.CustomTable.Add(CustomTableRow7)
        Me.uxcmbCuentaSigno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbCuentaSigno.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbCuentaSigno.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbCuentaSigno.FormularioLink = Nothing
        Me.uxcmbCuentaSigno.Label.AutoSize = True
        Me.uxcmbCuentaSigno.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCuentaSigno.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbCuentaSigno.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbCuentaSigno.Label.Name = "uxlblEtiqueta"
        Me.uxcmbCuentaSigno.Label.Size = New System.Drawing.Size(34, 13)
        Me.uxcmbCuentaSigno.Label.TabIndex = 0
        Me.uxcmbCuentaSigno.Label.Text = "Signo"
        Me.uxcmbCuentaSigno.Location = New System.Drawing.Point(868, 17)
        Me.uxcmbCuentaSigno.MargenPanelControles = -70
        Me.uxcmbCuentaSigno.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbCuentaSigno.MiembroMostrar = Nothing
        Me.uxcmbCuentaSigno.MiembroValor = Nothing
        Me.uxcmbCuentaSigno.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbCuentaSigno.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.DataTable
        Me.uxcmbCuentaSigno.Name = "uxcmbCuentaSigno"
        Me.uxcmbCuentaSigno.NombreCampo = Nothing
        Me.uxcmbCuentaSigno.NombreParametro = Nothing
        Me.uxcmbCuentaSigno.ProcSelect = Nothing
        Me.uxcmbCuentaSigno.SeleccionarSiempre = True
        Me.uxcmbCuentaSigno.Size = New System.Drawing.Size(127, 24)
        Me.uxcmbCuentaSigno.TabIndex = 2
        Me.uxcmbCuentaSigno.UsarComboEscribe = True
        Me.uxcmbCuentaSigno.UsarCustomTable = True
        '
        'uxbtnModificarCuenta
        '
        Me.uxbtnModificarCuenta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificarCuenta.Location = New System.Drawing.Point(966, 76)
        Me.uxbtnModificarCuenta.Name = "uxbtnModificarCuenta"
        Me.uxbtnModificarCuenta.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnModificarCuenta.TabIndex = 5
        Me.uxbtnModificarCuenta.Tag = "Modificar16"
        Me.uxbtnModificarCuenta.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarCuenta
        '
        Me.uxbtnEliminarCuenta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarCuenta.Location = New System.Drawing.Point(966, 110)
        Me.uxbtnEliminarCuenta.Name = "uxbtnEliminarCuenta"
        Me.uxbtnEliminarCuenta.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnEliminarCuenta.TabIndex = 6
        Me.uxbtnEliminarCuenta.Tag = "CheckNo16"
        Me.uxbtnEliminarCuenta.UseVisualStyleBackColor = True
        '
        'uxbtnAñadirCuenta
        '
        Me.uxbtnAñadirCuenta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirCuenta.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnAñadirCuenta.Location = New System.Drawing.Point(966, 44)
        Me.uxbtnAñadirCuenta.Name = "uxbtnAñadirCuenta"
        Me.uxbtnAñadirCuenta.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnAñadirCuenta.TabIndex = 4
        Me.uxbtnAñadirCuenta.Tag = "Anadir16"
        Me.uxbtnAñadirCuenta.UseVisualStyleBackColor = True
        '
        'uxcmbCuenta
        '
        Me.uxcmbCuenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbCuenta.AutoCargarDatos = True
        Me.uxcmbCuenta.AutoCubrir = False
        Me.uxcmbCuenta.AutoGuardar = False
        Me.uxcmbCuenta.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCuenta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbCuenta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbCuenta.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbCuenta.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbCuenta.FormularioLink = Nothing
        Me.uxcmbCuenta.Label.AutoSize = True
        Me.uxcmbCuenta.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbCuenta.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbCuenta.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbCuenta.Label.Name = "uxlblEtiqueta"
        Me.uxcmbCuenta.Label.Size = New System.Drawing.Size(85, 13)
        Me.uxcmbCuenta.Label.TabIndex = 0
        Me.uxcmbCuenta.Label.Text = "Cuenta contable"
        Me.uxcmbCuenta.Location = New System.Drawing.Point(6, 17)
        Me.uxcmbCuenta.MargenPanelControles = -20
        Me.uxcmbCuenta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbCuenta.MiembroMostrar = "CodigoNombreCuenta"
        Me.uxcmbCuenta.MiembroValor = "IdPlanGeneralCuenta"
        Me.uxcmbCuenta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbCuenta.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.DataTable
        Me.uxcmbCuenta.Name = "uxcmbCuenta"
        Me.uxcmbCuenta.NombreCampo = Nothing
        Me.uxcmbCuenta.NombreParametro = Nothing
        Me.uxcmbCuenta.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdPlanGeneral", System.Data.SqlDbType.Int))
        Me.uxcmbCuenta.ProcSelect = "up_cb_PlanesGeneralesCuentas_Select"
        Me.uxcmbCuenta.SeleccionarSiempre = True
        Me.uxcmbCuenta.Size = New System.Drawing.Size(577, 24)
        Me.uxcmbCuenta.TabIndex = 0
        Me.uxcmbCuenta.UsarComboEscribe = True
        '
        'uxgrdCuentas
        '
        Me.uxgrdCuentas.AllowUserToAddRows = False
        Me.uxgrdCuentas.AllowUserToDeleteRows = False
        Me.uxgrdCuentas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdCuentas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdCuentas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnCuentasIdBalancePartidaCuenta, Me.uxColumnCuentasIdBalancePartida, Me.uxColumnCuentasIdPlanGeneralCuenta, Me.uxColumnCuentasNombre, Me.uxColumnCuentasIdGrupo, Me.uxColumnCuentasGrupo, Me.uxColumnCuentasSigno})
        Me.uxgrdCuentas.Location = New System.Drawing.Point(6, 44)
        Me.uxgrdCuentas.Name = "uxgrdCuentas"
        Me.uxgrdCuentas.ReadOnly = True
        Me.uxgrdCuentas.Size = New System.Drawing.Size(954, 249)
        Me.uxgrdCuentas.TabIndex = 3
        '
        'uxColumnCuentasIdBalancePartidaCuenta
        '
        Me.uxColumnCuentasIdBalancePartidaCuenta.DataPropertyName = "IdBalancePartidaCuenta"
        Me.uxColumnCuentasIdBalancePartidaCuenta.HeaderText = "IdBalancePartidaCuenta"
        Me.uxColumnCuentasIdBalancePartidaCuenta.Name = "uxColumnCuentasIdBalancePartidaCuenta"
        Me.uxColumnCuentasIdBalancePartidaCuenta.ReadOnly = True
        Me.uxColumnCuentasIdBalancePartidaCuenta.Visible = False
        '
        'uxColumnCuentasIdBalancePartida
        '
        Me.uxColumnCuentasIdBalancePartida.DataPropertyName = "IdBalancePartida"
        Me.uxColumnCuentasIdBalancePartida.HeaderText = "IdBalancePartida"
        Me.uxColumnCuentasIdBalancePartida.Name = "uxColumnCuentasIdBalancePartida"
        Me.uxColumnCuentasIdBalancePartida.ReadOnly = True
        Me.uxColumnCuentasIdBalancePartida.Visible = False
        '
        'uxColumnCuentasIdPlanGeneralCuenta
        '
        Me.uxColumnCuentasIdPlanGeneralCuenta.DataPropertyName = "IdPlanGeneralCuenta"
        Me.uxColumnCuentasIdPlanGeneralCuenta.HeaderText = "IdPlanGeneralCuenta"
        Me.uxColumnCuentasIdPlanGeneralCuenta.Name = "uxColumnCuentasIdPlanGeneralCuenta"
        Me.uxColumnCuentasIdPlanGeneralCuenta.ReadOnly = True
        Me.uxColumnCuentasIdPlanGeneralCuenta.Visible = False
        Me.uxColumnCuentasIdPlanGeneralCuenta.Width = 134
        '
        'uxColumnCuentasNombre
        '
        Me.uxColumnCuentasNombre.DataPropertyName = "Nombre"
        Me.uxColumnCuentasNombre.HeaderText = "Cuenta contable"
        Me.uxColumnCuentasNombre.Name = "uxColumnCuentasNombre"
        Me.uxColumnCuentasNombre.ReadOnly = True
        Me.uxColumnCuentasNombre.Width = 600
        '
        'uxColumnCuentasIdGrupo
        '
        Me.uxColumnCuentasIdGrupo.DataPropertyName = "IdGrupo"
        Me.uxColumnCuentasIdGrupo.HeaderText = "IdGrupo"
        Me.uxColumnCuentasIdGrupo.Name = "uxColumnCuentasIdGrupo"
        Me.uxColumnCuentasIdGrupo.ReadOnly = True
        Me.uxColumnCuentasIdGrupo.Visible = False
        '
        'uxColumnCuentasGrupo
        '
        Me.uxColumnCuentasGrupo.DataPropertyName = "Grupo"
        Me.uxColumnCuentasGrupo.HeaderText = "Grupo"
        Me.uxColumnCuentasGrupo.Name = "uxColumnCuentasGrupo"
        Me.uxColumnCuentasGrupo.ReadOnly = True
        Me.uxColumnCuentasGrupo.Width = 250
        '
        'uxColumnCuentasSigno
        '
        Me.uxColumnCuentasSigno.DataPropertyName = "Signo"
        Me.uxColumnCuentasSigno.HeaderText = "Signo"
        Me.uxColumnCuentasSigno.Name = "uxColumnCuentasSigno"
        Me.uxColumnCuentasSigno.ReadOnly = True
        Me.uxColumnCuentasSigno.Width = 58
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.ContainerControl = Me
        '
        'ContabilidadBalancesModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxgbxCuentas)
        Me.Controls.Add(Me.uxgbxPartidas)
        Me.Controls.Add(Me.uxgbxDatos)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ContabilidadBalancesModiForm"
        Me.NombreId = "@IdBalance"
        Me.NombreIdRegistro = "IdBalance"
        Me.ProcDelete = "up_cb_Balances_Delete"
        Me.ProcInsert = "up_cb_Balances_Insert"
        Me.ProcSelect = "up_cb_Balances_Select"
        Me.ProcUpdate = "up_cb_Balances_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "HojaLupa16"
        Me.Text = "Añadir / modificar balance contabilidad"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxDatos.ResumeLayout(False)
        Me.uxgbxPartidas.ResumeLayout(False)
        CType(Me.uxgrdPartidas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxCuentas.ResumeLayout(False)
        CType(Me.uxgrdCuentas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbxDatos As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbTipoBalance As Recursos.LabelCombo
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxcmbPlanGeneral As Recursos.LabelCombo
    Friend WithEvents uxgbxCuentas As System.Windows.Forms.GroupBox
    Friend WithEvents uxgbxPartidas As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtPartida As Recursos.LabelText
    Friend WithEvents uxcmbCuenta As Recursos.LabelCombo
    Friend WithEvents uxgrdCuentas As System.Windows.Forms.DataGridView
    Friend WithEvents uxbtnModificarCuenta As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminarCuenta As System.Windows.Forms.Button
    Friend WithEvents uxbtnAñadirCuenta As System.Windows.Forms.Button
    Friend WithEvents uxcmbCuentaSigno As Recursos.LabelCombo
    Friend WithEvents uxbtnModificarPartida As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminarPartida As System.Windows.Forms.Button
    Friend WithEvents uxbtnAñadirPartida As System.Windows.Forms.Button
    Friend WithEvents uxcmbPartidaSigno As Recursos.LabelCombo
    Friend WithEvents uxcmbEjercicio As Recursos.LabelCombo
    Friend WithEvents uxbtnSubirPartida As System.Windows.Forms.Button
    Friend WithEvents uxbtnBajarPartida As System.Windows.Forms.Button
    Friend WithEvents uxgrdPartidas As System.Windows.Forms.DataGridView
    Friend WithEvents uxcmbPartidaPadre As Recursos.LabelCombo
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxColumnPartidasIdBalancePartida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPartidasIdBalancePartidaPadre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPartidasIdBalance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPartidasNumeroOrden As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPartidasNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPartidasEjercicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPartidasEjercicioNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPartidasSigno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPartidasNivel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxcmbCuentaGrupo As Recursos.LabelCombo
    Friend WithEvents uxColumnCuentasIdBalancePartidaCuenta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCuentasIdBalancePartida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCuentasIdPlanGeneralCuenta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCuentasNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCuentasIdGrupo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCuentasGrupo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCuentasSigno As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
