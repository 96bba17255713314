<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArchivosConfiguracionExtensionesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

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
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxlblKilobytes = New System.Windows.Forms.Label
        Me.uxchkComprimir = New Recursos.CheckBoxI
        Me.uxnudTamañoMaximo = New Recursos.LabelNumeric
        Me.uxtxtExtension = New Recursos.LabelText
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxErrorProviderSugerencias = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProviderSugerencias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(153, 204)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 1
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        Me.uxbtnGuardar.Visible = False
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(219, 204)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        Me.uxbtnSalir.Visible = False
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxlblKilobytes)
        Me.uxgbx.Controls.Add(Me.uxchkComprimir)
        Me.uxgbx.Controls.Add(Me.uxnudTamañoMaximo)
        Me.uxgbx.Controls.Add(Me.uxtxtExtension)
        Me.uxgbx.Location = New System.Drawing.Point(6, 4)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(273, 230)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de configuración de la extensión de archivos"
        '
        'uxlblKilobytes
        '
        Me.uxlblKilobytes.AutoSize = True
        Me.uxlblKilobytes.Location = New System.Drawing.Point(224, 63)
        Me.uxlblKilobytes.Name = "uxlblKilobytes"
        Me.uxlblKilobytes.Size = New System.Drawing.Size(19, 13)
        Me.uxlblKilobytes.TabIndex = 2
        Me.uxlblKilobytes.Text = "KB"
        '
        'uxchkComprimir
        '
        Me.uxchkComprimir.AutoSize = True
        Me.uxchkComprimir.Location = New System.Drawing.Point(22, 84)
        Me.uxchkComprimir.Name = "uxchkComprimir"
        Me.uxchkComprimir.Size = New System.Drawing.Size(73, 17)
        Me.uxchkComprimir.TabIndex = 3
        Me.uxchkComprimir.Text = "Comprimir"
        Me.uxchkComprimir.UseVisualStyleBackColor = True
        Me.uxchkComprimir.Visible = False
        '
        'uxnudTamañoMaximo
        '
        Me.uxnudTamañoMaximo.BackColor = System.Drawing.Color.Transparent
        Me.uxnudTamañoMaximo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudTamañoMaximo.DecimalPlaces = 0
        Me.uxnudTamañoMaximo.Estilo = Recursos.LabelBase.EstiloControl.Estandar
        Me.uxnudTamañoMaximo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Estandar
        Me.uxnudTamañoMaximo.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudTamañoMaximo.Label.AutoSize = True
        Me.uxnudTamañoMaximo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudTamañoMaximo.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudTamañoMaximo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudTamañoMaximo.Label.Name = "uxlblEtiqueta"
        Me.uxnudTamañoMaximo.Label.Size = New System.Drawing.Size(84, 13)
        Me.uxnudTamañoMaximo.Label.TabIndex = 0
        Me.uxnudTamañoMaximo.Label.Text = "Tamaño maximo"
        Me.uxnudTamañoMaximo.Location = New System.Drawing.Point(22, 57)
        Me.uxnudTamañoMaximo.MargenPanelControles = -20
        Me.uxnudTamañoMaximo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudTamañoMaximo.Maximum = New Decimal(New Integer() {2147483646, 0, 0, 0})
        Me.uxnudTamañoMaximo.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudTamañoMaximo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudTamañoMaximo.Name = "uxnudTamañoMaximo"
        Me.uxnudTamañoMaximo.NombreCampo = "TamañoMaximo"
        Me.uxnudTamañoMaximo.NombreParametro = "@TamañoMaximo"
        Me.uxnudTamañoMaximo.Size = New System.Drawing.Size(199, 24)
        Me.uxnudTamañoMaximo.TabIndex = 1
        Me.uxnudTamañoMaximo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudTamañoMaximo.ThousandsSeparator = False
        Me.uxnudTamañoMaximo.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxtxtExtension
        '
        Me.uxtxtExtension.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtExtension.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtExtension.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtExtension.Estilo = Recursos.LabelBase.EstiloControl.Estandar
        Me.uxtxtExtension.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Estandar
        Me.uxtxtExtension.Formato = Nothing
        Me.uxtxtExtension.Label.AutoSize = True
        Me.uxtxtExtension.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtExtension.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtExtension.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtExtension.Label.Name = "uxlblEtiqueta"
        Me.uxtxtExtension.Label.Size = New System.Drawing.Size(53, 13)
        Me.uxtxtExtension.Label.TabIndex = 0
        Me.uxtxtExtension.Label.Text = "Extensión"
        Me.uxtxtExtension.Location = New System.Drawing.Point(22, 29)
        Me.uxtxtExtension.MargenPanelControles = -20
        Me.uxtxtExtension.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtExtension.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtExtension.Name = "uxtxtExtension"
        Me.uxtxtExtension.NombreCampo = "Extension"
        Me.uxtxtExtension.NombreParametro = "@Extension"
        Me.uxtxtExtension.Size = New System.Drawing.Size(199, 24)
        Me.uxtxtExtension.TabIndex = 0
        Me.uxtxtExtension.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtExtension.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TextoLibre
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.ModificandoDataSource = False
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxErrorProviderSugerencias
        '
        Me.uxErrorProviderSugerencias.BlinkRate = 200
        Me.uxErrorProviderSugerencias.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.uxErrorProviderSugerencias.ContainerControl = Me
        '
        'ArchivosConfiguracionExtensionesModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ArchivosConfiguracionExtensionesModiForm"
        Me.NombreId = "@IdArchivoConfiguracionExtension"
        Me.NombreIdRegistro = "IdArchivoConfiguracionExtension"
        Me.ProcDelete = "up_ArchivosConfiguracionExtensiones_Delete"
        Me.ProcInsert = "up_ArchivosConfiguracionExtensiones_Insert"
        Me.ProcSelect = "up_ArchivosConfiguracionExtensiones_Select"
        Me.ProcUpdate = "up_ArchivosConfiguracionExtensiones_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Varios16"
        Me.Text = "Añadir / Modificar configuración de extensiones de archivos"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbx.PerformLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProviderSugerencias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblKilobytes As System.Windows.Forms.Label
    Friend WithEvents uxchkComprimir As Recursos.CheckBoxI
    Friend WithEvents uxnudTamañoMaximo As Recursos.LabelNumeric
    Friend WithEvents uxtxtExtension As Recursos.LabelText
    Friend WithEvents uxErrorProviderSugerencias As System.Windows.Forms.ErrorProvider

End Class
