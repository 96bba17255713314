<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformesTiposModiForm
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
        Dim uxToolTipGrabar As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim uxToolTipCerrar As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxcmbTipoInforme = New Recursos.LabelCombo()
        Me.uxcmbOrigenImpresion = New Recursos.LabelCombo()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.SuspendLayout()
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(186, 186)
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoInforme)
        Me.uxgbx.Controls.Add(Me.uxcmbOrigenImpresion)
        Me.uxgbx.Location = New System.Drawing.Point(3, 3)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(476, 211)
        Me.uxgbx.TabIndex = 3
        Me.uxgbx.TabStop = False
        Me.uxgbx.Tag = "Hoja16"
        Me.uxgbx.Text = "Datos del informe"
        '
        'uxcmbTipoInforme
        '
        Me.uxcmbTipoInforme.AnadirElementoSinAsignar = True
        Me.uxcmbTipoInforme.AutoCargarDatos = True
        Me.uxcmbTipoInforme.AutoCubrir = False
        Me.uxcmbTipoInforme.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoInforme.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoInforme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoInforme.Estilo = Recursos.LabelBase.EstiloControl.LabelCombo
        Me.uxcmbTipoInforme.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelUsandoTamanio
        Me.uxcmbTipoInforme.FormularioLink = Nothing
        Me.uxcmbTipoInforme.Label.AutoSize = True
        Me.uxcmbTipoInforme.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoInforme.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipoInforme.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoInforme.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoInforme.Label.Size = New System.Drawing.Size(27, 13)
        Me.uxcmbTipoInforme.Label.TabIndex = 0
        Me.uxcmbTipoInforme.Label.Text = "Tipo"
        Me.uxcmbTipoInforme.Location = New System.Drawing.Point(25, 51)
        Me.uxcmbTipoInforme.MargenPanelControles = 4
        Me.uxcmbTipoInforme.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoInforme.MiembroMostrar = "Nombre"
        Me.uxcmbTipoInforme.MiembroValor = "IdTipoInformePropio"
        Me.uxcmbTipoInforme.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoInforme.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.InteractuaConBD
        Me.uxcmbTipoInforme.Name = "uxcmbTipoInforme"
        Me.uxcmbTipoInforme.NombreCampo = "IdTipoInformePropio"
        Me.uxcmbTipoInforme.NombreParametro = "@IdTipoInformePropio"
        Me.uxcmbTipoInforme.ProcSelect = "up_InformesPropiosTipos_Select"
        Me.uxcmbTipoInforme.Size = New System.Drawing.Size(423, 24)
        Me.uxcmbTipoInforme.TabIndex = 8
        '
        'uxcmbOrigenImpresion
        '
        Me.uxcmbOrigenImpresion.AutoCargarDatos = True
        Me.uxcmbOrigenImpresion.AutoCubrir = False
        Me.uxcmbOrigenImpresion.AutoGuardar = False
        Me.uxcmbOrigenImpresion.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbOrigenImpresion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbOrigenImpresion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbOrigenImpresion.Enabled = False
        Me.uxcmbOrigenImpresion.Estilo = Recursos.LabelBase.EstiloControl.LabelCombo
        Me.uxcmbOrigenImpresion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.LabelUsandoTamanio
        Me.uxcmbOrigenImpresion.FormularioLink = Nothing
        Me.uxcmbOrigenImpresion.Label.AutoSize = True
        Me.uxcmbOrigenImpresion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbOrigenImpresion.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbOrigenImpresion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbOrigenImpresion.Label.Name = "uxlblEtiqueta"
        Me.uxcmbOrigenImpresion.Label.Size = New System.Drawing.Size(102, 13)
        Me.uxcmbOrigenImpresion.Label.TabIndex = 0
        Me.uxcmbOrigenImpresion.Label.Text = "Origen de impresión"
        Me.uxcmbOrigenImpresion.Location = New System.Drawing.Point(25, 27)
        Me.uxcmbOrigenImpresion.MargenPanelControles = 4
        Me.uxcmbOrigenImpresion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbOrigenImpresion.MiembroMostrar = "Nombre"
        Me.uxcmbOrigenImpresion.MiembroValor = "IdOrigenImpresion"
        Me.uxcmbOrigenImpresion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbOrigenImpresion.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.InteractuaConBD
        Me.uxcmbOrigenImpresion.Name = "uxcmbOrigenImpresion"
        Me.uxcmbOrigenImpresion.NombreCampo = "IdOrigenImpresion"
        Me.uxcmbOrigenImpresion.NombreParametro = "@IdOrigenImpresion"
        Me.uxcmbOrigenImpresion.ProcSelect = "up_in_OrigenesImpresion_Select"
        Me.uxcmbOrigenImpresion.Size = New System.Drawing.Size(423, 24)
        Me.uxcmbOrigenImpresion.TabIndex = 3
        '
        'InformesTiposModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 232)
        Me.Controls.Add(Me.uxgbx)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        InformacionInformes.CampoEmail = Nothing
        InformacionInformes.CampoIdentificador = Nothing
        InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 250)
        Me.Name = "InformesTiposModiForm"
        Me.NombreId = "@IdInforme"
        Me.NombreIdRegistro = "IdInforme"
        Me.ProcDelete = ""
        Me.ProcInsert = ""
        Me.ProcSelect = "up_In_Informes_OrigenesImpresion_TiposPropios_Select"
        Me.ProcUpdate = "up_In_Informes_OrigenesImpresion_TiposPropios_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Hoja16"
        Me.Text = "Modificar tipo del informe"
        uxToolTipGrabar.Control = Nothing
        uxToolTipGrabar.Texto = "Guarda los cambios realizados."
        uxToolTipCerrar.Control = Nothing
        uxToolTipCerrar.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(uxToolTipGrabar)
        Me.ToolTipColeccion.Add(uxToolTipCerrar)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbOrigenImpresion As Recursos.LabelCombo
    Friend WithEvents uxcmbTipoInforme As Recursos.LabelCombo


End Class
