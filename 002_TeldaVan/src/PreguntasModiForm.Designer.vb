Imports Recursos.Comun.ControlUX

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PreguntasModiForm
    Inherits GalvaraFormModi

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
        Me.uxButtonGuardar = New System.Windows.Forms.Button()
        Me.uxButtonSalir = New System.Windows.Forms.Button()
        Me.uxGroupBox = New System.Windows.Forms.GroupBox()
        Me.uxCheckBoxCorrectaD = New System.Windows.Forms.CheckBox()
        Me.uxTextBoxRespuestaD = New System.Windows.Forms.TextBox()
        Me.uxLabelRespuestaD = New System.Windows.Forms.Label()
        Me.uxCheckBoxCorrectaC = New System.Windows.Forms.CheckBox()
        Me.uxTextBoxRespuestaC = New System.Windows.Forms.TextBox()
        Me.uxLabelRespuestaC = New System.Windows.Forms.Label()
        Me.uxCheckBoxCorrectaB = New System.Windows.Forms.CheckBox()
        Me.uxTextBoxRespuestaB = New System.Windows.Forms.TextBox()
        Me.uxLabelRespuestaB = New System.Windows.Forms.Label()
        Me.uxLabelCorrecta = New System.Windows.Forms.Label()
        Me.uxLabelRespuestas = New System.Windows.Forms.Label()
        Me.uxTextBoxPregunta = New System.Windows.Forms.TextBox()
        Me.uxCheckBoxCorrectaA = New System.Windows.Forms.CheckBox()
        Me.uxTextBoxRespuestaA = New System.Windows.Forms.TextBox()
        Me.uxLabelRespuestaA = New System.Windows.Forms.Label()
        Me.uxLabelPregunta = New System.Windows.Forms.Label()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxGroupBox.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxButtonGuardar
        '
        Me.uxButtonGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxButtonGuardar.Location = New System.Drawing.Point(652, 501)
        Me.uxButtonGuardar.Name = "uxButtonGuardar"
        Me.uxButtonGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxButtonGuardar.TabIndex = 1
        Me.uxButtonGuardar.Tag = "Guardar"
        Me.uxButtonGuardar.Text = "Guardar"
        Me.uxButtonGuardar.UseVisualStyleBackColor = True
        '
        'uxButtonSalir
        '
        Me.uxButtonSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxButtonSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxButtonSalir.Location = New System.Drawing.Point(718, 501)
        Me.uxButtonSalir.Name = "uxButtonSalir"
        Me.uxButtonSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxButtonSalir.TabIndex = 2
        Me.uxButtonSalir.Tag = "Salir"
        Me.uxButtonSalir.Text = "Salir"
        Me.uxButtonSalir.UseVisualStyleBackColor = True
        '
        'uxGroupBox
        '
        Me.uxGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxGroupBox.Controls.Add(Me.uxCheckBoxCorrectaD)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxRespuestaD)
        Me.uxGroupBox.Controls.Add(Me.uxLabelRespuestaD)
        Me.uxGroupBox.Controls.Add(Me.uxCheckBoxCorrectaC)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxRespuestaC)
        Me.uxGroupBox.Controls.Add(Me.uxLabelRespuestaC)
        Me.uxGroupBox.Controls.Add(Me.uxCheckBoxCorrectaB)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxRespuestaB)
        Me.uxGroupBox.Controls.Add(Me.uxLabelRespuestaB)
        Me.uxGroupBox.Controls.Add(Me.uxLabelCorrecta)
        Me.uxGroupBox.Controls.Add(Me.uxLabelRespuestas)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxPregunta)
        Me.uxGroupBox.Controls.Add(Me.uxCheckBoxCorrectaA)
        Me.uxGroupBox.Controls.Add(Me.uxTextBoxRespuestaA)
        Me.uxGroupBox.Controls.Add(Me.uxLabelRespuestaA)
        Me.uxGroupBox.Controls.Add(Me.uxLabelPregunta)
        Me.uxGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.uxGroupBox.Name = "uxGroupBox"
        Me.uxGroupBox.Size = New System.Drawing.Size(766, 483)
        Me.uxGroupBox.TabIndex = 0
        Me.uxGroupBox.TabStop = False
        Me.uxGroupBox.Text = "Datos de la pregunta"
        '
        'uxCheckBoxCorrectaD
        '
        Me.uxCheckBoxCorrectaD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxCheckBoxCorrectaD.AutoSize = True
        Me.uxCheckBoxCorrectaD.Location = New System.Drawing.Point(706, 298)
        Me.uxCheckBoxCorrectaD.Name = "uxCheckBoxCorrectaD"
        Me.uxCheckBoxCorrectaD.Size = New System.Drawing.Size(15, 14)
        Me.uxCheckBoxCorrectaD.TabIndex = 15
        Me.uxCheckBoxCorrectaD.UseVisualStyleBackColor = True
        '
        'uxTextBoxRespuestaD
        '
        Me.uxTextBoxRespuestaD.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxRespuestaD.Location = New System.Drawing.Point(79, 295)
        Me.uxTextBoxRespuestaD.MaxLength = 1000
        Me.uxTextBoxRespuestaD.Name = "uxTextBoxRespuestaD"
        Me.uxTextBoxRespuestaD.Size = New System.Drawing.Size(612, 21)
        Me.uxTextBoxRespuestaD.TabIndex = 14
        '
        'uxLabelRespuestaD
        '
        Me.uxLabelRespuestaD.AutoSize = True
        Me.uxLabelRespuestaD.Location = New System.Drawing.Point(56, 298)
        Me.uxLabelRespuestaD.Name = "uxLabelRespuestaD"
        Me.uxLabelRespuestaD.Size = New System.Drawing.Size(17, 13)
        Me.uxLabelRespuestaD.TabIndex = 13
        Me.uxLabelRespuestaD.Text = "d)"
        '
        'uxCheckBoxCorrectaC
        '
        Me.uxCheckBoxCorrectaC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxCheckBoxCorrectaC.AutoSize = True
        Me.uxCheckBoxCorrectaC.Location = New System.Drawing.Point(706, 262)
        Me.uxCheckBoxCorrectaC.Name = "uxCheckBoxCorrectaC"
        Me.uxCheckBoxCorrectaC.Size = New System.Drawing.Size(15, 14)
        Me.uxCheckBoxCorrectaC.TabIndex = 12
        Me.uxCheckBoxCorrectaC.UseVisualStyleBackColor = True
        '
        'uxTextBoxRespuestaC
        '
        Me.uxTextBoxRespuestaC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxRespuestaC.Location = New System.Drawing.Point(79, 259)
        Me.uxTextBoxRespuestaC.MaxLength = 1000
        Me.uxTextBoxRespuestaC.Name = "uxTextBoxRespuestaC"
        Me.uxTextBoxRespuestaC.Size = New System.Drawing.Size(612, 21)
        Me.uxTextBoxRespuestaC.TabIndex = 11
        '
        'uxLabelRespuestaC
        '
        Me.uxLabelRespuestaC.AutoSize = True
        Me.uxLabelRespuestaC.Location = New System.Drawing.Point(56, 262)
        Me.uxLabelRespuestaC.Name = "uxLabelRespuestaC"
        Me.uxLabelRespuestaC.Size = New System.Drawing.Size(16, 13)
        Me.uxLabelRespuestaC.TabIndex = 10
        Me.uxLabelRespuestaC.Text = "c)"
        '
        'uxCheckBoxCorrectaB
        '
        Me.uxCheckBoxCorrectaB.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxCheckBoxCorrectaB.AutoSize = True
        Me.uxCheckBoxCorrectaB.Location = New System.Drawing.Point(706, 226)
        Me.uxCheckBoxCorrectaB.Name = "uxCheckBoxCorrectaB"
        Me.uxCheckBoxCorrectaB.Size = New System.Drawing.Size(15, 14)
        Me.uxCheckBoxCorrectaB.TabIndex = 9
        Me.uxCheckBoxCorrectaB.UseVisualStyleBackColor = True
        '
        'uxTextBoxRespuestaB
        '
        Me.uxTextBoxRespuestaB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxRespuestaB.Location = New System.Drawing.Point(79, 223)
        Me.uxTextBoxRespuestaB.MaxLength = 1000
        Me.uxTextBoxRespuestaB.Name = "uxTextBoxRespuestaB"
        Me.uxTextBoxRespuestaB.Size = New System.Drawing.Size(612, 21)
        Me.uxTextBoxRespuestaB.TabIndex = 8
        '
        'uxLabelRespuestaB
        '
        Me.uxLabelRespuestaB.AutoSize = True
        Me.uxLabelRespuestaB.Location = New System.Drawing.Point(56, 226)
        Me.uxLabelRespuestaB.Name = "uxLabelRespuestaB"
        Me.uxLabelRespuestaB.Size = New System.Drawing.Size(17, 13)
        Me.uxLabelRespuestaB.TabIndex = 7
        Me.uxLabelRespuestaB.Text = "b)"
        '
        'uxLabelCorrecta
        '
        Me.uxLabelCorrecta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxLabelCorrecta.AutoSize = True
        Me.uxLabelCorrecta.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxLabelCorrecta.Location = New System.Drawing.Point(688, 154)
        Me.uxLabelCorrecta.Name = "uxLabelCorrecta"
        Me.uxLabelCorrecta.Size = New System.Drawing.Size(59, 14)
        Me.uxLabelCorrecta.TabIndex = 3
        Me.uxLabelCorrecta.Text = "Correcta"
        '
        'uxLabelRespuestas
        '
        Me.uxLabelRespuestas.AutoSize = True
        Me.uxLabelRespuestas.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxLabelRespuestas.Location = New System.Drawing.Point(13, 154)
        Me.uxLabelRespuestas.Name = "uxLabelRespuestas"
        Me.uxLabelRespuestas.Size = New System.Drawing.Size(77, 14)
        Me.uxLabelRespuestas.TabIndex = 2
        Me.uxLabelRespuestas.Text = "Respuestas"
        '
        'uxTextBoxPregunta
        '
        Me.uxTextBoxPregunta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxPregunta.Location = New System.Drawing.Point(79, 31)
        Me.uxTextBoxPregunta.MaxLength = 1000
        Me.uxTextBoxPregunta.Multiline = True
        Me.uxTextBoxPregunta.Name = "uxTextBoxPregunta"
        Me.uxTextBoxPregunta.Size = New System.Drawing.Size(670, 89)
        Me.uxTextBoxPregunta.TabIndex = 1
        '
        'uxCheckBoxCorrectaA
        '
        Me.uxCheckBoxCorrectaA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxCheckBoxCorrectaA.AutoSize = True
        Me.uxCheckBoxCorrectaA.Location = New System.Drawing.Point(706, 189)
        Me.uxCheckBoxCorrectaA.Name = "uxCheckBoxCorrectaA"
        Me.uxCheckBoxCorrectaA.Size = New System.Drawing.Size(15, 14)
        Me.uxCheckBoxCorrectaA.TabIndex = 6
        Me.uxCheckBoxCorrectaA.UseVisualStyleBackColor = True
        '
        'uxTextBoxRespuestaA
        '
        Me.uxTextBoxRespuestaA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTextBoxRespuestaA.Location = New System.Drawing.Point(79, 186)
        Me.uxTextBoxRespuestaA.MaxLength = 1000
        Me.uxTextBoxRespuestaA.Name = "uxTextBoxRespuestaA"
        Me.uxTextBoxRespuestaA.Size = New System.Drawing.Size(612, 21)
        Me.uxTextBoxRespuestaA.TabIndex = 5
        '
        'uxLabelRespuestaA
        '
        Me.uxLabelRespuestaA.AutoSize = True
        Me.uxLabelRespuestaA.Location = New System.Drawing.Point(56, 189)
        Me.uxLabelRespuestaA.Name = "uxLabelRespuestaA"
        Me.uxLabelRespuestaA.Size = New System.Drawing.Size(17, 13)
        Me.uxLabelRespuestaA.TabIndex = 4
        Me.uxLabelRespuestaA.Text = "a)"
        '
        'uxLabelPregunta
        '
        Me.uxLabelPregunta.AutoSize = True
        Me.uxLabelPregunta.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxLabelPregunta.Location = New System.Drawing.Point(13, 34)
        Me.uxLabelPregunta.Name = "uxLabelPregunta"
        Me.uxLabelPregunta.Size = New System.Drawing.Size(64, 14)
        Me.uxLabelPregunta.TabIndex = 0
        Me.uxLabelPregunta.Text = "Pregunta"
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
        'PreguntasModiForm
        '
        Me.AcceptButton = Me.uxButtonGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonSalir = Me.uxButtonSalir
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.uxGroupBox)
        Me.Controls.Add(Me.uxButtonGuardar)
        Me.Controls.Add(Me.uxButtonSalir)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "PreguntasModiForm"
        Me.NombreId = "@IdExamenPregunta"
        Me.NombreIdRegistro = "IdExamenPregunta"
        Me.ProcDelete = "up_cf_ExamenesPreguntas_Delete"
        Me.ProcInsert = "up_cf_ExamenesPreguntas_Insert"
        Me.ProcSelect = "up_cf_ExamenesPreguntas_Select"
        Me.ProcUpdate = "up_cf_ExamenesPreguntas_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "MarcarPortapapeles16"
        Me.Text = "Añadir / modificar preguntas"
        ToolTipRow1.Control = Me.uxButtonGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxButtonSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.uxGroupBox.ResumeLayout(False)
        Me.uxGroupBox.PerformLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxButtonSalir As System.Windows.Forms.Button
    Friend WithEvents uxButtonGuardar As System.Windows.Forms.Button
    Friend WithEvents uxGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxTextBoxPregunta As System.Windows.Forms.TextBox
    Friend WithEvents uxCheckBoxCorrectaA As System.Windows.Forms.CheckBox
    Friend WithEvents uxTextBoxRespuestaA As System.Windows.Forms.TextBox
    Friend WithEvents uxLabelRespuestaA As System.Windows.Forms.Label
    Friend WithEvents uxLabelPregunta As System.Windows.Forms.Label
    Friend WithEvents uxLabelRespuestas As System.Windows.Forms.Label
    Friend WithEvents uxLabelCorrecta As System.Windows.Forms.Label
    Friend WithEvents uxCheckBoxCorrectaD As System.Windows.Forms.CheckBox
    Friend WithEvents uxTextBoxRespuestaD As System.Windows.Forms.TextBox
    Friend WithEvents uxLabelRespuestaD As System.Windows.Forms.Label
    Friend WithEvents uxCheckBoxCorrectaC As System.Windows.Forms.CheckBox
    Friend WithEvents uxTextBoxRespuestaC As System.Windows.Forms.TextBox
    Friend WithEvents uxLabelRespuestaC As System.Windows.Forms.Label
    Friend WithEvents uxCheckBoxCorrectaB As System.Windows.Forms.CheckBox
    Friend WithEvents uxTextBoxRespuestaB As System.Windows.Forms.TextBox
    Friend WithEvents uxLabelRespuestaB As System.Windows.Forms.Label


End Class
