<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConveniosModiForm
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
        Me.uxtxtAmbitoFuncional = New Recursos.LabelText()
        Me.uxtxtOrganizacionesFirmantesSindicales = New Recursos.LabelText()
        Me.uxtxtOrganizacionesFirmantesEmpresariales = New Recursos.LabelText()
        Me.uxtxtBoletin = New Recursos.LabelText()
        Me.uxcmbVigente = New Recursos.LabelCombo()
        Me.uxpckFechaRevision = New Recursos.LabelDate()
        Me.uxtxtCodigo = New Recursos.LabelText()
        Me.uxcmbAmbitoTerritorial = New Recursos.LabelCombo()
        Me.uxpckFechaPublicacion = New Recursos.LabelDate()
        Me.uxtxtNombre = New Recursos.LabelText()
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
        Me.uxbtnGuardar.Location = New System.Drawing.Point(314, 523)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(380, 523)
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
        Me.uxgbx.Controls.Add(Me.uxtxtAmbitoFuncional)
        Me.uxgbx.Controls.Add(Me.uxtxtOrganizacionesFirmantesSindicales)
        Me.uxgbx.Controls.Add(Me.uxtxtOrganizacionesFirmantesEmpresariales)
        Me.uxgbx.Controls.Add(Me.uxtxtBoletin)
        Me.uxgbx.Controls.Add(Me.uxcmbVigente)
        Me.uxgbx.Controls.Add(Me.uxpckFechaRevision)
        Me.uxgbx.Controls.Add(Me.uxtxtCodigo)
        Me.uxgbx.Controls.Add(Me.uxcmbAmbitoTerritorial)
        Me.uxgbx.Controls.Add(Me.uxpckFechaPublicacion)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(434, 513)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del convenio"
        '
        'uxtxtAmbitoFuncional
        '
        Me.uxtxtAmbitoFuncional.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtAmbitoFuncional.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtAmbitoFuncional.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtAmbitoFuncional.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtAmbitoFuncional.Estilo = Recursos.LabelBase.EstiloControl.V48
        Me.uxtxtAmbitoFuncional.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.V20
        Me.uxtxtAmbitoFuncional.Formato = Nothing
        Me.uxtxtAmbitoFuncional.Label.AutoSize = True
        Me.uxtxtAmbitoFuncional.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtAmbitoFuncional.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtAmbitoFuncional.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtAmbitoFuncional.Label.Name = "uxlblEtiqueta"
        Me.uxtxtAmbitoFuncional.Label.Size = New System.Drawing.Size(85, 13)
        Me.uxtxtAmbitoFuncional.Label.TabIndex = 0
        Me.uxtxtAmbitoFuncional.Label.Text = "Ámbito funcional"
        Me.uxtxtAmbitoFuncional.Location = New System.Drawing.Point(10, 130)
        Me.uxtxtAmbitoFuncional.MargenPanelControles = -25
        Me.uxtxtAmbitoFuncional.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtAmbitoFuncional.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtAmbitoFuncional.Multiline = True
        Me.uxtxtAmbitoFuncional.Name = "uxtxtAmbitoFuncional"
        Me.uxtxtAmbitoFuncional.NombreCampo = "AmbitoFuncional"
        Me.uxtxtAmbitoFuncional.NombreParametro = "@AmbitoFuncional"
        Me.uxtxtAmbitoFuncional.Size = New System.Drawing.Size(416, 140)
        Me.uxtxtAmbitoFuncional.TabIndex = 5
        Me.uxtxtAmbitoFuncional.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtAmbitoFuncional.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxtxtOrganizacionesFirmantesSindicales
        '
        Me.uxtxtOrganizacionesFirmantesSindicales.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtOrganizacionesFirmantesSindicales.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtOrganizacionesFirmantesSindicales.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtOrganizacionesFirmantesSindicales.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtOrganizacionesFirmantesSindicales.Estilo = Recursos.LabelBase.EstiloControl.V48
        Me.uxtxtOrganizacionesFirmantesSindicales.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.V20
        Me.uxtxtOrganizacionesFirmantesSindicales.Formato = Nothing
        Me.uxtxtOrganizacionesFirmantesSindicales.Label.AutoSize = True
        Me.uxtxtOrganizacionesFirmantesSindicales.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtOrganizacionesFirmantesSindicales.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtOrganizacionesFirmantesSindicales.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtOrganizacionesFirmantesSindicales.Label.Name = "uxlblEtiqueta"
        Me.uxtxtOrganizacionesFirmantesSindicales.Label.Size = New System.Drawing.Size(177, 13)
        Me.uxtxtOrganizacionesFirmantesSindicales.Label.TabIndex = 0
        Me.uxtxtOrganizacionesFirmantesSindicales.Label.Text = "Organizaciones  firmantes sindicales"
        Me.uxtxtOrganizacionesFirmantesSindicales.Location = New System.Drawing.Point(11, 268)
        Me.uxtxtOrganizacionesFirmantesSindicales.MargenPanelControles = -25
        Me.uxtxtOrganizacionesFirmantesSindicales.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtOrganizacionesFirmantesSindicales.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtOrganizacionesFirmantesSindicales.Multiline = True
        Me.uxtxtOrganizacionesFirmantesSindicales.Name = "uxtxtOrganizacionesFirmantesSindicales"
        Me.uxtxtOrganizacionesFirmantesSindicales.NombreCampo = "OrganizacionesFirmantesSindicales"
        Me.uxtxtOrganizacionesFirmantesSindicales.NombreParametro = "@OrganizacionesFirmantesSindicales"
        Me.uxtxtOrganizacionesFirmantesSindicales.Size = New System.Drawing.Size(416, 98)
        Me.uxtxtOrganizacionesFirmantesSindicales.TabIndex = 6
        Me.uxtxtOrganizacionesFirmantesSindicales.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtOrganizacionesFirmantesSindicales.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxtxtOrganizacionesFirmantesEmpresariales
        '
        Me.uxtxtOrganizacionesFirmantesEmpresariales.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtOrganizacionesFirmantesEmpresariales.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtOrganizacionesFirmantesEmpresariales.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtOrganizacionesFirmantesEmpresariales.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtOrganizacionesFirmantesEmpresariales.Estilo = Recursos.LabelBase.EstiloControl.V48
        Me.uxtxtOrganizacionesFirmantesEmpresariales.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.V20
        Me.uxtxtOrganizacionesFirmantesEmpresariales.Formato = Nothing
        Me.uxtxtOrganizacionesFirmantesEmpresariales.Label.AutoSize = True
        Me.uxtxtOrganizacionesFirmantesEmpresariales.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtOrganizacionesFirmantesEmpresariales.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtOrganizacionesFirmantesEmpresariales.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtOrganizacionesFirmantesEmpresariales.Label.Name = "uxlblEtiqueta"
        Me.uxtxtOrganizacionesFirmantesEmpresariales.Label.Size = New System.Drawing.Size(195, 13)
        Me.uxtxtOrganizacionesFirmantesEmpresariales.Label.TabIndex = 0
        Me.uxtxtOrganizacionesFirmantesEmpresariales.Label.Text = "Organizaciones  firmantes empresariales"
        Me.uxtxtOrganizacionesFirmantesEmpresariales.Location = New System.Drawing.Point(11, 370)
        Me.uxtxtOrganizacionesFirmantesEmpresariales.MargenPanelControles = -25
        Me.uxtxtOrganizacionesFirmantesEmpresariales.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtOrganizacionesFirmantesEmpresariales.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtOrganizacionesFirmantesEmpresariales.Multiline = True
        Me.uxtxtOrganizacionesFirmantesEmpresariales.Name = "uxtxtOrganizacionesFirmantesEmpresariales"
        Me.uxtxtOrganizacionesFirmantesEmpresariales.NombreCampo = "OrganizacionesFirmantesEmpresariales"
        Me.uxtxtOrganizacionesFirmantesEmpresariales.NombreParametro = "@OrganizacionesFirmantesEmpresariales"
        Me.uxtxtOrganizacionesFirmantesEmpresariales.Size = New System.Drawing.Size(416, 98)
        Me.uxtxtOrganizacionesFirmantesEmpresariales.TabIndex = 7
        Me.uxtxtOrganizacionesFirmantesEmpresariales.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtOrganizacionesFirmantesEmpresariales.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxtxtBoletin
        '
        Me.uxtxtBoletin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtBoletin.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtBoletin.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtBoletin.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtBoletin.Estilo = Recursos.LabelBase.EstiloControl.V20
        Me.uxtxtBoletin.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.V20
        Me.uxtxtBoletin.Formato = Nothing
        Me.uxtxtBoletin.Label.AutoSize = True
        Me.uxtxtBoletin.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtBoletin.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtBoletin.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtBoletin.Label.Name = "uxlblEtiqueta"
        Me.uxtxtBoletin.Label.Size = New System.Drawing.Size(41, 13)
        Me.uxtxtBoletin.Label.TabIndex = 0
        Me.uxtxtBoletin.Label.Text = "Boletín"
        Me.uxtxtBoletin.Location = New System.Drawing.Point(11, 77)
        Me.uxtxtBoletin.MargenPanelControles = -25
        Me.uxtxtBoletin.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtBoletin.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtBoletin.Multiline = False
        Me.uxtxtBoletin.Name = "uxtxtBoletin"
        Me.uxtxtBoletin.NombreCampo = "Boletin"
        Me.uxtxtBoletin.NombreParametro = "@Boletin"
        Me.uxtxtBoletin.Size = New System.Drawing.Size(415, 24)
        Me.uxtxtBoletin.TabIndex = 3
        Me.uxtxtBoletin.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtBoletin.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxcmbVigente
        '
        Me.uxcmbVigente.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbVigente.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbVigente.CargarConSiNo = True
        Me.uxcmbVigente.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbVigente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbVigente.Estilo = Recursos.LabelBase.EstiloControl.V20
        Me.uxcmbVigente.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.V20
        Me.uxcmbVigente.Label.AutoSize = True
        Me.uxcmbVigente.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbVigente.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbVigente.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbVigente.Label.Name = "uxlblEtiqueta"
        Me.uxcmbVigente.Label.Size = New System.Drawing.Size(43, 13)
        Me.uxcmbVigente.Label.TabIndex = 0
        Me.uxcmbVigente.Label.Text = "Vigente"
        Me.uxcmbVigente.Location = New System.Drawing.Point(285, 473)
        Me.uxcmbVigente.MargenPanelControles = -25
        Me.uxcmbVigente.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbVigente.MiembroMostrar = ""
        Me.uxcmbVigente.MiembroValor = ""
        Me.uxcmbVigente.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbVigente.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Teclado
        Me.uxcmbVigente.Name = "uxcmbVigente"
        Me.uxcmbVigente.NombreCampo = "Vigente"
        Me.uxcmbVigente.NombreParametro = "@Vigente"
        Me.uxcmbVigente.ProcSelect = ""
        Me.uxcmbVigente.Size = New System.Drawing.Size(141, 24)
        Me.uxcmbVigente.TabIndex = 9
        '
        'uxpckFechaRevision
        '
        Me.uxpckFechaRevision.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxpckFechaRevision.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaRevision.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaRevision.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Primero
        Me.uxpckFechaRevision.Estilo = Recursos.LabelBase.EstiloControl.V20
        Me.uxpckFechaRevision.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.V20
        Me.uxpckFechaRevision.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaRevision.Label.AutoSize = True
        Me.uxpckFechaRevision.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaRevision.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFechaRevision.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaRevision.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaRevision.Label.Size = New System.Drawing.Size(70, 13)
        Me.uxpckFechaRevision.Label.TabIndex = 0
        Me.uxpckFechaRevision.Label.Text = "F. de revisión"
        Me.uxpckFechaRevision.Location = New System.Drawing.Point(11, 473)
        Me.uxpckFechaRevision.MargenPanelControles = -25
        Me.uxpckFechaRevision.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaRevision.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaRevision.Name = "uxpckFechaRevision"
        Me.uxpckFechaRevision.NombreCampo = "FechaRevision"
        Me.uxpckFechaRevision.NombreParametro = "@FechaRevision"
        Me.uxpckFechaRevision.Size = New System.Drawing.Size(182, 24)
        Me.uxpckFechaRevision.TabIndex = 8
        '
        'uxtxtCodigo
        '
        Me.uxtxtCodigo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigo.Estilo = Recursos.LabelBase.EstiloControl.V20
        Me.uxtxtCodigo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.V20
        Me.uxtxtCodigo.Formato = Nothing
        Me.uxtxtCodigo.Label.AutoSize = True
        Me.uxtxtCodigo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigo.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigo.Label.Size = New System.Drawing.Size(40, 13)
        Me.uxtxtCodigo.Label.TabIndex = 0
        Me.uxtxtCodigo.Label.Text = "Código"
        Me.uxtxtCodigo.Location = New System.Drawing.Point(11, 29)
        Me.uxtxtCodigo.MargenPanelControles = -25
        Me.uxtxtCodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigo.Multiline = False
        Me.uxtxtCodigo.Name = "uxtxtCodigo"
        Me.uxtxtCodigo.NombreCampo = "Codigo"
        Me.uxtxtCodigo.NombreParametro = "@Codigo"
        Me.uxtxtCodigo.Size = New System.Drawing.Size(232, 24)
        Me.uxtxtCodigo.TabIndex = 0
        Me.uxtxtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxcmbAmbitoTerritorial
        '
        Me.uxcmbAmbitoTerritorial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbAmbitoTerritorial.AutoCargarDatos = True
        Me.uxcmbAmbitoTerritorial.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAmbitoTerritorial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbAmbitoTerritorial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbAmbitoTerritorial.Estilo = Recursos.LabelBase.EstiloControl.V20
        Me.uxcmbAmbitoTerritorial.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.V20
        Me.uxcmbAmbitoTerritorial.Label.AutoSize = True
        Me.uxcmbAmbitoTerritorial.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAmbitoTerritorial.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbAmbitoTerritorial.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbAmbitoTerritorial.Label.Name = "uxlblEtiqueta"
        Me.uxcmbAmbitoTerritorial.Label.Size = New System.Drawing.Size(81, 13)
        Me.uxcmbAmbitoTerritorial.Label.TabIndex = 0
        Me.uxcmbAmbitoTerritorial.Label.Text = "Ámbito territorial"
        Me.uxcmbAmbitoTerritorial.Location = New System.Drawing.Point(11, 101)
        Me.uxcmbAmbitoTerritorial.MargenPanelControles = -25
        Me.uxcmbAmbitoTerritorial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbAmbitoTerritorial.MiembroMostrar = "Nombre"
        Me.uxcmbAmbitoTerritorial.MiembroValor = "Idtipo"
        Me.uxcmbAmbitoTerritorial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbAmbitoTerritorial.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Teclado
        Me.uxcmbAmbitoTerritorial.Name = "uxcmbAmbitoTerritorial"
        Me.uxcmbAmbitoTerritorial.NombreCampo = "IdTipoAmbitoTerritorial"
        Me.uxcmbAmbitoTerritorial.NombreParametro = "@IdTipoAmbitoTerritorial"
        Me.uxcmbAmbitoTerritorial.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("IdTipoDefinicion", System.Data.SqlDbType.[Int], 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "@IdTipoDefinicion", System.Data.DataRowVersion.Current, "2"))
        Me.uxcmbAmbitoTerritorial.ProcSelect = "up_Tipos_Select"
        Me.uxcmbAmbitoTerritorial.Size = New System.Drawing.Size(415, 24)
        Me.uxcmbAmbitoTerritorial.TabIndex = 4
        Me.uxcmbAmbitoTerritorial.UsarComboEscribe = True
        '
        'uxpckFechaPublicacion
        '
        Me.uxpckFechaPublicacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpckFechaPublicacion.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaPublicacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaPublicacion.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Primero
        Me.uxpckFechaPublicacion.Estilo = Recursos.LabelBase.EstiloControl.V20
        Me.uxpckFechaPublicacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.V20
        Me.uxpckFechaPublicacion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaPublicacion.Label.AutoSize = True
        Me.uxpckFechaPublicacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaPublicacion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFechaPublicacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaPublicacion.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaPublicacion.Label.Size = New System.Drawing.Size(88, 13)
        Me.uxpckFechaPublicacion.Label.TabIndex = 0
        Me.uxpckFechaPublicacion.Label.Text = "F. de publicación"
        Me.uxpckFechaPublicacion.Location = New System.Drawing.Point(260, 29)
        Me.uxpckFechaPublicacion.MargenPanelControles = -25
        Me.uxpckFechaPublicacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaPublicacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaPublicacion.Name = "uxpckFechaPublicacion"
        Me.uxpckFechaPublicacion.NombreCampo = "FechaPublicacion"
        Me.uxpckFechaPublicacion.NombreParametro = "@FechaPublicacion"
        Me.uxpckFechaPublicacion.ShowCheckBox = False
        Me.uxpckFechaPublicacion.Size = New System.Drawing.Size(166, 24)
        Me.uxpckFechaPublicacion.TabIndex = 1
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.V20
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.V20
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(11, 53)
        Me.uxtxtNombre.MargenPanelControles = -25
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Multiline = False
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(415, 24)
        Me.uxtxtNombre.TabIndex = 2
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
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
        'ConveniosModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(445, 581)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(400, 535)
        Me.Name = "ConveniosModiForm"
        Me.NombreId = "@IdConvenio"
        Me.NombreIdRegistro = "IdConvenio"
        Me.ProcDelete = "up_Convenios_Delete"
        Me.ProcInsert = "up_Convenios_Insert"
        Me.ProcSelect = "up_Convenios_Select"
        Me.ProcUpdate = "up_Convenios_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "LibroLapiz16"
        Me.Text = "Añadir / modificar convenio"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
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
    Friend WithEvents uxcmbAmbitoTerritorial As Recursos.LabelCombo
    Friend WithEvents uxpckFechaPublicacion As Recursos.LabelDate
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxtxtCodigo As Recursos.LabelText
    Friend WithEvents uxpckFechaRevision As Recursos.LabelDate
    Friend WithEvents uxcmbVigente As Recursos.LabelCombo
    Friend WithEvents uxtxtBoletin As Recursos.LabelText
    Friend WithEvents uxtxtOrganizacionesFirmantesEmpresariales As Recursos.LabelText
    Friend WithEvents uxtxtOrganizacionesFirmantesSindicales As Recursos.LabelText
    Friend WithEvents uxtxtAmbitoFuncional As Recursos.LabelText
End Class
