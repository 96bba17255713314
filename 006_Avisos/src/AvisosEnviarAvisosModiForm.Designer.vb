<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AvisosEnviarAvisosModiForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AvisosEnviarAvisosModiForm))
        Dim uxToolTipRowGuardar As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim uxToolTipRowCancelar As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnEnviar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxlblAyuda = New System.Windows.Forms.Label
        Me.uxpckFechaEjecucionConsultas = New Recursos.LabelDate
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxbtnEnviar
        '
        Me.uxbtnEnviar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEnviar.Location = New System.Drawing.Point(161, 208)
        Me.uxbtnEnviar.Name = "uxbtnEnviar"
        Me.uxbtnEnviar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnEnviar.TabIndex = 1
        Me.uxbtnEnviar.Tag = "AvisosEnviarAviso"
        Me.uxbtnEnviar.Text = "Enviar"
        Me.uxbtnEnviar.UseVisualStyleBackColor = True
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(227, 208)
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
        Me.uxgbx.Controls.Add(Me.uxlblAyuda)
        Me.uxgbx.Controls.Add(Me.uxpckFechaEjecucionConsultas)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(281, 198)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        '
        'uxlblAyuda
        '
        Me.uxlblAyuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblAyuda.ForeColor = System.Drawing.Color.Maroon
        Me.uxlblAyuda.Location = New System.Drawing.Point(7, 57)
        Me.uxlblAyuda.Name = "uxlblAyuda"
        Me.uxlblAyuda.Size = New System.Drawing.Size(268, 122)
        Me.uxlblAyuda.TabIndex = 4
        Me.uxlblAyuda.Text = resources.GetString("uxlblAyuda.Text")
        '
        'uxpckFechaEjecucionConsultas
        '
        Me.uxpckFechaEjecucionConsultas.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxpckFechaEjecucionConsultas.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaEjecucionConsultas.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaEjecucionConsultas.DateChecked = False
        Me.uxpckFechaEjecucionConsultas.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.LunesActual
        Me.uxpckFechaEjecucionConsultas.Estilo = Recursos.LabelBase.EstiloControl.Desplegable
        Me.uxpckFechaEjecucionConsultas.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Arriba
        Me.uxpckFechaEjecucionConsultas.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaEjecucionConsultas.Label.AutoSize = True
        Me.uxpckFechaEjecucionConsultas.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaEjecucionConsultas.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFechaEjecucionConsultas.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaEjecucionConsultas.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaEjecucionConsultas.Label.Size = New System.Drawing.Size(151, 13)
        Me.uxpckFechaEjecucionConsultas.Label.TabIndex = 0
        Me.uxpckFechaEjecucionConsultas.Label.Text = "Fecha sustitutiva de la de hoy"
        Me.uxpckFechaEjecucionConsultas.Location = New System.Drawing.Point(7, 21)
        Me.uxpckFechaEjecucionConsultas.MargenPanelControles = 50
        Me.uxpckFechaEjecucionConsultas.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaEjecucionConsultas.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaEjecucionConsultas.Name = "uxpckFechaEjecucionConsultas"
        Me.uxpckFechaEjecucionConsultas.NombreCampo = Nothing
        Me.uxpckFechaEjecucionConsultas.NombreParametro = Nothing
        Me.uxpckFechaEjecucionConsultas.Size = New System.Drawing.Size(259, 24)
        Me.uxpckFechaEjecucionConsultas.TabIndex = 0
        '
        'AvisosEnviarAvisosModiForm
        '
        Me.AcceptButton = Me.uxbtnEnviar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnEnviar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "AvisosEnviarAvisosModiForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "AvisosEnviarAviso16"
        Me.Text = "Enviar avisos"
        uxToolTipRowGuardar.Control = Me.uxbtnEnviar
        uxToolTipRowGuardar.Texto = "Guarda los cambios realizados."
        uxToolTipRowCancelar.Control = Me.uxbtnSalir
        uxToolTipRowCancelar.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(uxToolTipRowGuardar)
        Me.ToolTipColeccion.Add(uxToolTipRowCancelar)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnEnviar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxpckFechaEjecucionConsultas As Recursos.LabelDate
    Friend WithEvents uxlblAyuda As System.Windows.Forms.Label
End Class
