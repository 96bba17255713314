<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FacturacionHorasMesFinModiForm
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgrdTarifas = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdFacturacionHorasMesFin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnHoras = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnHorasVersion2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnHorasVersion3Nuevos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnHorasVersion3Prorrogas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdTarifas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(463, 508)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(529, 508)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(198, 308)
        '
        'uxgrdTarifas
        '
        Me.uxgrdTarifas.AllowUserToAddRows = False
        Me.uxgrdTarifas.AllowUserToDeleteRows = False
        Me.uxgrdTarifas.AllowUserToResizeRows = False
        Me.uxgrdTarifas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdTarifas.BackgroundColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.uxgrdTarifas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdTarifas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdFacturacionHorasMesFin, Me.uxColumnDia, Me.uxColumnHoras, Me.uxColumnHorasVersion2, Me.uxColumnHorasVersion3Nuevos, Me.uxColumnHorasVersion3Prorrogas})
        Me.uxgrdTarifas.Location = New System.Drawing.Point(2, 2)
        Me.uxgrdTarifas.MultiSelect = False
        Me.uxgrdTarifas.Name = "uxgrdTarifas"
        Me.uxgrdTarifas.Size = New System.Drawing.Size(587, 500)
        Me.uxgrdTarifas.TabIndex = 10
        '
        'uxColumnIdFacturacionHorasMesFin
        '
        Me.uxColumnIdFacturacionHorasMesFin.DataPropertyName = "IdFacturacionHorasMesFin"
        Me.uxColumnIdFacturacionHorasMesFin.HeaderText = "IdFacturacionHorasMesFin"
        Me.uxColumnIdFacturacionHorasMesFin.Name = "uxColumnIdFacturacionHorasMesFin"
        Me.uxColumnIdFacturacionHorasMesFin.Visible = False
        '
        'uxColumnDia
        '
        Me.uxColumnDia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnDia.DataPropertyName = "Dia"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnDia.DefaultCellStyle = DataGridViewCellStyle4
        Me.uxColumnDia.FillWeight = 75.0!
        Me.uxColumnDia.HeaderText = "Día de finalización"
        Me.uxColumnDia.Name = "uxColumnDia"
        Me.uxColumnDia.ReadOnly = True
        '
        'uxColumnHoras
        '
        Me.uxColumnHoras.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnHoras.DataPropertyName = "Horas"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnHoras.DefaultCellStyle = DataGridViewCellStyle5
        Me.uxColumnHoras.FillWeight = 75.0!
        Me.uxColumnHoras.HeaderText = "H. Formación"
        Me.uxColumnHoras.Name = "uxColumnHoras"
        '
        'uxColumnHorasVersion2
        '
        Me.uxColumnHorasVersion2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnHorasVersion2.DataPropertyName = "HorasVersion2"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnHorasVersion2.DefaultCellStyle = DataGridViewCellStyle6
        Me.uxColumnHorasVersion2.HeaderText = "H. Formación (contratos a partir del 01/09/2011)"
        Me.uxColumnHorasVersion2.Name = "uxColumnHorasVersion2"
        '
        'uxColumnHorasVersion3Nuevos
        '
        Me.uxColumnHorasVersion3Nuevos.DataPropertyName = "HorasVersion3Nuevos"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnHorasVersion3Nuevos.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnHorasVersion3Nuevos.HeaderText = "H. Formación (nuevos a partir del 12/02/2012)"
        Me.uxColumnHorasVersion3Nuevos.Name = "uxColumnHorasVersion3Nuevos"
        '
        'uxColumnHorasVersion3Prorrogas
        '
        Me.uxColumnHorasVersion3Prorrogas.DataPropertyName = "HorasVersion3Prorrogas"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnHorasVersion3Prorrogas.DefaultCellStyle = DataGridViewCellStyle3
        Me.uxColumnHorasVersion3Prorrogas.HeaderText = "H. Formación (prórrogas a partir del 12/02/2012)"
        Me.uxColumnHorasVersion3Prorrogas.Name = "uxColumnHorasVersion3Prorrogas"
        '
        'FacturacionHorasMesFinModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(592, 566)
        Me.Controls.Add(Me.uxgrdTarifas)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "FacturacionHorasMesFinModiForm"
        Me.NombreId = "@IdFacturacionHorasMesFin"
        Me.NombreIdRegistro = "IdFacturacionHorasMesFin"
        Me.ProcDelete = "up_cf_FacturacionHorasMesFin_Delete"
        Me.ProcInsert = "up_cf_FacturacionHorasMesFin_Insert"
        Me.ProcSelect = "up_cf_FacturacionHorasMesFin_Select"
        Me.ProcUpdate = "up_cf_FacturacionHorasMesFin_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "DineroRojo16"
        Me.Text = "Horas del mes de fin"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdTarifas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxgrdTarifas As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnIdFacturacionHorasMesFin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHoras As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHorasVersion2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHorasVersion3Nuevos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHorasVersion3Prorrogas As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
