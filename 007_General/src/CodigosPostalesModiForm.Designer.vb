<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CodigosPostalesModiForm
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
        Me.uxfndLocalidad = New Recursos.LabelBuscar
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
        Me.uxbtnGuardar.Location = New System.Drawing.Point(354, 204)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 2
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        Me.uxbtnGuardar.Visible = False
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(420, 204)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 3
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
        Me.uxgbx.Controls.Add(Me.uxfndLocalidad)
        Me.uxgbx.Controls.Add(Me.uxtxtCodigo)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(474, 227)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del código postal"
        '
        'uxfndLocalidad
        '
        Me.uxfndLocalidad.AnchoListBox = 0
        Me.uxfndLocalidad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndLocalidad.AutoCargarDatos = True
        Me.uxfndLocalidad.BackColor = System.Drawing.Color.Transparent
        Me.uxfndLocalidad.Buscador = True
        Me.uxfndLocalidad.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.UnaVez
        Me.uxfndLocalidad.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndLocalidad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndLocalidad.ControlEnlazado = Nothing
        Me.uxfndLocalidad.DataTable = Nothing
        Me.uxfndLocalidad.DevolverNulos = True
        Me.uxfndLocalidad.EscrituraLibre = True
        Me.uxfndLocalidad.Estilo = Recursos.LabelBase.EstiloControl.Edicion
        Me.uxfndLocalidad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndLocalidad.Habilitado = True
        Me.uxfndLocalidad.Label.AutoSize = True
        Me.uxfndLocalidad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndLocalidad.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndLocalidad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndLocalidad.Label.Name = "uxlblEtiqueta"
        Me.uxfndLocalidad.Label.Size = New System.Drawing.Size(53, 13)
        Me.uxfndLocalidad.Label.TabIndex = 0
        Me.uxfndLocalidad.Label.Text = "Localidad"
        Me.uxfndLocalidad.Location = New System.Drawing.Point(18, 70)
        Me.uxfndLocalidad.MargenPanelControles = 0
        Me.uxfndLocalidad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndLocalidad.MiembroMostrar = "Nombre"
        Me.uxfndLocalidad.MiembroValor = "IdLocalidad"
        Me.uxfndLocalidad.MiembroValorSecundario = Nothing
        Me.uxfndLocalidad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndLocalidad.Name = "uxfndLocalidad"
        Me.uxfndLocalidad.NombreCampo = "IdLocalidad"
        Me.uxfndLocalidad.NombreCampoMostrar = "NombreLocalidad"
        Me.uxfndLocalidad.NombreParametro = "@IdLocalidad"
        Me.uxfndLocalidad.NombreParametroFiltrado = "@Nombre"
        Me.uxfndLocalidad.ProcSelect = "up_Localidades_Select"
        Me.uxfndLocalidad.Size = New System.Drawing.Size(435, 43)
        Me.uxfndLocalidad.TabIndex = 1
        Me.uxfndLocalidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndLocalidad.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxtxtCodigo
        '
        Me.uxtxtCodigo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCodigo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigo.Estilo = Recursos.LabelBase.EstiloControl.Edicion
        Me.uxtxtCodigo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtCodigo.Formato = Nothing
        Me.uxtxtCodigo.Label.AutoSize = True
        Me.uxtxtCodigo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigo.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigo.Label.Size = New System.Drawing.Size(71, 13)
        Me.uxtxtCodigo.Label.TabIndex = 0
        Me.uxtxtCodigo.Label.Text = "Código postal"
        Me.uxtxtCodigo.Location = New System.Drawing.Point(18, 27)
        Me.uxtxtCodigo.MargenPanelControles = 0
        Me.uxtxtCodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigo.Name = "uxtxtCodigo"
        Me.uxtxtCodigo.NombreCampo = "Codigo"
        Me.uxtxtCodigo.NombreParametro = "@Codigo"
        Me.uxtxtCodigo.Size = New System.Drawing.Size(435, 43)
        Me.uxtxtCodigo.TabIndex = 0
        Me.uxtxtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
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
        'CodigosPostalesModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(485, 262)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "CodigosPostalesModiForm"
        Me.NombreId = "@IdCodigoPostal"
        Me.NombreIdRegistro = "IdCodigoPostal"
        Me.ProcDelete = "up_CodigosPostales_Delete"
        Me.ProcInsert = "up_CodigosPostales_Insert"
        Me.ProcSelect = "up_CodigosPostales_Select"
        Me.ProcUpdate = "up_CodigosPostales_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Lugar16"
        Me.Text = "Añadir / modificar codigo postal"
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
    Protected WithEvents uxbtnSalir As System.Windows.Forms.Button
    Protected WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Protected WithEvents uxgbx As System.Windows.Forms.GroupBox
    Protected WithEvents uxfndLocalidad As Recursos.LabelBuscar
    Protected WithEvents uxtxtCodigo As Recursos.LabelText
End Class
