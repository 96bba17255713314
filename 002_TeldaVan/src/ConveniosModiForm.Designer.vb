<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConveniosModiForm
    Inherits Recursos.Comun.ControlUX.IntecoFormModi20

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
        Dim uxToolTipRowbtnGuardar As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim uxToolTipRowbtnSalir As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxtxtNombre = New Recursos.LabelText
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxnudHorasMaximasFacturables = New Recursos.LabelNumeric()
        Me.uxtxtCodigo = New Recursos.LabelText
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(653, 284)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(719, 284)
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
        Me.uxgbx.Controls.Add(Me.uxtxtCodigo)
        Me.uxgbx.Controls.Add(Me.uxnudHorasMaximasFacturables)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(773, 274)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del convenio"
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.NORMAL
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mediano
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(75, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Denominación"
        Me.uxtxtNombre.Location = New System.Drawing.Point(15, 52)
        Me.uxtxtNombre.MargenPanelControles = 30
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MaxLength = 500
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Multiline = True
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Denominacion"
        Me.uxtxtNombre.NombreParametro = "@Denominacion"
        Me.uxtxtNombre.Size = New System.Drawing.Size(739, 62)
        Me.uxtxtNombre.TabIndex = 1
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxnudHorasMaximasFacturables
        '
        Me.uxnudHorasMaximasFacturables.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxnudHorasMaximasFacturables.BackColor = System.Drawing.Color.Transparent
        Me.uxnudHorasMaximasFacturables.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudHorasMaximasFacturables.DecimalPlaces = 2
        Me.uxnudHorasMaximasFacturables.Estilo = Recursos.LabelBase.EstiloControl.NORMAL
        Me.uxnudHorasMaximasFacturables.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mediano
        Me.uxnudHorasMaximasFacturables.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudHorasMaximasFacturables.Label.AutoSize = True
        Me.uxnudHorasMaximasFacturables.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudHorasMaximasFacturables.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudHorasMaximasFacturables.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudHorasMaximasFacturables.Label.Name = "uxlblEtiqueta"
        Me.uxnudHorasMaximasFacturables.Label.Size = New System.Drawing.Size(136, 13)
        Me.uxnudHorasMaximasFacturables.Label.TabIndex = 0
        Me.uxnudHorasMaximasFacturables.Label.Text = "Horas máximas facturables"
        Me.uxnudHorasMaximasFacturables.Location = New System.Drawing.Point(15, 112)
        Me.uxnudHorasMaximasFacturables.MargenPanelControles = 30
        Me.uxnudHorasMaximasFacturables.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudHorasMaximasFacturables.Maximum = New Decimal(New Integer() {2147483646, 0, 0, 0})
        Me.uxnudHorasMaximasFacturables.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudHorasMaximasFacturables.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudHorasMaximasFacturables.Name = "uxnudHorasMaximasFacturables"
        Me.uxnudHorasMaximasFacturables.NombreCampo = "HorasMaximasFacturables"
        Me.uxnudHorasMaximasFacturables.NombreParametro = "@HorasMaximasFacturables"
        Me.uxnudHorasMaximasFacturables.Size = New System.Drawing.Size(238, 24)
        Me.uxnudHorasMaximasFacturables.TabIndex = 2
        Me.uxnudHorasMaximasFacturables.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudHorasMaximasFacturables.ThousandsSeparator = False
        Me.uxnudHorasMaximasFacturables.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxtxtCodigo
        '
        Me.uxtxtCodigo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigo.Estilo = Recursos.LabelBase.EstiloControl.NORMAL
        Me.uxtxtCodigo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mediano
        Me.uxtxtCodigo.Formato = Nothing
        Me.uxtxtCodigo.Label.AutoSize = True
        Me.uxtxtCodigo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigo.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigo.Label.Size = New System.Drawing.Size(40, 13)
        Me.uxtxtCodigo.Label.TabIndex = 0
        Me.uxtxtCodigo.Label.Text = "Código"
        Me.uxtxtCodigo.Location = New System.Drawing.Point(15, 28)
        Me.uxtxtCodigo.MargenPanelControles = 30
        Me.uxtxtCodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigo.MaxLength = 200
        Me.uxtxtCodigo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigo.Name = "uxtxtCodigo"
        Me.uxtxtCodigo.NombreCampo = "Codigo"
        Me.uxtxtCodigo.NombreParametro = "@Codigo"
        Me.uxtxtCodigo.Size = New System.Drawing.Size(361, 24)
        Me.uxtxtCodigo.TabIndex = 0
        Me.uxtxtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'ConveniosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(784, 342)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        InformacionInformes.CampoEmail = Nothing
        InformacionInformes.CampoIdentificador = Nothing
        InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(400, 200)
        Me.Name = "ConveniosModiForm"
        Me.NombreId = "@IdConvenio"
        Me.NombreIdRegistro = "IdConvenio"
        Me.ProcDelete = ""
        Me.ProcInsert = "up_cf_Convenios_Insert"
        Me.ProcSelect = "up_cf_Convenios_Select"
        Me.ProcUpdate = "up_cf_Convenios_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Pluma16"
        Me.Text = "Añadir / modificar convenio"
        uxToolTipRowbtnGuardar.Control = Me.uxbtnGuardar
        uxToolTipRowbtnGuardar.Texto = "Guarda los cambios realizados."
        uxToolTipRowbtnSalir.Control = Me.uxbtnSalir
        uxToolTipRowbtnSalir.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(uxToolTipRowbtnGuardar)
        Me.ToolTipColeccion.Add(uxToolTipRowbtnSalir)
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
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxnudHorasMaximasFacturables As Recursos.LabelNumeric
    Friend WithEvents uxtxtCodigo As Recursos.LabelText
End Class
