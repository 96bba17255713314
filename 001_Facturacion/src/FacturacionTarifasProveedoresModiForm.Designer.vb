<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FacturacionTarifasProveedoresModiForm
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
        Me.components = New System.ComponentModel.Container
        Dim dataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ParametroGuardar21 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim ParametroGuardar22 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim ParametroGuardar23 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim ParametroGuardar24 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim ParametroGuardar25 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim ParametroGuardar26 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim ParametroGuardar27 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxGroupBoxTarifas = New System.Windows.Forms.GroupBox
        Me.uxgrdTarifas = New Recursos.MultiDataGridView(Me.components)
        Me.uxColumnIdFacturacionTarifaProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaInicio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaFin = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnImporteTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPorcentajeTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxGroupBoxTarifas.SuspendLayout()
        CType(Me.uxgrdTarifas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxErrorProvider.SetIconAlignment(Me.uxbtnGuardar, System.Windows.Forms.ErrorIconAlignment.MiddleLeft)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(654, 501)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(720, 501)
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
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxGroupBoxTarifas
        '
        Me.uxGroupBoxTarifas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBoxTarifas.Controls.Add(Me.uxgrdTarifas)
        Me.uxGroupBoxTarifas.Location = New System.Drawing.Point(12, 12)
        Me.uxGroupBoxTarifas.Name = "uxGroupBoxTarifas"
        Me.uxGroupBoxTarifas.Size = New System.Drawing.Size(768, 483)
        Me.uxGroupBoxTarifas.TabIndex = 3
        Me.uxGroupBoxTarifas.TabStop = False
        Me.uxGroupBoxTarifas.Text = "Tarifas"
        '
        'uxgrdTarifas
        '
        Me.uxgrdTarifas.AllowUserToAddRows = False
        Me.uxgrdTarifas.AllowUserToDeleteRows = False
        Me.uxgrdTarifas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdTarifas.CampoId = "IdFacturacionTarifaProveedor"
        Me.uxgrdTarifas.CampoOrdenacion = Nothing
        Me.uxgrdTarifas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdTarifas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdFacturacionTarifaProveedor, Me.uxColumnFechaInicio, Me.uxColumnFechaFin, Me.uxColumnImporteTarifa, Me.uxColumnPorcentajeTarifa})
        Me.uxgrdTarifas.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
        Me.uxgrdTarifas.Location = New System.Drawing.Point(6, 20)
        Me.uxgrdTarifas.MinimumSize = New System.Drawing.Size(100, 46)
        Me.uxgrdTarifas.Name = "uxgrdTarifas"
        Me.uxgrdTarifas.ParametroId = "@IdFacturacionTarifaProveedor"
        ParametroGuardar21.NombreColumna = "IdEntidadProveedor"
        ParametroGuardar21.NombreParametro = "@IdEntidadProveedor"
        ParametroGuardar21.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar21.ValorPorDefecto = Nothing
        ParametroGuardar22.NombreColumna = "IdTipoPeriodicidad"
        ParametroGuardar22.NombreParametro = "@IdTipoPeriodicidad"
        ParametroGuardar22.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar22.ValorPorDefecto = Nothing
        ParametroGuardar23.NombreColumna = "FechaInicio"
        ParametroGuardar23.NombreParametro = "@FechaInicio"
        ParametroGuardar23.TipoDato = System.Data.SqlDbType.SmallDateTime
        ParametroGuardar23.ValorPorDefecto = Nothing
        ParametroGuardar24.NombreColumna = "FechaFin"
        ParametroGuardar24.NombreParametro = "@FechaFin"
        ParametroGuardar24.TipoDato = System.Data.SqlDbType.SmallDateTime
        ParametroGuardar24.ValorPorDefecto = Nothing
        ParametroGuardar25.NombreColumna = "PorcentajeTarifa"
        ParametroGuardar25.NombreParametro = "@PorcentajeTarifa"
        ParametroGuardar25.TipoDato = System.Data.SqlDbType.Float
        ParametroGuardar25.ValorPorDefecto = Nothing
        ParametroGuardar26.NombreColumna = "ImporteTarifa"
        ParametroGuardar26.NombreParametro = "@ImporteTarifa"
        ParametroGuardar26.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar26.ValorPorDefecto = Nothing
        ParametroGuardar27.NombreColumna = "IdIdentidad"
        ParametroGuardar27.NombreParametro = "@IdIdentidad"
        ParametroGuardar27.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar27.ValorPorDefecto = Nothing
        Me.uxgrdTarifas.ParametrosGuardar.Add(ParametroGuardar21)
        Me.uxgrdTarifas.ParametrosGuardar.Add(ParametroGuardar22)
        Me.uxgrdTarifas.ParametrosGuardar.Add(ParametroGuardar23)
        Me.uxgrdTarifas.ParametrosGuardar.Add(ParametroGuardar24)
        Me.uxgrdTarifas.ParametrosGuardar.Add(ParametroGuardar25)
        Me.uxgrdTarifas.ParametrosGuardar.Add(ParametroGuardar26)
        Me.uxgrdTarifas.ParametrosGuardar.Add(ParametroGuardar27)
        Me.uxgrdTarifas.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdEntidadProveedor", System.Data.SqlDbType.NVarChar))
        Me.uxgrdTarifas.PermitirEliminarRegistrosSeleccionadosActualmente = True
        Me.uxgrdTarifas.ProcDelete = "up_cf_FacturacionTarifasProveedores_Delete"
        Me.uxgrdTarifas.ProcInsert = "up_cf_FacturacionTarifasProveedores_Insert"
        Me.uxgrdTarifas.ProcSelect = "up_cf_FacturacionTarifasProveedores_Select"
        Me.uxgrdTarifas.ProcUpdate = "up_cf_FacturacionTarifasProveedores_Update"
        Me.uxgrdTarifas.RedimensionarConRuedaRaton = False
        Me.uxgrdTarifas.Size = New System.Drawing.Size(756, 457)
        Me.uxgrdTarifas.TabIndex = 0
        '
        'uxColumnIdFacturacionTarifaProveedor
        '
        Me.uxColumnIdFacturacionTarifaProveedor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdFacturacionTarifaProveedor.DataPropertyName = "IdFacturacionTarifaProveedor"
        Me.uxColumnIdFacturacionTarifaProveedor.HeaderText = "IdFacturacionTarifaProveedor"
        Me.uxColumnIdFacturacionTarifaProveedor.Name = "uxColumnIdFacturacionTarifaProveedor"
        Me.uxColumnIdFacturacionTarifaProveedor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnIdFacturacionTarifaProveedor.Visible = False
        '
        'uxColumnFechaInicio
        '
        Me.uxColumnFechaInicio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaInicio.DataPropertyName = "FechaInicio"
        dataGridViewCellStyle4.Format = "d"
        Me.uxColumnFechaInicio.DefaultCellStyle = dataGridViewCellStyle4
        Me.uxColumnFechaInicio.HeaderText = "Inicio"
        Me.uxColumnFechaInicio.Name = "uxColumnFechaInicio"
        Me.uxColumnFechaInicio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnFechaInicio.Width = 180
        '
        'uxColumnFechaFin
        '
        Me.uxColumnFechaFin.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaFin.DataPropertyName = "FechaFin"
        dataGridViewCellStyle5.Format = "d"
        Me.uxColumnFechaFin.DefaultCellStyle = dataGridViewCellStyle5
        Me.uxColumnFechaFin.HeaderText = "Fin"
        Me.uxColumnFechaFin.Name = "uxColumnFechaFin"
        Me.uxColumnFechaFin.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnFechaFin.Width = 180
        '
        'uxColumnImporteTarifa
        '
        Me.uxColumnImporteTarifa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnImporteTarifa.DataPropertyName = "ImporteTarifa"
        dataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dataGridViewCellStyle6.Format = "N2"
        dataGridViewCellStyle6.NullValue = Nothing
        Me.uxColumnImporteTarifa.DefaultCellStyle = dataGridViewCellStyle6
        Me.uxColumnImporteTarifa.HeaderText = "Tarifa (€)"
        Me.uxColumnImporteTarifa.Name = "uxColumnImporteTarifa"
        Me.uxColumnImporteTarifa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnImporteTarifa.Visible = False
        Me.uxColumnImporteTarifa.Width = 180
        '
        'uxColumnPorcentajeTarifa
        '
        Me.uxColumnPorcentajeTarifa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnPorcentajeTarifa.DataPropertyName = "PorcentajeTarifa"
        dataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dataGridViewCellStyle7.Format = "N2"
        dataGridViewCellStyle7.NullValue = Nothing
        Me.uxColumnPorcentajeTarifa.DefaultCellStyle = dataGridViewCellStyle7
        Me.uxColumnPorcentajeTarifa.HeaderText = "Tarifa (%)"
        Me.uxColumnPorcentajeTarifa.Name = "uxColumnPorcentajeTarifa"
        Me.uxColumnPorcentajeTarifa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'FacturacionTarifasProveedoresModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.uxGroupBoxTarifas)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "FacturacionTarifasProveedoresModiForm"
        Me.NombreId = "@IdEntidad"
        Me.NombreIdRegistro = "IdEntidad"
        Me.ProcDelete = ""
        Me.ProcInsert = ""
        Me.ProcSelect = ""
        Me.ProcUpdate = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "DineroVerde16"
        Me.Text = "Tarifas de proveedores"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxGroupBoxTarifas.ResumeLayout(False)
        CType(Me.uxgrdTarifas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxGroupBoxTarifas As System.Windows.Forms.GroupBox
    Friend WithEvents uxgrdTarifas As Recursos.MultiDataGridView
    Friend WithEvents uxColumnIdFacturacionTarifaProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaInicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaFin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnImporteTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPorcentajeTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
