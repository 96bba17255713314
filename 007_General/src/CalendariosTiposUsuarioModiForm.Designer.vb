<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalendariosTiposUsuarioModiForm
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
        Me.components = New System.ComponentModel.Container
        Dim CustomTableRow1 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow2 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxcmbTipo = New Recursos.LabelCombo
        Me.uxtxtDescripcion = New Recursos.LabelText
        Me.uxcmbTipoPropietario = New Recursos.LabelCombo
        Me.uxtxtNombre = New Recursos.LabelText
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
        Me.uxbtnGuardar.Location = New System.Drawing.Point(456, 429)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(522, 429)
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
        Me.uxgbx.Controls.Add(Me.uxcmbTipo)
        Me.uxgbx.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoPropietario)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(576, 419)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del tipo de calendario de usuario"
        '
        'uxcmbTipo
        '
        Me.uxcmbTipo.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipo.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow1.Nombre = "Calendario"
        CustomTableRow1.Valor = 0
        CustomTableRow2.Nombre = "Horario"
        CustomTableRow2.Valor = 1
        Me.uxcmbTipo.CustomTable.Add(CustomTableRow1)
        Me.uxcmbTipo.CustomTable.Add(CustomTableRow2)
        Me.uxcmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipo.Label.AutoSize = True
        Me.uxcmbTipo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipo.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipo.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipo.Label.Size = New System.Drawing.Size(27, 13)
        Me.uxcmbTipo.Label.TabIndex = 0
        Me.uxcmbTipo.Label.Text = "Tipo"
        Me.uxcmbTipo.Location = New System.Drawing.Point(23, 74)
        Me.uxcmbTipo.MargenPanelControles = 0
        Me.uxcmbTipo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipo.MiembroMostrar = Nothing
        Me.uxcmbTipo.MiembroValor = Nothing
        Me.uxcmbTipo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbTipo.Name = "uxcmbTipo"
        Me.uxcmbTipo.NombreCampo = "TipoHorario"
        Me.uxcmbTipo.NombreParametro = "@TipoHorario"
        Me.uxcmbTipo.ProcSelect = Nothing
        Me.uxcmbTipo.SeleccionarSiempre = True
        Me.uxcmbTipo.Size = New System.Drawing.Size(211, 24)
        Me.uxcmbTipo.TabIndex = 9
        Me.uxcmbTipo.UsarComboEscribe = True
        Me.uxcmbTipo.UsarCustomTable = True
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
        Me.uxtxtDescripcion.Label.Text = "Descripcion"
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(23, 98)
        Me.uxtxtDescripcion.MargenPanelControles = 0
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Multiline = True
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = "Descripcion"
        Me.uxtxtDescripcion.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(517, 318)
        Me.uxtxtDescripcion.TabIndex = 8
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxcmbTipoPropietario
        '
        Me.uxcmbTipoPropietario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoPropietario.AutoCargarDatos = True
        Me.uxcmbTipoPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoPropietario.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoPropietario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoPropietario.Label.AutoSize = True
        Me.uxcmbTipoPropietario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoPropietario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoPropietario.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoPropietario.Label.Size = New System.Drawing.Size(96, 13)
        Me.uxcmbTipoPropietario.Label.TabIndex = 0
        Me.uxcmbTipoPropietario.Label.Text = "Pertenece al menu"
        Me.uxcmbTipoPropietario.Location = New System.Drawing.Point(23, 26)
        Me.uxcmbTipoPropietario.MargenPanelControles = 0
        Me.uxcmbTipoPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoPropietario.MiembroMostrar = "Nombre"
        Me.uxcmbTipoPropietario.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoPropietario.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbTipoPropietario.Name = "uxcmbTipoPropietario"
        Me.uxcmbTipoPropietario.NombreCampo = "IdTipoPropietario"
        Me.uxcmbTipoPropietario.NombreParametro = "@IdTipoPropietario"
        Me.uxcmbTipoPropietario.ProcSelect = "up_CalendariosTiposPropietarios_Select"
        Me.uxcmbTipoPropietario.SeleccionarSiempre = True
        Me.uxcmbTipoPropietario.Size = New System.Drawing.Size(517, 24)
        Me.uxcmbTipoPropietario.TabIndex = 2
        Me.uxcmbTipoPropietario.UsarComboEscribe = True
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
        Me.uxtxtNombre.Location = New System.Drawing.Point(23, 50)
        Me.uxtxtNombre.MargenPanelControles = 0
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(517, 24)
        Me.uxtxtNombre.TabIndex = 0
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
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
        'CalendariosTiposUsuarioModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(587, 493)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "CalendariosTiposUsuarioModiForm"
        Me.NombreId = "@IdCalendarioTipoUsuario"
        Me.NombreIdRegistro = "IdCalendarioTipoUsuario"
        Me.ProcDelete = "up_CalendariosTiposUsuario_Delete"
        Me.ProcInsert = "up_CalendariosTiposUsuario_Insert"
        Me.ProcSelect = "up_CalendariosTiposUsuario_Select"
        Me.ProcUpdate = "up_CalendariosTiposUsuario_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "PersonaModificar16"
        Me.Text = "Añadir / modificar tipo de calendario de usuario"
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
    Friend WithEvents uxcmbTipoPropietario As Recursos.LabelCombo
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxtxtDescripcion As Recursos.LabelText
    Friend WithEvents uxcmbTipo As Recursos.LabelCombo
End Class
