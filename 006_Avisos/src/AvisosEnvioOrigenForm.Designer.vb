<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AvisosEnvioOrigenForm
    Inherits Recursos.Comun.ControlUX.GalvaraForm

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
        Dim ToolTipRow13 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow14 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow15 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow16 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow17 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnPrevisualizar = New System.Windows.Forms.Button
        Me.uxbtnEnviarPrueba = New System.Windows.Forms.Button
        Me.uxbtnNuevoAviso = New System.Windows.Forms.Button
        Me.uxbtnModificarAviso = New System.Windows.Forms.Button
        Me.uxbtnEliminarAviso = New System.Windows.Forms.Button
        Me.uxbtnPredeterminado = New System.Windows.Forms.Button
        Me.uxgrdAvisos = New System.Windows.Forms.DataGridView
        Me.uxColumnIdAviso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoAvisoPorEvento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdAvisoOrigenEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdFondoPersonalizado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTieneArchivosAdjuntosAdicionales = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoAccesoAviso = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEnviar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIcono = New System.Windows.Forms.DataGridViewImageColumn
        Me.uxColumnFondo = New System.Windows.Forms.DataGridViewImageColumn
        Me.uxColumnArchivosAdjuntosAdicionales = New System.Windows.Forms.DataGridViewImageColumn
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPredeterminado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPredeterminadoTexto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxgrdElementosOrigen = New System.Windows.Forms.DataGridView
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxbtnAvisosTodosNo = New System.Windows.Forms.Button
        Me.uxbtnAvisosNo = New System.Windows.Forms.Button
        Me.uxbtnAvisosTodosSi = New System.Windows.Forms.Button
        Me.uxbtnAvisosSi = New System.Windows.Forms.Button
        Me.uxbtnTodosNoOrigenes = New System.Windows.Forms.Button
        Me.uxbtnNoOrigenes = New System.Windows.Forms.Button
        Me.uxbtnTodosSiOrigenes = New System.Windows.Forms.Button
        Me.uxbtnSiOrigenes = New System.Windows.Forms.Button
        Me.uxbtnPredeterminadoNo = New System.Windows.Forms.Button
        Me.uxbtnEnviar = New System.Windows.Forms.Button
        Me.uxgbxLeyendaColor = New System.Windows.Forms.GroupBox
        Me.uxlblEnviar = New System.Windows.Forms.Label
        Me.uxlblEnviarColor = New System.Windows.Forms.Label
        Me.uxlblNoEnviarColor = New System.Windows.Forms.Label
        Me.uxlblNoEnviar = New System.Windows.Forms.Label
        Me.uxBarraProgreso = New System.Windows.Forms.ProgressBar
        Me.uxlblInformacionEnvios = New System.Windows.Forms.Label
        Me.uxgbxEnviarPrueba = New System.Windows.Forms.GroupBox
        Me.uxtxtDestinatarioPruebaEnvio = New Recursos.LabelText
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxgbxLeyendaTipoEnvio = New System.Windows.Forms.GroupBox
        Me.uxlblAvisoPorSms = New System.Windows.Forms.Label
        Me.uxlblAvisoPorMail = New System.Windows.Forms.Label
        Me.uxlblAvisoPorSmsImagen = New System.Windows.Forms.Label
        Me.uxlblAvisoPorMailImagen = New System.Windows.Forms.Label
        Me.uxgbxLeyendaFondo = New System.Windows.Forms.GroupBox
        Me.uxlblPlantillaPersonalizada = New System.Windows.Forms.Label
        Me.uxlblPlantillaPredeterminada = New System.Windows.Forms.Label
        Me.uxlblPlantillaPersonalizadaImagen = New System.Windows.Forms.Label
        Me.uxlblPlantillaPredeterminadaImagen = New System.Windows.Forms.Label
        Me.uxgbxLeyendaAdjuntos = New System.Windows.Forms.GroupBox
        Me.uxlblAdjuntosAdicionalesSi = New System.Windows.Forms.Label
        Me.uxlblAdjuntosAdicionalesNo = New System.Windows.Forms.Label
        Me.uxlblAdjuntosAdicionalesSiImagen = New System.Windows.Forms.Label
        Me.uxlblAdjuntosAdicionalesNoImagen = New System.Windows.Forms.Label
        CType(Me.uxgrdAvisos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdElementosOrigen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxLeyendaColor.SuspendLayout()
        Me.uxgbxEnviarPrueba.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxLeyendaTipoEnvio.SuspendLayout()
        Me.uxgbxLeyendaFondo.SuspendLayout()
        Me.uxgbxLeyendaAdjuntos.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxbtnPrevisualizar
        '
        Me.uxbtnPrevisualizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnPrevisualizar.Location = New System.Drawing.Point(811, 671)
        Me.uxbtnPrevisualizar.Name = "uxbtnPrevisualizar"
        Me.uxbtnPrevisualizar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnPrevisualizar.TabIndex = 16
        Me.uxbtnPrevisualizar.Tag = "BuscarImagen"
        Me.uxbtnPrevisualizar.Text = "V. previa"
        Me.uxbtnPrevisualizar.UseVisualStyleBackColor = True
        '
        'uxbtnEnviarPrueba
        '
        Me.uxbtnEnviarPrueba.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxErrorProvider.SetIconAlignment(Me.uxbtnEnviarPrueba, System.Windows.Forms.ErrorIconAlignment.TopLeft)
        Me.uxbtnEnviarPrueba.Location = New System.Drawing.Point(208, 10)
        Me.uxbtnEnviarPrueba.Name = "uxbtnEnviarPrueba"
        Me.uxbtnEnviarPrueba.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnEnviarPrueba.TabIndex = 1
        Me.uxbtnEnviarPrueba.Tag = "AvisosEnviarPruebaAviso"
        Me.uxbtnEnviarPrueba.Text = "Prueba"
        Me.uxbtnEnviarPrueba.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.uxbtnEnviarPrueba.UseVisualStyleBackColor = True
        '
        'uxbtnNuevoAviso
        '
        Me.uxbtnNuevoAviso.Location = New System.Drawing.Point(5, 241)
        Me.uxbtnNuevoAviso.Name = "uxbtnNuevoAviso"
        Me.uxbtnNuevoAviso.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnNuevoAviso.TabIndex = 6
        Me.uxbtnNuevoAviso.Tag = "Nuevo16"
        Me.uxbtnNuevoAviso.Text = "Nuevo"
        Me.uxbtnNuevoAviso.UseVisualStyleBackColor = True
        '
        'uxbtnModificarAviso
        '
        Me.uxbtnModificarAviso.Location = New System.Drawing.Point(5, 277)
        Me.uxbtnModificarAviso.Name = "uxbtnModificarAviso"
        Me.uxbtnModificarAviso.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnModificarAviso.TabIndex = 7
        Me.uxbtnModificarAviso.Tag = "Modificar16"
        Me.uxbtnModificarAviso.Text = "Modificar"
        Me.uxbtnModificarAviso.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarAviso
        '
        Me.uxbtnEliminarAviso.Location = New System.Drawing.Point(5, 313)
        Me.uxbtnEliminarAviso.Name = "uxbtnEliminarAviso"
        Me.uxbtnEliminarAviso.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnEliminarAviso.TabIndex = 8
        Me.uxbtnEliminarAviso.Tag = "CheckNo16"
        Me.uxbtnEliminarAviso.Text = "Eliminar"
        Me.uxbtnEliminarAviso.UseVisualStyleBackColor = True
        '
        'uxbtnPredeterminado
        '
        Me.uxbtnPredeterminado.Location = New System.Drawing.Point(5, 163)
        Me.uxbtnPredeterminado.Name = "uxbtnPredeterminado"
        Me.uxbtnPredeterminado.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnPredeterminado.TabIndex = 4
        Me.uxbtnPredeterminado.Tag = "AdjuntarVerde16"
        Me.uxbtnPredeterminado.Text = "Predet."
        Me.uxbtnPredeterminado.UseVisualStyleBackColor = True
        '
        'uxgrdAvisos
        '
        Me.uxgrdAvisos.AllowUserToAddRows = False
        Me.uxgrdAvisos.AllowUserToDeleteRows = False
        Me.uxgrdAvisos.AllowUserToResizeRows = False
        Me.uxgrdAvisos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdAvisos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdAvisos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdAvisos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdAvisos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdAviso, Me.uxColumnIdTipoAvisoPorEvento, Me.uxColumnIdAvisoOrigenEnvio, Me.uxColumnIdTipoEnvio, Me.uxColumnIdFondoPersonalizado, Me.uxColumnTieneArchivosAdjuntosAdicionales, Me.uxColumnIdTipoAccesoAviso, Me.uxColumnEnviar, Me.uxColumnIcono, Me.uxColumnFondo, Me.uxColumnArchivosAdjuntosAdicionales, Me.uxColumnNombre, Me.uxColumnPredeterminado, Me.uxColumnPredeterminadoTexto})
        Me.uxgrdAvisos.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdAvisos.Location = New System.Drawing.Point(73, 13)
        Me.uxgrdAvisos.Name = "uxgrdAvisos"
        Me.uxgrdAvisos.ReadOnly = True
        Me.uxgrdAvisos.Size = New System.Drawing.Size(930, 336)
        Me.uxgrdAvisos.TabIndex = 9
        '
        'uxColumnIdAviso
        '
        Me.uxColumnIdAviso.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdAviso.DataPropertyName = "IdAviso"
        Me.uxColumnIdAviso.HeaderText = "IdAviso"
        Me.uxColumnIdAviso.Name = "uxColumnIdAviso"
        Me.uxColumnIdAviso.ReadOnly = True
        Me.uxColumnIdAviso.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnIdAviso.Visible = False
        '
        'uxColumnIdTipoAvisoPorEvento
        '
        Me.uxColumnIdTipoAvisoPorEvento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdTipoAvisoPorEvento.DataPropertyName = "IdTipoAvisoPorEvento"
        Me.uxColumnIdTipoAvisoPorEvento.HeaderText = "IdTipoAvisoPorEvento"
        Me.uxColumnIdTipoAvisoPorEvento.Name = "uxColumnIdTipoAvisoPorEvento"
        Me.uxColumnIdTipoAvisoPorEvento.ReadOnly = True
        Me.uxColumnIdTipoAvisoPorEvento.Visible = False
        '
        'uxColumnIdAvisoOrigenEnvio
        '
        Me.uxColumnIdAvisoOrigenEnvio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdAvisoOrigenEnvio.DataPropertyName = "IdAvisoOrigenEnvio"
        Me.uxColumnIdAvisoOrigenEnvio.HeaderText = "IdAvisoOrigenEnvio"
        Me.uxColumnIdAvisoOrigenEnvio.Name = "uxColumnIdAvisoOrigenEnvio"
        Me.uxColumnIdAvisoOrigenEnvio.ReadOnly = True
        Me.uxColumnIdAvisoOrigenEnvio.Visible = False
        '
        'uxColumnIdTipoEnvio
        '
        Me.uxColumnIdTipoEnvio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdTipoEnvio.DataPropertyName = "IdTipoEnvio"
        Me.uxColumnIdTipoEnvio.HeaderText = "IdTipoEnvio"
        Me.uxColumnIdTipoEnvio.Name = "uxColumnIdTipoEnvio"
        Me.uxColumnIdTipoEnvio.ReadOnly = True
        Me.uxColumnIdTipoEnvio.Visible = False
        '
        'uxColumnIdFondoPersonalizado
        '
        Me.uxColumnIdFondoPersonalizado.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdFondoPersonalizado.DataPropertyName = "IdFondoPersonalizado"
        Me.uxColumnIdFondoPersonalizado.HeaderText = "IdFondoPersonalizado"
        Me.uxColumnIdFondoPersonalizado.Name = "uxColumnIdFondoPersonalizado"
        Me.uxColumnIdFondoPersonalizado.ReadOnly = True
        Me.uxColumnIdFondoPersonalizado.Visible = False
        '
        'uxColumnTieneArchivosAdjuntosAdicionales
        '
        Me.uxColumnTieneArchivosAdjuntosAdicionales.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTieneArchivosAdjuntosAdicionales.DataPropertyName = "TieneArchivosAdjuntosAdicionales"
        Me.uxColumnTieneArchivosAdjuntosAdicionales.HeaderText = "TieneArchivosAdjuntosAdicionales"
        Me.uxColumnTieneArchivosAdjuntosAdicionales.Name = "uxColumnTieneArchivosAdjuntosAdicionales"
        Me.uxColumnTieneArchivosAdjuntosAdicionales.ReadOnly = True
        Me.uxColumnTieneArchivosAdjuntosAdicionales.Visible = False
        '
        'uxColumnIdTipoAccesoAviso
        '
        Me.uxColumnIdTipoAccesoAviso.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdTipoAccesoAviso.DataPropertyName = "IdTipoAccesoAviso"
        Me.uxColumnIdTipoAccesoAviso.HeaderText = "IdTipoAccesoAviso"
        Me.uxColumnIdTipoAccesoAviso.Name = "uxColumnIdTipoAccesoAviso"
        Me.uxColumnIdTipoAccesoAviso.ReadOnly = True
        Me.uxColumnIdTipoAccesoAviso.Visible = False
        '
        'uxColumnEnviar
        '
        Me.uxColumnEnviar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnEnviar.DataPropertyName = "Enviar"
        Me.uxColumnEnviar.HeaderText = "Enviar"
        Me.uxColumnEnviar.Name = "uxColumnEnviar"
        Me.uxColumnEnviar.ReadOnly = True
        Me.uxColumnEnviar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnEnviar.Width = 50
        '
        'uxColumnIcono
        '
        Me.uxColumnIcono.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIcono.HeaderText = "T. envío"
        Me.uxColumnIcono.MinimumWidth = 52
        Me.uxColumnIcono.Name = "uxColumnIcono"
        Me.uxColumnIcono.ReadOnly = True
        Me.uxColumnIcono.Width = 52
        '
        'uxColumnFondo
        '
        Me.uxColumnFondo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFondo.HeaderText = "Plantilla"
        Me.uxColumnFondo.MinimumWidth = 50
        Me.uxColumnFondo.Name = "uxColumnFondo"
        Me.uxColumnFondo.ReadOnly = True
        Me.uxColumnFondo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnFondo.Width = 50
        '
        'uxColumnArchivosAdjuntosAdicionales
        '
        Me.uxColumnArchivosAdjuntosAdicionales.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnArchivosAdjuntosAdicionales.HeaderText = "Adjuntos"
        Me.uxColumnArchivosAdjuntosAdicionales.MinimumWidth = 55
        Me.uxColumnArchivosAdjuntosAdicionales.Name = "uxColumnArchivosAdjuntosAdicionales"
        Me.uxColumnArchivosAdjuntosAdicionales.ReadOnly = True
        Me.uxColumnArchivosAdjuntosAdicionales.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnArchivosAdjuntosAdicionales.Width = 55
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Aviso"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnNombre.Width = 570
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
        Me.uxColumnPredeterminadoTexto.HeaderText = "Predeterminado"
        Me.uxColumnPredeterminadoTexto.Name = "uxColumnPredeterminadoTexto"
        Me.uxColumnPredeterminadoTexto.ReadOnly = True
        Me.uxColumnPredeterminadoTexto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnPredeterminadoTexto.Width = 90
        '
        'uxgrdElementosOrigen
        '
        Me.uxgrdElementosOrigen.AllowUserToAddRows = False
        Me.uxgrdElementosOrigen.AllowUserToDeleteRows = False
        Me.uxgrdElementosOrigen.AllowUserToResizeRows = False
        Me.uxgrdElementosOrigen.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdElementosOrigen.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdElementosOrigen.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdElementosOrigen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdElementosOrigen.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdElementosOrigen.Location = New System.Drawing.Point(73, 355)
        Me.uxgrdElementosOrigen.Name = "uxgrdElementosOrigen"
        Me.uxgrdElementosOrigen.ReadOnly = True
        Me.uxgrdElementosOrigen.Size = New System.Drawing.Size(930, 310)
        Me.uxgrdElementosOrigen.TabIndex = 14
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.Location = New System.Drawing.Point(943, 671)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 18
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxbtnAvisosTodosNo
        '
        Me.uxbtnAvisosTodosNo.Location = New System.Drawing.Point(5, 121)
        Me.uxbtnAvisosTodosNo.Name = "uxbtnAvisosTodosNo"
        Me.uxbtnAvisosTodosNo.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnAvisosTodosNo.TabIndex = 3
        Me.uxbtnAvisosTodosNo.Tag = "CheckNo16"
        Me.uxbtnAvisosTodosNo.Text = "Todos no"
        Me.uxbtnAvisosTodosNo.UseVisualStyleBackColor = True
        '
        'uxbtnAvisosNo
        '
        Me.uxbtnAvisosNo.Location = New System.Drawing.Point(5, 85)
        Me.uxbtnAvisosNo.Name = "uxbtnAvisosNo"
        Me.uxbtnAvisosNo.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnAvisosNo.TabIndex = 2
        Me.uxbtnAvisosNo.Tag = "CheckNoNaranja16"
        Me.uxbtnAvisosNo.Text = "No"
        Me.uxbtnAvisosNo.UseVisualStyleBackColor = True
        '
        'uxbtnAvisosTodosSi
        '
        Me.uxbtnAvisosTodosSi.Location = New System.Drawing.Point(5, 49)
        Me.uxbtnAvisosTodosSi.Name = "uxbtnAvisosTodosSi"
        Me.uxbtnAvisosTodosSi.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnAvisosTodosSi.TabIndex = 1
        Me.uxbtnAvisosTodosSi.Tag = "CheckSi16"
        Me.uxbtnAvisosTodosSi.Text = "Todos sí"
        Me.uxbtnAvisosTodosSi.UseVisualStyleBackColor = True
        '
        'uxbtnAvisosSi
        '
        Me.uxbtnAvisosSi.Location = New System.Drawing.Point(5, 13)
        Me.uxbtnAvisosSi.Name = "uxbtnAvisosSi"
        Me.uxbtnAvisosSi.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnAvisosSi.TabIndex = 0
        Me.uxbtnAvisosSi.Tag = "CheckSi16"
        Me.uxbtnAvisosSi.Text = "Sí"
        Me.uxbtnAvisosSi.UseVisualStyleBackColor = True
        '
        'uxbtnTodosNoOrigenes
        '
        Me.uxbtnTodosNoOrigenes.Location = New System.Drawing.Point(5, 463)
        Me.uxbtnTodosNoOrigenes.Name = "uxbtnTodosNoOrigenes"
        Me.uxbtnTodosNoOrigenes.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnTodosNoOrigenes.TabIndex = 13
        Me.uxbtnTodosNoOrigenes.Tag = "CheckNo16"
        Me.uxbtnTodosNoOrigenes.Text = "Todos no"
        Me.uxbtnTodosNoOrigenes.UseVisualStyleBackColor = True
        '
        'uxbtnNoOrigenes
        '
        Me.uxbtnNoOrigenes.Location = New System.Drawing.Point(5, 427)
        Me.uxbtnNoOrigenes.Name = "uxbtnNoOrigenes"
        Me.uxbtnNoOrigenes.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnNoOrigenes.TabIndex = 12
        Me.uxbtnNoOrigenes.Tag = "CheckNoNaranja16"
        Me.uxbtnNoOrigenes.Text = "No"
        Me.uxbtnNoOrigenes.UseVisualStyleBackColor = True
        '
        'uxbtnTodosSiOrigenes
        '
        Me.uxbtnTodosSiOrigenes.Location = New System.Drawing.Point(5, 391)
        Me.uxbtnTodosSiOrigenes.Name = "uxbtnTodosSiOrigenes"
        Me.uxbtnTodosSiOrigenes.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnTodosSiOrigenes.TabIndex = 11
        Me.uxbtnTodosSiOrigenes.Tag = "CheckSi16"
        Me.uxbtnTodosSiOrigenes.Text = "Todos sí"
        Me.uxbtnTodosSiOrigenes.UseVisualStyleBackColor = True
        '
        'uxbtnSiOrigenes
        '
        Me.uxbtnSiOrigenes.Location = New System.Drawing.Point(5, 355)
        Me.uxbtnSiOrigenes.Name = "uxbtnSiOrigenes"
        Me.uxbtnSiOrigenes.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnSiOrigenes.TabIndex = 10
        Me.uxbtnSiOrigenes.Tag = "CheckSi16"
        Me.uxbtnSiOrigenes.Text = "Sí"
        Me.uxbtnSiOrigenes.UseVisualStyleBackColor = True
        '
        'uxbtnPredeterminadoNo
        '
        Me.uxbtnPredeterminadoNo.Location = New System.Drawing.Point(5, 199)
        Me.uxbtnPredeterminadoNo.Name = "uxbtnPredeterminadoNo"
        Me.uxbtnPredeterminadoNo.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnPredeterminadoNo.TabIndex = 5
        Me.uxbtnPredeterminadoNo.Tag = "AdjuntarRojo16"
        Me.uxbtnPredeterminadoNo.Text = "No pred."
        Me.uxbtnPredeterminadoNo.UseVisualStyleBackColor = True
        '
        'uxbtnEnviar
        '
        Me.uxbtnEnviar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEnviar.Location = New System.Drawing.Point(877, 671)
        Me.uxbtnEnviar.Name = "uxbtnEnviar"
        Me.uxbtnEnviar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnEnviar.TabIndex = 17
        Me.uxbtnEnviar.Tag = "AvisosEnviarAviso"
        Me.uxbtnEnviar.Text = "Enviar"
        Me.uxbtnEnviar.UseVisualStyleBackColor = True
        '
        'uxgbxLeyendaColor
        '
        Me.uxgbxLeyendaColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxgbxLeyendaColor.Controls.Add(Me.uxlblEnviar)
        Me.uxgbxLeyendaColor.Controls.Add(Me.uxlblEnviarColor)
        Me.uxgbxLeyendaColor.Controls.Add(Me.uxlblNoEnviarColor)
        Me.uxgbxLeyendaColor.Controls.Add(Me.uxlblNoEnviar)
        Me.uxgbxLeyendaColor.Location = New System.Drawing.Point(73, 671)
        Me.uxgbxLeyendaColor.Name = "uxgbxLeyendaColor"
        Me.uxgbxLeyendaColor.Size = New System.Drawing.Size(78, 55)
        Me.uxgbxLeyendaColor.TabIndex = 29
        Me.uxgbxLeyendaColor.TabStop = False
        Me.uxgbxLeyendaColor.Text = "Color líneas"
        '
        'uxlblEnviar
        '
        Me.uxlblEnviar.AutoSize = True
        Me.uxlblEnviar.Location = New System.Drawing.Point(23, 17)
        Me.uxlblEnviar.Name = "uxlblEnviar"
        Me.uxlblEnviar.Size = New System.Drawing.Size(37, 13)
        Me.uxlblEnviar.TabIndex = 6
        Me.uxlblEnviar.Text = "Enviar"
        '
        'uxlblEnviarColor
        '
        Me.uxlblEnviarColor.AutoSize = True
        Me.uxlblEnviarColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.uxlblEnviarColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxlblEnviarColor.Location = New System.Drawing.Point(6, 17)
        Me.uxlblEnviarColor.Name = "uxlblEnviarColor"
        Me.uxlblEnviarColor.Size = New System.Drawing.Size(15, 15)
        Me.uxlblEnviarColor.TabIndex = 5
        Me.uxlblEnviarColor.Text = "  "
        '
        'uxlblNoEnviarColor
        '
        Me.uxlblNoEnviarColor.AutoSize = True
        Me.uxlblNoEnviarColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.uxlblNoEnviarColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxlblNoEnviarColor.Location = New System.Drawing.Point(6, 34)
        Me.uxlblNoEnviarColor.Name = "uxlblNoEnviarColor"
        Me.uxlblNoEnviarColor.Size = New System.Drawing.Size(15, 15)
        Me.uxlblNoEnviarColor.TabIndex = 1
        Me.uxlblNoEnviarColor.Text = "  "
        '
        'uxlblNoEnviar
        '
        Me.uxlblNoEnviar.AutoSize = True
        Me.uxlblNoEnviar.Location = New System.Drawing.Point(23, 34)
        Me.uxlblNoEnviar.Name = "uxlblNoEnviar"
        Me.uxlblNoEnviar.Size = New System.Drawing.Size(53, 13)
        Me.uxlblNoEnviar.TabIndex = 3
        Me.uxlblNoEnviar.Text = "No enviar"
        '
        'uxBarraProgreso
        '
        Me.uxBarraProgreso.Location = New System.Drawing.Point(390, 591)
        Me.uxBarraProgreso.Name = "uxBarraProgreso"
        Me.uxBarraProgreso.Size = New System.Drawing.Size(312, 16)
        Me.uxBarraProgreso.TabIndex = 30
        Me.uxBarraProgreso.Visible = False
        '
        'uxlblInformacionEnvios
        '
        Me.uxlblInformacionEnvios.BackColor = System.Drawing.SystemColors.Control
        Me.uxlblInformacionEnvios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxlblInformacionEnvios.Location = New System.Drawing.Point(390, 572)
        Me.uxlblInformacionEnvios.Name = "uxlblInformacionEnvios"
        Me.uxlblInformacionEnvios.Size = New System.Drawing.Size(312, 16)
        Me.uxlblInformacionEnvios.TabIndex = 31
        Me.uxlblInformacionEnvios.Text = "Información envíos"
        Me.uxlblInformacionEnvios.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.uxlblInformacionEnvios.Visible = False
        '
        'uxgbxEnviarPrueba
        '
        Me.uxgbxEnviarPrueba.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxEnviarPrueba.Controls.Add(Me.uxtxtDestinatarioPruebaEnvio)
        Me.uxgbxEnviarPrueba.Controls.Add(Me.uxbtnEnviarPrueba)
        Me.uxgbxEnviarPrueba.Location = New System.Drawing.Point(536, 661)
        Me.uxgbxEnviarPrueba.Name = "uxgbxEnviarPrueba"
        Me.uxgbxEnviarPrueba.Size = New System.Drawing.Size(272, 66)
        Me.uxgbxEnviarPrueba.TabIndex = 15
        Me.uxgbxEnviarPrueba.TabStop = False
        '
        'uxtxtDestinatarioPruebaEnvio
        '
        Me.uxtxtDestinatarioPruebaEnvio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDestinatarioPruebaEnvio.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDestinatarioPruebaEnvio.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDestinatarioPruebaEnvio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDestinatarioPruebaEnvio.Estilo = CType(1, Recursos.LabelBase.EstiloControl)
        Me.uxtxtDestinatarioPruebaEnvio.EstiloEtiqueta = CType(0, Recursos.LabelBase.EstiloControlEtiqueta)
        Me.uxtxtDestinatarioPruebaEnvio.Formato = Nothing
        '
        'uxtxtDestinatarioPruebaEnvio.Label
        '
        Me.uxtxtDestinatarioPruebaEnvio.Label.AutoSize = True
        Me.uxtxtDestinatarioPruebaEnvio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDestinatarioPruebaEnvio.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtDestinatarioPruebaEnvio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDestinatarioPruebaEnvio.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDestinatarioPruebaEnvio.Label.Size = New System.Drawing.Size(128, 13)
        Me.uxtxtDestinatarioPruebaEnvio.Label.TabIndex = 0
        Me.uxtxtDestinatarioPruebaEnvio.Label.Text = "Destinatario de la prueba"
        Me.uxtxtDestinatarioPruebaEnvio.Location = New System.Drawing.Point(6, 17)
        Me.uxtxtDestinatarioPruebaEnvio.MargenPanelControles = 0
        Me.uxtxtDestinatarioPruebaEnvio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDestinatarioPruebaEnvio.MaxLength = 320
        Me.uxtxtDestinatarioPruebaEnvio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDestinatarioPruebaEnvio.Name = "uxtxtDestinatarioPruebaEnvio"
        Me.uxtxtDestinatarioPruebaEnvio.NombreCampo = Nothing
        Me.uxtxtDestinatarioPruebaEnvio.NombreParametro = Nothing
        Me.uxtxtDestinatarioPruebaEnvio.Size = New System.Drawing.Size(196, 38)
        Me.uxtxtDestinatarioPruebaEnvio.TabIndex = 0
        Me.uxtxtDestinatarioPruebaEnvio.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDestinatarioPruebaEnvio.TipoDatosValidacion = CType(0, Recursos.TextBoxI.TipoDatos)
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxgbxLeyendaTipoEnvio
        '
        Me.uxgbxLeyendaTipoEnvio.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxgbxLeyendaTipoEnvio.Controls.Add(Me.uxlblAvisoPorSms)
        Me.uxgbxLeyendaTipoEnvio.Controls.Add(Me.uxlblAvisoPorMail)
        Me.uxgbxLeyendaTipoEnvio.Controls.Add(Me.uxlblAvisoPorSmsImagen)
        Me.uxgbxLeyendaTipoEnvio.Controls.Add(Me.uxlblAvisoPorMailImagen)
        Me.uxgbxLeyendaTipoEnvio.Location = New System.Drawing.Point(154, 671)
        Me.uxgbxLeyendaTipoEnvio.Name = "uxgbxLeyendaTipoEnvio"
        Me.uxgbxLeyendaTipoEnvio.Size = New System.Drawing.Size(60, 55)
        Me.uxgbxLeyendaTipoEnvio.TabIndex = 32
        Me.uxgbxLeyendaTipoEnvio.TabStop = False
        Me.uxgbxLeyendaTipoEnvio.Text = "T. envío"
        '
        'uxlblAvisoPorSms
        '
        Me.uxlblAvisoPorSms.AutoSize = True
        Me.uxlblAvisoPorSms.Location = New System.Drawing.Point(27, 36)
        Me.uxlblAvisoPorSms.Name = "uxlblAvisoPorSms"
        Me.uxlblAvisoPorSms.Size = New System.Drawing.Size(27, 13)
        Me.uxlblAvisoPorSms.TabIndex = 4
        Me.uxlblAvisoPorSms.Text = "SMS"
        '
        'uxlblAvisoPorMail
        '
        Me.uxlblAvisoPorMail.AutoSize = True
        Me.uxlblAvisoPorMail.Location = New System.Drawing.Point(27, 18)
        Me.uxlblAvisoPorMail.Name = "uxlblAvisoPorMail"
        Me.uxlblAvisoPorMail.Size = New System.Drawing.Size(31, 13)
        Me.uxlblAvisoPorMail.TabIndex = 3
        Me.uxlblAvisoPorMail.Text = "Email"
        '
        'uxlblAvisoPorSmsImagen
        '
        Me.uxlblAvisoPorSmsImagen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxlblAvisoPorSmsImagen.Location = New System.Drawing.Point(3, 32)
        Me.uxlblAvisoPorSmsImagen.Name = "uxlblAvisoPorSmsImagen"
        Me.uxlblAvisoPorSmsImagen.Size = New System.Drawing.Size(18, 18)
        Me.uxlblAvisoPorSmsImagen.TabIndex = 1
        Me.uxlblAvisoPorSmsImagen.Tag = "TelefonoMovil16"
        '
        'uxlblAvisoPorMailImagen
        '
        Me.uxlblAvisoPorMailImagen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxlblAvisoPorMailImagen.Location = New System.Drawing.Point(3, 12)
        Me.uxlblAvisoPorMailImagen.Name = "uxlblAvisoPorMailImagen"
        Me.uxlblAvisoPorMailImagen.Size = New System.Drawing.Size(18, 18)
        Me.uxlblAvisoPorMailImagen.TabIndex = 0
        Me.uxlblAvisoPorMailImagen.Tag = "Sobre16"
        '
        'uxgbxLeyendaFondo
        '
        Me.uxgbxLeyendaFondo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxgbxLeyendaFondo.Controls.Add(Me.uxlblPlantillaPersonalizada)
        Me.uxgbxLeyendaFondo.Controls.Add(Me.uxlblPlantillaPredeterminada)
        Me.uxgbxLeyendaFondo.Controls.Add(Me.uxlblPlantillaPersonalizadaImagen)
        Me.uxgbxLeyendaFondo.Controls.Add(Me.uxlblPlantillaPredeterminadaImagen)
        Me.uxgbxLeyendaFondo.Location = New System.Drawing.Point(217, 671)
        Me.uxgbxLeyendaFondo.Name = "uxgbxLeyendaFondo"
        Me.uxgbxLeyendaFondo.Size = New System.Drawing.Size(113, 55)
        Me.uxgbxLeyendaFondo.TabIndex = 33
        Me.uxgbxLeyendaFondo.TabStop = False
        Me.uxgbxLeyendaFondo.Text = "Plantilla"
        '
        'uxlblPlantillaPersonalizada
        '
        Me.uxlblPlantillaPersonalizada.AutoSize = True
        Me.uxlblPlantillaPersonalizada.Location = New System.Drawing.Point(28, 36)
        Me.uxlblPlantillaPersonalizada.Name = "uxlblPlantillaPersonalizada"
        Me.uxlblPlantillaPersonalizada.Size = New System.Drawing.Size(73, 13)
        Me.uxlblPlantillaPersonalizada.TabIndex = 4
        Me.uxlblPlantillaPersonalizada.Text = "Personalizada"
        '
        'uxlblPlantillaPredeterminada
        '
        Me.uxlblPlantillaPredeterminada.AutoSize = True
        Me.uxlblPlantillaPredeterminada.Location = New System.Drawing.Point(28, 18)
        Me.uxlblPlantillaPredeterminada.Name = "uxlblPlantillaPredeterminada"
        Me.uxlblPlantillaPredeterminada.Size = New System.Drawing.Size(83, 13)
        Me.uxlblPlantillaPredeterminada.TabIndex = 3
        Me.uxlblPlantillaPredeterminada.Text = "Predeterminada"
        '
        'uxlblPlantillaPersonalizadaImagen
        '
        Me.uxlblPlantillaPersonalizadaImagen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxlblPlantillaPersonalizadaImagen.Location = New System.Drawing.Point(6, 33)
        Me.uxlblPlantillaPersonalizadaImagen.Name = "uxlblPlantillaPersonalizadaImagen"
        Me.uxlblPlantillaPersonalizadaImagen.Size = New System.Drawing.Size(18, 18)
        Me.uxlblPlantillaPersonalizadaImagen.TabIndex = 1
        Me.uxlblPlantillaPersonalizadaImagen.Tag = "Fondo16"
        '
        'uxlblPlantillaPredeterminadaImagen
        '
        Me.uxlblPlantillaPredeterminadaImagen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxlblPlantillaPredeterminadaImagen.Location = New System.Drawing.Point(6, 12)
        Me.uxlblPlantillaPredeterminadaImagen.Name = "uxlblPlantillaPredeterminadaImagen"
        Me.uxlblPlantillaPredeterminadaImagen.Size = New System.Drawing.Size(18, 18)
        Me.uxlblPlantillaPredeterminadaImagen.TabIndex = 0
        Me.uxlblPlantillaPredeterminadaImagen.Tag = "FondoGris16"
        '
        'uxgbxLeyendaAdjuntos
        '
        Me.uxgbxLeyendaAdjuntos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxgbxLeyendaAdjuntos.Controls.Add(Me.uxlblAdjuntosAdicionalesSi)
        Me.uxgbxLeyendaAdjuntos.Controls.Add(Me.uxlblAdjuntosAdicionalesNo)
        Me.uxgbxLeyendaAdjuntos.Controls.Add(Me.uxlblAdjuntosAdicionalesSiImagen)
        Me.uxgbxLeyendaAdjuntos.Controls.Add(Me.uxlblAdjuntosAdicionalesNoImagen)
        Me.uxgbxLeyendaAdjuntos.Location = New System.Drawing.Point(333, 671)
        Me.uxgbxLeyendaAdjuntos.Name = "uxgbxLeyendaAdjuntos"
        Me.uxgbxLeyendaAdjuntos.Size = New System.Drawing.Size(119, 55)
        Me.uxgbxLeyendaAdjuntos.TabIndex = 34
        Me.uxgbxLeyendaAdjuntos.TabStop = False
        Me.uxgbxLeyendaAdjuntos.Text = "Adjuntos"
        '
        'uxlblAdjuntosAdicionalesSi
        '
        Me.uxlblAdjuntosAdicionalesSi.AutoSize = True
        Me.uxlblAdjuntosAdicionalesSi.Location = New System.Drawing.Point(29, 36)
        Me.uxlblAdjuntosAdicionalesSi.Name = "uxlblAdjuntosAdicionalesSi"
        Me.uxlblAdjuntosAdicionalesSi.Size = New System.Drawing.Size(60, 13)
        Me.uxlblAdjuntosAdicionalesSi.TabIndex = 4
        Me.uxlblAdjuntosAdicionalesSi.Text = "Adicionales"
        '
        'uxlblAdjuntosAdicionalesNo
        '
        Me.uxlblAdjuntosAdicionalesNo.AutoSize = True
        Me.uxlblAdjuntosAdicionalesNo.Location = New System.Drawing.Point(29, 18)
        Me.uxlblAdjuntosAdicionalesNo.Name = "uxlblAdjuntosAdicionalesNo"
        Me.uxlblAdjuntosAdicionalesNo.Size = New System.Drawing.Size(88, 13)
        Me.uxlblAdjuntosAdicionalesNo.TabIndex = 3
        Me.uxlblAdjuntosAdicionalesNo.Text = "Predeterminados"
        '
        'uxlblAdjuntosAdicionalesSiImagen
        '
        Me.uxlblAdjuntosAdicionalesSiImagen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxlblAdjuntosAdicionalesSiImagen.Location = New System.Drawing.Point(5, 33)
        Me.uxlblAdjuntosAdicionalesSiImagen.Name = "uxlblAdjuntosAdicionalesSiImagen"
        Me.uxlblAdjuntosAdicionalesSiImagen.Size = New System.Drawing.Size(18, 18)
        Me.uxlblAdjuntosAdicionalesSiImagen.TabIndex = 1
        Me.uxlblAdjuntosAdicionalesSiImagen.Tag = "Adjuntar16"
        '
        'uxlblAdjuntosAdicionalesNoImagen
        '
        Me.uxlblAdjuntosAdicionalesNoImagen.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.uxlblAdjuntosAdicionalesNoImagen.Location = New System.Drawing.Point(5, 13)
        Me.uxlblAdjuntosAdicionalesNoImagen.Name = "uxlblAdjuntosAdicionalesNoImagen"
        Me.uxlblAdjuntosAdicionalesNoImagen.Size = New System.Drawing.Size(18, 18)
        Me.uxlblAdjuntosAdicionalesNoImagen.TabIndex = 0
        Me.uxlblAdjuntosAdicionalesNoImagen.Tag = "AdjuntarGris16"
        '
        'AvisosEnvioOrigenForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.uxbtnNuevoAviso)
        Me.Controls.Add(Me.uxbtnEliminarAviso)
        Me.Controls.Add(Me.uxbtnModificarAviso)
        Me.Controls.Add(Me.uxgbxLeyendaAdjuntos)
        Me.Controls.Add(Me.uxgbxLeyendaFondo)
        Me.Controls.Add(Me.uxgbxLeyendaTipoEnvio)
        Me.Controls.Add(Me.uxbtnPrevisualizar)
        Me.Controls.Add(Me.uxlblInformacionEnvios)
        Me.Controls.Add(Me.uxBarraProgreso)
        Me.Controls.Add(Me.uxgbxLeyendaColor)
        Me.Controls.Add(Me.uxbtnEnviar)
        Me.Controls.Add(Me.uxbtnAvisosSi)
        Me.Controls.Add(Me.uxbtnPredeterminadoNo)
        Me.Controls.Add(Me.uxbtnPredeterminado)
        Me.Controls.Add(Me.uxbtnAvisosTodosNo)
        Me.Controls.Add(Me.uxbtnAvisosNo)
        Me.Controls.Add(Me.uxbtnAvisosTodosSi)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnTodosNoOrigenes)
        Me.Controls.Add(Me.uxbtnNoOrigenes)
        Me.Controls.Add(Me.uxbtnTodosSiOrigenes)
        Me.Controls.Add(Me.uxbtnSiOrigenes)
        Me.Controls.Add(Me.uxgrdElementosOrigen)
        Me.Controls.Add(Me.uxgrdAvisos)
        Me.Controls.Add(Me.uxgbxEnviarPrueba)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.KeyPreview = True
        Me.Name = "AvisosEnvioOrigenForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Despertador16"
        Me.Text = "Avisos"
        ToolTipRow13.Control = Me.uxbtnPrevisualizar
        ToolTipRow13.Texto = "Vista previa"
        ToolTipRow14.Control = Me.uxbtnEnviarPrueba
        ToolTipRow14.Texto = "Realizar prueba de envío"
        ToolTipRow15.Control = Me.uxbtnNuevoAviso
        ToolTipRow15.Texto = "Nuevo aviso ligado a este origen de envío"
        ToolTipRow16.Control = Me.uxbtnModificarAviso
        ToolTipRow16.Texto = "Modificar aviso"
        ToolTipRow17.Control = Me.uxbtnEliminarAviso
        ToolTipRow17.Texto = "Eliminar aviso"
        Me.ToolTipColeccion.Add(ToolTipRow13)
        Me.ToolTipColeccion.Add(ToolTipRow14)
        Me.ToolTipColeccion.Add(ToolTipRow15)
        Me.ToolTipColeccion.Add(ToolTipRow16)
        Me.ToolTipColeccion.Add(ToolTipRow17)
        CType(Me.uxgrdAvisos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdElementosOrigen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxLeyendaColor.ResumeLayout(False)
        Me.uxgbxLeyendaColor.PerformLayout()
        Me.uxgbxEnviarPrueba.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxLeyendaTipoEnvio.ResumeLayout(False)
        Me.uxgbxLeyendaTipoEnvio.PerformLayout()
        Me.uxgbxLeyendaFondo.ResumeLayout(False)
        Me.uxgbxLeyendaFondo.PerformLayout()
        Me.uxgbxLeyendaAdjuntos.ResumeLayout(False)
        Me.uxgbxLeyendaAdjuntos.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxgrdAvisos As System.Windows.Forms.DataGridView
    Friend WithEvents uxgrdElementosOrigen As System.Windows.Forms.DataGridView
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnAvisosTodosNo As System.Windows.Forms.Button
    Friend WithEvents uxbtnAvisosNo As System.Windows.Forms.Button
    Friend WithEvents uxbtnAvisosTodosSi As System.Windows.Forms.Button
    Friend WithEvents uxbtnAvisosSi As System.Windows.Forms.Button
    Friend WithEvents uxbtnTodosNoOrigenes As System.Windows.Forms.Button
    Friend WithEvents uxbtnNoOrigenes As System.Windows.Forms.Button
    Friend WithEvents uxbtnTodosSiOrigenes As System.Windows.Forms.Button
    Friend WithEvents uxbtnSiOrigenes As System.Windows.Forms.Button
    Friend WithEvents uxMenuGridOrigenes As Recursos.MenuGrid
    Friend WithEvents uxMenuGridInformes As Recursos.MenuGrid
    Friend WithEvents uxbtnPredeterminado As System.Windows.Forms.Button
    Friend WithEvents uxbtnPredeterminadoNo As System.Windows.Forms.Button
    Friend WithEvents uxbtnEnviar As System.Windows.Forms.Button
    Friend WithEvents uxgbxLeyendaColor As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblEnviar As System.Windows.Forms.Label
    Friend WithEvents uxlblEnviarColor As System.Windows.Forms.Label
    Friend WithEvents uxlblNoEnviar As System.Windows.Forms.Label
    Friend WithEvents uxlblNoEnviarColor As System.Windows.Forms.Label
    Friend WithEvents uxBarraProgreso As System.Windows.Forms.ProgressBar
    Friend WithEvents uxlblInformacionEnvios As System.Windows.Forms.Label
    Friend WithEvents uxbtnEnviarPrueba As System.Windows.Forms.Button
    Friend WithEvents uxgbxEnviarPrueba As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtDestinatarioPruebaEnvio As Recursos.LabelText
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxbtnPrevisualizar As System.Windows.Forms.Button
    Friend WithEvents uxgbxLeyendaFondo As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblPlantillaPersonalizada As System.Windows.Forms.Label
    Friend WithEvents uxlblPlantillaPredeterminada As System.Windows.Forms.Label
    Friend WithEvents uxlblPlantillaPersonalizadaImagen As System.Windows.Forms.Label
    Friend WithEvents uxlblPlantillaPredeterminadaImagen As System.Windows.Forms.Label
    Friend WithEvents uxgbxLeyendaTipoEnvio As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblAvisoPorSms As System.Windows.Forms.Label
    Friend WithEvents uxlblAvisoPorMail As System.Windows.Forms.Label
    Friend WithEvents uxlblAvisoPorSmsImagen As System.Windows.Forms.Label
    Friend WithEvents uxlblAvisoPorMailImagen As System.Windows.Forms.Label
    Friend WithEvents uxgbxLeyendaAdjuntos As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblAdjuntosAdicionalesSi As System.Windows.Forms.Label
    Friend WithEvents uxlblAdjuntosAdicionalesNo As System.Windows.Forms.Label
    Friend WithEvents uxlblAdjuntosAdicionalesSiImagen As System.Windows.Forms.Label
    Friend WithEvents uxlblAdjuntosAdicionalesNoImagen As System.Windows.Forms.Label
    Friend WithEvents uxbtnNuevoAviso As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminarAviso As System.Windows.Forms.Button
    Friend WithEvents uxbtnModificarAviso As System.Windows.Forms.Button
    Friend WithEvents uxColumnIdAviso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoAvisoPorEvento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdAvisoOrigenEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdFondoPersonalizado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTieneArchivosAdjuntosAdicionales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoAccesoAviso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEnviar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIcono As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnFondo As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnArchivosAdjuntosAdicionales As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPredeterminado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPredeterminadoTexto As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
