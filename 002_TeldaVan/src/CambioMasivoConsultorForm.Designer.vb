<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CambioMasivoConsultorForm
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
        Me.LabelCombo2 = New Recursos.LabelCombo
        Me.Label1 = New System.Windows.Forms.Label
        Me.uxlblAviso = New System.Windows.Forms.Label
        Me.LabelCombo1 = New Recursos.LabelCombo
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
        Me.uxbtnGuardar.Location = New System.Drawing.Point(374, 203)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(440, 203)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.LabelCombo2)
        Me.uxgbx.Controls.Add(Me.Label1)
        Me.uxgbx.Controls.Add(Me.uxlblAviso)
        Me.uxgbx.Controls.Add(Me.LabelCombo1)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(494, 193)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Tag = "CheckSiAlternar"
        Me.uxgbx.Text = "Datos"
        '
        'LabelCombo2
        '
        Me.LabelCombo2.AutoCargarDatos = True
        Me.LabelCombo2.BackColor = System.Drawing.Color.Transparent
        Me.LabelCombo2.ColorFoco = System.Drawing.Color.LightCyan
        Me.LabelCombo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.LabelCombo2.Estilo = Recursos.LabelBase.EstiloControl.NORMAL
        Me.LabelCombo2.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.NORMAL
        Me.LabelCombo2.FormularioLink = Nothing
        Me.LabelCombo2.Label.AutoSize = True
        Me.LabelCombo2.Label.BackColor = System.Drawing.Color.Transparent
        Me.LabelCombo2.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LabelCombo2.Label.Location = New System.Drawing.Point(0, 3)
        Me.LabelCombo2.Label.Name = "uxlblEtiqueta"
        Me.LabelCombo2.Label.Size = New System.Drawing.Size(86, 13)
        Me.LabelCombo2.Label.TabIndex = 0
        Me.LabelCombo2.Label.Text = "Consultor nuevo"
        Me.LabelCombo2.Location = New System.Drawing.Point(30, 84)
        Me.LabelCombo2.MargenPanelControles = 0
        Me.LabelCombo2.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelCombo2.MiembroMostrar = "NombreCompleto"
        Me.LabelCombo2.MiembroValor = "idpersonal"
        Me.LabelCombo2.MinimumSize = New System.Drawing.Size(0, 24)
        Me.LabelCombo2.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.TODOS
        Me.LabelCombo2.Name = "LabelCombo2"
        Me.LabelCombo2.NombreCampo = Nothing
        Me.LabelCombo2.NombreParametro = Nothing
        Me.LabelCombo2.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@Consultor", "1"))
        Me.LabelCombo2.ProcSelect = "up_fx_Personal_Select_Formulario"
        Me.LabelCombo2.SeleccionarSiempre = True
        Me.LabelCombo2.Size = New System.Drawing.Size(434, 24)
        Me.LabelCombo2.TabIndex = 4
        Me.LabelCombo2.UsarComboEscribe = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(149, 155)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 3
        '
        'uxlblAviso
        '
        Me.uxlblAviso.AutoSize = True
        Me.uxlblAviso.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.uxlblAviso.Location = New System.Drawing.Point(11, 153)
        Me.uxlblAviso.Name = "uxlblAviso"
        Me.uxlblAviso.Size = New System.Drawing.Size(132, 17)
        Me.uxlblAviso.TabIndex = 2
        Me.uxlblAviso.Text = "Registros afectados:"
        '
        'LabelCombo1
        '
        Me.LabelCombo1.AutoCargarDatos = True
        Me.LabelCombo1.BackColor = System.Drawing.Color.Transparent
        Me.LabelCombo1.ColorFoco = System.Drawing.Color.LightCyan
        Me.LabelCombo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.LabelCombo1.Estilo = Recursos.LabelBase.EstiloControl.NORMAL
        Me.LabelCombo1.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.NORMAL
        Me.LabelCombo1.FormularioLink = Nothing
        Me.LabelCombo1.Label.AutoSize = True
        Me.LabelCombo1.Label.BackColor = System.Drawing.Color.Transparent
        Me.LabelCombo1.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LabelCombo1.Label.Location = New System.Drawing.Point(0, 3)
        Me.LabelCombo1.Label.Name = "uxlblEtiqueta"
        Me.LabelCombo1.Label.Size = New System.Drawing.Size(85, 13)
        Me.LabelCombo1.Label.TabIndex = 0
        Me.LabelCombo1.Label.Text = "Consultor actual"
        Me.LabelCombo1.Location = New System.Drawing.Point(31, 29)
        Me.LabelCombo1.MargenPanelControles = 0
        Me.LabelCombo1.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelCombo1.MiembroMostrar = "NombreCompleto"
        Me.LabelCombo1.MiembroValor = "idpersonal"
        Me.LabelCombo1.MinimumSize = New System.Drawing.Size(0, 24)
        Me.LabelCombo1.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.TODOS
        Me.LabelCombo1.Name = "LabelCombo1"
        Me.LabelCombo1.NombreCampo = Nothing
        Me.LabelCombo1.NombreParametro = Nothing
        Me.LabelCombo1.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@Consultor", "1"))
        Me.LabelCombo1.ProcSelect = "up_fx_Personal_Select_Formulario"
        Me.LabelCombo1.SeleccionarSiempre = True
        Me.LabelCombo1.Size = New System.Drawing.Size(434, 24)
        Me.LabelCombo1.TabIndex = 0
        Me.LabelCombo1.UsarComboEscribe = True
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
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'CambioMasivoConsultorForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoCubrir = False
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(505, 261)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "CambioMasivoConsultorForm"
        Me.NombreId = "@IdPrueba"
        Me.NombreIdRegistro = "IdPrueba"
        Me.ProcDelete = "up_fx_Prueba_Delete"
        Me.ProcInsert = "up_fx_Prueba_Insert"
        Me.ProcSelect = "up_fx_Prueba_Select"
        Me.ProcUpdate = "up_fx_Prueba_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "GruposModificar16"
        Me.Text = "Cambio de consultor"
        Me.TipoAccesoDatos = Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.NINGUNO
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbx.PerformLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents uxlblAviso As System.Windows.Forms.Label
    Friend WithEvents LabelCombo1 As Recursos.LabelCombo
    Friend WithEvents LabelCombo2 As Recursos.LabelCombo
End Class
