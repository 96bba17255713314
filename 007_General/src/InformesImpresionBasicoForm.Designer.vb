Imports Recursos
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class InformesImpresionBasicoForm
    Inherits Recursos.Comun.ControlUX.GalvaraForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.uxbtnConfiguracion = New System.Windows.Forms.Button()
        Me.uxbtnPonerPredeterminado = New System.Windows.Forms.Button()
        Me.uxgrdInformes = New System.Windows.Forms.DataGridView()
        Me.uxbtnActualizar = New System.Windows.Forms.Button()
        Me.uxbtnVisualizar = New System.Windows.Forms.Button()
        Me.uxbtnImprimir = New System.Windows.Forms.Button()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnEnviarEmail = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxpnl = New System.Windows.Forms.Panel()
        Me.uxPictureboxIcono = New System.Windows.Forms.PictureBox()
        Me.uxlblTitulo = New System.Windows.Forms.Label()
        Me.uxcmbImpresoras = New ComboBoxI()
        Me.uxColumnImprimir = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIcono = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnConfigurarInforme = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnIdInforme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaActualizacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnVersion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPermitePaginacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPermitePaginacionTexto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoImpresion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPersonalizado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPersonalizadoTexto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPredeterminado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPredeterminadoTexto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnComprimido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFuncionExterna = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnEnsamblado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnClase = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFuncion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnEjecucionPosteriorGeneracion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnGeneracionDatosEnvioCorreo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFormularioConfiguracion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnImpresora = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnInformePropio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.uxgrdInformes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxpnl.SuspendLayout()
        CType(Me.uxPictureboxIcono, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnConfiguracion
        '
        Me.uxbtnConfiguracion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnConfiguracion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.uxbtnConfiguracion.Location = New System.Drawing.Point(511, 229)
        Me.uxbtnConfiguracion.Name = "uxbtnConfiguracion"
        Me.uxbtnConfiguracion.Size = New System.Drawing.Size(106, 30)
        Me.uxbtnConfiguracion.TabIndex = 6
        Me.uxbtnConfiguracion.Tag = "Varios16"
        Me.uxbtnConfiguracion.Text = "Config."
        Me.uxbtnConfiguracion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uxbtnConfiguracion.UseVisualStyleBackColor = True
        Me.uxbtnConfiguracion.Visible = False
        '
        'uxbtnPonerPredeterminado
        '
        Me.uxbtnPonerPredeterminado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnPonerPredeterminado.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.uxbtnPonerPredeterminado.Location = New System.Drawing.Point(511, 193)
        Me.uxbtnPonerPredeterminado.Name = "uxbtnPonerPredeterminado"
        Me.uxbtnPonerPredeterminado.Size = New System.Drawing.Size(106, 30)
        Me.uxbtnPonerPredeterminado.TabIndex = 8
        Me.uxbtnPonerPredeterminado.Tag = "Check16"
        Me.uxbtnPonerPredeterminado.Text = "Predeterminar"
        Me.uxbtnPonerPredeterminado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uxbtnPonerPredeterminado.UseVisualStyleBackColor = True
        '
        'uxgrdInformes
        '
        Me.uxgrdInformes.AllowUserToAddRows = False
        Me.uxgrdInformes.AllowUserToDeleteRows = False
        Me.uxgrdInformes.AllowUserToResizeRows = False
        Me.uxgrdInformes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdInformes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdInformes.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdInformes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdInformes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnImprimir, Me.uxColumnIcono, Me.uxColumnConfigurarInforme, Me.uxColumnIdInforme, Me.uxColumnNombre, Me.uxColumnDescripcion, Me.uxColumnFechaActualizacion, Me.uxColumnVersion, Me.uxColumnPermitePaginacion, Me.uxColumnPermitePaginacionTexto, Me.uxColumnTipoImpresion, Me.uxColumnPersonalizado, Me.uxColumnPersonalizadoTexto, Me.uxColumnPredeterminado, Me.uxColumnPredeterminadoTexto, Me.uxColumnComprimido, Me.uxColumnFuncionExterna, Me.uxColumnEnsamblado, Me.uxColumnClase, Me.uxColumnFuncion, Me.uxColumnEjecucionPosteriorGeneracion, Me.uxColumnGeneracionDatosEnvioCorreo, Me.uxColumnFormularioConfiguracion, Me.uxColumnImpresora, Me.uxColumnTipo, Me.uxColumnInformePropio})
        Me.uxgrdInformes.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdInformes.Location = New System.Drawing.Point(11, 49)
        Me.uxgrdInformes.Name = "uxgrdInformes"
        Me.uxgrdInformes.ReadOnly = True
        Me.uxgrdInformes.RowHeadersVisible = False
        Me.uxgrdInformes.RowHeadersWidth = 20
        Me.uxgrdInformes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.uxgrdInformes.Size = New System.Drawing.Size(494, 222)
        Me.uxgrdInformes.TabIndex = 1
        '
        'uxbtnActualizar
        '
        Me.uxbtnActualizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxbtnActualizar.Location = New System.Drawing.Point(11, 275)
        Me.uxbtnActualizar.Name = "uxbtnActualizar"
        Me.uxbtnActualizar.Size = New System.Drawing.Size(106, 30)
        Me.uxbtnActualizar.TabIndex = 7
        Me.uxbtnActualizar.Tag = "Refrescar16"
        Me.uxbtnActualizar.Text = "Actualizar"
        Me.uxbtnActualizar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uxbtnActualizar.UseVisualStyleBackColor = True
        '
        'uxbtnVisualizar
        '
        Me.uxbtnVisualizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnVisualizar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.uxbtnVisualizar.Location = New System.Drawing.Point(511, 49)
        Me.uxbtnVisualizar.Name = "uxbtnVisualizar"
        Me.uxbtnVisualizar.Size = New System.Drawing.Size(106, 30)
        Me.uxbtnVisualizar.TabIndex = 2
        Me.uxbtnVisualizar.Tag = "HojaLupa16"
        Me.uxbtnVisualizar.Text = "Visualizar"
        Me.uxbtnVisualizar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uxbtnVisualizar.UseVisualStyleBackColor = True
        '
        'uxbtnImprimir
        '
        Me.uxbtnImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.uxbtnImprimir.Location = New System.Drawing.Point(511, 85)
        Me.uxbtnImprimir.Name = "uxbtnImprimir"
        Me.uxbtnImprimir.Size = New System.Drawing.Size(106, 30)
        Me.uxbtnImprimir.TabIndex = 3
        Me.uxbtnImprimir.Tag = "Imprimir16"
        Me.uxbtnImprimir.Text = "Imprimir"
        Me.uxbtnImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uxbtnImprimir.UseVisualStyleBackColor = True
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.uxbtnGuardar.Location = New System.Drawing.Point(511, 121)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(106, 30)
        Me.uxbtnGuardar.TabIndex = 4
        Me.uxbtnGuardar.Tag = "Guardar16"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        '
        'uxbtnEnviarEmail
        '
        Me.uxbtnEnviarEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEnviarEmail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.uxbtnEnviarEmail.Location = New System.Drawing.Point(511, 157)
        Me.uxbtnEnviarEmail.Name = "uxbtnEnviarEmail"
        Me.uxbtnEnviarEmail.Size = New System.Drawing.Size(106, 30)
        Me.uxbtnEnviarEmail.TabIndex = 5
        Me.uxbtnEnviarEmail.Tag = "Outlook16"
        Me.uxbtnEnviarEmail.Text = "Enviar e-mail"
        Me.uxbtnEnviarEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uxbtnEnviarEmail.UseVisualStyleBackColor = True
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.uxbtnSalir.Location = New System.Drawing.Point(511, 275)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(106, 30)
        Me.uxbtnSalir.TabIndex = 9
        Me.uxbtnSalir.Tag = "Salir16"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxpnl
        '
        Me.uxpnl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpnl.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.uxpnl.Controls.Add(Me.uxcmbImpresoras)
        Me.uxpnl.Controls.Add(Me.uxPictureboxIcono)
        Me.uxpnl.Controls.Add(Me.uxbtnPonerPredeterminado)
        Me.uxpnl.Controls.Add(Me.uxbtnActualizar)
        Me.uxpnl.Controls.Add(Me.uxlblTitulo)
        Me.uxpnl.Controls.Add(Me.uxbtnConfiguracion)
        Me.uxpnl.Controls.Add(Me.uxbtnSalir)
        Me.uxpnl.Controls.Add(Me.uxgrdInformes)
        Me.uxpnl.Controls.Add(Me.uxbtnEnviarEmail)
        Me.uxpnl.Controls.Add(Me.uxbtnVisualizar)
        Me.uxpnl.Controls.Add(Me.uxbtnGuardar)
        Me.uxpnl.Controls.Add(Me.uxbtnImprimir)
        Me.uxpnl.Location = New System.Drawing.Point(1, 1)
        Me.uxpnl.Name = "uxpnl"
        Me.uxpnl.Size = New System.Drawing.Size(620, 307)
        Me.uxpnl.TabIndex = 0
        '
        'uxPictureboxIcono
        '
        Me.uxPictureboxIcono.BackColor = System.Drawing.Color.Transparent
        Me.uxPictureboxIcono.Location = New System.Drawing.Point(11, 11)
        Me.uxPictureboxIcono.Name = "uxPictureboxIcono"
        Me.uxPictureboxIcono.Size = New System.Drawing.Size(32, 32)
        Me.uxPictureboxIcono.TabIndex = 30
        Me.uxPictureboxIcono.TabStop = False
        '
        'uxlblTitulo
        '
        Me.uxlblTitulo.AutoSize = True
        Me.uxlblTitulo.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxlblTitulo.Location = New System.Drawing.Point(49, 21)
        Me.uxlblTitulo.Name = "uxlblTitulo"
        Me.uxlblTitulo.Size = New System.Drawing.Size(180, 22)
        Me.uxlblTitulo.TabIndex = 0
        Me.uxlblTitulo.Text = "Listado de Informes"
        '
        'uxcmbImpresoras
        '
        Me.uxcmbImpresoras.ColorFoco = System.Drawing.SystemColors.Window
        Me.uxcmbImpresoras.FormattingEnabled = True
        Me.uxcmbImpresoras.Location = New System.Drawing.Point(267, 121)
        Me.uxcmbImpresoras.MiembroMostrar = Nothing
        Me.uxcmbImpresoras.MiembroValor = Nothing
        Me.uxcmbImpresoras.Name = "uxcmbImpresoras"
        Me.uxcmbImpresoras.ProcSelect = Nothing
        Me.uxcmbImpresoras.Size = New System.Drawing.Size(80, 21)
        Me.uxcmbImpresoras.TabIndex = 31
        Me.uxcmbImpresoras.Visible = False
        '
        'uxColumnImprimir
        '
        Me.uxColumnImprimir.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnImprimir.DataPropertyName = "Imprimir"
        Me.uxColumnImprimir.HeaderText = "Imprimir"
        Me.uxColumnImprimir.Name = "uxColumnImprimir"
        Me.uxColumnImprimir.ReadOnly = True
        Me.uxColumnImprimir.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnImprimir.Visible = False
        Me.uxColumnImprimir.Width = 50
        '
        'uxColumnIcono
        '
        Me.uxColumnIcono.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIcono.HeaderText = ""
        Me.uxColumnIcono.MinimumWidth = 20
        Me.uxColumnIcono.Name = "uxColumnIcono"
        Me.uxColumnIcono.ReadOnly = True
        Me.uxColumnIcono.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.uxColumnIcono.Width = 20
        '
        'uxColumnConfigurarInforme
        '
        Me.uxColumnConfigurarInforme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnConfigurarInforme.HeaderText = ""
        Me.uxColumnConfigurarInforme.MinimumWidth = 20
        Me.uxColumnConfigurarInforme.Name = "uxColumnConfigurarInforme"
        Me.uxColumnConfigurarInforme.ReadOnly = True
        Me.uxColumnConfigurarInforme.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.uxColumnConfigurarInforme.Width = 20
        '
        'uxColumnIdInforme
        '
        Me.uxColumnIdInforme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdInforme.DataPropertyName = "IdInforme"
        Me.uxColumnIdInforme.HeaderText = "IdInforme"
        Me.uxColumnIdInforme.Name = "uxColumnIdInforme"
        Me.uxColumnIdInforme.ReadOnly = True
        Me.uxColumnIdInforme.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnIdInforme.Visible = False
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnNombre.Visible = False
        '
        'uxColumnDescripcion
        '
        Me.uxColumnDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnDescripcion.FillWeight = 10.30928!
        Me.uxColumnDescripcion.HeaderText = "Descripción"
        Me.uxColumnDescripcion.Name = "uxColumnDescripcion"
        Me.uxColumnDescripcion.ReadOnly = True
        Me.uxColumnDescripcion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'uxColumnFechaActualizacion
        '
        Me.uxColumnFechaActualizacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaActualizacion.DataPropertyName = "FechaActualizacion"
        Me.uxColumnFechaActualizacion.HeaderText = "Fecha actualización"
        Me.uxColumnFechaActualizacion.Name = "uxColumnFechaActualizacion"
        Me.uxColumnFechaActualizacion.ReadOnly = True
        Me.uxColumnFechaActualizacion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnFechaActualizacion.Visible = False
        Me.uxColumnFechaActualizacion.Width = 80
        '
        'uxColumnVersion
        '
        Me.uxColumnVersion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnVersion.DataPropertyName = "Version"
        Me.uxColumnVersion.HeaderText = "Versión"
        Me.uxColumnVersion.Name = "uxColumnVersion"
        Me.uxColumnVersion.ReadOnly = True
        Me.uxColumnVersion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnVersion.Visible = False
        Me.uxColumnVersion.Width = 50
        '
        'uxColumnPermitePaginacion
        '
        Me.uxColumnPermitePaginacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnPermitePaginacion.DataPropertyName = "PermitePaginacion"
        Me.uxColumnPermitePaginacion.HeaderText = "PermitePaginacion"
        Me.uxColumnPermitePaginacion.Name = "uxColumnPermitePaginacion"
        Me.uxColumnPermitePaginacion.ReadOnly = True
        Me.uxColumnPermitePaginacion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnPermitePaginacion.Visible = False
        '
        'uxColumnPermitePaginacionTexto
        '
        Me.uxColumnPermitePaginacionTexto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnPermitePaginacionTexto.DataPropertyName = "PermitePaginacionTexto"
        Me.uxColumnPermitePaginacionTexto.HeaderText = "Permite paginación"
        Me.uxColumnPermitePaginacionTexto.Name = "uxColumnPermitePaginacionTexto"
        Me.uxColumnPermitePaginacionTexto.ReadOnly = True
        Me.uxColumnPermitePaginacionTexto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnPermitePaginacionTexto.Visible = False
        Me.uxColumnPermitePaginacionTexto.Width = 60
        '
        'uxColumnTipoImpresion
        '
        Me.uxColumnTipoImpresion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoImpresion.DataPropertyName = "TipoImpresion"
        Me.uxColumnTipoImpresion.HeaderText = "Tipo de impresión"
        Me.uxColumnTipoImpresion.Name = "uxColumnTipoImpresion"
        Me.uxColumnTipoImpresion.ReadOnly = True
        Me.uxColumnTipoImpresion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnTipoImpresion.Visible = False
        Me.uxColumnTipoImpresion.Width = 60
        '
        'uxColumnPersonalizado
        '
        Me.uxColumnPersonalizado.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnPersonalizado.DataPropertyName = "Personalizado"
        Me.uxColumnPersonalizado.HeaderText = "Personalizado"
        Me.uxColumnPersonalizado.Name = "uxColumnPersonalizado"
        Me.uxColumnPersonalizado.ReadOnly = True
        Me.uxColumnPersonalizado.Visible = False
        '
        'uxColumnPersonalizadoTexto
        '
        Me.uxColumnPersonalizadoTexto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnPersonalizadoTexto.DataPropertyName = "PersonalizadoTexto"
        Me.uxColumnPersonalizadoTexto.HeaderText = "Pers."
        Me.uxColumnPersonalizadoTexto.Name = "uxColumnPersonalizadoTexto"
        Me.uxColumnPersonalizadoTexto.ReadOnly = True
        Me.uxColumnPersonalizadoTexto.Visible = False
        Me.uxColumnPersonalizadoTexto.Width = 45
        '
        'uxColumnPredeterminado
        '
        Me.uxColumnPredeterminado.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnPredeterminado.DataPropertyName = "Predeterminado"
        Me.uxColumnPredeterminado.HeaderText = "Predeterminado"
        Me.uxColumnPredeterminado.Name = "uxColumnPredeterminado"
        Me.uxColumnPredeterminado.ReadOnly = True
        Me.uxColumnPredeterminado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnPredeterminado.Visible = False
        '
        'uxColumnPredeterminadoTexto
        '
        Me.uxColumnPredeterminadoTexto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnPredeterminadoTexto.DataPropertyName = "PredeterminadoTexto"
        Me.uxColumnPredeterminadoTexto.HeaderText = "Pred."
        Me.uxColumnPredeterminadoTexto.Name = "uxColumnPredeterminadoTexto"
        Me.uxColumnPredeterminadoTexto.ReadOnly = True
        Me.uxColumnPredeterminadoTexto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnPredeterminadoTexto.Width = 40
        '
        'uxColumnComprimido
        '
        Me.uxColumnComprimido.DataPropertyName = "Comprimido"
        Me.uxColumnComprimido.HeaderText = "Comprimido"
        Me.uxColumnComprimido.Name = "uxColumnComprimido"
        Me.uxColumnComprimido.ReadOnly = True
        Me.uxColumnComprimido.Visible = False
        '
        'uxColumnFuncionExterna
        '
        Me.uxColumnFuncionExterna.DataPropertyName = "FuncionExterna"
        Me.uxColumnFuncionExterna.HeaderText = "FuncionExterna"
        Me.uxColumnFuncionExterna.Name = "uxColumnFuncionExterna"
        Me.uxColumnFuncionExterna.ReadOnly = True
        Me.uxColumnFuncionExterna.Visible = False
        '
        'uxColumnEnsamblado
        '
        Me.uxColumnEnsamblado.DataPropertyName = "Ensamblado"
        Me.uxColumnEnsamblado.HeaderText = "Ensamblado"
        Me.uxColumnEnsamblado.Name = "uxColumnEnsamblado"
        Me.uxColumnEnsamblado.ReadOnly = True
        Me.uxColumnEnsamblado.Visible = False
        '
        'uxColumnClase
        '
        Me.uxColumnClase.DataPropertyName = "Clase"
        Me.uxColumnClase.HeaderText = "Clase"
        Me.uxColumnClase.Name = "uxColumnClase"
        Me.uxColumnClase.ReadOnly = True
        Me.uxColumnClase.Visible = False
        '
        'uxColumnFuncion
        '
        Me.uxColumnFuncion.DataPropertyName = "Funcion"
        Me.uxColumnFuncion.HeaderText = "Funcion"
        Me.uxColumnFuncion.Name = "uxColumnFuncion"
        Me.uxColumnFuncion.ReadOnly = True
        Me.uxColumnFuncion.Visible = False
        '
        'uxColumnEjecucionPosteriorGeneracion
        '
        Me.uxColumnEjecucionPosteriorGeneracion.DataPropertyName = "EjecucionPosteriorGeneracion"
        Me.uxColumnEjecucionPosteriorGeneracion.HeaderText = "EjecucionPosteriorGeneracion"
        Me.uxColumnEjecucionPosteriorGeneracion.Name = "uxColumnEjecucionPosteriorGeneracion"
        Me.uxColumnEjecucionPosteriorGeneracion.ReadOnly = True
        Me.uxColumnEjecucionPosteriorGeneracion.Visible = False
        '
        'uxColumnGeneracionDatosEnvioCorreo
        '
        Me.uxColumnGeneracionDatosEnvioCorreo.DataPropertyName = "GeneracionDatosEnvioCorreo"
        Me.uxColumnGeneracionDatosEnvioCorreo.HeaderText = "GeneracionDatosEnvioCorreo"
        Me.uxColumnGeneracionDatosEnvioCorreo.Name = "uxColumnGeneracionDatosEnvioCorreo"
        Me.uxColumnGeneracionDatosEnvioCorreo.ReadOnly = True
        Me.uxColumnGeneracionDatosEnvioCorreo.Visible = False
        '
        'uxColumnFormularioConfiguracion
        '
        Me.uxColumnFormularioConfiguracion.DataPropertyName = "FormularioConfiguracion"
        Me.uxColumnFormularioConfiguracion.HeaderText = "FormularioConfiguracion"
        Me.uxColumnFormularioConfiguracion.Name = "uxColumnFormularioConfiguracion"
        Me.uxColumnFormularioConfiguracion.ReadOnly = True
        Me.uxColumnFormularioConfiguracion.Visible = False
        '
        'uxColumnImpresora
        '
        Me.uxColumnImpresora.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnImpresora.DataPropertyName = "Impresora"
        Me.uxColumnImpresora.FillWeight = 189.6907!
        Me.uxColumnImpresora.HeaderText = "Impresora"
        Me.uxColumnImpresora.Name = "uxColumnImpresora"
        Me.uxColumnImpresora.ReadOnly = True
        Me.uxColumnImpresora.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnImpresora.Width = 120
        '
        'uxColumnTipo
        '
        Me.uxColumnTipo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipo.DataPropertyName = "Tipo"
        Me.uxColumnTipo.HeaderText = "Tipo"
        Me.uxColumnTipo.Name = "uxColumnTipo"
        Me.uxColumnTipo.ReadOnly = True
        Me.uxColumnTipo.Visible = False
        Me.uxColumnTipo.Width = 40
        '
        'uxColumnInformePropio
        '
        Me.uxColumnInformePropio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnInformePropio.DataPropertyName = "InformePropio"
        Me.uxColumnInformePropio.HeaderText = "Propio"
        Me.uxColumnInformePropio.Name = "uxColumnInformePropio"
        Me.uxColumnInformePropio.ReadOnly = True
        Me.uxColumnInformePropio.Visible = False
        Me.uxColumnInformePropio.Width = 40
        '
        'InformesImpresionBasicoForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 312)
        Me.Controls.Add(Me.uxpnl)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(400, 312)
        Me.Name = "InformesImpresionBasicoForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Hoja16"
        Me.Text = "Informes"
        CType(Me.uxgrdInformes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxpnl.ResumeLayout(False)
        Me.uxpnl.PerformLayout()
        CType(Me.uxPictureboxIcono, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxbtnConfiguracion As System.Windows.Forms.Button
    Friend WithEvents uxbtnPonerPredeterminado As System.Windows.Forms.Button
    Friend WithEvents uxgrdInformes As System.Windows.Forms.DataGridView
    Friend WithEvents uxbtnActualizar As System.Windows.Forms.Button
    Friend WithEvents uxbtnVisualizar As System.Windows.Forms.Button
    Friend WithEvents uxbtnImprimir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxbtnEnviarEmail As System.Windows.Forms.Button
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxpnl As System.Windows.Forms.Panel
    Friend WithEvents uxlblTitulo As System.Windows.Forms.Label
    Friend WithEvents uxPictureboxIcono As System.Windows.Forms.PictureBox
    Friend WithEvents uxcmbImpresoras As Recursos.ComboBoxI
    Friend WithEvents uxColumnImprimir As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIcono As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnConfigurarInforme As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnIdInforme As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaActualizacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVersion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPermitePaginacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPermitePaginacionTexto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoImpresion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPersonalizado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPersonalizadoTexto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPredeterminado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPredeterminadoTexto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnComprimido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFuncionExterna As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEnsamblado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnClase As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFuncion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEjecucionPosteriorGeneracion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnGeneracionDatosEnvioCorreo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFormularioConfiguracion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnImpresora As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnInformePropio As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
