<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContabilidadEjerciciosCierreForm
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
        Me.components = New System.ComponentModel.Container
        Dim uxColumnPYGFechaAsientoCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim uxColumnPYGDebeCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim uxColumnPYGHaberCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim uxColumnCierreFechaAsientoCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim uxColumnCierreDebeCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim uxColumnCierreHaberCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim uxColumnAperturaFechaAsientoCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim uxColumnAperturaDebeCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim uxColumnAperturaHaberCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxTabControl = New System.Windows.Forms.TabControl
        Me.uxtabPYG = New System.Windows.Forms.TabPage
        Me.uxgrdPYG = New System.Windows.Forms.DataGridView
        Me.uxColumnPYGNumeroAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPYGFechaAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPYGDescripcionAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPYGCodigoCuentaCotable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPYGDebe = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnPYGHaber = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxtabCierre = New System.Windows.Forms.TabPage
        Me.uxgrdCierre = New System.Windows.Forms.DataGridView
        Me.uxColumnCierreNumeroAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCierreFechaAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCierreDescripcionAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCierreCodigoCuentaContable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCierreDebe = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCierreHaber = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxtabEquivalencia = New System.Windows.Forms.TabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.uxgrdEquivalencias = New System.Windows.Forms.DataGridView
        Me.uxColumnEquivalenciaIdCuentaContableCierre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEquivalenciaCodigoCuentaContableCierre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEquivalenciaNombreCuentaContableCierre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEquivalenciaIdCuentaContableApertura = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEquivalenciaCodigoCuentaContableApertura = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEquivalenciaNombreCuentaContableApertura = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEquivalenciaIdEstado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnEquivalenciaEstado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxPictureBoxNoExiste = New System.Windows.Forms.PictureBox
        Me.uxPictureBoxCrear = New System.Windows.Forms.PictureBox
        Me.uxPictureBoxExiste = New System.Windows.Forms.PictureBox
        Me.uxtabTraspasoCuentas = New System.Windows.Forms.TabPage
        Me.uxgrdCuentasCopiar = New System.Windows.Forms.DataGridView
        Me.uxColumnTraspasoIdCuentaContable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTraspasoCodigoCuenta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTraspasoNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTraspasoDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxtabApertura = New System.Windows.Forms.TabPage
        Me.uxgrdApertura = New System.Windows.Forms.DataGridView
        Me.uxColumnAperturaIdCuentaContable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnAperturaIdCuentaContableEquivalente = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnAperturaNumeroAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnAperturaNumeroOrdern = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnAperturaFechaAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnAperturaDescripcionAsiento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnAperturaCodigoNombreCuentaContable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnAperturaDebe = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnAperturaHaber = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxgbxCierre = New System.Windows.Forms.GroupBox
        Me.uxpckFechaFinCierre = New Recursos.LabelDate
        Me.uxpckFechaInicioCierre = New Recursos.LabelDate
        Me.uxtxtNumeroDigitosCierre = New Recursos.LabelText
        Me.uxtxtAñoCierre = New Recursos.LabelText
        Me.uxtxtNombreCierre = New Recursos.LabelText
        Me.uxcmbSociedadCierre = New LabelComboSociedad
        Me.uxgbxApertura = New System.Windows.Forms.GroupBox
        Me.uxtxtAvisoEjercicioApertura = New System.Windows.Forms.Label
        Me.uxbtnCrear = New System.Windows.Forms.Button
        Me.uxpckFechaFinApertura = New Recursos.LabelDate
        Me.uxpckFechaInicioApertura = New Recursos.LabelDate
        Me.uxtxtNumeroDigitosApertura = New Recursos.LabelText
        Me.uxtxtAñoApertura = New Recursos.LabelText
        Me.uxtxtNombreApertura = New Recursos.LabelText
        Me.uxcmbSociedadApertura = New LabelComboSociedad
        Me.uxtxtAviso = New System.Windows.Forms.Label
        Me.uxtxtAviso2 = New System.Windows.Forms.Label
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxTabControl.SuspendLayout()
        Me.uxtabPYG.SuspendLayout()
        CType(Me.uxgrdPYG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxtabCierre.SuspendLayout()
        CType(Me.uxgrdCierre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxtabEquivalencia.SuspendLayout()
        CType(Me.uxgrdEquivalencias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxPictureBoxNoExiste, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxPictureBoxCrear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxPictureBoxExiste, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxtabTraspasoCuentas.SuspendLayout()
        CType(Me.uxgrdCuentasCopiar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxtabApertura.SuspendLayout()
        CType(Me.uxgrdApertura, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxCierre.SuspendLayout()
        Me.uxgbxApertura.SuspendLayout()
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
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxTabControl
        '
        Me.uxTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxTabControl.Controls.Add(Me.uxtabPYG)
        Me.uxTabControl.Controls.Add(Me.uxtabCierre)
        Me.uxTabControl.Controls.Add(Me.uxtabEquivalencia)
        Me.uxTabControl.Controls.Add(Me.uxtabTraspasoCuentas)
        Me.uxTabControl.Controls.Add(Me.uxtabApertura)
        Me.uxTabControl.Location = New System.Drawing.Point(8, 178)
        Me.uxTabControl.Name = "uxTabControl"
        Me.uxTabControl.SelectedIndex = 0
        Me.uxTabControl.Size = New System.Drawing.Size(1003, 490)
        Me.uxTabControl.TabIndex = 3
        '
        'uxtabPYG
        '
        Me.uxtabPYG.Controls.Add(Me.uxgrdPYG)
        Me.uxtabPYG.Location = New System.Drawing.Point(4, 22)
        Me.uxtabPYG.Name = "uxtabPYG"
        Me.uxtabPYG.Padding = New System.Windows.Forms.Padding(3)
        Me.uxtabPYG.Size = New System.Drawing.Size(995, 464)
        Me.uxtabPYG.TabIndex = 0
        Me.uxtabPYG.Text = "Asiento de regularización"
        Me.uxtabPYG.UseVisualStyleBackColor = True
        '
        'uxgrdPYG
        '
        Me.uxgrdPYG.AllowUserToAddRows = False
        Me.uxgrdPYG.AllowUserToDeleteRows = False
        Me.uxgrdPYG.AllowUserToResizeRows = False
        Me.uxgrdPYG.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdPYG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdPYG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnPYGNumeroAsiento, Me.uxColumnPYGFechaAsiento, Me.uxColumnPYGDescripcionAsiento, Me.uxColumnPYGCodigoCuentaCotable, Me.uxColumnPYGDebe, Me.uxColumnPYGHaber})
        Me.uxgrdPYG.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdPYG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxgrdPYG.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdPYG.Location = New System.Drawing.Point(3, 3)
        Me.uxgrdPYG.Name = "uxgrdPYG"
        Me.uxgrdPYG.ReadOnly = True
        Me.uxgrdPYG.Size = New System.Drawing.Size(989, 458)
        Me.uxgrdPYG.TabIndex = 2
        '
        'uxColumnPYGNumeroAsiento
        '
        Me.uxColumnPYGNumeroAsiento.DataPropertyName = "NumeroAsiento"
        Me.uxColumnPYGNumeroAsiento.HeaderText = "Nº asiento"
        Me.uxColumnPYGNumeroAsiento.Name = "uxColumnPYGNumeroAsiento"
        Me.uxColumnPYGNumeroAsiento.ReadOnly = True
        Me.uxColumnPYGNumeroAsiento.Width = 80
        '
        'uxColumnPYGFechaAsiento
        '
        Me.uxColumnPYGFechaAsiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnPYGFechaAsiento.DataPropertyName = "FechaAsiento"
        uxColumnPYGFechaAsientoCellStyle.Format = "d"
        uxColumnPYGFechaAsientoCellStyle.NullValue = Nothing
        Me.uxColumnPYGFechaAsiento.DefaultCellStyle = uxColumnPYGFechaAsientoCellStyle
        Me.uxColumnPYGFechaAsiento.HeaderText = "Fecha"
        Me.uxColumnPYGFechaAsiento.Name = "uxColumnPYGFechaAsiento"
        Me.uxColumnPYGFechaAsiento.ReadOnly = True
        Me.uxColumnPYGFechaAsiento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnPYGFechaAsiento.Width = 70
        '
        'uxColumnPYGDescripcionAsiento
        '
        Me.uxColumnPYGDescripcionAsiento.DataPropertyName = "DescripcionAsiento"
        Me.uxColumnPYGDescripcionAsiento.HeaderText = "Descripción"
        Me.uxColumnPYGDescripcionAsiento.Name = "uxColumnPYGDescripcionAsiento"
        Me.uxColumnPYGDescripcionAsiento.ReadOnly = True
        Me.uxColumnPYGDescripcionAsiento.Width = 200
        '
        'uxColumnPYGCodigoCuentaCotable
        '
        Me.uxColumnPYGCodigoCuentaCotable.DataPropertyName = "CodigoNombreCuentaContable"
        Me.uxColumnPYGCodigoCuentaCotable.HeaderText = "Cuenta contable"
        Me.uxColumnPYGCodigoCuentaCotable.Name = "uxColumnPYGCodigoCuentaCotable"
        Me.uxColumnPYGCodigoCuentaCotable.ReadOnly = True
        Me.uxColumnPYGCodigoCuentaCotable.Width = 400
        '
        'uxColumnPYGDebe
        '
        Me.uxColumnPYGDebe.DataPropertyName = "Debe"
        uxColumnPYGDebeCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        uxColumnPYGDebeCellStyle.Format = "C2"
        uxColumnPYGDebeCellStyle.NullValue = Nothing
        Me.uxColumnPYGDebe.DefaultCellStyle = uxColumnPYGDebeCellStyle
        Me.uxColumnPYGDebe.HeaderText = "Debe"
        Me.uxColumnPYGDebe.Name = "uxColumnPYGDebe"
        Me.uxColumnPYGDebe.ReadOnly = True
        Me.uxColumnPYGDebe.Width = 90
        '
        'uxColumnPYGHaber
        '
        Me.uxColumnPYGHaber.DataPropertyName = "Haber"
        uxColumnPYGHaberCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        uxColumnPYGHaberCellStyle.Format = "C2"
        uxColumnPYGHaberCellStyle.NullValue = Nothing
        Me.uxColumnPYGHaber.DefaultCellStyle = uxColumnPYGHaberCellStyle
        Me.uxColumnPYGHaber.HeaderText = "Haber"
        Me.uxColumnPYGHaber.Name = "uxColumnPYGHaber"
        Me.uxColumnPYGHaber.ReadOnly = True
        Me.uxColumnPYGHaber.Width = 90
        '
        'uxtabCierre
        '
        Me.uxtabCierre.Controls.Add(Me.uxgrdCierre)
        Me.uxtabCierre.Location = New System.Drawing.Point(4, 22)
        Me.uxtabCierre.Name = "uxtabCierre"
        Me.uxtabCierre.Padding = New System.Windows.Forms.Padding(3)
        Me.uxtabCierre.Size = New System.Drawing.Size(995, 464)
        Me.uxtabCierre.TabIndex = 1
        Me.uxtabCierre.Text = "Asiento de cierre"
        Me.uxtabCierre.UseVisualStyleBackColor = True
        '
        'uxgrdCierre
        '
        Me.uxgrdCierre.AllowUserToAddRows = False
        Me.uxgrdCierre.AllowUserToDeleteRows = False
        Me.uxgrdCierre.AllowUserToResizeRows = False
        Me.uxgrdCierre.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdCierre.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdCierre.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnCierreNumeroAsiento, Me.uxColumnCierreFechaAsiento, Me.uxColumnCierreDescripcionAsiento, Me.uxColumnCierreCodigoCuentaContable, Me.uxColumnCierreDebe, Me.uxColumnCierreHaber})
        Me.uxgrdCierre.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdCierre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxgrdCierre.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdCierre.Location = New System.Drawing.Point(3, 3)
        Me.uxgrdCierre.Name = "uxgrdCierre"
        Me.uxgrdCierre.ReadOnly = True
        Me.uxgrdCierre.Size = New System.Drawing.Size(989, 458)
        Me.uxgrdCierre.TabIndex = 2
        '
        'uxColumnCierreNumeroAsiento
        '
        Me.uxColumnCierreNumeroAsiento.DataPropertyName = "NumeroAsiento"
        Me.uxColumnCierreNumeroAsiento.HeaderText = "Nº asiento"
        Me.uxColumnCierreNumeroAsiento.Name = "uxColumnCierreNumeroAsiento"
        Me.uxColumnCierreNumeroAsiento.ReadOnly = True
        Me.uxColumnCierreNumeroAsiento.Width = 80
        '
        'uxColumnCierreFechaAsiento
        '
        Me.uxColumnCierreFechaAsiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCierreFechaAsiento.DataPropertyName = "FechaAsiento"
        uxColumnCierreFechaAsientoCellStyle.Format = "d"
        uxColumnCierreFechaAsientoCellStyle.NullValue = Nothing
        Me.uxColumnCierreFechaAsiento.DefaultCellStyle = uxColumnCierreFechaAsientoCellStyle
        Me.uxColumnCierreFechaAsiento.HeaderText = "Fecha"
        Me.uxColumnCierreFechaAsiento.Name = "uxColumnCierreFechaAsiento"
        Me.uxColumnCierreFechaAsiento.ReadOnly = True
        Me.uxColumnCierreFechaAsiento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnCierreFechaAsiento.Width = 70
        '
        'uxColumnCierreDescripcionAsiento
        '
        Me.uxColumnCierreDescripcionAsiento.DataPropertyName = "DescripcionAsiento"
        Me.uxColumnCierreDescripcionAsiento.HeaderText = "Descripción"
        Me.uxColumnCierreDescripcionAsiento.Name = "uxColumnCierreDescripcionAsiento"
        Me.uxColumnCierreDescripcionAsiento.ReadOnly = True
        Me.uxColumnCierreDescripcionAsiento.Width = 200
        '
        'uxColumnCierreCodigoCuentaContable
        '
        Me.uxColumnCierreCodigoCuentaContable.DataPropertyName = "CodigoNombreCuentaContable"
        Me.uxColumnCierreCodigoCuentaContable.HeaderText = "Cuenta contable"
        Me.uxColumnCierreCodigoCuentaContable.Name = "uxColumnCierreCodigoCuentaContable"
        Me.uxColumnCierreCodigoCuentaContable.ReadOnly = True
        Me.uxColumnCierreCodigoCuentaContable.Width = 400
        '
        'uxColumnCierreDebe
        '
        Me.uxColumnCierreDebe.DataPropertyName = "Debe"
        uxColumnCierreDebeCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        uxColumnCierreDebeCellStyle.Format = "C2"
        uxColumnCierreDebeCellStyle.NullValue = Nothing
        Me.uxColumnCierreDebe.DefaultCellStyle = uxColumnCierreDebeCellStyle
        Me.uxColumnCierreDebe.HeaderText = "Debe"
        Me.uxColumnCierreDebe.Name = "uxColumnCierreDebe"
        Me.uxColumnCierreDebe.ReadOnly = True
        Me.uxColumnCierreDebe.Width = 90
        '
        'uxColumnCierreHaber
        '
        Me.uxColumnCierreHaber.DataPropertyName = "Haber"
        uxColumnCierreHaberCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        uxColumnCierreHaberCellStyle.Format = "C2"
        uxColumnCierreHaberCellStyle.NullValue = Nothing
        Me.uxColumnCierreHaber.DefaultCellStyle = uxColumnCierreHaberCellStyle
        Me.uxColumnCierreHaber.HeaderText = "Haber"
        Me.uxColumnCierreHaber.Name = "uxColumnCierreHaber"
        Me.uxColumnCierreHaber.ReadOnly = True
        Me.uxColumnCierreHaber.Width = 90
        '
        'uxtabEquivalencia
        '
        Me.uxtabEquivalencia.Controls.Add(Me.Label3)
        Me.uxtabEquivalencia.Controls.Add(Me.Label2)
        Me.uxtabEquivalencia.Controls.Add(Me.Label1)
        Me.uxtabEquivalencia.Controls.Add(Me.uxgrdEquivalencias)
        Me.uxtabEquivalencia.Controls.Add(Me.uxPictureBoxNoExiste)
        Me.uxtabEquivalencia.Controls.Add(Me.uxPictureBoxCrear)
        Me.uxtabEquivalencia.Controls.Add(Me.uxPictureBoxExiste)
        Me.uxtabEquivalencia.Location = New System.Drawing.Point(4, 22)
        Me.uxtabEquivalencia.Name = "uxtabEquivalencia"
        Me.uxtabEquivalencia.Padding = New System.Windows.Forms.Padding(3)
        Me.uxtabEquivalencia.Size = New System.Drawing.Size(995, 464)
        Me.uxtabEquivalencia.TabIndex = 4
        Me.uxtabEquivalencia.Text = "Equivalencia de cuentas"
        Me.uxtabEquivalencia.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(576, 443)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(267, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "No existe equivalencia en el plan contable de apertura"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(294, 443)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(255, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "La cuenta se creará en el plan contable de apertura"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(28, 443)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(239, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "La cuenta existe en el plan contable de apertura"
        '
        'uxgrdEquivalencias
        '
        Me.uxgrdEquivalencias.AllowUserToAddRows = False
        Me.uxgrdEquivalencias.AllowUserToDeleteRows = False
        Me.uxgrdEquivalencias.AllowUserToResizeRows = False
        Me.uxgrdEquivalencias.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdEquivalencias.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdEquivalencias.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdEquivalencias.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnEquivalenciaIdCuentaContableCierre, Me.uxColumnEquivalenciaCodigoCuentaContableCierre, Me.uxColumnEquivalenciaNombreCuentaContableCierre, Me.uxColumnEquivalenciaIdCuentaContableApertura, Me.uxColumnEquivalenciaCodigoCuentaContableApertura, Me.uxColumnEquivalenciaNombreCuentaContableApertura, Me.uxColumnEquivalenciaIdEstado, Me.uxColumnEquivalenciaEstado})
        Me.uxgrdEquivalencias.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdEquivalencias.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdEquivalencias.Location = New System.Drawing.Point(3, 3)
        Me.uxgrdEquivalencias.Name = "uxgrdEquivalencias"
        Me.uxgrdEquivalencias.Size = New System.Drawing.Size(989, 431)
        Me.uxgrdEquivalencias.TabIndex = 4
        '
        'uxColumnEquivalenciaIdCuentaContableCierre
        '
        Me.uxColumnEquivalenciaIdCuentaContableCierre.DataPropertyName = "IdCuentaContableCierre"
        Me.uxColumnEquivalenciaIdCuentaContableCierre.HeaderText = "IdCuentaContableCierre"
        Me.uxColumnEquivalenciaIdCuentaContableCierre.Name = "uxColumnEquivalenciaIdCuentaContableCierre"
        Me.uxColumnEquivalenciaIdCuentaContableCierre.ReadOnly = True
        Me.uxColumnEquivalenciaIdCuentaContableCierre.Visible = False
        '
        'uxColumnEquivalenciaCodigoCuentaContableCierre
        '
        Me.uxColumnEquivalenciaCodigoCuentaContableCierre.DataPropertyName = "CodigoCuentaContableCierre"
        Me.uxColumnEquivalenciaCodigoCuentaContableCierre.HeaderText = "Código cuenta cierre"
        Me.uxColumnEquivalenciaCodigoCuentaContableCierre.Name = "uxColumnEquivalenciaCodigoCuentaContableCierre"
        Me.uxColumnEquivalenciaCodigoCuentaContableCierre.ReadOnly = True
        Me.uxColumnEquivalenciaCodigoCuentaContableCierre.Width = 150
        '
        'uxColumnEquivalenciaNombreCuentaContableCierre
        '
        Me.uxColumnEquivalenciaNombreCuentaContableCierre.DataPropertyName = "NombreCuentaCierre"
        Me.uxColumnEquivalenciaNombreCuentaContableCierre.HeaderText = "Nombre cuenta cierre"
        Me.uxColumnEquivalenciaNombreCuentaContableCierre.Name = "uxColumnEquivalenciaNombreCuentaContableCierre"
        Me.uxColumnEquivalenciaNombreCuentaContableCierre.ReadOnly = True
        Me.uxColumnEquivalenciaNombreCuentaContableCierre.Width = 250
        '
        'uxColumnEquivalenciaIdCuentaContableApertura
        '
        Me.uxColumnEquivalenciaIdCuentaContableApertura.DataPropertyName = "IdCuentaContableApertura"
        Me.uxColumnEquivalenciaIdCuentaContableApertura.HeaderText = "IdCuentaContableApertura"
        Me.uxColumnEquivalenciaIdCuentaContableApertura.Name = "uxColumnEquivalenciaIdCuentaContableApertura"
        Me.uxColumnEquivalenciaIdCuentaContableApertura.ReadOnly = True
        Me.uxColumnEquivalenciaIdCuentaContableApertura.Visible = False
        '
        'uxColumnEquivalenciaCodigoCuentaContableApertura
        '
        Me.uxColumnEquivalenciaCodigoCuentaContableApertura.DataPropertyName = "CodigoCuentaContableApertura"
        Me.uxColumnEquivalenciaCodigoCuentaContableApertura.HeaderText = "Código cuenta apertura"
        Me.uxColumnEquivalenciaCodigoCuentaContableApertura.Name = "uxColumnEquivalenciaCodigoCuentaContableApertura"
        Me.uxColumnEquivalenciaCodigoCuentaContableApertura.Width = 150
        '
        'uxColumnEquivalenciaNombreCuentaContableApertura
        '
        Me.uxColumnEquivalenciaNombreCuentaContableApertura.DataPropertyName = "NombreCuentaApertura"
        Me.uxColumnEquivalenciaNombreCuentaContableApertura.HeaderText = "Nombre cuenta apertura"
        Me.uxColumnEquivalenciaNombreCuentaContableApertura.Name = "uxColumnEquivalenciaNombreCuentaContableApertura"
        Me.uxColumnEquivalenciaNombreCuentaContableApertura.ReadOnly = True
        Me.uxColumnEquivalenciaNombreCuentaContableApertura.Width = 250
        '
        'uxColumnEquivalenciaIdEstado
        '
        Me.uxColumnEquivalenciaIdEstado.DataPropertyName = "IdEstado"
        Me.uxColumnEquivalenciaIdEstado.HeaderText = "IdEstado"
        Me.uxColumnEquivalenciaIdEstado.Name = "uxColumnEquivalenciaIdEstado"
        Me.uxColumnEquivalenciaIdEstado.ReadOnly = True
        Me.uxColumnEquivalenciaIdEstado.Visible = False
        Me.uxColumnEquivalenciaIdEstado.Width = 300
        '
        'uxColumnEquivalenciaEstado
        '
        Me.uxColumnEquivalenciaEstado.DataPropertyName = "Estado"
        Me.uxColumnEquivalenciaEstado.HeaderText = "Estado"
        Me.uxColumnEquivalenciaEstado.Name = "uxColumnEquivalenciaEstado"
        Me.uxColumnEquivalenciaEstado.ReadOnly = True
        '
        'uxPictureBoxNoExiste
        '
        Me.uxPictureBoxNoExiste.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxPictureBoxNoExiste.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.uxPictureBoxNoExiste.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxPictureBoxNoExiste.Location = New System.Drawing.Point(555, 443)
        Me.uxPictureBoxNoExiste.Name = "uxPictureBoxNoExiste"
        Me.uxPictureBoxNoExiste.Size = New System.Drawing.Size(15, 16)
        Me.uxPictureBoxNoExiste.TabIndex = 9
        Me.uxPictureBoxNoExiste.TabStop = False
        '
        'uxPictureBoxCrear
        '
        Me.uxPictureBoxCrear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxPictureBoxCrear.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.uxPictureBoxCrear.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxPictureBoxCrear.Location = New System.Drawing.Point(273, 442)
        Me.uxPictureBoxCrear.Name = "uxPictureBoxCrear"
        Me.uxPictureBoxCrear.Size = New System.Drawing.Size(15, 16)
        Me.uxPictureBoxCrear.TabIndex = 10
        Me.uxPictureBoxCrear.TabStop = False
        '
        'uxPictureBoxExiste
        '
        Me.uxPictureBoxExiste.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxPictureBoxExiste.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.uxPictureBoxExiste.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.uxPictureBoxExiste.Location = New System.Drawing.Point(6, 442)
        Me.uxPictureBoxExiste.Name = "uxPictureBoxExiste"
        Me.uxPictureBoxExiste.Size = New System.Drawing.Size(15, 16)
        Me.uxPictureBoxExiste.TabIndex = 11
        Me.uxPictureBoxExiste.TabStop = False
        '
        'uxtabTraspasoCuentas
        '
        Me.uxtabTraspasoCuentas.Controls.Add(Me.uxgrdCuentasCopiar)
        Me.uxtabTraspasoCuentas.Location = New System.Drawing.Point(4, 22)
        Me.uxtabTraspasoCuentas.Name = "uxtabTraspasoCuentas"
        Me.uxtabTraspasoCuentas.Padding = New System.Windows.Forms.Padding(3)
        Me.uxtabTraspasoCuentas.Size = New System.Drawing.Size(995, 464)
        Me.uxtabTraspasoCuentas.TabIndex = 2
        Me.uxtabTraspasoCuentas.Text = "Traspaso de plan contable"
        Me.uxtabTraspasoCuentas.UseVisualStyleBackColor = True
        '
        'uxgrdCuentasCopiar
        '
        Me.uxgrdCuentasCopiar.AllowUserToAddRows = False
        Me.uxgrdCuentasCopiar.AllowUserToDeleteRows = False
        Me.uxgrdCuentasCopiar.AllowUserToResizeRows = False
        Me.uxgrdCuentasCopiar.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdCuentasCopiar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdCuentasCopiar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnTraspasoIdCuentaContable, Me.uxColumnTraspasoCodigoCuenta, Me.uxColumnTraspasoNombre, Me.uxColumnTraspasoDescripcion})
        Me.uxgrdCuentasCopiar.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdCuentasCopiar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxgrdCuentasCopiar.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdCuentasCopiar.Location = New System.Drawing.Point(3, 3)
        Me.uxgrdCuentasCopiar.Name = "uxgrdCuentasCopiar"
        Me.uxgrdCuentasCopiar.ReadOnly = True
        Me.uxgrdCuentasCopiar.Size = New System.Drawing.Size(989, 458)
        Me.uxgrdCuentasCopiar.TabIndex = 3
        '
        'uxColumnTraspasoIdCuentaContable
        '
        Me.uxColumnTraspasoIdCuentaContable.DataPropertyName = "IdCuentaContable"
        Me.uxColumnTraspasoIdCuentaContable.HeaderText = "IdCuentaContable"
        Me.uxColumnTraspasoIdCuentaContable.Name = "uxColumnTraspasoIdCuentaContable"
        Me.uxColumnTraspasoIdCuentaContable.ReadOnly = True
        Me.uxColumnTraspasoIdCuentaContable.Visible = False
        '
        'uxColumnTraspasoCodigoCuenta
        '
        Me.uxColumnTraspasoCodigoCuenta.DataPropertyName = "CodigoCuenta"
        Me.uxColumnTraspasoCodigoCuenta.HeaderText = "Código cuenta"
        Me.uxColumnTraspasoCodigoCuenta.Name = "uxColumnTraspasoCodigoCuenta"
        Me.uxColumnTraspasoCodigoCuenta.ReadOnly = True
        Me.uxColumnTraspasoCodigoCuenta.Width = 150
        '
        'uxColumnTraspasoNombre
        '
        Me.uxColumnTraspasoNombre.DataPropertyName = "Nombre"
        Me.uxColumnTraspasoNombre.HeaderText = "Nombre"
        Me.uxColumnTraspasoNombre.Name = "uxColumnTraspasoNombre"
        Me.uxColumnTraspasoNombre.ReadOnly = True
        Me.uxColumnTraspasoNombre.Width = 300
        '
        'uxColumnTraspasoDescripcion
        '
        Me.uxColumnTraspasoDescripcion.DataPropertyName = "Descripcion"
        Me.uxColumnTraspasoDescripcion.HeaderText = "Descripción"
        Me.uxColumnTraspasoDescripcion.Name = "uxColumnTraspasoDescripcion"
        Me.uxColumnTraspasoDescripcion.ReadOnly = True
        Me.uxColumnTraspasoDescripcion.Width = 400
        '
        'uxtabApertura
        '
        Me.uxtabApertura.Controls.Add(Me.uxgrdApertura)
        Me.uxtabApertura.Location = New System.Drawing.Point(4, 22)
        Me.uxtabApertura.Name = "uxtabApertura"
        Me.uxtabApertura.Padding = New System.Windows.Forms.Padding(3)
        Me.uxtabApertura.Size = New System.Drawing.Size(995, 464)
        Me.uxtabApertura.TabIndex = 3
        Me.uxtabApertura.Text = "Asiento de apertura"
        Me.uxtabApertura.UseVisualStyleBackColor = True
        '
        'uxgrdApertura
        '
        Me.uxgrdApertura.AllowUserToAddRows = False
        Me.uxgrdApertura.AllowUserToDeleteRows = False
        Me.uxgrdApertura.AllowUserToResizeRows = False
        Me.uxgrdApertura.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdApertura.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdApertura.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnAperturaIdCuentaContable, Me.uxColumnAperturaIdCuentaContableEquivalente, Me.uxColumnAperturaNumeroAsiento, Me.uxColumnAperturaNumeroOrdern, Me.uxColumnAperturaFechaAsiento, Me.uxColumnAperturaDescripcionAsiento, Me.uxColumnAperturaCodigoNombreCuentaContable, Me.uxColumnAperturaDebe, Me.uxColumnAperturaHaber})
        Me.uxgrdApertura.ContextMenuStrip = Me.uxMenuGrid
        Me.uxgrdApertura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxgrdApertura.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdApertura.Location = New System.Drawing.Point(3, 3)
        Me.uxgrdApertura.Name = "uxgrdApertura"
        Me.uxgrdApertura.ReadOnly = True
        Me.uxgrdApertura.Size = New System.Drawing.Size(989, 458)
        Me.uxgrdApertura.TabIndex = 2
        '
        'uxColumnAperturaIdCuentaContable
        '
        Me.uxColumnAperturaIdCuentaContable.DataPropertyName = "IdCuentaContable"
        Me.uxColumnAperturaIdCuentaContable.HeaderText = "IdCuentaContable"
        Me.uxColumnAperturaIdCuentaContable.Name = "uxColumnAperturaIdCuentaContable"
        Me.uxColumnAperturaIdCuentaContable.ReadOnly = True
        Me.uxColumnAperturaIdCuentaContable.Visible = False
        '
        'uxColumnAperturaIdCuentaContableEquivalente
        '
        Me.uxColumnAperturaIdCuentaContableEquivalente.DataPropertyName = "IdCuentaContableEquivalente"
        Me.uxColumnAperturaIdCuentaContableEquivalente.HeaderText = "IdCuentaContableEquivalente"
        Me.uxColumnAperturaIdCuentaContableEquivalente.Name = "uxColumnAperturaIdCuentaContableEquivalente"
        Me.uxColumnAperturaIdCuentaContableEquivalente.ReadOnly = True
        Me.uxColumnAperturaIdCuentaContableEquivalente.Visible = False
        '
        'uxColumnAperturaNumeroAsiento
        '
        Me.uxColumnAperturaNumeroAsiento.DataPropertyName = "NumeroAsiento"
        Me.uxColumnAperturaNumeroAsiento.HeaderText = "Nº asiento"
        Me.uxColumnAperturaNumeroAsiento.Name = "uxColumnAperturaNumeroAsiento"
        Me.uxColumnAperturaNumeroAsiento.ReadOnly = True
        Me.uxColumnAperturaNumeroAsiento.Width = 80
        '
        'uxColumnAperturaNumeroOrdern
        '
        Me.uxColumnAperturaNumeroOrdern.DataPropertyName = "NumeroOrden"
        Me.uxColumnAperturaNumeroOrdern.HeaderText = "Nº Orden"
        Me.uxColumnAperturaNumeroOrdern.Name = "uxColumnAperturaNumeroOrdern"
        Me.uxColumnAperturaNumeroOrdern.ReadOnly = True
        Me.uxColumnAperturaNumeroOrdern.Visible = False
        '
        'uxColumnAperturaFechaAsiento
        '
        Me.uxColumnAperturaFechaAsiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnAperturaFechaAsiento.DataPropertyName = "FechaAsiento"
        uxColumnAperturaFechaAsientoCellStyle.Format = "d"
        uxColumnAperturaFechaAsientoCellStyle.NullValue = Nothing
        Me.uxColumnAperturaFechaAsiento.DefaultCellStyle = uxColumnAperturaFechaAsientoCellStyle
        Me.uxColumnAperturaFechaAsiento.HeaderText = "Fecha"
        Me.uxColumnAperturaFechaAsiento.Name = "uxColumnAperturaFechaAsiento"
        Me.uxColumnAperturaFechaAsiento.ReadOnly = True
        Me.uxColumnAperturaFechaAsiento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.uxColumnAperturaFechaAsiento.Width = 70
        '
        'uxColumnAperturaDescripcionAsiento
        '
        Me.uxColumnAperturaDescripcionAsiento.DataPropertyName = "DescripcionAsiento"
        Me.uxColumnAperturaDescripcionAsiento.HeaderText = "Descripción"
        Me.uxColumnAperturaDescripcionAsiento.Name = "uxColumnAperturaDescripcionAsiento"
        Me.uxColumnAperturaDescripcionAsiento.ReadOnly = True
        Me.uxColumnAperturaDescripcionAsiento.Width = 200
        '
        'uxColumnAperturaCodigoNombreCuentaContable
        '
        Me.uxColumnAperturaCodigoNombreCuentaContable.DataPropertyName = "CodigoNombreCuentaContable"
        Me.uxColumnAperturaCodigoNombreCuentaContable.HeaderText = "Cuenta contable"
        Me.uxColumnAperturaCodigoNombreCuentaContable.Name = "uxColumnAperturaCodigoNombreCuentaContable"
        Me.uxColumnAperturaCodigoNombreCuentaContable.ReadOnly = True
        Me.uxColumnAperturaCodigoNombreCuentaContable.Width = 400
        '
        'uxColumnAperturaDebe
        '
        Me.uxColumnAperturaDebe.DataPropertyName = "Debe"
        uxColumnAperturaDebeCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        uxColumnAperturaDebeCellStyle.Format = "C2"
        uxColumnAperturaDebeCellStyle.NullValue = Nothing
        Me.uxColumnAperturaDebe.DefaultCellStyle = uxColumnAperturaDebeCellStyle
        Me.uxColumnAperturaDebe.HeaderText = "Debe"
        Me.uxColumnAperturaDebe.Name = "uxColumnAperturaDebe"
        Me.uxColumnAperturaDebe.ReadOnly = True
        Me.uxColumnAperturaDebe.Width = 90
        '
        'uxColumnAperturaHaber
        '
        Me.uxColumnAperturaHaber.DataPropertyName = "Haber"
        uxColumnAperturaHaberCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        uxColumnAperturaHaberCellStyle.Format = "C2"
        uxColumnAperturaHaberCellStyle.NullValue = Nothing
        Me.uxColumnAperturaHaber.DefaultCellStyle = uxColumnAperturaHaberCellStyle
        Me.uxColumnAperturaHaber.HeaderText = "Haber"
        Me.uxColumnAperturaHaber.Name = "uxColumnAperturaHaber"
        Me.uxColumnAperturaHaber.ReadOnly = True
        Me.uxColumnAperturaHaber.Width = 90
        '
        'uxgbxCierre
        '
        Me.uxgbxCierre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxCierre.Controls.Add(Me.uxpckFechaFinCierre)
        Me.uxgbxCierre.Controls.Add(Me.uxpckFechaInicioCierre)
        Me.uxgbxCierre.Controls.Add(Me.uxtxtNumeroDigitosCierre)
        Me.uxgbxCierre.Controls.Add(Me.uxtxtAñoCierre)
        Me.uxgbxCierre.Controls.Add(Me.uxtxtNombreCierre)
        Me.uxgbxCierre.Controls.Add(Me.uxcmbSociedadCierre)
        Me.uxgbxCierre.Location = New System.Drawing.Point(8, 3)
        Me.uxgbxCierre.Name = "uxgbxCierre"
        Me.uxgbxCierre.Size = New System.Drawing.Size(1003, 74)
        Me.uxgbxCierre.TabIndex = 4
        Me.uxgbxCierre.TabStop = False
        Me.uxgbxCierre.Text = "Datos del ejercicio de cierre"
        '
        'uxpckFechaFinCierre
        '
        Me.uxpckFechaFinCierre.AutoGuardar = False
        Me.uxpckFechaFinCierre.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFinCierre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaFinCierre.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
        Me.uxpckFechaFinCierre.Enabled = False
        Me.uxpckFechaFinCierre.Estilo = Recursos.LabelBase.EstiloControl.ControlAutomaticoVertical
        Me.uxpckFechaFinCierre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.AltoAutomatico
        Me.uxpckFechaFinCierre.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaFinCierre.Label.AutoSize = True
        Me.uxpckFechaFinCierre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFinCierre.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFechaFinCierre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaFinCierre.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaFinCierre.Label.Size = New System.Drawing.Size(66, 13)
        Me.uxpckFechaFinCierre.Label.TabIndex = 0
        Me.uxpckFechaFinCierre.Label.Text = "Fecha de fin"
        Me.uxpckFechaFinCierre.Location = New System.Drawing.Point(705, 41)
        Me.uxpckFechaFinCierre.MargenPanelControles = 0
        Me.uxpckFechaFinCierre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaFinCierre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaFinCierre.Name = "uxpckFechaFinCierre"
        Me.uxpckFechaFinCierre.NombreCampo = "FechaFin"
        Me.uxpckFechaFinCierre.NombreParametro = Nothing
        Me.uxpckFechaFinCierre.ShowCheckBox = False
        Me.uxpckFechaFinCierre.Size = New System.Drawing.Size(209, 24)
        Me.uxpckFechaFinCierre.TabIndex = 5
        '
        'uxpckFechaInicioCierre
        '
        Me.uxpckFechaInicioCierre.AutoGuardar = False
        Me.uxpckFechaInicioCierre.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaInicioCierre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaInicioCierre.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
        Me.uxpckFechaInicioCierre.Enabled = False
        Me.uxpckFechaInicioCierre.Estilo = Recursos.LabelBase.EstiloControl.ControlAutomaticoVertical
        Me.uxpckFechaInicioCierre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.AltoAutomatico
        Me.uxpckFechaInicioCierre.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaInicioCierre.Label.AutoSize = True
        Me.uxpckFechaInicioCierre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaInicioCierre.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFechaInicioCierre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaInicioCierre.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaInicioCierre.Label.Size = New System.Drawing.Size(77, 13)
        Me.uxpckFechaInicioCierre.Label.TabIndex = 0
        Me.uxpckFechaInicioCierre.Label.Text = "Fecha de inicio"
        Me.uxpckFechaInicioCierre.Location = New System.Drawing.Point(705, 17)
        Me.uxpckFechaInicioCierre.MargenPanelControles = 0
        Me.uxpckFechaInicioCierre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaInicioCierre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaInicioCierre.Name = "uxpckFechaInicioCierre"
        Me.uxpckFechaInicioCierre.NombreCampo = "FechaInicio"
        Me.uxpckFechaInicioCierre.NombreParametro = Nothing
        Me.uxpckFechaInicioCierre.ShowCheckBox = False
        Me.uxpckFechaInicioCierre.Size = New System.Drawing.Size(209, 24)
        Me.uxpckFechaInicioCierre.TabIndex = 4
        '
        'uxtxtNumeroDigitosCierre
        '
        Me.uxtxtNumeroDigitosCierre.AutoGuardar = False
        Me.uxtxtNumeroDigitosCierre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNumeroDigitosCierre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNumeroDigitosCierre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNumeroDigitosCierre.Enabled = False
        Me.uxtxtNumeroDigitosCierre.Estilo = Recursos.LabelBase.EstiloControl.ControlAutomaticoVertical
        Me.uxtxtNumeroDigitosCierre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.AltoAutomatico
        Me.uxtxtNumeroDigitosCierre.Formato = Nothing
        Me.uxtxtNumeroDigitosCierre.Label.AutoSize = True
        Me.uxtxtNumeroDigitosCierre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNumeroDigitosCierre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNumeroDigitosCierre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNumeroDigitosCierre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNumeroDigitosCierre.Label.Size = New System.Drawing.Size(108, 13)
        Me.uxtxtNumeroDigitosCierre.Label.TabIndex = 0
        Me.uxtxtNumeroDigitosCierre.Label.Text = "Nº díg. plan contable"
        Me.uxtxtNumeroDigitosCierre.Location = New System.Drawing.Point(425, 41)
        Me.uxtxtNumeroDigitosCierre.MargenPanelControles = 0
        Me.uxtxtNumeroDigitosCierre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNumeroDigitosCierre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNumeroDigitosCierre.Name = "uxtxtNumeroDigitosCierre"
        Me.uxtxtNumeroDigitosCierre.NombreCampo = "NumeroDigitosPlanContable"
        Me.uxtxtNumeroDigitosCierre.NombreParametro = Nothing
        Me.uxtxtNumeroDigitosCierre.Size = New System.Drawing.Size(250, 24)
        Me.uxtxtNumeroDigitosCierre.TabIndex = 3
        Me.uxtxtNumeroDigitosCierre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNumeroDigitosCierre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtAñoCierre
        '
        Me.uxtxtAñoCierre.AutoGuardar = False
        Me.uxtxtAñoCierre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtAñoCierre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtAñoCierre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtAñoCierre.Enabled = False
        Me.uxtxtAñoCierre.Estilo = Recursos.LabelBase.EstiloControl.ControlAutomaticoVertical
        Me.uxtxtAñoCierre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.AltoAutomatico
        Me.uxtxtAñoCierre.Formato = Nothing
        Me.uxtxtAñoCierre.Label.AutoSize = True
        Me.uxtxtAñoCierre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtAñoCierre.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtAñoCierre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtAñoCierre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtAñoCierre.Label.Size = New System.Drawing.Size(26, 13)
        Me.uxtxtAñoCierre.Label.TabIndex = 0
        Me.uxtxtAñoCierre.Label.Text = "Año"
        Me.uxtxtAñoCierre.Location = New System.Drawing.Point(425, 17)
        Me.uxtxtAñoCierre.MargenPanelControles = 0
        Me.uxtxtAñoCierre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtAñoCierre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtAñoCierre.Name = "uxtxtAñoCierre"
        Me.uxtxtAñoCierre.NombreCampo = "Año"
        Me.uxtxtAñoCierre.NombreParametro = Nothing
        Me.uxtxtAñoCierre.Size = New System.Drawing.Size(250, 24)
        Me.uxtxtAñoCierre.TabIndex = 2
        Me.uxtxtAñoCierre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtAñoCierre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtNombreCierre
        '
        Me.uxtxtNombreCierre.AutoGuardar = False
        Me.uxtxtNombreCierre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreCierre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombreCierre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombreCierre.Enabled = False
        Me.uxtxtNombreCierre.Estilo = Recursos.LabelBase.EstiloControl.ControlAutomaticoVertical
        Me.uxtxtNombreCierre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.AltoAutomatico
        Me.uxtxtNombreCierre.Formato = Nothing
        Me.uxtxtNombreCierre.Label.AutoSize = True
        Me.uxtxtNombreCierre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreCierre.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtNombreCierre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombreCierre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombreCierre.Label.Size = New System.Drawing.Size(103, 13)
        Me.uxtxtNombreCierre.Label.TabIndex = 0
        Me.uxtxtNombreCierre.Label.Text = "Nombre del ejercicio"
        Me.uxtxtNombreCierre.Location = New System.Drawing.Point(4, 41)
        Me.uxtxtNombreCierre.MargenPanelControles = 0
        Me.uxtxtNombreCierre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombreCierre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombreCierre.Name = "uxtxtNombreCierre"
        Me.uxtxtNombreCierre.NombreCampo = "Nombre"
        Me.uxtxtNombreCierre.NombreParametro = Nothing
        Me.uxtxtNombreCierre.Size = New System.Drawing.Size(407, 24)
        Me.uxtxtNombreCierre.TabIndex = 1
        Me.uxtxtNombreCierre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombreCierre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxcmbSociedadCierre
        '
        Me.uxcmbSociedadCierre.AutoGuardar = False
        Me.uxcmbSociedadCierre.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedadCierre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSociedadCierre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSociedadCierre.Enabled = False
        Me.uxcmbSociedadCierre.Estilo = Recursos.LabelBase.EstiloControl.ControlAutomaticoVertical
        Me.uxcmbSociedadCierre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.AltoAutomatico
        Me.uxcmbSociedadCierre.Label.AutoSize = True
        Me.uxcmbSociedadCierre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedadCierre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbSociedadCierre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSociedadCierre.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSociedadCierre.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxcmbSociedadCierre.Label.TabIndex = 0
        Me.uxcmbSociedadCierre.Label.Text = "Sociedad"
        Me.uxcmbSociedadCierre.Location = New System.Drawing.Point(4, 17)
        Me.uxcmbSociedadCierre.MargenPanelControles = 0
        Me.uxcmbSociedadCierre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSociedadCierre.MiembroMostrar = Nothing
        Me.uxcmbSociedadCierre.MiembroValor = Nothing
        Me.uxcmbSociedadCierre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSociedadCierre.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Coincidencias
        Me.uxcmbSociedadCierre.Name = "uxcmbSociedadCierre"
        Me.uxcmbSociedadCierre.NombreCampo = Nothing
        Me.uxcmbSociedadCierre.NombreParametro = Nothing
        Me.uxcmbSociedadCierre.ProcSelect = Nothing
        Me.uxcmbSociedadCierre.Size = New System.Drawing.Size(407, 24)
        Me.uxcmbSociedadCierre.TabIndex = 0
        '
        'uxgbxApertura
        '
        Me.uxgbxApertura.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxApertura.Controls.Add(Me.uxtxtAvisoEjercicioApertura)
        Me.uxgbxApertura.Controls.Add(Me.uxbtnCrear)
        Me.uxgbxApertura.Controls.Add(Me.uxpckFechaFinApertura)
        Me.uxgbxApertura.Controls.Add(Me.uxpckFechaInicioApertura)
        Me.uxgbxApertura.Controls.Add(Me.uxtxtNumeroDigitosApertura)
        Me.uxgbxApertura.Controls.Add(Me.uxtxtAñoApertura)
        Me.uxgbxApertura.Controls.Add(Me.uxtxtNombreApertura)
        Me.uxgbxApertura.Controls.Add(Me.uxcmbSociedadApertura)
        Me.uxgbxApertura.Location = New System.Drawing.Point(8, 83)
        Me.uxgbxApertura.Name = "uxgbxApertura"
        Me.uxgbxApertura.Size = New System.Drawing.Size(1003, 89)
        Me.uxgbxApertura.TabIndex = 5
        Me.uxgbxApertura.TabStop = False
        Me.uxgbxApertura.Text = "Datos del ejercicio de apertura"
        '
        'uxtxtAvisoEjercicioApertura
        '
        Me.uxtxtAvisoEjercicioApertura.AutoSize = True
        Me.uxtxtAvisoEjercicioApertura.ForeColor = System.Drawing.Color.Red
        Me.uxtxtAvisoEjercicioApertura.Location = New System.Drawing.Point(6, 70)
        Me.uxtxtAvisoEjercicioApertura.Name = "uxtxtAvisoEjercicioApertura"
        Me.uxtxtAvisoEjercicioApertura.Size = New System.Drawing.Size(0, 13)
        Me.uxtxtAvisoEjercicioApertura.TabIndex = 8
        '
        'uxbtnCrear
        '
        Me.uxbtnCrear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnCrear.Location = New System.Drawing.Point(936, 20)
        Me.uxbtnCrear.Name = "uxbtnCrear"
        Me.uxbtnCrear.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnCrear.TabIndex = 7
        Me.uxbtnCrear.Tag = "Nuevo"
        Me.uxbtnCrear.Text = "Crear"
        Me.uxbtnCrear.UseVisualStyleBackColor = True
        Me.uxbtnCrear.Visible = False
        '
        'uxpckFechaFinApertura
        '
        Me.uxpckFechaFinApertura.AutoCubrir = False
        Me.uxpckFechaFinApertura.AutoGuardar = False
        Me.uxpckFechaFinApertura.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFinApertura.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaFinApertura.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
        Me.uxpckFechaFinApertura.Enabled = False
        Me.uxpckFechaFinApertura.Estilo = Recursos.LabelBase.EstiloControl.ControlAutomaticoVertical
        Me.uxpckFechaFinApertura.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.AltoAutomatico
        Me.uxpckFechaFinApertura.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaFinApertura.Label.AutoSize = True
        Me.uxpckFechaFinApertura.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFinApertura.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFechaFinApertura.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaFinApertura.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaFinApertura.Label.Size = New System.Drawing.Size(66, 13)
        Me.uxpckFechaFinApertura.Label.TabIndex = 0
        Me.uxpckFechaFinApertura.Label.Text = "Fecha de fin"
        Me.uxpckFechaFinApertura.Location = New System.Drawing.Point(705, 41)
        Me.uxpckFechaFinApertura.MargenPanelControles = 0
        Me.uxpckFechaFinApertura.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaFinApertura.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaFinApertura.Name = "uxpckFechaFinApertura"
        Me.uxpckFechaFinApertura.NombreCampo = "FechaFin"
        Me.uxpckFechaFinApertura.NombreParametro = Nothing
        Me.uxpckFechaFinApertura.ShowCheckBox = False
        Me.uxpckFechaFinApertura.Size = New System.Drawing.Size(209, 24)
        Me.uxpckFechaFinApertura.TabIndex = 5
        '
        'uxpckFechaInicioApertura
        '
        Me.uxpckFechaInicioApertura.AutoCubrir = False
        Me.uxpckFechaInicioApertura.AutoGuardar = False
        Me.uxpckFechaInicioApertura.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaInicioApertura.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaInicioApertura.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
        Me.uxpckFechaInicioApertura.Enabled = False
        Me.uxpckFechaInicioApertura.Estilo = Recursos.LabelBase.EstiloControl.ControlAutomaticoVertical
        Me.uxpckFechaInicioApertura.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.AltoAutomatico
        Me.uxpckFechaInicioApertura.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaInicioApertura.Label.AutoSize = True
        Me.uxpckFechaInicioApertura.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaInicioApertura.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFechaInicioApertura.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaInicioApertura.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaInicioApertura.Label.Size = New System.Drawing.Size(77, 13)
        Me.uxpckFechaInicioApertura.Label.TabIndex = 0
        Me.uxpckFechaInicioApertura.Label.Text = "Fecha de inicio"
        Me.uxpckFechaInicioApertura.Location = New System.Drawing.Point(705, 17)
        Me.uxpckFechaInicioApertura.MargenPanelControles = 0
        Me.uxpckFechaInicioApertura.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaInicioApertura.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaInicioApertura.Name = "uxpckFechaInicioApertura"
        Me.uxpckFechaInicioApertura.NombreCampo = "FechaInicio"
        Me.uxpckFechaInicioApertura.NombreParametro = Nothing
        Me.uxpckFechaInicioApertura.ShowCheckBox = False
        Me.uxpckFechaInicioApertura.Size = New System.Drawing.Size(209, 24)
        Me.uxpckFechaInicioApertura.TabIndex = 4
        '
        'uxtxtNumeroDigitosApertura
        '
        Me.uxtxtNumeroDigitosApertura.AutoGuardar = False
        Me.uxtxtNumeroDigitosApertura.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNumeroDigitosApertura.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNumeroDigitosApertura.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNumeroDigitosApertura.Enabled = False
        Me.uxtxtNumeroDigitosApertura.Estilo = Recursos.LabelBase.EstiloControl.ControlAutomaticoVertical
        Me.uxtxtNumeroDigitosApertura.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.AltoAutomatico
        Me.uxtxtNumeroDigitosApertura.Formato = Nothing
        Me.uxtxtNumeroDigitosApertura.Label.AutoSize = True
        Me.uxtxtNumeroDigitosApertura.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNumeroDigitosApertura.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtNumeroDigitosApertura.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNumeroDigitosApertura.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNumeroDigitosApertura.Label.Size = New System.Drawing.Size(107, 13)
        Me.uxtxtNumeroDigitosApertura.Label.TabIndex = 0
        Me.uxtxtNumeroDigitosApertura.Label.Text = "Nº díg. plan contable"
        Me.uxtxtNumeroDigitosApertura.Location = New System.Drawing.Point(425, 41)
        Me.uxtxtNumeroDigitosApertura.MargenPanelControles = 0
        Me.uxtxtNumeroDigitosApertura.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNumeroDigitosApertura.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNumeroDigitosApertura.Name = "uxtxtNumeroDigitosApertura"
        Me.uxtxtNumeroDigitosApertura.NombreCampo = "NumeroDigitosPlanContable"
        Me.uxtxtNumeroDigitosApertura.NombreParametro = Nothing
        Me.uxtxtNumeroDigitosApertura.Size = New System.Drawing.Size(250, 24)
        Me.uxtxtNumeroDigitosApertura.TabIndex = 3
        Me.uxtxtNumeroDigitosApertura.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNumeroDigitosApertura.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtAñoApertura
        '
        Me.uxtxtAñoApertura.AutoCubrir = False
        Me.uxtxtAñoApertura.AutoGuardar = False
        Me.uxtxtAñoApertura.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtAñoApertura.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtAñoApertura.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtAñoApertura.Enabled = False
        Me.uxtxtAñoApertura.Estilo = Recursos.LabelBase.EstiloControl.ControlAutomaticoVertical
        Me.uxtxtAñoApertura.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.AltoAutomatico
        Me.uxtxtAñoApertura.Formato = Nothing
        Me.uxtxtAñoApertura.Label.AutoSize = True
        Me.uxtxtAñoApertura.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtAñoApertura.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtAñoApertura.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtAñoApertura.Label.Name = "uxlblEtiqueta"
        Me.uxtxtAñoApertura.Label.Size = New System.Drawing.Size(26, 13)
        Me.uxtxtAñoApertura.Label.TabIndex = 0
        Me.uxtxtAñoApertura.Label.Text = "Año"
        Me.uxtxtAñoApertura.Location = New System.Drawing.Point(425, 17)
        Me.uxtxtAñoApertura.MargenPanelControles = 0
        Me.uxtxtAñoApertura.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtAñoApertura.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtAñoApertura.Name = "uxtxtAñoApertura"
        Me.uxtxtAñoApertura.NombreCampo = "Año"
        Me.uxtxtAñoApertura.NombreParametro = Nothing
        Me.uxtxtAñoApertura.Size = New System.Drawing.Size(250, 24)
        Me.uxtxtAñoApertura.TabIndex = 2
        Me.uxtxtAñoApertura.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtAñoApertura.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtNombreApertura
        '
        Me.uxtxtNombreApertura.AutoCubrir = False
        Me.uxtxtNombreApertura.AutoGuardar = False
        Me.uxtxtNombreApertura.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreApertura.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombreApertura.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombreApertura.Enabled = False
        Me.uxtxtNombreApertura.Estilo = Recursos.LabelBase.EstiloControl.ControlAutomaticoVertical
        Me.uxtxtNombreApertura.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.AltoAutomatico
        Me.uxtxtNombreApertura.Formato = Nothing
        Me.uxtxtNombreApertura.Label.AutoSize = True
        Me.uxtxtNombreApertura.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreApertura.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxtxtNombreApertura.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombreApertura.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombreApertura.Label.Size = New System.Drawing.Size(103, 13)
        Me.uxtxtNombreApertura.Label.TabIndex = 0
        Me.uxtxtNombreApertura.Label.Text = "Nombre del ejercicio"
        Me.uxtxtNombreApertura.Location = New System.Drawing.Point(4, 41)
        Me.uxtxtNombreApertura.MargenPanelControles = 0
        Me.uxtxtNombreApertura.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombreApertura.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombreApertura.Name = "uxtxtNombreApertura"
        Me.uxtxtNombreApertura.NombreCampo = "Nombre"
        Me.uxtxtNombreApertura.NombreParametro = Nothing
        Me.uxtxtNombreApertura.Size = New System.Drawing.Size(407, 24)
        Me.uxtxtNombreApertura.TabIndex = 1
        Me.uxtxtNombreApertura.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombreApertura.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxcmbSociedadApertura
        '
        Me.uxcmbSociedadApertura.AutoGuardar = False
        Me.uxcmbSociedadApertura.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedadApertura.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSociedadApertura.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSociedadApertura.Enabled = False
        Me.uxcmbSociedadApertura.Estilo = Recursos.LabelBase.EstiloControl.ControlAutomaticoVertical
        Me.uxcmbSociedadApertura.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.AltoAutomatico
        Me.uxcmbSociedadApertura.Label.AutoSize = True
        Me.uxcmbSociedadApertura.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedadApertura.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbSociedadApertura.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSociedadApertura.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSociedadApertura.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxcmbSociedadApertura.Label.TabIndex = 0
        Me.uxcmbSociedadApertura.Label.Text = "Sociedad"
        Me.uxcmbSociedadApertura.Location = New System.Drawing.Point(4, 17)
        Me.uxcmbSociedadApertura.MargenPanelControles = 0
        Me.uxcmbSociedadApertura.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSociedadApertura.MiembroMostrar = Nothing
        Me.uxcmbSociedadApertura.MiembroValor = Nothing
        Me.uxcmbSociedadApertura.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSociedadApertura.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Coincidencias
        Me.uxcmbSociedadApertura.Name = "uxcmbSociedadApertura"
        Me.uxcmbSociedadApertura.NombreCampo = Nothing
        Me.uxcmbSociedadApertura.NombreParametro = Nothing
        Me.uxcmbSociedadApertura.ProcSelect = Nothing
        Me.uxcmbSociedadApertura.Size = New System.Drawing.Size(407, 24)
        Me.uxcmbSociedadApertura.TabIndex = 0
        '
        'uxtxtAviso
        '
        Me.uxtxtAviso.AutoSize = True
        Me.uxtxtAviso.ForeColor = System.Drawing.Color.Red
        Me.uxtxtAviso.Location = New System.Drawing.Point(12, 674)
        Me.uxtxtAviso.Name = "uxtxtAviso"
        Me.uxtxtAviso.Size = New System.Drawing.Size(0, 13)
        Me.uxtxtAviso.TabIndex = 6
        '
        'uxtxtAviso2
        '
        Me.uxtxtAviso2.AutoSize = True
        Me.uxtxtAviso2.ForeColor = System.Drawing.Color.Red
        Me.uxtxtAviso2.Location = New System.Drawing.Point(12, 687)
        Me.uxtxtAviso2.Name = "uxtxtAviso2"
        Me.uxtxtAviso2.Size = New System.Drawing.Size(0, 13)
        Me.uxtxtAviso2.TabIndex = 12
        '
        'ContabilidadEjerciciosCierreForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxtxtAviso2)
        Me.Controls.Add(Me.uxtxtAviso)
        Me.Controls.Add(Me.uxgbxApertura)
        Me.Controls.Add(Me.uxgbxCierre)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxTabControl)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ContabilidadEjerciciosCierreForm"
        Me.NombreId = "@IdEjercicio"
        Me.NombreIdRegistro = "IdEjercicio"
        Me.ProcDelete = ""
        Me.ProcInsert = ""
        Me.ProcSelect = "up_cb_Ejercicios_Select"
        Me.ProcUpdate = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Bloquear16"
        Me.Text = "Cierre de contabilidad del ejercicio"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxTabControl.ResumeLayout(False)
        Me.uxtabPYG.ResumeLayout(False)
        CType(Me.uxgrdPYG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxtabCierre.ResumeLayout(False)
        CType(Me.uxgrdCierre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxtabEquivalencia.ResumeLayout(False)
        Me.uxtabEquivalencia.PerformLayout()
        CType(Me.uxgrdEquivalencias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxPictureBoxNoExiste, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxPictureBoxCrear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxPictureBoxExiste, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxtabTraspasoCuentas.ResumeLayout(False)
        CType(Me.uxgrdCuentasCopiar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxtabApertura.ResumeLayout(False)
        CType(Me.uxgrdApertura, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxCierre.ResumeLayout(False)
        Me.uxgbxApertura.ResumeLayout(False)
        Me.uxgbxApertura.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxTabControl As System.Windows.Forms.TabControl
    Friend WithEvents uxtabPYG As System.Windows.Forms.TabPage
    Friend WithEvents uxtabCierre As System.Windows.Forms.TabPage
    Friend WithEvents uxtabTraspasoCuentas As System.Windows.Forms.TabPage
    Friend WithEvents uxtabApertura As System.Windows.Forms.TabPage
    Friend WithEvents uxgbxCierre As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbSociedadCierre As LabelComboSociedad
    Friend WithEvents uxpckFechaFinCierre As Recursos.LabelDate
    Friend WithEvents uxpckFechaInicioCierre As Recursos.LabelDate
    Friend WithEvents uxtxtNumeroDigitosCierre As Recursos.LabelText
    Friend WithEvents uxtxtAñoCierre As Recursos.LabelText
    Friend WithEvents uxtxtNombreCierre As Recursos.LabelText
    Friend WithEvents uxgrdPYG As System.Windows.Forms.DataGridView
    Friend WithEvents uxgrdCierre As System.Windows.Forms.DataGridView
    Friend WithEvents uxgrdApertura As System.Windows.Forms.DataGridView
    Friend WithEvents uxgrdCuentasCopiar As System.Windows.Forms.DataGridView
    Friend WithEvents uxgbxApertura As System.Windows.Forms.GroupBox
    Friend WithEvents uxpckFechaFinApertura As Recursos.LabelDate
    Friend WithEvents uxpckFechaInicioApertura As Recursos.LabelDate
    Friend WithEvents uxtxtNumeroDigitosApertura As Recursos.LabelText
    Friend WithEvents uxtxtAñoApertura As Recursos.LabelText
    Friend WithEvents uxtxtNombreApertura As Recursos.LabelText
    Friend WithEvents uxcmbSociedadApertura As LabelComboSociedad
    Friend WithEvents uxtabEquivalencia As System.Windows.Forms.TabPage
    Friend WithEvents uxgrdEquivalencias As System.Windows.Forms.DataGridView
    Friend WithEvents uxtxtAviso As System.Windows.Forms.Label
    Friend WithEvents uxbtnCrear As System.Windows.Forms.Button
    Friend WithEvents uxPictureBoxExiste As System.Windows.Forms.PictureBox
    Friend WithEvents uxPictureBoxNoExiste As System.Windows.Forms.PictureBox
    Friend WithEvents uxPictureBoxCrear As System.Windows.Forms.PictureBox
    Friend WithEvents uxColumnPYGNumeroAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPYGFechaAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPYGDescripcionAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPYGCodigoCuentaCotable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPYGDebe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnPYGHaber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCierreNumeroAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCierreFechaAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCierreDescripcionAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCierreCodigoCuentaContable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCierreDebe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCierreHaber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTraspasoIdCuentaContable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTraspasoCodigoCuenta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTraspasoNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTraspasoDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEquivalenciaIdCuentaContableCierre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEquivalenciaCodigoCuentaContableCierre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEquivalenciaNombreCuentaContableCierre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEquivalenciaIdCuentaContableApertura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEquivalenciaCodigoCuentaContableApertura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEquivalenciaNombreCuentaContableApertura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEquivalenciaIdEstado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEquivalenciaEstado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxtxtAviso2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents uxtxtAvisoEjercicioApertura As System.Windows.Forms.Label
    Friend WithEvents uxColumnAperturaIdCuentaContable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAperturaIdCuentaContableEquivalente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAperturaNumeroAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAperturaNumeroOrdern As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAperturaFechaAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAperturaDescripcionAsiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAperturaCodigoNombreCuentaContable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAperturaDebe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAperturaHaber As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
