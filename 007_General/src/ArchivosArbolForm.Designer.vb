<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArchivosArbolForm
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
        Me.uxbtnNuevoHijo = New System.Windows.Forms.Button()
        Me.uxbtnModificar = New System.Windows.Forms.Button()
        Me.uxbtnEliminar = New System.Windows.Forms.Button()
        Me.uxbtnNuevoPadre = New System.Windows.Forms.Button()
        Me.uxbtnBuscar = New System.Windows.Forms.Button()
        Me.uxTreeViewFamilias = New System.Windows.Forms.TreeView()
        Me.uxContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.uxToolStripMenuItemNuevoPadre = New System.Windows.Forms.ToolStripMenuItem()
        Me.uxToolStripMenuItemNuevoHijo = New System.Windows.Forms.ToolStripMenuItem()
        Me.uxToolStripMenuItemEliminar = New System.Windows.Forms.ToolStripMenuItem()
        Me.uxToolStripMenuItemModificar = New System.Windows.Forms.ToolStripMenuItem()
        Me.uxToolStripMenuItemAñadirCamposEspeciales = New System.Windows.Forms.ToolStripMenuItem()
        Me.uxToolStripMenuItemAñadirValoresACamposEspeciales = New System.Windows.Forms.ToolStripMenuItem()
        Me.uxtxtBuscar = New System.Windows.Forms.TextBox()
        Me.uxbtnBusqueda = New System.Windows.Forms.Button()
        Me.uxchkMayMin = New System.Windows.Forms.CheckBox()
        Me.uxsplitContainerArchivosArbol = New System.Windows.Forms.SplitContainer()
        Me.uxSaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.uxpnlBuscar = New System.Windows.Forms.Panel()
        Me.uxContextMenuStrip.SuspendLayout()
        Me.uxsplitContainerArchivosArbol.Panel1.SuspendLayout()
        Me.uxsplitContainerArchivosArbol.SuspendLayout()
        Me.uxpnlBuscar.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxbtnNuevoHijo
        '
        Me.uxbtnNuevoHijo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnNuevoHijo.Location = New System.Drawing.Point(98, 16)
        Me.uxbtnNuevoHijo.Name = "uxbtnNuevoHijo"
        Me.uxbtnNuevoHijo.Size = New System.Drawing.Size(40, 40)
        Me.uxbtnNuevoHijo.TabIndex = 2
        Me.uxbtnNuevoHijo.Tag = "RaizCrearHijo"
        Me.uxbtnNuevoHijo.UseVisualStyleBackColor = True
        '
        'uxbtnModificar
        '
        Me.uxbtnModificar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificar.Location = New System.Drawing.Point(144, 16)
        Me.uxbtnModificar.Name = "uxbtnModificar"
        Me.uxbtnModificar.Size = New System.Drawing.Size(40, 40)
        Me.uxbtnModificar.TabIndex = 3
        Me.uxbtnModificar.Tag = "Modificar"
        Me.uxbtnModificar.UseVisualStyleBackColor = True
        '
        'uxbtnEliminar
        '
        Me.uxbtnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminar.Location = New System.Drawing.Point(190, 16)
        Me.uxbtnEliminar.Name = "uxbtnEliminar"
        Me.uxbtnEliminar.Size = New System.Drawing.Size(40, 40)
        Me.uxbtnEliminar.TabIndex = 4
        Me.uxbtnEliminar.Tag = "CheckNo"
        Me.uxbtnEliminar.UseVisualStyleBackColor = True
        '
        'uxbtnNuevoPadre
        '
        Me.uxbtnNuevoPadre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnNuevoPadre.Location = New System.Drawing.Point(52, 16)
        Me.uxbtnNuevoPadre.Name = "uxbtnNuevoPadre"
        Me.uxbtnNuevoPadre.Size = New System.Drawing.Size(40, 40)
        Me.uxbtnNuevoPadre.TabIndex = 1
        Me.uxbtnNuevoPadre.Tag = "RaizCrearPadre"
        Me.uxbtnNuevoPadre.UseVisualStyleBackColor = True
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBuscar.Location = New System.Drawing.Point(236, 16)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.Size = New System.Drawing.Size(40, 40)
        Me.uxbtnBuscar.TabIndex = 8
        Me.uxbtnBuscar.Tag = "Buscar"
        Me.uxbtnBuscar.UseVisualStyleBackColor = True
        '
        'uxTreeViewFamilias
        '
        Me.uxTreeViewFamilias.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTreeViewFamilias.ContextMenuStrip = Me.uxContextMenuStrip
        Me.uxTreeViewFamilias.HideSelection = False
        Me.uxTreeViewFamilias.Location = New System.Drawing.Point(10, 62)
        Me.uxTreeViewFamilias.Name = "uxTreeViewFamilias"
        Me.uxTreeViewFamilias.Size = New System.Drawing.Size(266, 587)
        Me.uxTreeViewFamilias.TabIndex = 5
        '
        'uxContextMenuStrip
        '
        Me.uxContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripMenuItemNuevoPadre, Me.uxToolStripMenuItemNuevoHijo, Me.uxToolStripMenuItemEliminar, Me.uxToolStripMenuItemModificar, Me.uxToolStripMenuItemAñadirCamposEspeciales, Me.uxToolStripMenuItemAñadirValoresACamposEspeciales})
        Me.uxContextMenuStrip.Name = "uxContextMenuStrip"
        Me.uxContextMenuStrip.Size = New System.Drawing.Size(238, 136)
        '
        'uxToolStripMenuItemNuevoPadre
        '
        Me.uxToolStripMenuItemNuevoPadre.Name = "uxToolStripMenuItemNuevoPadre"
        Me.uxToolStripMenuItemNuevoPadre.Size = New System.Drawing.Size(237, 22)
        Me.uxToolStripMenuItemNuevoPadre.Tag = "RaizPadre16"
        Me.uxToolStripMenuItemNuevoPadre.Text = "Añadir Raiz"
        '
        'uxToolStripMenuItemNuevoHijo
        '
        Me.uxToolStripMenuItemNuevoHijo.Name = "uxToolStripMenuItemNuevoHijo"
        Me.uxToolStripMenuItemNuevoHijo.Size = New System.Drawing.Size(237, 22)
        Me.uxToolStripMenuItemNuevoHijo.Tag = "RaizHijo16"
        Me.uxToolStripMenuItemNuevoHijo.Text = "Añadir Subnivel"
        '
        'uxToolStripMenuItemEliminar
        '
        Me.uxToolStripMenuItemEliminar.Name = "uxToolStripMenuItemEliminar"
        Me.uxToolStripMenuItemEliminar.Size = New System.Drawing.Size(237, 22)
        Me.uxToolStripMenuItemEliminar.Tag = "EditarEliminar16"
        Me.uxToolStripMenuItemEliminar.Text = "Eliminar"
        '
        'uxToolStripMenuItemModificar
        '
        Me.uxToolStripMenuItemModificar.Name = "uxToolStripMenuItemModificar"
        Me.uxToolStripMenuItemModificar.Size = New System.Drawing.Size(237, 22)
        Me.uxToolStripMenuItemModificar.Tag = "Modificar16"
        Me.uxToolStripMenuItemModificar.Text = "Modificar"
        '
        'uxToolStripMenuItemAñadirCamposEspeciales
        '
        Me.uxToolStripMenuItemAñadirCamposEspeciales.Name = "uxToolStripMenuItemAñadirCamposEspeciales"
        Me.uxToolStripMenuItemAñadirCamposEspeciales.Size = New System.Drawing.Size(237, 22)
        Me.uxToolStripMenuItemAñadirCamposEspeciales.Text = "Configurar campos específicos"
        '
        'uxToolStripMenuItemAñadirValoresACamposEspeciales
        '
        Me.uxToolStripMenuItemAñadirValoresACamposEspeciales.Name = "uxToolStripMenuItemAñadirValoresACamposEspeciales"
        Me.uxToolStripMenuItemAñadirValoresACamposEspeciales.Size = New System.Drawing.Size(237, 22)
        Me.uxToolStripMenuItemAñadirValoresACamposEspeciales.Text = "Asignar datos específicos"
        '
        'uxtxtBuscar
        '
        Me.uxtxtBuscar.AcceptsReturn = True
        Me.uxtxtBuscar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtBuscar.Location = New System.Drawing.Point(10, 3)
        Me.uxtxtBuscar.Name = "uxtxtBuscar"
        Me.uxtxtBuscar.Size = New System.Drawing.Size(899, 21)
        Me.uxtxtBuscar.TabIndex = 9
        '
        'uxbtnBusqueda
        '
        Me.uxbtnBusqueda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBusqueda.Location = New System.Drawing.Point(915, 3)
        Me.uxbtnBusqueda.Name = "uxbtnBusqueda"
        Me.uxbtnBusqueda.Size = New System.Drawing.Size(74, 47)
        Me.uxbtnBusqueda.TabIndex = 10
        Me.uxbtnBusqueda.Text = "Buscar"
        Me.uxbtnBusqueda.UseVisualStyleBackColor = True
        '
        'uxchkMayMin
        '
        Me.uxchkMayMin.AutoSize = True
        Me.uxchkMayMin.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.uxchkMayMin.Checked = True
        Me.uxchkMayMin.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxchkMayMin.Location = New System.Drawing.Point(10, 30)
        Me.uxchkMayMin.Name = "uxchkMayMin"
        Me.uxchkMayMin.Size = New System.Drawing.Size(135, 17)
        Me.uxchkMayMin.TabIndex = 11
        Me.uxchkMayMin.Text = "Discriminar Mayúsculas"
        Me.uxchkMayMin.UseVisualStyleBackColor = False
        '
        'uxsplitContainerArchivosArbol
        '
        Me.uxsplitContainerArchivosArbol.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxsplitContainerArchivosArbol.Location = New System.Drawing.Point(12, 12)
        Me.uxsplitContainerArchivosArbol.Name = "uxsplitContainerArchivosArbol"
        '
        'uxsplitContainerArchivosArbol.Panel1
        '
        Me.uxsplitContainerArchivosArbol.Panel1.Controls.Add(Me.uxbtnNuevoHijo)
        Me.uxsplitContainerArchivosArbol.Panel1.Controls.Add(Me.uxbtnModificar)
        Me.uxsplitContainerArchivosArbol.Panel1.Controls.Add(Me.uxbtnNuevoPadre)
        Me.uxsplitContainerArchivosArbol.Panel1.Controls.Add(Me.uxbtnBuscar)
        Me.uxsplitContainerArchivosArbol.Panel1.Controls.Add(Me.uxbtnEliminar)
        Me.uxsplitContainerArchivosArbol.Panel1.Controls.Add(Me.uxTreeViewFamilias)
        Me.uxsplitContainerArchivosArbol.Size = New System.Drawing.Size(992, 660)
        Me.uxsplitContainerArchivosArbol.SplitterDistance = 287
        Me.uxsplitContainerArchivosArbol.TabIndex = 14
        '
        'uxpnlBuscar
        '
        Me.uxpnlBuscar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpnlBuscar.Controls.Add(Me.uxtxtBuscar)
        Me.uxpnlBuscar.Controls.Add(Me.uxchkMayMin)
        Me.uxpnlBuscar.Controls.Add(Me.uxbtnBusqueda)
        Me.uxpnlBuscar.Location = New System.Drawing.Point(12, 678)
        Me.uxpnlBuscar.Name = "uxpnlBuscar"
        Me.uxpnlBuscar.Size = New System.Drawing.Size(992, 53)
        Me.uxpnlBuscar.TabIndex = 14
        '
        'ArchivosArbolForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxpnlBuscar)
        Me.Controls.Add(Me.uxsplitContainerArchivosArbol)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(247, 319)
        Me.Name = "ArchivosArbolForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Treeview16"
        Me.Text = "Familias"
        Me.uxContextMenuStrip.ResumeLayout(False)
        Me.uxsplitContainerArchivosArbol.Panel1.ResumeLayout(False)
        Me.uxsplitContainerArchivosArbol.ResumeLayout(False)
        Me.uxpnlBuscar.ResumeLayout(False)
        Me.uxpnlBuscar.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxTreeViewFamilias As System.Windows.Forms.TreeView
    Friend WithEvents uxContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents uxToolStripMenuItemNuevoHijo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uxToolStripMenuItemEliminar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uxToolStripMenuItemModificar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uxToolStripMenuItemNuevoPadre As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uxbtnNuevoHijo As System.Windows.Forms.Button
    Friend WithEvents uxbtnModificar As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminar As System.Windows.Forms.Button
    Friend WithEvents uxbtnNuevoPadre As System.Windows.Forms.Button
    Friend WithEvents uxbtnBuscar As System.Windows.Forms.Button
    Friend WithEvents uxtxtBuscar As System.Windows.Forms.TextBox
    Friend WithEvents uxbtnBusqueda As System.Windows.Forms.Button
    Friend WithEvents uxchkMayMin As System.Windows.Forms.CheckBox
    Friend WithEvents uxToolStripMenuItemAñadirValoresACamposEspeciales As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uxToolStripMenuItemAñadirCamposEspeciales As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uxsplitContainerArchivosArbol As System.Windows.Forms.SplitContainer
    Friend WithEvents uxSaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents uxpnlBuscar As System.Windows.Forms.Panel
End Class
