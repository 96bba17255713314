<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformesPersonalizadosModiForm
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
        Dim Row1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim Row2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxlblConexion2 = New System.Windows.Forms.Label
        Me.uxlblConexion1 = New System.Windows.Forms.Label
        Me.uxcmbPermitePaginacion = New Recursos.LabelCombo
        Me.uxcmbTipoDato = New Recursos.LabelCombo
        Me.uxcmbOrigenImpresion = New Recursos.LabelCombo
        Me.uxtxtDescripcion = New Recursos.LabelText
        Me.uxbtnSeleccionarInforme = New System.Windows.Forms.Button
        Me.uxtxtInforme = New Recursos.LabelText
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxlblConexion2)
        Me.uxgbx.Controls.Add(Me.uxlblConexion1)
        Me.uxgbx.Controls.Add(Me.uxcmbPermitePaginacion)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoDato)
        Me.uxgbx.Controls.Add(Me.uxcmbOrigenImpresion)
        Me.uxgbx.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgbx.Controls.Add(Me.uxbtnSeleccionarInforme)
        Me.uxgbx.Controls.Add(Me.uxtxtInforme)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(473, 241)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del informe personalizado"
        '
        'uxlblConexion2
        '
        Me.uxlblConexion2.AutoSize = True
        Me.uxlblConexion2.ForeColor = System.Drawing.Color.Green
        Me.uxlblConexion2.Location = New System.Drawing.Point(22, 211)
        Me.uxlblConexion2.Name = "uxlblConexion2"
        Me.uxlblConexion2.Size = New System.Drawing.Size(30, 13)
        Me.uxlblConexion2.TabIndex = 7
        Me.uxlblConexion2.Text = "odbc"
        '
        'uxlblConexion1
        '
        Me.uxlblConexion1.AutoSize = True
        Me.uxlblConexion1.Location = New System.Drawing.Point(22, 192)
        Me.uxlblConexion1.Name = "uxlblConexion1"
        Me.uxlblConexion1.Size = New System.Drawing.Size(274, 13)
        Me.uxlblConexion1.TabIndex = 6
        Me.uxlblConexion1.Text = "El informe deberá estar configurado para usar la ODBC:"
        '
        'uxcmbPermitePaginacion
        '
        Me.uxcmbPermitePaginacion.AutoGuardar = False
        Me.uxcmbPermitePaginacion.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPermitePaginacion.CargarConSiNo = True
        Me.uxcmbPermitePaginacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPermitePaginacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbPermitePaginacion.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxcmbPermitePaginacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Automatica
        Me.uxcmbPermitePaginacion.FormularioLink = Nothing
        '
        'uxcmbPermitePaginacion.Label
        '
        Me.uxcmbPermitePaginacion.Label.AutoSize = True
        Me.uxcmbPermitePaginacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPermitePaginacion.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbPermitePaginacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPermitePaginacion.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPermitePaginacion.Label.Size = New System.Drawing.Size(97, 13)
        Me.uxcmbPermitePaginacion.Label.TabIndex = 0
        Me.uxcmbPermitePaginacion.Label.Text = "Permite paginación"
        Me.uxcmbPermitePaginacion.Location = New System.Drawing.Point(25, 143)
        Me.uxcmbPermitePaginacion.MargenPanelControles = 4
        Me.uxcmbPermitePaginacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPermitePaginacion.MiembroMostrar = "Nombre"
        Me.uxcmbPermitePaginacion.MiembroValor = "IdTipoDato"
        Me.uxcmbPermitePaginacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPermitePaginacion.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.SeleccionFijo
        Me.uxcmbPermitePaginacion.Name = "uxcmbPermitePaginacion"
        Me.uxcmbPermitePaginacion.NombreCampo = "PermitePaginacion"
        Me.uxcmbPermitePaginacion.NombreParametro = "@PermitePaginacion"
        Me.uxcmbPermitePaginacion.ProcSelect = "up_in_TiposDato_Select"
        Me.uxcmbPermitePaginacion.Size = New System.Drawing.Size(169, 24)
        Me.uxcmbPermitePaginacion.TabIndex = 5
        '
        'uxcmbTipoDato
        '
        Me.uxcmbTipoDato.AnadirElementoSinAsignar = True
        Me.uxcmbTipoDato.AutoCubrir = False
        Me.uxcmbTipoDato.AutoGuardar = False
        Me.uxcmbTipoDato.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoDato.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoDato.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoDato.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxcmbTipoDato.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Automatica
        Me.uxcmbTipoDato.FormularioLink = Nothing
        '
        'uxcmbTipoDato.Label
        '
        Me.uxcmbTipoDato.Label.AutoSize = True
        Me.uxcmbTipoDato.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoDato.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipoDato.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoDato.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoDato.Label.Size = New System.Drawing.Size(67, 13)
        Me.uxcmbTipoDato.Label.TabIndex = 0
        Me.uxcmbTipoDato.Label.Text = "Tipo de dato"
        Me.uxcmbTipoDato.Location = New System.Drawing.Point(25, 119)
        Me.uxcmbTipoDato.MargenPanelControles = 4
        Me.uxcmbTipoDato.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoDato.MiembroMostrar = "Nombre"
        Me.uxcmbTipoDato.MiembroValor = "IdTipoDato"
        Me.uxcmbTipoDato.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoDato.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.SeleccionFijo
        Me.uxcmbTipoDato.Name = "uxcmbTipoDato"
        Me.uxcmbTipoDato.NombreCampo = "IdTipoDato"
        Me.uxcmbTipoDato.NombreParametro = "@IdTipoDato"
        Me.uxcmbTipoDato.ProcSelect = "up_in_TiposDato_Select"
        Me.uxcmbTipoDato.Size = New System.Drawing.Size(423, 24)
        Me.uxcmbTipoDato.TabIndex = 4
        '
        'uxcmbOrigenImpresion
        '
        Me.uxcmbOrigenImpresion.AutoCubrir = False
        Me.uxcmbOrigenImpresion.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbOrigenImpresion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbOrigenImpresion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbOrigenImpresion.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxcmbOrigenImpresion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Automatica
        Me.uxcmbOrigenImpresion.FormularioLink = Nothing
        '
        'uxcmbOrigenImpresion.Label
        '
        Me.uxcmbOrigenImpresion.Label.AutoSize = True
        Me.uxcmbOrigenImpresion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbOrigenImpresion.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbOrigenImpresion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbOrigenImpresion.Label.Name = "uxlblEtiqueta"
        Me.uxcmbOrigenImpresion.Label.Size = New System.Drawing.Size(102, 13)
        Me.uxcmbOrigenImpresion.Label.TabIndex = 0
        Me.uxcmbOrigenImpresion.Label.Text = "Origen de impresión"
        Me.uxcmbOrigenImpresion.Location = New System.Drawing.Point(25, 95)
        Me.uxcmbOrigenImpresion.MargenPanelControles = 4
        Me.uxcmbOrigenImpresion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbOrigenImpresion.MiembroMostrar = "Nombre"
        Me.uxcmbOrigenImpresion.MiembroValor = "IdOrigenImpresion"
        Me.uxcmbOrigenImpresion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbOrigenImpresion.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.SeleccionFijo
        Me.uxcmbOrigenImpresion.Name = "uxcmbOrigenImpresion"
        Me.uxcmbOrigenImpresion.NombreCampo = "IdOrigenImpresion"
        Me.uxcmbOrigenImpresion.NombreParametro = "@IdOrigenImpresion"
        Me.uxcmbOrigenImpresion.ProcSelect = "up_in_OrigenesImpresion_Select"
        Me.uxcmbOrigenImpresion.Size = New System.Drawing.Size(423, 24)
        Me.uxcmbOrigenImpresion.TabIndex = 3
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcion.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtDescripcion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Automatica
        Me.uxtxtDescripcion.Formato = Nothing
        '
        'uxtxtDescripcion.Label
        '
        Me.uxtxtDescripcion.Label.AutoSize = True
        Me.uxtxtDescripcion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDescripcion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcion.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxtxtDescripcion.Label.TabIndex = 0
        Me.uxtxtDescripcion.Label.Text = "Descripción"
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(25, 70)
        Me.uxtxtDescripcion.MargenPanelControles = 5
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = "Descripcion"
        Me.uxtxtDescripcion.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(423, 24)
        Me.uxtxtDescripcion.TabIndex = 2
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxbtnSeleccionarInforme
        '
        Me.uxbtnSeleccionarInforme.Location = New System.Drawing.Point(421, 46)
        Me.uxbtnSeleccionarInforme.Name = "uxbtnSeleccionarInforme"
        Me.uxbtnSeleccionarInforme.Size = New System.Drawing.Size(27, 23)
        Me.uxbtnSeleccionarInforme.TabIndex = 1
        Me.uxbtnSeleccionarInforme.Text = "..."
        Me.uxbtnSeleccionarInforme.UseVisualStyleBackColor = True
        '
        'uxtxtInforme
        '
        Me.uxtxtInforme.AutoGuardar = False
        Me.uxtxtInforme.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtInforme.Bloqueado = True
        Me.uxtxtInforme.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtInforme.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtInforme.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxtxtInforme.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Automatica
        Me.uxtxtInforme.Formato = Nothing
        '
        'uxtxtInforme.Label
        '
        Me.uxtxtInforme.Label.AutoSize = True
        Me.uxtxtInforme.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtInforme.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtInforme.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtInforme.Label.Name = "uxlblEtiqueta"
        Me.uxtxtInforme.Label.Size = New System.Drawing.Size(42, 13)
        Me.uxtxtInforme.Label.TabIndex = 0
        Me.uxtxtInforme.Label.Text = "Informe"
        Me.uxtxtInforme.Location = New System.Drawing.Point(25, 46)
        Me.uxtxtInforme.MargenPanelControles = 5
        Me.uxtxtInforme.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtInforme.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtInforme.Name = "uxtxtInforme"
        Me.uxtxtInforme.NombreCampo = "Nombre"
        Me.uxtxtInforme.NombreParametro = "@Nombre"
        Me.uxtxtInforme.Size = New System.Drawing.Size(395, 24)
        Me.uxtxtInforme.TabIndex = 0
        Me.uxtxtInforme.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtInforme.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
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
        'InformesPersonalizadosModiForm
        '
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 278)
        Me.Controls.Add(Me.uxgbx)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 250)
        Me.Name = "InformesPersonalizadosModiForm"
        Me.NombreId = "@IdInforme"
        Me.NombreIdRegistro = "IdInforme"
        Me.OcultarOpciones = True
        Me.ProcDelete = ""
        Me.ProcInsert = "up_in_Informes_Insert"
        Me.ProcSelect = "up_in_Informes_Select"
        Me.ProcUpdate = "up_in_Informes_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Hoja16"
        Me.Text = "Añadir / modificar informe personalizado"
        Row1.Control = Nothing
        Row1.Texto = "Guarda los cambios realizados."
        Row2.Control = Nothing
        Row2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(Row1)
        Me.ToolTipColeccion.Add(Row2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbx.PerformLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtDescripcion As Recursos.LabelText
    Friend WithEvents uxbtnSeleccionarInforme As System.Windows.Forms.Button
    Friend WithEvents uxtxtInforme As Recursos.LabelText
    Friend WithEvents uxcmbTipoDato As Recursos.LabelCombo
    Friend WithEvents uxcmbOrigenImpresion As Recursos.LabelCombo
    Friend WithEvents uxcmbPermitePaginacion As Recursos.LabelCombo
    Friend WithEvents uxlblConexion1 As System.Windows.Forms.Label
    Friend WithEvents uxlblConexion2 As System.Windows.Forms.Label
End Class
