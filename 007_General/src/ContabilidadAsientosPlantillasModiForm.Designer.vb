Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContabilidadAsientosPlantillasModiForm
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
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxtxtDescripcion = New Recursos.LabelText
        Me.uxcmbPlanGeneral = New Recursos.LabelCombo
        Me.uxcmbEjercicio = New Recursos.LabelCombo
        Me.uxcmbSociedad = New LabelComboSociedad
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.uxcmbTipo = New Recursos.LabelCombo
        Me.uxbtnEliminar = New System.Windows.Forms.Button
        Me.uxbtnAñadir = New System.Windows.Forms.Button
        Me.uxbtnModificar = New System.Windows.Forms.Button
        Me.uxbtnSubir = New System.Windows.Forms.Button
        Me.uxbtnBajar = New System.Windows.Forms.Button
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxColumnIdAsientoPlantillaLinea = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdAsientoPlantilla = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdPlanGeneralCuenta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdPlanGeneral = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdCuentaContable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdEjercicio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNumeroOrden = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCodigoNombrePlanGeneralCuenta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCodigoCuentaCotable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoTexto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxfndCuentaContable = New Recursos.LabelBuscar
        Me.uxtxtDescripcionLinea = New Recursos.LabelText
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(885, 676)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(951, 676)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgbx.Controls.Add(Me.uxcmbPlanGeneral)
        Me.uxgbx.Controls.Add(Me.uxcmbEjercicio)
        Me.uxgbx.Controls.Add(Me.uxcmbSociedad)
        Me.uxgbx.Location = New System.Drawing.Point(6, 2)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(1005, 69)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la plantilla de asiento"
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcion.Estilo = Recursos.LabelBase.EstiloControl.ControlFormulario
        Me.uxtxtDescripcion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDescripcion.Formato = Nothing
        Me.uxtxtDescripcion.Label.AutoSize = True
        Me.uxtxtDescripcion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtDescripcion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcion.Label.Size = New System.Drawing.Size(61, 13)
        Me.uxtxtDescripcion.Label.TabIndex = 0
        Me.uxtxtDescripcion.Label.Text = "Descripción"
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(468, 14)
        Me.uxtxtDescripcion.MargenPanelControles = -50
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Multiline = True
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = "Descripcion"
        Me.uxtxtDescripcion.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(517, 50)
        Me.uxtxtDescripcion.TabIndex = 5
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Numerico
        Me.uxtxtDescripcion.UtilizarCorrectorOrtografico = True
        '
        'uxcmbPlanGeneral
        '
        Me.uxcmbPlanGeneral.AutoCargarDatos = True
        Me.uxcmbPlanGeneral.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPlanGeneral.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPlanGeneral.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbPlanGeneral.Estilo = Recursos.LabelBase.EstiloControl.ControlFormulario
        Me.uxcmbPlanGeneral.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbPlanGeneral.Label.AutoSize = True
        Me.uxcmbPlanGeneral.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPlanGeneral.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbPlanGeneral.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPlanGeneral.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPlanGeneral.Label.Size = New System.Drawing.Size(66, 13)
        Me.uxcmbPlanGeneral.Label.TabIndex = 0
        Me.uxcmbPlanGeneral.Label.Text = "Plan general"
        Me.uxcmbPlanGeneral.Location = New System.Drawing.Point(8, 38)
        Me.uxcmbPlanGeneral.MargenPanelControles = -40
        Me.uxcmbPlanGeneral.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPlanGeneral.MiembroMostrar = "Nombre"
        Me.uxcmbPlanGeneral.MiembroValor = "IdPlanGeneral"
        Me.uxcmbPlanGeneral.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPlanGeneral.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Por_Id
        Me.uxcmbPlanGeneral.Name = "uxcmbPlanGeneral"
        Me.uxcmbPlanGeneral.NombreCampo = "IdPlanGeneral"
        Me.uxcmbPlanGeneral.NombreParametro = "@IdPlanGeneral"
        Me.uxcmbPlanGeneral.ProcSelect = "up_cb_PlanesGenerales_Select"
        Me.uxcmbPlanGeneral.Size = New System.Drawing.Size(447, 24)
        Me.uxcmbPlanGeneral.TabIndex = 4
        '
        'uxcmbEjercicio
        '
        Me.uxcmbEjercicio.AutoCargarDatos = True
        Me.uxcmbEjercicio.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEjercicio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbEjercicio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbEjercicio.Estilo = Recursos.LabelBase.EstiloControl.ControlFormulario
        Me.uxcmbEjercicio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbEjercicio.Label.AutoSize = True
        Me.uxcmbEjercicio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEjercicio.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbEjercicio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbEjercicio.Label.Name = "uxlblEtiqueta"
        Me.uxcmbEjercicio.Label.Size = New System.Drawing.Size(46, 13)
        Me.uxcmbEjercicio.Label.TabIndex = 0
        Me.uxcmbEjercicio.Label.Text = "Ejercicio"
        Me.uxcmbEjercicio.Location = New System.Drawing.Point(8, 38)
        Me.uxcmbEjercicio.MargenPanelControles = -40
        Me.uxcmbEjercicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbEjercicio.MiembroMostrar = "DescripcionEjercicio"
        Me.uxcmbEjercicio.MiembroValor = "IdEjercicio"
        Me.uxcmbEjercicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbEjercicio.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Por_Id
        Me.uxcmbEjercicio.Name = "uxcmbEjercicio"
        Me.uxcmbEjercicio.NombreCampo = "IdEjercicio"
        Me.uxcmbEjercicio.NombreParametro = "@IdEjercicio"
        Me.uxcmbEjercicio.ProcSelect = "up_cb_Ejercicios_Select"
        Me.uxcmbEjercicio.Size = New System.Drawing.Size(447, 24)
        Me.uxcmbEjercicio.TabIndex = 3
        Me.uxcmbEjercicio.UsarComboEscribe = True
        '
        'uxcmbSociedad
        '
        Me.uxcmbSociedad.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSociedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSociedad.Estilo = Recursos.LabelBase.EstiloControl.ControlFormulario
        Me.uxcmbSociedad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbSociedad.Label.AutoSize = True
        Me.uxcmbSociedad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbSociedad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSociedad.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSociedad.Label.Size = New System.Drawing.Size(50, 13)
        Me.uxcmbSociedad.Label.TabIndex = 0
        Me.uxcmbSociedad.Label.Text = "Sociedad"
        Me.uxcmbSociedad.Location = New System.Drawing.Point(8, 14)
        Me.uxcmbSociedad.MargenPanelControles = -40
        Me.uxcmbSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSociedad.MiembroMostrar = Nothing
        Me.uxcmbSociedad.MiembroValor = Nothing
        Me.uxcmbSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSociedad.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Por_Id
        Me.uxcmbSociedad.Name = "uxcmbSociedad"
        Me.uxcmbSociedad.NombreCampo = "IdSociedad"
        Me.uxcmbSociedad.NombreParametro = "@IdSociedad"
        Me.uxcmbSociedad.ProcSelect = Nothing
        Me.uxcmbSociedad.Size = New System.Drawing.Size(447, 24)
        Me.uxcmbSociedad.TabIndex = 2
        Me.uxcmbSociedad.UsarComboEscribe = True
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
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.uxcmbTipo)
        Me.GroupBox1.Controls.Add(Me.uxbtnEliminar)
        Me.GroupBox1.Controls.Add(Me.uxbtnAñadir)
        Me.GroupBox1.Controls.Add(Me.uxbtnModificar)
        Me.GroupBox1.Controls.Add(Me.uxbtnSubir)
        Me.GroupBox1.Controls.Add(Me.uxbtnBajar)
        Me.GroupBox1.Controls.Add(Me.uxgrd)
        Me.GroupBox1.Controls.Add(Me.uxfndCuentaContable)
        Me.GroupBox1.Controls.Add(Me.uxtxtDescripcionLinea)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 75)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1005, 594)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Líneas de la plantilla de asiento"
        '
        'uxcmbTipo
        '
        Me.uxcmbTipo.AutoCubrir = False
        Me.uxcmbTipo.AutoGuardar = False
        Me.uxcmbTipo.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipo.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow1.Nombre = "Debe"
        CustomTableRow1.Valor = 0
        CustomTableRow2.Nombre = "Haber"
        CustomTableRow2.Valor = 1
        Me.uxcmbTipo.CustomTable.Add(CustomTableRow1)
        Me.uxcmbTipo.CustomTable.Add(CustomTableRow2)
        Me.uxcmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipo.Estilo = Recursos.LabelBase.EstiloControl.ControlGrid
        Me.uxcmbTipo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipo.Label.AutoSize = True
        Me.uxcmbTipo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipo.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipo.Label.Size = New System.Drawing.Size(28, 13)
        Me.uxcmbTipo.Label.TabIndex = 0
        Me.uxcmbTipo.Label.Text = "Tipo"
        Me.uxcmbTipo.Location = New System.Drawing.Point(272, 8)
        Me.uxcmbTipo.MargenPanelControles = 60
        Me.uxcmbTipo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipo.MiembroMostrar = ""
        Me.uxcmbTipo.MiembroValor = ""
        Me.uxcmbTipo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Por_Id
        Me.uxcmbTipo.Name = "uxcmbTipo"
        Me.uxcmbTipo.NombreCampo = "Tipo"
        Me.uxcmbTipo.NombreParametro = "@Tipo"
        Me.uxcmbTipo.ProcSelect = ""
        Me.uxcmbTipo.Size = New System.Drawing.Size(113, 39)
        Me.uxcmbTipo.TabIndex = 17
        Me.uxcmbTipo.UsarComboEscribe = True
        Me.uxcmbTipo.UsarCustomTable = True
        '
        'uxbtnEliminar
        '
        Me.uxbtnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminar.Location = New System.Drawing.Point(968, 80)
        Me.uxbtnEliminar.Name = "uxbtnEliminar"
        Me.uxbtnEliminar.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnEliminar.TabIndex = 13
        Me.uxbtnEliminar.Tag = "CheckNo16"
        Me.uxbtnEliminar.UseVisualStyleBackColor = True
        '
        'uxbtnAñadir
        '
        Me.uxbtnAñadir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadir.Location = New System.Drawing.Point(968, 22)
        Me.uxbtnAñadir.Name = "uxbtnAñadir"
        Me.uxbtnAñadir.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnAñadir.TabIndex = 11
        Me.uxbtnAñadir.Tag = "Anadir16"
        Me.uxbtnAñadir.UseVisualStyleBackColor = True
        '
        'uxbtnModificar
        '
        Me.uxbtnModificar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificar.Location = New System.Drawing.Point(968, 51)
        Me.uxbtnModificar.Name = "uxbtnModificar"
        Me.uxbtnModificar.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnModificar.TabIndex = 12
        Me.uxbtnModificar.Tag = "Modificar16"
        Me.uxbtnModificar.UseVisualStyleBackColor = True
        '
        'uxbtnSubir
        '
        Me.uxbtnSubir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSubir.Location = New System.Drawing.Point(972, 234)
        Me.uxbtnSubir.Name = "uxbtnSubir"
        Me.uxbtnSubir.Size = New System.Drawing.Size(24, 23)
        Me.uxbtnSubir.TabIndex = 15
        Me.uxbtnSubir.TabStop = False
        Me.uxbtnSubir.Tag = "Subir16"
        Me.uxbtnSubir.UseVisualStyleBackColor = True
        '
        'uxbtnBajar
        '
        Me.uxbtnBajar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBajar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.uxbtnBajar.Location = New System.Drawing.Point(972, 263)
        Me.uxbtnBajar.Name = "uxbtnBajar"
        Me.uxbtnBajar.Size = New System.Drawing.Size(24, 23)
        Me.uxbtnBajar.TabIndex = 16
        Me.uxbtnBajar.TabStop = False
        Me.uxbtnBajar.Tag = "Bajar16"
        Me.uxbtnBajar.UseVisualStyleBackColor = True
        '
        'uxgrd
        '
        Me.uxgrd.AllowUserToAddRows = False
        Me.uxgrd.AllowUserToDeleteRows = False
        Me.uxgrd.AllowUserToResizeRows = False
        Me.uxgrd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdAsientoPlantillaLinea, Me.uxColumnIdAsientoPlantilla, Me.uxColumnIdPlanGeneralCuenta, Me.uxColumnIdPlanGeneral, Me.uxColumnIdCuentaContable, Me.uxColumnIdEjercicio, Me.uxColumnNumeroOrden, Me.uxColumnCodigoNombrePlanGeneralCuenta, Me.uxColumnCodigoCuentaCotable, Me.uxColumnTipo, Me.uxColumnTipoTexto, Me.uxColumnDescripcion})
        Me.uxgrd.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(8, 50)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.Size = New System.Drawing.Size(954, 536)
        Me.uxgrd.TabIndex = 14
        '
        'uxColumnIdAsientoPlantillaLinea
        '
        Me.uxColumnIdAsientoPlantillaLinea.DataPropertyName = "IdAsientoPlantillaLinea"
        Me.uxColumnIdAsientoPlantillaLinea.HeaderText = "IdAsientoPlantillaLinea"
        Me.uxColumnIdAsientoPlantillaLinea.Name = "uxColumnIdAsientoPlantillaLinea"
        Me.uxColumnIdAsientoPlantillaLinea.Visible = False
        '
        'uxColumnIdAsientoPlantilla
        '
        Me.uxColumnIdAsientoPlantilla.DataPropertyName = "IdAsientoPlantilla"
        Me.uxColumnIdAsientoPlantilla.HeaderText = "IdAsientoPlantilla"
        Me.uxColumnIdAsientoPlantilla.Name = "uxColumnIdAsientoPlantilla"
        Me.uxColumnIdAsientoPlantilla.Visible = False
        '
        'uxColumnIdPlanGeneralCuenta
        '
        Me.uxColumnIdPlanGeneralCuenta.DataPropertyName = "IdPlanGeneralCuenta"
        Me.uxColumnIdPlanGeneralCuenta.HeaderText = "IdPlanGeneralCuenta"
        Me.uxColumnIdPlanGeneralCuenta.Name = "uxColumnIdPlanGeneralCuenta"
        Me.uxColumnIdPlanGeneralCuenta.Visible = False
        '
        'uxColumnIdPlanGeneral
        '
        Me.uxColumnIdPlanGeneral.DataPropertyName = "IdPlanGeneral"
        Me.uxColumnIdPlanGeneral.HeaderText = "IdPlanGeneral"
        Me.uxColumnIdPlanGeneral.Name = "uxColumnIdPlanGeneral"
        Me.uxColumnIdPlanGeneral.Visible = False
        '
        'uxColumnIdCuentaContable
        '
        Me.uxColumnIdCuentaContable.DataPropertyName = "IdCuentaContable"
        Me.uxColumnIdCuentaContable.HeaderText = "IdCuentaContable"
        Me.uxColumnIdCuentaContable.Name = "uxColumnIdCuentaContable"
        Me.uxColumnIdCuentaContable.Visible = False
        '
        'uxColumnIdEjercicio
        '
        Me.uxColumnIdEjercicio.DataPropertyName = "IdEjercicio"
        Me.uxColumnIdEjercicio.HeaderText = "IdEjercicio"
        Me.uxColumnIdEjercicio.Name = "uxColumnIdEjercicio"
        Me.uxColumnIdEjercicio.Visible = False
        '
        'uxColumnNumeroOrden
        '
        Me.uxColumnNumeroOrden.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNumeroOrden.DataPropertyName = "NumeroOrden"
        Me.uxColumnNumeroOrden.HeaderText = "Apunte"
        Me.uxColumnNumeroOrden.Name = "uxColumnNumeroOrden"
        Me.uxColumnNumeroOrden.ReadOnly = True
        Me.uxColumnNumeroOrden.Width = 50
        '
        'uxColumnCodigoNombrePlanGeneralCuenta
        '
        Me.uxColumnCodigoNombrePlanGeneralCuenta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCodigoNombrePlanGeneralCuenta.DataPropertyName = "CodigoNombrePlanGeneralCuenta"
        Me.uxColumnCodigoNombrePlanGeneralCuenta.HeaderText = "Cuenta contable"
        Me.uxColumnCodigoNombrePlanGeneralCuenta.Name = "uxColumnCodigoNombrePlanGeneralCuenta"
        Me.uxColumnCodigoNombrePlanGeneralCuenta.Width = 175
        '
        'uxColumnCodigoCuentaCotable
        '
        Me.uxColumnCodigoCuentaCotable.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCodigoCuentaCotable.DataPropertyName = "CodigoNombreCuentaCotable"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.uxColumnCodigoCuentaCotable.DefaultCellStyle = DataGridViewCellStyle43
        Me.uxColumnCodigoCuentaCotable.HeaderText = "Cuenta contable"
        Me.uxColumnCodigoCuentaCotable.Name = "uxColumnCodigoCuentaCotable"
        Me.uxColumnCodigoCuentaCotable.ReadOnly = True
        Me.uxColumnCodigoCuentaCotable.Width = 175
        '
        'uxColumnTipo
        '
        Me.uxColumnTipo.DataPropertyName = "Tipo"
        Me.uxColumnTipo.HeaderText = "Tipo"
        Me.uxColumnTipo.Name = "uxColumnTipo"
        Me.uxColumnTipo.Visible = False
        '
        'uxColumnTipoTexto
        '
        Me.uxColumnTipoTexto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoTexto.DataPropertyName = "TipoTexto"
        Me.uxColumnTipoTexto.HeaderText = "Tipo"
        Me.uxColumnTipoTexto.Name = "uxColumnTipoTexto"
        '
        'uxColumnDescripcion
        '
        Me.uxColumnDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnDescripcion.HeaderText = "Concepto"
        Me.uxColumnDescripcion.Name = "uxColumnDescripcion"
        Me.uxColumnDescripcion.Width = 500
        '
        'uxfndCuentaContable
        '
        Me.uxfndCuentaContable.AutoCubrir = False
        Me.uxfndCuentaContable.AutoGuardar = False
        Me.uxfndCuentaContable.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCuentaContable.Buscador = True
        Me.uxfndCuentaContable.Caracteres = 2
        Me.uxfndCuentaContable.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Escribiendo
        Me.uxfndCuentaContable.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndCuentaContable.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndCuentaContable.ControlEnlazado = Nothing
        Me.uxfndCuentaContable.DataTable = Nothing
        Me.uxfndCuentaContable.Estilo = Recursos.LabelBase.EstiloControl.ControlGrid
        Me.uxfndCuentaContable.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndCuentaContable.Label.AutoSize = True
        Me.uxfndCuentaContable.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCuentaContable.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndCuentaContable.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndCuentaContable.Label.Name = "uxlblEtiqueta"
        Me.uxfndCuentaContable.Label.Size = New System.Drawing.Size(85, 13)
        Me.uxfndCuentaContable.Label.TabIndex = 0
        Me.uxfndCuentaContable.Label.Text = "Cuenta contable"
        Me.uxfndCuentaContable.Location = New System.Drawing.Point(96, 8)
        Me.uxfndCuentaContable.MargenPanelControles = -20
        Me.uxfndCuentaContable.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndCuentaContable.MiembroMostrar = "CodigoCuentaNombre"
        Me.uxfndCuentaContable.MiembroValor = "IdCuentaContable"
        Me.uxfndCuentaContable.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndCuentaContable.Name = "uxfndCuentaContable"
        Me.uxfndCuentaContable.NombreCampo = "IdCuentaContablePrimera"
        Me.uxfndCuentaContable.NombreCampoMostrar = "CuentaContablePrimera"
        Me.uxfndCuentaContable.NombreParametro = "@IdCuentaContablePrimera"
        Me.uxfndCuentaContable.NombreParametroFiltrado = "@CodigoCuentaInicio"
        Me.uxfndCuentaContable.ProcSelect = "up_cb_CuentasContables_Select"
        Me.uxfndCuentaContable.Size = New System.Drawing.Size(176, 39)
        Me.uxfndCuentaContable.TabIndex = 4
        Me.uxfndCuentaContable.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndCuentaContable.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Numerico
        '
        'uxtxtDescripcionLinea
        '
        Me.uxtxtDescripcionLinea.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDescripcionLinea.AutoCubrir = False
        Me.uxtxtDescripcionLinea.AutoGuardar = False
        Me.uxtxtDescripcionLinea.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcionLinea.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcionLinea.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcionLinea.Estilo = Recursos.LabelBase.EstiloControl.ControlGrid
        Me.uxtxtDescripcionLinea.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDescripcionLinea.Formato = Nothing
        Me.uxtxtDescripcionLinea.Label.AutoSize = True
        Me.uxtxtDescripcionLinea.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcionLinea.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtDescripcionLinea.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcionLinea.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcionLinea.Label.Size = New System.Drawing.Size(53, 13)
        Me.uxtxtDescripcionLinea.Label.TabIndex = 0
        Me.uxtxtDescripcionLinea.Label.Text = "Concepto"
        Me.uxtxtDescripcionLinea.Location = New System.Drawing.Point(385, 8)
        Me.uxtxtDescripcionLinea.MargenPanelControles = -40
        Me.uxtxtDescripcionLinea.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcionLinea.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcionLinea.Multiline = True
        Me.uxtxtDescripcionLinea.Name = "uxtxtDescripcionLinea"
        Me.uxtxtDescripcionLinea.NombreCampo = ""
        Me.uxtxtDescripcionLinea.NombreParametro = ""
        Me.uxtxtDescripcionLinea.Size = New System.Drawing.Size(577, 41)
        Me.uxtxtDescripcionLinea.TabIndex = 5
        Me.uxtxtDescripcionLinea.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcionLinea.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Numerico
        Me.uxtxtDescripcionLinea.UtilizarCorrectorOrtografico = True
        '
        'ContabilidadAsientosPlantillasModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ContabilidadAsientosPlantillasModiForm"
        Me.NombreId = "@IdAsientoPlantilla"
        Me.NombreIdRegistro = "IdAsientoPlantilla"
        Me.ProcDelete = "up_cb_AsientosPlantillas_Delete"
        Me.ProcInsert = "up_cb_AsientosPlantillas_Insert"
        Me.ProcSelect = "up_cb_AsientosPlantillas_Select"
        Me.ProcUpdate = "up_cb_AsientosPlantillas_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Manual16"
        Me.Text = "Añadir / modificar plantillas de asientos"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbEjercicio As Recursos.LabelCombo
    Friend WithEvents uxcmbSociedad As LabelComboSociedad
    Friend WithEvents uxcmbPlanGeneral As Recursos.LabelCombo
    Friend WithEvents uxtxtDescripcion As Recursos.LabelText
    Friend WithEvents uxfndCuentaContable As Recursos.LabelBuscar
    Friend WithEvents uxtxtDescripcionLinea As Recursos.LabelText
    Friend WithEvents uxbtnEliminar As System.Windows.Forms.Button
    Friend WithEvents uxbtnAñadir As System.Windows.Forms.Button
    Friend WithEvents uxbtnModificar As System.Windows.Forms.Button
    Friend WithEvents uxbtnSubir As System.Windows.Forms.Button
    Friend WithEvents uxbtnBajar As System.Windows.Forms.Button
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxcmbTipo As Recursos.LabelCombo
    Friend WithEvents uxColumnIdAsientoPlantillaLinea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdAsientoPlantilla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPlanGeneralCuenta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPlanGeneral As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdCuentaContable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdEjercicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroOrden As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigoNombrePlanGeneralCuenta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigoCuentaCotable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoTexto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
