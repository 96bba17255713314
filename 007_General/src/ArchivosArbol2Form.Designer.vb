<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArchivosArbol2Form
    Inherits Recursos.Comun.ControlUX.GalvaraForm

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.uxSplitContainerGeneral = New System.Windows.Forms.SplitContainer()
        Me.uxSplitContainerArchivos = New System.Windows.Forms.SplitContainer()
        Me.uxpnlBuscar = New System.Windows.Forms.Panel()
        Me.uxtxtBuscar = New System.Windows.Forms.TextBox()
        Me.uxchkMayMin = New System.Windows.Forms.CheckBox()
        Me.uxbtnBusqueda = New System.Windows.Forms.Button()
        Me.uxbtnNuevoHijo = New System.Windows.Forms.Button()
        Me.uxbtnModificar = New System.Windows.Forms.Button()
        Me.uxbtnNuevoPadre = New System.Windows.Forms.Button()
        Me.uxbtnBuscar = New System.Windows.Forms.Button()
        Me.uxbtnEliminar = New System.Windows.Forms.Button()
        Me.uxTreeViewFamilias = New System.Windows.Forms.TreeView()
        Me.uxTabControl = New System.Windows.Forms.TabControl()
        Me.uxTabPageDirectorios = New System.Windows.Forms.TabPage()
        Me.uxListViewArchivos = New System.Windows.Forms.ListView()
        Me.uxColumnHeaderNombre = New System.Windows.Forms.ColumnHeader()
        Me.uxColumnHeaderTamaño = New System.Windows.Forms.ColumnHeader()
        Me.uxColumnHeaderTipo = New System.Windows.Forms.ColumnHeader()
        Me.uxColumnHeaderFechaModificacion = New System.Windows.Forms.ColumnHeader()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.uxTabPageHotFolders = New System.Windows.Forms.TabPage()
        Me.uxContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.uxToolStripMenuItemNuevoPadre = New System.Windows.Forms.ToolStripMenuItem()
        Me.uxToolStripMenuItemNuevoHijo = New System.Windows.Forms.ToolStripMenuItem()
        Me.uxToolStripMenuItemEliminar = New System.Windows.Forms.ToolStripMenuItem()
        Me.uxToolStripMenuItemModificar = New System.Windows.Forms.ToolStripMenuItem()
        Me.uxToolStripMenuItemAñadirCamposEspeciales = New System.Windows.Forms.ToolStripMenuItem()
        Me.uxToolStripMenuItemAñadirValoresACamposEspeciales = New System.Windows.Forms.ToolStripMenuItem()
        Me.uxSplitContainerDirectorios = New System.Windows.Forms.SplitContainer()
        Me.uxSplitContainerArchivosDirectorio = New System.Windows.Forms.SplitContainer()
        Me.uxExpTreeDirectorios = New ExpTreeLib.ExpTree()
        Me.uxSplitContainerGeneral.Panel1.SuspendLayout()
        Me.uxSplitContainerGeneral.Panel2.SuspendLayout()
        Me.uxSplitContainerGeneral.SuspendLayout()
        Me.uxSplitContainerArchivos.Panel1.SuspendLayout()
        Me.uxSplitContainerArchivos.SuspendLayout()
        Me.uxpnlBuscar.SuspendLayout()
        Me.uxTabControl.SuspendLayout()
        Me.uxTabPageDirectorios.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxContextMenuStrip.SuspendLayout()
        Me.uxSplitContainerDirectorios.Panel1.SuspendLayout()
        Me.uxSplitContainerDirectorios.Panel2.SuspendLayout()
        Me.uxSplitContainerDirectorios.SuspendLayout()
        Me.uxSplitContainerArchivosDirectorio.Panel1.SuspendLayout()
        Me.uxSplitContainerArchivosDirectorio.Panel2.SuspendLayout()
        Me.uxSplitContainerArchivosDirectorio.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxSplitContainerGeneral
        '
        Me.uxSplitContainerGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxSplitContainerGeneral.Location = New System.Drawing.Point(0, 0)
        Me.uxSplitContainerGeneral.Name = "uxSplitContainerGeneral"
        Me.uxSplitContainerGeneral.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'uxSplitContainerGeneral.Panel1
        '
        Me.uxSplitContainerGeneral.Panel1.Controls.Add(Me.uxSplitContainerArchivos)
        '
        'uxSplitContainerGeneral.Panel2
        '
        Me.uxSplitContainerGeneral.Panel2.Controls.Add(Me.uxTabControl)
        Me.uxSplitContainerGeneral.Size = New System.Drawing.Size(1016, 734)
        Me.uxSplitContainerGeneral.SplitterDistance = 337
        Me.uxSplitContainerGeneral.TabIndex = 0
        '
        'uxSplitContainerArchivos
        '
        Me.uxSplitContainerArchivos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxSplitContainerArchivos.Location = New System.Drawing.Point(0, 0)
        Me.uxSplitContainerArchivos.Name = "uxSplitContainerArchivos"
        '
        'uxSplitContainerArchivos.Panel1
        '
        Me.uxSplitContainerArchivos.Panel1.Controls.Add(Me.uxpnlBuscar)
        Me.uxSplitContainerArchivos.Panel1.Controls.Add(Me.uxbtnNuevoHijo)
        Me.uxSplitContainerArchivos.Panel1.Controls.Add(Me.uxbtnModificar)
        Me.uxSplitContainerArchivos.Panel1.Controls.Add(Me.uxbtnNuevoPadre)
        Me.uxSplitContainerArchivos.Panel1.Controls.Add(Me.uxbtnBuscar)
        Me.uxSplitContainerArchivos.Panel1.Controls.Add(Me.uxbtnEliminar)
        Me.uxSplitContainerArchivos.Panel1.Controls.Add(Me.uxTreeViewFamilias)
        Me.uxSplitContainerArchivos.Size = New System.Drawing.Size(1016, 337)
        Me.uxSplitContainerArchivos.SplitterDistance = 285
        Me.uxSplitContainerArchivos.TabIndex = 0
        '
        'uxpnlBuscar
        '
        Me.uxpnlBuscar.Controls.Add(Me.uxtxtBuscar)
        Me.uxpnlBuscar.Controls.Add(Me.uxchkMayMin)
        Me.uxpnlBuscar.Controls.Add(Me.uxbtnBusqueda)
        Me.uxpnlBuscar.Location = New System.Drawing.Point(3, 279)
        Me.uxpnlBuscar.Name = "uxpnlBuscar"
        Me.uxpnlBuscar.Size = New System.Drawing.Size(282, 53)
        Me.uxpnlBuscar.TabIndex = 15
        '
        'uxtxtBuscar
        '
        Me.uxtxtBuscar.AcceptsReturn = True
        Me.uxtxtBuscar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtBuscar.Location = New System.Drawing.Point(10, 3)
        Me.uxtxtBuscar.Name = "uxtxtBuscar"
        Me.uxtxtBuscar.Size = New System.Drawing.Size(189, 20)
        Me.uxtxtBuscar.TabIndex = 9
        '
        'uxchkMayMin
        '
        Me.uxchkMayMin.AutoSize = True
        Me.uxchkMayMin.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.uxchkMayMin.Checked = True
        Me.uxchkMayMin.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxchkMayMin.Location = New System.Drawing.Point(10, 30)
        Me.uxchkMayMin.Name = "uxchkMayMin"
        Me.uxchkMayMin.Size = New System.Drawing.Size(136, 17)
        Me.uxchkMayMin.TabIndex = 11
        Me.uxchkMayMin.Text = "Discriminar Mayúsculas"
        Me.uxchkMayMin.UseVisualStyleBackColor = False
        '
        'uxbtnBusqueda
        '
        Me.uxbtnBusqueda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBusqueda.Location = New System.Drawing.Point(205, 3)
        Me.uxbtnBusqueda.Name = "uxbtnBusqueda"
        Me.uxbtnBusqueda.Size = New System.Drawing.Size(74, 47)
        Me.uxbtnBusqueda.TabIndex = 10
        Me.uxbtnBusqueda.Text = "Buscar"
        Me.uxbtnBusqueda.UseVisualStyleBackColor = True
        '
        'uxbtnNuevoHijo
        '
        Me.uxbtnNuevoHijo.Location = New System.Drawing.Point(42, 12)
        Me.uxbtnNuevoHijo.Name = "uxbtnNuevoHijo"
        Me.uxbtnNuevoHijo.Size = New System.Drawing.Size(24, 23)
        Me.uxbtnNuevoHijo.TabIndex = 10
        Me.uxbtnNuevoHijo.Tag = "RaizCrearHijo16"
        Me.uxbtnNuevoHijo.UseVisualStyleBackColor = True
        '
        'uxbtnModificar
        '
        Me.uxbtnModificar.Location = New System.Drawing.Point(72, 12)
        Me.uxbtnModificar.Name = "uxbtnModificar"
        Me.uxbtnModificar.Size = New System.Drawing.Size(24, 23)
        Me.uxbtnModificar.TabIndex = 11
        Me.uxbtnModificar.Tag = "Modificar16"
        Me.uxbtnModificar.UseVisualStyleBackColor = True
        '
        'uxbtnNuevoPadre
        '
        Me.uxbtnNuevoPadre.Location = New System.Drawing.Point(12, 12)
        Me.uxbtnNuevoPadre.Name = "uxbtnNuevoPadre"
        Me.uxbtnNuevoPadre.Size = New System.Drawing.Size(24, 23)
        Me.uxbtnNuevoPadre.TabIndex = 9
        Me.uxbtnNuevoPadre.Tag = "RaizCrearPadre16"
        Me.uxbtnNuevoPadre.UseVisualStyleBackColor = True
        '
        'uxbtnBuscar
        '
        Me.uxbtnBuscar.Location = New System.Drawing.Point(132, 12)
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.Size = New System.Drawing.Size(24, 23)
        Me.uxbtnBuscar.TabIndex = 14
        Me.uxbtnBuscar.Tag = "Buscar16"
        Me.uxbtnBuscar.UseVisualStyleBackColor = True
        '
        'uxbtnEliminar
        '
        Me.uxbtnEliminar.Location = New System.Drawing.Point(102, 12)
        Me.uxbtnEliminar.Name = "uxbtnEliminar"
        Me.uxbtnEliminar.Size = New System.Drawing.Size(24, 23)
        Me.uxbtnEliminar.TabIndex = 12
        Me.uxbtnEliminar.Tag = "CheckNo16"
        Me.uxbtnEliminar.UseVisualStyleBackColor = True
        '
        'uxTreeViewFamilias
        '
        Me.uxTreeViewFamilias.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTreeViewFamilias.HideSelection = False
        Me.uxTreeViewFamilias.Location = New System.Drawing.Point(3, 41)
        Me.uxTreeViewFamilias.Name = "uxTreeViewFamilias"
        Me.uxTreeViewFamilias.Size = New System.Drawing.Size(279, 232)
        Me.uxTreeViewFamilias.TabIndex = 13
        '
        'uxTabControl
        '
        Me.uxTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTabControl.Controls.Add(Me.uxTabPageDirectorios)
        Me.uxTabControl.Controls.Add(Me.uxTabPageHotFolders)
        Me.uxTabControl.Location = New System.Drawing.Point(3, 3)
        Me.uxTabControl.Name = "uxTabControl"
        Me.uxTabControl.SelectedIndex = 0
        Me.uxTabControl.Size = New System.Drawing.Size(1013, 387)
        Me.uxTabControl.TabIndex = 0
        '
        'uxTabPageDirectorios
        '
        Me.uxTabPageDirectorios.Controls.Add(Me.uxSplitContainerDirectorios)
        Me.uxTabPageDirectorios.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageDirectorios.Name = "uxTabPageDirectorios"
        Me.uxTabPageDirectorios.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPageDirectorios.Size = New System.Drawing.Size(1005, 361)
        Me.uxTabPageDirectorios.TabIndex = 0
        Me.uxTabPageDirectorios.Text = "Directorios"
        Me.uxTabPageDirectorios.UseVisualStyleBackColor = True
        '
        'uxListViewArchivos
        '
        Me.uxListViewArchivos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxListViewArchivos.BackColor = System.Drawing.Color.White
        Me.uxListViewArchivos.CheckBoxes = True
        Me.uxListViewArchivos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.uxColumnHeaderNombre, Me.uxColumnHeaderTamaño, Me.uxColumnHeaderTipo, Me.uxColumnHeaderFechaModificacion})
        Me.uxListViewArchivos.Location = New System.Drawing.Point(3, 0)
        Me.uxListViewArchivos.Name = "uxListViewArchivos"
        Me.uxListViewArchivos.Size = New System.Drawing.Size(499, 353)
        Me.uxListViewArchivos.TabIndex = 5
        Me.uxListViewArchivos.UseCompatibleStateImageBehavior = False
        Me.uxListViewArchivos.View = System.Windows.Forms.View.Details
        '
        'uxColumnHeaderNombre
        '
        Me.uxColumnHeaderNombre.Text = "Nombre"
        Me.uxColumnHeaderNombre.Width = 180
        '
        'uxColumnHeaderTamaño
        '
        Me.uxColumnHeaderTamaño.Text = "Tamaño"
        Me.uxColumnHeaderTamaño.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxColumnHeaderTamaño.Width = 80
        '
        'uxColumnHeaderTipo
        '
        Me.uxColumnHeaderTipo.Text = "Tipo"
        Me.uxColumnHeaderTipo.Width = 100
        '
        'uxColumnHeaderFechaModificacion
        '
        Me.uxColumnHeaderFechaModificacion.Text = "F. Modificación"
        Me.uxColumnHeaderFechaModificacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxColumnHeaderFechaModificacion.Width = 100
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Location = New System.Drawing.Point(2, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(209, 352)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'uxTabPageHotFolders
        '
        Me.uxTabPageHotFolders.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageHotFolders.Name = "uxTabPageHotFolders"
        Me.uxTabPageHotFolders.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPageHotFolders.Size = New System.Drawing.Size(1005, 361)
        Me.uxTabPageHotFolders.TabIndex = 1
        Me.uxTabPageHotFolders.Text = "Hot Folders"
        Me.uxTabPageHotFolders.UseVisualStyleBackColor = True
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
        'uxSplitContainerDirectorios
        '
        Me.uxSplitContainerDirectorios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxSplitContainerDirectorios.Location = New System.Drawing.Point(3, 3)
        Me.uxSplitContainerDirectorios.Name = "uxSplitContainerDirectorios"
        '
        'uxSplitContainerDirectorios.Panel1
        '
        Me.uxSplitContainerDirectorios.Panel1.Controls.Add(Me.uxExpTreeDirectorios)
        '
        'uxSplitContainerDirectorios.Panel2
        '
        Me.uxSplitContainerDirectorios.Panel2.Controls.Add(Me.uxSplitContainerArchivosDirectorio)
        Me.uxSplitContainerDirectorios.Size = New System.Drawing.Size(999, 355)
        Me.uxSplitContainerDirectorios.SplitterDistance = 275
        Me.uxSplitContainerDirectorios.TabIndex = 0
        '
        'uxSplitContainerArchivosDirectorio
        '
        Me.uxSplitContainerArchivosDirectorio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxSplitContainerArchivosDirectorio.Location = New System.Drawing.Point(0, 0)
        Me.uxSplitContainerArchivosDirectorio.Name = "uxSplitContainerArchivosDirectorio"
        '
        'uxSplitContainerArchivosDirectorio.Panel1
        '
        Me.uxSplitContainerArchivosDirectorio.Panel1.Controls.Add(Me.uxListViewArchivos)
        '
        'uxSplitContainerArchivosDirectorio.Panel2
        '
        Me.uxSplitContainerArchivosDirectorio.Panel2.Controls.Add(Me.PictureBox1)
        Me.uxSplitContainerArchivosDirectorio.Size = New System.Drawing.Size(720, 355)
        Me.uxSplitContainerArchivosDirectorio.SplitterDistance = 505
        Me.uxSplitContainerArchivosDirectorio.TabIndex = 0
        '
        'uxExpTreeDirectorios
        '
        Me.uxExpTreeDirectorios.AllowDrop = True
        Me.uxExpTreeDirectorios.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxExpTreeDirectorios.Cursor = System.Windows.Forms.Cursors.Default
        Me.uxExpTreeDirectorios.Location = New System.Drawing.Point(3, 0)
        Me.uxExpTreeDirectorios.Name = "uxExpTreeDirectorios"
        Me.uxExpTreeDirectorios.ShowRootLines = False
        Me.uxExpTreeDirectorios.Size = New System.Drawing.Size(269, 352)
        Me.uxExpTreeDirectorios.StartUpDirectory = ExpTreeLib.ExpTree.StartDir.Desktop
        Me.uxExpTreeDirectorios.TabIndex = 4
        '
        'ArchivosArbol2Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxSplitContainerGeneral)
        Me.Name = "ArchivosArbol2Form"
        Me.Text = "ArchivosArbol2Form"
        Me.uxSplitContainerGeneral.Panel1.ResumeLayout(False)
        Me.uxSplitContainerGeneral.Panel2.ResumeLayout(False)
        Me.uxSplitContainerGeneral.ResumeLayout(False)
        Me.uxSplitContainerArchivos.Panel1.ResumeLayout(False)
        Me.uxSplitContainerArchivos.ResumeLayout(False)
        Me.uxpnlBuscar.ResumeLayout(False)
        Me.uxpnlBuscar.PerformLayout()
        Me.uxTabControl.ResumeLayout(False)
        Me.uxTabPageDirectorios.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxContextMenuStrip.ResumeLayout(False)
        Me.uxSplitContainerDirectorios.Panel1.ResumeLayout(False)
        Me.uxSplitContainerDirectorios.Panel2.ResumeLayout(False)
        Me.uxSplitContainerDirectorios.ResumeLayout(False)
        Me.uxSplitContainerArchivosDirectorio.Panel1.ResumeLayout(False)
        Me.uxSplitContainerArchivosDirectorio.Panel2.ResumeLayout(False)
        Me.uxSplitContainerArchivosDirectorio.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxSplitContainerGeneral As System.Windows.Forms.SplitContainer
    Friend WithEvents uxSplitContainerArchivos As System.Windows.Forms.SplitContainer
    Friend WithEvents uxbtnNuevoHijo As System.Windows.Forms.Button
    Friend WithEvents uxbtnModificar As System.Windows.Forms.Button
    Friend WithEvents uxbtnNuevoPadre As System.Windows.Forms.Button
    Friend WithEvents uxbtnBuscar As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminar As System.Windows.Forms.Button
    Friend WithEvents uxTreeViewFamilias As System.Windows.Forms.TreeView
    Friend WithEvents uxTabControl As System.Windows.Forms.TabControl
    Friend WithEvents uxTabPageDirectorios As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents uxTabPageHotFolders As System.Windows.Forms.TabPage
    Friend WithEvents uxContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents uxToolStripMenuItemNuevoPadre As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uxToolStripMenuItemNuevoHijo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uxToolStripMenuItemEliminar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uxToolStripMenuItemModificar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uxToolStripMenuItemAñadirCamposEspeciales As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uxToolStripMenuItemAñadirValoresACamposEspeciales As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uxpnlBuscar As System.Windows.Forms.Panel
    Friend WithEvents uxtxtBuscar As System.Windows.Forms.TextBox
    Friend WithEvents uxchkMayMin As System.Windows.Forms.CheckBox
    Friend WithEvents uxbtnBusqueda As System.Windows.Forms.Button
    Friend WithEvents uxExpTreeDirectorios As ExpTreeLib.ExpTree
    Friend WithEvents uxListViewArchivos As System.Windows.Forms.ListView
    Friend WithEvents uxColumnHeaderNombre As System.Windows.Forms.ColumnHeader
    Friend WithEvents uxColumnHeaderTamaño As System.Windows.Forms.ColumnHeader
    Friend WithEvents uxColumnHeaderTipo As System.Windows.Forms.ColumnHeader
    Friend WithEvents uxColumnHeaderFechaModificacion As System.Windows.Forms.ColumnHeader
    Friend WithEvents uxSplitContainerDirectorios As System.Windows.Forms.SplitContainer
    Friend WithEvents uxSplitContainerArchivosDirectorio As System.Windows.Forms.SplitContainer
End Class
