<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArchivosHotFoldersModiForm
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
        Me.uxbtnDirectorio = New System.Windows.Forms.Button()
        Me.uxtxtDirectorio = New Recursos.LabelText()
        Me.uxtxtNombre = New Recursos.LabelText()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxFolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.uxTreeViewFamilias = New System.Windows.Forms.TreeView()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(402, 491)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(468, 491)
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
        Me.uxgbx.Controls.Add(Me.uxTreeViewFamilias)
        Me.uxgbx.Controls.Add(Me.uxbtnDirectorio)
        Me.uxgbx.Controls.Add(Me.uxtxtDirectorio)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(522, 481)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del hot folder"
        '
        'uxbtnDirectorio
        '
        Me.uxbtnDirectorio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnDirectorio.Location = New System.Drawing.Point(462, 52)
        Me.uxbtnDirectorio.Name = "uxbtnDirectorio"
        Me.uxbtnDirectorio.Size = New System.Drawing.Size(32, 23)
        Me.uxbtnDirectorio.TabIndex = 39
        Me.uxbtnDirectorio.Text = "..."
        Me.uxbtnDirectorio.UseVisualStyleBackColor = True
        '
        'uxtxtDirectorio
        '
        Me.uxtxtDirectorio.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDirectorio.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDirectorio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDirectorio.Estilo = Recursos.LabelBase.EstiloControl.Resizable
        Me.uxtxtDirectorio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.horizontal
        Me.uxtxtDirectorio.Formato = Nothing
        Me.uxtxtDirectorio.Label.AutoSize = True
        Me.uxtxtDirectorio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDirectorio.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtDirectorio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDirectorio.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDirectorio.Label.Size = New System.Drawing.Size(53, 13)
        Me.uxtxtDirectorio.Label.TabIndex = 0
        Me.uxtxtDirectorio.Label.Text = "Directorio"
        Me.uxtxtDirectorio.Location = New System.Drawing.Point(15, 52)
        Me.uxtxtDirectorio.MargenPanelControles = -50
        Me.uxtxtDirectorio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDirectorio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDirectorio.Name = "uxtxtDirectorio"
        Me.uxtxtDirectorio.NombreCampo = "Directorio"
        Me.uxtxtDirectorio.NombreParametro = "@Directorio"
        Me.uxtxtDirectorio.Size = New System.Drawing.Size(443, 24)
        Me.uxtxtDirectorio.TabIndex = 1
        Me.uxtxtDirectorio.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDirectorio.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Descripcion50
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.Resizable
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.horizontal
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(15, 28)
        Me.uxtxtNombre.MargenPanelControles = -50
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(478, 24)
        Me.uxtxtNombre.TabIndex = 0
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Descripcion50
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
        'uxTreeViewFamilias
        '
        Me.uxTreeViewFamilias.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTreeViewFamilias.HideSelection = False
        Me.uxTreeViewFamilias.Location = New System.Drawing.Point(15, 79)
        Me.uxTreeViewFamilias.Name = "uxTreeViewFamilias"
        Me.uxTreeViewFamilias.Size = New System.Drawing.Size(479, 386)
        Me.uxTreeViewFamilias.TabIndex = 40
        '
        'ArchivosHotFoldersModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(533, 549)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ArchivosHotFoldersModiForm"
        Me.NombreId = "@IdArchivoHotFolder"
        Me.NombreIdRegistro = "IdArchivoHotFolder"
        Me.ProcDelete = "up_ArchivosHotFolders_Delete"
        Me.ProcInsert = "up_ArchivosHotFolders_Insert"
        Me.ProcSelect = "up_ArchivosHotFolders_Select"
        Me.ProcUpdate = "up_ArchivosHotFolders_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "CarpetaRoja16"
        Me.Text = "Añadir / modificar hot folder"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxbtnDirectorio As System.Windows.Forms.Button
    Friend WithEvents uxFolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Public WithEvents uxtxtNombre As Recursos.LabelText
    Public WithEvents uxtxtDirectorio As Recursos.LabelText
    Friend WithEvents uxTreeViewFamilias As System.Windows.Forms.TreeView
End Class
