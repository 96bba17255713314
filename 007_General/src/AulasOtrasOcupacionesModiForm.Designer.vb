<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AulasOtrasOcupacionesModiForm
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
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim AulasOtrasOcupacionesModiFormToolTip1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim AulasOtrasOcupacionesModiFormToolTip2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxfndAula = New Recursos.LabelBuscar()
        Me.uxgbxCalendario = New System.Windows.Forms.GroupBox()
        Me.uxCalendario = New General.Calendario()
        Me.uxtxtColor = New System.Windows.Forms.TextBox()
        Me.uxlblColorHorario = New System.Windows.Forms.Label()
        Me.uxtxtDescripcion = New Recursos.LabelText()
        Me.uxgbxDias = New System.Windows.Forms.GroupBox()
        Me.uxchkSabado = New Recursos.CheckBoxI()
        Me.uxchkViernes = New Recursos.CheckBoxI()
        Me.uxchkDomingo = New Recursos.CheckBoxI()
        Me.uxchkJueves = New Recursos.CheckBoxI()
        Me.uxchkMiercoles = New Recursos.CheckBoxI()
        Me.uxchkMartes = New Recursos.CheckBoxI()
        Me.uxchkLunes = New Recursos.CheckBoxI()
        Me.uxpckFechaFin = New Recursos.LabelDate()
        Me.uxpckFecha = New Recursos.LabelDate()
        Me.uxpckMañanaInicio = New Recursos.LabelDate()
        Me.uxpckMañanaFin = New Recursos.LabelDate()
        Me.uxpckTardeInicio = New Recursos.LabelDate()
        Me.uxpckTardeFin = New Recursos.LabelDate()
        Me.uxbtnNuevoDia = New System.Windows.Forms.Button()
        Me.uxbtnModificarDia = New System.Windows.Forms.Button()
        Me.uxbtnEliminarDia = New System.Windows.Forms.Button()
        Me.uxgrdHorarioDias = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdAulaOcupacionDia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdAulaOcupacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombreDiaSemana = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnHoraMañanaInicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnHoraMañanaFin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnHoraTardeInicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnHoraTardeFin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnHorasTotales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxColorDialog = New System.Windows.Forms.ColorDialog()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.uxgbxCalendario.SuspendLayout()
        Me.uxgbxDias.SuspendLayout()
        CType(Me.uxgrdHorarioDias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(885, 669)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(951, 669)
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
        Me.uxgbx.Controls.Add(Me.uxfndAula)
        Me.uxgbx.Controls.Add(Me.uxgbxCalendario)
        Me.uxgbx.Controls.Add(Me.uxtxtColor)
        Me.uxgbx.Controls.Add(Me.uxlblColorHorario)
        Me.uxgbx.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgbx.Controls.Add(Me.uxgbxDias)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(1005, 701)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la ocupación"
        '
        'uxfndAula
        '
        Me.uxfndAula.AnchoListBox = 0
        Me.uxfndAula.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndAula.AutoCargarDatos = True
        Me.uxfndAula.BackColor = System.Drawing.Color.Transparent
        Me.uxfndAula.Buscador = True
        Me.uxfndAula.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Automático
        Me.uxfndAula.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndAula.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndAula.ControlEnlazado = Nothing
        Me.uxfndAula.DataTable = Nothing
        Me.uxfndAula.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndAula.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndAula.Habilitado = True
        Me.uxfndAula.IgnorarAcentos = False
        Me.uxfndAula.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndAula.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndAula.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndAula.Label.Name = "uxlblEtiqueta"
        Me.uxfndAula.Label.TabIndex = 0
        Me.uxfndAula.Label.Text = "Aula"
        Me.uxfndAula.Location = New System.Drawing.Point(15, 19)
        Me.uxfndAula.MargenPanelControles = -50
        Me.uxfndAula.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndAula.MiembroFiltrar = Nothing
        Me.uxfndAula.MiembroMostrar = "Nombre"
        Me.uxfndAula.MiembroValor = "IdAula"
        Me.uxfndAula.MiembroValorSecundario = Nothing
        Me.uxfndAula.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndAula.Name = "uxfndAula"
        Me.uxfndAula.NombreCampo = "IdAula"
        Me.uxfndAula.NombreCampoMostrar = "Aula"
        Me.uxfndAula.NombreParametro = "@IdAula"
        Me.uxfndAula.NombreParametroFiltrado = "@Nombre"
        Me.uxfndAula.ProcSelect = "up_au_Aulas_Select"
        Me.uxfndAula.Size = New System.Drawing.Size(962, 24)
        Me.uxfndAula.TabIndex = 24
        Me.uxfndAula.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndAula.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxgbxCalendario
        '
        Me.uxgbxCalendario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxCalendario.Controls.Add(Me.uxCalendario)
        Me.uxgbxCalendario.Location = New System.Drawing.Point(6, 410)
        Me.uxgbxCalendario.Name = "uxgbxCalendario"
        Me.uxgbxCalendario.Size = New System.Drawing.Size(993, 285)
        Me.uxgbxCalendario.TabIndex = 23
        Me.uxgbxCalendario.TabStop = False
        Me.uxgbxCalendario.Text = "Calendario"
        '
        'uxCalendario
        '
        Me.uxCalendario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxCalendario.Location = New System.Drawing.Point(3, 17)
        Me.uxCalendario.Name = "uxCalendario"
        Me.uxCalendario.Size = New System.Drawing.Size(987, 265)
        Me.uxCalendario.TabIndex = 0
        '
        'uxtxtColor
        '
        Me.uxtxtColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxtxtColor.Location = New System.Drawing.Point(943, 47)
        Me.uxtxtColor.Name = "uxtxtColor"
        Me.uxtxtColor.ReadOnly = True
        Me.uxtxtColor.Size = New System.Drawing.Size(34, 21)
        Me.uxtxtColor.TabIndex = 22
        '
        'uxlblColorHorario
        '
        Me.uxlblColorHorario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblColorHorario.AutoSize = True
        Me.uxlblColorHorario.Location = New System.Drawing.Point(908, 50)
        Me.uxlblColorHorario.Name = "uxlblColorHorario"
        Me.uxlblColorHorario.Size = New System.Drawing.Size(32, 13)
        Me.uxlblColorHorario.TabIndex = 21
        Me.uxlblColorHorario.Text = "Color"
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtDescripcion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDescripcion.Formato = Nothing
        Me.uxtxtDescripcion.Label.AutoSize = True
        Me.uxtxtDescripcion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDescripcion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcion.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxtxtDescripcion.Label.TabIndex = 0
        Me.uxtxtDescripcion.Label.Text = "Descripción"
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(15, 44)
        Me.uxtxtDescripcion.MargenPanelControles = -50
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = "Descripcion"
        Me.uxtxtDescripcion.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(878, 24)
        Me.uxtxtDescripcion.TabIndex = 1
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxgbxDias
        '
        Me.uxgbxDias.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxDias.Controls.Add(Me.uxchkSabado)
        Me.uxgbxDias.Controls.Add(Me.uxchkViernes)
        Me.uxgbxDias.Controls.Add(Me.uxchkDomingo)
        Me.uxgbxDias.Controls.Add(Me.uxchkJueves)
        Me.uxgbxDias.Controls.Add(Me.uxchkMiercoles)
        Me.uxgbxDias.Controls.Add(Me.uxchkMartes)
        Me.uxgbxDias.Controls.Add(Me.uxchkLunes)
        Me.uxgbxDias.Controls.Add(Me.uxpckFechaFin)
        Me.uxgbxDias.Controls.Add(Me.uxpckFecha)
        Me.uxgbxDias.Controls.Add(Me.uxpckMañanaInicio)
        Me.uxgbxDias.Controls.Add(Me.uxpckMañanaFin)
        Me.uxgbxDias.Controls.Add(Me.uxpckTardeInicio)
        Me.uxgbxDias.Controls.Add(Me.uxpckTardeFin)
        Me.uxgbxDias.Controls.Add(Me.uxbtnNuevoDia)
        Me.uxgbxDias.Controls.Add(Me.uxbtnModificarDia)
        Me.uxgbxDias.Controls.Add(Me.uxbtnEliminarDia)
        Me.uxgbxDias.Controls.Add(Me.uxgrdHorarioDias)
        Me.uxgbxDias.Location = New System.Drawing.Point(6, 71)
        Me.uxgbxDias.Name = "uxgbxDias"
        Me.uxgbxDias.Size = New System.Drawing.Size(992, 339)
        Me.uxgbxDias.TabIndex = 2
        Me.uxgbxDias.TabStop = False
        Me.uxgbxDias.Text = "Dias"
        '
        'uxchkSabado
        '
        Me.uxchkSabado.AutoSize = True
        Me.uxchkSabado.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxchkSabado.Location = New System.Drawing.Point(311, 20)
        Me.uxchkSabado.Name = "uxchkSabado"
        Me.uxchkSabado.Size = New System.Drawing.Size(17, 31)
        Me.uxchkSabado.TabIndex = 16
        Me.uxchkSabado.Text = "S"
        Me.uxchkSabado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkSabado.UseVisualStyleBackColor = True
        '
        'uxchkViernes
        '
        Me.uxchkViernes.AutoSize = True
        Me.uxchkViernes.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxchkViernes.Location = New System.Drawing.Point(294, 20)
        Me.uxchkViernes.Name = "uxchkViernes"
        Me.uxchkViernes.Size = New System.Drawing.Size(17, 31)
        Me.uxchkViernes.TabIndex = 15
        Me.uxchkViernes.Text = "V"
        Me.uxchkViernes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkViernes.UseVisualStyleBackColor = True
        '
        'uxchkDomingo
        '
        Me.uxchkDomingo.AutoSize = True
        Me.uxchkDomingo.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxchkDomingo.Location = New System.Drawing.Point(328, 20)
        Me.uxchkDomingo.Name = "uxchkDomingo"
        Me.uxchkDomingo.Size = New System.Drawing.Size(18, 31)
        Me.uxchkDomingo.TabIndex = 17
        Me.uxchkDomingo.Text = "D"
        Me.uxchkDomingo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkDomingo.UseVisualStyleBackColor = True
        '
        'uxchkJueves
        '
        Me.uxchkJueves.AutoSize = True
        Me.uxchkJueves.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxchkJueves.Location = New System.Drawing.Point(278, 20)
        Me.uxchkJueves.Name = "uxchkJueves"
        Me.uxchkJueves.Size = New System.Drawing.Size(16, 31)
        Me.uxchkJueves.TabIndex = 14
        Me.uxchkJueves.Text = "J"
        Me.uxchkJueves.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkJueves.UseVisualStyleBackColor = True
        '
        'uxchkMiercoles
        '
        Me.uxchkMiercoles.AutoSize = True
        Me.uxchkMiercoles.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxchkMiercoles.Location = New System.Drawing.Point(261, 20)
        Me.uxchkMiercoles.Name = "uxchkMiercoles"
        Me.uxchkMiercoles.Size = New System.Drawing.Size(17, 31)
        Me.uxchkMiercoles.TabIndex = 13
        Me.uxchkMiercoles.Text = "X"
        Me.uxchkMiercoles.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkMiercoles.UseVisualStyleBackColor = True
        '
        'uxchkMartes
        '
        Me.uxchkMartes.AutoSize = True
        Me.uxchkMartes.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxchkMartes.Location = New System.Drawing.Point(242, 20)
        Me.uxchkMartes.Name = "uxchkMartes"
        Me.uxchkMartes.Size = New System.Drawing.Size(19, 31)
        Me.uxchkMartes.TabIndex = 12
        Me.uxchkMartes.Text = "M"
        Me.uxchkMartes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkMartes.UseVisualStyleBackColor = True
        '
        'uxchkLunes
        '
        Me.uxchkLunes.AutoSize = True
        Me.uxchkLunes.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.uxchkLunes.Location = New System.Drawing.Point(226, 20)
        Me.uxchkLunes.Name = "uxchkLunes"
        Me.uxchkLunes.Size = New System.Drawing.Size(16, 31)
        Me.uxchkLunes.TabIndex = 11
        Me.uxchkLunes.Text = "L"
        Me.uxchkLunes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.uxchkLunes.UseVisualStyleBackColor = True
        '
        'uxpckFechaFin
        '
        Me.uxpckFechaFin.AutoCubrir = False
        Me.uxpckFechaFin.AutoGuardar = False
        Me.uxpckFechaFin.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFin.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaFin.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
        Me.uxpckFechaFin.Estilo = Recursos.LabelBase.EstiloControl.Picker
        Me.uxpckFechaFin.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaFin.Label.AutoSize = True
        Me.uxpckFechaFin.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFin.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFechaFin.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaFin.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaFin.Label.Size = New System.Drawing.Size(51, 13)
        Me.uxpckFechaFin.Label.TabIndex = 0
        Me.uxpckFechaFin.Label.Text = "Fecha fin"
        Me.uxpckFechaFin.Location = New System.Drawing.Point(118, 13)
        Me.uxpckFechaFin.MargenPanelControles = -70
        Me.uxpckFechaFin.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaFin.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaFin.Name = "uxpckFechaFin"
        Me.uxpckFechaFin.NombreCampo = "Fecha"
        Me.uxpckFechaFin.NombreParametro = "@Fecha"
        Me.uxpckFechaFin.ShowCheckBox = False
        Me.uxpckFechaFin.Size = New System.Drawing.Size(88, 42)
        Me.uxpckFechaFin.TabIndex = 10
        '
        'uxpckFecha
        '
        Me.uxpckFecha.AutoCubrir = False
        Me.uxpckFecha.AutoGuardar = False
        Me.uxpckFecha.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFecha.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
        Me.uxpckFecha.Estilo = Recursos.LabelBase.EstiloControl.Picker
        Me.uxpckFecha.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFecha.Label.AutoSize = True
        Me.uxpckFecha.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFecha.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFecha.Label.Name = "uxlblEtiqueta"
        Me.uxpckFecha.Label.Size = New System.Drawing.Size(64, 13)
        Me.uxpckFecha.Label.TabIndex = 0
        Me.uxpckFecha.Label.Text = "Fecha inicio"
        Me.uxpckFecha.Location = New System.Drawing.Point(9, 13)
        Me.uxpckFecha.MargenPanelControles = -70
        Me.uxpckFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFecha.Name = "uxpckFecha"
        Me.uxpckFecha.NombreCampo = "Fecha"
        Me.uxpckFecha.NombreParametro = "@Fecha"
        Me.uxpckFecha.ShowCheckBox = False
        Me.uxpckFecha.Size = New System.Drawing.Size(88, 42)
        Me.uxpckFecha.TabIndex = 0
        '
        'uxpckMañanaInicio
        '
        Me.uxpckMañanaInicio.AutoCubrir = False
        Me.uxpckMañanaInicio.AutoGuardar = False
        Me.uxpckMañanaInicio.BackColor = System.Drawing.Color.Transparent
        Me.uxpckMañanaInicio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckMañanaInicio.DateChecked = False
        Me.uxpckMañanaInicio.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
        Me.uxpckMañanaInicio.Estilo = Recursos.LabelBase.EstiloControl.Picker
        Me.uxpckMañanaInicio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckMañanaInicio.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.uxpckMañanaInicio.Label.AutoSize = True
        Me.uxpckMañanaInicio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckMañanaInicio.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckMañanaInicio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckMañanaInicio.Label.Name = "uxlblEtiqueta"
        Me.uxpckMañanaInicio.Label.Size = New System.Drawing.Size(84, 13)
        Me.uxpckMañanaInicio.Label.TabIndex = 0
        Me.uxpckMañanaInicio.Label.Text = "Mañana h. inicio"
        Me.uxpckMañanaInicio.Location = New System.Drawing.Point(364, 14)
        Me.uxpckMañanaInicio.MargenPanelControles = -40
        Me.uxpckMañanaInicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckMañanaInicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckMañanaInicio.Name = "uxpckMañanaInicio"
        Me.uxpckMañanaInicio.NombreCampo = Nothing
        Me.uxpckMañanaInicio.NombreParametro = Nothing
        Me.uxpckMañanaInicio.Size = New System.Drawing.Size(79, 39)
        Me.uxpckMañanaInicio.TabIndex = 5
        '
        'uxpckMañanaFin
        '
        Me.uxpckMañanaFin.AutoCubrir = False
        Me.uxpckMañanaFin.AutoGuardar = False
        Me.uxpckMañanaFin.BackColor = System.Drawing.Color.Transparent
        Me.uxpckMañanaFin.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckMañanaFin.DateChecked = False
        Me.uxpckMañanaFin.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
        Me.uxpckMañanaFin.Estilo = Recursos.LabelBase.EstiloControl.Picker
        Me.uxpckMañanaFin.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckMañanaFin.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.uxpckMañanaFin.Label.AutoSize = True
        Me.uxpckMañanaFin.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckMañanaFin.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckMañanaFin.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckMañanaFin.Label.Name = "uxlblEtiqueta"
        Me.uxpckMañanaFin.Label.Size = New System.Drawing.Size(73, 13)
        Me.uxpckMañanaFin.Label.TabIndex = 0
        Me.uxpckMañanaFin.Label.Text = "Mañana h. fin"
        Me.uxpckMañanaFin.Location = New System.Drawing.Point(460, 14)
        Me.uxpckMañanaFin.MargenPanelControles = -40
        Me.uxpckMañanaFin.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckMañanaFin.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckMañanaFin.Name = "uxpckMañanaFin"
        Me.uxpckMañanaFin.NombreCampo = Nothing
        Me.uxpckMañanaFin.NombreParametro = Nothing
        Me.uxpckMañanaFin.Size = New System.Drawing.Size(79, 39)
        Me.uxpckMañanaFin.TabIndex = 6
        '
        'uxpckTardeInicio
        '
        Me.uxpckTardeInicio.AutoCubrir = False
        Me.uxpckTardeInicio.AutoGuardar = False
        Me.uxpckTardeInicio.BackColor = System.Drawing.Color.Transparent
        Me.uxpckTardeInicio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckTardeInicio.DateChecked = False
        Me.uxpckTardeInicio.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
        Me.uxpckTardeInicio.Estilo = Recursos.LabelBase.EstiloControl.Picker
        Me.uxpckTardeInicio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckTardeInicio.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.uxpckTardeInicio.Label.AutoSize = True
        Me.uxpckTardeInicio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckTardeInicio.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckTardeInicio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckTardeInicio.Label.Name = "uxlblEtiqueta"
        Me.uxpckTardeInicio.Label.Size = New System.Drawing.Size(74, 13)
        Me.uxpckTardeInicio.Label.TabIndex = 0
        Me.uxpckTardeInicio.Label.Text = "Tarde h. inicio"
        Me.uxpckTardeInicio.Location = New System.Drawing.Point(557, 13)
        Me.uxpckTardeInicio.MargenPanelControles = -40
        Me.uxpckTardeInicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckTardeInicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckTardeInicio.Name = "uxpckTardeInicio"
        Me.uxpckTardeInicio.NombreCampo = Nothing
        Me.uxpckTardeInicio.NombreParametro = Nothing
        Me.uxpckTardeInicio.Size = New System.Drawing.Size(79, 39)
        Me.uxpckTardeInicio.TabIndex = 8
        '
        'uxpckTardeFin
        '
        Me.uxpckTardeFin.AutoCubrir = False
        Me.uxpckTardeFin.AutoGuardar = False
        Me.uxpckTardeFin.BackColor = System.Drawing.Color.Transparent
        Me.uxpckTardeFin.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckTardeFin.DateChecked = False
        Me.uxpckTardeFin.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
        Me.uxpckTardeFin.Estilo = Recursos.LabelBase.EstiloControl.Picker
        Me.uxpckTardeFin.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckTardeFin.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.uxpckTardeFin.Label.AutoSize = True
        Me.uxpckTardeFin.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckTardeFin.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckTardeFin.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckTardeFin.Label.Name = "uxlblEtiqueta"
        Me.uxpckTardeFin.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxpckTardeFin.Label.TabIndex = 0
        Me.uxpckTardeFin.Label.Text = "Tarde h. fin"
        Me.uxpckTardeFin.Location = New System.Drawing.Point(653, 13)
        Me.uxpckTardeFin.MargenPanelControles = -40
        Me.uxpckTardeFin.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckTardeFin.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckTardeFin.Name = "uxpckTardeFin"
        Me.uxpckTardeFin.NombreCampo = Nothing
        Me.uxpckTardeFin.NombreParametro = Nothing
        Me.uxpckTardeFin.Size = New System.Drawing.Size(79, 39)
        Me.uxpckTardeFin.TabIndex = 9
        '
        'uxbtnNuevoDia
        '
        Me.uxbtnNuevoDia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnNuevoDia.Location = New System.Drawing.Point(902, 31)
        Me.uxbtnNuevoDia.Name = "uxbtnNuevoDia"
        Me.uxbtnNuevoDia.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnNuevoDia.TabIndex = 1
        Me.uxbtnNuevoDia.Tag = "Anadir16"
        Me.uxbtnNuevoDia.UseVisualStyleBackColor = True
        '
        'uxbtnModificarDia
        '
        Me.uxbtnModificarDia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificarDia.Location = New System.Drawing.Point(932, 31)
        Me.uxbtnModificarDia.Name = "uxbtnModificarDia"
        Me.uxbtnModificarDia.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnModificarDia.TabIndex = 2
        Me.uxbtnModificarDia.Tag = "Modificar16"
        Me.uxbtnModificarDia.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarDia
        '
        Me.uxbtnEliminarDia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarDia.Location = New System.Drawing.Point(962, 31)
        Me.uxbtnEliminarDia.Name = "uxbtnEliminarDia"
        Me.uxbtnEliminarDia.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnEliminarDia.TabIndex = 3
        Me.uxbtnEliminarDia.Tag = "CheckNo16"
        Me.uxbtnEliminarDia.UseVisualStyleBackColor = True
        '
        'uxgrdHorarioDias
        '
        Me.uxgrdHorarioDias.AllowUserToAddRows = False
        Me.uxgrdHorarioDias.AllowUserToDeleteRows = False
        Me.uxgrdHorarioDias.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdHorarioDias.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdHorarioDias.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdAulaOcupacionDia, Me.uxColumnIdAulaOcupacion, Me.uxColumnFecha, Me.uxColumnNombreDiaSemana, Me.uxColumnHoraMañanaInicio, Me.uxColumnHoraMañanaFin, Me.uxColumnHoraTardeInicio, Me.uxColumnHoraTardeFin, Me.uxColumnHorasTotales})
        Me.uxErrorProvider.SetIconAlignment(Me.uxgrdHorarioDias, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.uxgrdHorarioDias.Location = New System.Drawing.Point(6, 58)
        Me.uxgrdHorarioDias.MultiSelect = False
        Me.uxgrdHorarioDias.Name = "uxgrdHorarioDias"
        Me.uxgrdHorarioDias.ReadOnly = True
        Me.uxgrdHorarioDias.RowHeadersWidth = 22
        Me.uxgrdHorarioDias.Size = New System.Drawing.Size(980, 275)
        Me.uxgrdHorarioDias.TabIndex = 4
        '
        'uxColumnIdAulaOcupacionDia
        '
        Me.uxColumnIdAulaOcupacionDia.DataPropertyName = "IdAulaOcupacionDia"
        Me.uxColumnIdAulaOcupacionDia.HeaderText = "IdAulaOcupacionDia"
        Me.uxColumnIdAulaOcupacionDia.Name = "uxColumnIdAulaOcupacionDia"
        Me.uxColumnIdAulaOcupacionDia.ReadOnly = True
        Me.uxColumnIdAulaOcupacionDia.Visible = False
        '
        'uxColumnIdAulaOcupacion
        '
        Me.uxColumnIdAulaOcupacion.DataPropertyName = "IdAulaOcupacion"
        Me.uxColumnIdAulaOcupacion.HeaderText = "IdAulaOcupacion"
        Me.uxColumnIdAulaOcupacion.Name = "uxColumnIdAulaOcupacion"
        Me.uxColumnIdAulaOcupacion.ReadOnly = True
        Me.uxColumnIdAulaOcupacion.Visible = False
        '
        'uxColumnFecha
        '
        Me.uxColumnFecha.DataPropertyName = "Fecha"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "d"
        Me.uxColumnFecha.DefaultCellStyle = DataGridViewCellStyle6
        Me.uxColumnFecha.HeaderText = "Fecha"
        Me.uxColumnFecha.Name = "uxColumnFecha"
        Me.uxColumnFecha.ReadOnly = True
        '
        'uxColumnNombreDiaSemana
        '
        Me.uxColumnNombreDiaSemana.DataPropertyName = "NombreDiaSemana"
        Me.uxColumnNombreDiaSemana.HeaderText = "Día semana"
        Me.uxColumnNombreDiaSemana.Name = "uxColumnNombreDiaSemana"
        Me.uxColumnNombreDiaSemana.ReadOnly = True
        '
        'uxColumnHoraMañanaInicio
        '
        Me.uxColumnHoraMañanaInicio.DataPropertyName = "HoraMañanaInicio"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "t"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.uxColumnHoraMañanaInicio.DefaultCellStyle = DataGridViewCellStyle7
        Me.uxColumnHoraMañanaInicio.HeaderText = "Mañana h. inicio"
        Me.uxColumnHoraMañanaInicio.Name = "uxColumnHoraMañanaInicio"
        Me.uxColumnHoraMañanaInicio.ReadOnly = True
        Me.uxColumnHoraMañanaInicio.Width = 110
        '
        'uxColumnHoraMañanaFin
        '
        Me.uxColumnHoraMañanaFin.DataPropertyName = "HoraMañanaFin"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "t"
        Me.uxColumnHoraMañanaFin.DefaultCellStyle = DataGridViewCellStyle8
        Me.uxColumnHoraMañanaFin.HeaderText = "Mañana h. fin"
        Me.uxColumnHoraMañanaFin.Name = "uxColumnHoraMañanaFin"
        Me.uxColumnHoraMañanaFin.ReadOnly = True
        '
        'uxColumnHoraTardeInicio
        '
        Me.uxColumnHoraTardeInicio.DataPropertyName = "HoraTardeInicio"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "t"
        Me.uxColumnHoraTardeInicio.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnHoraTardeInicio.HeaderText = "Tarde h. inicio"
        Me.uxColumnHoraTardeInicio.Name = "uxColumnHoraTardeInicio"
        Me.uxColumnHoraTardeInicio.ReadOnly = True
        '
        'uxColumnHoraTardeFin
        '
        Me.uxColumnHoraTardeFin.DataPropertyName = "HoraTardeFin"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "t"
        Me.uxColumnHoraTardeFin.DefaultCellStyle = DataGridViewCellStyle3
        Me.uxColumnHoraTardeFin.HeaderText = "Tarde h. fin"
        Me.uxColumnHoraTardeFin.Name = "uxColumnHoraTardeFin"
        Me.uxColumnHoraTardeFin.ReadOnly = True
        '
        'uxColumnHorasTotales
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnHorasTotales.DefaultCellStyle = DataGridViewCellStyle9
        Me.uxColumnHorasTotales.HeaderText = "H. Total"
        Me.uxColumnHorasTotales.Name = "uxColumnHorasTotales"
        Me.uxColumnHorasTotales.ReadOnly = True
        Me.uxColumnHorasTotales.Visible = False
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
        'AulasOtrasOcupacionesModiForm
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
        Me.Name = "AulasOtrasOcupacionesModiForm"
        Me.NombreId = "@IdAulaOcupacion"
        Me.NombreIdRegistro = "IdAulaOcupacion"
        Me.ProcDelete = "up_au_AulasOcupaciones_Delete"
        Me.ProcInsert = "up_au_AulasOcupaciones_Insert"
        Me.ProcSelect = "up_au_AulasOcupaciones_Select"
        Me.ProcUpdate = "up_au_AulasOcupaciones_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "PizarraPersona16"
        Me.Text = "Añadir / modificar otras ocupaciones de aulas"
        AulasOtrasOcupacionesModiFormToolTip1.Control = Me.uxbtnGuardar
        AulasOtrasOcupacionesModiFormToolTip1.Texto = "Guarda los cambios realizados."
        AulasOtrasOcupacionesModiFormToolTip2.Control = Me.uxbtnSalir
        AulasOtrasOcupacionesModiFormToolTip2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(AulasOtrasOcupacionesModiFormToolTip1)
        Me.ToolTipColeccion.Add(AulasOtrasOcupacionesModiFormToolTip2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbx.PerformLayout()
        Me.uxgbxCalendario.ResumeLayout(False)
        Me.uxgbxDias.ResumeLayout(False)
        Me.uxgbxDias.PerformLayout()
        CType(Me.uxgrdHorarioDias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxpckFecha As Recursos.LabelDate
    Friend WithEvents uxtxtDescripcion As Recursos.LabelText
    Friend WithEvents uxgrdHorarioDias As System.Windows.Forms.DataGridView
    Friend WithEvents uxbtnModificarDia As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminarDia As System.Windows.Forms.Button
    Friend WithEvents uxbtnNuevoDia As System.Windows.Forms.Button
    Friend WithEvents uxgbxDias As System.Windows.Forms.GroupBox
    Friend WithEvents uxpckTardeFin As Recursos.LabelDate
    Friend WithEvents uxpckTardeInicio As Recursos.LabelDate
    Friend WithEvents uxpckMañanaFin As Recursos.LabelDate
    Friend WithEvents uxpckMañanaInicio As Recursos.LabelDate
    Friend WithEvents uxpckTardeFinuxpckMañanaInicio As Recursos.LabelDate
    Friend WithEvents uxlblColorHorario As System.Windows.Forms.Label
    Friend WithEvents uxColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents uxtxtColor As System.Windows.Forms.TextBox
    Friend WithEvents uxgbxCalendario As System.Windows.Forms.GroupBox
    Friend WithEvents uxCalendario As General.Calendario
    Friend WithEvents uxpckFechaFin As Recursos.LabelDate
    Friend WithEvents uxchkSabado As Recursos.CheckBoxI
    Friend WithEvents uxchkViernes As Recursos.CheckBoxI
    Friend WithEvents uxchkDomingo As Recursos.CheckBoxI
    Friend WithEvents uxchkJueves As Recursos.CheckBoxI
    Friend WithEvents uxchkMiercoles As Recursos.CheckBoxI
    Friend WithEvents uxchkMartes As Recursos.CheckBoxI
    Friend WithEvents uxchkLunes As Recursos.CheckBoxI
    Friend WithEvents uxColumnIdAulaOcupacionDia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdAulaOcupacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreDiaSemana As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHoraMañanaInicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHoraMañanaFin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHoraTardeInicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHoraTardeFin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHorasTotales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxfndAula As Recursos.LabelBuscar

End Class
