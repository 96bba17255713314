<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CnaeModiForm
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
        Me.uxcmbAñoCnae = New Recursos.LabelCombo()
        Me.uxtxtCodigo = New Recursos.LabelText()
        Me.uxcmbGrupoCnae = New Recursos.LabelCombo()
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
        Me.uxbtnGuardar.Location = New System.Drawing.Point(583, 139)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(649, 139)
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
        Me.uxgbx.Controls.Add(Me.uxcmbGrupoCnae)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(703, 164)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del CNAE"
        '
        'uxcmbAñoCnae
        '
        Me.uxcmbAñoCnae.AutoCargarDatos = True
        Me.uxcmbAñoCnae.AutoGuardar = False
        Me.uxcmbAñoCnae.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAñoCnae.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbAñoCnae.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbAñoCnae.Estilo = Recursos.LabelBase.EstiloControl.Estandar
        Me.uxcmbAñoCnae.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxcmbAñoCnae.Label.AutoSize = True
        Me.uxcmbAñoCnae.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAñoCnae.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbAñoCnae.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbAñoCnae.Label.Name = "uxlblEtiqueta"
        Me.uxcmbAñoCnae.Label.Size = New System.Drawing.Size(75, 13)
        Me.uxcmbAñoCnae.Label.TabIndex = 0
        Me.uxcmbAñoCnae.Label.Text = "Año del CNAE"
        Me.uxcmbAñoCnae.Location = New System.Drawing.Point(15, 25)
        Me.uxcmbAñoCnae.MargenPanelControles = -25
        Me.uxcmbAñoCnae.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbAñoCnae.MiembroMostrar = "Nombre"
        Me.uxcmbAñoCnae.MiembroValor = "IdCnaeAño"
        Me.uxcmbAñoCnae.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbAñoCnae.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Seleccionar
        Me.uxcmbAñoCnae.Name = "uxcmbAñoCnae"
        Me.uxcmbAñoCnae.NombreCampo = "IdCnaeAño"
        Me.uxcmbAñoCnae.NombreParametro = "@IdCnaeAño"
        Me.uxcmbAñoCnae.ProcSelect = "up_CnaeAños_Select"
        Me.uxcmbAñoCnae.Size = New System.Drawing.Size(260, 24)
        Me.uxcmbAñoCnae.TabIndex = 3
        '
        'uxtxtCodigo
        '
        Me.uxtxtCodigo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigo.Estilo = Recursos.LabelBase.EstiloControl.Estandar
        Me.uxtxtCodigo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxtxtCodigo.Formato = Nothing
        Me.uxtxtCodigo.Label.AutoSize = True
        Me.uxtxtCodigo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigo.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigo.Label.Size = New System.Drawing.Size(40, 13)
        Me.uxtxtCodigo.Label.TabIndex = 0
        Me.uxtxtCodigo.Label.Text = "Código"
        Me.uxtxtCodigo.Location = New System.Drawing.Point(15, 49)
        Me.uxtxtCodigo.MargenPanelControles = -25
        Me.uxtxtCodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigo.Name = "uxtxtCodigo"
        Me.uxtxtCodigo.NombreCampo = "Codigo"
        Me.uxtxtCodigo.NombreParametro = "@Codigo"
        Me.uxtxtCodigo.Size = New System.Drawing.Size(260, 24)
        Me.uxtxtCodigo.TabIndex = 0
        Me.uxtxtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxcmbGrupoCnae
        '
        Me.uxcmbGrupoCnae.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbGrupoCnae.AutoCargarDatos = True
        Me.uxcmbGrupoCnae.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbGrupoCnae.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbGrupoCnae.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbGrupoCnae.Estilo = Recursos.LabelBase.EstiloControl.Estandar
        Me.uxcmbGrupoCnae.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxcmbGrupoCnae.Label.AutoSize = True
        Me.uxcmbGrupoCnae.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbGrupoCnae.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbGrupoCnae.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbGrupoCnae.Label.Name = "uxlblEtiqueta"
        Me.uxcmbGrupoCnae.Label.Size = New System.Drawing.Size(83, 13)
        Me.uxcmbGrupoCnae.Label.TabIndex = 0
        Me.uxcmbGrupoCnae.Label.Text = "Grupo de CNAE"
        Me.uxcmbGrupoCnae.Location = New System.Drawing.Point(15, 97)
        Me.uxcmbGrupoCnae.MargenPanelControles = -25
        Me.uxcmbGrupoCnae.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbGrupoCnae.MiembroMostrar = "NombreCompleto"
        Me.uxcmbGrupoCnae.MiembroValor = "IdCnaeGrupo"
        Me.uxcmbGrupoCnae.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbGrupoCnae.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Seleccionar
        Me.uxcmbGrupoCnae.Name = "uxcmbGrupoCnae"
        Me.uxcmbGrupoCnae.NombreCampo = "IdCnaeGrupo"
        Me.uxcmbGrupoCnae.NombreParametro = "@IdCnaeGrupo"
        Me.uxcmbGrupoCnae.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdCnaeAño", System.Data.SqlDbType.Int, 0, "@IdCnaeAño"))
        Me.uxcmbGrupoCnae.ProcSelect = "up_CnaeGrupos_Select"
        Me.uxcmbGrupoCnae.Size = New System.Drawing.Size(672, 24)
        Me.uxcmbGrupoCnae.TabIndex = 2
        Me.uxcmbGrupoCnae.UsarComboEscribe = True
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.Estandar
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(15, 73)
        Me.uxtxtNombre.MargenPanelControles = -25
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(672, 24)
        Me.uxtxtNombre.TabIndex = 1
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(186, 236)
        '
        'CnaeModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(714, 197)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 0)
        Me.Name = "CnaeModiForm"
        Me.NombreId = "@IdCnae"
        Me.NombreIdRegistro = "IdCnae"
        Me.ProcDelete = "up_Cnae_Delete"
        Me.ProcInsert = "up_Cnae_Insert"
        Me.ProcSelect = "up_Cnae_Select"
        Me.ProcUpdate = "up_Cnae_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Libro16"
        Me.Text = "Añadir / modificar CNAE"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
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
    Friend WithEvents uxcmbGrupoCnae As Recursos.LabelCombo
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxtxtCodigo As Recursos.LabelText
    Friend WithEvents uxcmbAñoCnae As Recursos.LabelCombo
End Class
