<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformesImpresion2Form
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
        Me.uxbtnMarcarIndividual = New System.Windows.Forms.Button
        Me.uxbtnMarcarPaginado = New System.Windows.Forms.Button
        Me.uxbtnPonerPredeterminado = New System.Windows.Forms.Button
        Me.uxgrdInformes = New System.Windows.Forms.DataGridView
        Me.uxgrdElementosOrigen = New System.Windows.Forms.DataGridView
        Me.uxbtnVisualizarEnBlanco = New System.Windows.Forms.Button
        Me.uxbtnImprimir = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxbtnMarcarTodosNoInformes = New System.Windows.Forms.Button
        Me.uxbtnMarcarNoInformes = New System.Windows.Forms.Button
        Me.uxbtnMarcarTodosSiInformes = New System.Windows.Forms.Button
        Me.uxbtnMarcarSiInformes = New System.Windows.Forms.Button
        Me.uxbtnMarcarTodosNoElementosOrigen = New System.Windows.Forms.Button
        Me.uxbtnMarcarNoElementosOrigen = New System.Windows.Forms.Button
        Me.uxbtnMarcarTodosSiElementosOrigen = New System.Windows.Forms.Button
        Me.uxbtnMarcarSiElementosOrigen = New System.Windows.Forms.Button
        Me.uxchkInformeBeta = New System.Windows.Forms.CheckBox
        Me.uxbtnPonerPredeterminadoNo = New System.Windows.Forms.Button
        Me.uxbtnGenerarPDF = New System.Windows.Forms.Button
        Me.uxchkOmitirDescarga = New System.Windows.Forms.CheckBox
        Me.uxbtnActualizar = New System.Windows.Forms.Button
        Me.uxbtnEnviarEmail = New System.Windows.Forms.Button
        Me.uxbtnGuardarEnDisco = New System.Windows.Forms.Button
        Me.uxbtnVisualizar = New System.Windows.Forms.Button
        Me.uxbtnGuardarEnBBDD = New System.Windows.Forms.Button
        Me.uxbtnAñadirInformePersonalizado = New System.Windows.Forms.Button
        Me.uxbtnEliminarInformePersonalizado = New System.Windows.Forms.Button
        Me.uxbtnModificarInformePersonalizado = New System.Windows.Forms.Button
        Me.uxbtnDescargarInformePersonalizado = New System.Windows.Forms.Button
        Me.uxgbxInformesPersonalizados = New System.Windows.Forms.GroupBox
        Me.uxbtnConfiguracionInformePersonalizado = New System.Windows.Forms.Button
        Me.uxbtnCopiarInformePersonalizado = New System.Windows.Forms.Button
        Me.uxgbxConfiguracionEnvios = New System.Windows.Forms.GroupBox
        Me.uxchkPlantilla = New Recursos.CheckBoxI
        Me.uxfndPlantilla = New Recursos.LabelBuscar
        Me.uxchkEnviarSinVisualizar = New System.Windows.Forms.CheckBox
        Me.uxchkAgruparEnBlanco = New System.Windows.Forms.CheckBox
        Me.uxchkAgruparInformes = New System.Windows.Forms.CheckBox
        Me.uxchkAgruparEmail = New System.Windows.Forms.CheckBox
        Me.uxchkPrueba = New System.Windows.Forms.CheckBox
        Me.uxbtnAdjuntarArchivos = New System.Windows.Forms.Button
        Me.uxColumnImprimir = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIcono = New System.Windows.Forms.DataGridViewImageColumn
        Me.uxColumnConfigurarInforme = New System.Windows.Forms.DataGridViewImageColumn
        Me.uxColumnIdInforme = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFechaActualizacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnVersion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPermitePaginacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPermitePaginacionTexto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoImpresion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPersonalizado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPersonalizadoTexto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPredeterminado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPredeterminadoTexto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnComprimido = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFuncionExterna = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEnsamblado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnClase = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFuncion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEjecucionPosteriorGeneracion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnGeneracionDatosEnvioCorreo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnFormularioConfiguracion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnImpresora = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnInformePropio = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.uxgrdInformes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdElementosOrigen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxInformesPersonalizados.SuspendLayout()
        Me.uxgbxConfiguracionEnvios.SuspendLayout()
        Me.SuspendLayout()
        '
        'uxbtnMarcarIndividual
        '
        Me.uxbtnMarcarIndividual.Location = New System.Drawing.Point(5, 163)
        Me.uxbtnMarcarIndividual.Name = "uxbtnMarcarIndividual"
        Me.uxbtnMarcarIndividual.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnMarcarIndividual.TabIndex = 4
        Me.uxbtnMarcarIndividual.Tag = "Cascada16"
        Me.uxbtnMarcarIndividual.Text = "Individual"
        Me.uxbtnMarcarIndividual.UseVisualStyleBackColor = True
        '
        'uxbtnMarcarPaginado
        '
        Me.uxbtnMarcarPaginado.Location = New System.Drawing.Point(5, 199)
        Me.uxbtnMarcarPaginado.Name = "uxbtnMarcarPaginado"
        Me.uxbtnMarcarPaginado.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnMarcarPaginado.TabIndex = 5
        Me.uxbtnMarcarPaginado.Tag = "Ventana16"
        Me.uxbtnMarcarPaginado.Text = "Paginado"
        Me.uxbtnMarcarPaginado.UseVisualStyleBackColor = True
        '
        'uxbtnPonerPredeterminado
        '
        Me.uxbtnPonerPredeterminado.Location = New System.Drawing.Point(5, 241)
        Me.uxbtnPonerPredeterminado.Name = "uxbtnPonerPredeterminado"
        Me.uxbtnPonerPredeterminado.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnPonerPredeterminado.TabIndex = 6
        Me.uxbtnPonerPredeterminado.Tag = "AdjuntarVerde16"
        Me.uxbtnPonerPredeterminado.Text = "Predet."
        Me.uxbtnPonerPredeterminado.UseVisualStyleBackColor = True
        '
        'uxgrdInformes
        '
        Me.uxgrdInformes.AllowUserToAddRows = False
        Me.uxgrdInformes.AllowUserToDeleteRows = False
        Me.uxgrdInformes.AllowUserToResizeRows = False
        Me.uxgrdInformes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdInformes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdInformes.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdInformes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdInformes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnImprimir, Me.uxColumnIcono, Me.uxColumnConfigurarInforme, Me.uxColumnIdInforme, Me.uxColumnNombre, Me.uxColumnDescripcion, Me.uxColumnFechaActualizacion, Me.uxColumnVersion, Me.uxColumnPermitePaginacion, Me.uxColumnPermitePaginacionTexto, Me.uxColumnTipoImpresion, Me.uxColumnPersonalizado, Me.uxColumnPersonalizadoTexto, Me.uxColumnPredeterminado, Me.uxColumnPredeterminadoTexto, Me.uxColumnComprimido, Me.uxColumnFuncionExterna, Me.uxColumnEnsamblado, Me.uxColumnClase, Me.uxColumnFuncion, Me.uxColumnEjecucionPosteriorGeneracion, Me.uxColumnGeneracionDatosEnvioCorreo, Me.uxColumnFormularioConfiguracion, Me.uxColumnImpresora, Me.uxColumnTipo, Me.uxColumnInformePropio})
        Me.uxgrdInformes.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdInformes.Location = New System.Drawing.Point(73, 13)
        Me.uxgrdInformes.Name = "uxgrdInformes"
        Me.uxgrdInformes.ReadOnly = True
        Me.uxgrdInformes.Size = New System.Drawing.Size(930, 300)
        Me.uxgrdInformes.TabIndex = 8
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
        Me.uxgrdElementosOrigen.Location = New System.Drawing.Point(73, 324)
        Me.uxgrdElementosOrigen.Name = "uxgrdElementosOrigen"
        Me.uxgrdElementosOrigen.ReadOnly = True
        Me.uxgrdElementosOrigen.Size = New System.Drawing.Size(930, 325)
        Me.uxgrdElementosOrigen.TabIndex = 13
        '
        'uxbtnVisualizarEnBlanco
        '
        Me.uxbtnVisualizarEnBlanco.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnVisualizarEnBlanco.Location = New System.Drawing.Point(691, 671)
        Me.uxbtnVisualizarEnBlanco.Name = "uxbtnVisualizarEnBlanco"
        Me.uxbtnVisualizarEnBlanco.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnVisualizarEnBlanco.TabIndex = 23
        Me.uxbtnVisualizarEnBlanco.Tag = "Ventana"
        Me.uxbtnVisualizarEnBlanco.Text = "V. vacío"
        Me.uxbtnVisualizarEnBlanco.UseVisualStyleBackColor = True
        '
        'uxbtnImprimir
        '
        Me.uxbtnImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnImprimir.Location = New System.Drawing.Point(751, 671)
        Me.uxbtnImprimir.Name = "uxbtnImprimir"
        Me.uxbtnImprimir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnImprimir.TabIndex = 24
        Me.uxbtnImprimir.Tag = "Imprimir"
        Me.uxbtnImprimir.Text = "Imprimir"
        Me.uxbtnImprimir.UseVisualStyleBackColor = True
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.Location = New System.Drawing.Point(943, 671)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 27
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxbtnMarcarTodosNoInformes
        '
        Me.uxbtnMarcarTodosNoInformes.Location = New System.Drawing.Point(5, 121)
        Me.uxbtnMarcarTodosNoInformes.Name = "uxbtnMarcarTodosNoInformes"
        Me.uxbtnMarcarTodosNoInformes.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnMarcarTodosNoInformes.TabIndex = 3
        Me.uxbtnMarcarTodosNoInformes.Tag = "CheckNo16"
        Me.uxbtnMarcarTodosNoInformes.Text = "Tod. no"
        Me.uxbtnMarcarTodosNoInformes.UseVisualStyleBackColor = True
        '
        'uxbtnMarcarNoInformes
        '
        Me.uxbtnMarcarNoInformes.Location = New System.Drawing.Point(5, 85)
        Me.uxbtnMarcarNoInformes.Name = "uxbtnMarcarNoInformes"
        Me.uxbtnMarcarNoInformes.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnMarcarNoInformes.TabIndex = 2
        Me.uxbtnMarcarNoInformes.Tag = "CheckNo16"
        Me.uxbtnMarcarNoInformes.Text = "No"
        Me.uxbtnMarcarNoInformes.UseVisualStyleBackColor = True
        '
        'uxbtnMarcarTodosSiInformes
        '
        Me.uxbtnMarcarTodosSiInformes.Location = New System.Drawing.Point(5, 49)
        Me.uxbtnMarcarTodosSiInformes.Name = "uxbtnMarcarTodosSiInformes"
        Me.uxbtnMarcarTodosSiInformes.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnMarcarTodosSiInformes.TabIndex = 1
        Me.uxbtnMarcarTodosSiInformes.Tag = "CheckSi16"
        Me.uxbtnMarcarTodosSiInformes.Text = "Tod. sí"
        Me.uxbtnMarcarTodosSiInformes.UseVisualStyleBackColor = True
        '
        'uxbtnMarcarSiInformes
        '
        Me.uxbtnMarcarSiInformes.Location = New System.Drawing.Point(5, 13)
        Me.uxbtnMarcarSiInformes.Name = "uxbtnMarcarSiInformes"
        Me.uxbtnMarcarSiInformes.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnMarcarSiInformes.TabIndex = 0
        Me.uxbtnMarcarSiInformes.Tag = "CheckSi16"
        Me.uxbtnMarcarSiInformes.Text = "Sí"
        Me.uxbtnMarcarSiInformes.UseVisualStyleBackColor = True
        '
        'uxbtnMarcarTodosNoElementosOrigen
        '
        Me.uxbtnMarcarTodosNoElementosOrigen.Location = New System.Drawing.Point(5, 432)
        Me.uxbtnMarcarTodosNoElementosOrigen.Name = "uxbtnMarcarTodosNoElementosOrigen"
        Me.uxbtnMarcarTodosNoElementosOrigen.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnMarcarTodosNoElementosOrigen.TabIndex = 12
        Me.uxbtnMarcarTodosNoElementosOrigen.Tag = "CheckNo16"
        Me.uxbtnMarcarTodosNoElementosOrigen.Text = "Tod. no"
        Me.uxbtnMarcarTodosNoElementosOrigen.UseVisualStyleBackColor = True
        '
        'uxbtnMarcarNoElementosOrigen
        '
        Me.uxbtnMarcarNoElementosOrigen.Location = New System.Drawing.Point(5, 396)
        Me.uxbtnMarcarNoElementosOrigen.Name = "uxbtnMarcarNoElementosOrigen"
        Me.uxbtnMarcarNoElementosOrigen.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnMarcarNoElementosOrigen.TabIndex = 11
        Me.uxbtnMarcarNoElementosOrigen.Tag = "CheckNo16"
        Me.uxbtnMarcarNoElementosOrigen.Text = "No"
        Me.uxbtnMarcarNoElementosOrigen.UseVisualStyleBackColor = True
        '
        'uxbtnMarcarTodosSiElementosOrigen
        '
        Me.uxbtnMarcarTodosSiElementosOrigen.Location = New System.Drawing.Point(5, 360)
        Me.uxbtnMarcarTodosSiElementosOrigen.Name = "uxbtnMarcarTodosSiElementosOrigen"
        Me.uxbtnMarcarTodosSiElementosOrigen.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnMarcarTodosSiElementosOrigen.TabIndex = 10
        Me.uxbtnMarcarTodosSiElementosOrigen.Tag = "CheckSi16"
        Me.uxbtnMarcarTodosSiElementosOrigen.Text = "Tod. sí"
        Me.uxbtnMarcarTodosSiElementosOrigen.UseVisualStyleBackColor = True
        '
        'uxbtnMarcarSiElementosOrigen
        '
        Me.uxbtnMarcarSiElementosOrigen.Location = New System.Drawing.Point(5, 324)
        Me.uxbtnMarcarSiElementosOrigen.Name = "uxbtnMarcarSiElementosOrigen"
        Me.uxbtnMarcarSiElementosOrigen.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnMarcarSiElementosOrigen.TabIndex = 9
        Me.uxbtnMarcarSiElementosOrigen.Tag = "CheckSi16"
        Me.uxbtnMarcarSiElementosOrigen.Text = "Sí"
        Me.uxbtnMarcarSiElementosOrigen.UseVisualStyleBackColor = True
        '
        'uxchkInformeBeta
        '
        Me.uxchkInformeBeta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxchkInformeBeta.AutoSize = True
        Me.uxchkInformeBeta.BackColor = System.Drawing.Color.Transparent
        Me.uxchkInformeBeta.Location = New System.Drawing.Point(914, 653)
        Me.uxchkInformeBeta.Name = "uxchkInformeBeta"
        Me.uxchkInformeBeta.Size = New System.Drawing.Size(69, 17)
        Me.uxchkInformeBeta.TabIndex = 19
        Me.uxchkInformeBeta.Text = "Inf. beta"
        Me.uxchkInformeBeta.UseVisualStyleBackColor = False
        '
        'uxbtnPonerPredeterminadoNo
        '
        Me.uxbtnPonerPredeterminadoNo.Location = New System.Drawing.Point(5, 277)
        Me.uxbtnPonerPredeterminadoNo.Name = "uxbtnPonerPredeterminadoNo"
        Me.uxbtnPonerPredeterminadoNo.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnPonerPredeterminadoNo.TabIndex = 7
        Me.uxbtnPonerPredeterminadoNo.Tag = "AdjuntarRojo16"
        Me.uxbtnPonerPredeterminadoNo.Text = "No pred."
        Me.uxbtnPonerPredeterminadoNo.UseVisualStyleBackColor = True
        '
        'uxbtnGenerarPDF
        '
        Me.uxbtnGenerarPDF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGenerarPDF.Location = New System.Drawing.Point(811, 671)
        Me.uxbtnGenerarPDF.Name = "uxbtnGenerarPDF"
        Me.uxbtnGenerarPDF.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGenerarPDF.TabIndex = 25
        Me.uxbtnGenerarPDF.Tag = "PDF"
        Me.uxbtnGenerarPDF.Text = "PDF"
        Me.uxbtnGenerarPDF.UseVisualStyleBackColor = True
        '
        'uxchkOmitirDescarga
        '
        Me.uxchkOmitirDescarga.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxchkOmitirDescarga.AutoSize = True
        Me.uxchkOmitirDescarga.BackColor = System.Drawing.Color.Transparent
        Me.uxchkOmitirDescarga.Location = New System.Drawing.Point(816, 653)
        Me.uxchkOmitirDescarga.Name = "uxchkOmitirDescarga"
        Me.uxchkOmitirDescarga.Size = New System.Drawing.Size(75, 17)
        Me.uxchkOmitirDescarga.TabIndex = 18
        Me.uxchkOmitirDescarga.Text = "Om. desc."
        Me.uxchkOmitirDescarga.UseVisualStyleBackColor = False
        '
        'uxbtnActualizar
        '
        Me.uxbtnActualizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxbtnActualizar.Location = New System.Drawing.Point(6, 671)
        Me.uxbtnActualizar.Name = "uxbtnActualizar"
        Me.uxbtnActualizar.Size = New System.Drawing.Size(62, 55)
        Me.uxbtnActualizar.TabIndex = 15
        Me.uxbtnActualizar.Tag = "Refrescar"
        Me.uxbtnActualizar.Text = "Actualizar"
        Me.uxbtnActualizar.UseVisualStyleBackColor = True
        '
        'uxbtnEnviarEmail
        '
        Me.uxbtnEnviarEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEnviarEmail.Location = New System.Drawing.Point(871, 671)
        Me.uxbtnEnviarEmail.Name = "uxbtnEnviarEmail"
        Me.uxbtnEnviarEmail.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnEnviarEmail.TabIndex = 26
        Me.uxbtnEnviarEmail.Tag = "Outlook"
        Me.uxbtnEnviarEmail.Text = "Email"
        Me.uxbtnEnviarEmail.UseVisualStyleBackColor = True
        '
        'uxbtnGuardarEnDisco
        '
        Me.uxbtnGuardarEnDisco.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardarEnDisco.Location = New System.Drawing.Point(511, 671)
        Me.uxbtnGuardarEnDisco.Name = "uxbtnGuardarEnDisco"
        Me.uxbtnGuardarEnDisco.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardarEnDisco.TabIndex = 20
        Me.uxbtnGuardarEnDisco.Tag = "Guardar"
        Me.uxbtnGuardarEnDisco.Text = "G. disco"
        Me.uxbtnGuardarEnDisco.UseVisualStyleBackColor = True
        '
        'uxbtnVisualizar
        '
        Me.uxbtnVisualizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnVisualizar.Location = New System.Drawing.Point(631, 671)
        Me.uxbtnVisualizar.Name = "uxbtnVisualizar"
        Me.uxbtnVisualizar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnVisualizar.TabIndex = 22
        Me.uxbtnVisualizar.Tag = "Ventana"
        Me.uxbtnVisualizar.Text = "Visualizar"
        Me.uxbtnVisualizar.UseVisualStyleBackColor = True
        '
        'uxbtnGuardarEnBBDD
        '
        Me.uxbtnGuardarEnBBDD.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardarEnBBDD.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.uxbtnGuardarEnBBDD.Location = New System.Drawing.Point(571, 671)
        Me.uxbtnGuardarEnBBDD.Name = "uxbtnGuardarEnBBDD"
        Me.uxbtnGuardarEnBBDD.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardarEnBBDD.TabIndex = 21
        Me.uxbtnGuardarEnBBDD.Tag = "Guardar"
        Me.uxbtnGuardarEnBBDD.Text = "G. BB.DD."
        Me.uxbtnGuardarEnBBDD.UseVisualStyleBackColor = True
        '
        'uxbtnAñadirInformePersonalizado
        '
        Me.uxbtnAñadirInformePersonalizado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirInformePersonalizado.Location = New System.Drawing.Point(3, 41)
        Me.uxbtnAñadirInformePersonalizado.Name = "uxbtnAñadirInformePersonalizado"
        Me.uxbtnAñadirInformePersonalizado.Size = New System.Drawing.Size(65, 24)
        Me.uxbtnAñadirInformePersonalizado.TabIndex = 1
        Me.uxbtnAñadirInformePersonalizado.Tag = "Nuevo16"
        Me.uxbtnAñadirInformePersonalizado.Text = "Añadir"
        Me.uxbtnAñadirInformePersonalizado.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarInformePersonalizado
        '
        Me.uxbtnEliminarInformePersonalizado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarInformePersonalizado.Location = New System.Drawing.Point(3, 89)
        Me.uxbtnEliminarInformePersonalizado.Name = "uxbtnEliminarInformePersonalizado"
        Me.uxbtnEliminarInformePersonalizado.Size = New System.Drawing.Size(65, 24)
        Me.uxbtnEliminarInformePersonalizado.TabIndex = 3
        Me.uxbtnEliminarInformePersonalizado.Tag = "CheckNo16"
        Me.uxbtnEliminarInformePersonalizado.Text = "Elim."
        Me.uxbtnEliminarInformePersonalizado.UseVisualStyleBackColor = True
        '
        'uxbtnModificarInformePersonalizado
        '
        Me.uxbtnModificarInformePersonalizado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificarInformePersonalizado.Location = New System.Drawing.Point(3, 65)
        Me.uxbtnModificarInformePersonalizado.Name = "uxbtnModificarInformePersonalizado"
        Me.uxbtnModificarInformePersonalizado.Size = New System.Drawing.Size(65, 24)
        Me.uxbtnModificarInformePersonalizado.TabIndex = 2
        Me.uxbtnModificarInformePersonalizado.Tag = "Modificar16"
        Me.uxbtnModificarInformePersonalizado.Text = "Modif."
        Me.uxbtnModificarInformePersonalizado.UseVisualStyleBackColor = True
        '
        'uxbtnDescargarInformePersonalizado
        '
        Me.uxbtnDescargarInformePersonalizado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxbtnDescargarInformePersonalizado.Location = New System.Drawing.Point(3, 113)
        Me.uxbtnDescargarInformePersonalizado.Name = "uxbtnDescargarInformePersonalizado"
        Me.uxbtnDescargarInformePersonalizado.Size = New System.Drawing.Size(65, 24)
        Me.uxbtnDescargarInformePersonalizado.TabIndex = 4
        Me.uxbtnDescargarInformePersonalizado.Tag = "Descarga16"
        Me.uxbtnDescargarInformePersonalizado.Text = "Desc."
        Me.uxbtnDescargarInformePersonalizado.UseVisualStyleBackColor = True
        '
        'uxgbxInformesPersonalizados
        '
        Me.uxgbxInformesPersonalizados.Controls.Add(Me.uxbtnConfiguracionInformePersonalizado)
        Me.uxgbxInformesPersonalizados.Controls.Add(Me.uxbtnCopiarInformePersonalizado)
        Me.uxgbxInformesPersonalizados.Controls.Add(Me.uxbtnDescargarInformePersonalizado)
        Me.uxgbxInformesPersonalizados.Controls.Add(Me.uxbtnEliminarInformePersonalizado)
        Me.uxgbxInformesPersonalizados.Controls.Add(Me.uxbtnModificarInformePersonalizado)
        Me.uxgbxInformesPersonalizados.Controls.Add(Me.uxbtnAñadirInformePersonalizado)
        Me.uxgbxInformesPersonalizados.Location = New System.Drawing.Point(1, 481)
        Me.uxgbxInformesPersonalizados.Name = "uxgbxInformesPersonalizados"
        Me.uxgbxInformesPersonalizados.Size = New System.Drawing.Size(71, 172)
        Me.uxgbxInformesPersonalizados.TabIndex = 14
        Me.uxgbxInformesPersonalizados.TabStop = False
        Me.uxgbxInformesPersonalizados.Text = "Inf. pers."
        Me.uxgbxInformesPersonalizados.Visible = False
        '
        'uxbtnConfiguracionInformePersonalizado
        '
        Me.uxbtnConfiguracionInformePersonalizado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxbtnConfiguracionInformePersonalizado.Location = New System.Drawing.Point(3, 137)
        Me.uxbtnConfiguracionInformePersonalizado.Name = "uxbtnConfiguracionInformePersonalizado"
        Me.uxbtnConfiguracionInformePersonalizado.Size = New System.Drawing.Size(65, 24)
        Me.uxbtnConfiguracionInformePersonalizado.TabIndex = 5
        Me.uxbtnConfiguracionInformePersonalizado.Tag = "Configurar16"
        Me.uxbtnConfiguracionInformePersonalizado.Text = "Conf."
        Me.uxbtnConfiguracionInformePersonalizado.UseVisualStyleBackColor = True
        '
        'uxbtnCopiarInformePersonalizado
        '
        Me.uxbtnCopiarInformePersonalizado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxbtnCopiarInformePersonalizado.Location = New System.Drawing.Point(3, 17)
        Me.uxbtnCopiarInformePersonalizado.Name = "uxbtnCopiarInformePersonalizado"
        Me.uxbtnCopiarInformePersonalizado.Size = New System.Drawing.Size(65, 24)
        Me.uxbtnCopiarInformePersonalizado.TabIndex = 0
        Me.uxbtnCopiarInformePersonalizado.Tag = "Hoja16"
        Me.uxbtnCopiarInformePersonalizado.Text = "Copiar"
        Me.uxbtnCopiarInformePersonalizado.UseVisualStyleBackColor = True
        '
        'uxgbxConfiguracionEnvios
        '
        Me.uxgbxConfiguracionEnvios.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxgbxConfiguracionEnvios.Controls.Add(Me.uxchkPlantilla)
        Me.uxgbxConfiguracionEnvios.Controls.Add(Me.uxfndPlantilla)
        Me.uxgbxConfiguracionEnvios.Controls.Add(Me.uxchkEnviarSinVisualizar)
        Me.uxgbxConfiguracionEnvios.Controls.Add(Me.uxchkAgruparEnBlanco)
        Me.uxgbxConfiguracionEnvios.Controls.Add(Me.uxchkAgruparInformes)
        Me.uxgbxConfiguracionEnvios.Controls.Add(Me.uxchkAgruparEmail)
        Me.uxgbxConfiguracionEnvios.Location = New System.Drawing.Point(73, 650)
        Me.uxgbxConfiguracionEnvios.Name = "uxgbxConfiguracionEnvios"
        Me.uxgbxConfiguracionEnvios.Size = New System.Drawing.Size(366, 77)
        Me.uxgbxConfiguracionEnvios.TabIndex = 16
        Me.uxgbxConfiguracionEnvios.TabStop = False
        Me.uxgbxConfiguracionEnvios.Text = "Configuración de envíos"
        '
        'uxchkPlantilla
        '
        Me.uxchkPlantilla.AutoSize = True
        Me.uxchkPlantilla.Location = New System.Drawing.Point(12, 25)
        Me.uxchkPlantilla.Name = "uxchkPlantilla"
        Me.uxchkPlantilla.Size = New System.Drawing.Size(15, 14)
        Me.uxchkPlantilla.TabIndex = 0
        Me.uxchkPlantilla.UseVisualStyleBackColor = True
        '
        'uxfndPlantilla
        '
        Me.uxfndPlantilla.AnchoListBox = 0
        Me.uxfndPlantilla.AutoCubrir = False
        Me.uxfndPlantilla.AutoGuardar = False
        Me.uxfndPlantilla.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPlantilla.Buscador = True
        Me.uxfndPlantilla.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.BuscadorYValores
        Me.uxfndPlantilla.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndPlantilla.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndPlantilla.ControlEnlazado = Nothing
        Me.uxfndPlantilla.DataTable = Nothing
        Me.uxfndPlantilla.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndPlantilla.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndPlantilla.Habilitado = True
        Me.uxfndPlantilla.IgnorarAcentos = False
        Me.uxfndPlantilla.Label.AutoSize = True
        Me.uxfndPlantilla.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPlantilla.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxfndPlantilla.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndPlantilla.Label.Name = "uxlblEtiqueta"
        Me.uxfndPlantilla.Label.Size = New System.Drawing.Size(43, 13)
        Me.uxfndPlantilla.Label.TabIndex = 0
        Me.uxfndPlantilla.Label.Text = "Plantilla"
        Me.uxfndPlantilla.Location = New System.Drawing.Point(29, 22)
        Me.uxfndPlantilla.MargenPanelControles = -60
        Me.uxfndPlantilla.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndPlantilla.MiembroFiltrar = Nothing
        Me.uxfndPlantilla.MiembroMostrar = "Nombre"
        Me.uxfndPlantilla.MiembroValor = "IdConfiguracionEnvios"
        Me.uxfndPlantilla.MiembroValorSecundario = Nothing
        Me.uxfndPlantilla.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndPlantilla.Name = "uxfndPlantilla"
        Me.uxfndPlantilla.NombreCampo = "IdConfiguracionEnvios"
        Me.uxfndPlantilla.NombreCampoMostrar = "Nombre"
        Me.uxfndPlantilla.NombreParametro = "@Nombre"
        Me.uxfndPlantilla.NombreParametroFiltrado = "Nombre"
        Me.uxfndPlantilla.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdOrigenImpresion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxfndPlantilla.ProcSelect = "up_in_ConfiguracionEnvios_Select"
        Me.uxfndPlantilla.Size = New System.Drawing.Size(325, 24)
        Me.uxfndPlantilla.TabIndex = 1
        Me.uxfndPlantilla.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndPlantilla.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxchkEnviarSinVisualizar
        '
        Me.uxchkEnviarSinVisualizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxchkEnviarSinVisualizar.AutoSize = True
        Me.uxchkEnviarSinVisualizar.BackColor = System.Drawing.Color.Transparent
        Me.uxchkEnviarSinVisualizar.Location = New System.Drawing.Point(262, 50)
        Me.uxchkEnviarSinVisualizar.Name = "uxchkEnviarSinVisualizar"
        Me.uxchkEnviarSinVisualizar.Size = New System.Drawing.Size(92, 17)
        Me.uxchkEnviarSinVisualizar.TabIndex = 5
        Me.uxchkEnviarSinVisualizar.Text = "Enviar sin vis."
        Me.uxchkEnviarSinVisualizar.UseVisualStyleBackColor = False
        '
        'uxchkAgruparEnBlanco
        '
        Me.uxchkAgruparEnBlanco.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxchkAgruparEnBlanco.AutoSize = True
        Me.uxchkAgruparEnBlanco.Location = New System.Drawing.Point(184, 50)
        Me.uxchkAgruparEnBlanco.Name = "uxchkAgruparEnBlanco"
        Me.uxchkAgruparEnBlanco.Size = New System.Drawing.Size(72, 17)
        Me.uxchkAgruparEnBlanco.TabIndex = 4
        Me.uxchkAgruparEnBlanco.Text = "en blanco"
        Me.uxchkAgruparEnBlanco.UseVisualStyleBackColor = True
        '
        'uxchkAgruparInformes
        '
        Me.uxchkAgruparInformes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxchkAgruparInformes.AutoSize = True
        Me.uxchkAgruparInformes.BackColor = System.Drawing.Color.Transparent
        Me.uxchkAgruparInformes.Location = New System.Drawing.Point(12, 50)
        Me.uxchkAgruparInformes.Name = "uxchkAgruparInformes"
        Me.uxchkAgruparInformes.Size = New System.Drawing.Size(91, 17)
        Me.uxchkAgruparInformes.TabIndex = 2
        Me.uxchkAgruparInformes.Text = "Agr. informes"
        Me.uxchkAgruparInformes.UseVisualStyleBackColor = False
        '
        'uxchkAgruparEmail
        '
        Me.uxchkAgruparEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxchkAgruparEmail.AutoSize = True
        Me.uxchkAgruparEmail.BackColor = System.Drawing.Color.Transparent
        Me.uxchkAgruparEmail.Location = New System.Drawing.Point(104, 50)
        Me.uxchkAgruparEmail.Name = "uxchkAgruparEmail"
        Me.uxchkAgruparEmail.Size = New System.Drawing.Size(74, 17)
        Me.uxchkAgruparEmail.TabIndex = 3
        Me.uxchkAgruparEmail.Text = "Agr. email"
        Me.uxchkAgruparEmail.UseVisualStyleBackColor = False
        '
        'uxchkPrueba
        '
        Me.uxchkPrueba.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxchkPrueba.AutoSize = True
        Me.uxchkPrueba.BackColor = System.Drawing.Color.Transparent
        Me.uxchkPrueba.Location = New System.Drawing.Point(478, 653)
        Me.uxchkPrueba.Name = "uxchkPrueba"
        Me.uxchkPrueba.Size = New System.Drawing.Size(93, 17)
        Me.uxchkPrueba.TabIndex = 17
        Me.uxchkPrueba.Text = "Envío especial"
        Me.uxchkPrueba.UseVisualStyleBackColor = False
        '
        'uxbtnAdjuntarArchivos
        '
        Me.uxbtnAdjuntarArchivos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAdjuntarArchivos.Location = New System.Drawing.Point(451, 671)
        Me.uxbtnAdjuntarArchivos.Name = "uxbtnAdjuntarArchivos"
        Me.uxbtnAdjuntarArchivos.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnAdjuntarArchivos.TabIndex = 28
        Me.uxbtnAdjuntarArchivos.Tag = "Presupuesto"
        Me.uxbtnAdjuntarArchivos.Text = "Ad. arch."
        Me.uxbtnAdjuntarArchivos.UseVisualStyleBackColor = True
        '
        'uxColumnImprimir
        '
        Me.uxColumnImprimir.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnImprimir.DataPropertyName = "Imprimir"
        Me.uxColumnImprimir.HeaderText = "Imprimir"
        Me.uxColumnImprimir.Name = "uxColumnImprimir"
        Me.uxColumnImprimir.ReadOnly = True
        Me.uxColumnImprimir.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnImprimir.Width = 50
        '
        'uxColumnIcono
        '
        Me.uxColumnIcono.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIcono.HeaderText = ""
        Me.uxColumnIcono.MinimumWidth = 20
        Me.uxColumnIcono.Name = "uxColumnIcono"
        Me.uxColumnIcono.ReadOnly = True
        Me.uxColumnIcono.Width = 20
        '
        'uxColumnConfigurarInforme
        '
        Me.uxColumnConfigurarInforme.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnConfigurarInforme.HeaderText = ""
        Me.uxColumnConfigurarInforme.MinimumWidth = 20
        Me.uxColumnConfigurarInforme.Name = "uxColumnConfigurarInforme"
        Me.uxColumnConfigurarInforme.ReadOnly = True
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
        Me.uxColumnDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnDescripcion.HeaderText = "Descripción"
        Me.uxColumnDescripcion.Name = "uxColumnDescripcion"
        Me.uxColumnDescripcion.ReadOnly = True
        Me.uxColumnDescripcion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnDescripcion.Width = 450
        '
        'uxColumnFechaActualizacion
        '
        Me.uxColumnFechaActualizacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaActualizacion.DataPropertyName = "FechaActualizacion"
        Me.uxColumnFechaActualizacion.HeaderText = "Fecha actualización"
        Me.uxColumnFechaActualizacion.Name = "uxColumnFechaActualizacion"
        Me.uxColumnFechaActualizacion.ReadOnly = True
        Me.uxColumnFechaActualizacion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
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
        Me.uxColumnPredeterminadoTexto.Width = 45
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
        Me.uxColumnImpresora.DataPropertyName = "Impresora"
        Me.uxColumnImpresora.HeaderText = "Impresora"
        Me.uxColumnImpresora.Name = "uxColumnImpresora"
        Me.uxColumnImpresora.ReadOnly = True
        Me.uxColumnImpresora.Visible = False
        '
        'uxColumnTipo
        '
        Me.uxColumnTipo.DataPropertyName = "Tipo"
        Me.uxColumnTipo.HeaderText = "Tipo"
        Me.uxColumnTipo.Name = "uxColumnTipo"
        Me.uxColumnTipo.ReadOnly = True
        Me.uxColumnTipo.Visible = False
        '
        'uxColumnInformePropio
        '
        Me.uxColumnInformePropio.DataPropertyName = "InformePropio"
        Me.uxColumnInformePropio.HeaderText = "Propio"
        Me.uxColumnInformePropio.Name = "uxColumnInformePropio"
        Me.uxColumnInformePropio.ReadOnly = True
        Me.uxColumnInformePropio.Visible = False
        '
        'InformesImpresion2Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.uxbtnAdjuntarArchivos)
        Me.Controls.Add(Me.uxchkPrueba)
        Me.Controls.Add(Me.uxgrdElementosOrigen)
        Me.Controls.Add(Me.uxgbxConfiguracionEnvios)
        Me.Controls.Add(Me.uxgbxInformesPersonalizados)
        Me.Controls.Add(Me.uxbtnGuardarEnBBDD)
        Me.Controls.Add(Me.uxbtnEnviarEmail)
        Me.Controls.Add(Me.uxbtnGenerarPDF)
        Me.Controls.Add(Me.uxbtnImprimir)
        Me.Controls.Add(Me.uxbtnVisualizarEnBlanco)
        Me.Controls.Add(Me.uxbtnVisualizar)
        Me.Controls.Add(Me.uxbtnGuardarEnDisco)
        Me.Controls.Add(Me.uxchkOmitirDescarga)
        Me.Controls.Add(Me.uxbtnMarcarSiInformes)
        Me.Controls.Add(Me.uxbtnPonerPredeterminadoNo)
        Me.Controls.Add(Me.uxbtnPonerPredeterminado)
        Me.Controls.Add(Me.uxbtnMarcarPaginado)
        Me.Controls.Add(Me.uxchkInformeBeta)
        Me.Controls.Add(Me.uxbtnMarcarIndividual)
        Me.Controls.Add(Me.uxbtnMarcarTodosNoInformes)
        Me.Controls.Add(Me.uxbtnMarcarNoInformes)
        Me.Controls.Add(Me.uxbtnMarcarTodosSiInformes)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnActualizar)
        Me.Controls.Add(Me.uxbtnMarcarTodosNoElementosOrigen)
        Me.Controls.Add(Me.uxbtnMarcarNoElementosOrigen)
        Me.Controls.Add(Me.uxbtnMarcarTodosSiElementosOrigen)
        Me.Controls.Add(Me.uxbtnMarcarSiElementosOrigen)
        Me.Controls.Add(Me.uxgrdInformes)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.KeyPreview = True
        Me.Name = "InformesImpresion2Form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Hoja16"
        Me.Text = "Informes"
        CType(Me.uxgrdInformes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdElementosOrigen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxInformesPersonalizados.ResumeLayout(False)
        Me.uxgbxConfiguracionEnvios.ResumeLayout(False)
        Me.uxgbxConfiguracionEnvios.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents uxgrdInformes As System.Windows.Forms.DataGridView
    Friend WithEvents uxgrdElementosOrigen As System.Windows.Forms.DataGridView
    Friend WithEvents uxbtnVisualizarEnBlanco As System.Windows.Forms.Button
    Friend WithEvents uxbtnImprimir As System.Windows.Forms.Button
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnMarcarTodosNoInformes As System.Windows.Forms.Button
    Friend WithEvents uxbtnMarcarNoInformes As System.Windows.Forms.Button
    Friend WithEvents uxbtnMarcarTodosSiInformes As System.Windows.Forms.Button
    Friend WithEvents uxbtnMarcarSiInformes As System.Windows.Forms.Button
    Friend WithEvents uxbtnMarcarTodosNoElementosOrigen As System.Windows.Forms.Button
    Friend WithEvents uxbtnMarcarNoElementosOrigen As System.Windows.Forms.Button
    Friend WithEvents uxbtnMarcarTodosSiElementosOrigen As System.Windows.Forms.Button
    Friend WithEvents uxbtnMarcarSiElementosOrigen As System.Windows.Forms.Button
    Friend WithEvents uxchkInformeBeta As System.Windows.Forms.CheckBox
    Friend WithEvents uxMenuGridOrigenes As Recursos.MenuGrid
    Friend WithEvents uxMenuGridInformes As Recursos.MenuGrid
    Friend WithEvents uxbtnMarcarIndividual As System.Windows.Forms.Button
    Friend WithEvents uxbtnMarcarPaginado As System.Windows.Forms.Button
    Friend WithEvents uxbtnPonerPredeterminado As System.Windows.Forms.Button
    Friend WithEvents uxbtnPonerPredeterminadoNo As System.Windows.Forms.Button
    Friend WithEvents uxbtnGenerarPDF As System.Windows.Forms.Button
    Friend WithEvents uxchkOmitirDescarga As System.Windows.Forms.CheckBox
    Friend WithEvents uxbtnActualizar As System.Windows.Forms.Button
    Friend WithEvents uxbtnEnviarEmail As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardarEnDisco As System.Windows.Forms.Button
    Friend WithEvents uxbtnVisualizar As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardarEnBBDD As System.Windows.Forms.Button
    Friend WithEvents uxbtnAñadirInformePersonalizado As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminarInformePersonalizado As System.Windows.Forms.Button
    Friend WithEvents uxbtnModificarInformePersonalizado As System.Windows.Forms.Button
    Friend WithEvents uxbtnDescargarInformePersonalizado As System.Windows.Forms.Button
    Friend WithEvents uxgbxInformesPersonalizados As System.Windows.Forms.GroupBox
    Friend WithEvents uxgbxConfiguracionEnvios As System.Windows.Forms.GroupBox
    Friend WithEvents uxchkAgruparEnBlanco As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkEnviarSinVisualizar As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkAgruparEmail As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkAgruparInformes As System.Windows.Forms.CheckBox
    Friend WithEvents uxchkPrueba As System.Windows.Forms.CheckBox
    Friend WithEvents uxfndPlantilla As Recursos.LabelBuscar
    Friend WithEvents uxchkPlantilla As Recursos.CheckBoxI
    Friend WithEvents uxbtnCopiarInformePersonalizado As System.Windows.Forms.Button
    Friend WithEvents uxbtnConfiguracionInformePersonalizado As System.Windows.Forms.Button
    Friend WithEvents uxbtnAdjuntarArchivos As System.Windows.Forms.Button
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
