<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContactosClasificacionesConfiguracionModiForm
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
        Me.uxGroupBox = New System.Windows.Forms.GroupBox
        Me.uxcmbTipoRealizador = New Recursos.LabelCombo
        Me.uxfndRealizador = New Recursos.LabelBuscar
        Me.uxbtnAñadirRealizador = New System.Windows.Forms.Button
        Me.uxbtnEliminarRealizador = New System.Windows.Forms.Button
        Me.uxgrdRealizadores = New System.Windows.Forms.DataGridView
        Me.uxColumnIdTipoPropietarioRealizador = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdPropietarioRealizador = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnRealizador = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxcmbTipoAsociado = New Recursos.LabelCombo
        Me.uxgrdClasificaciones = New System.Windows.Forms.DataGridView
        Me.uxColumnIdContactoClasificacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnClasificacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPorDefecto = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.uxColumnOculto = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxGroupBox.SuspendLayout()
        CType(Me.uxgrdRealizadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdClasificaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxGroupBox
        '
        Me.uxGroupBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxGroupBox.Controls.Add(Me.uxcmbTipoRealizador)
        Me.uxGroupBox.Controls.Add(Me.uxfndRealizador)
        Me.uxGroupBox.Controls.Add(Me.uxbtnAñadirRealizador)
        Me.uxGroupBox.Controls.Add(Me.uxbtnEliminarRealizador)
        Me.uxGroupBox.Controls.Add(Me.uxgrdRealizadores)
        Me.uxGroupBox.Controls.Add(Me.uxcmbTipoAsociado)
        Me.uxGroupBox.Controls.Add(Me.uxgrdClasificaciones)
        Me.uxGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.uxGroupBox.Name = "uxGroupBox"
        Me.uxGroupBox.Size = New System.Drawing.Size(992, 699)
        Me.uxGroupBox.TabIndex = 0
        Me.uxGroupBox.TabStop = False
        Me.uxGroupBox.Text = "Datos de la configuración de clasificación de los contactos"
        '
        'uxcmbTipoRealizador
        '
        Me.uxcmbTipoRealizador.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoRealizador.AutoCargarDatos = True
        Me.uxcmbTipoRealizador.AutoCubrir = False
        Me.uxcmbTipoRealizador.AutoGuardar = False
        Me.uxcmbTipoRealizador.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoRealizador.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoRealizador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoRealizador.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxcmbTipoRealizador.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxcmbTipoRealizador.FormularioLink = Nothing
        Me.uxcmbTipoRealizador.Label.AutoSize = True
        Me.uxcmbTipoRealizador.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoRealizador.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipoRealizador.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoRealizador.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoRealizador.Label.Size = New System.Drawing.Size(77, 13)
        Me.uxcmbTipoRealizador.Label.TabIndex = 0
        Me.uxcmbTipoRealizador.Label.Text = "Tipo realizador"
        Me.uxcmbTipoRealizador.Location = New System.Drawing.Point(6, 23)
        Me.uxcmbTipoRealizador.MargenPanelControles = -35
        Me.uxcmbTipoRealizador.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoRealizador.MiembroMostrar = "Nombre"
        Me.uxcmbTipoRealizador.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoRealizador.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoRealizador.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbTipoRealizador.Name = "uxcmbTipoRealizador"
        Me.uxcmbTipoRealizador.NombreCampo = "IdTipoPropietarioRealizador"
        Me.uxcmbTipoRealizador.NombreParametro = "@IdTipoPropietarioRealizador"
        Me.uxcmbTipoRealizador.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipo", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "0"))
        Me.uxcmbTipoRealizador.ProcSelect = "up_ContactosTiposPropietarios_Select"
        Me.uxcmbTipoRealizador.SeleccionarSiempre = True
        Me.uxcmbTipoRealizador.Size = New System.Drawing.Size(413, 25)
        Me.uxcmbTipoRealizador.TabIndex = 16
        Me.uxcmbTipoRealizador.UsarComboEscribe = True
        '
        'uxfndRealizador
        '
        Me.uxfndRealizador.AnchoListBox = 0
        Me.uxfndRealizador.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxfndRealizador.AutoCubrir = False
        Me.uxfndRealizador.AutoGuardar = False
        Me.uxfndRealizador.BackColor = System.Drawing.Color.Transparent
        Me.uxfndRealizador.Buscador = True
        Me.uxfndRealizador.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Busqueda
        Me.uxfndRealizador.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndRealizador.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndRealizador.ControlEnlazado = Nothing
        Me.uxfndRealizador.DataTable = Nothing
        Me.uxfndRealizador.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxfndRealizador.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxfndRealizador.Habilitado = True
        Me.uxfndRealizador.IgnorarAcentos = False
        Me.uxfndRealizador.Label.AutoSize = True
        Me.uxfndRealizador.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndRealizador.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndRealizador.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndRealizador.Label.Name = "uxlblEtiqueta"
        Me.uxfndRealizador.Label.Size = New System.Drawing.Size(57, 13)
        Me.uxfndRealizador.Label.TabIndex = 0
        Me.uxfndRealizador.Label.Text = "Realizador"
        Me.uxfndRealizador.Location = New System.Drawing.Point(6, 48)
        Me.uxfndRealizador.MantenerDatosParaSiguienteRegistro = False
        Me.uxfndRealizador.MargenPanelControles = -35
        Me.uxfndRealizador.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndRealizador.MiembroFiltrar = Nothing
        Me.uxfndRealizador.MiembroMostrar = Nothing
        Me.uxfndRealizador.MiembroValor = Nothing
        Me.uxfndRealizador.MiembroValorSecundario = Nothing
        Me.uxfndRealizador.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndRealizador.Name = "uxfndRealizador"
        Me.uxfndRealizador.NombreCampo = Nothing
        Me.uxfndRealizador.NombreCampoMostrar = Nothing
        Me.uxfndRealizador.NombreParametro = Nothing
        Me.uxfndRealizador.NombreParametroFiltrado = Nothing
        Me.uxfndRealizador.ProcSelect = Nothing
        Me.uxfndRealizador.RealizarSeguimientoDeCambios = False
        Me.uxfndRealizador.Size = New System.Drawing.Size(413, 24)
        Me.uxfndRealizador.TabIndex = 15
        Me.uxfndRealizador.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndRealizador.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TodoTexto
        '
        'uxbtnAñadirRealizador
        '
        Me.uxbtnAñadirRealizador.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirRealizador.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnAñadirRealizador.Location = New System.Drawing.Point(425, 75)
        Me.uxbtnAñadirRealizador.Name = "uxbtnAñadirRealizador"
        Me.uxbtnAñadirRealizador.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnAñadirRealizador.TabIndex = 13
        Me.uxbtnAñadirRealizador.Tag = "Anadir16"
        Me.uxbtnAñadirRealizador.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarRealizador
        '
        Me.uxbtnEliminarRealizador.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarRealizador.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnEliminarRealizador.Location = New System.Drawing.Point(425, 105)
        Me.uxbtnEliminarRealizador.Name = "uxbtnEliminarRealizador"
        Me.uxbtnEliminarRealizador.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnEliminarRealizador.TabIndex = 14
        Me.uxbtnEliminarRealizador.Tag = "CheckNo16"
        Me.uxbtnEliminarRealizador.UseVisualStyleBackColor = True
        '
        'uxgrdRealizadores
        '
        Me.uxgrdRealizadores.AllowUserToAddRows = False
        Me.uxgrdRealizadores.AllowUserToDeleteRows = False
        Me.uxgrdRealizadores.AllowUserToResizeRows = False
        Me.uxgrdRealizadores.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdRealizadores.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdRealizadores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdRealizadores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdTipoPropietarioRealizador, Me.uxColumnIdPropietarioRealizador, Me.uxColumnRealizador})
        Me.uxgrdRealizadores.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdRealizadores.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdRealizadores.Location = New System.Drawing.Point(6, 75)
        Me.uxgrdRealizadores.Name = "uxgrdRealizadores"
        Me.uxgrdRealizadores.ReadOnly = True
        Me.uxgrdRealizadores.RowHeadersWidth = 22
        Me.uxgrdRealizadores.Size = New System.Drawing.Size(413, 618)
        Me.uxgrdRealizadores.TabIndex = 12
        '
        'uxColumnIdTipoPropietarioRealizador
        '
        Me.uxColumnIdTipoPropietarioRealizador.DataPropertyName = "IdTipoPropietarioRealizador"
        Me.uxColumnIdTipoPropietarioRealizador.HeaderText = "IdTipoPropietarioRealizador"
        Me.uxColumnIdTipoPropietarioRealizador.Name = "uxColumnIdTipoPropietarioRealizador"
        Me.uxColumnIdTipoPropietarioRealizador.ReadOnly = True
        Me.uxColumnIdTipoPropietarioRealizador.Visible = False
        '
        'uxColumnIdPropietarioRealizador
        '
        Me.uxColumnIdPropietarioRealizador.DataPropertyName = "IdPropietarioRealizador"
        Me.uxColumnIdPropietarioRealizador.HeaderText = "IdPropietarioRealizador"
        Me.uxColumnIdPropietarioRealizador.Name = "uxColumnIdPropietarioRealizador"
        Me.uxColumnIdPropietarioRealizador.ReadOnly = True
        Me.uxColumnIdPropietarioRealizador.Visible = False
        '
        'uxColumnRealizador
        '
        Me.uxColumnRealizador.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnRealizador.DataPropertyName = "Realizador"
        Me.uxColumnRealizador.HeaderText = "Realizador"
        Me.uxColumnRealizador.Name = "uxColumnRealizador"
        Me.uxColumnRealizador.ReadOnly = True
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxcmbTipoAsociado
        '
        Me.uxcmbTipoAsociado.AnadirElementoSinAsignar = True
        Me.uxcmbTipoAsociado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoAsociado.AutoCargarDatos = True
        Me.uxcmbTipoAsociado.AutoCubrir = False
        Me.uxcmbTipoAsociado.AutoGuardar = False
        Me.uxcmbTipoAsociado.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoAsociado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoAsociado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoAsociado.Estilo = Recursos.LabelBase.EstiloControl.General
        Me.uxcmbTipoAsociado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.General
        Me.uxcmbTipoAsociado.FormularioLink = Nothing
        Me.uxcmbTipoAsociado.Label.AutoSize = True
        Me.uxcmbTipoAsociado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoAsociado.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipoAsociado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoAsociado.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoAsociado.Label.Size = New System.Drawing.Size(72, 13)
        Me.uxcmbTipoAsociado.Label.TabIndex = 0
        Me.uxcmbTipoAsociado.Label.Text = "Tipo asociado"
        Me.uxcmbTipoAsociado.Location = New System.Drawing.Point(457, 47)
        Me.uxcmbTipoAsociado.MargenPanelControles = -40
        Me.uxcmbTipoAsociado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoAsociado.MiembroMostrar = "Nombre"
        Me.uxcmbTipoAsociado.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoAsociado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoAsociado.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbTipoAsociado.Name = "uxcmbTipoAsociado"
        Me.uxcmbTipoAsociado.NombreCampo = "IdTipoPropietarioAsociado"
        Me.uxcmbTipoAsociado.NombreParametro = "@IdTipoPropietarioAsociado"
        Me.uxcmbTipoAsociado.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipo", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxcmbTipoAsociado.ProcSelect = "up_ContactosTiposPropietarios_Select"
        Me.uxcmbTipoAsociado.SeleccionarSiempre = True
        Me.uxcmbTipoAsociado.Size = New System.Drawing.Size(529, 25)
        Me.uxcmbTipoAsociado.TabIndex = 11
        Me.uxcmbTipoAsociado.UsarComboEscribe = True
        '
        'uxgrdClasificaciones
        '
        Me.uxgrdClasificaciones.AllowUserToAddRows = False
        Me.uxgrdClasificaciones.AllowUserToDeleteRows = False
        Me.uxgrdClasificaciones.AllowUserToResizeRows = False
        Me.uxgrdClasificaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdClasificaciones.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdClasificaciones.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdClasificaciones.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdContactoClasificacion, Me.uxColumnClasificacion, Me.uxColumnPorDefecto, Me.uxColumnOculto})
        Me.uxgrdClasificaciones.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdClasificaciones.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdClasificaciones.Location = New System.Drawing.Point(455, 75)
        Me.uxgrdClasificaciones.Name = "uxgrdClasificaciones"
        Me.uxgrdClasificaciones.ReadOnly = True
        Me.uxgrdClasificaciones.RowHeadersWidth = 22
        Me.uxgrdClasificaciones.Size = New System.Drawing.Size(531, 618)
        Me.uxgrdClasificaciones.TabIndex = 5
        '
        'uxColumnIdContactoClasificacion
        '
        Me.uxColumnIdContactoClasificacion.DataPropertyName = "IdContactoClasificacion"
        Me.uxColumnIdContactoClasificacion.HeaderText = "IdContactoClasificacion"
        Me.uxColumnIdContactoClasificacion.Name = "uxColumnIdContactoClasificacion"
        Me.uxColumnIdContactoClasificacion.ReadOnly = True
        Me.uxColumnIdContactoClasificacion.Visible = False
        '
        'uxColumnClasificacion
        '
        Me.uxColumnClasificacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnClasificacion.DataPropertyName = "Nombre"
        Me.uxColumnClasificacion.HeaderText = "Clasificacion"
        Me.uxColumnClasificacion.Name = "uxColumnClasificacion"
        Me.uxColumnClasificacion.ReadOnly = True
        '
        'uxColumnPorDefecto
        '
        Me.uxColumnPorDefecto.DataPropertyName = "PorDefecto"
        Me.uxColumnPorDefecto.HeaderText = "Por defecto"
        Me.uxColumnPorDefecto.Name = "uxColumnPorDefecto"
        Me.uxColumnPorDefecto.ReadOnly = True
        Me.uxColumnPorDefecto.Width = 80
        '
        'uxColumnOculto
        '
        Me.uxColumnOculto.DataPropertyName = "Oculto"
        Me.uxColumnOculto.HeaderText = "Oculto"
        Me.uxColumnOculto.Name = "uxColumnOculto"
        Me.uxColumnOculto.ReadOnly = True
        Me.uxColumnOculto.Width = 50
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'ContactosClasificacionesConfiguracionModiForm
        '
        Me.ActivarSeguimientoDeCambios = False
        Me.AutoCubrir = False
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxGroupBox)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ContactosClasificacionesConfiguracionModiForm"
        Me.NombreId = "@IdContactoClasificacionConfiguracion"
        Me.NombreIdRegistro = "IdContactoClasificacionConfiguracion"
        Me.ProcDelete = ""
        Me.ProcInsert = ""
        Me.ProcSelect = "up_ContactosClasificaciones_Configuracion_Select"
        Me.ProcUpdate = ""
        Me.SeguimientoCambiosGrids = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "PersonaModificar16"
        Me.Text = "Configuración de clasificaciones de los contactos"
        Me.TipoAccesoDatos = Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.Escritura
        ToolTipRow1.Control = Nothing
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Nothing
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxGroupBox.ResumeLayout(False)
        CType(Me.uxgrdRealizadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdClasificaciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxgrdClasificaciones As System.Windows.Forms.DataGridView
    Friend WithEvents uxcmbTipoAsociado As Recursos.LabelCombo
    Friend WithEvents uxcmbTipoRealizador As Recursos.LabelCombo
    Friend WithEvents uxfndRealizador As Recursos.LabelBuscar
    Friend WithEvents uxbtnAñadirRealizador As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminarRealizador As System.Windows.Forms.Button
    Friend WithEvents uxgrdRealizadores As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnIdTipoPropietarioRealizador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdPropietarioRealizador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRealizador As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdContactoClasificacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnClasificacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPorDefecto As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents uxColumnOculto As System.Windows.Forms.DataGridViewCheckBoxColumn

End Class
