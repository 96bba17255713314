<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TiposModiJerarquicoForm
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
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.uxlblDescripcion = New System.Windows.Forms.Label()
        Me.uxlblNombre = New System.Windows.Forms.Label()
        Me.uxTreeViewTipos = New System.Windows.Forms.TreeView()
        Me.uxContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.uxToolStripMenuItemAnadir = New System.Windows.Forms.ToolStripMenuItem()
        Me.uxToolStripMenuItemModificar = New System.Windows.Forms.ToolStripMenuItem()
        Me.uxToolStripMenuItemEliminarUnico = New System.Windows.Forms.ToolStripMenuItem()
        Me.uxToolStripMenuItemEliminarCascada = New System.Windows.Forms.ToolStripMenuItem()
        Me.uxbtnEliminar = New System.Windows.Forms.Button()
        Me.uxbtnModificar = New System.Windows.Forms.Button()
        Me.uxbtnAgregar = New System.Windows.Forms.Button()
        Me.uxlblAclaracion = New System.Windows.Forms.Label()
        Me.uxgrdBusqueda = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdNodo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNivel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxlblNivel = New System.Windows.Forms.Label()
        Me.uxbtnBuscar = New System.Windows.Forms.Button()
        Me.uxlblBusqueda = New System.Windows.Forms.Label()
        Me.uxtxtDescripcion = New Recursos.TextBoxI()
        Me.uxtxtNombre = New Recursos.TextBoxI()
        Me.uxtxtNivel = New Recursos.TextBoxI()
        Me.uxtxtBusqueda = New Recursos.TextBoxI()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.uxContextMenuStrip.SuspendLayout()
        CType(Me.uxgrdBusqueda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.uxtxtDescripcion)
        Me.SplitContainer1.Panel1.Controls.Add(Me.uxlblDescripcion)
        Me.SplitContainer1.Panel1.Controls.Add(Me.uxlblNombre)
        Me.SplitContainer1.Panel1.Controls.Add(Me.uxTreeViewTipos)
        Me.SplitContainer1.Panel1.Controls.Add(Me.uxbtnEliminar)
        Me.SplitContainer1.Panel1.Controls.Add(Me.uxbtnModificar)
        Me.SplitContainer1.Panel1.Controls.Add(Me.uxbtnAgregar)
        Me.SplitContainer1.Panel1.Controls.Add(Me.uxtxtNombre)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.uxlblAclaracion)
        Me.SplitContainer1.Panel2.Controls.Add(Me.uxgrdBusqueda)
        Me.SplitContainer1.Panel2.Controls.Add(Me.uxlblNivel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.uxtxtNivel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.uxbtnBuscar)
        Me.SplitContainer1.Panel2.Controls.Add(Me.uxlblBusqueda)
        Me.SplitContainer1.Panel2.Controls.Add(Me.uxtxtBusqueda)
        Me.SplitContainer1.Size = New System.Drawing.Size(1018, 592)
        Me.SplitContainer1.SplitterDistance = 634
        Me.SplitContainer1.TabIndex = 0
        '
        'uxlblDescripcion
        '
        Me.uxlblDescripcion.AutoSize = True
        Me.uxlblDescripcion.Location = New System.Drawing.Point(222, 23)
        Me.uxlblDescripcion.Name = "uxlblDescripcion"
        Me.uxlblDescripcion.Size = New System.Drawing.Size(61, 13)
        Me.uxlblDescripcion.TabIndex = 2
        Me.uxlblDescripcion.Text = "Descripción"
        '
        'uxlblNombre
        '
        Me.uxlblNombre.AutoSize = True
        Me.uxlblNombre.Location = New System.Drawing.Point(12, 23)
        Me.uxlblNombre.Name = "uxlblNombre"
        Me.uxlblNombre.Size = New System.Drawing.Size(44, 13)
        Me.uxlblNombre.TabIndex = 0
        Me.uxlblNombre.Text = "Nombre"
        '
        'uxTreeViewTipos
        '
        Me.uxTreeViewTipos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTreeViewTipos.ContextMenuStrip = Me.uxContextMenuStrip
        Me.uxTreeViewTipos.Location = New System.Drawing.Point(12, 57)
        Me.uxTreeViewTipos.Name = "uxTreeViewTipos"
        Me.uxTreeViewTipos.Size = New System.Drawing.Size(608, 521)
        Me.uxTreeViewTipos.TabIndex = 7
        '
        'uxContextMenuStrip
        '
        Me.uxContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripMenuItemAnadir, Me.uxToolStripMenuItemModificar, Me.uxToolStripMenuItemEliminarUnico, Me.uxToolStripMenuItemEliminarCascada})
        Me.uxContextMenuStrip.Name = "uxContextMenuStrip"
        Me.uxContextMenuStrip.Size = New System.Drawing.Size(197, 92)
        '
        'uxToolStripMenuItemAnadir
        '
        Me.uxToolStripMenuItemAnadir.Name = "uxToolStripMenuItemAnadir"
        Me.uxToolStripMenuItemAnadir.Size = New System.Drawing.Size(196, 22)
        Me.uxToolStripMenuItemAnadir.Text = "Añadir"
        '
        'uxToolStripMenuItemModificar
        '
        Me.uxToolStripMenuItemModificar.Name = "uxToolStripMenuItemModificar"
        Me.uxToolStripMenuItemModificar.Size = New System.Drawing.Size(196, 22)
        Me.uxToolStripMenuItemModificar.Text = "Modificar"
        '
        'uxToolStripMenuItemEliminarUnico
        '
        Me.uxToolStripMenuItemEliminarUnico.Name = "uxToolStripMenuItemEliminarUnico"
        Me.uxToolStripMenuItemEliminarUnico.Size = New System.Drawing.Size(196, 22)
        Me.uxToolStripMenuItemEliminarUnico.Text = "Eliminar único elemento"
        '
        'uxToolStripMenuItemEliminarCascada
        '
        Me.uxToolStripMenuItemEliminarCascada.Name = "uxToolStripMenuItemEliminarCascada"
        Me.uxToolStripMenuItemEliminarCascada.Size = New System.Drawing.Size(196, 22)
        Me.uxToolStripMenuItemEliminarCascada.Text = "Eliminar en cascada"
        '
        'uxbtnEliminar
        '
        Me.uxbtnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminar.Location = New System.Drawing.Point(596, 17)
        Me.uxbtnEliminar.Name = "uxbtnEliminar"
        Me.uxbtnEliminar.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnEliminar.TabIndex = 6
        Me.uxbtnEliminar.Tag = "EditarEliminar16"
        Me.uxbtnEliminar.UseVisualStyleBackColor = True
        '
        'uxbtnModificar
        '
        Me.uxbtnModificar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificar.Location = New System.Drawing.Point(558, 17)
        Me.uxbtnModificar.Name = "uxbtnModificar"
        Me.uxbtnModificar.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnModificar.TabIndex = 5
        Me.uxbtnModificar.Tag = "Modificar16"
        Me.uxbtnModificar.UseVisualStyleBackColor = True
        '
        'uxbtnAgregar
        '
        Me.uxbtnAgregar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAgregar.Location = New System.Drawing.Point(520, 17)
        Me.uxbtnAgregar.Name = "uxbtnAgregar"
        Me.uxbtnAgregar.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnAgregar.TabIndex = 4
        Me.uxbtnAgregar.Tag = "Nuevo16"
        Me.uxbtnAgregar.UseVisualStyleBackColor = True
        '
        'uxlblAclaracion
        '
        Me.uxlblAclaracion.AutoSize = True
        Me.uxlblAclaracion.Font = New System.Drawing.Font("Tahoma", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxlblAclaracion.Location = New System.Drawing.Point(205, 42)
        Me.uxlblAclaracion.Name = "uxlblAclaracion"
        Me.uxlblAclaracion.Size = New System.Drawing.Size(154, 12)
        Me.uxlblAclaracion.TabIndex = 5
        Me.uxlblAclaracion.Text = "*El nivel 0 busca en todo el árbol"
        '
        'uxgrdBusqueda
        '
        Me.uxgrdBusqueda.AllowUserToAddRows = False
        Me.uxgrdBusqueda.AllowUserToDeleteRows = False
        Me.uxgrdBusqueda.AllowUserToResizeRows = False
        Me.uxgrdBusqueda.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdBusqueda.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdBusqueda.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdNodo, Me.uxColumnNombre, Me.uxColumnNivel})
        Me.uxgrdBusqueda.Location = New System.Drawing.Point(12, 57)
        Me.uxgrdBusqueda.MultiSelect = False
        Me.uxgrdBusqueda.Name = "uxgrdBusqueda"
        Me.uxgrdBusqueda.ReadOnly = True
        Me.uxgrdBusqueda.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.uxgrdBusqueda.Size = New System.Drawing.Size(356, 521)
        Me.uxgrdBusqueda.TabIndex = 6
        '
        'uxColumnIdNodo
        '
        Me.uxColumnIdNodo.DataPropertyName = "IdNodo"
        Me.uxColumnIdNodo.HeaderText = "IdNodo"
        Me.uxColumnIdNodo.Name = "uxColumnIdNodo"
        Me.uxColumnIdNodo.ReadOnly = True
        Me.uxColumnIdNodo.Visible = False
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.Width = 200
        '
        'uxColumnNivel
        '
        Me.uxColumnNivel.DataPropertyName = "Nivel"
        Me.uxColumnNivel.HeaderText = "Nivel"
        Me.uxColumnNivel.Name = "uxColumnNivel"
        Me.uxColumnNivel.ReadOnly = True
        '
        'uxlblNivel
        '
        Me.uxlblNivel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblNivel.AutoSize = True
        Me.uxlblNivel.Location = New System.Drawing.Point(204, 23)
        Me.uxlblNivel.Name = "uxlblNivel"
        Me.uxlblNivel.Size = New System.Drawing.Size(36, 13)
        Me.uxlblNivel.TabIndex = 2
        Me.uxlblNivel.Text = "Nivel*"
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(344, 17)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnBuscar.TabIndex = 4
        Me.uxbtnBuscar.Tag = "Buscar16"
        Me.uxbtnBuscar.UseVisualStyleBackColor = True
        '
        'uxlblBusqueda
        '
        Me.uxlblBusqueda.AutoSize = True
        Me.uxlblBusqueda.Location = New System.Drawing.Point(9, 23)
        Me.uxlblBusqueda.Name = "uxlblBusqueda"
        Me.uxlblBusqueda.Size = New System.Drawing.Size(54, 13)
        Me.uxlblBusqueda.TabIndex = 0
        Me.uxlblBusqueda.Text = "Busqueda"
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(289, 18)
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(225, 21)
        Me.uxtxtDescripcion.TabIndex = 3
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Caracteres
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Location = New System.Drawing.Point(59, 18)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(147, 21)
        Me.uxtxtNombre.TabIndex = 1
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Caracteres
        '
        'uxtxtNivel
        '
        Me.uxtxtNivel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNivel.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNivel.ForzarCero = True
        Me.uxtxtNivel.Location = New System.Drawing.Point(240, 18)
        Me.uxtxtNivel.Name = "uxtxtNivel"
        Me.uxtxtNivel.Size = New System.Drawing.Size(90, 21)
        Me.uxtxtNivel.TabIndex = 3
        Me.uxtxtNivel.Text = "0"
        Me.uxtxtNivel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtNivel.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.NumerosEnteros
        '
        'uxtxtBusqueda
        '
        Me.uxtxtBusqueda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtBusqueda.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtBusqueda.Location = New System.Drawing.Point(69, 18)
        Me.uxtxtBusqueda.Name = "uxtxtBusqueda"
        Me.uxtxtBusqueda.Size = New System.Drawing.Size(125, 21)
        Me.uxtxtBusqueda.TabIndex = 1
        Me.uxtxtBusqueda.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Caracteres
        '
        'TiposModiJerarquicoForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1018, 592)
        Me.Controls.Add(Me.SplitContainer1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "TiposModiJerarquicoForm"
        Me.ProcDelete = "up_Tipos_Delete_Cadena"
        Me.ProcInsert = "up_Tipos_Insert"
        Me.ProcSelect = "up_Tipos_Select"
        Me.ProcUpdate = "up_Tipos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Añadir / modificar tipos"
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.uxContextMenuStrip.ResumeLayout(False)
        CType(Me.uxgrdBusqueda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents uxlblDescripcion As System.Windows.Forms.Label
    Friend WithEvents uxlblNombre As System.Windows.Forms.Label
    Friend WithEvents uxTreeViewTipos As System.Windows.Forms.TreeView
    Friend WithEvents uxbtnEliminar As System.Windows.Forms.Button
    Friend WithEvents uxbtnModificar As System.Windows.Forms.Button
    Friend WithEvents uxbtnAgregar As System.Windows.Forms.Button
    Friend WithEvents uxtxtNombre As Recursos.TextBoxI
    Friend WithEvents uxbtnBuscar As System.Windows.Forms.Button
    Friend WithEvents uxlblBusqueda As System.Windows.Forms.Label
    Friend WithEvents uxtxtBusqueda As Recursos.TextBoxI
    Friend WithEvents uxlblNivel As System.Windows.Forms.Label
    Friend WithEvents uxtxtNivel As Recursos.TextBoxI
    Friend WithEvents uxgrdBusqueda As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnIdNodo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNivel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents uxToolStripMenuItemAnadir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uxToolStripMenuItemModificar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uxToolStripMenuItemEliminarUnico As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uxToolStripMenuItemEliminarCascada As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uxlblAclaracion As System.Windows.Forms.Label
    Friend WithEvents uxtxtDescripcion As Recursos.TextBoxI

End Class
