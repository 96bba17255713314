<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IncidenciasTipificacionModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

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
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxTree = New System.Windows.Forms.TreeView()
        Me.uxContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.uxToolStripMenuItemNuevo = New System.Windows.Forms.ToolStripMenuItem()
        Me.uxToolStripMenuItemNuevoHijo = New System.Windows.Forms.ToolStripMenuItem()
        Me.uxToolStripMenuItemEliminar = New System.Windows.Forms.ToolStripMenuItem()
        Me.uxToolStripMenuItemAsignarAsociados = New System.Windows.Forms.ToolStripMenuItem()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.uxContextMenuStrip.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(659, 510)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(725, 510)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxTree)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(779, 500)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de los valores"
        '
        'uxTree
        '
        Me.uxTree.AllowDrop = True
        Me.uxTree.ContextMenuStrip = Me.uxContextMenuStrip
        Me.uxTree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxTree.LabelEdit = True
        Me.uxTree.Location = New System.Drawing.Point(3, 17)
        Me.uxTree.Name = "uxTree"
        Me.uxTree.Size = New System.Drawing.Size(773, 480)
        Me.uxTree.TabIndex = 0
        '
        'uxContextMenuStrip
        '
        Me.uxContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripMenuItemNuevo, Me.uxToolStripMenuItemNuevoHijo, Me.uxToolStripMenuItemEliminar, Me.uxToolStripMenuItemAsignarAsociados})
        Me.uxContextMenuStrip.Name = "uxContextMenuStrip"
        Me.uxContextMenuStrip.Size = New System.Drawing.Size(170, 92)
        '
        'uxToolStripMenuItemNuevo
        '
        Me.uxToolStripMenuItemNuevo.Name = "uxToolStripMenuItemNuevo"
        Me.uxToolStripMenuItemNuevo.Size = New System.Drawing.Size(169, 22)
        Me.uxToolStripMenuItemNuevo.Tag = "CarpetaWeb16"
        Me.uxToolStripMenuItemNuevo.Text = "Añadir"
        '
        'uxToolStripMenuItemNuevoHijo
        '
        Me.uxToolStripMenuItemNuevoHijo.Name = "uxToolStripMenuItemNuevoHijo"
        Me.uxToolStripMenuItemNuevoHijo.Size = New System.Drawing.Size(169, 22)
        Me.uxToolStripMenuItemNuevoHijo.Text = "Añadir hijo"
        '
        'uxToolStripMenuItemEliminar
        '
        Me.uxToolStripMenuItemEliminar.Name = "uxToolStripMenuItemEliminar"
        Me.uxToolStripMenuItemEliminar.Size = New System.Drawing.Size(169, 22)
        Me.uxToolStripMenuItemEliminar.Tag = "EditarEliminar16"
        Me.uxToolStripMenuItemEliminar.Text = "Eliminar"
        '
        'uxToolStripMenuItemAsignarAsociados
        '
        Me.uxToolStripMenuItemAsignarAsociados.Name = "uxToolStripMenuItemAsignarAsociados"
        Me.uxToolStripMenuItemAsignarAsociados.Size = New System.Drawing.Size(169, 22)
        Me.uxToolStripMenuItemAsignarAsociados.Text = "Asignar asociados"
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'IncidenciasTipificacionModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.ActivarSeguimientoDeCambios = False
        Me.AutoCubrir = False
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(790, 568)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "IncidenciasTipificacionModiForm"
        Me.NombreId = "@IdPrueba"
        Me.NombreIdRegistro = "IdPrueba"
        Me.ProcDelete = "up_fx_Prueba_Delete"
        Me.ProcInsert = "up_fx_Prueba_Insert"
        Me.ProcSelect = "up_fx_Prueba_Select"
        Me.ProcUpdate = "up_fx_Prueba_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "CarpetaAzul16"
        Me.Text = "Añadir / modificar valores de tipificación de incidencias"
        Me.TipoAccesoDatos = Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.Consulta
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxContextMenuStrip.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxTree As System.Windows.Forms.TreeView
    Friend WithEvents uxContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents uxToolStripMenuItemNuevo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uxToolStripMenuItemNuevoHijo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uxToolStripMenuItemEliminar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uxToolStripMenuItemAsignarAsociados As System.Windows.Forms.ToolStripMenuItem
End Class
