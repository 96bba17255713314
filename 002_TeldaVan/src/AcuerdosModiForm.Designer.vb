<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AcuerdosModiForm
    Inherits Recursos.Comun.ControlUX.IntecoFormModi20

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
        Me.uxfndAsesorias = New Recursos.LabelBuscar()
        Me.uxcmbConsultor = New Recursos.LabelCombo()
        Me.uxpckFecha = New Recursos.LabelDate()
        Me.uxtxtDescripcion = New Recursos.LabelText()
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
        Me.uxbtnGuardar.Location = New System.Drawing.Point(578, 208)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(644, 208)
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
        Me.uxgbx.Controls.Add(Me.uxfndAsesorias)
        Me.uxgbx.Controls.Add(Me.uxcmbConsultor)
        Me.uxgbx.Controls.Add(Me.uxpckFecha)
        Me.uxgbx.Controls.Add(Me.uxtxtDescripcion)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(698, 198)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del acuerdo"
        '
        'uxfndAsesorias
        '
        Me.uxfndAsesorias.AnchoListBox = 0
        Me.uxfndAsesorias.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndAsesorias.AutoCargarDatos = True
        Me.uxfndAsesorias.BackColor = System.Drawing.Color.Transparent
        Me.uxfndAsesorias.Buscador = True
        Me.uxfndAsesorias.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Cargado
        Me.uxfndAsesorias.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndAsesorias.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndAsesorias.ControlEnlazado = Nothing
        Me.uxfndAsesorias.DataTable = Nothing
        Me.uxfndAsesorias.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxfndAsesorias.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Ninguno
        Me.uxfndAsesorias.Habilitado = True
        Me.uxfndAsesorias.IgnorarAcentos = False
        Me.uxfndAsesorias.Label.AutoSize = True
        Me.uxfndAsesorias.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndAsesorias.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndAsesorias.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndAsesorias.Label.Name = "uxlblEtiqueta"
        Me.uxfndAsesorias.Label.Size = New System.Drawing.Size(49, 13)
        Me.uxfndAsesorias.Label.TabIndex = 0
        Me.uxfndAsesorias.Label.Text = "Asesoría"
        Me.uxfndAsesorias.Location = New System.Drawing.Point(15, 92)
        Me.uxfndAsesorias.MargenPanelControles = -30
        Me.uxfndAsesorias.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndAsesorias.MiembroFiltrar = Nothing
        Me.uxfndAsesorias.MiembroMostrar = "NombreComercial"
        Me.uxfndAsesorias.MiembroValor = "Identidad"
        Me.uxfndAsesorias.MiembroValorSecundario = Nothing
        Me.uxfndAsesorias.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndAsesorias.Name = "uxfndAsesorias"
        Me.uxfndAsesorias.NombreCampo = "IdEntidad"
        Me.uxfndAsesorias.NombreCampoMostrar = "Entidad"
        Me.uxfndAsesorias.NombreParametro = "@IdEntidad"
        Me.uxfndAsesorias.NombreParametroFiltrado = "@NombreComercial"
        Me.uxfndAsesorias.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoEntidad", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "41"))
        Me.uxfndAsesorias.ProcSelect = "up_cf_Entidades_Select"
        Me.uxfndAsesorias.Size = New System.Drawing.Size(658, 24)
        Me.uxfndAsesorias.TabIndex = 9
        Me.uxfndAsesorias.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndAsesorias.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxcmbConsultor
        '
        Me.uxcmbConsultor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbConsultor.AutoCargarDatos = True
        Me.uxcmbConsultor.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbConsultor.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbConsultor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbConsultor.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxcmbConsultor.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Ninguno
        Me.uxcmbConsultor.FormularioLink = Nothing
        Me.uxcmbConsultor.Label.AutoSize = True
        Me.uxcmbConsultor.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbConsultor.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbConsultor.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbConsultor.Label.Name = "uxlblEtiqueta"
        Me.uxcmbConsultor.Label.Size = New System.Drawing.Size(51, 13)
        Me.uxcmbConsultor.Label.TabIndex = 0
        Me.uxcmbConsultor.Label.Text = "Consultor"
        Me.uxcmbConsultor.Location = New System.Drawing.Point(15, 124)
        Me.uxcmbConsultor.MargenPanelControles = -30
        Me.uxcmbConsultor.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbConsultor.MiembroMostrar = "NombreCompleto"
        Me.uxcmbConsultor.MiembroValor = "IdPersonal"
        Me.uxcmbConsultor.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbConsultor.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Escribe
        Me.uxcmbConsultor.Name = "uxcmbConsultor"
        Me.uxcmbConsultor.NombreCampo = "IdConsultor"
        Me.uxcmbConsultor.NombreParametro = "@IdConsultor"
        Me.uxcmbConsultor.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@Consultor", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxcmbConsultor.ProcSelect = "up_cf_Personal_Select"
        Me.uxcmbConsultor.Size = New System.Drawing.Size(658, 24)
        Me.uxcmbConsultor.TabIndex = 3
        Me.uxcmbConsultor.UsarComboEscribe = True
        '
        'uxpckFecha
        '
        Me.uxpckFecha.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFecha.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Fecha
        Me.uxpckFecha.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxpckFecha.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Ninguno
        Me.uxpckFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFecha.Label.AutoSize = True
        Me.uxpckFecha.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFecha.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFecha.Label.Name = "uxlblEtiqueta"
        Me.uxpckFecha.Label.Size = New System.Drawing.Size(37, 13)
        Me.uxpckFecha.Label.TabIndex = 0
        Me.uxpckFecha.Label.Text = "Fecha"
        Me.uxpckFecha.Location = New System.Drawing.Point(15, 60)
        Me.uxpckFecha.MargenPanelControles = -30
        Me.uxpckFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFecha.Name = "uxpckFecha"
        Me.uxpckFecha.NombreCampo = "Fecha"
        Me.uxpckFecha.NombreParametro = "@Fecha"
        Me.uxpckFecha.ShowCheckBox = False
        Me.uxpckFecha.Size = New System.Drawing.Size(178, 24)
        Me.uxpckFecha.TabIndex = 1
        '
        'uxtxtDescripcion
        '
        Me.uxtxtDescripcion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDescripcion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcion.Estilo = Recursos.LabelBase.EstiloControl.Ninguno
        Me.uxtxtDescripcion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Ninguno
        Me.uxtxtDescripcion.Formato = Nothing
        Me.uxtxtDescripcion.Label.AutoSize = True
        Me.uxtxtDescripcion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDescripcion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcion.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxtxtDescripcion.Label.TabIndex = 0
        Me.uxtxtDescripcion.Label.Text = "Descripción"
        Me.uxtxtDescripcion.Location = New System.Drawing.Point(15, 28)
        Me.uxtxtDescripcion.MargenPanelControles = -30
        Me.uxtxtDescripcion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcion.Name = "uxtxtDescripcion"
        Me.uxtxtDescripcion.NombreCampo = "Descripcion"
        Me.uxtxtDescripcion.NombreParametro = "@Descripcion"
        Me.uxtxtDescripcion.Size = New System.Drawing.Size(658, 24)
        Me.uxtxtDescripcion.TabIndex = 0
        Me.uxtxtDescripcion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'AcuerdosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(709, 273)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "AcuerdosModiForm"
        Me.NombreId = "@IdAcuerdo"
        Me.NombreIdRegistro = "IdAcuerdo"
        Me.ProcDelete = "up_cf_Acuerdos_Delete"
        Me.ProcInsert = "up_cf_Acuerdos_Insert"
        Me.ProcSelect = "up_cf_Acuerdos_Select"
        Me.ProcUpdate = "up_cf_Acuerdos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Pluma16"
        Me.Text = "Añadir / modificar acuerdo"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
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
    Friend WithEvents uxpckFecha As Recursos.LabelDate
    Friend WithEvents uxtxtDescripcion As Recursos.LabelText
    Friend WithEvents uxcmbConsultor As Recursos.LabelCombo
    Friend WithEvents uxfndAsesorias As Recursos.LabelBuscar
End Class
