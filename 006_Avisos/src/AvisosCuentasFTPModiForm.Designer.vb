<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AvisosCuentasFTPModiForm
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
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxnudPuerto = New Recursos.LabelNumeric
        Me.uxcmbModo = New Recursos.LabelCombo
        Me.uxtxtDirectorio = New Recursos.LabelText
        Me.uxtxtContraseña = New Recursos.LabelText
        Me.uxtxtUsuario = New Recursos.LabelText
        Me.uxtxtDescripcion = New Recursos.LabelText
        Me.uxtxtDireccion = New Recursos.LabelText
        Me.uxErrorProviderSugerencias = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProviderSugerencias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(501, 228)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(567, 228)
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxnudPuerto)
        Me.uxgbx.Controls.Add(Me.uxcmbModo)
        Me.uxgbx.Controls.Add(Me.uxtxtDirectorio)
        Me.uxgbx.Controls.Add(Me.uxtxtContraseña)
        Me.uxgbx.Controls.Add(Me.uxtxtUsuario)
        Me.uxgbx.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgbx.Controls.Add(Me.uxtxtDireccion)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(621, 218)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la cuenta"
        '
        'uxnudPuerto
        '
        Me.uxnudPuerto.AutoGuardar = False
        Me.uxnudPuerto.BackColor = System.Drawing.Color.Transparent
        Me.uxnudPuerto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudPuerto.DecimalPlaces = 0
        Me.uxnudPuerto.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudPuerto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudPuerto.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudPuerto.Label.AutoSize = True
        Me.uxnudPuerto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudPuerto.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudPuerto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudPuerto.Label.Name = "uxlblEtiqueta"
        Me.uxnudPuerto.Label.Size = New System.Drawing.Size(39, 13)
        Me.uxnudPuerto.Label.TabIndex = 0
        Me.uxnudPuerto.Label.Text = "Puerto"
        Me.uxnudPuerto.Location = New System.Drawing.Point(15, 124)
        Me.uxnudPuerto.MargenPanelControles = -30
        Me.uxnudPuerto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudPuerto.Maximum = New Decimal(New Integer() {2147483646, 0, 0, 0})
        Me.uxnudPuerto.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudPuerto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudPuerto.Name = "uxnudPuerto"
        Me.uxnudPuerto.NombreCampo = "Puerto"
        Me.uxnudPuerto.NombreParametro = "@Puerto"
        Me.uxnudPuerto.Size = New System.Drawing.Size(164, 24)
        Me.uxnudPuerto.TabIndex = 4
        Me.uxnudPuerto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudPuerto.ThousandsSeparator = False
        Me.uxnudPuerto.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxcmbModo
        '
        Me.uxcmbModo.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbModo.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow1.Nombre = "Pasivo"
        CustomTableRow1.Valor = CType(0, Short)
        CustomTableRow2.Nombre = "Activo"
        CustomTableRow2.Valor = CType(1, Short)
        Me.uxcmbModo.CustomTable.Add(CustomTableRow1)
        Me.uxcmbModo.CustomTable.Add(CustomTableRow2)
        Me.uxcmbModo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbModo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbModo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbModo.Label.AutoSize = True
        Me.uxcmbModo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbModo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbModo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbModo.Label.Name = "uxlblEtiqueta"
        Me.uxcmbModo.Label.Size = New System.Drawing.Size(34, 13)
        Me.uxcmbModo.Label.TabIndex = 0
        Me.uxcmbModo.Label.Text = "Modo"
        Me.uxcmbModo.Location = New System.Drawing.Point(15, 148)
        Me.uxcmbModo.MargenPanelControles = -30
        Me.uxcmbModo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbModo.MiembroMostrar = ""
        Me.uxcmbModo.MiembroValor = ""
        Me.uxcmbModo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbModo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.NONE
        Me.uxcmbModo.Name = "uxcmbModo"
        Me.uxcmbModo.NombreCampo = "Modo"
        Me.uxcmbModo.NombreParametro = "@Modo"
        Me.uxcmbModo.ProcSelect = ""
        Me.uxcmbModo.SeleccionarSiempre = True
        Me.uxcmbModo.Size = New System.Drawing.Size(164, 24)
        Me.uxcmbModo.TabIndex = 5
        Me.uxcmbModo.UsarCustomTable = True
        '
        'uxtxtDirectorio
        '
        Me.uxtxtDirectorio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDirectorio.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDirectorio.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDirectorio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDirectorio.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtDirectorio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDirectorio.Formato = Nothing
        Me.uxtxtDirectorio.Label.AutoSize = True
        Me.uxtxtDirectorio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDirectorio.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDirectorio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDirectorio.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDirectorio.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxtxtDirectorio.Label.TabIndex = 0
        Me.uxtxtDirectorio.Label.Text = "Directorio"
        Me.uxtxtDirectorio.Location = New System.Drawing.Point(15, 52)
        Me.uxtxtDirectorio.MargenPanelControles = -30
        Me.uxtxtDirectorio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDirectorio.MaxLength = 200
        Me.uxtxtDirectorio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDirectorio.Name = "uxtxtDirectorio"
        Me.uxtxtDirectorio.NombreCampo = "Directorio"
        Me.uxtxtDirectorio.NombreParametro = "@Directorio"
        Me.uxtxtDirectorio.Size = New System.Drawing.Size(585, 24)
        Me.uxtxtDirectorio.TabIndex = 1
        Me.uxtxtDirectorio.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDirectorio.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.FECHA_DIAS
        '
        'uxtxtContraseña
        '
        Me.uxtxtContraseña.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtContraseña.AutoCubrir = False
        Me.uxtxtContraseña.AutoGuardar = False
        Me.uxtxtContraseña.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseña.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtContraseña.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtContraseña.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtContraseña.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtContraseña.Formato = Nothing
        Me.uxtxtContraseña.Label.AutoSize = True
        Me.uxtxtContraseña.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContraseña.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtContraseña.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtContraseña.Label.Name = "uxlblEtiqueta"
        Me.uxtxtContraseña.Label.Size = New System.Drawing.Size(61, 13)
        Me.uxtxtContraseña.Label.TabIndex = 0
        Me.uxtxtContraseña.Label.Text = "Contraseña"
        Me.uxtxtContraseña.Location = New System.Drawing.Point(15, 100)
        Me.uxtxtContraseña.MargenPanelControles = -30
        Me.uxtxtContraseña.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtContraseña.MaxLength = 50
        Me.uxtxtContraseña.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtContraseña.Name = "uxtxtContraseña"
        Me.uxtxtContraseña.NombreCampo = "Contraseña"
        Me.uxtxtContraseña.NombreParametro = "@Contraseña"
        Me.uxtxtContraseña.Size = New System.Drawing.Size(378, 24)
        Me.uxtxtContraseña.TabIndex = 3
        Me.uxtxtContraseña.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtContraseña.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.FECHA_DIAS
        '
        'uxtxtUsuario
        '
        Me.uxtxtUsuario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtUsuario.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUsuario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtUsuario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtUsuario.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtUsuario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtUsuario.Formato = Nothing
        Me.uxtxtUsuario.Label.AutoSize = True
        Me.uxtxtUsuario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUsuario.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtUsuario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtUsuario.Label.Name = "uxlblEtiqueta"
        Me.uxtxtUsuario.Label.Size = New System.Drawing.Size(43, 13)
        Me.uxtxtUsuario.Label.TabIndex = 0
        Me.uxtxtUsuario.Label.Text = "Usuario"
        Me.uxtxtUsuario.Location = New System.Drawing.Point(15, 76)
        Me.uxtxtUsuario.MargenPanelControles = -30
        Me.uxtxtUsuario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtUsuario.MaxLength = 50
        Me.uxtxtUsuario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtUsuario.Name = "uxtxtUsuario"
        Me.uxtxtUsuario.NombreCampo = "Usuario"
        Me.uxtxtUsuario.NombreParametro = "@Usuario"
        Me.uxtxtUsuario.Size = New System.Drawing.Size(378, 24)
        Me.uxtxtUsuario.TabIndex = 2
        Me.uxtxtUsuario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtUsuario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.FECHA_DIAS
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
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
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(15, 172)
        Me.uxtxtDescripcion.MargenPanelControles = -30
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = "Descripcion"
        Me.uxtxtDescripcion.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(585, 24)
        Me.uxtxtDescripcion.TabIndex = 6
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.FECHA_DIAS
        '
        'uxtxtDireccion
        '
        Me.uxtxtDireccion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDireccion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDireccion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDireccion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDireccion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtDireccion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDireccion.Formato = Nothing
        Me.uxtxtDireccion.Label.AutoSize = True
        Me.uxtxtDireccion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDireccion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDireccion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDireccion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDireccion.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxtxtDireccion.Label.TabIndex = 0
        Me.uxtxtDireccion.Label.Text = "Dirección"
        Me.uxtxtDireccion.Location = New System.Drawing.Point(15, 28)
        Me.uxtxtDireccion.MargenPanelControles = -30
        Me.uxtxtDireccion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDireccion.MaxLength = 300
        Me.uxtxtDireccion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDireccion.Name = "uxtxtDireccion"
        Me.uxtxtDireccion.NombreCampo = "Direccion"
        Me.uxtxtDireccion.NombreParametro = "@Direccion"
        Me.uxtxtDireccion.Size = New System.Drawing.Size(585, 24)
        Me.uxtxtDireccion.TabIndex = 0
        Me.uxtxtDireccion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDireccion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.FECHA_DIAS
        '
        'uxErrorProviderSugerencias
        '
        Me.uxErrorProviderSugerencias.BlinkRate = 200
        Me.uxErrorProviderSugerencias.ContainerControl = Me
        '
        'AvisosCuentasFTPModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(632, 286)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(427, 320)
        Me.Name = "AvisosCuentasFTPModiForm"
        Me.NombreId = "@IdCuentaFTP"
        Me.NombreIdRegistro = "IdCuentaFTP"
        Me.ProcDelete = ""
        Me.ProcInsert = "up_av_CuentasFTP_Insert"
        Me.ProcSelect = "up_av_CuentasFTP_Select"
        Me.ProcUpdate = "up_av_CuentasFTP_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "CarpetaWeb16"
        Me.Text = "Añadir / modificar cuenta FTP"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        CType(Me.uxErrorProviderSugerencias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbModo As Recursos.LabelCombo
    Friend WithEvents uxtxtDirectorio As Recursos.LabelText
    Friend WithEvents uxtxtContraseña As Recursos.LabelText
    Friend WithEvents uxtxtUsuario As Recursos.LabelText
    Friend WithEvents uxtxtDireccion As Recursos.LabelText
    Friend WithEvents uxtxtDescripcion As Recursos.LabelText
    Friend WithEvents uxnudPuerto As Recursos.LabelNumeric
    Friend WithEvents uxErrorProviderSugerencias As System.Windows.Forms.ErrorProvider

End Class
