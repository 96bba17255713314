<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FacturacionTarifasClientesModiForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgrdTarifas = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdFacturacionTarifaCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaInicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaFin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPrecioEso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPrecioEsoVersion2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdTarifas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(663, 508)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(729, 508)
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxgrdTarifas
        '
        Me.uxgrdTarifas.AllowUserToResizeRows = False
        Me.uxgrdTarifas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxgrdTarifas.BackgroundColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.uxgrdTarifas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdTarifas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdFacturacionTarifaCliente, Me.uxColumnFechaInicio, Me.uxColumnFechaFin, Me.uxColumnPrecio, Me.uxColumnPrecioEso, Me.uxColumnPrecioEsoVersion2})
        Me.uxgrdTarifas.Location = New System.Drawing.Point(2, 2)
        Me.uxgrdTarifas.MultiSelect = False
        Me.uxgrdTarifas.Name = "uxgrdTarifas"
        Me.uxgrdTarifas.Size = New System.Drawing.Size(787, 500)
        Me.uxgrdTarifas.TabIndex = 10
        '
        'uxColumnIdFacturacionTarifaCliente
        '
        Me.uxColumnIdFacturacionTarifaCliente.DataPropertyName = "IdFacturacionTarifaCliente"
        Me.uxColumnIdFacturacionTarifaCliente.HeaderText = "IdFacturacionTarifaCliente"
        Me.uxColumnIdFacturacionTarifaCliente.Name = "uxColumnIdFacturacionTarifaCliente"
        Me.uxColumnIdFacturacionTarifaCliente.Visible = False
        '
        'uxColumnFechaInicio
        '
        Me.uxColumnFechaInicio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnFechaInicio.DataPropertyName = "FechaInicio"
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.uxColumnFechaInicio.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnFechaInicio.FillWeight = 78.51099!
        Me.uxColumnFechaInicio.HeaderText = "Fecha de inicio"
        Me.uxColumnFechaInicio.Name = "uxColumnFechaInicio"
        '
        'uxColumnFechaFin
        '
        Me.uxColumnFechaFin.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnFechaFin.DataPropertyName = "FechaFin"
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.uxColumnFechaFin.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnFechaFin.FillWeight = 78.51099!
        Me.uxColumnFechaFin.HeaderText = "Fecha de fin"
        Me.uxColumnFechaFin.Name = "uxColumnFechaFin"
        '
        'uxColumnPrecio
        '
        Me.uxColumnPrecio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnPrecio.DataPropertyName = "Precio"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N4"
        DataGridViewCellStyle3.NullValue = "0,0000"
        Me.uxColumnPrecio.DefaultCellStyle = DataGridViewCellStyle3
        Me.uxColumnPrecio.FillWeight = 78.51099!
        Me.uxColumnPrecio.HeaderText = "Precio € / h"
        Me.uxColumnPrecio.Name = "uxColumnPrecio"
        '
        'uxColumnPrecioEso
        '
        Me.uxColumnPrecioEso.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnPrecioEso.DataPropertyName = "PrecioEso"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N4"
        DataGridViewCellStyle6.NullValue = "0,0000"
        Me.uxColumnPrecioEso.DefaultCellStyle = DataGridViewCellStyle6
        Me.uxColumnPrecioEso.FillWeight = 78.51099!
        Me.uxColumnPrecioEso.HeaderText = "Precio ESO €"
        Me.uxColumnPrecioEso.Name = "uxColumnPrecioEso"
        '
        'uxColumnPrecioEsoVersion2
        '
        Me.uxColumnPrecioEsoVersion2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnPrecioEsoVersion2.DataPropertyName = "PrecioEsoVersion2"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N4"
        DataGridViewCellStyle7.NullValue = "0,0000"
        Me.uxColumnPrecioEsoVersion2.DefaultCellStyle = DataGridViewCellStyle7
        Me.uxColumnPrecioEsoVersion2.HeaderText = "Precio ESO € (para contratos a partir del 01/09/2011)"
        Me.uxColumnPrecioEsoVersion2.Name = "uxColumnPrecioEsoVersion2"
        '
        'FacturacionTarifasClientesModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.uxgrdTarifas)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "FacturacionTarifasClientesModiForm"
        Me.NombreId = "@IdFacturacionTarifaCliente"
        Me.NombreIdRegistro = "IdFacturacionTarifaCliente"
        Me.ProcDelete = "up_cf_FacturacionTarifasClientes_Delete"
        Me.ProcInsert = "up_cf_FacturacionTarifasClientes_Insert"
        Me.ProcSelect = "up_cf_FacturacionTarifasClientes_Select"
        Me.ProcUpdate = "up_cf_FacturacionTarifasClientes_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "DineroVerde16"
        Me.Text = "Tarifas de clientes"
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
    Friend WithEvents uxColumnIdFacturacionTarifaCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaInicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaFin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPrecioEso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPrecioEsoVersion2 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
