<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConversionesModiForm
    Inherits Recursos.Comun.ControlUX.IntecoFormModi20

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
        Me.uxtxtFactorConversion = New Recursos.LabelText
        Me.uxtxtFactorConversionInverso = New Recursos.LabelText
        Me.uxcmbUnidadInicial = New Recursos.LabelCombo
        Me.uxcmbUnidadFinal = New Recursos.LabelCombo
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
        Me.uxbtnGuardar.Location = New System.Drawing.Point(355, 204)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(421, 204)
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
        Me.uxgbx.Controls.Add(Me.uxtxtFactorConversion)
        Me.uxgbx.Controls.Add(Me.uxtxtFactorConversionInverso)
        Me.uxgbx.Controls.Add(Me.uxcmbUnidadInicial)
        Me.uxgbx.Controls.Add(Me.uxcmbUnidadFinal)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(475, 229)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la conversión"
        '
        'uxtxtFactorConversion
        '
        Me.uxtxtFactorConversion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtFactorConversion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtFactorConversion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtFactorConversion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtFactorConversion.Decimales = 10
        Me.uxtxtFactorConversion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtFactorConversion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtFactorConversion.Formato = Nothing
        Me.uxtxtFactorConversion.ForzarCero = True
        Me.uxtxtFactorConversion.Label.AutoSize = True
        Me.uxtxtFactorConversion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtFactorConversion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtFactorConversion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtFactorConversion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtFactorConversion.Label.Size = New System.Drawing.Size(24, 13)
        Me.uxtxtFactorConversion.Label.TabIndex = 0
        Me.uxtxtFactorConversion.Label.Text = "son"
        Me.uxtxtFactorConversion.Location = New System.Drawing.Point(21, 71)
        Me.uxtxtFactorConversion.MargenPanelControles = -80
        Me.uxtxtFactorConversion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtFactorConversion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtFactorConversion.Name = "uxtxtFactorConversion"
        Me.uxtxtFactorConversion.NombreCampo = "FactorConversion"
        Me.uxtxtFactorConversion.NombreParametro = "@FactorConversion"
        Me.uxtxtFactorConversion.Size = New System.Drawing.Size(301, 24)
        Me.uxtxtFactorConversion.TabIndex = 1
        Me.uxtxtFactorConversion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtFactorConversion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Numero_Decimal
        '
        'uxtxtFactorConversionInverso
        '
        Me.uxtxtFactorConversionInverso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtFactorConversionInverso.AutoGuardar = False
        Me.uxtxtFactorConversionInverso.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtFactorConversionInverso.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtFactorConversionInverso.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtFactorConversionInverso.Decimales = 10
        Me.uxtxtFactorConversionInverso.Enabled = False
        Me.uxtxtFactorConversionInverso.Estilo = Recursos.LabelBase.EstiloControl.Leer
        Me.uxtxtFactorConversionInverso.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtFactorConversionInverso.Formato = Nothing
        Me.uxtxtFactorConversionInverso.ForzarCero = True
        Me.uxtxtFactorConversionInverso.Label.AutoSize = True
        Me.uxtxtFactorConversionInverso.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtFactorConversionInverso.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtFactorConversionInverso.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtFactorConversionInverso.Label.Name = "uxlblEtiqueta"
        Me.uxtxtFactorConversionInverso.Label.Size = New System.Drawing.Size(97, 13)
        Me.uxtxtFactorConversionInverso.Label.TabIndex = 0
        Me.uxtxtFactorConversionInverso.Label.Text = "Conversión inversa"
        Me.uxtxtFactorConversionInverso.Location = New System.Drawing.Point(51, 128)
        Me.uxtxtFactorConversionInverso.MargenPanelControles = 0
        Me.uxtxtFactorConversionInverso.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtFactorConversionInverso.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtFactorConversionInverso.Name = "uxtxtFactorConversionInverso"
        Me.uxtxtFactorConversionInverso.NombreCampo = "FactorConversionInverso"
        Me.uxtxtFactorConversionInverso.NombreParametro = Nothing
        Me.uxtxtFactorConversionInverso.Size = New System.Drawing.Size(271, 43)
        Me.uxtxtFactorConversionInverso.TabIndex = 3
        Me.uxtxtFactorConversionInverso.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxtxtFactorConversionInverso.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Numero_Decimal
        '
        'uxcmbUnidadInicial
        '
        Me.uxcmbUnidadInicial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbUnidadInicial.AutoCargarDatos = True
        Me.uxcmbUnidadInicial.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbUnidadInicial.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbUnidadInicial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbUnidadInicial.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbUnidadInicial.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbUnidadInicial.Label.AutoSize = True
        Me.uxcmbUnidadInicial.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbUnidadInicial.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbUnidadInicial.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbUnidadInicial.Label.Name = "uxlblEtiqueta"
        Me.uxcmbUnidadInicial.Label.Size = New System.Drawing.Size(13, 13)
        Me.uxcmbUnidadInicial.Label.TabIndex = 0
        Me.uxcmbUnidadInicial.Label.Text = "1"
        Me.uxcmbUnidadInicial.Location = New System.Drawing.Point(21, 38)
        Me.uxcmbUnidadInicial.MargenPanelControles = -80
        Me.uxcmbUnidadInicial.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbUnidadInicial.MiembroMostrar = "Nombre"
        Me.uxcmbUnidadInicial.MiembroValor = "IdUnidadMedida"
        Me.uxcmbUnidadInicial.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbUnidadInicial.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Clave
        Me.uxcmbUnidadInicial.Name = "uxcmbUnidadInicial"
        Me.uxcmbUnidadInicial.NombreCampo = "IdUnidadMedidaInicial"
        Me.uxcmbUnidadInicial.NombreParametro = "@IdUnidadMedidaInicial"
        Me.uxcmbUnidadInicial.ProcSelect = "up_UnidadesMedida_Select"
        Me.uxcmbUnidadInicial.Size = New System.Drawing.Size(419, 24)
        Me.uxcmbUnidadInicial.TabIndex = 0
        Me.uxcmbUnidadInicial.UsarComboEscribe = True
        '
        'uxcmbUnidadFinal
        '
        Me.uxcmbUnidadFinal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbUnidadFinal.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbUnidadFinal.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbUnidadFinal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbUnidadFinal.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbUnidadFinal.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbUnidadFinal.Label.AutoSize = True
        Me.uxcmbUnidadFinal.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbUnidadFinal.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbUnidadFinal.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbUnidadFinal.Label.Name = "uxlblEtiqueta"
        Me.uxcmbUnidadFinal.Label.Size = New System.Drawing.Size(104, 13)
        Me.uxcmbUnidadFinal.Label.TabIndex = 0
        Me.uxcmbUnidadFinal.Label.Text = "(Nombre descriptivo)"
        Me.uxcmbUnidadFinal.Location = New System.Drawing.Point(51, 104)
        Me.uxcmbUnidadFinal.MargenPanelControles = -110
        Me.uxcmbUnidadFinal.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbUnidadFinal.MiembroMostrar = "Nombre"
        Me.uxcmbUnidadFinal.MiembroValor = "IdUnidadMedida"
        Me.uxcmbUnidadFinal.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbUnidadFinal.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Clave
        Me.uxcmbUnidadFinal.Name = "uxcmbUnidadFinal"
        Me.uxcmbUnidadFinal.NombreCampo = "IdUnidadMedidaFinal"
        Me.uxcmbUnidadFinal.NombreParametro = "@IdUnidadMedidaFinal"
        Me.uxcmbUnidadFinal.ProcSelect = "up_UnidadesMedida_Select"
        Me.uxcmbUnidadFinal.Size = New System.Drawing.Size(389, 24)
        Me.uxcmbUnidadFinal.TabIndex = 2
        Me.uxcmbUnidadFinal.UsarComboEscribe = True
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
        'ConversionesModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(486, 262)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ConversionesModiForm"
        Me.NombreId = "@IdConversion"
        Me.NombreIdRegistro = "IdConversion"
        Me.ProcDelete = "up_Conversiones_Delete"
        Me.ProcInsert = "up_Conversiones_Insert"
        Me.ProcSelect = "up_Conversiones_Select"
        Me.ProcUpdate = "up_Conversiones_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Refrescar16"
        Me.Text = "Añadir / modificar conversión"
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
    Protected WithEvents uxcmbUnidadInicial As Recursos.LabelCombo
    Protected WithEvents uxcmbUnidadFinal As Recursos.LabelCombo
    Protected WithEvents uxtxtFactorConversionInverso As Recursos.LabelText
    Protected WithEvents uxtxtFactorConversion As Recursos.LabelText

End Class
