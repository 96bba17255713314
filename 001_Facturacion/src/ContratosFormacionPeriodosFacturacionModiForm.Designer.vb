<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContratosFormacionPeriodosFacturacionModiForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ToolTipRow3 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow4 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxgrd = New System.Windows.Forms.DataGridView()
        Me.uxcmbContratoFormacion = New Recursos.LabelCombo()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxColumnIdContratoFormacionFacturacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdContratoFormacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumFechaPeriodo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaPeriodoFacturacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnHoras = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDias = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnHoras_manual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTipoUnidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoUnidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFacturadoCliente = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.uxColumnIdAsesoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnAsesoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnImporteComision_manual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPorcentaje_Asesoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPorcentaje_Iva_Asesoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIva_Incluido_Asesoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIva_Incluido_Asesoria_Texto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFacturadoAsesoria = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.uxColumnIdEmpresaColaboradora = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnEmpresaColaboradora = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPorcentaje_EmpresaColaboradora = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFacturadoEmpresaColaboradora = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.uxColumnIdPrescriptor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPrescriptor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPorcentaje_Prescriptor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFacturadoPrescriptor = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.uxColumnIdConsultor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnConsultor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnPorcentajeConsultor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFacturadoConsultor = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(885, 676)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(951, 676)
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
        Me.uxgbx.Controls.Add(Me.uxgrd)
        Me.uxgbx.Controls.Add(Me.uxcmbContratoFormacion)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(1005, 709)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del contrato"
        '
        'uxgrd
        '
        Me.uxgrd.AllowUserToAddRows = False
        Me.uxgrd.AllowUserToDeleteRows = False
        Me.uxgrd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdContratoFormacionFacturacion, Me.uxColumnIdContratoFormacion, Me.uxColumFechaPeriodo, Me.uxColumnFechaPeriodoFacturacion, Me.uxColumnHoras, Me.uxColumnDias, Me.uxColumnHoras_manual, Me.uxColumnTarifa, Me.uxColumnIdTipoUnidad, Me.uxColumnTipoUnidad, Me.uxColumnFacturadoCliente, Me.uxColumnIdAsesoria, Me.uxColumnAsesoria, Me.uxColumnImporteComision_manual, Me.uxColumnPorcentaje_Asesoria, Me.uxColumnPorcentaje_Iva_Asesoria, Me.uxColumnIva_Incluido_Asesoria, Me.uxColumnIva_Incluido_Asesoria_Texto, Me.uxColumnFacturadoAsesoria, Me.uxColumnIdEmpresaColaboradora, Me.uxColumnEmpresaColaboradora, Me.uxColumnPorcentaje_EmpresaColaboradora, Me.uxColumnFacturadoEmpresaColaboradora, Me.uxColumnIdPrescriptor, Me.uxColumnPrescriptor, Me.uxColumnPorcentaje_Prescriptor, Me.uxColumnFacturadoPrescriptor, Me.uxColumnIdConsultor, Me.uxColumnConsultor, Me.uxColumnPorcentajeConsultor, Me.uxColumnFacturadoConsultor})
        Me.uxgrd.Location = New System.Drawing.Point(6, 67)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.RowHeadersWidth = 22
        Me.uxgrd.Size = New System.Drawing.Size(992, 636)
        Me.uxgrd.TabIndex = 3
        '
        'uxcmbContratoFormacion
        '
        Me.uxcmbContratoFormacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbContratoFormacion.AutoCargarDatos = True
        Me.uxcmbContratoFormacion.AutoCubrir = False
        Me.uxcmbContratoFormacion.AutoGuardar = False
        Me.uxcmbContratoFormacion.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbContratoFormacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbContratoFormacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbContratoFormacion.Estilo = Recursos.LabelBase.EstiloControl.text
        Me.uxcmbContratoFormacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.normalEx
        Me.uxcmbContratoFormacion.FormularioLink = Nothing
        '
        '
        '
        Me.uxcmbContratoFormacion.Label.AutoSize = True
        Me.uxcmbContratoFormacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbContratoFormacion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbContratoFormacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbContratoFormacion.Label.Name = "uxlblEtiqueta"
        Me.uxcmbContratoFormacion.Label.Size = New System.Drawing.Size(111, 13)
        Me.uxcmbContratoFormacion.Label.TabIndex = 0
        Me.uxcmbContratoFormacion.Label.Text = "Contrato de formación"
        Me.uxcmbContratoFormacion.Location = New System.Drawing.Point(19, 26)
        Me.uxcmbContratoFormacion.MargenPanelControles = 0
        Me.uxcmbContratoFormacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbContratoFormacion.MiembroMostrar = "Descripcion"
        Me.uxcmbContratoFormacion.MiembroValor = "IdContratoFormacion"
        Me.uxcmbContratoFormacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbContratoFormacion.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.BASICA
        Me.uxcmbContratoFormacion.Name = "uxcmbContratoFormacion"
        Me.uxcmbContratoFormacion.NombreCampo = "IdContratoFormacion"
        Me.uxcmbContratoFormacion.NombreParametro = "@IdContratoFormacion"
        Me.uxcmbContratoFormacion.ProcSelect = "up_cf_ContratosFormacion_Select_Listado"
        Me.uxcmbContratoFormacion.SeleccionarSiempre = True
        Me.uxcmbContratoFormacion.Size = New System.Drawing.Size(953, 24)
        Me.uxcmbContratoFormacion.TabIndex = 2
        Me.uxcmbContratoFormacion.UsarComboEscribe = True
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
        'uxColumnIdContratoFormacionFacturacion
        '
        Me.uxColumnIdContratoFormacionFacturacion.DataPropertyName = "IdContratoFormacionFacturacion"
        Me.uxColumnIdContratoFormacionFacturacion.HeaderText = "IdContratoFormacionFacturacion"
        Me.uxColumnIdContratoFormacionFacturacion.Name = "uxColumnIdContratoFormacionFacturacion"
        Me.uxColumnIdContratoFormacionFacturacion.Visible = False
        '
        'uxColumnIdContratoFormacion
        '
        Me.uxColumnIdContratoFormacion.DataPropertyName = "IdContratoFormacion"
        Me.uxColumnIdContratoFormacion.HeaderText = "IdContratoFormacion"
        Me.uxColumnIdContratoFormacion.Name = "uxColumnIdContratoFormacion"
        Me.uxColumnIdContratoFormacion.Visible = False
        '
        'uxColumFechaPeriodo
        '
        Me.uxColumFechaPeriodo.DataPropertyName = "FechaPeriodo"
        DataGridViewCellStyle1.Format = "MM/yyyy"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.uxColumFechaPeriodo.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumFechaPeriodo.HeaderText = "Período form."
        Me.uxColumFechaPeriodo.Name = "uxColumFechaPeriodo"
        Me.uxColumFechaPeriodo.ReadOnly = True
        Me.uxColumFechaPeriodo.ToolTipText = "Perídodo de formación"
        Me.uxColumFechaPeriodo.Width = 55
        '
        'uxColumnFechaPeriodoFacturacion
        '
        Me.uxColumnFechaPeriodoFacturacion.DataPropertyName = "FechaPeriodoFacturacion"
        DataGridViewCellStyle2.Format = "MM/yyyy"
        Me.uxColumnFechaPeriodoFacturacion.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnFechaPeriodoFacturacion.HeaderText = "Período fact."
        Me.uxColumnFechaPeriodoFacturacion.Name = "uxColumnFechaPeriodoFacturacion"
        Me.uxColumnFechaPeriodoFacturacion.ReadOnly = True
        Me.uxColumnFechaPeriodoFacturacion.ToolTipText = "Perídodo de facturación"
        Me.uxColumnFechaPeriodoFacturacion.Width = 55
        '
        'uxColumnHoras
        '
        Me.uxColumnHoras.DataPropertyName = "Horas"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnHoras.DefaultCellStyle = DataGridViewCellStyle3
        Me.uxColumnHoras.HeaderText = "Horas"
        Me.uxColumnHoras.Name = "uxColumnHoras"
        Me.uxColumnHoras.ReadOnly = True
        Me.uxColumnHoras.ToolTipText = "Horas de formación"
        Me.uxColumnHoras.Width = 40
        '
        'uxColumnDias
        '
        Me.uxColumnDias.DataPropertyName = "Dias"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.uxColumnDias.DefaultCellStyle = DataGridViewCellStyle4
        Me.uxColumnDias.HeaderText = "Días"
        Me.uxColumnDias.Name = "uxColumnDias"
        Me.uxColumnDias.ReadOnly = True
        Me.uxColumnDias.Width = 35
        '
        'uxColumnHoras_manual
        '
        Me.uxColumnHoras_manual.DataPropertyName = "Horas_manual"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.AntiqueWhite
        Me.uxColumnHoras_manual.DefaultCellStyle = DataGridViewCellStyle5
        Me.uxColumnHoras_manual.HeaderText = "Horas manual"
        Me.uxColumnHoras_manual.Name = "uxColumnHoras_manual"
        Me.uxColumnHoras_manual.ToolTipText = "Horas manuales"
        Me.uxColumnHoras_manual.Width = 45
        '
        'uxColumnTarifa
        '
        Me.uxColumnTarifa.DataPropertyName = "Tarifa"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle6.Format = "N2"
        Me.uxColumnTarifa.DefaultCellStyle = DataGridViewCellStyle6
        Me.uxColumnTarifa.HeaderText = "Tarifa"
        Me.uxColumnTarifa.Name = "uxColumnTarifa"
        Me.uxColumnTarifa.Width = 45
        '
        'uxColumnIdTipoUnidad
        '
        Me.uxColumnIdTipoUnidad.DataPropertyName = "IdTipoUnidad"
        Me.uxColumnIdTipoUnidad.HeaderText = "IdTipoUnidad"
        Me.uxColumnIdTipoUnidad.Name = "uxColumnIdTipoUnidad"
        Me.uxColumnIdTipoUnidad.Visible = False
        '
        'uxColumnTipoUnidad
        '
        Me.uxColumnTipoUnidad.DataPropertyName = "TipoUnidad"
        Me.uxColumnTipoUnidad.HeaderText = "Ud."
        Me.uxColumnTipoUnidad.Name = "uxColumnTipoUnidad"
        Me.uxColumnTipoUnidad.ReadOnly = True
        Me.uxColumnTipoUnidad.Width = 35
        '
        'uxColumnFacturadoCliente
        '
        Me.uxColumnFacturadoCliente.DataPropertyName = "Facturado_Cliente"
        Me.uxColumnFacturadoCliente.HeaderText = "Fact. Cliente"
        Me.uxColumnFacturadoCliente.Name = "uxColumnFacturadoCliente"
        Me.uxColumnFacturadoCliente.ReadOnly = True
        Me.uxColumnFacturadoCliente.ToolTipText = "Facturado cliente"
        Me.uxColumnFacturadoCliente.Width = 50
        '
        'uxColumnIdAsesoria
        '
        Me.uxColumnIdAsesoria.DataPropertyName = "IdAsesoria"
        Me.uxColumnIdAsesoria.HeaderText = "IdAsesoria"
        Me.uxColumnIdAsesoria.Name = "uxColumnIdAsesoria"
        Me.uxColumnIdAsesoria.ReadOnly = True
        Me.uxColumnIdAsesoria.Visible = False
        '
        'uxColumnAsesoria
        '
        Me.uxColumnAsesoria.DataPropertyName = "Asesoria"
        Me.uxColumnAsesoria.HeaderText = "Asesoría"
        Me.uxColumnAsesoria.Name = "uxColumnAsesoria"
        Me.uxColumnAsesoria.ReadOnly = True
        Me.uxColumnAsesoria.ToolTipText = "Asesoría"
        '
        'uxColumnImporteComision_manual
        '
        Me.uxColumnImporteComision_manual.DataPropertyName = "ImporteComision_manual"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.AntiqueWhite
        DataGridViewCellStyle7.Format = "N2"
        Me.uxColumnImporteComision_manual.DefaultCellStyle = DataGridViewCellStyle7
        Me.uxColumnImporteComision_manual.HeaderText = "Imp.Com. Manual"
        Me.uxColumnImporteComision_manual.Name = "uxColumnImporteComision_manual"
        Me.uxColumnImporteComision_manual.ToolTipText = "Importe comisión manual"
        Me.uxColumnImporteComision_manual.Width = 70
        '
        'uxColumnPorcentaje_Asesoria
        '
        Me.uxColumnPorcentaje_Asesoria.DataPropertyName = "Porcentaje_Asesoria"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle8.Format = "N2"
        Me.uxColumnPorcentaje_Asesoria.DefaultCellStyle = DataGridViewCellStyle8
        Me.uxColumnPorcentaje_Asesoria.HeaderText = "% Asesoría"
        Me.uxColumnPorcentaje_Asesoria.Name = "uxColumnPorcentaje_Asesoria"
        Me.uxColumnPorcentaje_Asesoria.ToolTipText = "% Asesoría"
        Me.uxColumnPorcentaje_Asesoria.Width = 50
        '
        'uxColumnPorcentaje_Iva_Asesoria
        '
        Me.uxColumnPorcentaje_Iva_Asesoria.DataPropertyName = "Porcentaje_Iva_Asesoria"
        Me.uxColumnPorcentaje_Iva_Asesoria.HeaderText = "%IVA Asesoría"
        Me.uxColumnPorcentaje_Iva_Asesoria.Name = "uxColumnPorcentaje_Iva_Asesoria"
        Me.uxColumnPorcentaje_Iva_Asesoria.ReadOnly = True
        Me.uxColumnPorcentaje_Iva_Asesoria.ToolTipText = "% IVA"
        Me.uxColumnPorcentaje_Iva_Asesoria.Width = 50
        '
        'uxColumnIva_Incluido_Asesoria
        '
        Me.uxColumnIva_Incluido_Asesoria.DataPropertyName = "Iva_Incluido_Asesoria"
        Me.uxColumnIva_Incluido_Asesoria.HeaderText = "IVA.Inc. Asesoría"
        Me.uxColumnIva_Incluido_Asesoria.Name = "uxColumnIva_Incluido_Asesoria"
        Me.uxColumnIva_Incluido_Asesoria.ReadOnly = True
        Me.uxColumnIva_Incluido_Asesoria.ToolTipText = "IVA Incluído"
        Me.uxColumnIva_Incluido_Asesoria.Visible = False
        Me.uxColumnIva_Incluido_Asesoria.Width = 50
        '
        'uxColumnIva_Incluido_Asesoria_Texto
        '
        Me.uxColumnIva_Incluido_Asesoria_Texto.DataPropertyName = "Iva_Incluido_Asesoria_Texto"
        Me.uxColumnIva_Incluido_Asesoria_Texto.HeaderText = "IVA.Inc. Asesoría"
        Me.uxColumnIva_Incluido_Asesoria_Texto.Name = "uxColumnIva_Incluido_Asesoria_Texto"
        Me.uxColumnIva_Incluido_Asesoria_Texto.ReadOnly = True
        Me.uxColumnIva_Incluido_Asesoria_Texto.ToolTipText = "IVA Incluído"
        Me.uxColumnIva_Incluido_Asesoria_Texto.Width = 50
        '
        'uxColumnFacturadoAsesoria
        '
        Me.uxColumnFacturadoAsesoria.DataPropertyName = "Facturado_Asesoria"
        Me.uxColumnFacturadoAsesoria.HeaderText = "Fact. Asesoría"
        Me.uxColumnFacturadoAsesoria.Name = "uxColumnFacturadoAsesoria"
        Me.uxColumnFacturadoAsesoria.ReadOnly = True
        Me.uxColumnFacturadoAsesoria.ToolTipText = "Facturado asesoría"
        Me.uxColumnFacturadoAsesoria.Width = 50
        '
        'uxColumnIdEmpresaColaboradora
        '
        Me.uxColumnIdEmpresaColaboradora.DataPropertyName = "IdEmpresaColaboradora"
        Me.uxColumnIdEmpresaColaboradora.HeaderText = "IdEmpresaColaboradora"
        Me.uxColumnIdEmpresaColaboradora.Name = "uxColumnIdEmpresaColaboradora"
        Me.uxColumnIdEmpresaColaboradora.ReadOnly = True
        Me.uxColumnIdEmpresaColaboradora.Visible = False
        '
        'uxColumnEmpresaColaboradora
        '
        Me.uxColumnEmpresaColaboradora.DataPropertyName = "EmpresaColaboradora"
        Me.uxColumnEmpresaColaboradora.HeaderText = "Emp. Colab."
        Me.uxColumnEmpresaColaboradora.Name = "uxColumnEmpresaColaboradora"
        Me.uxColumnEmpresaColaboradora.ReadOnly = True
        Me.uxColumnEmpresaColaboradora.ToolTipText = "Empresa colaboradora"
        '
        'uxColumnPorcentaje_EmpresaColaboradora
        '
        Me.uxColumnPorcentaje_EmpresaColaboradora.DataPropertyName = "Porcentaje_EmpresaColaboradora"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle9.Format = "N2"
        Me.uxColumnPorcentaje_EmpresaColaboradora.DefaultCellStyle = DataGridViewCellStyle9
        Me.uxColumnPorcentaje_EmpresaColaboradora.HeaderText = "%Emp. Colab."
        Me.uxColumnPorcentaje_EmpresaColaboradora.Name = "uxColumnPorcentaje_EmpresaColaboradora"
        Me.uxColumnPorcentaje_EmpresaColaboradora.ToolTipText = "% Empresa colaboradora"
        Me.uxColumnPorcentaje_EmpresaColaboradora.Width = 45
        '
        'uxColumnFacturadoEmpresaColaboradora
        '
        Me.uxColumnFacturadoEmpresaColaboradora.DataPropertyName = "Facturado_EmpresaColaboradora"
        Me.uxColumnFacturadoEmpresaColaboradora.HeaderText = "Fact. Emp.Colab."
        Me.uxColumnFacturadoEmpresaColaboradora.Name = "uxColumnFacturadoEmpresaColaboradora"
        Me.uxColumnFacturadoEmpresaColaboradora.ReadOnly = True
        Me.uxColumnFacturadoEmpresaColaboradora.ToolTipText = "Facturado empresa colaboradora"
        Me.uxColumnFacturadoEmpresaColaboradora.Width = 65
        '
        'uxColumnIdPrescriptor
        '
        Me.uxColumnIdPrescriptor.DataPropertyName = "IdPrescriptor"
        Me.uxColumnIdPrescriptor.HeaderText = "IdPrescriptor"
        Me.uxColumnIdPrescriptor.Name = "uxColumnIdPrescriptor"
        Me.uxColumnIdPrescriptor.ReadOnly = True
        Me.uxColumnIdPrescriptor.Visible = False
        '
        'uxColumnPrescriptor
        '
        Me.uxColumnPrescriptor.DataPropertyName = "Prescriptor"
        Me.uxColumnPrescriptor.HeaderText = "Prescriptor"
        Me.uxColumnPrescriptor.Name = "uxColumnPrescriptor"
        Me.uxColumnPrescriptor.ReadOnly = True
        '
        'uxColumnPorcentaje_Prescriptor
        '
        Me.uxColumnPorcentaje_Prescriptor.DataPropertyName = "Porcentaje_Prescriptor"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle10.Format = "N2"
        Me.uxColumnPorcentaje_Prescriptor.DefaultCellStyle = DataGridViewCellStyle10
        Me.uxColumnPorcentaje_Prescriptor.HeaderText = "% Prescrip."
        Me.uxColumnPorcentaje_Prescriptor.Name = "uxColumnPorcentaje_Prescriptor"
        Me.uxColumnPorcentaje_Prescriptor.Width = 50
        '
        'uxColumnFacturadoPrescriptor
        '
        Me.uxColumnFacturadoPrescriptor.DataPropertyName = "Facturado_Prescriptor"
        Me.uxColumnFacturadoPrescriptor.HeaderText = "Fact. Prescrip."
        Me.uxColumnFacturadoPrescriptor.Name = "uxColumnFacturadoPrescriptor"
        Me.uxColumnFacturadoPrescriptor.ReadOnly = True
        Me.uxColumnFacturadoPrescriptor.ToolTipText = "Facturado prescriptor"
        Me.uxColumnFacturadoPrescriptor.Width = 50
        '
        'uxColumnIdConsultor
        '
        Me.uxColumnIdConsultor.DataPropertyName = "IdConsultor"
        Me.uxColumnIdConsultor.HeaderText = "IdConsultor"
        Me.uxColumnIdConsultor.Name = "uxColumnIdConsultor"
        Me.uxColumnIdConsultor.ReadOnly = True
        Me.uxColumnIdConsultor.Visible = False
        '
        'uxColumnConsultor
        '
        Me.uxColumnConsultor.DataPropertyName = "Consultor"
        Me.uxColumnConsultor.HeaderText = "Consultor"
        Me.uxColumnConsultor.Name = "uxColumnConsultor"
        Me.uxColumnConsultor.ReadOnly = True
        '
        'uxColumnPorcentajeConsultor
        '
        Me.uxColumnPorcentajeConsultor.DataPropertyName = "Porcentaje_Consultor"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle11.Format = "N2"
        Me.uxColumnPorcentajeConsultor.DefaultCellStyle = DataGridViewCellStyle11
        Me.uxColumnPorcentajeConsultor.HeaderText = "% Consultor"
        Me.uxColumnPorcentajeConsultor.Name = "uxColumnPorcentajeConsultor"
        Me.uxColumnPorcentajeConsultor.Width = 50
        '
        'uxColumnFacturadoConsultor
        '
        Me.uxColumnFacturadoConsultor.DataPropertyName = "Facturado_Consultor"
        Me.uxColumnFacturadoConsultor.HeaderText = "Fact. Consultor"
        Me.uxColumnFacturadoConsultor.Name = "uxColumnFacturadoConsultor"
        Me.uxColumnFacturadoConsultor.ReadOnly = True
        Me.uxColumnFacturadoConsultor.ToolTipText = "Facturado consultor"
        Me.uxColumnFacturadoConsultor.Width = 50
        '
        'ContratosFormacionPeriodosFacturacionModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoCubrir = False
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ContratosFormacionPeriodosFacturacionModiForm"
        Me.NombreId = "@IdPrueba"
        Me.NombreIdRegistro = "IdPrueba"
        Me.ProcDelete = "up_fx_Prueba_Delete"
        Me.ProcInsert = "up_fx_Prueba_Insert"
        Me.ProcSelect = "up_fx_Prueba_Select"
        Me.ProcUpdate = "up_fx_Prueba_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Añadir / modificar períodos de facturación"
        Me.TipoAccesoDatos = Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.SinDefinicion
        ToolTipRow3.Control = Me.uxbtnGuardar
        ToolTipRow3.Texto = "Guarda los cambios realizados."
        ToolTipRow4.Control = Me.uxbtnSalir
        ToolTipRow4.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow3)
        Me.ToolTipColeccion.Add(ToolTipRow4)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbContratoFormacion As Recursos.LabelCombo
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnIdContratoFormacionFacturacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdContratoFormacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumFechaPeriodo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaPeriodoFacturacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHoras As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDias As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHoras_manual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoUnidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoUnidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFacturadoCliente As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents uxColumnIdAsesoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAsesoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnImporteComision_manual As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' % de Asesoria
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents uxColumnPorcentaje_Asesoria As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Porcentaje iva factura asesoria
    ''' </summary>
    ''' <remarks></remarks>
    Friend WithEvents uxColumnPorcentaje_Iva_Asesoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIva_Incluido_Asesoria As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <remarks>Columna para mostrar el dato de Iva Incluido de la asesoria</remarks>
    Friend WithEvents uxColumnIva_Incluido_Asesoria_Texto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFacturadoAsesoria As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents uxColumnIdEmpresaColaboradora As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEmpresaColaboradora As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPorcentaje_EmpresaColaboradora As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFacturadoEmpresaColaboradora As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents uxColumnIdPrescriptor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPrescriptor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPorcentaje_Prescriptor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFacturadoPrescriptor As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents uxColumnIdConsultor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnConsultor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPorcentajeConsultor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFacturadoConsultor As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
