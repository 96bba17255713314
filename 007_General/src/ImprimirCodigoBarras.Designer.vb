<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImprimirCodigoBarras
    Inherits Recursos.Comun.ControlUX.GalvaraForm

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
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxbtnImprimir = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxnudCantidad = New Recursos.LabelNumeric
        Me.uxnudCantidadEtiquetasBlanco = New Recursos.LabelNumeric
        Me.uxgbx.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxnudCantidadEtiquetasBlanco)
        Me.uxgbx.Controls.Add(Me.uxbtnImprimir)
        Me.uxgbx.Controls.Add(Me.uxbtnSalir)
        Me.uxgbx.Controls.Add(Me.uxnudCantidad)
        Me.uxgbx.Location = New System.Drawing.Point(6, 3)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(244, 165)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Etiquetas a imprimir"
        '
        'uxbtnImprimir
        '
        Me.uxbtnImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnImprimir.Location = New System.Drawing.Point(82, 96)
        Me.uxbtnImprimir.Name = "uxbtnImprimir"
        Me.uxbtnImprimir.Size = New System.Drawing.Size(75, 63)
        Me.uxbtnImprimir.TabIndex = 2
        Me.uxbtnImprimir.Tag = "Imprimir"
        Me.uxbtnImprimir.Text = "Imprimir"
        Me.uxbtnImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxbtnImprimir.UseVisualStyleBackColor = True
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.Location = New System.Drawing.Point(163, 96)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(75, 63)
        Me.uxbtnSalir.TabIndex = 1
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxnudCantidad
        '
        Me.uxnudCantidad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxnudCantidad.AutoCubrir = False
        Me.uxnudCantidad.AutoGuardar = False
        Me.uxnudCantidad.BackColor = System.Drawing.Color.Transparent
        Me.uxnudCantidad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudCantidad.DecimalPlaces = 0
        Me.uxnudCantidad.Estilo = Recursos.LabelBase.EstiloControl.labelnumeric
        Me.uxnudCantidad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.NO
        Me.uxnudCantidad.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudCantidad.Label.AutoSize = True
        Me.uxnudCantidad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudCantidad.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxnudCantidad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudCantidad.Label.Name = "uxlblEtiqueta"
        Me.uxnudCantidad.Label.Size = New System.Drawing.Size(126, 13)
        Me.uxnudCantidad.Label.TabIndex = 0
        Me.uxnudCantidad.Label.Text = "Nº de etiquetas a imprimir"
        Me.uxnudCantidad.Location = New System.Drawing.Point(14, 35)
        Me.uxnudCantidad.MargenPanelControles = 45
        Me.uxnudCantidad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudCantidad.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.uxnudCantidad.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudCantidad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudCantidad.Name = "uxnudCantidad"
        Me.uxnudCantidad.NombreCampo = Nothing
        Me.uxnudCantidad.NombreParametro = Nothing
        Me.uxnudCantidad.Size = New System.Drawing.Size(212, 24)
        Me.uxnudCantidad.TabIndex = 0
        Me.uxnudCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudCantidad.ThousandsSeparator = False
        Me.uxnudCantidad.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxnudCantidadEtiquetasBlanco
        '
        Me.uxnudCantidadEtiquetasBlanco.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxnudCantidadEtiquetasBlanco.AutoCubrir = False
        Me.uxnudCantidadEtiquetasBlanco.AutoGuardar = False
        Me.uxnudCantidadEtiquetasBlanco.BackColor = System.Drawing.Color.Transparent
        Me.uxnudCantidadEtiquetasBlanco.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudCantidadEtiquetasBlanco.DecimalPlaces = 0
        Me.uxnudCantidadEtiquetasBlanco.Estilo = Recursos.LabelBase.EstiloControl.labelnumeric
        Me.uxnudCantidadEtiquetasBlanco.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.NO
        Me.uxnudCantidadEtiquetasBlanco.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudCantidadEtiquetasBlanco.Label.AutoSize = True
        Me.uxnudCantidadEtiquetasBlanco.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudCantidadEtiquetasBlanco.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxnudCantidadEtiquetasBlanco.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudCantidadEtiquetasBlanco.Label.Name = "uxlblEtiqueta"
        Me.uxnudCantidadEtiquetasBlanco.Label.Size = New System.Drawing.Size(153, 13)
        Me.uxnudCantidadEtiquetasBlanco.Label.TabIndex = 0
        Me.uxnudCantidadEtiquetasBlanco.Label.Text = "Nº etiquetas en blanco al inicio"
        Me.uxnudCantidadEtiquetasBlanco.Location = New System.Drawing.Point(14, 59)
        Me.uxnudCantidadEtiquetasBlanco.MargenPanelControles = 45
        Me.uxnudCantidadEtiquetasBlanco.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudCantidadEtiquetasBlanco.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.uxnudCantidadEtiquetasBlanco.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudCantidadEtiquetasBlanco.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudCantidadEtiquetasBlanco.Name = "uxnudCantidadEtiquetasBlanco"
        Me.uxnudCantidadEtiquetasBlanco.NombreCampo = Nothing
        Me.uxnudCantidadEtiquetasBlanco.NombreParametro = Nothing
        Me.uxnudCantidadEtiquetasBlanco.Size = New System.Drawing.Size(212, 24)
        Me.uxnudCantidadEtiquetasBlanco.TabIndex = 3
        Me.uxnudCantidadEtiquetasBlanco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudCantidadEtiquetasBlanco.ThousandsSeparator = False
        Me.uxnudCantidadEtiquetasBlanco.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'ImprimirCodigoBarras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(256, 171)
        Me.Controls.Add(Me.uxgbx)
        Me.Name = "ImprimirCodigoBarras"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "CodigoBarras16"
        Me.Text = "Imprimir código barras"
        Me.uxgbx.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxbtnImprimir As System.Windows.Forms.Button
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxnudCantidad As Recursos.LabelNumeric
    Friend WithEvents uxnudCantidadEtiquetasBlanco As Recursos.LabelNumeric
End Class
