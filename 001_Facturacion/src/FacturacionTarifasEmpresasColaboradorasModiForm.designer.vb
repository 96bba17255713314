<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FacturacionTarifasEmpresasColaboradorasModiForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxcmbPorcentaje_Iva = New Recursos.LabelCombo
        Me.uxfndEmpresaColaboradora = New Recursos.LabelBuscar
        Me.uxcmbIvaIncluido = New Recursos.LabelCombo
        Me.uxcmbTipoTarifa = New Recursos.LabelCombo
        Me.uxcmbTarifaGeneral = New Recursos.LabelCombo
        Me.uxnudAño = New Recursos.LabelNumeric
        Me.uxpckFechaInicio = New Recursos.LabelDate
        Me.uxpckFechaFin = New Recursos.LabelDate
        Me.uxgbxPorcentaje = New System.Windows.Forms.GroupBox
        Me.uxnudPorcentaje = New Recursos.LabelNumeric
        Me.uxgbxTramo = New System.Windows.Forms.GroupBox
        Me.uxnudDesde = New Recursos.LabelNumeric
        Me.uxnudHasta = New Recursos.LabelNumeric
        Me.uxnudPorcentajeTramo = New Recursos.LabelNumeric
        Me.uxbtnAñadir = New System.Windows.Forms.Button
        Me.uxbtnEliminar = New System.Windows.Forms.Button
        Me.uxbtnSubir = New System.Windows.Forms.Button
        Me.uxbtnBajar = New System.Windows.Forms.Button
        Me.uxgrd = New System.Windows.Forms.DataGridView
        Me.uxColumnIdFacturacionTarifaAsesoriaTramo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdFacturacionTarifaAsesoria = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTramo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnDesde = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnHasta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnImporteAlta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnImporteRenovacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPorcentaje = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.uxgbxPorcentaje.SuspendLayout()
        Me.uxgbxTramo.SuspendLayout()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(661, 513)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(727, 513)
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
        Me.uxgbx.Controls.Add(Me.uxcmbPorcentaje_Iva)
        Me.uxgbx.Controls.Add(Me.uxfndEmpresaColaboradora)
        Me.uxgbx.Controls.Add(Me.uxcmbIvaIncluido)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoTarifa)
        Me.uxgbx.Controls.Add(Me.uxcmbTarifaGeneral)
        Me.uxgbx.Controls.Add(Me.uxnudAño)
        Me.uxgbx.Controls.Add(Me.uxpckFechaInicio)
        Me.uxgbx.Controls.Add(Me.uxpckFechaFin)
        Me.uxgbx.Controls.Add(Me.uxgbxPorcentaje)
        Me.uxgbx.Controls.Add(Me.uxgbxTramo)
        Me.uxgbx.Location = New System.Drawing.Point(6, 4)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(781, 543)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la tarifa"
        '
        'uxcmbPorcentaje_Iva
        '
        Me.uxcmbPorcentaje_Iva.AnadirElementoSinAsignar = True
        Me.uxcmbPorcentaje_Iva.AutoCargarDatos = True
        Me.uxcmbPorcentaje_Iva.AutoCubrir = False
        Me.uxcmbPorcentaje_Iva.AutoGuardar = False
        Me.uxcmbPorcentaje_Iva.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPorcentaje_Iva.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPorcentaje_Iva.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.uxcmbPorcentaje_Iva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbPorcentaje_Iva.Enabled = False
        Me.uxcmbPorcentaje_Iva.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbPorcentaje_Iva.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbPorcentaje_Iva.FormularioLink = Nothing
        '
        'uxcmbPorcentaje_Iva.Label
        '
        Me.uxcmbPorcentaje_Iva.Label.AutoSize = True
        Me.uxcmbPorcentaje_Iva.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPorcentaje_Iva.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbPorcentaje_Iva.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPorcentaje_Iva.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPorcentaje_Iva.Label.Size = New System.Drawing.Size(24, 13)
        Me.uxcmbPorcentaje_Iva.Label.TabIndex = 0
        Me.uxcmbPorcentaje_Iva.Label.Text = "IVA"
        Me.uxcmbPorcentaje_Iva.Location = New System.Drawing.Point(229, 43)
        Me.uxcmbPorcentaje_Iva.MargenPanelControles = -85
        Me.uxcmbPorcentaje_Iva.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPorcentaje_Iva.MiembroMostrar = "Nombre"
        Me.uxcmbPorcentaje_Iva.MiembroValor = "Iva"
        Me.uxcmbPorcentaje_Iva.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPorcentaje_Iva.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Ascendente
        Me.uxcmbPorcentaje_Iva.Name = "uxcmbPorcentaje_Iva"
        Me.uxcmbPorcentaje_Iva.NombreCampo = "Porcentaje_Iva"
        Me.uxcmbPorcentaje_Iva.NombreParametro = "@Porcentaje_Iva"
        Me.uxcmbPorcentaje_Iva.ProcSelect = "up_Ivas_Select"
        Me.uxcmbPorcentaje_Iva.Size = New System.Drawing.Size(187, 24)
        Me.uxcmbPorcentaje_Iva.TabIndex = 3
        '
        'uxfndEmpresaColaboradora
        '
        Me.uxfndEmpresaColaboradora.AnchoListBox = 0
        Me.uxfndEmpresaColaboradora.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndEmpresaColaboradora.AutoCargarDatos = True
        Me.uxfndEmpresaColaboradora.AutoGuardar = False
        Me.uxfndEmpresaColaboradora.BackColor = System.Drawing.Color.Transparent
        Me.uxfndEmpresaColaboradora.Buscador = True
        Me.uxfndEmpresaColaboradora.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.AutoCargadoAlFocus
        Me.uxfndEmpresaColaboradora.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndEmpresaColaboradora.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndEmpresaColaboradora.ControlEnlazado = Nothing
        Me.uxfndEmpresaColaboradora.DataTable = Nothing
        Me.uxfndEmpresaColaboradora.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndEmpresaColaboradora.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndEmpresaColaboradora.Habilitado = True
        Me.uxfndEmpresaColaboradora.IgnorarAcentos = False
        '
        'uxfndEmpresaColaboradora.Label
        '
        Me.uxfndEmpresaColaboradora.Label.AutoSize = True
        Me.uxfndEmpresaColaboradora.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndEmpresaColaboradora.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndEmpresaColaboradora.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndEmpresaColaboradora.Label.Name = "uxlblEtiqueta"
        Me.uxfndEmpresaColaboradora.Label.Size = New System.Drawing.Size(97, 13)
        Me.uxfndEmpresaColaboradora.Label.TabIndex = 0
        Me.uxfndEmpresaColaboradora.Label.Text = "Emp. Colaboradora"
        Me.uxfndEmpresaColaboradora.Location = New System.Drawing.Point(13, 67)
        Me.uxfndEmpresaColaboradora.MargenPanelControles = 0
        Me.uxfndEmpresaColaboradora.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndEmpresaColaboradora.MiembroFiltrar = Nothing
        Me.uxfndEmpresaColaboradora.MiembroMostrar = "NombreComercial"
        Me.uxfndEmpresaColaboradora.MiembroValor = "Identidad"
        Me.uxfndEmpresaColaboradora.MiembroValorSecundario = Nothing
        Me.uxfndEmpresaColaboradora.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndEmpresaColaboradora.Name = "uxfndEmpresaColaboradora"
        Me.uxfndEmpresaColaboradora.NombreCampo = "IdEntidadProveedor"
        Me.uxfndEmpresaColaboradora.NombreCampoMostrar = "EntidadProveedor"
        Me.uxfndEmpresaColaboradora.NombreParametro = "@IdEntidadProveedor"
        Me.uxfndEmpresaColaboradora.NombreParametroFiltrado = "@NombreComercial"
        Me.uxfndEmpresaColaboradora.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoEntidad", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "16"))
        Me.uxfndEmpresaColaboradora.ProcSelect = "up_cf_Entidades_Select"
        Me.uxfndEmpresaColaboradora.Size = New System.Drawing.Size(751, 24)
        Me.uxfndEmpresaColaboradora.TabIndex = 8
        Me.uxfndEmpresaColaboradora.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndEmpresaColaboradora.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxcmbIvaIncluido
        '
        Me.uxcmbIvaIncluido.AutoCubrir = False
        Me.uxcmbIvaIncluido.AutoGuardar = False
        Me.uxcmbIvaIncluido.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIvaIncluido.CargarConSiNo = True
        Me.uxcmbIvaIncluido.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbIvaIncluido.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.uxcmbIvaIncluido.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbIvaIncluido.Enabled = False
        Me.uxcmbIvaIncluido.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbIvaIncluido.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbIvaIncluido.FormularioLink = Nothing
        '
        'uxcmbIvaIncluido.Label
        '
        Me.uxcmbIvaIncluido.Label.AutoSize = True
        Me.uxcmbIvaIncluido.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIvaIncluido.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbIvaIncluido.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbIvaIncluido.Label.Name = "uxlblEtiqueta"
        Me.uxcmbIvaIncluido.Label.Size = New System.Drawing.Size(66, 13)
        Me.uxcmbIvaIncluido.Label.TabIndex = 0
        Me.uxcmbIvaIncluido.Label.Text = "IVA Incluído"
        Me.uxcmbIvaIncluido.Location = New System.Drawing.Point(13, 43)
        Me.uxcmbIvaIncluido.MargenPanelControles = -30
        Me.uxcmbIvaIncluido.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbIvaIncluido.MiembroMostrar = ""
        Me.uxcmbIvaIncluido.MiembroValor = ""
        Me.uxcmbIvaIncluido.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbIvaIncluido.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Ascendente
        Me.uxcmbIvaIncluido.Name = "uxcmbIvaIncluido"
        Me.uxcmbIvaIncluido.NombreCampo = "Iva_Incluido"
        Me.uxcmbIvaIncluido.NombreParametro = "@Iva_Incluido"
        Me.uxcmbIvaIncluido.ProcSelect = ""
        Me.uxcmbIvaIncluido.Size = New System.Drawing.Size(198, 24)
        Me.uxcmbIvaIncluido.TabIndex = 2
        '
        'uxcmbTipoTarifa
        '
        Me.uxcmbTipoTarifa.AutoCargarDatos = True
        Me.uxcmbTipoTarifa.AutoCubrir = False
        Me.uxcmbTipoTarifa.AutoGuardar = False
        Me.uxcmbTipoTarifa.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoTarifa.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoTarifa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoTarifa.Enabled = False
        Me.uxcmbTipoTarifa.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoTarifa.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoTarifa.FormularioLink = Nothing
        '
        'uxcmbTipoTarifa.Label
        '
        Me.uxcmbTipoTarifa.Label.AutoSize = True
        Me.uxcmbTipoTarifa.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoTarifa.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoTarifa.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoTarifa.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoTarifa.Label.Size = New System.Drawing.Size(69, 13)
        Me.uxcmbTipoTarifa.Label.TabIndex = 0
        Me.uxcmbTipoTarifa.Label.Text = "Tipo de tarifa"
        Me.uxcmbTipoTarifa.Location = New System.Drawing.Point(13, 19)
        Me.uxcmbTipoTarifa.MargenPanelControles = -30
        Me.uxcmbTipoTarifa.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoTarifa.MiembroMostrar = "Nombre"
        Me.uxcmbTipoTarifa.MiembroValor = "IdTipo"
        Me.uxcmbTipoTarifa.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoTarifa.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Ascendente
        Me.uxcmbTipoTarifa.Name = "uxcmbTipoTarifa"
        Me.uxcmbTipoTarifa.NombreCampo = "IdTipoTarifa"
        Me.uxcmbTipoTarifa.NombreParametro = "@IdTipoTarifa"
        Me.uxcmbTipoTarifa.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "27"))
        Me.uxcmbTipoTarifa.ProcSelect = "up_cf_Tipos_Select"
        Me.uxcmbTipoTarifa.Size = New System.Drawing.Size(198, 24)
        Me.uxcmbTipoTarifa.TabIndex = 0
        '
        'uxcmbTarifaGeneral
        '
        Me.uxcmbTarifaGeneral.AutoGuardar = False
        Me.uxcmbTarifaGeneral.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTarifaGeneral.CargarConSiNo = True
        Me.uxcmbTarifaGeneral.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTarifaGeneral.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.uxcmbTarifaGeneral.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbTarifaGeneral.Enabled = False
        Me.uxcmbTarifaGeneral.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTarifaGeneral.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTarifaGeneral.FormularioLink = Nothing
        '
        'uxcmbTarifaGeneral.Label
        '
        Me.uxcmbTarifaGeneral.Label.AutoSize = True
        Me.uxcmbTarifaGeneral.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTarifaGeneral.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTarifaGeneral.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTarifaGeneral.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTarifaGeneral.Label.Size = New System.Drawing.Size(72, 13)
        Me.uxcmbTarifaGeneral.Label.TabIndex = 0
        Me.uxcmbTarifaGeneral.Label.Text = "Tarifa general"
        Me.uxcmbTarifaGeneral.Location = New System.Drawing.Point(229, 19)
        Me.uxcmbTarifaGeneral.MargenPanelControles = -35
        Me.uxcmbTarifaGeneral.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTarifaGeneral.MiembroMostrar = ""
        Me.uxcmbTarifaGeneral.MiembroValor = ""
        Me.uxcmbTarifaGeneral.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTarifaGeneral.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Ascendente
        Me.uxcmbTarifaGeneral.Name = "uxcmbTarifaGeneral"
        Me.uxcmbTarifaGeneral.NombreCampo = "esTarifaGeneral"
        Me.uxcmbTarifaGeneral.NombreParametro = "@esTarifaGeneral"
        Me.uxcmbTarifaGeneral.ProcSelect = ""
        Me.uxcmbTarifaGeneral.Size = New System.Drawing.Size(131, 24)
        Me.uxcmbTarifaGeneral.TabIndex = 1
        '
        'uxnudAño
        '
        Me.uxnudAño.AutoCubrir = False
        Me.uxnudAño.AutoGuardar = False
        Me.uxnudAño.BackColor = System.Drawing.Color.Transparent
        Me.uxnudAño.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudAño.DecimalPlaces = 0
        Me.uxnudAño.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudAño.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudAño.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'uxnudAño.Label
        '
        Me.uxnudAño.Label.AutoSize = True
        Me.uxnudAño.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudAño.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudAño.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudAño.Label.Name = "uxlblEtiqueta"
        Me.uxnudAño.Label.Size = New System.Drawing.Size(26, 13)
        Me.uxnudAño.Label.TabIndex = 0
        Me.uxnudAño.Label.Text = "Año"
        Me.uxnudAño.Location = New System.Drawing.Point(385, 19)
        Me.uxnudAño.MargenPanelControles = -80
        Me.uxnudAño.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudAño.Maximum = New Decimal(New Integer() {2050, 0, 0, 0})
        Me.uxnudAño.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.uxnudAño.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudAño.Name = "uxnudAño"
        Me.uxnudAño.NombreCampo = "Año"
        Me.uxnudAño.NombreParametro = "@Año"
        Me.uxnudAño.Size = New System.Drawing.Size(80, 24)
        Me.uxnudAño.TabIndex = 2
        Me.uxnudAño.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudAño.ThousandsSeparator = False
        Me.uxnudAño.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxpckFechaInicio
        '
        Me.uxpckFechaInicio.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaInicio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaInicio.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxpckFechaInicio.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckFechaInicio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFechaInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        '
        'uxpckFechaInicio.Label
        '
        Me.uxpckFechaInicio.Label.AutoSize = True
        Me.uxpckFechaInicio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaInicio.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFechaInicio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaInicio.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaInicio.Label.Size = New System.Drawing.Size(64, 13)
        Me.uxpckFechaInicio.Label.TabIndex = 0
        Me.uxpckFechaInicio.Label.Text = "Fecha inicio"
        Me.uxpckFechaInicio.Location = New System.Drawing.Point(474, 19)
        Me.uxpckFechaInicio.MargenPanelControles = -45
        Me.uxpckFechaInicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaInicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaInicio.Name = "uxpckFechaInicio"
        Me.uxpckFechaInicio.NombreCampo = "FechaInicio"
        Me.uxpckFechaInicio.NombreParametro = "@FechaInicio"
        Me.uxpckFechaInicio.ShowCheckBox = False
        Me.uxpckFechaInicio.Size = New System.Drawing.Size(142, 24)
        Me.uxpckFechaInicio.TabIndex = 3
        '
        'uxpckFechaFin
        '
        Me.uxpckFechaFin.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFin.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaFin.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Ninguno
        Me.uxpckFechaFin.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckFechaFin.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        '
        'uxpckFechaFin.Label
        '
        Me.uxpckFechaFin.Label.AutoSize = True
        Me.uxpckFechaFin.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFin.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFechaFin.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaFin.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaFin.Label.Size = New System.Drawing.Size(51, 13)
        Me.uxpckFechaFin.Label.TabIndex = 0
        Me.uxpckFechaFin.Label.Text = "Fecha fin"
        Me.uxpckFechaFin.Location = New System.Drawing.Point(632, 19)
        Me.uxpckFechaFin.MargenPanelControles = -55
        Me.uxpckFechaFin.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaFin.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaFin.Name = "uxpckFechaFin"
        Me.uxpckFechaFin.NombreCampo = "FechaFin"
        Me.uxpckFechaFin.NombreParametro = "@FechaFin"
        Me.uxpckFechaFin.ShowCheckBox = False
        Me.uxpckFechaFin.Size = New System.Drawing.Size(132, 24)
        Me.uxpckFechaFin.TabIndex = 4
        '
        'uxgbxPorcentaje
        '
        Me.uxgbxPorcentaje.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxPorcentaje.Controls.Add(Me.uxnudPorcentaje)
        Me.uxgbxPorcentaje.Location = New System.Drawing.Point(7, 90)
        Me.uxgbxPorcentaje.Name = "uxgbxPorcentaje"
        Me.uxgbxPorcentaje.Size = New System.Drawing.Size(767, 51)
        Me.uxgbxPorcentaje.TabIndex = 6
        Me.uxgbxPorcentaje.TabStop = False
        '
        'uxnudPorcentaje
        '
        Me.uxnudPorcentaje.BackColor = System.Drawing.Color.Transparent
        Me.uxnudPorcentaje.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudPorcentaje.DecimalPlaces = 2
        Me.uxnudPorcentaje.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudPorcentaje.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudPorcentaje.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'uxnudPorcentaje.Label
        '
        Me.uxnudPorcentaje.Label.AutoSize = True
        Me.uxnudPorcentaje.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudPorcentaje.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudPorcentaje.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudPorcentaje.Label.Name = "uxlblEtiqueta"
        Me.uxnudPorcentaje.Label.Size = New System.Drawing.Size(59, 13)
        Me.uxnudPorcentaje.Label.TabIndex = 0
        Me.uxnudPorcentaje.Label.Text = "Porcentaje"
        Me.uxnudPorcentaje.Location = New System.Drawing.Point(6, 17)
        Me.uxnudPorcentaje.MargenPanelControles = -50
        Me.uxnudPorcentaje.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudPorcentaje.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.uxnudPorcentaje.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudPorcentaje.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudPorcentaje.Name = "uxnudPorcentaje"
        Me.uxnudPorcentaje.NombreCampo = "PorcentajeTarifa"
        Me.uxnudPorcentaje.NombreParametro = "@PorcentajeTarifa"
        Me.uxnudPorcentaje.Size = New System.Drawing.Size(140, 24)
        Me.uxnudPorcentaje.TabIndex = 0
        Me.uxnudPorcentaje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudPorcentaje.ThousandsSeparator = False
        Me.uxnudPorcentaje.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxgbxTramo
        '
        Me.uxgbxTramo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxTramo.Controls.Add(Me.uxnudDesde)
        Me.uxgbxTramo.Controls.Add(Me.uxnudHasta)
        Me.uxgbxTramo.Controls.Add(Me.uxnudPorcentajeTramo)
        Me.uxgbxTramo.Controls.Add(Me.uxbtnAñadir)
        Me.uxgbxTramo.Controls.Add(Me.uxbtnEliminar)
        Me.uxgbxTramo.Controls.Add(Me.uxbtnSubir)
        Me.uxgbxTramo.Controls.Add(Me.uxbtnBajar)
        Me.uxgbxTramo.Controls.Add(Me.uxgrd)
        Me.uxgbxTramo.Location = New System.Drawing.Point(7, 143)
        Me.uxgbxTramo.Name = "uxgbxTramo"
        Me.uxgbxTramo.Size = New System.Drawing.Size(767, 393)
        Me.uxgbxTramo.TabIndex = 7
        Me.uxgbxTramo.TabStop = False
        '
        'uxnudDesde
        '
        Me.uxnudDesde.AutoCubrir = False
        Me.uxnudDesde.AutoGuardar = False
        Me.uxnudDesde.BackColor = System.Drawing.Color.Transparent
        Me.uxnudDesde.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudDesde.DecimalPlaces = 0
        Me.uxnudDesde.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudDesde.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudDesde.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'uxnudDesde.Label
        '
        Me.uxnudDesde.Label.AutoSize = True
        Me.uxnudDesde.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudDesde.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudDesde.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudDesde.Label.Name = "uxlblEtiqueta"
        Me.uxnudDesde.Label.Size = New System.Drawing.Size(37, 13)
        Me.uxnudDesde.Label.TabIndex = 0
        Me.uxnudDesde.Label.Text = "Desde"
        Me.uxnudDesde.Location = New System.Drawing.Point(6, 17)
        Me.uxnudDesde.MargenPanelControles = -75
        Me.uxnudDesde.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudDesde.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.uxnudDesde.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudDesde.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudDesde.Name = "uxnudDesde"
        Me.uxnudDesde.NombreCampo = "Desde"
        Me.uxnudDesde.NombreParametro = "@Desde"
        Me.uxnudDesde.Size = New System.Drawing.Size(97, 24)
        Me.uxnudDesde.TabIndex = 0
        Me.uxnudDesde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudDesde.ThousandsSeparator = True
        Me.uxnudDesde.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxnudHasta
        '
        Me.uxnudHasta.AutoCubrir = False
        Me.uxnudHasta.AutoGuardar = False
        Me.uxnudHasta.BackColor = System.Drawing.Color.Transparent
        Me.uxnudHasta.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudHasta.DecimalPlaces = 0
        Me.uxnudHasta.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudHasta.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudHasta.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'uxnudHasta.Label
        '
        Me.uxnudHasta.Label.AutoSize = True
        Me.uxnudHasta.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudHasta.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudHasta.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudHasta.Label.Name = "uxlblEtiqueta"
        Me.uxnudHasta.Label.Size = New System.Drawing.Size(35, 13)
        Me.uxnudHasta.Label.TabIndex = 0
        Me.uxnudHasta.Label.Text = "Hasta"
        Me.uxnudHasta.Location = New System.Drawing.Point(114, 17)
        Me.uxnudHasta.MargenPanelControles = -75
        Me.uxnudHasta.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudHasta.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.uxnudHasta.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudHasta.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudHasta.Name = "uxnudHasta"
        Me.uxnudHasta.NombreCampo = "Hasta"
        Me.uxnudHasta.NombreParametro = "@Hasta"
        Me.uxnudHasta.Size = New System.Drawing.Size(96, 24)
        Me.uxnudHasta.TabIndex = 1
        Me.uxnudHasta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudHasta.ThousandsSeparator = True
        Me.uxnudHasta.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxnudPorcentajeTramo
        '
        Me.uxnudPorcentajeTramo.AutoCubrir = False
        Me.uxnudPorcentajeTramo.AutoGuardar = False
        Me.uxnudPorcentajeTramo.BackColor = System.Drawing.Color.Transparent
        Me.uxnudPorcentajeTramo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudPorcentajeTramo.DecimalPlaces = 2
        Me.uxnudPorcentajeTramo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudPorcentajeTramo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxnudPorcentajeTramo.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'uxnudPorcentajeTramo.Label
        '
        Me.uxnudPorcentajeTramo.Label.AutoSize = True
        Me.uxnudPorcentajeTramo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudPorcentajeTramo.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxnudPorcentajeTramo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudPorcentajeTramo.Label.Name = "uxlblEtiqueta"
        Me.uxnudPorcentajeTramo.Label.Size = New System.Drawing.Size(18, 13)
        Me.uxnudPorcentajeTramo.Label.TabIndex = 0
        Me.uxnudPorcentajeTramo.Label.Text = "%"
        Me.uxnudPorcentajeTramo.Location = New System.Drawing.Point(232, 17)
        Me.uxnudPorcentajeTramo.MargenPanelControles = -95
        Me.uxnudPorcentajeTramo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudPorcentajeTramo.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.uxnudPorcentajeTramo.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.uxnudPorcentajeTramo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudPorcentajeTramo.Name = "uxnudPorcentajeTramo"
        Me.uxnudPorcentajeTramo.NombreCampo = "Porcentaje"
        Me.uxnudPorcentajeTramo.NombreParametro = "@Porcentaje"
        Me.uxnudPorcentajeTramo.Size = New System.Drawing.Size(89, 24)
        Me.uxnudPorcentajeTramo.TabIndex = 9
        Me.uxnudPorcentajeTramo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudPorcentajeTramo.ThousandsSeparator = True
        Me.uxnudPorcentajeTramo.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxbtnAñadir
        '
        Me.uxbtnAñadir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadir.Location = New System.Drawing.Point(690, 13)
        Me.uxbtnAñadir.Name = "uxbtnAñadir"
        Me.uxbtnAñadir.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnAñadir.TabIndex = 4
        Me.uxbtnAñadir.Tag = "Anadir16"
        Me.uxbtnAñadir.UseVisualStyleBackColor = True
        '
        'uxbtnEliminar
        '
        Me.uxbtnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminar.Location = New System.Drawing.Point(728, 13)
        Me.uxbtnEliminar.Name = "uxbtnEliminar"
        Me.uxbtnEliminar.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnEliminar.TabIndex = 5
        Me.uxbtnEliminar.Tag = "CheckNo16"
        Me.uxbtnEliminar.UseVisualStyleBackColor = True
        '
        'uxbtnSubir
        '
        Me.uxbtnSubir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSubir.Location = New System.Drawing.Point(736, 142)
        Me.uxbtnSubir.Name = "uxbtnSubir"
        Me.uxbtnSubir.Size = New System.Drawing.Size(24, 23)
        Me.uxbtnSubir.TabIndex = 7
        Me.uxbtnSubir.TabStop = False
        Me.uxbtnSubir.Tag = "Subir16"
        Me.uxbtnSubir.UseVisualStyleBackColor = True
        '
        'uxbtnBajar
        '
        Me.uxbtnBajar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnBajar.DialogResult = System.Windows.Forms.DialogResult.None
        Me.uxbtnBajar.Location = New System.Drawing.Point(736, 171)
        Me.uxbtnBajar.Name = "uxbtnBajar"
        Me.uxbtnBajar.Size = New System.Drawing.Size(24, 23)
        Me.uxbtnBajar.TabIndex = 8
        Me.uxbtnBajar.TabStop = False
        Me.uxbtnBajar.Tag = "Bajar16"
        Me.uxbtnBajar.UseVisualStyleBackColor = True
        '
        'uxgrd
        '
        Me.uxgrd.AllowUserToAddRows = False
        Me.uxgrd.AllowUserToDeleteRows = False
        Me.uxgrd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdFacturacionTarifaAsesoriaTramo, Me.uxColumnIdFacturacionTarifaAsesoria, Me.uxColumnTramo, Me.uxColumnDesde, Me.uxColumnHasta, Me.uxColumnImporteAlta, Me.uxColumnImporteRenovacion, Me.uxColumnPorcentaje})
        Me.uxgrd.Location = New System.Drawing.Point(6, 46)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.RowHeadersWidth = 22
        Me.uxgrd.Size = New System.Drawing.Size(726, 341)
        Me.uxgrd.TabIndex = 6
        '
        'uxColumnIdFacturacionTarifaAsesoriaTramo
        '
        Me.uxColumnIdFacturacionTarifaAsesoriaTramo.DataPropertyName = "IdFacturacionTarifaAsesoriaTramo"
        Me.uxColumnIdFacturacionTarifaAsesoriaTramo.HeaderText = "IdFacturacionTarifaAsesoriaTramo"
        Me.uxColumnIdFacturacionTarifaAsesoriaTramo.Name = "uxColumnIdFacturacionTarifaAsesoriaTramo"
        Me.uxColumnIdFacturacionTarifaAsesoriaTramo.ReadOnly = True
        Me.uxColumnIdFacturacionTarifaAsesoriaTramo.Visible = False
        '
        'uxColumnIdFacturacionTarifaAsesoria
        '
        Me.uxColumnIdFacturacionTarifaAsesoria.DataPropertyName = "IdFacturacionTarifaAsesoria"
        Me.uxColumnIdFacturacionTarifaAsesoria.HeaderText = "IdFacturacionTarifaAsesoria"
        Me.uxColumnIdFacturacionTarifaAsesoria.Name = "uxColumnIdFacturacionTarifaAsesoria"
        Me.uxColumnIdFacturacionTarifaAsesoria.ReadOnly = True
        Me.uxColumnIdFacturacionTarifaAsesoria.Visible = False
        '
        'uxColumnTramo
        '
        Me.uxColumnTramo.DataPropertyName = "Tramo"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N0"
        Me.uxColumnTramo.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnTramo.HeaderText = "Tramo"
        Me.uxColumnTramo.Name = "uxColumnTramo"
        Me.uxColumnTramo.ReadOnly = True
        Me.uxColumnTramo.ToolTipText = "Número de tramo"
        Me.uxColumnTramo.Width = 50
        '
        'uxColumnDesde
        '
        Me.uxColumnDesde.DataPropertyName = "Desde"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N0"
        Me.uxColumnDesde.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnDesde.HeaderText = "Desde"
        Me.uxColumnDesde.Name = "uxColumnDesde"
        Me.uxColumnDesde.ReadOnly = True
        Me.uxColumnDesde.ToolTipText = "Nº de contratos anuales desde"
        Me.uxColumnDesde.Width = 80
        '
        'uxColumnHasta
        '
        Me.uxColumnHasta.DataPropertyName = "Hasta"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N0"
        Me.uxColumnHasta.DefaultCellStyle = DataGridViewCellStyle3
        Me.uxColumnHasta.HeaderText = "Hasta"
        Me.uxColumnHasta.Name = "uxColumnHasta"
        Me.uxColumnHasta.ReadOnly = True
        Me.uxColumnHasta.ToolTipText = "Nº de contratos anuales hasta"
        Me.uxColumnHasta.Width = 80
        '
        'uxColumnImporteAlta
        '
        Me.uxColumnImporteAlta.DataPropertyName = "ImporteAlta"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        Me.uxColumnImporteAlta.DefaultCellStyle = DataGridViewCellStyle4
        Me.uxColumnImporteAlta.HeaderText = "Alta €"
        Me.uxColumnImporteAlta.Name = "uxColumnImporteAlta"
        Me.uxColumnImporteAlta.ReadOnly = True
        Me.uxColumnImporteAlta.ToolTipText = "Importe alta"
        Me.uxColumnImporteAlta.Visible = False
        Me.uxColumnImporteAlta.Width = 80
        '
        'uxColumnImporteRenovacion
        '
        Me.uxColumnImporteRenovacion.DataPropertyName = "ImporteRenovacion"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        Me.uxColumnImporteRenovacion.DefaultCellStyle = DataGridViewCellStyle5
        Me.uxColumnImporteRenovacion.HeaderText = "Renovación €"
        Me.uxColumnImporteRenovacion.Name = "uxColumnImporteRenovacion"
        Me.uxColumnImporteRenovacion.ReadOnly = True
        Me.uxColumnImporteRenovacion.ToolTipText = "Importe renovación"
        Me.uxColumnImporteRenovacion.Visible = False
        '
        'uxColumnPorcentaje
        '
        Me.uxColumnPorcentaje.DataPropertyName = "Porcentaje"
        Me.uxColumnPorcentaje.HeaderText = "Porcentaje %"
        Me.uxColumnPorcentaje.Name = "uxColumnPorcentaje"
        Me.uxColumnPorcentaje.ReadOnly = True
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
        'FacturacionTarifasEmpresasColaboradorasModiForm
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
        Me.Name = "FacturacionTarifasEmpresasColaboradorasModiForm"
        Me.NombreId = "@IdFacturacionTarifaProveedor"
        Me.NombreIdRegistro = "IdFacturacionTarifaProveedor"
        Me.ProcDelete = "up_cf_FacturacionTarifasProveedores_Delete"
        Me.ProcInsert = "up_cf_FacturacionTarifasProveedores_Insert"
        Me.ProcSelect = "up_cf_FacturacionTarifasProveedores_Select"
        Me.ProcUpdate = "up_cf_FacturacionTarifasProveedores_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "DineroVerde16"
        Me.Text = "Añadir / modificar tarifa de empresa colaboradora"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbxPorcentaje.ResumeLayout(False)
        Me.uxgbxTramo.ResumeLayout(False)
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbTipoTarifa As Recursos.LabelCombo
    Friend WithEvents uxpckFechaInicio As Recursos.LabelDate
    Friend WithEvents uxcmbTarifaGeneral As Recursos.LabelCombo
    Friend WithEvents uxgbxPorcentaje As System.Windows.Forms.GroupBox
    Friend WithEvents uxgbxTramo As System.Windows.Forms.GroupBox
    Friend WithEvents uxnudAño As Recursos.LabelNumeric
    Friend WithEvents uxnudPorcentaje As Recursos.LabelNumeric
    Friend WithEvents uxpckFechaFin As Recursos.LabelDate
    Friend WithEvents uxbtnSubir As System.Windows.Forms.Button
    Friend WithEvents uxbtnBajar As System.Windows.Forms.Button
    Friend WithEvents uxbtnAñadir As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminar As System.Windows.Forms.Button
    Friend WithEvents uxnudHasta As Recursos.LabelNumeric
    Friend WithEvents uxnudDesde As Recursos.LabelNumeric
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxfndEmpresaColaboradora As Recursos.LabelBuscar
    Friend WithEvents uxcmbPorcentaje_Iva As Recursos.LabelCombo
    Friend WithEvents uxcmbIvaIncluido As Recursos.LabelCombo
    Friend WithEvents uxnudPorcentajeTramo As Recursos.LabelNumeric
    Friend WithEvents uxColumnIdFacturacionTarifaAsesoriaTramo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdFacturacionTarifaAsesoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTramo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDesde As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnHasta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnImporteAlta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnImporteRenovacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPorcentaje As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
