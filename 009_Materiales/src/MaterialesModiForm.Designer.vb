<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MaterialesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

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
        Me.uxButtonGuardar = New System.Windows.Forms.Button()
        Me.uxButtonSalir = New System.Windows.Forms.Button()
        Me.uxGroupBox = New System.Windows.Forms.GroupBox()
        Me.uxLabelObservaciones = New System.Windows.Forms.Label()
        Me.uxTextBoxObservaciones = New System.Windows.Forms.TextBox()
        Me.uxLabelIsbn = New System.Windows.Forms.Label()
        Me.uxTextBoxIsbn = New System.Windows.Forms.TextBox()
        Me.uxLabelCodigo = New System.Windows.Forms.Label()
        Me.uxTextBoxCodigo = New System.Windows.Forms.TextBox()
        Me.uxLabelTipo = New System.Windows.Forms.Label()
        Me.uxLabelNombre = New System.Windows.Forms.Label()
        Me.uxComboBoxTipo = New System.Windows.Forms.ComboBox()
        Me.uxTextBoxNombre = New System.Windows.Forms.TextBox()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxGroupBox.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxButtonGuardar
        '
        Me.uxButtonGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxButtonGuardar.Location = New System.Drawing.Point(654, 503)
        Me.uxButtonGuardar.Name = "uxButtonGuardar"
        Me.uxButtonGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxButtonGuardar.TabIndex = 1
        Me.uxButtonGuardar.Tag = "Guardar"
        Me.uxButtonGuardar.Text = "Guardar"
        Me.uxButtonGuardar.UseVisualStyleBackColor = True
        '
        'uxButtonSalir
        '
        Me.uxButtonSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxButtonSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxButtonSalir.Location = New System.Drawing.Point(720, 503)
        Me.uxButtonSalir.Name = "uxButtonSalir"
        Me.uxButtonSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxButtonSalir.TabIndex = 2
        Me.uxButtonSalir.Tag = "Salir"
        Me.uxButtonSalir.Text = "Salir"
        Me.uxButtonSalir.UseVisualStyleBackColor = True
        '
        'uxGroupBox
        '
        Me.uxGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBox.Controls.Add(Me.uxLabelObservaciones)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxObservaciones)
        Me.uxGroupBox.Controls.Add(Me.uxLabelIsbn)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxIsbn)
        Me.uxGroupBox.Controls.Add(Me.uxLabelCodigo)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxCodigo)
        Me.uxGroupBox.Controls.Add(Me.uxLabelTipo)
        Me.uxGroupBox.Controls.Add(Me.uxLabelNombre)
        Me.uxGroupBox.Controls.Add(Me.uxComboBoxTipo)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxNombre)
        Me.uxGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.uxGroupBox.Name = "uxGroupBox"
        Me.uxGroupBox.Size = New System.Drawing.Size(768, 485)
        Me.uxGroupBox.TabIndex = 0
        Me.uxGroupBox.TabStop = False
        Me.uxGroupBox.Text = "Datos del material"
        '
        'uxLabelObservaciones
        '
        Me.uxLabelObservaciones.AutoSize = True
        Me.uxLabelObservaciones.Location = New System.Drawing.Point(9, 141)
        Me.uxLabelObservaciones.Name = "uxLabelObservaciones"
        Me.uxLabelObservaciones.Size = New System.Drawing.Size(78, 13)
        Me.uxLabelObservaciones.TabIndex = 8
        Me.uxLabelObservaciones.Text = "Observaciones"
        '
        'uxTextBoxObservaciones
        '
        Me.uxTextBoxObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxObservaciones.Location = New System.Drawing.Point(93, 138)
        Me.uxTextBoxObservaciones.MaxLength = 1000
        Me.uxTextBoxObservaciones.Multiline = True
        Me.uxTextBoxObservaciones.Name = "uxTextBoxObservaciones"
        Me.uxTextBoxObservaciones.Size = New System.Drawing.Size(651, 160)
        Me.uxTextBoxObservaciones.TabIndex = 9
        '
        'uxLabelIsbn
        '
        Me.uxLabelIsbn.AutoSize = True
        Me.uxLabelIsbn.Location = New System.Drawing.Point(9, 114)
        Me.uxLabelIsbn.Name = "uxLabelIsbn"
        Me.uxLabelIsbn.Size = New System.Drawing.Size(30, 13)
        Me.uxLabelIsbn.TabIndex = 6
        Me.uxLabelIsbn.Text = "ISBN"
        '
        'uxTextBoxIsbn
        '
        Me.uxTextBoxIsbn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxIsbn.Location = New System.Drawing.Point(93, 111)
        Me.uxTextBoxIsbn.Name = "uxTextBoxIsbn"
        Me.uxTextBoxIsbn.Size = New System.Drawing.Size(651, 21)
        Me.uxTextBoxIsbn.TabIndex = 7
        '
        'uxLabelCodigo
        '
        Me.uxLabelCodigo.AutoSize = True
        Me.uxLabelCodigo.Location = New System.Drawing.Point(9, 60)
        Me.uxLabelCodigo.Name = "uxLabelCodigo"
        Me.uxLabelCodigo.Size = New System.Drawing.Size(40, 13)
        Me.uxLabelCodigo.TabIndex = 2
        Me.uxLabelCodigo.Text = "Código"
        '
        'uxTextBoxCodigo
        '
        Me.uxTextBoxCodigo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxCodigo.Location = New System.Drawing.Point(93, 57)
        Me.uxTextBoxCodigo.MaxLength = 20
        Me.uxTextBoxCodigo.Name = "uxTextBoxCodigo"
        Me.uxTextBoxCodigo.Size = New System.Drawing.Size(651, 21)
        Me.uxTextBoxCodigo.TabIndex = 3
        '
        'uxLabelTipo
        '
        Me.uxLabelTipo.AutoSize = True
        Me.uxLabelTipo.Location = New System.Drawing.Point(9, 33)
        Me.uxLabelTipo.Name = "uxLabelTipo"
        Me.uxLabelTipo.Size = New System.Drawing.Size(27, 13)
        Me.uxLabelTipo.TabIndex = 0
        Me.uxLabelTipo.Text = "Tipo"
        '
        'uxLabelNombre
        '
        Me.uxLabelNombre.AutoSize = True
        Me.uxLabelNombre.Location = New System.Drawing.Point(9, 87)
        Me.uxLabelNombre.Name = "uxLabelNombre"
        Me.uxLabelNombre.Size = New System.Drawing.Size(44, 13)
        Me.uxLabelNombre.TabIndex = 4
        Me.uxLabelNombre.Text = "Nombre"
        '
        'uxComboBoxTipo
        '
        Me.uxComboBoxTipo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxComboBoxTipo.FormattingEnabled = True
        Me.uxComboBoxTipo.Location = New System.Drawing.Point(93, 30)
        Me.uxComboBoxTipo.Name = "uxComboBoxTipo"
        Me.uxComboBoxTipo.Size = New System.Drawing.Size(651, 21)
        Me.uxComboBoxTipo.TabIndex = 1
        '
        'uxTextBoxNombre
        '
        Me.uxTextBoxNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxNombre.Location = New System.Drawing.Point(93, 84)
        Me.uxTextBoxNombre.MaxLength = 150
        Me.uxTextBoxNombre.Name = "uxTextBoxNombre"
        Me.uxTextBoxNombre.Size = New System.Drawing.Size(651, 21)
        Me.uxTextBoxNombre.TabIndex = 5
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(199, 198)
        '
        'MaterialesModiForm
        '
        Me.AcceptButton = Me.uxButtonGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonSalir = Me.uxButtonSalir
        Me.ClientSize = New System.Drawing.Size(794, 568)
        Me.Controls.Add(Me.uxGroupBox)
        Me.Controls.Add(Me.uxButtonGuardar)
        Me.Controls.Add(Me.uxButtonSalir)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "MaterialesModiForm"
        Me.NombreId = "@IdMaterial"
        Me.NombreIdRegistro = "IdMaterial"
        Me.ProcDelete = "up_cf_Materiales_Delete"
        Me.ProcInsert = "up_cf_Materiales_Insert"
        Me.ProcSelect = "up_cf_Materiales_Select"
        Me.ProcUpdate = "up_cf_Materiales_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Material16"
        Me.Text = "Añadir / modificar materiales"
        ToolTipRow1.Control = Me.uxButtonGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxButtonSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.uxGroupBox.ResumeLayout(False)
        Me.uxGroupBox.PerformLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxButtonSalir As System.Windows.Forms.Button
    Friend WithEvents uxButtonGuardar As System.Windows.Forms.Button
    Friend WithEvents uxGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents uxLabelTipo As System.Windows.Forms.Label
    Friend WithEvents uxLabelNombre As System.Windows.Forms.Label
    Friend WithEvents uxComboBoxTipo As System.Windows.Forms.ComboBox
    Friend WithEvents uxTextBoxNombre As System.Windows.Forms.TextBox
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxLabelObservaciones As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents uxLabelIsbn As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxIsbn As System.Windows.Forms.TextBox
    Friend WithEvents uxLabelCodigo As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxCodigo As System.Windows.Forms.TextBox


End Class
