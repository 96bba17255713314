<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformesActualizacionForm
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
        Me.uxgrdInformes = New System.Windows.Forms.DataGridView
        Me.uxColumnIdInforme = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdAplicacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdClienteAplicacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaActualizacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnVersionLocal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnVersionServidor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnActualizar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPublicado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPublicadoTexto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPermitePaginacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnComprimido = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxbtnActualizar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxbtnTodosNoInformes = New System.Windows.Forms.Button
        Me.uxbtnNoInformes = New System.Windows.Forms.Button
        Me.uxbtnTodosSiInformes = New System.Windows.Forms.Button
        Me.uxbtnSiInformes = New System.Windows.Forms.Button
        CType(Me.uxgrdInformes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxgrdInformes
        '
        Me.uxgrdInformes.AllowUserToAddRows = False
        Me.uxgrdInformes.AllowUserToDeleteRows = False
        Me.uxgrdInformes.AllowUserToResizeRows = False
        Me.uxgrdInformes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdInformes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdInformes.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdInformes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdInformes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdInforme, Me.uxColumnIdAplicacion, Me.uxColumnIdClienteAplicacion, Me.uxColumnNombre, Me.uxColumnDescripcion, Me.uxColumnFechaActualizacion, Me.uxColumnVersionLocal, Me.uxColumnVersionServidor, Me.uxColumnActualizar, Me.uxColumnPublicado, Me.uxColumnPublicadoTexto, Me.uxColumnPermitePaginacion, Me.uxColumnComprimido})
        Me.uxgrdInformes.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdInformes.Location = New System.Drawing.Point(5, 12)
        Me.uxgrdInformes.Name = "uxgrdInformes"
        Me.uxgrdInformes.ReadOnly = True
        Me.uxgrdInformes.Size = New System.Drawing.Size(708, 286)
        Me.uxgrdInformes.TabIndex = 0
        '
        'uxColumnIdInforme
        '
        Me.uxColumnIdInforme.DataPropertyName = "IdInforme"
        Me.uxColumnIdInforme.HeaderText = "IdInforme"
        Me.uxColumnIdInforme.Name = "uxColumnIdInforme"
        Me.uxColumnIdInforme.ReadOnly = True
        Me.uxColumnIdInforme.Visible = False
        '
        'uxColumnIdAplicacion
        '
        Me.uxColumnIdAplicacion.DataPropertyName = "IdAplicacion"
        Me.uxColumnIdAplicacion.HeaderText = "IdAplicacion"
        Me.uxColumnIdAplicacion.Name = "uxColumnIdAplicacion"
        Me.uxColumnIdAplicacion.ReadOnly = True
        Me.uxColumnIdAplicacion.Visible = False
        '
        'uxColumnIdClienteAplicacion
        '
        Me.uxColumnIdClienteAplicacion.DataPropertyName = "IdClienteAplicacion"
        Me.uxColumnIdClienteAplicacion.HeaderText = "IdClienteAplicacion"
        Me.uxColumnIdClienteAplicacion.Name = "uxColumnIdClienteAplicacion"
        Me.uxColumnIdClienteAplicacion.ReadOnly = True
        Me.uxColumnIdClienteAplicacion.Visible = False
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        '
        'uxColumnDescripcion
        '
        Me.uxColumnDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnDescripcion.HeaderText = "Descripción"
        Me.uxColumnDescripcion.Name = "uxColumnDescripcion"
        Me.uxColumnDescripcion.ReadOnly = True
        '
        'uxColumnFechaActualizacion
        '
        Me.uxColumnFechaActualizacion.DataPropertyName = "FechaActualizacion"
        Me.uxColumnFechaActualizacion.HeaderText = "Fecha actualización"
        Me.uxColumnFechaActualizacion.Name = "uxColumnFechaActualizacion"
        Me.uxColumnFechaActualizacion.ReadOnly = True
        '
        'uxColumnVersionLocal
        '
        Me.uxColumnVersionLocal.DataPropertyName = "VersionLocal"
        Me.uxColumnVersionLocal.HeaderText = "Versión local"
        Me.uxColumnVersionLocal.Name = "uxColumnVersionLocal"
        Me.uxColumnVersionLocal.ReadOnly = True
        '
        'uxColumnVersionServidor
        '
        Me.uxColumnVersionServidor.DataPropertyName = "Version"
        Me.uxColumnVersionServidor.HeaderText = "Versión servidor"
        Me.uxColumnVersionServidor.Name = "uxColumnVersionServidor"
        Me.uxColumnVersionServidor.ReadOnly = True
        '
        'uxColumnActualizar
        '
        Me.uxColumnActualizar.DataPropertyName = "Actualizar"
        Me.uxColumnActualizar.HeaderText = "Actualizar"
        Me.uxColumnActualizar.Name = "uxColumnActualizar"
        Me.uxColumnActualizar.ReadOnly = True
        '
        'uxColumnPublicado
        '
        Me.uxColumnPublicado.DataPropertyName = "Publicado"
        Me.uxColumnPublicado.HeaderText = "Publicado"
        Me.uxColumnPublicado.Name = "uxColumnPublicado"
        Me.uxColumnPublicado.ReadOnly = True
        Me.uxColumnPublicado.Visible = False
        '
        'uxColumnPublicadoTexto
        '
        Me.uxColumnPublicadoTexto.DataPropertyName = "PublicadoTexto"
        Me.uxColumnPublicadoTexto.HeaderText = "Publicado"
        Me.uxColumnPublicadoTexto.Name = "uxColumnPublicadoTexto"
        Me.uxColumnPublicadoTexto.ReadOnly = True
        '
        'uxColumnPermitePaginacion
        '
        Me.uxColumnPermitePaginacion.DataPropertyName = "PermitePaginacion"
        Me.uxColumnPermitePaginacion.HeaderText = "PermitePaginacion"
        Me.uxColumnPermitePaginacion.Name = "uxColumnPermitePaginacion"
        Me.uxColumnPermitePaginacion.ReadOnly = True
        Me.uxColumnPermitePaginacion.Visible = False
        '
        'uxColumnComprimido
        '
        Me.uxColumnComprimido.DataPropertyName = "Comprimido"
        Me.uxColumnComprimido.HeaderText = "Comprimido"
        Me.uxColumnComprimido.Name = "uxColumnComprimido"
        Me.uxColumnComprimido.ReadOnly = True
        Me.uxColumnComprimido.Visible = False
        '
        'uxbtnActualizar
        '
        Me.uxbtnActualizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnActualizar.Location = New System.Drawing.Point(651, 304)
        Me.uxbtnActualizar.Name = "uxbtnActualizar"
        Me.uxbtnActualizar.Size = New System.Drawing.Size(62, 55)
        Me.uxbtnActualizar.TabIndex = 5
        Me.uxbtnActualizar.Tag = "Refrescar"
        Me.uxbtnActualizar.Text = "Actualizar"
        Me.uxbtnActualizar.UseVisualStyleBackColor = True
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.Location = New System.Drawing.Point(719, 304)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 6
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxbtnTodosNoInformes
        '
        Me.uxbtnTodosNoInformes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnTodosNoInformes.Location = New System.Drawing.Point(719, 120)
        Me.uxbtnTodosNoInformes.Name = "uxbtnTodosNoInformes"
        Me.uxbtnTodosNoInformes.Size = New System.Drawing.Size(60, 36)
        Me.uxbtnTodosNoInformes.TabIndex = 4
        Me.uxbtnTodosNoInformes.Tag = "CheckNo16"
        Me.uxbtnTodosNoInformes.Text = "Todos no"
        Me.uxbtnTodosNoInformes.UseVisualStyleBackColor = True
        '
        'uxbtnNoInformes
        '
        Me.uxbtnNoInformes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnNoInformes.Location = New System.Drawing.Point(719, 84)
        Me.uxbtnNoInformes.Name = "uxbtnNoInformes"
        Me.uxbtnNoInformes.Size = New System.Drawing.Size(60, 36)
        Me.uxbtnNoInformes.TabIndex = 3
        Me.uxbtnNoInformes.Tag = "CheckNo16"
        Me.uxbtnNoInformes.Text = "No"
        Me.uxbtnNoInformes.UseVisualStyleBackColor = True
        '
        'uxbtnTodosSiInformes
        '
        Me.uxbtnTodosSiInformes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnTodosSiInformes.Location = New System.Drawing.Point(719, 48)
        Me.uxbtnTodosSiInformes.Name = "uxbtnTodosSiInformes"
        Me.uxbtnTodosSiInformes.Size = New System.Drawing.Size(60, 36)
        Me.uxbtnTodosSiInformes.TabIndex = 2
        Me.uxbtnTodosSiInformes.Tag = "CheckSi16"
        Me.uxbtnTodosSiInformes.Text = "Todos sí"
        Me.uxbtnTodosSiInformes.UseVisualStyleBackColor = True
        '
        'uxbtnSiInformes
        '
        Me.uxbtnSiInformes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSiInformes.Location = New System.Drawing.Point(719, 12)
        Me.uxbtnSiInformes.Name = "uxbtnSiInformes"
        Me.uxbtnSiInformes.Size = New System.Drawing.Size(60, 36)
        Me.uxbtnSiInformes.TabIndex = 1
        Me.uxbtnSiInformes.Tag = "CheckSi16"
        Me.uxbtnSiInformes.Text = "Sí"
        Me.uxbtnSiInformes.UseVisualStyleBackColor = True
        '
        'InformesActualizacionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 362)
        Me.Controls.Add(Me.uxbtnTodosNoInformes)
        Me.Controls.Add(Me.uxbtnNoInformes)
        Me.Controls.Add(Me.uxbtnTodosSiInformes)
        Me.Controls.Add(Me.uxbtnSiInformes)
        Me.Controls.Add(Me.uxbtnActualizar)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxgrdInformes)
        Me.Name = "InformesActualizacionForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Hoja16"
        Me.Text = "Actualización de informes"
        CType(Me.uxgrdInformes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxgrdInformes As System.Windows.Forms.DataGridView
    Friend WithEvents uxbtnActualizar As System.Windows.Forms.Button
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnTodosNoInformes As System.Windows.Forms.Button
    Friend WithEvents uxbtnNoInformes As System.Windows.Forms.Button
    Friend WithEvents uxbtnTodosSiInformes As System.Windows.Forms.Button
    Friend WithEvents uxbtnSiInformes As System.Windows.Forms.Button
    Friend WithEvents uxColumnIdInforme As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdAplicacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdClienteAplicacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaActualizacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVersionLocal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVersionServidor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnActualizar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPublicado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPublicadoTexto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPermitePaginacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnComprimido As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
