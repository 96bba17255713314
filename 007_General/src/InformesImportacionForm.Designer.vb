<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformesImportacionForm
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
        Me.uxgrdArchivos = New System.Windows.Forms.DataGridView
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxlblActualizaciones = New System.Windows.Forms.Label
        Me.uxbtnActualizar = New System.Windows.Forms.Button
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxColumnIcono = New System.Windows.Forms.DataGridViewImageColumn
        Me.uxColumnIdInforme = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaActualizacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnVersion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFuncionExterna = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEnsamblado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnClase = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFuncion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnAñadir = New System.Windows.Forms.DataGridViewImageColumn
        Me.uxColumnIdInformeArchivos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnArchivoArchivos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDescripcionArchivos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEnsambladoArchivos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnClaseArchivos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFuncionArchivos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEliminarArchivos = New System.Windows.Forms.DataGridViewImageColumn
        CType(Me.uxgrdInformes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdArchivos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxgrdInformes
        '
        Me.uxgrdInformes.AllowUserToAddRows = False
        Me.uxgrdInformes.AllowUserToDeleteRows = False
        Me.uxgrdInformes.AllowUserToResizeRows = False
        Me.uxgrdInformes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdInformes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdInformes.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdInformes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdInformes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIcono, Me.uxColumnIdInforme, Me.uxColumnNombre, Me.uxColumnDescripcion, Me.uxColumnFechaActualizacion, Me.uxColumnVersion, Me.uxColumnFuncionExterna, Me.uxColumnEnsamblado, Me.uxColumnClase, Me.uxColumnFuncion, Me.uxColumnAñadir})
        Me.uxgrdInformes.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdInformes.Location = New System.Drawing.Point(5, 13)
        Me.uxgrdInformes.Name = "uxgrdInformes"
        Me.uxgrdInformes.ReadOnly = True
        Me.uxgrdInformes.Size = New System.Drawing.Size(998, 276)
        Me.uxgrdInformes.TabIndex = 0
        '
        'uxgrdArchivos
        '
        Me.uxgrdArchivos.AllowUserToAddRows = False
        Me.uxgrdArchivos.AllowUserToDeleteRows = False
        Me.uxgrdArchivos.AllowUserToResizeRows = False
        Me.uxgrdArchivos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdArchivos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdArchivos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdArchivos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdArchivos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdInformeArchivos, Me.uxColumnArchivoArchivos, Me.uxColumnDescripcionArchivos, Me.uxColumnEnsambladoArchivos, Me.uxColumnClaseArchivos, Me.uxColumnFuncionArchivos, Me.uxColumnEliminarArchivos})
        Me.uxgrdArchivos.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdArchivos.Location = New System.Drawing.Point(5, 295)
        Me.uxgrdArchivos.Name = "uxgrdArchivos"
        Me.uxgrdArchivos.ReadOnly = True
        Me.uxgrdArchivos.Size = New System.Drawing.Size(998, 370)
        Me.uxgrdArchivos.TabIndex = 1
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.Location = New System.Drawing.Point(943, 671)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 5
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxlblActualizaciones
        '
        Me.uxlblActualizaciones.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblActualizaciones.Location = New System.Drawing.Point(70, 695)
        Me.uxlblActualizaciones.Name = "uxlblActualizaciones"
        Me.uxlblActualizaciones.Size = New System.Drawing.Size(118, 28)
        Me.uxlblActualizaciones.TabIndex = 3
        Me.uxlblActualizaciones.Text = "Existen actualizaciones en las importaciones"
        '
        'uxbtnActualizar
        '
        Me.uxbtnActualizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxbtnActualizar.Location = New System.Drawing.Point(5, 671)
        Me.uxbtnActualizar.Name = "uxbtnActualizar"
        Me.uxbtnActualizar.Size = New System.Drawing.Size(62, 55)
        Me.uxbtnActualizar.TabIndex = 2
        Me.uxbtnActualizar.Tag = "Refrescar"
        Me.uxbtnActualizar.Text = "Actualizar"
        Me.uxbtnActualizar.UseVisualStyleBackColor = True
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(877, 671)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 4
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        '
        'uxColumnIcono
        '
        Me.uxColumnIcono.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.uxColumnIcono.HeaderText = ""
        Me.uxColumnIcono.MinimumWidth = 20
        Me.uxColumnIcono.Name = "uxColumnIcono"
        Me.uxColumnIcono.ReadOnly = True
        Me.uxColumnIcono.Width = 20
        '
        'uxColumnIdInforme
        '
        Me.uxColumnIdInforme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdInforme.DataPropertyName = "IdInforme"
        Me.uxColumnIdInforme.HeaderText = "IdInforme"
        Me.uxColumnIdInforme.Name = "uxColumnIdInforme"
        Me.uxColumnIdInforme.ReadOnly = True
        Me.uxColumnIdInforme.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnIdInforme.Visible = False
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnNombre.Visible = False
        '
        'uxColumnDescripcion
        '
        Me.uxColumnDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnDescripcion.HeaderText = "Descripción"
        Me.uxColumnDescripcion.Name = "uxColumnDescripcion"
        Me.uxColumnDescripcion.ReadOnly = True
        Me.uxColumnDescripcion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnDescripcion.Width = 780
        '
        'uxColumnFechaActualizacion
        '
        Me.uxColumnFechaActualizacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaActualizacion.DataPropertyName = "FechaActualizacion"
        Me.uxColumnFechaActualizacion.HeaderText = "Fecha actualización"
        Me.uxColumnFechaActualizacion.Name = "uxColumnFechaActualizacion"
        Me.uxColumnFechaActualizacion.ReadOnly = True
        Me.uxColumnFechaActualizacion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnFechaActualizacion.Width = 80
        '
        'uxColumnVersion
        '
        Me.uxColumnVersion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnVersion.DataPropertyName = "Version"
        Me.uxColumnVersion.HeaderText = "Versión"
        Me.uxColumnVersion.Name = "uxColumnVersion"
        Me.uxColumnVersion.ReadOnly = True
        Me.uxColumnVersion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnVersion.Width = 50
        '
        'uxColumnFuncionExterna
        '
        Me.uxColumnFuncionExterna.DataPropertyName = "FuncionExterna"
        Me.uxColumnFuncionExterna.HeaderText = "FuncionExterna"
        Me.uxColumnFuncionExterna.Name = "uxColumnFuncionExterna"
        Me.uxColumnFuncionExterna.ReadOnly = True
        Me.uxColumnFuncionExterna.Visible = False
        '
        'uxColumnEnsamblado
        '
        Me.uxColumnEnsamblado.DataPropertyName = "Ensamblado"
        Me.uxColumnEnsamblado.HeaderText = "Ensamblado"
        Me.uxColumnEnsamblado.Name = "uxColumnEnsamblado"
        Me.uxColumnEnsamblado.ReadOnly = True
        Me.uxColumnEnsamblado.Visible = False
        '
        'uxColumnClase
        '
        Me.uxColumnClase.DataPropertyName = "Clase"
        Me.uxColumnClase.HeaderText = "Clase"
        Me.uxColumnClase.Name = "uxColumnClase"
        Me.uxColumnClase.ReadOnly = True
        Me.uxColumnClase.Visible = False
        '
        'uxColumnFuncion
        '
        Me.uxColumnFuncion.DataPropertyName = "Funcion"
        Me.uxColumnFuncion.HeaderText = "Funcion"
        Me.uxColumnFuncion.Name = "uxColumnFuncion"
        Me.uxColumnFuncion.ReadOnly = True
        Me.uxColumnFuncion.Visible = False
        '
        'uxColumnAñadir
        '
        Me.uxColumnAñadir.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnAñadir.HeaderText = ""
        Me.uxColumnAñadir.Name = "uxColumnAñadir"
        Me.uxColumnAñadir.ReadOnly = True
        Me.uxColumnAñadir.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnAñadir.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxColumnAñadir.Width = 20
        '
        'uxColumnIdInformeArchivos
        '
        Me.uxColumnIdInformeArchivos.DataPropertyName = "IdInforme"
        Me.uxColumnIdInformeArchivos.HeaderText = "IdInforme"
        Me.uxColumnIdInformeArchivos.Name = "uxColumnIdInformeArchivos"
        Me.uxColumnIdInformeArchivos.ReadOnly = True
        Me.uxColumnIdInformeArchivos.Visible = False
        '
        'uxColumnArchivoArchivos
        '
        Me.uxColumnArchivoArchivos.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnArchivoArchivos.DataPropertyName = "Archivo"
        Me.uxColumnArchivoArchivos.HeaderText = "Archivo"
        Me.uxColumnArchivoArchivos.Name = "uxColumnArchivoArchivos"
        Me.uxColumnArchivoArchivos.ReadOnly = True
        Me.uxColumnArchivoArchivos.Width = 465
        '
        'uxColumnDescripcionArchivos
        '
        Me.uxColumnDescripcionArchivos.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDescripcionArchivos.DataPropertyName = "Descripcion"
        Me.uxColumnDescripcionArchivos.HeaderText = "Descripción"
        Me.uxColumnDescripcionArchivos.Name = "uxColumnDescripcionArchivos"
        Me.uxColumnDescripcionArchivos.ReadOnly = True
        Me.uxColumnDescripcionArchivos.Width = 465
        '
        'uxColumnEnsambladoArchivos
        '
        Me.uxColumnEnsambladoArchivos.DataPropertyName = "Ensamblado"
        Me.uxColumnEnsambladoArchivos.HeaderText = "Ensamblado"
        Me.uxColumnEnsambladoArchivos.Name = "uxColumnEnsambladoArchivos"
        Me.uxColumnEnsambladoArchivos.ReadOnly = True
        Me.uxColumnEnsambladoArchivos.Visible = False
        '
        'uxColumnClaseArchivos
        '
        Me.uxColumnClaseArchivos.DataPropertyName = "Clase"
        Me.uxColumnClaseArchivos.HeaderText = "Clase"
        Me.uxColumnClaseArchivos.Name = "uxColumnClaseArchivos"
        Me.uxColumnClaseArchivos.ReadOnly = True
        Me.uxColumnClaseArchivos.Visible = False
        '
        'uxColumnFuncionArchivos
        '
        Me.uxColumnFuncionArchivos.DataPropertyName = "Funcion"
        Me.uxColumnFuncionArchivos.HeaderText = "Funcion"
        Me.uxColumnFuncionArchivos.Name = "uxColumnFuncionArchivos"
        Me.uxColumnFuncionArchivos.ReadOnly = True
        Me.uxColumnFuncionArchivos.Visible = False
        '
        'uxColumnEliminarArchivos
        '
        Me.uxColumnEliminarArchivos.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnEliminarArchivos.HeaderText = ""
        Me.uxColumnEliminarArchivos.Name = "uxColumnEliminarArchivos"
        Me.uxColumnEliminarArchivos.ReadOnly = True
        Me.uxColumnEliminarArchivos.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnEliminarArchivos.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxColumnEliminarArchivos.Width = 20
        '
        'InformesImportacionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.Controls.Add(Me.uxlblActualizaciones)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnActualizar)
        Me.Controls.Add(Me.uxgrdArchivos)
        Me.Controls.Add(Me.uxgrdInformes)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.KeyPreview = True
        Me.Name = "InformesImportacionForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Hoja16"
        Me.Text = "Importación de archivos"
        CType(Me.uxgrdInformes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdArchivos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxgrdInformes As System.Windows.Forms.DataGridView
    Friend WithEvents uxgrdArchivos As System.Windows.Forms.DataGridView
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxMenuGridOrigenes As Recursos.MenuGrid
    Friend WithEvents uxMenuGridInformes As Recursos.MenuGrid
    Friend WithEvents uxlblActualizaciones As System.Windows.Forms.Label
    Friend WithEvents uxbtnActualizar As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxColumnIcono As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnIdInforme As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaActualizacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVersion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFuncionExterna As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEnsamblado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnClase As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFuncion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAñadir As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnIdInformeArchivos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnArchivoArchivos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcionArchivos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEnsambladoArchivos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnClaseArchivos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFuncionArchivos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEliminarArchivos As System.Windows.Forms.DataGridViewImageColumn
End Class
