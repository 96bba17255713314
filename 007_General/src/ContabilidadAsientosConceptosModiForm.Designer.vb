<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContabilidadAsientosConceptosModiForm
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
        Dim Item1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim Item2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxtxtConcepto = New Recursos.LabelText()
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
        Me.uxbtnGuardar.Location = New System.Drawing.Point(341, 208)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(407, 208)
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
        Me.uxgbx.Controls.Add(Me.uxtxtConcepto)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(461, 198)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del concepto de asiento"
        '
        'uxtxtConcepto
        '
        Me.uxtxtConcepto.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtConcepto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtConcepto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtConcepto.Estilo = Recursos.LabelBase.EstiloControl.TextBox
        Me.uxtxtConcepto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Top
        Me.uxtxtConcepto.Formato = Nothing
        Me.uxtxtConcepto.Label.AutoSize = True
        Me.uxtxtConcepto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtConcepto.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtConcepto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtConcepto.Label.Name = "uxlblEtiqueta"
        Me.uxtxtConcepto.Label.Size = New System.Drawing.Size(53, 13)
        Me.uxtxtConcepto.Label.TabIndex = 0
        Me.uxtxtConcepto.Label.Text = "Concepto"
        Me.uxtxtConcepto.Location = New System.Drawing.Point(15, 48)
        Me.uxtxtConcepto.MargenPanelControles = -50
        Me.uxtxtConcepto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtConcepto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtConcepto.Multiline = True
        Me.uxtxtConcepto.Name = "uxtxtConcepto"
        Me.uxtxtConcepto.NombreCampo = "Concepto"
        Me.uxtxtConcepto.NombreParametro = "@Concepto"
        Me.uxtxtConcepto.Size = New System.Drawing.Size(424, 100)
        Me.uxtxtConcepto.TabIndex = 0
        Me.uxtxtConcepto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtConcepto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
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
        'ContabilidadAsientosConceptosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(472, 266)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ContabilidadAsientosConceptosModiForm"
        Me.NombreId = "@IdAsientoConcepto"
        Me.NombreIdRegistro = "IdAsientoConcepto"
        Me.ProcDelete = "up_cb_AsientosConceptos_Delete"
        Me.ProcInsert = "up_cb_AsientosConceptos_Insert"
        Me.ProcSelect = "up_cb_AsientosConceptos_Select"
        Me.ProcUpdate = "up_cb_AsientosConceptos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "BlocLapizAmarillo16"
        Me.Text = "Añadir / modificar conceptos de asientos"
        Item1.Control = Me.uxbtnGuardar
        Item1.Texto = "Guarda los cambios realizados."
        Item2.Control = Me.uxbtnSalir
        Item2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(Item1)
        Me.ToolTipColeccion.Add(Item2)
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
    Friend WithEvents uxtxtConcepto As Recursos.LabelText
End Class
