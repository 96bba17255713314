<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContabilidadCuentasContablesPropietariosModiForm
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
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxfndCCEntidad6 = New Recursos.LabelBuscar
        Me.uxfndCCEntidad5 = New Recursos.LabelBuscar
        Me.uxfndCCEntidad4 = New Recursos.LabelBuscar
        Me.uxfndCCIngreso = New Recursos.LabelBuscar
        Me.uxfndCCGasto = New Recursos.LabelBuscar
        Me.uxfndCCEntidad3 = New Recursos.LabelBuscar
        Me.uxfndCCEntidad2 = New Recursos.LabelBuscar
        Me.uxcmbPropietario = New Recursos.LabelCombo
        Me.uxcmbTipoPropietario = New Recursos.LabelCombo
        Me.uxfndCCEntidad1 = New Recursos.LabelBuscar
        Me.uxcmbEjercicio = New Recursos.LabelCombo
        Me.uxcmbSociedad = New General.LabelComboSociedad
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
        Me.uxbtnGuardar.Location = New System.Drawing.Point(661, 358)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(727, 358)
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
        Me.uxgbx.Controls.Add(Me.uxfndCCEntidad6)
        Me.uxgbx.Controls.Add(Me.uxfndCCEntidad5)
        Me.uxgbx.Controls.Add(Me.uxfndCCEntidad4)
        Me.uxgbx.Controls.Add(Me.uxfndCCIngreso)
        Me.uxgbx.Controls.Add(Me.uxfndCCGasto)
        Me.uxgbx.Controls.Add(Me.uxfndCCEntidad3)
        Me.uxgbx.Controls.Add(Me.uxfndCCEntidad2)
        Me.uxgbx.Controls.Add(Me.uxcmbPropietario)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoPropietario)
        Me.uxgbx.Controls.Add(Me.uxfndCCEntidad1)
        Me.uxgbx.Controls.Add(Me.uxcmbEjercicio)
        Me.uxgbx.Controls.Add(Me.uxcmbSociedad)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(781, 348)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de las cuentas contables"
        '
        'uxfndCCEntidad6
        '
        Me.uxfndCCEntidad6.AnchoListBox = 0
        Me.uxfndCCEntidad6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndCCEntidad6.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCCEntidad6.Buscador = True
        Me.uxfndCCEntidad6.Caracteres = 2
        Me.uxfndCCEntidad6.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.popup
        Me.uxfndCCEntidad6.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndCCEntidad6.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndCCEntidad6.ControlEnlazado = Nothing
        Me.uxfndCCEntidad6.DataTable = Nothing
        Me.uxfndCCEntidad6.Estilo = Recursos.LabelBase.EstiloControl.pequeño
        Me.uxfndCCEntidad6.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.noUsado
        Me.uxfndCCEntidad6.Habilitado = True
        Me.uxfndCCEntidad6.Label.AutoSize = True
        Me.uxfndCCEntidad6.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCCEntidad6.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndCCEntidad6.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndCCEntidad6.Label.Name = "uxlblEtiqueta"
        Me.uxfndCCEntidad6.Label.Size = New System.Drawing.Size(75, 13)
        Me.uxfndCCEntidad6.Label.TabIndex = 0
        Me.uxfndCCEntidad6.Label.Text = "C.C. Entidad 6"
        Me.uxfndCCEntidad6.Location = New System.Drawing.Point(13, 262)
        Me.uxfndCCEntidad6.MargenPanelControles = 70
        Me.uxfndCCEntidad6.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndCCEntidad6.MiembroMostrar = "CodigoCuentaNombre"
        Me.uxfndCCEntidad6.MiembroValor = "IdCuentaContable"
        Me.uxfndCCEntidad6.MiembroValorSecundario = Nothing
        Me.uxfndCCEntidad6.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndCCEntidad6.Name = "uxfndCCEntidad6"
        Me.uxfndCCEntidad6.NombreCampo = "IdCuentaContableSexta"
        Me.uxfndCCEntidad6.NombreCampoMostrar = "CodigoNombreCuentaContableSexta"
        Me.uxfndCCEntidad6.NombreParametro = "@IdCuentaContableSexta"
        Me.uxfndCCEntidad6.NombreParametroFiltrado = "@CodigoCuentaNombre"
        Me.uxfndCCEntidad6.ProcSelect = "up_cb_CuentasContables_Select"
        Me.uxfndCCEntidad6.Size = New System.Drawing.Size(748, 24)
        Me.uxfndCCEntidad6.TabIndex = 9
        Me.uxfndCCEntidad6.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndCCEntidad6.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfndCCEntidad5
        '
        Me.uxfndCCEntidad5.AnchoListBox = 0
        Me.uxfndCCEntidad5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndCCEntidad5.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCCEntidad5.Buscador = True
        Me.uxfndCCEntidad5.Caracteres = 2
        Me.uxfndCCEntidad5.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.popup
        Me.uxfndCCEntidad5.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndCCEntidad5.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndCCEntidad5.ControlEnlazado = Nothing
        Me.uxfndCCEntidad5.DataTable = Nothing
        Me.uxfndCCEntidad5.Estilo = Recursos.LabelBase.EstiloControl.pequeño
        Me.uxfndCCEntidad5.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.noUsado
        Me.uxfndCCEntidad5.Habilitado = True
        Me.uxfndCCEntidad5.Label.AutoSize = True
        Me.uxfndCCEntidad5.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCCEntidad5.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndCCEntidad5.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndCCEntidad5.Label.Name = "uxlblEtiqueta"
        Me.uxfndCCEntidad5.Label.Size = New System.Drawing.Size(75, 13)
        Me.uxfndCCEntidad5.Label.TabIndex = 0
        Me.uxfndCCEntidad5.Label.Text = "C.C. Entidad 5"
        Me.uxfndCCEntidad5.Location = New System.Drawing.Point(13, 235)
        Me.uxfndCCEntidad5.MargenPanelControles = 70
        Me.uxfndCCEntidad5.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndCCEntidad5.MiembroMostrar = "CodigoCuentaNombre"
        Me.uxfndCCEntidad5.MiembroValor = "IdCuentaContable"
        Me.uxfndCCEntidad5.MiembroValorSecundario = Nothing
        Me.uxfndCCEntidad5.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndCCEntidad5.Name = "uxfndCCEntidad5"
        Me.uxfndCCEntidad5.NombreCampo = "IdCuentaContableQuinta"
        Me.uxfndCCEntidad5.NombreCampoMostrar = "CodigoNombreCuentaContableQuinta"
        Me.uxfndCCEntidad5.NombreParametro = "@IdCuentaContableQuinta"
        Me.uxfndCCEntidad5.NombreParametroFiltrado = "@CodigoCuentaNombre"
        Me.uxfndCCEntidad5.ProcSelect = "up_cb_CuentasContables_Select"
        Me.uxfndCCEntidad5.Size = New System.Drawing.Size(748, 24)
        Me.uxfndCCEntidad5.TabIndex = 8
        Me.uxfndCCEntidad5.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndCCEntidad5.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfndCCEntidad4
        '
        Me.uxfndCCEntidad4.AnchoListBox = 0
        Me.uxfndCCEntidad4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndCCEntidad4.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCCEntidad4.Buscador = True
        Me.uxfndCCEntidad4.Caracteres = 2
        Me.uxfndCCEntidad4.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.popup
        Me.uxfndCCEntidad4.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndCCEntidad4.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndCCEntidad4.ControlEnlazado = Nothing
        Me.uxfndCCEntidad4.DataTable = Nothing
        Me.uxfndCCEntidad4.Estilo = Recursos.LabelBase.EstiloControl.pequeño
        Me.uxfndCCEntidad4.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.noUsado
        Me.uxfndCCEntidad4.Habilitado = True
        Me.uxfndCCEntidad4.Label.AutoSize = True
        Me.uxfndCCEntidad4.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCCEntidad4.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndCCEntidad4.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndCCEntidad4.Label.Name = "uxlblEtiqueta"
        Me.uxfndCCEntidad4.Label.Size = New System.Drawing.Size(75, 13)
        Me.uxfndCCEntidad4.Label.TabIndex = 0
        Me.uxfndCCEntidad4.Label.Text = "C.C. Entidad 4"
        Me.uxfndCCEntidad4.Location = New System.Drawing.Point(13, 208)
        Me.uxfndCCEntidad4.MargenPanelControles = 70
        Me.uxfndCCEntidad4.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndCCEntidad4.MiembroMostrar = "CodigoCuentaNombre"
        Me.uxfndCCEntidad4.MiembroValor = "IdCuentaContable"
        Me.uxfndCCEntidad4.MiembroValorSecundario = Nothing
        Me.uxfndCCEntidad4.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndCCEntidad4.Name = "uxfndCCEntidad4"
        Me.uxfndCCEntidad4.NombreCampo = "IdCuentaContableCuarta"
        Me.uxfndCCEntidad4.NombreCampoMostrar = "CodigoNombreCuentaContableCuarta"
        Me.uxfndCCEntidad4.NombreParametro = "@IdCuentaContableCuarta"
        Me.uxfndCCEntidad4.NombreParametroFiltrado = "@CodigoCuentaNombre"
        Me.uxfndCCEntidad4.ProcSelect = "up_cb_CuentasContables_Select"
        Me.uxfndCCEntidad4.Size = New System.Drawing.Size(748, 24)
        Me.uxfndCCEntidad4.TabIndex = 7
        Me.uxfndCCEntidad4.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndCCEntidad4.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfndCCIngreso
        '
        Me.uxfndCCIngreso.AnchoListBox = 0
        Me.uxfndCCIngreso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndCCIngreso.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCCIngreso.Buscador = True
        Me.uxfndCCIngreso.Caracteres = 2
        Me.uxfndCCIngreso.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.popup
        Me.uxfndCCIngreso.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndCCIngreso.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndCCIngreso.ControlEnlazado = Nothing
        Me.uxfndCCIngreso.DataTable = Nothing
        Me.uxfndCCIngreso.Estilo = Recursos.LabelBase.EstiloControl.pequeño
        Me.uxfndCCIngreso.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.noUsado
        Me.uxfndCCIngreso.Habilitado = True
        Me.uxfndCCIngreso.Label.AutoSize = True
        Me.uxfndCCIngreso.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCCIngreso.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndCCIngreso.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndCCIngreso.Label.Name = "uxlblEtiqueta"
        Me.uxfndCCIngreso.Label.Size = New System.Drawing.Size(65, 13)
        Me.uxfndCCIngreso.Label.TabIndex = 0
        Me.uxfndCCIngreso.Label.Text = "C.C. Ingreso"
        Me.uxfndCCIngreso.Location = New System.Drawing.Point(13, 316)
        Me.uxfndCCIngreso.MargenPanelControles = 70
        Me.uxfndCCIngreso.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndCCIngreso.MiembroMostrar = "CodigoCuentaNombre"
        Me.uxfndCCIngreso.MiembroValor = "IdCuentaContable"
        Me.uxfndCCIngreso.MiembroValorSecundario = Nothing
        Me.uxfndCCIngreso.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndCCIngreso.Name = "uxfndCCIngreso"
        Me.uxfndCCIngreso.NombreCampo = "IdCuentaContableIngreso"
        Me.uxfndCCIngreso.NombreCampoMostrar = "CodigoNombreCuentaContableIngreso"
        Me.uxfndCCIngreso.NombreParametro = "@IdCuentaContableIngreso"
        Me.uxfndCCIngreso.NombreParametroFiltrado = "@CodigoCuentaNombre"
        Me.uxfndCCIngreso.ProcSelect = "up_cb_CuentasContables_Select"
        Me.uxfndCCIngreso.Size = New System.Drawing.Size(748, 24)
        Me.uxfndCCIngreso.TabIndex = 11
        Me.uxfndCCIngreso.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndCCIngreso.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfndCCGasto
        '
        Me.uxfndCCGasto.AnchoListBox = 0
        Me.uxfndCCGasto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndCCGasto.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCCGasto.Buscador = True
        Me.uxfndCCGasto.Caracteres = 2
        Me.uxfndCCGasto.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.popup
        Me.uxfndCCGasto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndCCGasto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndCCGasto.ControlEnlazado = Nothing
        Me.uxfndCCGasto.DataTable = Nothing
        Me.uxfndCCGasto.Estilo = Recursos.LabelBase.EstiloControl.pequeño
        Me.uxfndCCGasto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.noUsado
        Me.uxfndCCGasto.Habilitado = True
        Me.uxfndCCGasto.Label.AutoSize = True
        Me.uxfndCCGasto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCCGasto.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndCCGasto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndCCGasto.Label.Name = "uxlblEtiqueta"
        Me.uxfndCCGasto.Label.Size = New System.Drawing.Size(58, 13)
        Me.uxfndCCGasto.Label.TabIndex = 0
        Me.uxfndCCGasto.Label.Text = "C.C. Gasto"
        Me.uxfndCCGasto.Location = New System.Drawing.Point(13, 289)
        Me.uxfndCCGasto.MargenPanelControles = 70
        Me.uxfndCCGasto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndCCGasto.MiembroMostrar = "CodigoCuentaNombre"
        Me.uxfndCCGasto.MiembroValor = "IdCuentaContable"
        Me.uxfndCCGasto.MiembroValorSecundario = Nothing
        Me.uxfndCCGasto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndCCGasto.Name = "uxfndCCGasto"
        Me.uxfndCCGasto.NombreCampo = "IdCuentaContableGasto"
        Me.uxfndCCGasto.NombreCampoMostrar = "CodigoNombreCuentaContableGasto"
        Me.uxfndCCGasto.NombreParametro = "@IdCuentaContableGasto"
        Me.uxfndCCGasto.NombreParametroFiltrado = "@CodigoCuentaNombre"
        Me.uxfndCCGasto.ProcSelect = "up_cb_CuentasContables_Select"
        Me.uxfndCCGasto.Size = New System.Drawing.Size(748, 24)
        Me.uxfndCCGasto.TabIndex = 10
        Me.uxfndCCGasto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndCCGasto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfndCCEntidad3
        '
        Me.uxfndCCEntidad3.AnchoListBox = 0
        Me.uxfndCCEntidad3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndCCEntidad3.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCCEntidad3.Buscador = True
        Me.uxfndCCEntidad3.Caracteres = 2
        Me.uxfndCCEntidad3.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.popup
        Me.uxfndCCEntidad3.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndCCEntidad3.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndCCEntidad3.ControlEnlazado = Nothing
        Me.uxfndCCEntidad3.DataTable = Nothing
        Me.uxfndCCEntidad3.Estilo = Recursos.LabelBase.EstiloControl.pequeño
        Me.uxfndCCEntidad3.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.noUsado
        Me.uxfndCCEntidad3.Habilitado = True
        Me.uxfndCCEntidad3.Label.AutoSize = True
        Me.uxfndCCEntidad3.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCCEntidad3.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndCCEntidad3.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndCCEntidad3.Label.Name = "uxlblEtiqueta"
        Me.uxfndCCEntidad3.Label.Size = New System.Drawing.Size(75, 13)
        Me.uxfndCCEntidad3.Label.TabIndex = 0
        Me.uxfndCCEntidad3.Label.Text = "C.C. Entidad 3"
        Me.uxfndCCEntidad3.Location = New System.Drawing.Point(13, 181)
        Me.uxfndCCEntidad3.MargenPanelControles = 70
        Me.uxfndCCEntidad3.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndCCEntidad3.MiembroMostrar = "CodigoCuentaNombre"
        Me.uxfndCCEntidad3.MiembroValor = "IdCuentaContable"
        Me.uxfndCCEntidad3.MiembroValorSecundario = Nothing
        Me.uxfndCCEntidad3.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndCCEntidad3.Name = "uxfndCCEntidad3"
        Me.uxfndCCEntidad3.NombreCampo = "IdCuentaContableTercera"
        Me.uxfndCCEntidad3.NombreCampoMostrar = "CodigoNombreCuentaContableTercera"
        Me.uxfndCCEntidad3.NombreParametro = "@IdCuentaContableTercera"
        Me.uxfndCCEntidad3.NombreParametroFiltrado = "@CodigoCuentaNombre"
        Me.uxfndCCEntidad3.ProcSelect = "up_cb_CuentasContables_Select"
        Me.uxfndCCEntidad3.Size = New System.Drawing.Size(748, 24)
        Me.uxfndCCEntidad3.TabIndex = 6
        Me.uxfndCCEntidad3.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndCCEntidad3.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxfndCCEntidad2
        '
        Me.uxfndCCEntidad2.AnchoListBox = 0
        Me.uxfndCCEntidad2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndCCEntidad2.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCCEntidad2.Buscador = True
        Me.uxfndCCEntidad2.Caracteres = 2
        Me.uxfndCCEntidad2.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.popup
        Me.uxfndCCEntidad2.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndCCEntidad2.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndCCEntidad2.ControlEnlazado = Nothing
        Me.uxfndCCEntidad2.DataTable = Nothing
        Me.uxfndCCEntidad2.Estilo = Recursos.LabelBase.EstiloControl.pequeño
        Me.uxfndCCEntidad2.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.noUsado
        Me.uxfndCCEntidad2.Habilitado = True
        Me.uxfndCCEntidad2.Label.AutoSize = True
        Me.uxfndCCEntidad2.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCCEntidad2.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndCCEntidad2.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndCCEntidad2.Label.Name = "uxlblEtiqueta"
        Me.uxfndCCEntidad2.Label.Size = New System.Drawing.Size(75, 13)
        Me.uxfndCCEntidad2.Label.TabIndex = 0
        Me.uxfndCCEntidad2.Label.Text = "C.C. Entidad 2"
        Me.uxfndCCEntidad2.Location = New System.Drawing.Point(13, 154)
        Me.uxfndCCEntidad2.MargenPanelControles = 70
        Me.uxfndCCEntidad2.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndCCEntidad2.MiembroMostrar = "CodigoCuentaNombre"
        Me.uxfndCCEntidad2.MiembroValor = "IdCuentaContable"
        Me.uxfndCCEntidad2.MiembroValorSecundario = Nothing
        Me.uxfndCCEntidad2.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndCCEntidad2.Name = "uxfndCCEntidad2"
        Me.uxfndCCEntidad2.NombreCampo = "IdCuentaContableSegunda"
        Me.uxfndCCEntidad2.NombreCampoMostrar = "CodigoNombreCuentaContableSegunda"
        Me.uxfndCCEntidad2.NombreParametro = "@IdCuentaContableSegunda"
        Me.uxfndCCEntidad2.NombreParametroFiltrado = "@CodigoCuentaNombre"
        Me.uxfndCCEntidad2.ProcSelect = "up_cb_CuentasContables_Select"
        Me.uxfndCCEntidad2.Size = New System.Drawing.Size(748, 24)
        Me.uxfndCCEntidad2.TabIndex = 5
        Me.uxfndCCEntidad2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndCCEntidad2.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxcmbPropietario
        '
        Me.uxcmbPropietario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbPropietario.Estilo = Recursos.LabelBase.EstiloControl.pequeño
        Me.uxcmbPropietario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.noUsado
        Me.uxcmbPropietario.Label.AutoSize = True
        Me.uxcmbPropietario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPropietario.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbPropietario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPropietario.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPropietario.Label.Size = New System.Drawing.Size(43, 13)
        Me.uxcmbPropietario.Label.TabIndex = 0
        Me.uxcmbPropietario.Label.Text = "Entidad"
        Me.uxcmbPropietario.Location = New System.Drawing.Point(13, 100)
        Me.uxcmbPropietario.MargenPanelControles = 70
        Me.uxcmbPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPropietario.MiembroMostrar = ""
        Me.uxcmbPropietario.MiembroValor = ""
        Me.uxcmbPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPropietario.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbPropietario.Name = "uxcmbPropietario"
        Me.uxcmbPropietario.NombreCampo = "IdPropietario"
        Me.uxcmbPropietario.NombreParametro = "@IdPropietario"
        Me.uxcmbPropietario.ProcSelect = ""
        Me.uxcmbPropietario.Size = New System.Drawing.Size(748, 24)
        Me.uxcmbPropietario.TabIndex = 3
        Me.uxcmbPropietario.UsarComboEscribe = True
        '
        'uxcmbTipoPropietario
        '
        Me.uxcmbTipoPropietario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoPropietario.AutoCargarDatos = True
        Me.uxcmbTipoPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoPropietario.Estilo = Recursos.LabelBase.EstiloControl.pequeño
        Me.uxcmbTipoPropietario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.noUsado
        Me.uxcmbTipoPropietario.Label.AutoSize = True
        Me.uxcmbTipoPropietario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipoPropietario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoPropietario.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoPropietario.Label.Size = New System.Drawing.Size(81, 13)
        Me.uxcmbTipoPropietario.Label.TabIndex = 0
        Me.uxcmbTipoPropietario.Label.Text = "Tipo de entidad"
        Me.uxcmbTipoPropietario.Location = New System.Drawing.Point(13, 73)
        Me.uxcmbTipoPropietario.MargenPanelControles = 70
        Me.uxcmbTipoPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoPropietario.MiembroMostrar = "Nombre"
        Me.uxcmbTipoPropietario.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoPropietario.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbTipoPropietario.Name = "uxcmbTipoPropietario"
        Me.uxcmbTipoPropietario.NombreCampo = "IdTipoPropietario"
        Me.uxcmbTipoPropietario.NombreParametro = "@IdTipoPropietario"
        Me.uxcmbTipoPropietario.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@CadenaIdsTipo", System.Data.SqlDbType.VarChar, 3, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1,3"))
        Me.uxcmbTipoPropietario.ProcSelect = "up_cb_TiposPropietarios_Select"
        Me.uxcmbTipoPropietario.Size = New System.Drawing.Size(748, 24)
        Me.uxcmbTipoPropietario.TabIndex = 2
        Me.uxcmbTipoPropietario.UsarComboEscribe = True
        '
        'uxfndCCEntidad1
        '
        Me.uxfndCCEntidad1.AnchoListBox = 0
        Me.uxfndCCEntidad1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndCCEntidad1.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCCEntidad1.Buscador = True
        Me.uxfndCCEntidad1.Caracteres = 2
        Me.uxfndCCEntidad1.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.popup
        Me.uxfndCCEntidad1.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndCCEntidad1.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndCCEntidad1.ControlEnlazado = Nothing
        Me.uxfndCCEntidad1.DataTable = Nothing
        Me.uxfndCCEntidad1.Estilo = Recursos.LabelBase.EstiloControl.pequeño
        Me.uxfndCCEntidad1.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.noUsado
        Me.uxfndCCEntidad1.Habilitado = True
        Me.uxfndCCEntidad1.Label.AutoSize = True
        Me.uxfndCCEntidad1.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndCCEntidad1.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndCCEntidad1.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndCCEntidad1.Label.Name = "uxlblEtiqueta"
        Me.uxfndCCEntidad1.Label.Size = New System.Drawing.Size(75, 13)
        Me.uxfndCCEntidad1.Label.TabIndex = 0
        Me.uxfndCCEntidad1.Label.Text = "C.C. Entidad 1"
        Me.uxfndCCEntidad1.Location = New System.Drawing.Point(13, 127)
        Me.uxfndCCEntidad1.MargenPanelControles = 70
        Me.uxfndCCEntidad1.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndCCEntidad1.MiembroMostrar = "CodigoCuentaNombre"
        Me.uxfndCCEntidad1.MiembroValor = "IdCuentaContable"
        Me.uxfndCCEntidad1.MiembroValorSecundario = Nothing
        Me.uxfndCCEntidad1.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndCCEntidad1.Name = "uxfndCCEntidad1"
        Me.uxfndCCEntidad1.NombreCampo = "IdCuentaContablePrimera"
        Me.uxfndCCEntidad1.NombreCampoMostrar = "CodigoNombreCuentaContablePrimera"
        Me.uxfndCCEntidad1.NombreParametro = "@IdCuentaContablePrimera"
        Me.uxfndCCEntidad1.NombreParametroFiltrado = "@CodigoCuentaNombre"
        Me.uxfndCCEntidad1.ProcSelect = "up_cb_CuentasContables_Select"
        Me.uxfndCCEntidad1.Size = New System.Drawing.Size(748, 24)
        Me.uxfndCCEntidad1.TabIndex = 4
        Me.uxfndCCEntidad1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndCCEntidad1.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxcmbEjercicio
        '
        Me.uxcmbEjercicio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbEjercicio.AutoCargarDatos = True
        Me.uxcmbEjercicio.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEjercicio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbEjercicio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbEjercicio.Estilo = Recursos.LabelBase.EstiloControl.pequeño
        Me.uxcmbEjercicio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.noUsado
        Me.uxcmbEjercicio.Label.AutoSize = True
        Me.uxcmbEjercicio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEjercicio.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbEjercicio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbEjercicio.Label.Name = "uxlblEtiqueta"
        Me.uxcmbEjercicio.Label.Size = New System.Drawing.Size(46, 13)
        Me.uxcmbEjercicio.Label.TabIndex = 0
        Me.uxcmbEjercicio.Label.Text = "Ejercicio"
        Me.uxcmbEjercicio.Location = New System.Drawing.Point(13, 46)
        Me.uxcmbEjercicio.MargenPanelControles = 70
        Me.uxcmbEjercicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbEjercicio.MiembroMostrar = "DescripcionEjercicio"
        Me.uxcmbEjercicio.MiembroValor = "IdEjercicio"
        Me.uxcmbEjercicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbEjercicio.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbEjercicio.Name = "uxcmbEjercicio"
        Me.uxcmbEjercicio.NombreCampo = "IdEjercicio"
        Me.uxcmbEjercicio.NombreParametro = "@IdEjercicio"
        Me.uxcmbEjercicio.ProcSelect = "up_cb_Ejercicios_Select"
        Me.uxcmbEjercicio.Size = New System.Drawing.Size(748, 24)
        Me.uxcmbEjercicio.TabIndex = 1
        Me.uxcmbEjercicio.UsarComboEscribe = True
        '
        'uxcmbSociedad
        '
        Me.uxcmbSociedad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbSociedad.AutoGuardar = False
        Me.uxcmbSociedad.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbSociedad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbSociedad.Estilo = Recursos.LabelBase.EstiloControl.pequeño
        Me.uxcmbSociedad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.noUsado
        Me.uxcmbSociedad.Label.AutoSize = True
        Me.uxcmbSociedad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbSociedad.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbSociedad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbSociedad.Label.Name = "uxlblEtiqueta"
        Me.uxcmbSociedad.Label.Size = New System.Drawing.Size(50, 13)
        Me.uxcmbSociedad.Label.TabIndex = 0
        Me.uxcmbSociedad.Label.Text = "Sociedad"
        Me.uxcmbSociedad.Location = New System.Drawing.Point(13, 19)
        Me.uxcmbSociedad.MargenPanelControles = 70
        Me.uxcmbSociedad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbSociedad.MiembroMostrar = Nothing
        Me.uxcmbSociedad.MiembroValor = Nothing
        Me.uxcmbSociedad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbSociedad.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbSociedad.Name = "uxcmbSociedad"
        Me.uxcmbSociedad.NombreCampo = "IdSociedad"
        Me.uxcmbSociedad.NombreParametro = Nothing
        Me.uxcmbSociedad.ProcSelect = Nothing
        Me.uxcmbSociedad.Size = New System.Drawing.Size(748, 24)
        Me.uxcmbSociedad.TabIndex = 0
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
        'ContabilidadCuentasContablesPropietariosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(792, 416)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ContabilidadCuentasContablesPropietariosModiForm"
        Me.NombreId = "@IdCuentaContablePropietario"
        Me.NombreIdRegistro = "IdCuentaContablePropietario"
        Me.ProcDelete = "up_cb_CuentasContables_Propietarios_Delete"
        Me.ProcInsert = "up_cb_CuentasContables_Propietarios_Insert"
        Me.ProcSelect = "up_cb_CuentasContables_Propietarios_Select"
        Me.ProcUpdate = "up_cb_CuentasContables_Propietarios_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "BlocLapizAsignar16"
        Me.Text = "Asignación de cuentas contables"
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
    Friend WithEvents uxcmbEjercicio As Recursos.LabelCombo
    Friend WithEvents uxcmbSociedad As LabelComboSociedad
    Friend WithEvents uxcmbPropietario As Recursos.LabelCombo
    Friend WithEvents uxcmbTipoPropietario As Recursos.LabelCombo
    Friend WithEvents uxfndCCEntidad1 As Recursos.LabelBuscar
    Friend WithEvents uxfndCCGasto As Recursos.LabelBuscar
    Friend WithEvents uxfndCCEntidad3 As Recursos.LabelBuscar
    Friend WithEvents uxfndCCEntidad2 As Recursos.LabelBuscar
    Friend WithEvents uxfndCCIngreso As Recursos.LabelBuscar
    Friend WithEvents uxfndCCEntidad6 As Recursos.LabelBuscar
    Friend WithEvents uxfndCCEntidad5 As Recursos.LabelBuscar
    Friend WithEvents uxfndCCEntidad4 As Recursos.LabelBuscar
End Class
