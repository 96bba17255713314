<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HistoricosModificacionesTablasModiForm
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
        Me.uxcmbActivo = New Recursos.LabelCombo()
        Me.uxtxtNombreIdRegistro = New Recursos.LabelText()
        Me.uxtxtDescripcion = New Recursos.LabelText()
        Me.uxtxtNombre = New Recursos.LabelText()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(354, 273)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(420, 273)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxcmbActivo)
        Me.uxgbx.Controls.Add(Me.uxtxtNombreIdRegistro)
        Me.uxgbx.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(474, 263)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la tabla"
        '
        'uxcmbActivo
        '
        Me.uxcmbActivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxcmbActivo.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbActivo.CargarConSiNo = True
        Me.uxcmbActivo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbActivo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbActivo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbActivo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbActivo.IgnorarBorrarValor = True
        Me.uxcmbActivo.Label.AutoSize = True
        Me.uxcmbActivo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbActivo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbActivo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbActivo.Label.Name = "uxlblEtiqueta"
        Me.uxcmbActivo.Label.Size = New System.Drawing.Size(37, 13)
        Me.uxcmbActivo.Label.TabIndex = 0
        Me.uxcmbActivo.Label.Text = "Activo"
        Me.uxcmbActivo.Location = New System.Drawing.Point(21, 224)
        Me.uxcmbActivo.MargenPanelControles = 0
        Me.uxcmbActivo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbActivo.MiembroMostrar = Nothing
        Me.uxcmbActivo.MiembroValor = Nothing
        Me.uxcmbActivo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbActivo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.PorValor
        Me.uxcmbActivo.Name = "uxcmbActivo"
        Me.uxcmbActivo.NombreCampo = "Activo"
        Me.uxcmbActivo.NombreParametro = "@Activo"
        Me.uxcmbActivo.ProcSelect = Nothing
        Me.uxcmbActivo.Size = New System.Drawing.Size(207, 24)
        Me.uxcmbActivo.TabIndex = 3
        '
        'uxtxtNombreIdRegistro
        '
        Me.uxtxtNombreIdRegistro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombreIdRegistro.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreIdRegistro.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombreIdRegistro.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombreIdRegistro.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtNombreIdRegistro.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtNombreIdRegistro.Formato = Nothing
        Me.uxtxtNombreIdRegistro.Label.AutoSize = True
        Me.uxtxtNombreIdRegistro.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreIdRegistro.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombreIdRegistro.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombreIdRegistro.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombreIdRegistro.Label.Size = New System.Drawing.Size(98, 13)
        Me.uxtxtNombreIdRegistro.Label.TabIndex = 0
        Me.uxtxtNombreIdRegistro.Label.Text = "Nombre Id Registro"
        Me.uxtxtNombreIdRegistro.Location = New System.Drawing.Point(21, 200)
        Me.uxtxtNombreIdRegistro.MargenPanelControles = 0
        Me.uxtxtNombreIdRegistro.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombreIdRegistro.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombreIdRegistro.Multiline = False
        Me.uxtxtNombreIdRegistro.Name = "uxtxtNombreIdRegistro"
        Me.uxtxtNombreIdRegistro.NombreCampo = "NombreIdRegistro"
        Me.uxtxtNombreIdRegistro.NombreParametro = "@NombreIdRegistro"
        Me.uxtxtNombreIdRegistro.Size = New System.Drawing.Size(424, 24)
        Me.uxtxtNombreIdRegistro.TabIndex = 2
        Me.uxtxtNombreIdRegistro.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombreIdRegistro.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Textos
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtDescripcion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDescripcion.Formato = Nothing
        Me.uxtxtDescripcion.Label.AutoSize = True
        Me.uxtxtDescripcion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDescripcion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcion.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxtxtDescripcion.Label.TabIndex = 0
        Me.uxtxtDescripcion.Label.Text = "Descripción"
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(21, 50)
        Me.uxtxtDescripcion.MargenPanelControles = 0
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Multiline = True
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = "Descripcion"
        Me.uxtxtDescripcion.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(424, 150)
        Me.uxtxtDescripcion.TabIndex = 1
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Textos
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(21, 26)
        Me.uxtxtNombre.MargenPanelControles = 0
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Multiline = False
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(424, 24)
        Me.uxtxtNombre.TabIndex = 0
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Textos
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'HistoricosModificacionesTablasModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.CerrarFormularioAlGuardar = False
        Me.ClientSize = New System.Drawing.Size(485, 331)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "HistoricosModificacionesTablasModiForm"
        Me.NombreId = "@IdHistoricoModificacionTabla"
        Me.NombreIdRegistro = "IdHistoricoModificacionTabla"
        Me.ProcDelete = "up_HistoricosModificacionesTablas_Delete"
        Me.ProcInsert = "up_HistoricosModificacionesTablas_Insert"
        Me.ProcSelect = "up_HistoricosModificacionesTablas_Select"
        Me.ProcUpdate = "up_HistoricosModificacionesTablas_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Historial16"
        Me.Text = "Añadir / modificar tabla de historicos"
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
    Protected WithEvents uxbtnSalir As System.Windows.Forms.Button
    Protected WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Protected WithEvents uxgbx As System.Windows.Forms.GroupBox
    Protected WithEvents uxcmbActivo As Recursos.LabelCombo
    Protected WithEvents uxtxtNombreIdRegistro As Recursos.LabelText
    Protected WithEvents uxtxtDescripcion As Recursos.LabelText
    Protected WithEvents uxtxtNombre As Recursos.LabelText
    Protected WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Protected WithEvents uxMenuGrid As Recursos.MenuGrid
End Class
