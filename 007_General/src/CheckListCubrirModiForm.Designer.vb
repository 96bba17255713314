<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CheckListCubrirModiForm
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
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxcmbTipoValor = New Recursos.LabelCombo
        Me.uxpnlAreas = New System.Windows.Forms.Panel
        Me.uxtxtNotas = New Recursos.LabelText
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxpnlAreas.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(877, 672)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(943, 672)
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
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(186, 186)
        '
        'uxcmbTipoValor
        '
        Me.uxcmbTipoValor.AnadirElementoSinAsignar = True
        Me.uxcmbTipoValor.AutoCargarDatos = True
        Me.uxcmbTipoValor.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoValor.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoValor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoValor.Estilo = Recursos.LabelBase.EstiloControl.Estandar
        Me.uxcmbTipoValor.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Estandar
        Me.uxcmbTipoValor.FormularioLink = Nothing
        Me.uxcmbTipoValor.Label.AutoSize = True
        Me.uxcmbTipoValor.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoValor.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoValor.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoValor.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoValor.Label.Size = New System.Drawing.Size(104, 13)
        Me.uxcmbTipoValor.Label.TabIndex = 0
        Me.uxcmbTipoValor.Label.Text = "(Nombre descriptivo)"
        Me.uxcmbTipoValor.Location = New System.Drawing.Point(88, 111)
        Me.uxcmbTipoValor.MargenPanelControles = -110
        Me.uxcmbTipoValor.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoValor.MiembroMostrar = "Nombre"
        Me.uxcmbTipoValor.MiembroValor = "IdTipo"
        Me.uxcmbTipoValor.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoValor.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Manual
        Me.uxcmbTipoValor.Name = "uxcmbTipoValor"
        Me.uxcmbTipoValor.NombreCampo = "IdTipo"
        Me.uxcmbTipoValor.NombreParametro = "@IdTipo"
        Me.uxcmbTipoValor.ParametrosSelect.Add(New SqlClient.SqlParameter("@IdTipoDefinicion", SqlDbType.Int, 2, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "16"))
        Me.uxcmbTipoValor.ProcSelect = "up_Tiposcerrados_SeLect"
        Me.uxcmbTipoValor.Size = New System.Drawing.Size(250, 24)
        Me.uxcmbTipoValor.TabIndex = 3
        Me.uxcmbTipoValor.Visible = False
        '
        'uxpnlAreas
        '
        Me.uxpnlAreas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxpnlAreas.AutoScroll = True
        Me.uxpnlAreas.Controls.Add(Me.uxtxtNotas)
        Me.uxpnlAreas.Controls.Add(Me.uxcmbTipoValor)
        Me.uxpnlAreas.Location = New System.Drawing.Point(9, 7)
        Me.uxpnlAreas.Name = "uxpnlAreas"
        Me.uxpnlAreas.Size = New System.Drawing.Size(994, 659)
        Me.uxpnlAreas.TabIndex = 4
        '
        'uxtxtNotas
        '
        Me.uxtxtNotas.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxtxtNotas.AutoCubrir = False
        Me.uxtxtNotas.AutoGuardar = False
        Me.uxtxtNotas.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNotas.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNotas.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNotas.Estilo = Recursos.LabelBase.EstiloControl.Estandar
        Me.uxtxtNotas.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Estandar
        Me.uxtxtNotas.Formato = Nothing
        Me.uxtxtNotas.Label.AutoSize = True
        Me.uxtxtNotas.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNotas.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNotas.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNotas.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNotas.Label.Size = New System.Drawing.Size(0, 13)
        Me.uxtxtNotas.Label.TabIndex = 0
        Me.uxtxtNotas.Location = New System.Drawing.Point(275, 317)
        Me.uxtxtNotas.MargenPanelControles = -110
        Me.uxtxtNotas.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNotas.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNotas.Multiline = True
        Me.uxtxtNotas.Name = "uxtxtNotas"
        Me.uxtxtNotas.NombreCampo = "IdentificadorCurso"
        Me.uxtxtNotas.NombreParametro = ""
        Me.uxtxtNotas.Size = New System.Drawing.Size(444, 24)
        Me.uxtxtNotas.TabIndex = 4
        Me.uxtxtNotas.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNotas.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        Me.uxtxtNotas.Visible = False
        '
        'CheckListCubrirModiForm
        '
        Me.AutoCubrir = False
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.uxpnlAreas)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "CheckListCubrirModiForm"
        Me.NombreId = "@IdCheckList"
        Me.NombreIdRegistro = "IdCheckList"
        Me.ProcDelete = "up_fx_Prueba_Delete"
        Me.ProcInsert = "up_MCL_Respuestas_Insert"
        Me.ProcSelect = "up_MCL_Preguntas_Select_ChecklistPropietario"
        Me.ProcUpdate = "up_MCL_Respuestas_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "BlocLapiz16"
        Me.Text = "Cubrir checklist"
        Me.TipoAccesoDatos = Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.Completo
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxpnlAreas.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxpnlAreas As System.Windows.Forms.Panel
    Friend WithEvents uxcmbTipoValor As Recursos.LabelCombo
    Friend WithEvents uxtxtNotas As Recursos.LabelText

End Class
