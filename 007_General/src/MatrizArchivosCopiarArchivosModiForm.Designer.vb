<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MatrizArchivosCopiarArchivosModiForm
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
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxcmbMatrizOrigen = New Recursos.LabelCombo()
        Me.uxcmbMatrizDestino = New Recursos.LabelCombo()
        Me.uxcmbIntegranteOrigen = New Recursos.LabelCombo()
        Me.uxcmbIntegranteDestino = New Recursos.LabelCombo()
        Me.uxgbxTiposArchivo = New System.Windows.Forms.GroupBox()
        Me.uxgrd = New System.Windows.Forms.DataGridView()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxColumnCopiar = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.uxColumnCopiarMotivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdMatrizArchivoTipoArchivoOrigen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdMatrizArchivoTipoArchivoDestino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTipoArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.uxgbxTiposArchivo.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(885, 674)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(951, 674)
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
        Me.uxgbx.Controls.Add(Me.uxcmbMatrizOrigen)
        Me.uxgbx.Controls.Add(Me.uxcmbMatrizDestino)
        Me.uxgbx.Controls.Add(Me.uxcmbIntegranteOrigen)
        Me.uxgbx.Controls.Add(Me.uxcmbIntegranteDestino)
        Me.uxgbx.Controls.Add(Me.uxgbxTiposArchivo)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(1005, 700)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la copia"
        '
        'uxcmbMatrizOrigen
        '
        Me.uxcmbMatrizOrigen.AutoCubrir = False
        Me.uxcmbMatrizOrigen.AutoGuardar = False
        Me.uxcmbMatrizOrigen.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMatrizOrigen.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbMatrizOrigen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbMatrizOrigen.Estilo = Recursos.LabelBase.EstiloControl.Texto
        Me.uxcmbMatrizOrigen.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Arriba
        Me.uxcmbMatrizOrigen.FormularioLink = Nothing
        Me.uxcmbMatrizOrigen.Label.AutoSize = True
        Me.uxcmbMatrizOrigen.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMatrizOrigen.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbMatrizOrigen.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbMatrizOrigen.Label.Name = "uxlblEtiqueta"
        Me.uxcmbMatrizOrigen.Label.Size = New System.Drawing.Size(67, 13)
        Me.uxcmbMatrizOrigen.Label.TabIndex = 0
        Me.uxcmbMatrizOrigen.Label.Text = "Matriz origen"
        Me.uxcmbMatrizOrigen.Location = New System.Drawing.Point(20, 23)
        Me.uxcmbMatrizOrigen.MargenPanelControles = -10
        Me.uxcmbMatrizOrigen.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbMatrizOrigen.MiembroMostrar = "Nombre"
        Me.uxcmbMatrizOrigen.MiembroValor = "IdMatrizArchivo"
        Me.uxcmbMatrizOrigen.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbMatrizOrigen.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbMatrizOrigen.Name = "uxcmbMatrizOrigen"
        Me.uxcmbMatrizOrigen.NombreCampo = "IdMatrizArchivo"
        Me.uxcmbMatrizOrigen.NombreParametro = "@IdMatrizArchivo"
        Me.uxcmbMatrizOrigen.ProcSelect = "up_MatrizArchivos_Select_Corto"
        Me.uxcmbMatrizOrigen.Size = New System.Drawing.Size(936, 24)
        Me.uxcmbMatrizOrigen.TabIndex = 0
        Me.uxcmbMatrizOrigen.UsarComboEscribe = True
        '
        'uxcmbMatrizDestino
        '
        Me.uxcmbMatrizDestino.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbMatrizDestino.AutoCubrir = False
        Me.uxcmbMatrizDestino.AutoGuardar = False
        Me.uxcmbMatrizDestino.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMatrizDestino.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbMatrizDestino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbMatrizDestino.Estilo = Recursos.LabelBase.EstiloControl.Texto
        Me.uxcmbMatrizDestino.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Arriba
        Me.uxcmbMatrizDestino.FormularioLink = Nothing
        Me.uxcmbMatrizDestino.Label.AutoSize = True
        Me.uxcmbMatrizDestino.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbMatrizDestino.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbMatrizDestino.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbMatrizDestino.Label.Name = "uxlblEtiqueta"
        Me.uxcmbMatrizDestino.Label.Size = New System.Drawing.Size(72, 13)
        Me.uxcmbMatrizDestino.Label.TabIndex = 0
        Me.uxcmbMatrizDestino.Label.Text = "Matriz destino"
        Me.uxcmbMatrizDestino.Location = New System.Drawing.Point(20, 91)
        Me.uxcmbMatrizDestino.MargenPanelControles = -10
        Me.uxcmbMatrizDestino.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbMatrizDestino.MiembroMostrar = "Nombre"
        Me.uxcmbMatrizDestino.MiembroValor = "IdMatrizArchivo"
        Me.uxcmbMatrizDestino.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbMatrizDestino.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbMatrizDestino.Name = "uxcmbMatrizDestino"
        Me.uxcmbMatrizDestino.NombreCampo = "IdMatrizArchivo"
        Me.uxcmbMatrizDestino.NombreParametro = "@IdMatrizArchivo"
        Me.uxcmbMatrizDestino.ProcSelect = "up_MatrizArchivos_Select_Corto"
        Me.uxcmbMatrizDestino.Size = New System.Drawing.Size(936, 24)
        Me.uxcmbMatrizDestino.TabIndex = 1
        Me.uxcmbMatrizDestino.UsarComboEscribe = True
        '
        'uxcmbIntegranteOrigen
        '
        Me.uxcmbIntegranteOrigen.AutoCubrir = False
        Me.uxcmbIntegranteOrigen.AutoGuardar = False
        Me.uxcmbIntegranteOrigen.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIntegranteOrigen.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbIntegranteOrigen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbIntegranteOrigen.Estilo = Recursos.LabelBase.EstiloControl.Texto
        Me.uxcmbIntegranteOrigen.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Arriba
        Me.uxcmbIntegranteOrigen.FormularioLink = Nothing
        Me.uxcmbIntegranteOrigen.Label.AutoSize = True
        Me.uxcmbIntegranteOrigen.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIntegranteOrigen.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbIntegranteOrigen.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbIntegranteOrigen.Label.Name = "uxlblEtiqueta"
        Me.uxcmbIntegranteOrigen.Label.Size = New System.Drawing.Size(87, 13)
        Me.uxcmbIntegranteOrigen.Label.TabIndex = 0
        Me.uxcmbIntegranteOrigen.Label.Text = "Integrante origen"
        Me.uxcmbIntegranteOrigen.Location = New System.Drawing.Point(20, 49)
        Me.uxcmbIntegranteOrigen.MargenPanelControles = -10
        Me.uxcmbIntegranteOrigen.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbIntegranteOrigen.MiembroMostrar = "Propietario"
        Me.uxcmbIntegranteOrigen.MiembroValor = "IdMatrizArchivoIntegrante"
        Me.uxcmbIntegranteOrigen.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbIntegranteOrigen.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbIntegranteOrigen.Name = "uxcmbIntegranteOrigen"
        Me.uxcmbIntegranteOrigen.NombreCampo = "IdMatrizArchivo"
        Me.uxcmbIntegranteOrigen.NombreParametro = "@IdMatrizArchivo"
        Me.uxcmbIntegranteOrigen.ProcSelect = "up_MatrizArchivosIntegrantes_Select"
        Me.uxcmbIntegranteOrigen.Size = New System.Drawing.Size(936, 24)
        Me.uxcmbIntegranteOrigen.TabIndex = 2
        Me.uxcmbIntegranteOrigen.UsarComboEscribe = True
        '
        'uxcmbIntegranteDestino
        '
        Me.uxcmbIntegranteDestino.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbIntegranteDestino.AutoCubrir = False
        Me.uxcmbIntegranteDestino.AutoGuardar = False
        Me.uxcmbIntegranteDestino.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIntegranteDestino.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbIntegranteDestino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbIntegranteDestino.Estilo = Recursos.LabelBase.EstiloControl.Texto
        Me.uxcmbIntegranteDestino.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Arriba
        Me.uxcmbIntegranteDestino.FormularioLink = Nothing
        Me.uxcmbIntegranteDestino.Label.AutoSize = True
        Me.uxcmbIntegranteDestino.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIntegranteDestino.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbIntegranteDestino.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbIntegranteDestino.Label.Name = "uxlblEtiqueta"
        Me.uxcmbIntegranteDestino.Label.Size = New System.Drawing.Size(92, 13)
        Me.uxcmbIntegranteDestino.Label.TabIndex = 0
        Me.uxcmbIntegranteDestino.Label.Text = "Integrante destino"
        Me.uxcmbIntegranteDestino.Location = New System.Drawing.Point(20, 117)
        Me.uxcmbIntegranteDestino.MargenPanelControles = -10
        Me.uxcmbIntegranteDestino.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbIntegranteDestino.MiembroMostrar = "Propietario"
        Me.uxcmbIntegranteDestino.MiembroValor = "IdMatrizArchivoIntegrante"
        Me.uxcmbIntegranteDestino.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbIntegranteDestino.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbIntegranteDestino.Name = "uxcmbIntegranteDestino"
        Me.uxcmbIntegranteDestino.NombreCampo = "IdMatrizArchivo"
        Me.uxcmbIntegranteDestino.NombreParametro = "@IdMatrizArchivo"
        Me.uxcmbIntegranteDestino.ProcSelect = "up_MatrizArchivosIntegrantes_Select"
        Me.uxcmbIntegranteDestino.Size = New System.Drawing.Size(936, 24)
        Me.uxcmbIntegranteDestino.TabIndex = 3
        Me.uxcmbIntegranteDestino.UsarComboEscribe = True
        '
        'uxgbxTiposArchivo
        '
        Me.uxgbxTiposArchivo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxTiposArchivo.Controls.Add(Me.uxgrd)
        Me.uxgbxTiposArchivo.Location = New System.Drawing.Point(6, 155)
        Me.uxgbxTiposArchivo.Name = "uxgbxTiposArchivo"
        Me.uxgbxTiposArchivo.Size = New System.Drawing.Size(993, 539)
        Me.uxgbxTiposArchivo.TabIndex = 4
        Me.uxgbxTiposArchivo.TabStop = False
        Me.uxgbxTiposArchivo.Text = "Tipos de archivo"
        '
        'uxgrd
        '
        Me.uxgrd.AllowUserToAddRows = False
        Me.uxgrd.AllowUserToDeleteRows = False
        Me.uxgrd.AllowUserToResizeRows = False
        Me.uxgrd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnCopiar, Me.uxColumnCopiarMotivo, Me.uxColumnIdMatrizArchivoTipoArchivoOrigen, Me.uxColumnIdMatrizArchivoTipoArchivoDestino, Me.uxColumnIdTipoArchivo, Me.uxColumnTipoArchivo})
        Me.uxgrd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(3, 17)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.RowHeadersWidth = 23
        Me.uxgrd.Size = New System.Drawing.Size(987, 519)
        Me.uxgrd.TabIndex = 0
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
        Me.uxMenuGrid.ModificandoDataSource = False
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxColumnCopiar
        '
        Me.uxColumnCopiar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCopiar.DataPropertyName = "Copiar"
        Me.uxColumnCopiar.HeaderText = "Copiar"
        Me.uxColumnCopiar.Name = "uxColumnCopiar"
        Me.uxColumnCopiar.ReadOnly = True
        Me.uxColumnCopiar.ThreeState = True
        Me.uxColumnCopiar.Width = 50
        '
        'uxColumnCopiarMotivo
        '
        Me.uxColumnCopiarMotivo.DataPropertyName = "CopiarMotivo"
        Me.uxColumnCopiarMotivo.HeaderText = "CopiarMotivo"
        Me.uxColumnCopiarMotivo.Name = "uxColumnCopiarMotivo"
        Me.uxColumnCopiarMotivo.Visible = False
        '
        'uxColumnIdMatrizArchivoTipoArchivoOrigen
        '
        Me.uxColumnIdMatrizArchivoTipoArchivoOrigen.DataPropertyName = "IdMatrizArchivoTipoArchivoOrigen"
        Me.uxColumnIdMatrizArchivoTipoArchivoOrigen.HeaderText = "IdMatrizArchivoTipoArchivoOrigen"
        Me.uxColumnIdMatrizArchivoTipoArchivoOrigen.Name = "uxColumnIdMatrizArchivoTipoArchivoOrigen"
        Me.uxColumnIdMatrizArchivoTipoArchivoOrigen.Visible = False
        '
        'uxColumnIdMatrizArchivoTipoArchivoDestino
        '
        Me.uxColumnIdMatrizArchivoTipoArchivoDestino.DataPropertyName = "IdMatrizArchivoTipoArchivoDestino"
        Me.uxColumnIdMatrizArchivoTipoArchivoDestino.HeaderText = "IdMatrizArchivoTipoArchivoDestino"
        Me.uxColumnIdMatrizArchivoTipoArchivoDestino.Name = "uxColumnIdMatrizArchivoTipoArchivoDestino"
        Me.uxColumnIdMatrizArchivoTipoArchivoDestino.Visible = False
        '
        'uxColumnIdTipoArchivo
        '
        Me.uxColumnIdTipoArchivo.DataPropertyName = "IdTipoArchivo"
        Me.uxColumnIdTipoArchivo.HeaderText = "IdTipoArchivo"
        Me.uxColumnIdTipoArchivo.Name = "uxColumnIdTipoArchivo"
        Me.uxColumnIdTipoArchivo.Visible = False
        '
        'uxColumnTipoArchivo
        '
        Me.uxColumnTipoArchivo.DataPropertyName = "TipoArchivo"
        Me.uxColumnTipoArchivo.HeaderText = "Tipo archivo"
        Me.uxColumnTipoArchivo.Name = "uxColumnTipoArchivo"
        Me.uxColumnTipoArchivo.ReadOnly = True
        Me.uxColumnTipoArchivo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnTipoArchivo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnTipoArchivo.Width = 672
        '
        'MatrizArchivosCopiarArchivosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoCubrir = False
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "MatrizArchivosCopiarArchivosModiForm"
        Me.NombreId = "@IdPrueba"
        Me.NombreIdRegistro = "IdPrueba"
        Me.ProcDelete = "up_fx_Prueba_Delete"
        Me.ProcInsert = "up_fx_Prueba_Insert"
        Me.ProcSelect = "up_fx_Prueba_Select"
        Me.ProcUpdate = "up_fx_Prueba_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "CarpetaRojaVarios16"
        Me.Text = "Copiar archivos de matriz de integrantes"
        Me.TipoAccesoDatos = Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.Personalizado
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbxTiposArchivo.ResumeLayout(False)
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbMatrizOrigen As Recursos.LabelCombo
    Friend WithEvents uxgbxTiposArchivo As System.Windows.Forms.GroupBox
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxcmbMatrizDestino As Recursos.LabelCombo
    Friend WithEvents uxcmbIntegranteOrigen As Recursos.LabelCombo
    Friend WithEvents uxcmbIntegranteDestino As Recursos.LabelCombo
    Friend WithEvents uxColumnCopiar As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents uxColumnCopiarMotivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdMatrizArchivoTipoArchivoOrigen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdMatrizArchivoTipoArchivoDestino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
