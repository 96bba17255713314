<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentacioninformacionGeneralModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim CustomTableRow1 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow2 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocumentacioninformacionGeneralModiForm))
        Me.uxButtonSalir = New System.Windows.Forms.Button()
        Me.uxButtonGuardar = New System.Windows.Forms.Button()
        Me.uxGroupBox = New System.Windows.Forms.GroupBox()
        Me.uxTextBoxDescripcion = New System.Windows.Forms.TextBox()
        Me.uxLabelDescripcion = New System.Windows.Forms.Label()
        Me.uxComboBoxIPublicar = New Recursos.ComboBoxI()
        Me.uxLabelFecha = New System.Windows.Forms.Label()
        Me.uxDateTimePickerFecha = New System.Windows.Forms.DateTimePicker()
        Me.uxLabelPublicar = New System.Windows.Forms.Label()
        Me.uxLabelNombre = New System.Windows.Forms.Label()
        Me.uxTextBoxTitulo = New System.Windows.Forms.TextBox()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxGroupBox.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxButtonSalir
        '
        Me.uxButtonSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxButtonSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxButtonSalir.Location = New System.Drawing.Point(720, 510)
        Me.uxButtonSalir.Name = "uxButtonSalir"
        Me.uxButtonSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxButtonSalir.TabIndex = 2
        Me.uxButtonSalir.Tag = "Salir"
        Me.uxButtonSalir.Text = "Salir"
        Me.uxButtonSalir.UseVisualStyleBackColor = True
        '
        'uxButtonGuardar
        '
        Me.uxButtonGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxButtonGuardar.Location = New System.Drawing.Point(654, 510)
        Me.uxButtonGuardar.Name = "uxButtonGuardar"
        Me.uxButtonGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxButtonGuardar.TabIndex = 1
        Me.uxButtonGuardar.Tag = "Guardar"
        Me.uxButtonGuardar.Text = "Guardar"
        Me.uxButtonGuardar.UseVisualStyleBackColor = True
        '
        'uxGroupBox
        '
        Me.uxGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxDescripcion)
        Me.uxGroupBox.Controls.Add(Me.uxLabelDescripcion)
        Me.uxGroupBox.Controls.Add(Me.uxComboBoxIPublicar)
        Me.uxGroupBox.Controls.Add(Me.uxLabelFecha)
        Me.uxGroupBox.Controls.Add(Me.uxDateTimePickerFecha)
        Me.uxGroupBox.Controls.Add(Me.uxLabelPublicar)
        Me.uxGroupBox.Controls.Add(Me.uxLabelNombre)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxTitulo)
        Me.uxGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.uxGroupBox.Name = "uxGroupBox"
        Me.uxGroupBox.Size = New System.Drawing.Size(768, 492)
        Me.uxGroupBox.TabIndex = 0
        Me.uxGroupBox.TabStop = False
        Me.uxGroupBox.Text = "Datos"
        '
        'uxTextBoxDescripcion
        '
        Me.uxTextBoxDescripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxDescripcion.Location = New System.Drawing.Point(72, 95)
        Me.uxTextBoxDescripcion.Multiline = True
        Me.uxTextBoxDescripcion.Name = "uxTextBoxDescripcion"
        Me.uxTextBoxDescripcion.Size = New System.Drawing.Size(680, 382)
        Me.uxTextBoxDescripcion.TabIndex = 7
        '
        'uxLabelDescripcion
        '
        Me.uxLabelDescripcion.AutoSize = True
        Me.uxLabelDescripcion.Location = New System.Drawing.Point(7, 98)
        Me.uxLabelDescripcion.Name = "uxLabelDescripcion"
        Me.uxLabelDescripcion.Size = New System.Drawing.Size(61, 13)
        Me.uxLabelDescripcion.TabIndex = 6
        Me.uxLabelDescripcion.Text = "Descripción"
        '
        'uxComboBoxIPublicar
        '
        Me.uxComboBoxIPublicar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CustomTableRow1.Nombre = "No"
        CustomTableRow1.Valor = 0
        CustomTableRow2.Nombre = "Sí"
        CustomTableRow2.Valor = 1
        Me.uxComboBoxIPublicar.CustomTable.Add(CustomTableRow1)
        Me.uxComboBoxIPublicar.CustomTable.Add(CustomTableRow2)
        Me.uxComboBoxIPublicar.DisplayMember = "Nombre"
        Me.uxComboBoxIPublicar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxComboBoxIPublicar.FormattingEnabled = True
        Me.uxComboBoxIPublicar.Location = New System.Drawing.Point(229, 62)
        Me.uxComboBoxIPublicar.Name = "uxComboBoxIPublicar"
        Me.uxComboBoxIPublicar.Size = New System.Drawing.Size(57, 21)
        Me.uxComboBoxIPublicar.TabIndex = 5
        Me.uxComboBoxIPublicar.UsarCustomTable = True
        Me.uxComboBoxIPublicar.ValueMember = "Valor"
        '
        'uxLabelFecha
        '
        Me.uxLabelFecha.AutoSize = True
        Me.uxLabelFecha.Location = New System.Drawing.Point(7, 65)
        Me.uxLabelFecha.Name = "uxLabelFecha"
        Me.uxLabelFecha.Size = New System.Drawing.Size(36, 13)
        Me.uxLabelFecha.TabIndex = 2
        Me.uxLabelFecha.Text = "Fecha"
        '
        'uxDateTimePickerFecha
        '
        Me.uxDateTimePickerFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxDateTimePickerFecha.Location = New System.Drawing.Point(72, 62)
        Me.uxDateTimePickerFecha.Name = "uxDateTimePickerFecha"
        Me.uxDateTimePickerFecha.ShowUpDown = True
        Me.uxDateTimePickerFecha.Size = New System.Drawing.Size(85, 21)
        Me.uxDateTimePickerFecha.TabIndex = 3
        Me.uxDateTimePickerFecha.Value = New Date(2007, 2, 7, 0, 0, 0, 0)
        '
        'uxLabelPublicar
        '
        Me.uxLabelPublicar.AutoSize = True
        Me.uxLabelPublicar.Location = New System.Drawing.Point(167, 66)
        Me.uxLabelPublicar.Name = "uxLabelPublicar"
        Me.uxLabelPublicar.Size = New System.Drawing.Size(44, 13)
        Me.uxLabelPublicar.TabIndex = 4
        Me.uxLabelPublicar.Text = "Publicar"
        '
        'uxLabelNombre
        '
        Me.uxLabelNombre.AutoSize = True
        Me.uxLabelNombre.Location = New System.Drawing.Point(7, 32)
        Me.uxLabelNombre.Name = "uxLabelNombre"
        Me.uxLabelNombre.Size = New System.Drawing.Size(33, 13)
        Me.uxLabelNombre.TabIndex = 0
        Me.uxLabelNombre.Text = "Título"
        '
        'uxTextBoxTitulo
        '
        Me.uxTextBoxTitulo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxTitulo.Location = New System.Drawing.Point(72, 29)
        Me.uxTextBoxTitulo.Name = "uxTextBoxTitulo"
        Me.uxTextBoxTitulo.Size = New System.Drawing.Size(680, 21)
        Me.uxTextBoxTitulo.TabIndex = 1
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
        'DocumentacioninformacionGeneralModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonSalir = Me.uxButtonSalir
        Me.ClientSize = New System.Drawing.Size(794, 575)
        Me.Controls.Add(Me.uxButtonGuardar)
        Me.Controls.Add(Me.uxButtonSalir)
        Me.Controls.Add(Me.uxGroupBox)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "DocumentacioninformacionGeneralModiForm"
        Me.NombreId = "@IdDocInformacionGeneral"
        Me.NombreIdRegistro = "IdDocInformacionGeneral"
        Me.ProcDelete = "up_cf_DocumentacionInformacionGeneral_Delete"
        Me.ProcInsert = "up_cf_DocumentacionInformacionGeneral_Insert"
        Me.ProcSelect = "up_cf_DocumentacionInformacionGeneral_Select"
        Me.ProcUpdate = "up_cf_DocumentacionInformacionGeneral_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Hoja16"
        Me.Text = "Añadir / Modificar documentación"
        Me.uxGroupBox.ResumeLayout(False)
        Me.uxGroupBox.PerformLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxButtonSalir As System.Windows.Forms.Button
    Friend WithEvents uxButtonGuardar As System.Windows.Forms.Button
    Friend WithEvents uxGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents uxLabelFecha As System.Windows.Forms.Label
    Friend WithEvents uxDateTimePickerFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxLabelPublicar As System.Windows.Forms.Label
    Friend WithEvents uxLabelNombre As System.Windows.Forms.Label
    Friend WithEvents uxTextBoxTitulo As System.Windows.Forms.TextBox
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxLabelDescripcion As System.Windows.Forms.Label
    Friend WithEvents uxComboBoxIPublicar As Recursos.ComboBoxI
    Friend WithEvents uxTextBoxDescripcion As System.Windows.Forms.TextBox
End Class
