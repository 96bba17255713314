<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AlertasModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxchkResuelta = New System.Windows.Forms.CheckBox
        Me.uxtxtIdentificadorCurso = New Recursos.LabelText
        Me.uxtxtLigadoA = New Recursos.LabelText
        Me.uxcmbPersonal = New Recursos.LabelCombo
        Me.uxpckFechaResolucion = New Recursos.LabelDate
        Me.uxpckFecha = New Recursos.LabelDate
        Me.uxtxtObservaciones = New Recursos.LabelText
        Me.uxcmbTipoMedio = New Recursos.LabelCombo
        Me.uxcmbTipoAlerta = New Recursos.LabelCombo
        Me.uxtxtDescripcion = New Recursos.LabelText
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
        Me.uxbtnGuardar.Location = New System.Drawing.Point(385, 495)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(451, 495)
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
        Me.uxgbx.Controls.Add(Me.uxchkResuelta)
        Me.uxgbx.Controls.Add(Me.uxtxtIdentificadorCurso)
        Me.uxgbx.Controls.Add(Me.uxtxtLigadoA)
        Me.uxgbx.Controls.Add(Me.uxcmbPersonal)
        Me.uxgbx.Controls.Add(Me.uxpckFechaResolucion)
        Me.uxgbx.Controls.Add(Me.uxpckFecha)
        Me.uxgbx.Controls.Add(Me.uxtxtObservaciones)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoMedio)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoAlerta)
        Me.uxgbx.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(505, 485)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la alerta"
        '
        'uxchkResuelta
        '
        Me.uxchkResuelta.AutoSize = True
        Me.uxchkResuelta.Location = New System.Drawing.Point(28, 249)
        Me.uxchkResuelta.Name = "uxchkResuelta"
        Me.uxchkResuelta.Size = New System.Drawing.Size(68, 17)
        Me.uxchkResuelta.TabIndex = 10
        Me.uxchkResuelta.Text = "Resuelta"
        Me.uxchkResuelta.UseVisualStyleBackColor = True
        '
        'uxtxtIdentificadorCurso
        '
        Me.uxtxtIdentificadorCurso.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxtxtIdentificadorCurso.AutoGuardar = False
        Me.uxtxtIdentificadorCurso.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtIdentificadorCurso.Bloqueado = True
        Me.uxtxtIdentificadorCurso.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtIdentificadorCurso.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtIdentificadorCurso.Enabled = False
        Me.uxtxtIdentificadorCurso.Estilo = Recursos.LabelBase.EstiloControl.Horizontal
        Me.uxtxtIdentificadorCurso.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtIdentificadorCurso.Formato = Nothing
        Me.uxtxtIdentificadorCurso.Label.AutoSize = True
        Me.uxtxtIdentificadorCurso.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtIdentificadorCurso.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtIdentificadorCurso.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtIdentificadorCurso.Label.Name = "uxlblEtiqueta"
        Me.uxtxtIdentificadorCurso.Label.Size = New System.Drawing.Size(111, 13)
        Me.uxtxtIdentificadorCurso.Label.TabIndex = 0
        Me.uxtxtIdentificadorCurso.Label.Text = "Identificador del curso"
        Me.uxtxtIdentificadorCurso.Location = New System.Drawing.Point(28, 26)
        Me.uxtxtIdentificadorCurso.MargenPanelControles = 0
        Me.uxtxtIdentificadorCurso.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtIdentificadorCurso.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtIdentificadorCurso.Multiline = False
        Me.uxtxtIdentificadorCurso.Name = "uxtxtIdentificadorCurso"
        Me.uxtxtIdentificadorCurso.NombreCampo = "IdentificadorCurso"
        Me.uxtxtIdentificadorCurso.NombreParametro = ""
        Me.uxtxtIdentificadorCurso.Size = New System.Drawing.Size(444, 24)
        Me.uxtxtIdentificadorCurso.TabIndex = 0
        Me.uxtxtIdentificadorCurso.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtIdentificadorCurso.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxtxtLigadoA
        '
        Me.uxtxtLigadoA.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxtxtLigadoA.AutoGuardar = False
        Me.uxtxtLigadoA.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtLigadoA.Bloqueado = True
        Me.uxtxtLigadoA.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtLigadoA.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtLigadoA.Enabled = False
        Me.uxtxtLigadoA.Estilo = Recursos.LabelBase.EstiloControl.Horizontal
        Me.uxtxtLigadoA.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtLigadoA.Formato = Nothing
        Me.uxtxtLigadoA.Label.AutoSize = True
        Me.uxtxtLigadoA.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtLigadoA.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtLigadoA.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtLigadoA.Label.Name = "uxlblEtiqueta"
        Me.uxtxtLigadoA.Label.Size = New System.Drawing.Size(48, 13)
        Me.uxtxtLigadoA.Label.TabIndex = 0
        Me.uxtxtLigadoA.Label.Text = "Ligado a"
        Me.uxtxtLigadoA.Location = New System.Drawing.Point(28, 50)
        Me.uxtxtLigadoA.MargenPanelControles = 0
        Me.uxtxtLigadoA.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtLigadoA.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtLigadoA.Multiline = False
        Me.uxtxtLigadoA.Name = "uxtxtLigadoA"
        Me.uxtxtLigadoA.NombreCampo = "LigadoA"
        Me.uxtxtLigadoA.NombreParametro = Nothing
        Me.uxtxtLigadoA.Size = New System.Drawing.Size(444, 24)
        Me.uxtxtLigadoA.TabIndex = 1
        Me.uxtxtLigadoA.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtLigadoA.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxcmbPersonal
        '
        Me.uxcmbPersonal.AnadirElementoSinAsignar = True
        Me.uxcmbPersonal.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxcmbPersonal.AutoCargarDatos = True
        Me.uxcmbPersonal.AutoGuardar = False
        Me.uxcmbPersonal.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPersonal.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPersonal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbPersonal.Estilo = Recursos.LabelBase.EstiloControl.Horizontal
        Me.uxcmbPersonal.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbPersonal.Label.AutoSize = True
        Me.uxcmbPersonal.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPersonal.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbPersonal.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPersonal.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPersonal.Label.Size = New System.Drawing.Size(48, 13)
        Me.uxcmbPersonal.Label.TabIndex = 0
        Me.uxcmbPersonal.Label.Text = "Personal"
        Me.uxcmbPersonal.Location = New System.Drawing.Point(28, 318)
        Me.uxcmbPersonal.MargenPanelControles = 0
        Me.uxcmbPersonal.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPersonal.MiembroMostrar = "Nombre"
        Me.uxcmbPersonal.MiembroValor = "IdPersonal"
        Me.uxcmbPersonal.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPersonal.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbPersonal.Name = "uxcmbPersonal"
        Me.uxcmbPersonal.NombreCampo = "IdPersonal"
        Me.uxcmbPersonal.NombreParametro = "@IdPersonal"
        Me.uxcmbPersonal.ProcSelect = "SeguridadUnificada_Personal_Select"
        Me.uxcmbPersonal.SeleccionarSiempre = True
        Me.uxcmbPersonal.Size = New System.Drawing.Size(444, 24)
        Me.uxcmbPersonal.TabIndex = 8
        Me.uxcmbPersonal.UsarComboEscribe = True
        '
        'uxpckFechaResolucion
        '
        Me.uxpckFechaResolucion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxpckFechaResolucion.AutoGuardar = False
        Me.uxpckFechaResolucion.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaResolucion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaResolucion.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Hoy
        Me.uxpckFechaResolucion.Estilo = Recursos.LabelBase.EstiloControl.Horizontal
        Me.uxpckFechaResolucion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFechaResolucion.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.uxpckFechaResolucion.Label.AutoSize = True
        Me.uxpckFechaResolucion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaResolucion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFechaResolucion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaResolucion.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaResolucion.Label.Size = New System.Drawing.Size(103, 13)
        Me.uxpckFechaResolucion.Label.TabIndex = 0
        Me.uxpckFechaResolucion.Label.Text = "Fecha de resolución"
        Me.uxpckFechaResolucion.Location = New System.Drawing.Point(28, 294)
        Me.uxpckFechaResolucion.MargenPanelControles = 0
        Me.uxpckFechaResolucion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaResolucion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaResolucion.Name = "uxpckFechaResolucion"
        Me.uxpckFechaResolucion.NombreCampo = "FechaResolucion"
        Me.uxpckFechaResolucion.NombreParametro = "@FechaResolucion"
        Me.uxpckFechaResolucion.ShowCheckBox = False
        Me.uxpckFechaResolucion.Size = New System.Drawing.Size(194, 24)
        Me.uxpckFechaResolucion.TabIndex = 7
        '
        'uxpckFecha
        '
        Me.uxpckFecha.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxpckFecha.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFecha.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Hoy
        Me.uxpckFecha.Estilo = Recursos.LabelBase.EstiloControl.Horizontal
        Me.uxpckFecha.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFecha.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.uxpckFecha.Label.AutoSize = True
        Me.uxpckFecha.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFecha.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFecha.Label.Name = "uxlblEtiqueta"
        Me.uxpckFecha.Label.Size = New System.Drawing.Size(96, 13)
        Me.uxpckFecha.Label.TabIndex = 0
        Me.uxpckFecha.Label.Text = "Fecha de creación"
        Me.uxpckFecha.Location = New System.Drawing.Point(28, 222)
        Me.uxpckFecha.MargenPanelControles = 0
        Me.uxpckFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFecha.Name = "uxpckFecha"
        Me.uxpckFecha.NombreCampo = "Fecha"
        Me.uxpckFecha.NombreParametro = "@Fecha"
        Me.uxpckFecha.ShowCheckBox = False
        Me.uxpckFecha.Size = New System.Drawing.Size(194, 24)
        Me.uxpckFecha.TabIndex = 4
        '
        'uxtxtObservaciones
        '
        Me.uxtxtObservaciones.AcceptsReturn = True
        Me.uxtxtObservaciones.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxtxtObservaciones.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtObservaciones.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtObservaciones.Estilo = Recursos.LabelBase.EstiloControl.Vertical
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
        Me.uxtxtObservaciones.Location = New System.Drawing.Point(28, 342)
        Me.uxtxtObservaciones.MargenPanelControles = -30
        Me.uxtxtObservaciones.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtObservaciones.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtObservaciones.Multiline = True
        Me.uxtxtObservaciones.Name = "uxtxtObservaciones"
        Me.uxtxtObservaciones.NombreCampo = "Observaciones"
        Me.uxtxtObservaciones.NombreParametro = "@Observaciones"
        Me.uxtxtObservaciones.Size = New System.Drawing.Size(444, 124)
        Me.uxtxtObservaciones.TabIndex = 9
        Me.uxtxtObservaciones.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtObservaciones.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxcmbTipoMedio
        '
        Me.uxcmbTipoMedio.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxcmbTipoMedio.AutoCargarDatos = True
        Me.uxcmbTipoMedio.AutoGuardar = False
        Me.uxcmbTipoMedio.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoMedio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoMedio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoMedio.Estilo = Recursos.LabelBase.EstiloControl.Horizontal
        Me.uxcmbTipoMedio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoMedio.Label.AutoSize = True
        Me.uxcmbTipoMedio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoMedio.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoMedio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoMedio.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoMedio.Label.Size = New System.Drawing.Size(74, 13)
        Me.uxcmbTipoMedio.Label.TabIndex = 0
        Me.uxcmbTipoMedio.Label.Text = "Tipo de medio"
        Me.uxcmbTipoMedio.Location = New System.Drawing.Point(28, 270)
        Me.uxcmbTipoMedio.MargenPanelControles = 0
        Me.uxcmbTipoMedio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoMedio.MiembroMostrar = "Nombre"
        Me.uxcmbTipoMedio.MiembroValor = "IdTipo"
        Me.uxcmbTipoMedio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoMedio.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbTipoMedio.Name = "uxcmbTipoMedio"
        Me.uxcmbTipoMedio.NombreCampo = "IdTipoMedio"
        Me.uxcmbTipoMedio.NombreParametro = "@IdTipoMedio"
        Me.uxcmbTipoMedio.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoDefinicion", System.Data.DataRowVersion.Current, "53"))
        Me.uxcmbTipoMedio.ProcSelect = "up_fe_Tipos_Select"
        Me.uxcmbTipoMedio.SeleccionarSiempre = True
        Me.uxcmbTipoMedio.Size = New System.Drawing.Size(444, 24)
        Me.uxcmbTipoMedio.TabIndex = 6
        Me.uxcmbTipoMedio.UsarComboEscribe = True
        '
        'uxcmbTipoAlerta
        '
        Me.uxcmbTipoAlerta.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxcmbTipoAlerta.AutoCargarDatos = True
        Me.uxcmbTipoAlerta.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoAlerta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoAlerta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoAlerta.Estilo = Recursos.LabelBase.EstiloControl.Horizontal
        Me.uxcmbTipoAlerta.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoAlerta.Label.AutoSize = True
        Me.uxcmbTipoAlerta.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoAlerta.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoAlerta.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoAlerta.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoAlerta.Label.Size = New System.Drawing.Size(72, 13)
        Me.uxcmbTipoAlerta.Label.TabIndex = 0
        Me.uxcmbTipoAlerta.Label.Text = "Tipo de alerta"
        Me.uxcmbTipoAlerta.Location = New System.Drawing.Point(28, 74)
        Me.uxcmbTipoAlerta.MargenPanelControles = 0
        Me.uxcmbTipoAlerta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoAlerta.MiembroMostrar = "Nombre"
        Me.uxcmbTipoAlerta.MiembroValor = "IdTipo"
        Me.uxcmbTipoAlerta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoAlerta.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbTipoAlerta.Name = "uxcmbTipoAlerta"
        Me.uxcmbTipoAlerta.NombreCampo = "IdTipoAlerta"
        Me.uxcmbTipoAlerta.NombreParametro = "@IdTipoAlerta"
        Me.uxcmbTipoAlerta.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoDefinicion", System.Data.DataRowVersion.Current, "52"))
        Me.uxcmbTipoAlerta.ProcSelect = "up_fe_Tipos_Select"
        Me.uxcmbTipoAlerta.SeleccionarSiempre = True
        Me.uxcmbTipoAlerta.Size = New System.Drawing.Size(444, 24)
        Me.uxcmbTipoAlerta.TabIndex = 2
        Me.uxcmbTipoAlerta.UsarComboEscribe = True
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.AcceptsReturn = True
        Me.uxtxtDescripcion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxtxtDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcion.Estilo = Recursos.LabelBase.EstiloControl.Vertical
        Me.uxtxtDescripcion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDescripcion.Formato = Nothing
        Me.uxtxtDescripcion.Label.AutoSize = True
        Me.uxtxtDescripcion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDescripcion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcion.Label.Size = New System.Drawing.Size(118, 13)
        Me.uxtxtDescripcion.Label.TabIndex = 0
        Me.uxtxtDescripcion.Label.Text = "Concepto / descripción"
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(28, 98)
        Me.uxtxtDescripcion.MargenPanelControles = -30
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Multiline = True
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = "Descripcion"
        Me.uxtxtDescripcion.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(444, 124)
        Me.uxtxtDescripcion.TabIndex = 3
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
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
        'AlertasModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(516, 555)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "AlertasModiForm"
        Me.NombreId = "@IdAlerta"
        Me.NombreIdRegistro = "IdAlerta"
        Me.ProcDelete = "up_fe_Alertas_Delete"
        Me.ProcInsert = "up_fe_Alertas_Insert"
        Me.ProcSelect = "up_fe_Alertas_Select"
        Me.ProcUpdate = "up_fe_Alertas_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Atencion16"
        Me.Text = "Añadir / modificar alerta"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbx.PerformLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbTipoMedio As Recursos.LabelCombo
    Friend WithEvents uxcmbTipoAlerta As Recursos.LabelCombo
    Friend WithEvents uxtxtDescripcion As Recursos.LabelText
    Friend WithEvents uxpckFechaResolucion As Recursos.LabelDate
    Friend WithEvents uxpckFecha As Recursos.LabelDate
    Friend WithEvents uxtxtObservaciones As Recursos.LabelText
    Friend WithEvents uxcmbPersonal As Recursos.LabelCombo
    Friend WithEvents uxtxtLigadoA As Recursos.LabelText
    Friend WithEvents uxtxtIdentificadorCurso As Recursos.LabelText
    Friend WithEvents uxchkResuelta As System.Windows.Forms.CheckBox
End Class
