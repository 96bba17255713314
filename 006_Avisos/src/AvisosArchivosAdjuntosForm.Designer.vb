Partial Class AvisosArchivosAdjuntosForm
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
        Me.components = New System.ComponentModel.Container()
        Dim Fila1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim Fila2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnAceptar = New System.Windows.Forms.Button()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgrdArchivosAdjuntos = New System.Windows.Forms.DataGridView()
        Me.uxbtnAñadir = New System.Windows.Forms.Button()
        Me.uxColumnIdAviso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnBinario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnRuta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombreArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnEliminar = New System.Windows.Forms.DataGridViewImageColumn()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdArchivosAdjuntos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnAceptar
        '
        Me.uxbtnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAceptar.Location = New System.Drawing.Point(951, 676)
        Me.uxbtnAceptar.Name = "uxbtnAceptar"
        Me.uxbtnAceptar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnAceptar.TabIndex = 3
        Me.uxbtnAceptar.Tag = "CheckSi"
        Me.uxbtnAceptar.Text = "Aceptar"
        Me.uxbtnAceptar.UseVisualStyleBackColor = True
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
        'uxgrdArchivosAdjuntos
        '
        Me.uxgrdArchivosAdjuntos.AllowUserToAddRows = False
        Me.uxgrdArchivosAdjuntos.AllowUserToDeleteRows = False
        Me.uxgrdArchivosAdjuntos.AllowUserToResizeRows = False
        Me.uxgrdArchivosAdjuntos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdArchivosAdjuntos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdArchivosAdjuntos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdArchivosAdjuntos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdArchivosAdjuntos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdAviso, Me.uxColumnBinario, Me.uxColumnRuta, Me.uxColumnNombreArchivo, Me.uxColumnEliminar})
        Me.uxgrdArchivosAdjuntos.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdArchivosAdjuntos.Location = New System.Drawing.Point(4, 5)
        Me.uxgrdArchivosAdjuntos.Name = "uxgrdArchivosAdjuntos"
        Me.uxgrdArchivosAdjuntos.ReadOnly = True
        Me.uxgrdArchivosAdjuntos.Size = New System.Drawing.Size(1007, 665)
        Me.uxgrdArchivosAdjuntos.TabIndex = 5
        '
        'uxbtnAñadir
        '
        Me.uxbtnAñadir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadir.Location = New System.Drawing.Point(885, 676)
        Me.uxbtnAñadir.Name = "uxbtnAñadir"
        Me.uxbtnAñadir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnAñadir.TabIndex = 6
        Me.uxbtnAñadir.Tag = "Adjuntar"
        Me.uxbtnAñadir.Text = "Añadir"
        Me.uxbtnAñadir.UseVisualStyleBackColor = True
        '
        'uxColumnIdAviso
        '
        Me.uxColumnIdAviso.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdAviso.DataPropertyName = "IdAviso"
        Me.uxColumnIdAviso.HeaderText = "IdAviso"
        Me.uxColumnIdAviso.Name = "uxColumnIdAviso"
        Me.uxColumnIdAviso.ReadOnly = True
        Me.uxColumnIdAviso.Visible = False
        '
        'uxColumnBinario
        '
        Me.uxColumnBinario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnBinario.DataPropertyName = "Binario"
        Me.uxColumnBinario.HeaderText = "Binario"
        Me.uxColumnBinario.Name = "uxColumnBinario"
        Me.uxColumnBinario.ReadOnly = True
        Me.uxColumnBinario.Visible = False
        '
        'uxColumnRuta
        '
        Me.uxColumnRuta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnRuta.DataPropertyName = "Ruta"
        Me.uxColumnRuta.HeaderText = "Ruta al archivo"
        Me.uxColumnRuta.Name = "uxColumnRuta"
        Me.uxColumnRuta.ReadOnly = True
        '
        'uxColumnNombreArchivo
        '
        Me.uxColumnNombreArchivo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombreArchivo.DataPropertyName = "NombreArchivo"
        Me.uxColumnNombreArchivo.HeaderText = "Nombre del archivo"
        Me.uxColumnNombreArchivo.Name = "uxColumnNombreArchivo"
        Me.uxColumnNombreArchivo.ReadOnly = True
        Me.uxColumnNombreArchivo.Visible = False
        Me.uxColumnNombreArchivo.Width = 250
        '
        'uxColumnEliminar
        '
        Me.uxColumnEliminar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnEliminar.HeaderText = ""
        Me.uxColumnEliminar.Name = "uxColumnEliminar"
        Me.uxColumnEliminar.ReadOnly = True
        Me.uxColumnEliminar.Width = 20
        '
        'AvisosArchivosAdjuntosForm
        '
        Me.AcceptButton = Me.uxbtnAceptar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxbtnAñadir)
        Me.Controls.Add(Me.uxgrdArchivosAdjuntos)
        Me.Controls.Add(Me.uxbtnAceptar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "AvisosArchivosAdjuntosForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Adjuntar16"
        Me.Text = "Archivos adjuntos"
        Fila1.Control = Me.uxbtnAceptar
        Fila1.Texto = "Guarda los cambios realizados."
        Fila2.Control = Nothing
        Fila2.Texto = "Cierra el formulario actual."
        ToolTipColeccion.Add(Fila1)
        ToolTipColeccion.Add(Fila2)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdArchivosAdjuntos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnAceptar As System.Windows.Forms.Button
    Friend WithEvents uxgrdArchivosAdjuntos As System.Windows.Forms.DataGridView
    Friend WithEvents uxbtnAñadir As System.Windows.Forms.Button
    Friend WithEvents uxColumnIdAviso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnBinario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRuta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEliminar As System.Windows.Forms.DataGridViewImageColumn
End Class
