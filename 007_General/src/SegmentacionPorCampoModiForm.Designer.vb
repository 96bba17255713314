<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SegmentacionPorCampoModiForm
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
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxcmbTipoCampo = New Recursos.LabelCombo
        Me.uxtxtDenominacion = New Recursos.LabelText
        Me.uxcmbTipoIntegrante = New Recursos.LabelCombo
        Me.uxgbxValores = New System.Windows.Forms.GroupBox
        Me.uxfndPropietario = New Recursos.LabelBuscar
        Me.uxbtnEliminar = New System.Windows.Forms.Button
        Me.uxbtnAñadir = New System.Windows.Forms.Button
        Me.uxgrdValores = New System.Windows.Forms.DataGridView
        Me.uxColumnIdSegmentacionPorCampoValor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdSegmentacionPorCampo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnValorId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnValor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.uxgbxValores.SuspendLayout()
        CType(Me.uxgrdValores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(661, 508)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(727, 508)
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
        Me.uxgbx.Controls.Add(Me.uxtxtDenominacion)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoIntegrante)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoCampo)
        Me.uxgbx.Controls.Add(Me.uxgbxValores)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(781, 498)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la segmentación por campo"
        '
        'uxcmbTipoCampo
        '
        Me.uxcmbTipoCampo.AutoCargarDatos = True
        Me.uxcmbTipoCampo.AutoGuardar = False
        Me.uxcmbTipoCampo.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoCampo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoCampo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoCampo.Estilo = Recursos.LabelBase.EstiloControl.OriginalConEtiqueta
        Me.uxcmbTipoCampo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.OriginalConEtiqueta
        Me.uxcmbTipoCampo.FormularioLink = Nothing
        Me.uxcmbTipoCampo.Label.AutoSize = True
        Me.uxcmbTipoCampo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoCampo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoCampo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoCampo.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoCampo.Label.Size = New System.Drawing.Size(40, 13)
        Me.uxcmbTipoCampo.Label.TabIndex = 0
        Me.uxcmbTipoCampo.Label.Text = "Campo"
        Me.uxcmbTipoCampo.Location = New System.Drawing.Point(392, 52)
        Me.uxcmbTipoCampo.MargenPanelControles = -60
        Me.uxcmbTipoCampo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoCampo.MiembroMostrar = "TipoPropietarioCampo"
        Me.uxcmbTipoCampo.MiembroValor = "IdTipoPropietarioCampo"
        Me.uxcmbTipoCampo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoCampo.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.NoMultiple
        Me.uxcmbTipoCampo.Name = "uxcmbTipoCampo"
        Me.uxcmbTipoCampo.NombreCampo = "IdTipoPropietarioCampo"
        Me.uxcmbTipoCampo.NombreParametro = "@IdTipoPropietarioCampo"
        Me.uxcmbTipoCampo.ProcSelect = "up_SegmentacionTiposPropietario_TiposPropietarioCampo_Select"
        Me.uxcmbTipoCampo.SeleccionarSiempre = True
        Me.uxcmbTipoCampo.Size = New System.Drawing.Size(356, 24)
        Me.uxcmbTipoCampo.TabIndex = 2
        '
        'uxtxtDenominacion
        '
        Me.uxtxtDenominacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDenominacion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDenominacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDenominacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDenominacion.Estilo = Recursos.LabelBase.EstiloControl.OriginalConEtiqueta
        Me.uxtxtDenominacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.OriginalConEtiqueta
        Me.uxtxtDenominacion.Formato = Nothing
        Me.uxtxtDenominacion.Label.AutoSize = True
        Me.uxtxtDenominacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDenominacion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDenominacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDenominacion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDenominacion.Label.Size = New System.Drawing.Size(75, 13)
        Me.uxtxtDenominacion.Label.TabIndex = 0
        Me.uxtxtDenominacion.Label.Text = "Denominación"
        Me.uxtxtDenominacion.Location = New System.Drawing.Point(15, 24)
        Me.uxtxtDenominacion.MargenPanelControles = -30
        Me.uxtxtDenominacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDenominacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDenominacion.Name = "uxtxtDenominacion"
        Me.uxtxtDenominacion.NombreCampo = "Denominacion"
        Me.uxtxtDenominacion.NombreParametro = "@Denominacion"
        Me.uxtxtDenominacion.Size = New System.Drawing.Size(733, 24)
        Me.uxtxtDenominacion.TabIndex = 0
        Me.uxtxtDenominacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDenominacion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.SinDatosNumericos
        '
        'uxcmbTipoIntegrante
        '
        Me.uxcmbTipoIntegrante.AutoCargarDatos = True
        Me.uxcmbTipoIntegrante.AutoGuardar = False
        Me.uxcmbTipoIntegrante.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoIntegrante.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoIntegrante.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoIntegrante.Estilo = Recursos.LabelBase.EstiloControl.OriginalConEtiqueta
        Me.uxcmbTipoIntegrante.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.OriginalConEtiqueta
        Me.uxcmbTipoIntegrante.FormularioLink = Nothing
        Me.uxcmbTipoIntegrante.Label.AutoSize = True
        Me.uxcmbTipoIntegrante.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoIntegrante.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoIntegrante.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoIntegrante.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoIntegrante.Label.Size = New System.Drawing.Size(78, 13)
        Me.uxcmbTipoIntegrante.Label.TabIndex = 0
        Me.uxcmbTipoIntegrante.Label.Text = "Tipo integrante"
        Me.uxcmbTipoIntegrante.Location = New System.Drawing.Point(15, 52)
        Me.uxcmbTipoIntegrante.MargenPanelControles = -30
        Me.uxcmbTipoIntegrante.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoIntegrante.MiembroMostrar = "Nombre"
        Me.uxcmbTipoIntegrante.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoIntegrante.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoIntegrante.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.NoMultiple
        Me.uxcmbTipoIntegrante.Name = "uxcmbTipoIntegrante"
        Me.uxcmbTipoIntegrante.NombreCampo = "IdTipoPropietarioSegmentacion"
        Me.uxcmbTipoIntegrante.NombreParametro = "@IdTipoPropietarioSegmentacion"
        Me.uxcmbTipoIntegrante.ProcSelect = "up_SegmentacionTiposPropietario_Select"
        Me.uxcmbTipoIntegrante.SeleccionarSiempre = True
        Me.uxcmbTipoIntegrante.Size = New System.Drawing.Size(356, 24)
        Me.uxcmbTipoIntegrante.TabIndex = 1
        Me.uxcmbTipoIntegrante.UsarComboEscribe = True
        '
        'uxgbxValores
        '
        Me.uxgbxValores.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxValores.Controls.Add(Me.uxfndPropietario)
        Me.uxgbxValores.Controls.Add(Me.uxgrdValores)
        Me.uxgbxValores.Controls.Add(Me.uxbtnAñadir)
        Me.uxgbxValores.Controls.Add(Me.uxbtnEliminar)
        Me.uxgbxValores.Location = New System.Drawing.Point(8, 79)
        Me.uxgbxValores.Name = "uxgbxValores"
        Me.uxgbxValores.Size = New System.Drawing.Size(766, 413)
        Me.uxgbxValores.TabIndex = 2
        Me.uxgbxValores.TabStop = False
        Me.uxgbxValores.Text = "Valores"
        '
        'uxfndPropietario
        '
        Me.uxfndPropietario.AnchoListBox = 0
        Me.uxfndPropietario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndPropietario.AutoCubrir = False
        Me.uxfndPropietario.AutoGuardar = False
        Me.uxfndPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario.Buscador = True
        Me.uxfndPropietario.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.SelectImportanteAnadido
        Me.uxfndPropietario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndPropietario.ControlEnlazado = Nothing
        Me.uxfndPropietario.DataTable = Nothing
        Me.uxfndPropietario.Estilo = Recursos.LabelBase.EstiloControl.OriginalConEtiqueta
        Me.uxfndPropietario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.OriginalConEtiqueta
        Me.uxfndPropietario.Habilitado = True
        Me.uxfndPropietario.IgnorarAcentos = False
        Me.uxfndPropietario.Label.AutoSize = True
        Me.uxfndPropietario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndPropietario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndPropietario.Label.Name = "uxlblEtiqueta"
        Me.uxfndPropietario.Label.Size = New System.Drawing.Size(31, 13)
        Me.uxfndPropietario.Label.TabIndex = 0
        Me.uxfndPropietario.Label.Text = "Valor"
        Me.uxfndPropietario.Location = New System.Drawing.Point(7, 17)
        Me.uxfndPropietario.MargenPanelControles = -30
        Me.uxfndPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndPropietario.MiembroFiltrar = Nothing
        Me.uxfndPropietario.MiembroMostrar = Nothing
        Me.uxfndPropietario.MiembroValor = Nothing
        Me.uxfndPropietario.MiembroValorSecundario = Nothing
        Me.uxfndPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndPropietario.Name = "uxfndPropietario"
        Me.uxfndPropietario.NombreCampo = Nothing
        Me.uxfndPropietario.NombreCampoMostrar = Nothing
        Me.uxfndPropietario.NombreParametro = Nothing
        Me.uxfndPropietario.NombreParametroFiltrado = Nothing
        Me.uxfndPropietario.ProcSelect = Nothing
        Me.uxfndPropietario.Size = New System.Drawing.Size(724, 24)
        Me.uxfndPropietario.TabIndex = 0
        Me.uxfndPropietario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndPropietario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.SinDatosNumericos
        '
        'uxbtnEliminar
        '
        Me.uxbtnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminar.Location = New System.Drawing.Point(737, 71)
        Me.uxbtnEliminar.Name = "uxbtnEliminar"
        Me.uxbtnEliminar.Size = New System.Drawing.Size(23, 21)
        Me.uxbtnEliminar.TabIndex = 3
        Me.uxbtnEliminar.Tag = "CheckNo16"
        Me.uxbtnEliminar.UseVisualStyleBackColor = True
        '
        'uxbtnAñadir
        '
        Me.uxbtnAñadir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadir.Location = New System.Drawing.Point(737, 44)
        Me.uxbtnAñadir.Name = "uxbtnAñadir"
        Me.uxbtnAñadir.Size = New System.Drawing.Size(23, 21)
        Me.uxbtnAñadir.TabIndex = 2
        Me.uxbtnAñadir.Tag = "Anadir16"
        Me.uxbtnAñadir.UseVisualStyleBackColor = True
        '
        'uxgrdValores
        '
        Me.uxgrdValores.AllowUserToAddRows = False
        Me.uxgrdValores.AllowUserToDeleteRows = False
        Me.uxgrdValores.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdValores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdValores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdSegmentacionPorCampoValor, Me.uxColumnIdSegmentacionPorCampo, Me.uxColumnValorId, Me.uxColumnValor})
        Me.uxgrdValores.Location = New System.Drawing.Point(7, 44)
        Me.uxgrdValores.Name = "uxgrdValores"
        Me.uxgrdValores.ReadOnly = True
        Me.uxgrdValores.RowHeadersWidth = 22
        Me.uxgrdValores.Size = New System.Drawing.Size(724, 363)
        Me.uxgrdValores.TabIndex = 1
        '
        'uxColumnIdSegmentacionPorCampoValor
        '
        Me.uxColumnIdSegmentacionPorCampoValor.DataPropertyName = "IdSegmentacionPorCampoValor"
        Me.uxColumnIdSegmentacionPorCampoValor.HeaderText = "IdSegmentacionPorCampoValor"
        Me.uxColumnIdSegmentacionPorCampoValor.Name = "uxColumnIdSegmentacionPorCampoValor"
        Me.uxColumnIdSegmentacionPorCampoValor.ReadOnly = True
        Me.uxColumnIdSegmentacionPorCampoValor.Visible = False
        '
        'uxColumnIdSegmentacionPorCampo
        '
        Me.uxColumnIdSegmentacionPorCampo.DataPropertyName = "IdSegmentacionPorCampo"
        Me.uxColumnIdSegmentacionPorCampo.HeaderText = "IdSegmentacionPorCampo"
        Me.uxColumnIdSegmentacionPorCampo.Name = "uxColumnIdSegmentacionPorCampo"
        Me.uxColumnIdSegmentacionPorCampo.ReadOnly = True
        Me.uxColumnIdSegmentacionPorCampo.Visible = False
        '
        'uxColumnValorId
        '
        Me.uxColumnValorId.DataPropertyName = "ValorId"
        Me.uxColumnValorId.HeaderText = "ValorId"
        Me.uxColumnValorId.Name = "uxColumnValorId"
        Me.uxColumnValorId.ReadOnly = True
        Me.uxColumnValorId.Visible = False
        '
        'uxColumnValor
        '
        Me.uxColumnValor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnValor.DataPropertyName = "Valor"
        Me.uxColumnValor.HeaderText = "Valor"
        Me.uxColumnValor.Name = "uxColumnValor"
        Me.uxColumnValor.ReadOnly = True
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
        'SegmentacionPorCampoModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(792, 573)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "SegmentacionPorCampoModiForm"
        Me.NombreId = "@IdSegmentacionPorCampo"
        Me.NombreIdRegistro = "IdSegmentacionPorCampo"
        Me.ProcDelete = "up_SegmentacionPorCampo_Delete"
        Me.ProcInsert = "up_SegmentacionPorCampo_Insert"
        Me.ProcSelect = "up_SegmentacionPorCampo_Select"
        Me.ProcUpdate = "up_SegmentacionPorCampo_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "CheckBoxes16"
        Me.Text = "Añadir / modificar segmentación por campo"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbxValores.ResumeLayout(False)
        CType(Me.uxgrdValores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbTipoIntegrante As Recursos.LabelCombo
    Friend WithEvents uxtxtDenominacion As Recursos.LabelText
    Friend WithEvents uxgbxValores As System.Windows.Forms.GroupBox
    Friend WithEvents uxfndPropietario As Recursos.LabelBuscar
    Friend WithEvents uxgrdValores As System.Windows.Forms.DataGridView
    Friend WithEvents uxbtnAñadir As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminar As System.Windows.Forms.Button
    Friend WithEvents uxcmbTipoCampo As Recursos.LabelCombo
    Friend WithEvents uxColumnIdSegmentacionPorCampoValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdSegmentacionPorCampo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnValorId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnValor As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
