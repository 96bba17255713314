<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModificarFacturacionRealForm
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
        Dim tltpBoton As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ttpCancelar As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxpckFecha = New Recursos.LabelDate()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxtxtNumeroFacturaProveedor = New Recursos.LabelText()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(103, 154)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 2
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(169, 154)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 3
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxpckFecha
        '
        Me.uxpckFecha.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFecha.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
        Me.uxpckFecha.Estilo = Recursos.LabelBase.EstiloControl.UsarEstinoHeredado
        Me.uxpckFecha.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.UsarEstinoHeredado
        Me.uxpckFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFecha.Label.AutoSize = True
        Me.uxpckFecha.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFecha.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFecha.Label.Name = "uxlblEtiqueta"
        Me.uxpckFecha.Label.Size = New System.Drawing.Size(37, 13)
        Me.uxpckFecha.Label.TabIndex = 0
        Me.uxpckFecha.Label.Text = "Fecha"
        Me.uxpckFecha.Location = New System.Drawing.Point(23, 36)
        Me.uxpckFecha.MargenPanelControles = -18
        Me.uxpckFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFecha.Name = "uxpckFecha"
        Me.uxpckFecha.NombreCampo = "FechaFactura"
        Me.uxpckFecha.NombreParametro = "@FechaFactura"
        Me.uxpckFecha.Size = New System.Drawing.Size(188, 24)
        Me.uxpckFecha.TabIndex = 1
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(198, 286)
        '
        'uxtxtNumeroFacturaProveedor
        '
        Me.uxtxtNumeroFacturaProveedor.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNumeroFacturaProveedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNumeroFacturaProveedor.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNumeroFacturaProveedor.Estilo = Recursos.LabelBase.EstiloControl.UsarEstinoHeredado
        Me.uxtxtNumeroFacturaProveedor.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.UsarEstinoHeredado
        Me.uxtxtNumeroFacturaProveedor.Formato = Nothing
        Me.uxtxtNumeroFacturaProveedor.Label.AutoSize = True
        Me.uxtxtNumeroFacturaProveedor.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNumeroFacturaProveedor.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtNumeroFacturaProveedor.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNumeroFacturaProveedor.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNumeroFacturaProveedor.Label.Size = New System.Drawing.Size(98, 13)
        Me.uxtxtNumeroFacturaProveedor.Label.TabIndex = 0
        Me.uxtxtNumeroFacturaProveedor.Label.Text = "Núm. de fac. prov."
        Me.uxtxtNumeroFacturaProveedor.Location = New System.Drawing.Point(23, 60)
        Me.uxtxtNumeroFacturaProveedor.MargenPanelControles = -18
        Me.uxtxtNumeroFacturaProveedor.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNumeroFacturaProveedor.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNumeroFacturaProveedor.Name = "uxtxtNumeroFacturaProveedor"
        Me.uxtxtNumeroFacturaProveedor.NombreCampo = "NumFacturaProveedorGlobe"
        Me.uxtxtNumeroFacturaProveedor.NombreParametro = "@NumFacturaProveedorGlobe"
        Me.uxtxtNumeroFacturaProveedor.Size = New System.Drawing.Size(188, 24)
        Me.uxtxtNumeroFacturaProveedor.TabIndex = 0
        Me.uxtxtNumeroFacturaProveedor.TextAlign = System.Windows.Forms.HorizontalAlignment.[Left]
        Me.uxtxtNumeroFacturaProveedor.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.AlfaNumerico
        '
        'ModificarFacturacionRealForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(234, 212)
        Me.Controls.Add(Me.uxpckFecha)
        Me.Controls.Add(Me.uxtxtNumeroFacturaProveedor)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(250, 250)
        Me.Name = "ModificarFacturacionRealForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Pluma16"
        Me.Text = "Modificar facturas"
        tltpBoton.Control = Me.uxbtnGuardar
        tltpBoton.Texto = "Guarda los cambios realizados."
        ttpCancelar.Control = Me.uxbtnSalir
        ttpCancelar.Texto = "Cierra el formulario actual."
        ToolTipColeccion.Add(tltpBoton)
        ToolTipColeccion.Add(ttpCancelar)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxpckFecha As Recursos.LabelDate
    Friend WithEvents uxtxtNumeroFacturaProveedor As Recursos.LabelText
End Class
