<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContabilidadAnaliticaCuentasContablesModiForm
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
        Dim enlace1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim enlace2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxcmbEjercicio = New Recursos.LabelCombo
        Me.uxcmbSociedad = New General.LabelComboSociedad
        Me.uxtxtDescripcion = New Recursos.LabelText
        Me.uxtxtNombre = New Recursos.LabelText
        Me.uxtxtCodigoCuenta = New Recursos.LabelText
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
        Me.uxbtnGuardar.Location = New System.Drawing.Point(461, 304)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(527, 304)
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
        Me.uxgbx.Controls.Add(Me.uxcmbEjercicio)
        Me.uxgbx.Controls.Add(Me.uxcmbSociedad)
        Me.uxgbx.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Controls.Add(Me.uxtxtCodigoCuenta)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(581, 294)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la cuenta contable"
        '
        'uxcmbEjercicio
        '
        Me.uxcmbEjercicio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbEjercicio.AutoCargarDatos = True
        Me.uxcmbEjercicio.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEjercicio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbEjercicio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbEjercicio.Estilo = Recursos.LabelBase.EstiloControl.Sencillo
        Me.uxcmbEjercicio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Auto
        Me.uxcmbEjercicio.Label.AutoSize = True
        Me.uxcmbEjercicio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEjercicio.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbEjercicio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbEjercicio.Label.Name = "uxlblEtiqueta"
        Me.uxcmbEjercicio.Label.Size = New System.Drawing.Size(46, 13)
        Me.uxcmbEjercicio.Label.TabIndex = 0
        Me.uxcmbEjercicio.Label.Text = "Ejercicio"
        Me.uxcmbEjercicio.Location = New System.Drawing.Point(12, 46)
        Me.uxcmbEjercicio.MargenPanelControles = -35
        Me.uxcmbEjercicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbEjercicio.MiembroMostrar = "DescripcionEjercicio"
        Me.uxcmbEjercicio.MiembroValor = "IdEjercicio"
        Me.uxcmbEjercicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbEjercicio.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Rapida
        Me.uxcmbEjercicio.Name = "uxcmbEjercicio"
        Me.uxcmbEjercicio.NombreCampo = "IdEjercicio"
        Me.uxcmbEjercicio.NombreParametro = "@IdEjercicio"
        Me.uxcmbEjercicio.ProcSelect = "up_cb_Ejercicios_Select"
        Me.uxcmbEjercicio.Size = New System.Drawing.Size(556, 24)
        Me.uxcmbEjercicio.TabIndex = 6
        '
        'uxcmbSociedad
        '
        Me.uxcmbSociedad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbSociedad.AutoGuardar = False
        Me.uxcmbSociedad.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSociedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSociedad.Estilo = Recursos.LabelBase.EstiloControl.Sencillo
        Me.uxcmbSociedad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Auto
        Me.uxcmbSociedad.Label.AutoSize = True
        Me.uxcmbSociedad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbSociedad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSociedad.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSociedad.Label.Size = New System.Drawing.Size(50, 13)
        Me.uxcmbSociedad.Label.TabIndex = 0
        Me.uxcmbSociedad.Label.Text = "Sociedad"
        Me.uxcmbSociedad.Location = New System.Drawing.Point(12, 17)
        Me.uxcmbSociedad.MargenPanelControles = -35
        Me.uxcmbSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSociedad.MiembroMostrar = Nothing
        Me.uxcmbSociedad.MiembroValor = Nothing
        Me.uxcmbSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSociedad.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Rapida
        Me.uxcmbSociedad.Name = "uxcmbSociedad"
        Me.uxcmbSociedad.NombreCampo = Nothing
        Me.uxcmbSociedad.NombreParametro = Nothing
        Me.uxcmbSociedad.ProcSelect = Nothing
        Me.uxcmbSociedad.Size = New System.Drawing.Size(556, 24)
        Me.uxcmbSociedad.TabIndex = 5
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcion.Estilo = Recursos.LabelBase.EstiloControl.Sencillo
        Me.uxtxtDescripcion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Auto
        Me.uxtxtDescripcion.Formato = Nothing
        Me.uxtxtDescripcion.Label.AutoSize = True
        Me.uxtxtDescripcion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDescripcion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcion.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxtxtDescripcion.Label.TabIndex = 0
        Me.uxtxtDescripcion.Label.Text = "Descripción"
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(12, 133)
        Me.uxtxtDescripcion.MargenPanelControles = -35
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Multiline = True
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = "Descripcion"
        Me.uxtxtDescripcion.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(556, 158)
        Me.uxtxtDescripcion.TabIndex = 9
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        Me.uxtxtDescripcion.UtilizarCorrectorOrtografico = True
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.Sencillo
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Auto
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(12, 104)
        Me.uxtxtNombre.MargenPanelControles = -35
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(556, 24)
        Me.uxtxtNombre.TabIndex = 8
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        Me.uxtxtNombre.UtilizarCorrectorOrtografico = True
        '
        'uxtxtCodigoCuenta
        '
        Me.uxtxtCodigoCuenta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCodigoCuenta.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoCuenta.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoCuenta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoCuenta.Decimales = 0
        Me.uxtxtCodigoCuenta.Estilo = Recursos.LabelBase.EstiloControl.Sencillo
        Me.uxtxtCodigoCuenta.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Auto
        Me.uxtxtCodigoCuenta.Formato = Nothing
        Me.uxtxtCodigoCuenta.Label.AutoSize = True
        Me.uxtxtCodigoCuenta.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoCuenta.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoCuenta.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoCuenta.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigoCuenta.Label.Size = New System.Drawing.Size(40, 13)
        Me.uxtxtCodigoCuenta.Label.TabIndex = 0
        Me.uxtxtCodigoCuenta.Label.Text = "Código"
        Me.uxtxtCodigoCuenta.Location = New System.Drawing.Point(12, 75)
        Me.uxtxtCodigoCuenta.MargenPanelControles = -35
        Me.uxtxtCodigoCuenta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoCuenta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoCuenta.Name = "uxtxtCodigoCuenta"
        Me.uxtxtCodigoCuenta.NombreCampo = "CodigoCuenta"
        Me.uxtxtCodigoCuenta.NombreParametro = "@CodigoCuenta"
        Me.uxtxtCodigoCuenta.Size = New System.Drawing.Size(556, 24)
        Me.uxtxtCodigoCuenta.TabIndex = 7
        Me.uxtxtCodigoCuenta.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoCuenta.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        Me.uxtxtCodigoCuenta.ValorMinimo = 0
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
        'ContabilidadAnaliticaCuentasContablesModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(592, 366)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ContabilidadCuentasContablesAnaliticaModiForm"
        Me.NombreId = "@IdCuentaContableAnalitica"
        Me.NombreIdRegistro = "IdCuentaContableAnalitica"
        Me.ProcDelete = "up_cb_CuentasContablesAnalitica_Delete"
        Me.ProcInsert = "up_cb_CuentasContablesAnalitica_Insert"
        Me.ProcSelect = "up_cb_CuentasContablesAnalitica_Select"
        Me.ProcUpdate = "up_cb_CuentasContablesAnalitica_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "BlocLapiz16"
        Me.Text = "Añadir / modificar cuenta contable analítica"
        enlace1.Control = Me.uxbtnGuardar
        enlace1.Texto = "Guarda los cambios realizados."
        enlace2.Control = Me.uxbtnSalir
        enlace2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(enlace1)
        Me.ToolTipColeccion.Add(enlace2)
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
    Friend WithEvents uxcmbEjercicio As Recursos.LabelCombo
    Friend WithEvents uxcmbSociedad As General.LabelComboSociedad
    Friend WithEvents uxtxtDescripcion As Recursos.LabelText
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxtxtCodigoCuenta As Recursos.LabelText
End Class
