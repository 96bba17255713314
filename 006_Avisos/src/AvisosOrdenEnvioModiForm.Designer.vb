<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AvisosOrdenEnvioModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraForm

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
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxbtnSubir = New System.Windows.Forms.Button
        Me.uxgrdAvisos = New System.Windows.Forms.DataGridView
        Me.uxbtnBajar = New System.Windows.Forms.Button
        Me.uxColumnIdAviso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnOrdenEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnActivo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnProgramacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDestinatarios = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdAvisos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(885, 676)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 3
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
        Me.uxbtnSalir.TabIndex = 4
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(199, 286)
        '
        'uxbtnSubir
        '
        Me.uxbtnSubir.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.uxbtnSubir.Location = New System.Drawing.Point(986, 254)
        Me.uxbtnSubir.Name = "uxbtnSubir"
        Me.uxbtnSubir.Size = New System.Drawing.Size(25, 85)
        Me.uxbtnSubir.TabIndex = 1
        Me.uxbtnSubir.Tag = "Subir16"
        Me.uxbtnSubir.UseVisualStyleBackColor = True
        '
        'uxgrdAvisos
        '
        Me.uxgrdAvisos.AllowUserToAddRows = False
        Me.uxgrdAvisos.AllowUserToDeleteRows = False
        Me.uxgrdAvisos.AllowUserToResizeRows = False
        Me.uxgrdAvisos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdAvisos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdAvisos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdAvisos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdAvisos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdAviso, Me.uxColumnOrdenEnvio, Me.uxColumnActivo, Me.uxColumnTipoEnvio, Me.uxColumnNombre, Me.uxColumnProgramacion, Me.uxColumnDestinatarios})
        Me.uxgrdAvisos.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdAvisos.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdAvisos.Location = New System.Drawing.Point(12, 12)
        Me.uxgrdAvisos.Name = "uxgrdAvisos"
        Me.uxgrdAvisos.ReadOnly = True
        Me.uxgrdAvisos.Size = New System.Drawing.Size(969, 658)
        Me.uxgrdAvisos.TabIndex = 0
        '
        'uxbtnBajar
        '
        Me.uxbtnBajar.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.uxbtnBajar.Location = New System.Drawing.Point(986, 345)
        Me.uxbtnBajar.Name = "uxbtnBajar"
        Me.uxbtnBajar.Size = New System.Drawing.Size(25, 85)
        Me.uxbtnBajar.TabIndex = 2
        Me.uxbtnBajar.Tag = "Bajar16"
        Me.uxbtnBajar.UseVisualStyleBackColor = True
        '
        'uxColumnIdAviso
        '
        Me.uxColumnIdAviso.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdAviso.DataPropertyName = "IdAviso"
        Me.uxColumnIdAviso.HeaderText = "IdAviso"
        Me.uxColumnIdAviso.Name = "uxColumnIdAviso"
        Me.uxColumnIdAviso.ReadOnly = True
        Me.uxColumnIdAviso.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnIdAviso.Visible = False
        '
        'uxColumnOrdenEnvio
        '
        Me.uxColumnOrdenEnvio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnOrdenEnvio.DataPropertyName = "OrdenEnvio"
        Me.uxColumnOrdenEnvio.HeaderText = "Orden"
        Me.uxColumnOrdenEnvio.Name = "uxColumnOrdenEnvio"
        Me.uxColumnOrdenEnvio.ReadOnly = True
        Me.uxColumnOrdenEnvio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnOrdenEnvio.Width = 50
        '
        'uxColumnActivo
        '
        Me.uxColumnActivo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnActivo.DataPropertyName = "Activo"
        Me.uxColumnActivo.HeaderText = "Activo"
        Me.uxColumnActivo.Name = "uxColumnActivo"
        Me.uxColumnActivo.ReadOnly = True
        Me.uxColumnActivo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnActivo.Width = 45
        '
        'uxColumnTipoEnvio
        '
        Me.uxColumnTipoEnvio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoEnvio.DataPropertyName = "TipoEnvio"
        Me.uxColumnTipoEnvio.HeaderText = "Tipo de envío"
        Me.uxColumnTipoEnvio.Name = "uxColumnTipoEnvio"
        Me.uxColumnTipoEnvio.ReadOnly = True
        Me.uxColumnTipoEnvio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnTipoEnvio.Width = 94
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnNombre.Width = 215
        '
        'uxColumnProgramacion
        '
        Me.uxColumnProgramacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnProgramacion.DataPropertyName = "Programacion"
        Me.uxColumnProgramacion.HeaderText = "Programación"
        Me.uxColumnProgramacion.Name = "uxColumnProgramacion"
        Me.uxColumnProgramacion.ReadOnly = True
        Me.uxColumnProgramacion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnProgramacion.Width = 255
        '
        'uxColumnDestinatarios
        '
        Me.uxColumnDestinatarios.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDestinatarios.DataPropertyName = "Destinatarios"
        Me.uxColumnDestinatarios.HeaderText = "Destinatarios"
        Me.uxColumnDestinatarios.Name = "uxColumnDestinatarios"
        Me.uxColumnDestinatarios.ReadOnly = True
        Me.uxColumnDestinatarios.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnDestinatarios.Width = 230
        '
        'AvisosOrdenEnvioModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxgrdAvisos)
        Me.Controls.Add(Me.uxbtnBajar)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnSubir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "AvisosOrdenEnvioModiForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "SubirBajar16"
        Me.Text = "Orden de envío"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdAvisos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxbtnSubir As System.Windows.Forms.Button
    Friend WithEvents uxbtnBajar As System.Windows.Forms.Button
    Friend WithEvents uxgrdAvisos As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnIdAviso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnOrdenEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnActivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnProgramacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDestinatarios As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
