<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PlataformasElearningModiForm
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
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.LabelCombo1 = New Recursos.LabelCombo
        Me.uxtxtUrl = New Recursos.LabelText
        Me.uxtxtVersion = New Recursos.LabelText
        Me.uxtxtNombre = New Recursos.LabelText
        Me.uxtxtCodigo = New Recursos.LabelText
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
        Me.uxbtnGuardar.Location = New System.Drawing.Point(388, 221)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(454, 221)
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
        Me.uxgbx.Controls.Add(Me.LabelCombo1)
        Me.uxgbx.Controls.Add(Me.uxtxtUrl)
        Me.uxgbx.Controls.Add(Me.uxtxtVersion)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Controls.Add(Me.uxtxtCodigo)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(508, 209)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la plataforma"
        '
        'LabelCombo1
        '
        Me.LabelCombo1.AutoCargarDatos = True
        Me.LabelCombo1.BackColor = System.Drawing.Color.Transparent
        Me.LabelCombo1.ColorFoco = System.Drawing.Color.LightCyan
        Me.LabelCombo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.LabelCombo1.Estilo = Recursos.LabelBase.EstiloControl.LabelObligatorio
        Me.LabelCombo1.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ArribaIzquierda
        Me.LabelCombo1.FormularioLink = Nothing
        Me.LabelCombo1.Label.AutoSize = True
        Me.LabelCombo1.Label.BackColor = System.Drawing.Color.Transparent
        Me.LabelCombo1.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LabelCombo1.Label.Location = New System.Drawing.Point(0, 3)
        Me.LabelCombo1.Label.Name = "uxlblEtiqueta"
        Me.LabelCombo1.Label.Size = New System.Drawing.Size(62, 13)
        Me.LabelCombo1.Label.TabIndex = 0
        Me.LabelCombo1.Label.Text = "Tipo plataf."
        Me.LabelCombo1.Location = New System.Drawing.Point(15, 30)
        Me.LabelCombo1.MargenPanelControles = -50
        Me.LabelCombo1.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelCombo1.MiembroMostrar = "Nombre"
        Me.LabelCombo1.MiembroValor = "IdTipo"
        Me.LabelCombo1.MinimumSize = New System.Drawing.Size(0, 24)
        Me.LabelCombo1.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.LabelCombo1.Name = "LabelCombo1"
        Me.LabelCombo1.NombreCampo = "IdTipoPlataforma"
        Me.LabelCombo1.NombreParametro = "@IdTipoPlataforma"
        Me.LabelCombo1.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", "22"))
        Me.LabelCombo1.ProcSelect = "up_TiposCerrados_Select"
        Me.LabelCombo1.Size = New System.Drawing.Size(247, 24)
        Me.LabelCombo1.TabIndex = 4
        '
        'uxtxtUrl
        '
        Me.uxtxtUrl.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUrl.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtUrl.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtUrl.Estilo = Recursos.LabelBase.EstiloControl.LabelObligatorio
        Me.uxtxtUrl.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ArribaIzquierda
        Me.uxtxtUrl.Formato = Nothing
        Me.uxtxtUrl.Label.AutoSize = True
        Me.uxtxtUrl.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUrl.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtUrl.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtUrl.Label.Name = "uxlblEtiqueta"
        Me.uxtxtUrl.Label.Size = New System.Drawing.Size(20, 13)
        Me.uxtxtUrl.Label.TabIndex = 0
        Me.uxtxtUrl.Label.Text = "Url"
        Me.uxtxtUrl.Location = New System.Drawing.Point(15, 126)
        Me.uxtxtUrl.MargenPanelControles = -50
        Me.uxtxtUrl.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtUrl.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtUrl.Multiline = True
        Me.uxtxtUrl.Name = "uxtxtUrl"
        Me.uxtxtUrl.NombreCampo = "Url"
        Me.uxtxtUrl.NombreParametro = "@Url"
        Me.uxtxtUrl.Size = New System.Drawing.Size(465, 71)
        Me.uxtxtUrl.TabIndex = 3
        Me.uxtxtUrl.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtUrl.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxtxtVersion
        '
        Me.uxtxtVersion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtVersion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtVersion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtVersion.Estilo = Recursos.LabelBase.EstiloControl.LabelObligatorio
        Me.uxtxtVersion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ArribaIzquierda
        Me.uxtxtVersion.Formato = Nothing
        Me.uxtxtVersion.Label.AutoSize = True
        Me.uxtxtVersion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtVersion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtVersion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtVersion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtVersion.Label.Size = New System.Drawing.Size(42, 13)
        Me.uxtxtVersion.Label.TabIndex = 0
        Me.uxtxtVersion.Label.Text = "Versión"
        Me.uxtxtVersion.Location = New System.Drawing.Point(15, 102)
        Me.uxtxtVersion.MargenPanelControles = -50
        Me.uxtxtVersion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtVersion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtVersion.Name = "uxtxtVersion"
        Me.uxtxtVersion.NombreCampo = "Version"
        Me.uxtxtVersion.NombreParametro = "@Version"
        Me.uxtxtVersion.Size = New System.Drawing.Size(465, 24)
        Me.uxtxtVersion.TabIndex = 2
        Me.uxtxtVersion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtVersion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.LabelObligatorio
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ArribaIzquierda
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(15, 78)
        Me.uxtxtNombre.MargenPanelControles = -50
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(465, 24)
        Me.uxtxtNombre.TabIndex = 1
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxtxtCodigo
        '
        Me.uxtxtCodigo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigo.Estilo = Recursos.LabelBase.EstiloControl.LabelObligatorio
        Me.uxtxtCodigo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.ArribaIzquierda
        Me.uxtxtCodigo.Formato = Nothing
        Me.uxtxtCodigo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigo.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigo.Label.TabIndex = 0
        Me.uxtxtCodigo.Label.Text = "Codigo"
        Me.uxtxtCodigo.Location = New System.Drawing.Point(15, 54)
        Me.uxtxtCodigo.MargenPanelControles = -50
        Me.uxtxtCodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigo.Name = "uxtxtCodigo"
        Me.uxtxtCodigo.NombreCampo = "Codigo"
        Me.uxtxtCodigo.NombreParametro = "@Codigo"
        Me.uxtxtCodigo.Size = New System.Drawing.Size(465, 24)
        Me.uxtxtCodigo.TabIndex = 0
        Me.uxtxtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Alfanumerico
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.ModificandoDataSource = False
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'PlataformasElearningModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(519, 279)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        InformacionInformes.CampoEmail = Nothing
        InformacionInformes.CampoIdentificador = Nothing
        InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "PlataformasElearningModiForm"
        Me.NombreId = "@IdPlataformaElearning"
        Me.NombreIdRegistro = "IdPlataformaElearning"
        Me.ProcDelete = "up_pe_PlataformasElearning_Delete"
        Me.ProcInsert = "up_pe_PlataformasElearning_Insert"
        Me.ProcSelect = "up_pe_PlataformasElearning_Select"
        Me.ProcUpdate = "up_pe_PlataformasElearning_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Libros16"
        Me.Text = "Añadir / modificar plataforma e-Learning"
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
    Friend WithEvents uxtxtCodigo As Recursos.LabelText
    Friend WithEvents uxtxtUrl As Recursos.LabelText
    Friend WithEvents uxtxtVersion As Recursos.LabelText
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents LabelCombo1 As Recursos.LabelCombo
End Class
