<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalendariosVerCalendarioForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    'Descartar invalidaciones de Dispose para limpiar la lista de componentes.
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
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgrd = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdCalendario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnVisualizar = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.uxColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaInicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaFin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNumeroDias = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnValorColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxnudAño = New Recursos.LabelNumeric()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.uxCalendario = New Calendario()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(951, 674)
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
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(198, 308)
        '
        'uxgrd
        '
        Me.uxgrd.AllowUserToAddRows = False
        Me.uxgrd.AllowUserToDeleteRows = False
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdCalendario, Me.uxColumnIdPropietario, Me.uxColumnVisualizar, Me.uxColumnDescripcion, Me.uxColumnPropietario, Me.uxColumnFechaInicio, Me.uxColumnFechaFin, Me.uxColumnNumeroDias, Me.uxColumnValorColor, Me.uxColumnColor})
        Me.uxgrd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxgrd.Location = New System.Drawing.Point(0, 0)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.Size = New System.Drawing.Size(1011, 333)
        Me.uxgrd.TabIndex = 3
        Me.uxgrd.VirtualMode = True
        '
        'uxColumnIdCalendario
        '
        Me.uxColumnIdCalendario.DataPropertyName = "IdCalendario"
        Me.uxColumnIdCalendario.HeaderText = "IdCalendario"
        Me.uxColumnIdCalendario.Name = "uxColumnIdCalendario"
        Me.uxColumnIdCalendario.ReadOnly = True
        Me.uxColumnIdCalendario.Visible = False
        '
        'uxColumnIdPropietario
        '
        Me.uxColumnIdPropietario.DataPropertyName = "IdPropietario"
        Me.uxColumnIdPropietario.HeaderText = "IdPropietario"
        Me.uxColumnIdPropietario.Name = "uxColumnIdPropietario"
        Me.uxColumnIdPropietario.ReadOnly = True
        Me.uxColumnIdPropietario.Visible = False
        '
        'uxColumnVisualizar
        '
        Me.uxColumnVisualizar.DataPropertyName = "Ver"
        Me.uxColumnVisualizar.HeaderText = "Ver"
        Me.uxColumnVisualizar.Name = "uxColumnVisualizar"
        Me.uxColumnVisualizar.ReadOnly = True
        Me.uxColumnVisualizar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnVisualizar.Width = 40
        '
        'uxColumnDescripcion
        '
        Me.uxColumnDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnDescripcion.HeaderText = "Descripcion"
        Me.uxColumnDescripcion.Name = "uxColumnDescripcion"
        Me.uxColumnDescripcion.ReadOnly = True
        Me.uxColumnDescripcion.Width = 300
        '
        'uxColumnPropietario
        '
        Me.uxColumnPropietario.DataPropertyName = "Propietario"
        Me.uxColumnPropietario.HeaderText = "Propietario"
        Me.uxColumnPropietario.Name = "uxColumnPropietario"
        Me.uxColumnPropietario.ReadOnly = True
        Me.uxColumnPropietario.Width = 280
        '
        'uxColumnFechaInicio
        '
        Me.uxColumnFechaInicio.DataPropertyName = "FechaInicio"
        Me.uxColumnFechaInicio.HeaderText = "Fecha inicio"
        Me.uxColumnFechaInicio.Name = "uxColumnFechaInicio"
        Me.uxColumnFechaInicio.ReadOnly = True
        '
        'uxColumnFechaFin
        '
        Me.uxColumnFechaFin.DataPropertyName = "FechaFin"
        Me.uxColumnFechaFin.HeaderText = "Fecha fin"
        Me.uxColumnFechaFin.Name = "uxColumnFechaFin"
        Me.uxColumnFechaFin.ReadOnly = True
        '
        'uxColumnNumeroDias
        '
        Me.uxColumnNumeroDias.DataPropertyName = "NumeroDias"
        Me.uxColumnNumeroDias.HeaderText = "Dias"
        Me.uxColumnNumeroDias.Name = "uxColumnNumeroDias"
        Me.uxColumnNumeroDias.ReadOnly = True
        Me.uxColumnNumeroDias.Width = 50
        '
        'uxColumnValorColor
        '
        Me.uxColumnValorColor.DataPropertyName = "ValorColor"
        Me.uxColumnValorColor.HeaderText = "ValorColor"
        Me.uxColumnValorColor.Name = "uxColumnValorColor"
        Me.uxColumnValorColor.ReadOnly = True
        Me.uxColumnValorColor.Visible = False
        '
        'uxColumnColor
        '
        Me.uxColumnColor.HeaderText = "Color"
        Me.uxColumnColor.Name = "uxColumnColor"
        Me.uxColumnColor.ReadOnly = True
        Me.uxColumnColor.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnColor.Width = 70
        '
        'uxnudAño
        '
        Me.uxnudAño.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxnudAño.BackColor = System.Drawing.Color.Transparent
        Me.uxnudAño.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudAño.DecimalPlaces = 0
        Me.uxnudAño.Estilo = Recursos.LabelBase.EstiloControl.SoloControlEditable
        Me.uxnudAño.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Separado
        Me.uxnudAño.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudAño.Label.AutoSize = True
        Me.uxnudAño.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudAño.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudAño.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudAño.Label.Name = "uxlblEtiqueta"
        Me.uxnudAño.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxnudAño.Label.TabIndex = 0
        Me.uxnudAño.Label.Text = "Ver año"
        Me.uxnudAño.Location = New System.Drawing.Point(9, 673)
        Me.uxnudAño.MargenPanelControles = -60
        Me.uxnudAño.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudAño.Maximum = New Decimal(New Integer() {2050, 0, 0, 0})
        Me.uxnudAño.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.uxnudAño.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudAño.Name = "uxnudAño"
        Me.uxnudAño.NombreCampo = Nothing
        Me.uxnudAño.NombreParametro = Nothing
        Me.uxnudAño.Size = New System.Drawing.Size(117, 24)
        Me.uxnudAño.TabIndex = 4
        Me.uxnudAño.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudAño.ThousandsSeparator = False
        Me.uxnudAño.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.uxgrd)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.uxCalendario)
        Me.SplitContainer1.Size = New System.Drawing.Size(1011, 667)
        Me.SplitContainer1.SplitterDistance = 333
        Me.SplitContainer1.TabIndex = 5
        '
        'uxCalendario
        '
        Me.uxCalendario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxCalendario.Location = New System.Drawing.Point(0, 0)
        Me.uxCalendario.Name = "uxCalendario"
        Me.uxCalendario.Size = New System.Drawing.Size(1011, 330)
        Me.uxCalendario.TabIndex = 0
        '
        'CalendariosVerCalendarioForm
        '
        Me.ActivarSeguimientoDeCambios = False
        Me.AutoCubrir = False
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.uxnudAño)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.ModoVer = True
        Me.Name = "CalendariosVerCalendarioForm"
        Me.NombreId = "@IdPrueba"
        Me.NombreIdRegistro = "IdPrueba"
        Me.PreguntarAlGuardar = False
        Me.ProcDelete = "up_fx_Prueba_Delete"
        Me.ProcInsert = "up_fx_Prueba_Insert"
        Me.ProcSelect = "up_fx_Prueba_Select"
        Me.ProcUpdate = "up_fx_Prueba_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Calendario16"
        Me.Text = "Ver calendario"
        Me.TipoAccesoDatos = Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.Ninguno
        ToolTipRow1.Control = Nothing
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxCalendario As Calendario
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxnudAño As Recursos.LabelNumeric
    Friend WithEvents uxColumnIdCalendario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVisualizar As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents uxColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaInicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaFin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNumeroDias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnValorColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
End Class
