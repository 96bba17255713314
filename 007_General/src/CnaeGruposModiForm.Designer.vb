<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CnaeGruposModiForm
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
        Dim toolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim toolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxcmbAñoCnae = New Recursos.LabelCombo
        Me.uxtxtCodigo = New Recursos.LabelText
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
        Me.uxbtnGuardar.Location = New System.Drawing.Point(584, 140)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(650, 140)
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
        Me.uxgbx.Controls.Add(Me.uxcmbAñoCnae)
        Me.uxgbx.Controls.Add(Me.uxtxtCodigo)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(704, 162)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del grupo de CNAE"
        '
        'uxcmbAñoCnae
        '
        Me.uxcmbAñoCnae.AutoCargarDatos = True
        Me.uxcmbAñoCnae.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAñoCnae.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbAñoCnae.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbAñoCnae.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbAñoCnae.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbAñoCnae.Label.AutoSize = True
        Me.uxcmbAñoCnae.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAñoCnae.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbAñoCnae.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbAñoCnae.Label.Name = "uxlblEtiqueta"
        Me.uxcmbAñoCnae.Label.Size = New System.Drawing.Size(53, 13)
        Me.uxcmbAñoCnae.Label.TabIndex = 0
        Me.uxcmbAñoCnae.Label.Text = "Año cnae"
        Me.uxcmbAñoCnae.Location = New System.Drawing.Point(15, 42)
        Me.uxcmbAñoCnae.MargenPanelControles = -50
        Me.uxcmbAñoCnae.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbAñoCnae.MiembroMostrar = "Nombre"
        Me.uxcmbAñoCnae.MiembroValor = "IdCnaeAño"
        Me.uxcmbAñoCnae.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbAñoCnae.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.todaslasfilas
        Me.uxcmbAñoCnae.Name = "uxcmbAñoCnae"
        Me.uxcmbAñoCnae.NombreCampo = "IdCnaeAño"
        Me.uxcmbAñoCnae.NombreParametro = "@IdCnaeAño"
        Me.uxcmbAñoCnae.ProcSelect = "up_CnaeAños_Select"
        Me.uxcmbAñoCnae.Size = New System.Drawing.Size(256, 24)
        Me.uxcmbAñoCnae.TabIndex = 2
        '
        'uxtxtCodigo
        '
        Me.uxtxtCodigo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtCodigo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtCodigo.Formato = Nothing
        Me.uxtxtCodigo.Label.AutoSize = True
        Me.uxtxtCodigo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigo.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigo.Label.Size = New System.Drawing.Size(40, 13)
        Me.uxtxtCodigo.Label.TabIndex = 0
        Me.uxtxtCodigo.Label.Text = "Código"
        Me.uxtxtCodigo.Location = New System.Drawing.Point(15, 66)
        Me.uxtxtCodigo.MargenPanelControles = -50
        Me.uxtxtCodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigo.Name = "uxtxtCodigo"
        Me.uxtxtCodigo.NombreCampo = "Codigo"
        Me.uxtxtCodigo.NombreParametro = "@Codigo"
        Me.uxtxtCodigo.Size = New System.Drawing.Size(256, 24)
        Me.uxtxtCodigo.TabIndex = 0
        Me.uxtxtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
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
        Me.uxtxtNombre.Location = New System.Drawing.Point(15, 90)
        Me.uxtxtNombre.MargenPanelControles = -50
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(673, 24)
        Me.uxtxtNombre.TabIndex = 1
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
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
        'CnaeGruposModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(715, 198)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 0)
        Me.Name = "CnaeGruposModiForm"
        Me.NombreId = "@IdCnaeGrupo"
        Me.NombreIdRegistro = "IdCnaeGrupo"
        Me.ProcDelete = "up_CnaeGrupos_Delete"
        Me.ProcInsert = "up_CnaeGrupos_Insert"
        Me.ProcSelect = "up_CnaeGrupos_Select"
        Me.ProcUpdate = "up_CnaeGrupos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "CarpetaGris16"
        Me.Text = "Añadir / modificar grupo de CNAE"
        toolTipRow1.Control = Me.uxbtnGuardar
        toolTipRow1.Texto = "Guarda los cambios realizados."
        toolTipRow2.Control = Me.uxbtnSalir
        toolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(toolTipRow1)
        Me.ToolTipColeccion.Add(toolTipRow2)
        Me.UsarNuevaBarra = True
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
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxtxtCodigo As Recursos.LabelText
    Friend WithEvents uxcmbAñoCnae As Recursos.LabelCombo
End Class
