<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContratosFormacionEventosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxTabControl = New System.Windows.Forms.TabControl
        Me.uxTabPageTutor = New System.Windows.Forms.TabPage
        Me.uxpckFechaAsignacionTutor = New System.Windows.Forms.DateTimePicker
        Me.uxlblFechaAsignacionTutor = New System.Windows.Forms.Label
        Me.uxlblTutor = New System.Windows.Forms.Label
        Me.uxcmbTutor = New System.Windows.Forms.ComboBox
        Me.uxTabPageDocente = New System.Windows.Forms.TabPage
        Me.uxpckFechaAsignacionDocente = New System.Windows.Forms.DateTimePicker
        Me.uxlblFechaAsignacionDocente = New System.Windows.Forms.Label
        Me.uxlblDocente = New System.Windows.Forms.Label
        Me.uxcmbDocente = New System.Windows.Forms.ComboBox
        Me.uxlblAyuda = New System.Windows.Forms.Label
        Me.uxlblAyudaColor = New System.Windows.Forms.Label
        Me.uxgrdEventos = New System.Windows.Forms.DataGridView
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxColumnIdContratoFormacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEvento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEstado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDato = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnAlias = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnClick = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxTabControl.SuspendLayout()
        Me.uxTabPageTutor.SuspendLayout()
        Me.uxTabPageDocente.SuspendLayout()
        CType(Me.uxgrdEventos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(878, 669)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(944, 669)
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
        'uxTabControl
        '
        Me.uxTabControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTabControl.Controls.Add(Me.uxTabPageTutor)
        Me.uxTabControl.Controls.Add(Me.uxTabPageDocente)
        Me.uxTabControl.Location = New System.Drawing.Point(12, 12)
        Me.uxTabControl.Name = "uxTabControl"
        Me.uxTabControl.SelectedIndex = 0
        Me.uxTabControl.Size = New System.Drawing.Size(992, 59)
        Me.uxTabControl.TabIndex = 0
        '
        'uxTabPageTutor
        '
        Me.uxTabPageTutor.Controls.Add(Me.uxpckFechaAsignacionTutor)
        Me.uxTabPageTutor.Controls.Add(Me.uxlblFechaAsignacionTutor)
        Me.uxTabPageTutor.Controls.Add(Me.uxlblTutor)
        Me.uxTabPageTutor.Controls.Add(Me.uxcmbTutor)
        Me.uxTabPageTutor.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageTutor.Name = "uxTabPageTutor"
        Me.uxTabPageTutor.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPageTutor.Size = New System.Drawing.Size(984, 33)
        Me.uxTabPageTutor.TabIndex = 0
        Me.uxTabPageTutor.Text = "Tutor"
        Me.uxTabPageTutor.UseVisualStyleBackColor = True
        '
        'uxpckFechaAsignacionTutor
        '
        Me.uxpckFechaAsignacionTutor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpckFechaAsignacionTutor.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaAsignacionTutor.Location = New System.Drawing.Point(586, 6)
        Me.uxpckFechaAsignacionTutor.Name = "uxpckFechaAsignacionTutor"
        Me.uxpckFechaAsignacionTutor.Size = New System.Drawing.Size(80, 21)
        Me.uxpckFechaAsignacionTutor.TabIndex = 3
        Me.uxpckFechaAsignacionTutor.Value = New Date(2008, 1, 3, 0, 0, 0, 0)
        '
        'uxlblFechaAsignacionTutor
        '
        Me.uxlblFechaAsignacionTutor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblFechaAsignacionTutor.AutoSize = True
        Me.uxlblFechaAsignacionTutor.Location = New System.Drawing.Point(476, 9)
        Me.uxlblFechaAsignacionTutor.Name = "uxlblFechaAsignacionTutor"
        Me.uxlblFechaAsignacionTutor.Size = New System.Drawing.Size(104, 13)
        Me.uxlblFechaAsignacionTutor.TabIndex = 2
        Me.uxlblFechaAsignacionTutor.Text = "Fecha de asignación"
        '
        'uxlblTutor
        '
        Me.uxlblTutor.AutoSize = True
        Me.uxlblTutor.Location = New System.Drawing.Point(6, 9)
        Me.uxlblTutor.Name = "uxlblTutor"
        Me.uxlblTutor.Size = New System.Drawing.Size(88, 13)
        Me.uxlblTutor.TabIndex = 0
        Me.uxlblTutor.Text = "Nombre del tutor"
        '
        'uxcmbTutor
        '
        Me.uxcmbTutor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTutor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbTutor.FormattingEnabled = True
        Me.uxcmbTutor.Location = New System.Drawing.Point(100, 6)
        Me.uxcmbTutor.Name = "uxcmbTutor"
        Me.uxcmbTutor.Size = New System.Drawing.Size(370, 21)
        Me.uxcmbTutor.TabIndex = 1
        '
        'uxTabPageDocente
        '
        Me.uxTabPageDocente.Controls.Add(Me.uxpckFechaAsignacionDocente)
        Me.uxTabPageDocente.Controls.Add(Me.uxlblFechaAsignacionDocente)
        Me.uxTabPageDocente.Controls.Add(Me.uxlblDocente)
        Me.uxTabPageDocente.Controls.Add(Me.uxcmbDocente)
        Me.uxTabPageDocente.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageDocente.Name = "uxTabPageDocente"
        Me.uxTabPageDocente.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPageDocente.Size = New System.Drawing.Size(984, 33)
        Me.uxTabPageDocente.TabIndex = 1
        Me.uxTabPageDocente.Text = "Docente"
        Me.uxTabPageDocente.UseVisualStyleBackColor = True
        '
        'uxpckFechaAsignacionDocente
        '
        Me.uxpckFechaAsignacionDocente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpckFechaAsignacionDocente.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaAsignacionDocente.Location = New System.Drawing.Point(586, 6)
        Me.uxpckFechaAsignacionDocente.Name = "uxpckFechaAsignacionDocente"
        Me.uxpckFechaAsignacionDocente.Size = New System.Drawing.Size(80, 21)
        Me.uxpckFechaAsignacionDocente.TabIndex = 3
        Me.uxpckFechaAsignacionDocente.Value = New Date(2008, 1, 3, 0, 0, 0, 0)
        '
        'uxlblFechaAsignacionDocente
        '
        Me.uxlblFechaAsignacionDocente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblFechaAsignacionDocente.AutoSize = True
        Me.uxlblFechaAsignacionDocente.Location = New System.Drawing.Point(476, 9)
        Me.uxlblFechaAsignacionDocente.Name = "uxlblFechaAsignacionDocente"
        Me.uxlblFechaAsignacionDocente.Size = New System.Drawing.Size(104, 13)
        Me.uxlblFechaAsignacionDocente.TabIndex = 2
        Me.uxlblFechaAsignacionDocente.Text = "Fecha de asignación"
        '
        'uxlblDocente
        '
        Me.uxlblDocente.AutoSize = True
        Me.uxlblDocente.Location = New System.Drawing.Point(6, 9)
        Me.uxlblDocente.Name = "uxlblDocente"
        Me.uxlblDocente.Size = New System.Drawing.Size(103, 13)
        Me.uxlblDocente.TabIndex = 0
        Me.uxlblDocente.Text = "Nombre del docente"
        '
        'uxcmbDocente
        '
        Me.uxcmbDocente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbDocente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbDocente.FormattingEnabled = True
        Me.uxcmbDocente.Location = New System.Drawing.Point(115, 6)
        Me.uxcmbDocente.Name = "uxcmbDocente"
        Me.uxcmbDocente.Size = New System.Drawing.Size(355, 21)
        Me.uxcmbDocente.TabIndex = 1
        '
        'uxlblAyuda
        '
        Me.uxlblAyuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblAyuda.AutoSize = True
        Me.uxlblAyuda.Location = New System.Drawing.Point(12, 669)
        Me.uxlblAyuda.Name = "uxlblAyuda"
        Me.uxlblAyuda.Size = New System.Drawing.Size(356, 13)
        Me.uxlblAyuda.TabIndex = 5
        Me.uxlblAyuda.Text = "Doble click en las celdas de color        para activar funcionalidades varias." & _
            ""
        Me.uxlblAyuda.Visible = False
        '
        'uxlblAyudaColor
        '
        Me.uxlblAyudaColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblAyudaColor.AutoSize = True
        Me.uxlblAyudaColor.BackColor = System.Drawing.Color.Lavender
        Me.uxlblAyudaColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxlblAyudaColor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxlblAyudaColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uxlblAyudaColor.Location = New System.Drawing.Point(171, 669)
        Me.uxlblAyudaColor.Name = "uxlblAyudaColor"
        Me.uxlblAyudaColor.Size = New System.Drawing.Size(18, 15)
        Me.uxlblAyudaColor.TabIndex = 6
        Me.uxlblAyudaColor.Text = "   "
        Me.uxlblAyudaColor.Visible = False
        '
        'uxgrdEventos
        '
        Me.uxgrdEventos.AllowUserToAddRows = False
        Me.uxgrdEventos.AllowUserToDeleteRows = False
        Me.uxgrdEventos.AllowUserToResizeRows = False
        Me.uxgrdEventos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdEventos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdEventos.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.uxgrdEventos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdEventos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.uxgrdEventos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdContratoFormacion, Me.uxColumnEvento, Me.uxColumnEstado, Me.uxColumnFecha, Me.uxColumnDato, Me.uxColumnAlias, Me.uxColumnClick})
        Me.uxgrdEventos.ContextMenuStrip = Me.uxMenuGrid
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxgrdEventos.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxgrdEventos.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdEventos.Location = New System.Drawing.Point(12, 73)
        Me.uxgrdEventos.Name = "uxgrdEventos"
        Me.uxgrdEventos.ReadOnly = True
        Me.uxgrdEventos.Size = New System.Drawing.Size(992, 590)
        Me.uxgrdEventos.TabIndex = 2
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Me.uxgrdEventos
        Me.uxMenuGrid.InsertarElementosOrdenacion = False
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(199, 220)
        '
        'uxColumnIdContratoFormacion
        '
        Me.uxColumnIdContratoFormacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdContratoFormacion.DataPropertyName = "IdContratoFormacion"
        Me.uxColumnIdContratoFormacion.HeaderText = "IdContratoFormacion"
        Me.uxColumnIdContratoFormacion.Name = "uxColumnIdContratoFormacion"
        Me.uxColumnIdContratoFormacion.ReadOnly = True
        Me.uxColumnIdContratoFormacion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnIdContratoFormacion.Visible = False
        '
        'uxColumnEvento
        '
        Me.uxColumnEvento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnEvento.DataPropertyName = "Evento"
        Me.uxColumnEvento.HeaderText = "Evento"
        Me.uxColumnEvento.Name = "uxColumnEvento"
        Me.uxColumnEvento.ReadOnly = True
        Me.uxColumnEvento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnEvento.Width = 350
        '
        'uxColumnEstado
        '
        Me.uxColumnEstado.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnEstado.DataPropertyName = "Estado"
        Me.uxColumnEstado.HeaderText = "Estado"
        Me.uxColumnEstado.Name = "uxColumnEstado"
        Me.uxColumnEstado.ReadOnly = True
        Me.uxColumnEstado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnEstado.Width = 150
        '
        'uxColumnFecha
        '
        Me.uxColumnFecha.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFecha.DataPropertyName = "Fecha"
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.uxColumnFecha.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnFecha.HeaderText = "Fecha"
        Me.uxColumnFecha.Name = "uxColumnFecha"
        Me.uxColumnFecha.ReadOnly = True
        Me.uxColumnFecha.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnFecha.Width = 70
        '
        'uxColumnDato
        '
        Me.uxColumnDato.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnDato.DataPropertyName = "Dato"
        Me.uxColumnDato.HeaderText = "Dato"
        Me.uxColumnDato.Name = "uxColumnDato"
        Me.uxColumnDato.ReadOnly = True
        Me.uxColumnDato.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'uxColumnAlias
        '
        Me.uxColumnAlias.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnAlias.DataPropertyName = "Alias"
        Me.uxColumnAlias.HeaderText = "Alias"
        Me.uxColumnAlias.Name = "uxColumnAlias"
        Me.uxColumnAlias.ReadOnly = True
        Me.uxColumnAlias.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnAlias.Visible = False
        '
        'uxColumnClick
        '
        Me.uxColumnClick.DataPropertyName = "Click"
        Me.uxColumnClick.HeaderText = "Click"
        Me.uxColumnClick.Name = "uxColumnClick"
        Me.uxColumnClick.ReadOnly = True
        Me.uxColumnClick.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnClick.Visible = False
        '
        'ContratosFormacionEventosModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxlblAyudaColor)
        Me.Controls.Add(Me.uxlblAyuda)
        Me.Controls.Add(Me.uxTabControl)
        Me.Controls.Add(Me.uxgrdEventos)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(940, 500)
        Me.Name = "ContratosFormacionEventosModiForm"
        Me.NombreId = "@IdContratoFormacion"
        Me.NombreIdRegistro = "IdContratoFormacion"
        Me.ProcDelete = ""
        Me.ProcInsert = ""
        Me.ProcSelect = "up_cf_ContratosFormacion_Select_TutorYDocente"
        Me.ProcUpdate = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Evento16"
        Me.Text = "Modificar eventos"
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxTabControl.ResumeLayout(False)
        Me.uxTabPageTutor.ResumeLayout(False)
        Me.uxTabPageTutor.PerformLayout()
        Me.uxTabPageDocente.ResumeLayout(False)
        Me.uxTabPageDocente.PerformLayout()
        CType(Me.uxgrdEventos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxgrdEventos As System.Windows.Forms.DataGridView
    Friend WithEvents uxTabControl As System.Windows.Forms.TabControl
    Friend WithEvents uxTabPageTutor As System.Windows.Forms.TabPage
    Friend WithEvents uxTabPageDocente As System.Windows.Forms.TabPage
    Friend WithEvents uxcmbTutor As System.Windows.Forms.ComboBox
    Friend WithEvents uxlblFechaAsignacionTutor As System.Windows.Forms.Label
    Friend WithEvents uxlblTutor As System.Windows.Forms.Label
    Friend WithEvents uxpckFechaAsignacionTutor As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxpckFechaAsignacionDocente As System.Windows.Forms.DateTimePicker
    Friend WithEvents uxlblFechaAsignacionDocente As System.Windows.Forms.Label
    Friend WithEvents uxlblDocente As System.Windows.Forms.Label
    Friend WithEvents uxcmbDocente As System.Windows.Forms.ComboBox
    Friend WithEvents uxlblAyuda As System.Windows.Forms.Label
    Friend WithEvents uxlblAyudaColor As System.Windows.Forms.Label
    Friend WithEvents uxColumnIdContratoFormacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEvento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEstado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAlias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnClick As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
