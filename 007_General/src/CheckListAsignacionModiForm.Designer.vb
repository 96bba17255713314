<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CheckListAsignacionModiForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxbtnEliminar = New System.Windows.Forms.Button()
        Me.uxgrdAsignados = New System.Windows.Forms.DataGridView()
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxbtnAñadir = New System.Windows.Forms.Button()
        Me.uxfndCheckList = New Recursos.LabelBuscar()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxColumnIdCheckListPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdCheckList = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnEstado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaAsignacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFecha2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCubrir = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxgrdAsignados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxbtnEliminar)
        Me.uxgbx.Controls.Add(Me.uxgrdAsignados)
        Me.uxgbx.Controls.Add(Me.uxbtnAñadir)
        Me.uxgbx.Controls.Add(Me.uxfndCheckList)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(708, 305)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        '
        'uxbtnEliminar
        '
        Me.uxbtnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminar.Location = New System.Drawing.Point(669, 109)
        Me.uxbtnEliminar.Name = "uxbtnEliminar"
        Me.uxbtnEliminar.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnEliminar.TabIndex = 3
        Me.uxbtnEliminar.TabStop = False
        Me.uxbtnEliminar.Tag = "CheckNo16"
        Me.uxbtnEliminar.UseVisualStyleBackColor = True
        '
        'uxgrdAsignados
        '
        Me.uxgrdAsignados.AllowUserToAddRows = False
        Me.uxgrdAsignados.AllowUserToDeleteRows = False
        Me.uxgrdAsignados.AllowUserToResizeRows = False
        Me.uxgrdAsignados.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdAsignados.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdAsignados.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdAsignados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdAsignados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdCheckListPropietario, Me.uxColumnIdCheckList, Me.uxColumnNombre, Me.uxColumnEstado, Me.uxColumnFechaAsignacion, Me.uxColumnFecha, Me.uxColumnFecha2, Me.uxColumnCubrir})
        Me.uxgrdAsignados.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdAsignados.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdAsignados.Location = New System.Drawing.Point(9, 75)
        Me.uxgrdAsignados.Name = "uxgrdAsignados"
        Me.uxgrdAsignados.ReadOnly = True
        Me.uxgrdAsignados.RowHeadersWidth = 25
        Me.uxgrdAsignados.Size = New System.Drawing.Size(654, 216)
        Me.uxgrdAsignados.TabIndex = 1
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxbtnAñadir
        '
        Me.uxbtnAñadir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadir.Location = New System.Drawing.Point(669, 75)
        Me.uxbtnAñadir.Name = "uxbtnAñadir"
        Me.uxbtnAñadir.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnAñadir.TabIndex = 2
        Me.uxbtnAñadir.Tag = "Anadir16"
        Me.uxbtnAñadir.UseVisualStyleBackColor = True
        '
        'uxfndCheckList
        '
        Me.uxfndCheckList.AnchoListBox = 0
        Me.uxfndCheckList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndCheckList.AutoCargarDatos = True
        Me.uxfndCheckList.AutoCubrir = False
        Me.uxfndCheckList.AutoGuardar = False
        Me.uxfndCheckList.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCheckList.Buscador = True
        Me.uxfndCheckList.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.CargadoAutomatico
        Me.uxfndCheckList.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndCheckList.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndCheckList.ControlEnlazado = Nothing
        Me.uxfndCheckList.DataTable = Nothing
        Me.uxfndCheckList.Estilo = Recursos.LabelBase.EstiloControl.CargadoAutomaticamente
        Me.uxfndCheckList.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Arriba
        Me.uxfndCheckList.Habilitado = True
        Me.uxfndCheckList.Label.AutoSize = True
        Me.uxfndCheckList.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCheckList.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndCheckList.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndCheckList.Label.Name = "uxlblEtiqueta"
        Me.uxfndCheckList.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxfndCheckList.Label.TabIndex = 0
        Me.uxfndCheckList.Label.Text = "Nombre"
        Me.uxfndCheckList.Location = New System.Drawing.Point(9, 17)
        Me.uxfndCheckList.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndCheckList.MargenPanelControles = 0
        Me.uxfndCheckList.MiembroMostrar = "Nombre"
        Me.uxfndCheckList.MiembroValor = "IdCheckList"
        Me.uxfndCheckList.MiembroValorSecundario = Nothing
        Me.uxfndCheckList.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndCheckList.Name = "uxfndCheckList"
        Me.uxfndCheckList.NombreCampo = Nothing
        Me.uxfndCheckList.NombreCampoMostrar = Nothing
        Me.uxfndCheckList.NombreParametro = Nothing
        Me.uxfndCheckList.NombreParametroFiltrado = "@Nombre"
        Me.uxfndCheckList.ProcSelect = "up_MCL_CheckLists_Select"
        Me.uxfndCheckList.Size = New System.Drawing.Size(654, 48)
        Me.uxfndCheckList.TabIndex = 0
        Me.uxfndCheckList.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndCheckList.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxColumnIdCheckListPropietario
        '
        Me.uxColumnIdCheckListPropietario.DataPropertyName = "IdCheckListPropietario"
        Me.uxColumnIdCheckListPropietario.HeaderText = "IdCheckListPropietario"
        Me.uxColumnIdCheckListPropietario.Name = "uxColumnIdCheckListPropietario"
        Me.uxColumnIdCheckListPropietario.ReadOnly = True
        Me.uxColumnIdCheckListPropietario.Visible = False
        '
        'uxColumnIdCheckList
        '
        Me.uxColumnIdCheckList.DataPropertyName = "IdCheckList"
        Me.uxColumnIdCheckList.HeaderText = "IdCheckList"
        Me.uxColumnIdCheckList.Name = "uxColumnIdCheckList"
        Me.uxColumnIdCheckList.ReadOnly = True
        Me.uxColumnIdCheckList.Visible = False
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnNombre.Width = 210
        '
        'uxColumnEstado
        '
        Me.uxColumnEstado.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnEstado.DataPropertyName = "Estado"
        Me.uxColumnEstado.HeaderText = "Estado"
        Me.uxColumnEstado.Name = "uxColumnEstado"
        Me.uxColumnEstado.ReadOnly = True
        Me.uxColumnEstado.Width = 180
        '
        'uxColumnFechaAsignacion
        '
        Me.uxColumnFechaAsignacion.DataPropertyName = "FechaAsignacion"
        DataGridViewCellStyle1.Format = "d"
        Me.uxColumnFechaAsignacion.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnFechaAsignacion.HeaderText = "F. asignación"
        Me.uxColumnFechaAsignacion.Name = "uxColumnFechaAsignacion"
        Me.uxColumnFechaAsignacion.ReadOnly = True
        '
        'uxColumnFecha
        '
        Me.uxColumnFecha.DataPropertyName = "FechaUltimaRespuesta"
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.uxColumnFecha.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnFecha.HeaderText = "F. ult. resp."
        Me.uxColumnFecha.Name = "uxColumnFecha"
        Me.uxColumnFecha.ReadOnly = True
        '
        'uxColumnFecha2
        '
        Me.uxColumnFecha2.DataPropertyName = "Fecha"
        Me.uxColumnFecha2.HeaderText = "Fecha"
        Me.uxColumnFecha2.Name = "uxColumnFecha2"
        Me.uxColumnFecha2.ReadOnly = True
        Me.uxColumnFecha2.Visible = False
        '
        'uxColumnCubrir
        '
        Me.uxColumnCubrir.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCubrir.HeaderText = ""
        Me.uxColumnCubrir.Name = "uxColumnCubrir"
        Me.uxColumnCubrir.ReadOnly = True
        Me.uxColumnCubrir.Width = 40
        '
        'CheckListAsignacionModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(719, 323)
        Me.Controls.Add(Me.uxgbx)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "CheckListAsignacionModiForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Check16"
        Me.Text = "Asignar maestro checklist"
        ToolTipRow1.Control = Nothing
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Nothing
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.uxgbx.ResumeLayout(False)
        CType(Me.uxgrdAsignados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxgbx As GroupBox
    Friend WithEvents uxfndCheckList As Recursos.LabelBuscar
    Friend WithEvents uxbtnAñadir As Button
    Friend WithEvents uxgrdAsignados As DataGridView
    Friend WithEvents uxbtnEliminar As Button
    Friend WithEvents uxColumnIdCheckListPropietario As DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdCheckList As DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEstado As DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaAsignacion As DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFecha As DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFecha2 As DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCubrir As DataGridViewImageColumn
End Class
