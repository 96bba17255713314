<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformesImpresionForm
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
        Me.uxbtnIndividual = New System.Windows.Forms.Button()
        Me.uxbtnPaginado = New System.Windows.Forms.Button()
        Me.uxbtnPredeterminado = New System.Windows.Forms.Button()
        Me.uxgrdInformes = New System.Windows.Forms.DataGridView()
        Me.uxgrdOrigenes = New System.Windows.Forms.DataGridView()
        Me.uxbtnVisualizarEnBlanco = New System.Windows.Forms.Button()
        Me.uxbtnImprimir = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxbtnTodosNoInformes = New System.Windows.Forms.Button()
        Me.uxbtnNoInformes = New System.Windows.Forms.Button()
        Me.uxbtnTodosSiInformes = New System.Windows.Forms.Button()
        Me.uxbtnSiInformes = New System.Windows.Forms.Button()
        Me.uxbtnTodosNoOrigenes = New System.Windows.Forms.Button()
        Me.uxbtnNoOrigenes = New System.Windows.Forms.Button()
        Me.uxbtnTodosSiOrigenes = New System.Windows.Forms.Button()
        Me.uxbtnSiOrigenes = New System.Windows.Forms.Button()
        Me.uxchkInformeBeta = New System.Windows.Forms.CheckBox()
        Me.uxbtnPredeterminadoNo = New System.Windows.Forms.Button()
        Me.uxlblActualizaciones = New System.Windows.Forms.Label()
        Me.uxbtnPDF = New System.Windows.Forms.Button()
        Me.uxchkOmitirDescarga = New System.Windows.Forms.CheckBox()
        Me.uxbtnActualizar = New System.Windows.Forms.Button()
        Me.uxbtnOutlook = New System.Windows.Forms.Button()
        Me.uxchkMantenerFormato = New System.Windows.Forms.CheckBox()
        Me.uxbtnGuardarEnDisco = New System.Windows.Forms.Button()
        Me.uxbtnVisualizar = New System.Windows.Forms.Button()
        Me.uxbtnGuardarEnBBDD = New System.Windows.Forms.Button()
        Me.uxbtnEmail = New System.Windows.Forms.Button()
        Me.uxColumnImprimir = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIcono = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnIdInforme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaActualizacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnVersion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPermitePaginacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPermitePaginacionTexto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoImpresion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPredeterminado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPredeterminadoTexto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnComprimido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFuncionExterna = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnEnsamblado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnClase = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFuncion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.uxgrdInformes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdOrigenes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnIndividual
        '
        Me.uxbtnIndividual.Location = New System.Drawing.Point(5, 163)
        Me.uxbtnIndividual.Name = "uxbtnIndividual"
        Me.uxbtnIndividual.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnIndividual.TabIndex = 4
        Me.uxbtnIndividual.Tag = "Cascada16"
        Me.uxbtnIndividual.Text = "Individual"
        Me.uxbtnIndividual.UseVisualStyleBackColor = True
        '
        'uxbtnPaginado
        '
        Me.uxbtnPaginado.Location = New System.Drawing.Point(5, 199)
        Me.uxbtnPaginado.Name = "uxbtnPaginado"
        Me.uxbtnPaginado.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnPaginado.TabIndex = 5
        Me.uxbtnPaginado.Tag = "Ventana16"
        Me.uxbtnPaginado.Text = "Paginado"
        Me.uxbtnPaginado.UseVisualStyleBackColor = True
        '
        'uxbtnPredeterminado
        '
        Me.uxbtnPredeterminado.Location = New System.Drawing.Point(5, 241)
        Me.uxbtnPredeterminado.Name = "uxbtnPredeterminado"
        Me.uxbtnPredeterminado.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnPredeterminado.TabIndex = 6
        Me.uxbtnPredeterminado.Tag = "AdjuntarVerde16"
        Me.uxbtnPredeterminado.Text = "Predet."
        Me.uxbtnPredeterminado.UseVisualStyleBackColor = True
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
        Me.uxgrdInformes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnImprimir, Me.uxColumnIcono, Me.uxColumnIdInforme, Me.uxColumnNombre, Me.uxColumnDescripcion, Me.uxColumnFechaActualizacion, Me.uxColumnVersion, Me.uxColumnPermitePaginacion, Me.uxColumnPermitePaginacionTexto, Me.uxColumnTipoImpresion, Me.uxColumnPredeterminado, Me.uxColumnPredeterminadoTexto, Me.uxColumnComprimido, Me.uxColumnFuncionExterna, Me.uxColumnEnsamblado, Me.uxColumnClase, Me.uxColumnFuncion})
        Me.uxgrdInformes.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdInformes.Location = New System.Drawing.Point(73, 13)
        Me.uxgrdInformes.Name = "uxgrdInformes"
        Me.uxgrdInformes.ReadOnly = True
        Me.uxgrdInformes.Size = New System.Drawing.Size(930, 300)
        Me.uxgrdInformes.TabIndex = 8
        '
        'uxgrdOrigenes
        '
        Me.uxgrdOrigenes.AllowUserToAddRows = False
        Me.uxgrdOrigenes.AllowUserToDeleteRows = False
        Me.uxgrdOrigenes.AllowUserToResizeRows = False
        Me.uxgrdOrigenes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdOrigenes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdOrigenes.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdOrigenes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdOrigenes.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdOrigenes.Location = New System.Drawing.Point(73, 324)
        Me.uxgrdOrigenes.Name = "uxgrdOrigenes"
        Me.uxgrdOrigenes.ReadOnly = True
        Me.uxgrdOrigenes.Size = New System.Drawing.Size(930, 341)
        Me.uxgrdOrigenes.TabIndex = 13
        '
        'uxbtnVisualizarEnBlanco
        '
        Me.uxbtnVisualizarEnBlanco.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnVisualizarEnBlanco.Location = New System.Drawing.Point(643, 671)
        Me.uxbtnVisualizarEnBlanco.Name = "uxbtnVisualizarEnBlanco"
        Me.uxbtnVisualizarEnBlanco.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnVisualizarEnBlanco.TabIndex = 22
        Me.uxbtnVisualizarEnBlanco.Tag = "Ventana"
        Me.uxbtnVisualizarEnBlanco.Text = "V. vacío"
        Me.uxbtnVisualizarEnBlanco.UseVisualStyleBackColor = True
        '
        'uxbtnImprimir
        '
        Me.uxbtnImprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnImprimir.Location = New System.Drawing.Point(703, 671)
        Me.uxbtnImprimir.Name = "uxbtnImprimir"
        Me.uxbtnImprimir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnImprimir.TabIndex = 23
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
        'uxbtnTodosNoInformes
        '
        Me.uxbtnTodosNoInformes.Location = New System.Drawing.Point(5, 121)
        Me.uxbtnTodosNoInformes.Name = "uxbtnTodosNoInformes"
        Me.uxbtnTodosNoInformes.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnTodosNoInformes.TabIndex = 3
        Me.uxbtnTodosNoInformes.Tag = "CheckNo16"
        Me.uxbtnTodosNoInformes.Text = "Todos no"
        Me.uxbtnTodosNoInformes.UseVisualStyleBackColor = True
        '
        'uxbtnNoInformes
        '
        Me.uxbtnNoInformes.Location = New System.Drawing.Point(5, 85)
        Me.uxbtnNoInformes.Name = "uxbtnNoInformes"
        Me.uxbtnNoInformes.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnNoInformes.TabIndex = 2
        Me.uxbtnNoInformes.Tag = "CheckNo16"
        Me.uxbtnNoInformes.Text = "No"
        Me.uxbtnNoInformes.UseVisualStyleBackColor = True
        '
        'uxbtnTodosSiInformes
        '
        Me.uxbtnTodosSiInformes.Location = New System.Drawing.Point(5, 49)
        Me.uxbtnTodosSiInformes.Name = "uxbtnTodosSiInformes"
        Me.uxbtnTodosSiInformes.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnTodosSiInformes.TabIndex = 1
        Me.uxbtnTodosSiInformes.Tag = "CheckSi16"
        Me.uxbtnTodosSiInformes.Text = "Todos sí"
        Me.uxbtnTodosSiInformes.UseVisualStyleBackColor = True
        '
        'uxbtnSiInformes
        '
        Me.uxbtnSiInformes.Location = New System.Drawing.Point(5, 13)
        Me.uxbtnSiInformes.Name = "uxbtnSiInformes"
        Me.uxbtnSiInformes.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnSiInformes.TabIndex = 0
        Me.uxbtnSiInformes.Tag = "CheckSi16"
        Me.uxbtnSiInformes.Text = "Sí"
        Me.uxbtnSiInformes.UseVisualStyleBackColor = True
        '
        'uxbtnTodosNoOrigenes
        '
        Me.uxbtnTodosNoOrigenes.Location = New System.Drawing.Point(5, 432)
        Me.uxbtnTodosNoOrigenes.Name = "uxbtnTodosNoOrigenes"
        Me.uxbtnTodosNoOrigenes.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnTodosNoOrigenes.TabIndex = 12
        Me.uxbtnTodosNoOrigenes.Tag = "CheckNo16"
        Me.uxbtnTodosNoOrigenes.Text = "Todos no"
        Me.uxbtnTodosNoOrigenes.UseVisualStyleBackColor = True
        '
        'uxbtnNoOrigenes
        '
        Me.uxbtnNoOrigenes.Location = New System.Drawing.Point(5, 396)
        Me.uxbtnNoOrigenes.Name = "uxbtnNoOrigenes"
        Me.uxbtnNoOrigenes.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnNoOrigenes.TabIndex = 11
        Me.uxbtnNoOrigenes.Tag = "CheckNo16"
        Me.uxbtnNoOrigenes.Text = "No"
        Me.uxbtnNoOrigenes.UseVisualStyleBackColor = True
        '
        'uxbtnTodosSiOrigenes
        '
        Me.uxbtnTodosSiOrigenes.Location = New System.Drawing.Point(5, 360)
        Me.uxbtnTodosSiOrigenes.Name = "uxbtnTodosSiOrigenes"
        Me.uxbtnTodosSiOrigenes.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnTodosSiOrigenes.TabIndex = 10
        Me.uxbtnTodosSiOrigenes.Tag = "CheckSi16"
        Me.uxbtnTodosSiOrigenes.Text = "Todos sí"
        Me.uxbtnTodosSiOrigenes.UseVisualStyleBackColor = True
        '
        'uxbtnSiOrigenes
        '
        Me.uxbtnSiOrigenes.Location = New System.Drawing.Point(5, 324)
        Me.uxbtnSiOrigenes.Name = "uxbtnSiOrigenes"
        Me.uxbtnSiOrigenes.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnSiOrigenes.TabIndex = 9
        Me.uxbtnSiOrigenes.Tag = "CheckSi16"
        Me.uxbtnSiOrigenes.Text = "Sí"
        Me.uxbtnSiOrigenes.UseVisualStyleBackColor = True
        '
        'uxchkInformeBeta
        '
        Me.uxchkInformeBeta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxchkInformeBeta.AutoSize = True
        Me.uxchkInformeBeta.BackColor = System.Drawing.Color.Transparent
        Me.uxchkInformeBeta.Location = New System.Drawing.Point(328, 671)
        Me.uxchkInformeBeta.Name = "uxchkInformeBeta"
        Me.uxchkInformeBeta.Size = New System.Drawing.Size(89, 17)
        Me.uxchkInformeBeta.TabIndex = 16
        Me.uxchkInformeBeta.Text = "Informe beta"
        Me.uxchkInformeBeta.UseVisualStyleBackColor = False
        '
        'uxbtnPredeterminadoNo
        '
        Me.uxbtnPredeterminadoNo.Location = New System.Drawing.Point(5, 277)
        Me.uxbtnPredeterminadoNo.Name = "uxbtnPredeterminadoNo"
        Me.uxbtnPredeterminadoNo.Size = New System.Drawing.Size(61, 36)
        Me.uxbtnPredeterminadoNo.TabIndex = 7
        Me.uxbtnPredeterminadoNo.Tag = "AdjuntarRojo16"
        Me.uxbtnPredeterminadoNo.Text = "No pred."
        Me.uxbtnPredeterminadoNo.UseVisualStyleBackColor = True
        '
        'uxlblActualizaciones
        '
        Me.uxlblActualizaciones.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxlblActualizaciones.Location = New System.Drawing.Point(73, 690)
        Me.uxlblActualizaciones.Name = "uxlblActualizaciones"
        Me.uxlblActualizaciones.Size = New System.Drawing.Size(118, 28)
        Me.uxlblActualizaciones.TabIndex = 15
        Me.uxlblActualizaciones.Text = "Existen actualizaciones en los informes"
        '
        'uxbtnPDF
        '
        Me.uxbtnPDF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnPDF.Location = New System.Drawing.Point(763, 671)
        Me.uxbtnPDF.Name = "uxbtnPDF"
        Me.uxbtnPDF.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnPDF.TabIndex = 24
        Me.uxbtnPDF.Tag = "PDF"
        Me.uxbtnPDF.Text = "PDF"
        Me.uxbtnPDF.UseVisualStyleBackColor = True
        '
        'uxchkOmitirDescarga
        '
        Me.uxchkOmitirDescarga.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxchkOmitirDescarga.AutoSize = True
        Me.uxchkOmitirDescarga.BackColor = System.Drawing.Color.Transparent
        Me.uxchkOmitirDescarga.Location = New System.Drawing.Point(328, 690)
        Me.uxchkOmitirDescarga.Name = "uxchkOmitirDescarga"
        Me.uxchkOmitirDescarga.Size = New System.Drawing.Size(101, 17)
        Me.uxchkOmitirDescarga.TabIndex = 17
        Me.uxchkOmitirDescarga.Text = "Omitir descarga"
        Me.uxchkOmitirDescarga.UseVisualStyleBackColor = False
        '
        'uxbtnActualizar
        '
        Me.uxbtnActualizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxbtnActualizar.Location = New System.Drawing.Point(5, 671)
        Me.uxbtnActualizar.Name = "uxbtnActualizar"
        Me.uxbtnActualizar.Size = New System.Drawing.Size(62, 55)
        Me.uxbtnActualizar.TabIndex = 14
        Me.uxbtnActualizar.Tag = "Refrescar"
        Me.uxbtnActualizar.Text = "Actualizar"
        Me.uxbtnActualizar.UseVisualStyleBackColor = True
        '
        'uxbtnOutlook
        '
        Me.uxbtnOutlook.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnOutlook.Location = New System.Drawing.Point(883, 671)
        Me.uxbtnOutlook.Name = "uxbtnOutlook"
        Me.uxbtnOutlook.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnOutlook.TabIndex = 26
        Me.uxbtnOutlook.Tag = "Outlook"
        Me.uxbtnOutlook.Text = "Outlook"
        Me.uxbtnOutlook.UseVisualStyleBackColor = True
        '
        'uxchkMantenerFormato
        '
        Me.uxchkMantenerFormato.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxchkMantenerFormato.AutoSize = True
        Me.uxchkMantenerFormato.BackColor = System.Drawing.Color.Transparent
        Me.uxchkMantenerFormato.Checked = True
        Me.uxchkMantenerFormato.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxchkMantenerFormato.Location = New System.Drawing.Point(328, 709)
        Me.uxchkMantenerFormato.Name = "uxchkMantenerFormato"
        Me.uxchkMantenerFormato.Size = New System.Drawing.Size(113, 17)
        Me.uxchkMantenerFormato.TabIndex = 18
        Me.uxchkMantenerFormato.Text = "Mantener formato"
        Me.uxchkMantenerFormato.UseVisualStyleBackColor = False
        Me.uxchkMantenerFormato.Visible = False
        '
        'uxbtnGuardarEnDisco
        '
        Me.uxbtnGuardarEnDisco.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardarEnDisco.Location = New System.Drawing.Point(463, 671)
        Me.uxbtnGuardarEnDisco.Name = "uxbtnGuardarEnDisco"
        Me.uxbtnGuardarEnDisco.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardarEnDisco.TabIndex = 19
        Me.uxbtnGuardarEnDisco.Tag = "Guardar"
        Me.uxbtnGuardarEnDisco.Text = "G. disco"
        Me.uxbtnGuardarEnDisco.UseVisualStyleBackColor = True
        '
        'uxbtnVisualizar
        '
        Me.uxbtnVisualizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnVisualizar.Location = New System.Drawing.Point(583, 671)
        Me.uxbtnVisualizar.Name = "uxbtnVisualizar"
        Me.uxbtnVisualizar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnVisualizar.TabIndex = 21
        Me.uxbtnVisualizar.Tag = "Ventana"
        Me.uxbtnVisualizar.Text = "Visualizar"
        Me.uxbtnVisualizar.UseVisualStyleBackColor = True
        '
        'uxbtnGuardarEnBBDD
        '
        Me.uxbtnGuardarEnBBDD.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardarEnBBDD.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.uxbtnGuardarEnBBDD.Location = New System.Drawing.Point(523, 671)
        Me.uxbtnGuardarEnBBDD.Name = "uxbtnGuardarEnBBDD"
        Me.uxbtnGuardarEnBBDD.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardarEnBBDD.TabIndex = 20
        Me.uxbtnGuardarEnBBDD.Tag = "Guardar"
        Me.uxbtnGuardarEnBBDD.Text = "G. BB.DD."
        Me.uxbtnGuardarEnBBDD.UseVisualStyleBackColor = True
        '
        'uxbtnEmail
        '
        Me.uxbtnEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEmail.Location = New System.Drawing.Point(823, 671)
        Me.uxbtnEmail.Name = "uxbtnEmail"
        Me.uxbtnEmail.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnEmail.TabIndex = 25
        Me.uxbtnEmail.Tag = "Correo"
        Me.uxbtnEmail.Text = "E-mail"
        Me.uxbtnEmail.UseVisualStyleBackColor = True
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
        Me.uxColumnIcono.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.uxColumnIcono.HeaderText = ""
        Me.uxColumnIcono.MinimumWidth = 20
        Me.uxColumnIcono.Name = "uxColumnIcono"
        Me.uxColumnIcono.ReadOnly = True
        Me.uxColumnIcono.Width = 20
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
        Me.uxColumnDescripcion.Width = 470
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
        'InformesImpresionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.uxbtnEmail)
        Me.Controls.Add(Me.uxbtnGuardarEnBBDD)
        Me.Controls.Add(Me.uxbtnOutlook)
        Me.Controls.Add(Me.uxbtnPDF)
        Me.Controls.Add(Me.uxbtnImprimir)
        Me.Controls.Add(Me.uxbtnVisualizarEnBlanco)
        Me.Controls.Add(Me.uxbtnVisualizar)
        Me.Controls.Add(Me.uxbtnGuardarEnDisco)
        Me.Controls.Add(Me.uxchkMantenerFormato)
        Me.Controls.Add(Me.uxchkOmitirDescarga)
        Me.Controls.Add(Me.uxlblActualizaciones)
        Me.Controls.Add(Me.uxbtnSiInformes)
        Me.Controls.Add(Me.uxbtnPredeterminadoNo)
        Me.Controls.Add(Me.uxbtnPredeterminado)
        Me.Controls.Add(Me.uxbtnPaginado)
        Me.Controls.Add(Me.uxchkInformeBeta)
        Me.Controls.Add(Me.uxbtnIndividual)
        Me.Controls.Add(Me.uxbtnTodosNoInformes)
        Me.Controls.Add(Me.uxbtnNoInformes)
        Me.Controls.Add(Me.uxbtnTodosSiInformes)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnActualizar)
        Me.Controls.Add(Me.uxbtnTodosNoOrigenes)
        Me.Controls.Add(Me.uxbtnNoOrigenes)
        Me.Controls.Add(Me.uxbtnTodosSiOrigenes)
        Me.Controls.Add(Me.uxbtnSiOrigenes)
        Me.Controls.Add(Me.uxgrdOrigenes)
        Me.Controls.Add(Me.uxgrdInformes)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.KeyPreview = True
        Me.Name = "InformesImpresionForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Hoja16"
        Me.Text = "Impresión de informes"
        CType(Me.uxgrdInformes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdOrigenes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents uxgrdInformes As System.Windows.Forms.DataGridView
    Friend WithEvents uxgrdOrigenes As System.Windows.Forms.DataGridView
    Friend WithEvents uxbtnVisualizarEnBlanco As System.Windows.Forms.Button
    Friend WithEvents uxbtnImprimir As System.Windows.Forms.Button
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnTodosNoInformes As System.Windows.Forms.Button
    Friend WithEvents uxbtnNoInformes As System.Windows.Forms.Button
    Friend WithEvents uxbtnTodosSiInformes As System.Windows.Forms.Button
    Friend WithEvents uxbtnSiInformes As System.Windows.Forms.Button
    Friend WithEvents uxbtnTodosNoOrigenes As System.Windows.Forms.Button
    Friend WithEvents uxbtnNoOrigenes As System.Windows.Forms.Button
    Friend WithEvents uxbtnTodosSiOrigenes As System.Windows.Forms.Button
    Friend WithEvents uxbtnSiOrigenes As System.Windows.Forms.Button
    Friend WithEvents uxchkInformeBeta As System.Windows.Forms.CheckBox
    Friend WithEvents uxMenuGridOrigenes As Recursos.MenuGrid
    Friend WithEvents uxMenuGridInformes As Recursos.MenuGrid
    Friend WithEvents uxbtnIndividual As System.Windows.Forms.Button
    Friend WithEvents uxbtnPaginado As System.Windows.Forms.Button
    Friend WithEvents uxbtnPredeterminado As System.Windows.Forms.Button
    Friend WithEvents uxbtnPredeterminadoNo As System.Windows.Forms.Button
    Friend WithEvents uxlblActualizaciones As System.Windows.Forms.Label
    Friend WithEvents uxbtnPDF As System.Windows.Forms.Button
    Friend WithEvents uxchkOmitirDescarga As System.Windows.Forms.CheckBox
    Friend WithEvents uxbtnActualizar As System.Windows.Forms.Button
    Friend WithEvents uxbtnOutlook As System.Windows.Forms.Button
    Friend WithEvents uxchkMantenerFormato As System.Windows.Forms.CheckBox
    Friend WithEvents uxbtnGuardarEnDisco As System.Windows.Forms.Button
    Friend WithEvents uxbtnVisualizar As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardarEnBBDD As System.Windows.Forms.Button
    Friend WithEvents uxbtnEmail As System.Windows.Forms.Button
    Friend WithEvents uxColumnImprimir As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIcono As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnIdInforme As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaActualizacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVersion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPermitePaginacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPermitePaginacionTexto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoImpresion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPredeterminado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPredeterminadoTexto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnComprimido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFuncionExterna As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEnsamblado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnClase As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFuncion As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
