<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EnviosManualesModiForm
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
        Dim ToolTipRow3 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow4 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow5 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow6 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow7 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow8 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxbtnAñadirManual = New System.Windows.Forms.Button
        Me.uxbtnAñadirTipoEnvio = New System.Windows.Forms.Button
        Me.uxbtnEliminarManual = New System.Windows.Forms.Button
        Me.uxbtnEliminarTipoEnvio = New System.Windows.Forms.Button
        Me.uxbtnModificarManual = New System.Windows.Forms.Button
        Me.uxbtnAñadirAutomaticamente = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxgbxDireccionEnvio = New System.Windows.Forms.GroupBox
        Me.uxtxtTelefono = New Recursos.LabelText
        Me.uxtxtNombre = New Recursos.LabelText
        Me.uxcmbPais = New Recursos.LabelCombo
        Me.uxcmbProvincia = New Recursos.LabelCombo
        Me.uxtxtCodigoPais = New Recursos.LabelText
        Me.uxtxtCodigoPostal = New Recursos.LabelText
        Me.uxtxtCodigoPoblacion = New Recursos.LabelText
        Me.uxtxtPoblacion = New Recursos.LabelText
        Me.uxtxtDireccion = New Recursos.LabelText
        Me.uxcmbTipoDireccionEnvio = New Recursos.LabelCombo
        Me.uxgbxTiposEnvio = New System.Windows.Forms.GroupBox
        Me.uxcmbTipoEnvio = New Recursos.LabelCombo
        Me.uxgrdTiposEnvio = New System.Windows.Forms.DataGridView
        Me.uxColumnIdEnvioManualTipoEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdTipoEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxcmbOrdenEnvio = New Recursos.LabelCombo
        Me.uxgbxMateriales = New System.Windows.Forms.GroupBox
        Me.uxnudCantidad = New Recursos.LabelNumeric
        Me.uxfndManual = New Recursos.LabelBuscar
        Me.uxgrdManuales = New System.Windows.Forms.DataGridView
        Me.uxColumnIdEnvioManualesLinea = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdEnvioManuales = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdManual = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnManual = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxtxtObservacionesReclamacion = New Recursos.LabelText
        Me.uxtxtObservacionesEntrega = New Recursos.LabelText
        Me.uxcmbReclamacionPendiente = New Recursos.LabelCombo
        Me.uxpckFechaReclamacion = New Recursos.LabelDate
        Me.uxpckFechaEntrega = New Recursos.LabelDate
        Me.uxfndContratoFormacion = New Recursos.LabelBuscar
        Me.uxpckFechaExpedicion = New Recursos.LabelDate
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.uxgbxDireccionEnvio.SuspendLayout()
        Me.uxgbxTiposEnvio.SuspendLayout()
        CType(Me.uxgrdTiposEnvio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbxMateriales.SuspendLayout()
        CType(Me.uxgrdManuales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(877, 672)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(943, 672)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxbtnAñadirManual
        '
        Me.uxbtnAñadirManual.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirManual.Location = New System.Drawing.Point(836, 23)
        Me.uxbtnAñadirManual.Name = "uxbtnAñadirManual"
        Me.uxbtnAñadirManual.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnAñadirManual.TabIndex = 2
        Me.uxbtnAñadirManual.Tag = "Anadir16"
        Me.uxbtnAñadirManual.UseVisualStyleBackColor = True
        '
        'uxbtnAñadirTipoEnvio
        '
        Me.uxbtnAñadirTipoEnvio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirTipoEnvio.Location = New System.Drawing.Point(394, 28)
        Me.uxbtnAñadirTipoEnvio.Name = "uxbtnAñadirTipoEnvio"
        Me.uxbtnAñadirTipoEnvio.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnAñadirTipoEnvio.TabIndex = 12
        Me.uxbtnAñadirTipoEnvio.Tag = "Anadir16"
        Me.uxbtnAñadirTipoEnvio.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarManual
        '
        Me.uxbtnEliminarManual.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarManual.Location = New System.Drawing.Point(908, 23)
        Me.uxbtnEliminarManual.Name = "uxbtnEliminarManual"
        Me.uxbtnEliminarManual.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnEliminarManual.TabIndex = 4
        Me.uxbtnEliminarManual.Tag = "CheckNo16"
        Me.uxbtnEliminarManual.UseVisualStyleBackColor = True
        '
        'uxbtnEliminarTipoEnvio
        '
        Me.uxbtnEliminarTipoEnvio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminarTipoEnvio.Location = New System.Drawing.Point(394, 58)
        Me.uxbtnEliminarTipoEnvio.Name = "uxbtnEliminarTipoEnvio"
        Me.uxbtnEliminarTipoEnvio.Size = New System.Drawing.Size(24, 24)
        Me.uxbtnEliminarTipoEnvio.TabIndex = 13
        Me.uxbtnEliminarTipoEnvio.Tag = "CheckNo16"
        Me.uxbtnEliminarTipoEnvio.UseVisualStyleBackColor = True
        '
        'uxbtnModificarManual
        '
        Me.uxbtnModificarManual.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnModificarManual.Location = New System.Drawing.Point(872, 23)
        Me.uxbtnModificarManual.Name = "uxbtnModificarManual"
        Me.uxbtnModificarManual.Size = New System.Drawing.Size(32, 28)
        Me.uxbtnModificarManual.TabIndex = 3
        Me.uxbtnModificarManual.Tag = "Modificar16"
        Me.uxbtnModificarManual.UseVisualStyleBackColor = True
        '
        'uxbtnAñadirAutomaticamente
        '
        Me.uxbtnAñadirAutomaticamente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadirAutomaticamente.Location = New System.Drawing.Point(714, 23)
        Me.uxbtnAñadirAutomaticamente.Name = "uxbtnAñadirAutomaticamente"
        Me.uxbtnAñadirAutomaticamente.Size = New System.Drawing.Size(110, 28)
        Me.uxbtnAñadirAutomaticamente.TabIndex = 6
        Me.uxbtnAñadirAutomaticamente.Tag = "Refrescar16"
        Me.uxbtnAñadirAutomaticamente.Text = "Añadir autom."
        Me.uxbtnAñadirAutomaticamente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.uxbtnAñadirAutomaticamente.UseVisualStyleBackColor = True
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxgbxDireccionEnvio)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoDireccionEnvio)
        Me.uxgbx.Controls.Add(Me.uxgbxTiposEnvio)
        Me.uxgbx.Controls.Add(Me.uxcmbOrdenEnvio)
        Me.uxgbx.Controls.Add(Me.uxgbxMateriales)
        Me.uxgbx.Controls.Add(Me.uxtxtObservacionesReclamacion)
        Me.uxgbx.Controls.Add(Me.uxtxtObservacionesEntrega)
        Me.uxgbx.Controls.Add(Me.uxcmbReclamacionPendiente)
        Me.uxgbx.Controls.Add(Me.uxpckFechaReclamacion)
        Me.uxgbx.Controls.Add(Me.uxpckFechaEntrega)
        Me.uxgbx.Controls.Add(Me.uxfndContratoFormacion)
        Me.uxgbx.Controls.Add(Me.uxpckFechaExpedicion)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(997, 662)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del envío de material"
        '
        'uxgbxDireccionEnvio
        '
        Me.uxgbxDireccionEnvio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxDireccionEnvio.Controls.Add(Me.uxtxtTelefono)
        Me.uxgbxDireccionEnvio.Controls.Add(Me.uxtxtNombre)
        Me.uxgbxDireccionEnvio.Controls.Add(Me.uxcmbPais)
        Me.uxgbxDireccionEnvio.Controls.Add(Me.uxcmbProvincia)
        Me.uxgbxDireccionEnvio.Controls.Add(Me.uxtxtCodigoPais)
        Me.uxgbxDireccionEnvio.Controls.Add(Me.uxtxtCodigoPostal)
        Me.uxgbxDireccionEnvio.Controls.Add(Me.uxtxtCodigoPoblacion)
        Me.uxgbxDireccionEnvio.Controls.Add(Me.uxtxtPoblacion)
        Me.uxgbxDireccionEnvio.Controls.Add(Me.uxtxtDireccion)
        Me.uxgbxDireccionEnvio.Location = New System.Drawing.Point(489, 78)
        Me.uxgbxDireccionEnvio.Name = "uxgbxDireccionEnvio"
        Me.uxgbxDireccionEnvio.Size = New System.Drawing.Size(501, 157)
        Me.uxgbxDireccionEnvio.TabIndex = 17
        Me.uxgbxDireccionEnvio.TabStop = False
        Me.uxgbxDireccionEnvio.Text = "Dirección de envío"
        '
        'uxtxtTelefono
        '
        Me.uxtxtTelefono.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtTelefono.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefono.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtTelefono.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtTelefono.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtTelefono.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mayuscula
        Me.uxtxtTelefono.Formato = Nothing
        Me.uxtxtTelefono.Label.AutoSize = True
        Me.uxtxtTelefono.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefono.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtTelefono.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtTelefono.Label.Name = "uxlblFiltro"
        Me.uxtxtTelefono.Label.Size = New System.Drawing.Size(49, 13)
        Me.uxtxtTelefono.Label.TabIndex = 0
        Me.uxtxtTelefono.Label.Text = "Teléfono"
        Me.uxtxtTelefono.Location = New System.Drawing.Point(335, 51)
        Me.uxtxtTelefono.MargenPanelControles = -60
        Me.uxtxtTelefono.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtTelefono.MaxLength = 50
        Me.uxtxtTelefono.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtTelefono.Name = "uxtxtTelefono"
        Me.uxtxtTelefono.NombreCampo = "TelefonoEnvio"
        Me.uxtxtTelefono.NombreParametro = "@TelefonoEnvio"
        Me.uxtxtTelefono.Size = New System.Drawing.Size(146, 24)
        Me.uxtxtTelefono.TabIndex = 9
        Me.uxtxtTelefono.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtTelefono.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Telefono
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mayuscula
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblFiltro"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(19, 26)
        Me.uxtxtNombre.MargenPanelControles = -55
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MaxLength = 50
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "NombreEnvio"
        Me.uxtxtNombre.NombreParametro = "@NombreEnvio"
        Me.uxtxtNombre.Size = New System.Drawing.Size(462, 24)
        Me.uxtxtNombre.TabIndex = 7
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
        '
        'uxcmbPais
        '
        Me.uxcmbPais.AnadirElementoSinAsignar = True
        Me.uxcmbPais.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbPais.AutoCargarDatos = True
        Me.uxcmbPais.AutoGuardar = False
        Me.uxcmbPais.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPais.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPais.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbPais.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbPais.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mayuscula
        Me.uxcmbPais.FormularioLink = Nothing
        Me.uxcmbPais.Label.AutoSize = True
        Me.uxcmbPais.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPais.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbPais.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPais.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPais.Label.Size = New System.Drawing.Size(29, 13)
        Me.uxcmbPais.Label.TabIndex = 0
        Me.uxcmbPais.Label.Text = "País"
        Me.uxcmbPais.Location = New System.Drawing.Point(19, 123)
        Me.uxcmbPais.MargenPanelControles = -55
        Me.uxcmbPais.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPais.MiembroMostrar = "Nombre"
        Me.uxcmbPais.MiembroValor = "IdPais"
        Me.uxcmbPais.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPais.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.TextoSelecionadoValorAnterior
        Me.uxcmbPais.Name = "uxcmbPais"
        Me.uxcmbPais.NombreCampo = "PaisEnvio"
        Me.uxcmbPais.NombreParametro = "@PaisEnvio"
        Me.uxcmbPais.ProcSelect = "up_cf_Paises_Select"
        Me.uxcmbPais.Size = New System.Drawing.Size(298, 24)
        Me.uxcmbPais.TabIndex = 5
        Me.uxcmbPais.UsarComboEscribe = True
        '
        'uxcmbProvincia
        '
        Me.uxcmbProvincia.AnadirElementoSinAsignar = True
        Me.uxcmbProvincia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbProvincia.AutoCargarDatos = True
        Me.uxcmbProvincia.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbProvincia.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbProvincia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbProvincia.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbProvincia.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mayuscula
        Me.uxcmbProvincia.FormularioLink = Nothing
        Me.uxcmbProvincia.Label.AutoSize = True
        Me.uxcmbProvincia.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbProvincia.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbProvincia.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbProvincia.Label.Name = "uxlblEtiqueta"
        Me.uxcmbProvincia.Label.Size = New System.Drawing.Size(51, 13)
        Me.uxcmbProvincia.Label.TabIndex = 0
        Me.uxcmbProvincia.Label.Text = "Provincia"
        Me.uxcmbProvincia.Location = New System.Drawing.Point(19, 99)
        Me.uxcmbProvincia.MargenPanelControles = -55
        Me.uxcmbProvincia.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbProvincia.MiembroMostrar = "Nombre"
        Me.uxcmbProvincia.MiembroValor = "IdProvincia"
        Me.uxcmbProvincia.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbProvincia.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.TextoSelecionadoElementoActual
        Me.uxcmbProvincia.Name = "uxcmbProvincia"
        Me.uxcmbProvincia.NombreCampo = "IdProvinciaEnvio"
        Me.uxcmbProvincia.NombreParametro = "@IdProvinciaEnvio"
        Me.uxcmbProvincia.ProcSelect = "up_cf_Provincias_Select"
        Me.uxcmbProvincia.Size = New System.Drawing.Size(462, 24)
        Me.uxcmbProvincia.TabIndex = 4
        Me.uxcmbProvincia.UsarComboEscribe = True
        '
        'uxtxtCodigoPais
        '
        Me.uxtxtCodigoPais.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCodigoPais.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoPais.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoPais.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoPais.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtCodigoPais.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mayuscula
        Me.uxtxtCodigoPais.Formato = Nothing
        Me.uxtxtCodigoPais.Label.AutoSize = True
        Me.uxtxtCodigoPais.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoPais.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoPais.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoPais.Label.Name = "uxlblFiltro"
        Me.uxtxtCodigoPais.Label.Size = New System.Drawing.Size(53, 13)
        Me.uxtxtCodigoPais.Label.TabIndex = 0
        Me.uxtxtCodigoPais.Label.Text = "Cód. país"
        Me.uxtxtCodigoPais.Location = New System.Drawing.Point(325, 123)
        Me.uxtxtCodigoPais.MargenPanelControles = -40
        Me.uxtxtCodigoPais.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoPais.MaxLength = 50
        Me.uxtxtCodigoPais.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoPais.Name = "uxtxtCodigoPais"
        Me.uxtxtCodigoPais.NombreCampo = "CodigoPaisEnvio"
        Me.uxtxtCodigoPais.NombreParametro = "@CodigoPaisEnvio"
        Me.uxtxtCodigoPais.Size = New System.Drawing.Size(155, 24)
        Me.uxtxtCodigoPais.TabIndex = 6
        Me.uxtxtCodigoPais.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoPais.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
        '
        'uxtxtCodigoPostal
        '
        Me.uxtxtCodigoPostal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCodigoPostal.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoPostal.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoPostal.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoPostal.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtCodigoPostal.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mayuscula
        Me.uxtxtCodigoPostal.Formato = Nothing
        Me.uxtxtCodigoPostal.Label.AutoSize = True
        Me.uxtxtCodigoPostal.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoPostal.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoPostal.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoPostal.Label.Name = "uxlblFiltro"
        Me.uxtxtCodigoPostal.Label.Size = New System.Drawing.Size(30, 13)
        Me.uxtxtCodigoPostal.Label.TabIndex = 0
        Me.uxtxtCodigoPostal.Label.Text = "C. P."
        Me.uxtxtCodigoPostal.Location = New System.Drawing.Point(356, 75)
        Me.uxtxtCodigoPostal.MargenPanelControles = -80
        Me.uxtxtCodigoPostal.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoPostal.MaxLength = 50
        Me.uxtxtCodigoPostal.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoPostal.Name = "uxtxtCodigoPostal"
        Me.uxtxtCodigoPostal.NombreCampo = "CodigoPostalEnvio"
        Me.uxtxtCodigoPostal.NombreParametro = "@CodigoPostalEnvio"
        Me.uxtxtCodigoPostal.Size = New System.Drawing.Size(124, 24)
        Me.uxtxtCodigoPostal.TabIndex = 3
        Me.uxtxtCodigoPostal.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoPostal.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
        '
        'uxtxtCodigoPoblacion
        '
        Me.uxtxtCodigoPoblacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCodigoPoblacion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoPoblacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigoPoblacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigoPoblacion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtCodigoPoblacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mayuscula
        Me.uxtxtCodigoPoblacion.Formato = Nothing
        Me.uxtxtCodigoPoblacion.Label.AutoSize = True
        Me.uxtxtCodigoPoblacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigoPoblacion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigoPoblacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigoPoblacion.Label.Name = "uxlblFiltro"
        Me.uxtxtCodigoPoblacion.Label.Size = New System.Drawing.Size(78, 13)
        Me.uxtxtCodigoPoblacion.Label.TabIndex = 0
        Me.uxtxtCodigoPoblacion.Label.Text = "Cod. población"
        Me.uxtxtCodigoPoblacion.Location = New System.Drawing.Point(226, 75)
        Me.uxtxtCodigoPoblacion.MargenPanelControles = -30
        Me.uxtxtCodigoPoblacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigoPoblacion.MaxLength = 50
        Me.uxtxtCodigoPoblacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigoPoblacion.Name = "uxtxtCodigoPoblacion"
        Me.uxtxtCodigoPoblacion.NombreCampo = "CodigoPoblacionEnvio"
        Me.uxtxtCodigoPoblacion.NombreParametro = "@CodigoPoblacionEnvio"
        Me.uxtxtCodigoPoblacion.Size = New System.Drawing.Size(124, 24)
        Me.uxtxtCodigoPoblacion.TabIndex = 2
        Me.uxtxtCodigoPoblacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigoPoblacion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
        '
        'uxtxtPoblacion
        '
        Me.uxtxtPoblacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtPoblacion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPoblacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtPoblacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtPoblacion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtPoblacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mayuscula
        Me.uxtxtPoblacion.Formato = Nothing
        Me.uxtxtPoblacion.Label.AutoSize = True
        Me.uxtxtPoblacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPoblacion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtPoblacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtPoblacion.Label.Name = "uxlblFiltro"
        Me.uxtxtPoblacion.Label.Size = New System.Drawing.Size(54, 13)
        Me.uxtxtPoblacion.Label.TabIndex = 0
        Me.uxtxtPoblacion.Label.Text = "Población"
        Me.uxtxtPoblacion.Location = New System.Drawing.Point(19, 75)
        Me.uxtxtPoblacion.MargenPanelControles = -55
        Me.uxtxtPoblacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtPoblacion.MaxLength = 50
        Me.uxtxtPoblacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtPoblacion.Name = "uxtxtPoblacion"
        Me.uxtxtPoblacion.NombreCampo = "PoblacionEnvio"
        Me.uxtxtPoblacion.NombreParametro = "@PoblacionEnvio"
        Me.uxtxtPoblacion.Size = New System.Drawing.Size(189, 24)
        Me.uxtxtPoblacion.TabIndex = 1
        Me.uxtxtPoblacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtPoblacion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
        '
        'uxtxtDireccion
        '
        Me.uxtxtDireccion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDireccion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDireccion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDireccion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDireccion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtDireccion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mayuscula
        Me.uxtxtDireccion.Formato = Nothing
        Me.uxtxtDireccion.Label.AutoSize = True
        Me.uxtxtDireccion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDireccion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDireccion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDireccion.Label.Name = "uxlblFiltro"
        Me.uxtxtDireccion.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxtxtDireccion.Label.TabIndex = 0
        Me.uxtxtDireccion.Label.Text = "Dirección"
        Me.uxtxtDireccion.Location = New System.Drawing.Point(19, 51)
        Me.uxtxtDireccion.MargenPanelControles = -55
        Me.uxtxtDireccion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDireccion.MaxLength = 50
        Me.uxtxtDireccion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDireccion.Name = "uxtxtDireccion"
        Me.uxtxtDireccion.NombreCampo = "DireccionEnvio"
        Me.uxtxtDireccion.NombreParametro = "@DireccionEnvio"
        Me.uxtxtDireccion.Size = New System.Drawing.Size(299, 24)
        Me.uxtxtDireccion.TabIndex = 0
        Me.uxtxtDireccion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDireccion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
        '
        'uxcmbTipoDireccionEnvio
        '
        Me.uxcmbTipoDireccionEnvio.AnadirElementoSinAsignar = True
        Me.uxcmbTipoDireccionEnvio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoDireccionEnvio.AutoCargarDatos = True
        Me.uxcmbTipoDireccionEnvio.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoDireccionEnvio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoDireccionEnvio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoDireccionEnvio.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoDireccionEnvio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mayuscula
        Me.uxcmbTipoDireccionEnvio.FormularioLink = Nothing
        Me.uxcmbTipoDireccionEnvio.Label.AutoSize = True
        Me.uxcmbTipoDireccionEnvio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoDireccionEnvio.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoDireccionEnvio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoDireccionEnvio.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoDireccionEnvio.Label.Size = New System.Drawing.Size(94, 13)
        Me.uxcmbTipoDireccionEnvio.Label.TabIndex = 0
        Me.uxcmbTipoDireccionEnvio.Label.Text = "Tipo direcc. envío"
        Me.uxcmbTipoDireccionEnvio.Location = New System.Drawing.Point(720, 51)
        Me.uxcmbTipoDireccionEnvio.MargenPanelControles = -20
        Me.uxcmbTipoDireccionEnvio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoDireccionEnvio.MiembroMostrar = "Nombre"
        Me.uxcmbTipoDireccionEnvio.MiembroValor = "IdTipo"
        Me.uxcmbTipoDireccionEnvio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoDireccionEnvio.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.TextoSelecionadoElementoActual
        Me.uxcmbTipoDireccionEnvio.Name = "uxcmbTipoDireccionEnvio"
        Me.uxcmbTipoDireccionEnvio.NombreCampo = "IdTipoDireccionEnvio"
        Me.uxcmbTipoDireccionEnvio.NombreParametro = "@IdTipoDireccionEnvio"
        Me.uxcmbTipoDireccionEnvio.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "31"))
        Me.uxcmbTipoDireccionEnvio.ProcSelect = "up_cf_Tipos_Select"
        Me.uxcmbTipoDireccionEnvio.Size = New System.Drawing.Size(250, 24)
        Me.uxcmbTipoDireccionEnvio.TabIndex = 16
        '
        'uxgbxTiposEnvio
        '
        Me.uxgbxTiposEnvio.Controls.Add(Me.uxcmbTipoEnvio)
        Me.uxgbxTiposEnvio.Controls.Add(Me.uxbtnAñadirTipoEnvio)
        Me.uxgbxTiposEnvio.Controls.Add(Me.uxbtnEliminarTipoEnvio)
        Me.uxgbxTiposEnvio.Controls.Add(Me.uxgrdTiposEnvio)
        Me.uxgbxTiposEnvio.Location = New System.Drawing.Point(26, 78)
        Me.uxgbxTiposEnvio.Name = "uxgbxTiposEnvio"
        Me.uxgbxTiposEnvio.Size = New System.Drawing.Size(432, 153)
        Me.uxgbxTiposEnvio.TabIndex = 15
        Me.uxgbxTiposEnvio.TabStop = False
        Me.uxgbxTiposEnvio.Text = "Tipos de envío"
        '
        'uxcmbTipoEnvio
        '
        Me.uxcmbTipoEnvio.AnadirElementoSinAsignar = True
        Me.uxcmbTipoEnvio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoEnvio.AutoCargarDatos = True
        Me.uxcmbTipoEnvio.AutoCubrir = False
        Me.uxcmbTipoEnvio.AutoGuardar = False
        Me.uxcmbTipoEnvio.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoEnvio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoEnvio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoEnvio.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoEnvio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mayuscula
        Me.uxcmbTipoEnvio.FormularioLink = Nothing
        Me.uxcmbTipoEnvio.Label.AutoSize = True
        Me.uxcmbTipoEnvio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoEnvio.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbTipoEnvio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoEnvio.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoEnvio.Label.Size = New System.Drawing.Size(56, 13)
        Me.uxcmbTipoEnvio.Label.TabIndex = 0
        Me.uxcmbTipoEnvio.Label.Text = "Tipo envío"
        Me.uxcmbTipoEnvio.Location = New System.Drawing.Point(22, 23)
        Me.uxcmbTipoEnvio.MargenPanelControles = -30
        Me.uxcmbTipoEnvio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoEnvio.MiembroMostrar = "Nombre"
        Me.uxcmbTipoEnvio.MiembroValor = "IdTipo"
        Me.uxcmbTipoEnvio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoEnvio.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.TextoSelecionadoElementoActual
        Me.uxcmbTipoEnvio.Name = "uxcmbTipoEnvio"
        Me.uxcmbTipoEnvio.NombreCampo = Nothing
        Me.uxcmbTipoEnvio.NombreParametro = Nothing
        Me.uxcmbTipoEnvio.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "23"))
        Me.uxcmbTipoEnvio.ProcSelect = "up_cf_Tipos_Select"
        Me.uxcmbTipoEnvio.SeleccionarSiempre = True
        Me.uxcmbTipoEnvio.Size = New System.Drawing.Size(366, 24)
        Me.uxcmbTipoEnvio.TabIndex = 11
        Me.uxcmbTipoEnvio.UsarComboEscribe = True
        '
        'uxgrdTiposEnvio
        '
        Me.uxgrdTiposEnvio.AllowUserToAddRows = False
        Me.uxgrdTiposEnvio.AllowUserToDeleteRows = False
        Me.uxgrdTiposEnvio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdTiposEnvio.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdTiposEnvio.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdTiposEnvio.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdEnvioManualTipoEnvio, Me.uxColumnIdTipoEnvio, Me.uxColumnTipoEnvio})
        Me.uxgrdTiposEnvio.Location = New System.Drawing.Point(22, 48)
        Me.uxgrdTiposEnvio.Name = "uxgrdTiposEnvio"
        Me.uxgrdTiposEnvio.RowHeadersWidth = 23
        Me.uxgrdTiposEnvio.Size = New System.Drawing.Size(366, 99)
        Me.uxgrdTiposEnvio.TabIndex = 14
        '
        'uxColumnIdEnvioManualTipoEnvio
        '
        Me.uxColumnIdEnvioManualTipoEnvio.DataPropertyName = "IdEnvioManualTipoEnvio"
        Me.uxColumnIdEnvioManualTipoEnvio.HeaderText = "IdEnvioManualTipoEnvio"
        Me.uxColumnIdEnvioManualTipoEnvio.Name = "uxColumnIdEnvioManualTipoEnvio"
        Me.uxColumnIdEnvioManualTipoEnvio.Visible = False
        '
        'uxColumnIdTipoEnvio
        '
        Me.uxColumnIdTipoEnvio.DataPropertyName = "IdTipoEnvio"
        Me.uxColumnIdTipoEnvio.HeaderText = "IdTipoEnvio"
        Me.uxColumnIdTipoEnvio.Name = "uxColumnIdTipoEnvio"
        Me.uxColumnIdTipoEnvio.ReadOnly = True
        Me.uxColumnIdTipoEnvio.Visible = False
        '
        'uxColumnTipoEnvio
        '
        Me.uxColumnTipoEnvio.DataPropertyName = "TipoEnvio"
        Me.uxColumnTipoEnvio.HeaderText = "Tipo de envío"
        Me.uxColumnTipoEnvio.Name = "uxColumnTipoEnvio"
        Me.uxColumnTipoEnvio.ReadOnly = True
        '
        'uxcmbOrdenEnvio
        '
        Me.uxcmbOrdenEnvio.AnadirElementoSinAsignar = True
        Me.uxcmbOrdenEnvio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbOrdenEnvio.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbOrdenEnvio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbOrdenEnvio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbOrdenEnvio.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbOrdenEnvio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mayuscula
        Me.uxcmbOrdenEnvio.FormularioLink = Nothing
        Me.uxcmbOrdenEnvio.Label.AutoSize = True
        Me.uxcmbOrdenEnvio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbOrdenEnvio.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbOrdenEnvio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbOrdenEnvio.Label.Name = "uxlblFiltro"
        Me.uxcmbOrdenEnvio.Label.Size = New System.Drawing.Size(82, 13)
        Me.uxcmbOrdenEnvio.Label.TabIndex = 0
        Me.uxcmbOrdenEnvio.Label.Text = "Órden de envío"
        Me.uxcmbOrdenEnvio.Location = New System.Drawing.Point(26, 51)
        Me.uxcmbOrdenEnvio.MargenPanelControles = -20
        Me.uxcmbOrdenEnvio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbOrdenEnvio.MiembroMostrar = "DescripcionOrdenEnvio"
        Me.uxcmbOrdenEnvio.MiembroValor = "IdContratoFormacionOrdenEnvioMaterial"
        Me.uxcmbOrdenEnvio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbOrdenEnvio.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.TextoSelecionadoElementoActual
        Me.uxcmbOrdenEnvio.Name = "uxcmbOrdenEnvio"
        Me.uxcmbOrdenEnvio.NombreCampo = "IdContratoFormacionOrdenEnvioMaterial"
        Me.uxcmbOrdenEnvio.NombreParametro = "@IdContratoFormacionOrdenEnvioMaterial"
        Me.uxcmbOrdenEnvio.ProcSelect = "up_cf_ContratosFormacionOrdenEnvioMateriales_Select"
        Me.uxcmbOrdenEnvio.Size = New System.Drawing.Size(432, 24)
        Me.uxcmbOrdenEnvio.TabIndex = 1
        Me.uxcmbOrdenEnvio.UsarComboEscribe = True
        '
        'uxgbxMateriales
        '
        Me.uxgbxMateriales.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxMateriales.Controls.Add(Me.uxbtnAñadirAutomaticamente)
        Me.uxgbxMateriales.Controls.Add(Me.uxnudCantidad)
        Me.uxgbxMateriales.Controls.Add(Me.uxfndManual)
        Me.uxgbxMateriales.Controls.Add(Me.uxbtnEliminarManual)
        Me.uxgbxMateriales.Controls.Add(Me.uxbtnAñadirManual)
        Me.uxgbxMateriales.Controls.Add(Me.uxbtnModificarManual)
        Me.uxgbxMateriales.Controls.Add(Me.uxgrdManuales)
        Me.uxgbxMateriales.Location = New System.Drawing.Point(26, 237)
        Me.uxgbxMateriales.Name = "uxgbxMateriales"
        Me.uxgbxMateriales.Size = New System.Drawing.Size(964, 201)
        Me.uxgbxMateriales.TabIndex = 5
        Me.uxgbxMateriales.TabStop = False
        Me.uxgbxMateriales.Text = "Materiales expedidos"
        '
        'uxnudCantidad
        '
        Me.uxnudCantidad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxnudCantidad.AutoCubrir = False
        Me.uxnudCantidad.AutoGuardar = False
        Me.uxnudCantidad.BackColor = System.Drawing.Color.Transparent
        Me.uxnudCantidad.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxnudCantidad.DecimalPlaces = 0
        Me.uxnudCantidad.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxnudCantidad.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mayuscula
        Me.uxnudCantidad.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.uxnudCantidad.Label.AutoSize = True
        Me.uxnudCantidad.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxnudCantidad.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxnudCantidad.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxnudCantidad.Label.Name = "uxlblEtiqueta"
        Me.uxnudCantidad.Label.Size = New System.Drawing.Size(49, 13)
        Me.uxnudCantidad.Label.TabIndex = 0
        Me.uxnudCantidad.Label.Text = "Cantidad"
        Me.uxnudCantidad.Location = New System.Drawing.Point(575, 23)
        Me.uxnudCantidad.MargenPanelControles = -60
        Me.uxnudCantidad.Margin = New System.Windows.Forms.Padding(0)
        Me.uxnudCantidad.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.uxnudCantidad.Minimum = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.uxnudCantidad.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxnudCantidad.Name = "uxnudCantidad"
        Me.uxnudCantidad.NombreCampo = "Cantidad"
        Me.uxnudCantidad.NombreParametro = "@Cantidad"
        Me.uxnudCantidad.Size = New System.Drawing.Size(128, 24)
        Me.uxnudCantidad.TabIndex = 1
        Me.uxnudCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxnudCantidad.ThousandsSeparator = False
        Me.uxnudCantidad.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        '
        'uxfndManual
        '
        Me.uxfndManual.AnchoListBox = 0
        Me.uxfndManual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndManual.AutoCargarDatos = True
        Me.uxfndManual.AutoCubrir = False
        Me.uxfndManual.AutoGuardar = False
        Me.uxfndManual.BackColor = System.Drawing.Color.Transparent
        Me.uxfndManual.Buscador = True
        Me.uxfndManual.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.AlComponente
        Me.uxfndManual.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndManual.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndManual.ControlEnlazado = Nothing
        Me.uxfndManual.DataTable = Nothing
        Me.uxfndManual.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndManual.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mayuscula
        Me.uxfndManual.Habilitado = True
        Me.uxfndManual.IgnorarAcentos = False
        Me.uxfndManual.Label.AutoSize = True
        Me.uxfndManual.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndManual.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndManual.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndManual.Label.Name = "uxlblFiltro"
        Me.uxfndManual.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxfndManual.Label.TabIndex = 0
        Me.uxfndManual.Label.Text = "Material"
        Me.uxfndManual.Location = New System.Drawing.Point(17, 24)
        Me.uxfndManual.MargenPanelControles = -65
        Me.uxfndManual.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndManual.MiembroFiltrar = Nothing
        Me.uxfndManual.MiembroMostrar = "NumeroNombre"
        Me.uxfndManual.MiembroValor = "IdManual"
        Me.uxfndManual.MiembroValorSecundario = Nothing
        Me.uxfndManual.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndManual.Name = "uxfndManual"
        Me.uxfndManual.NombreCampo = ""
        Me.uxfndManual.NombreCampoMostrar = ""
        Me.uxfndManual.NombreParametro = ""
        Me.uxfndManual.NombreParametroFiltrado = "@NumeroNombre"
        Me.uxfndManual.ProcSelect = "up_fx_Manuales_Select"
        Me.uxfndManual.Size = New System.Drawing.Size(539, 24)
        Me.uxfndManual.TabIndex = 0
        Me.uxfndManual.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndManual.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
        '
        'uxgrdManuales
        '
        Me.uxgrdManuales.AllowUserToAddRows = False
        Me.uxgrdManuales.AllowUserToDeleteRows = False
        Me.uxgrdManuales.AllowUserToResizeRows = False
        Me.uxgrdManuales.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdManuales.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdManuales.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdManuales.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdManuales.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdEnvioManualesLinea, Me.uxColumnIdEnvioManuales, Me.uxColumnIdManual, Me.uxColumnManual, Me.uxColumnCantidad})
        Me.uxgrdManuales.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdManuales.Location = New System.Drawing.Point(18, 52)
        Me.uxgrdManuales.Name = "uxgrdManuales"
        Me.uxgrdManuales.ReadOnly = True
        Me.uxgrdManuales.Size = New System.Drawing.Size(922, 130)
        Me.uxgrdManuales.TabIndex = 5
        '
        'uxColumnIdEnvioManualesLinea
        '
        Me.uxColumnIdEnvioManualesLinea.DataPropertyName = "IdEnvioManualesLinea"
        Me.uxColumnIdEnvioManualesLinea.HeaderText = "IdEnvioManualesLinea"
        Me.uxColumnIdEnvioManualesLinea.Name = "uxColumnIdEnvioManualesLinea"
        Me.uxColumnIdEnvioManualesLinea.ReadOnly = True
        Me.uxColumnIdEnvioManualesLinea.Visible = False
        '
        'uxColumnIdEnvioManuales
        '
        Me.uxColumnIdEnvioManuales.DataPropertyName = "IdEnvioManuales"
        Me.uxColumnIdEnvioManuales.HeaderText = "IdEnvioManuales"
        Me.uxColumnIdEnvioManuales.Name = "uxColumnIdEnvioManuales"
        Me.uxColumnIdEnvioManuales.ReadOnly = True
        Me.uxColumnIdEnvioManuales.Visible = False
        '
        'uxColumnIdManual
        '
        Me.uxColumnIdManual.DataPropertyName = "IdManual"
        Me.uxColumnIdManual.HeaderText = "IdManual"
        Me.uxColumnIdManual.Name = "uxColumnIdManual"
        Me.uxColumnIdManual.ReadOnly = True
        Me.uxColumnIdManual.Visible = False
        '
        'uxColumnManual
        '
        Me.uxColumnManual.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnManual.DataPropertyName = "Manual"
        Me.uxColumnManual.HeaderText = "Material"
        Me.uxColumnManual.Name = "uxColumnManual"
        Me.uxColumnManual.ReadOnly = True
        Me.uxColumnManual.Width = 550
        '
        'uxColumnCantidad
        '
        Me.uxColumnCantidad.DataPropertyName = "Cantidad"
        Me.uxColumnCantidad.HeaderText = "Cantidad"
        Me.uxColumnCantidad.Name = "uxColumnCantidad"
        Me.uxColumnCantidad.ReadOnly = True
        '
        'uxtxtObservacionesReclamacion
        '
        Me.uxtxtObservacionesReclamacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservacionesReclamacion.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservacionesReclamacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtObservacionesReclamacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtObservacionesReclamacion.Estilo = Recursos.LabelBase.EstiloControl.Multilinea
        Me.uxtxtObservacionesReclamacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mayuscula
        Me.uxtxtObservacionesReclamacion.Formato = Nothing
        Me.uxtxtObservacionesReclamacion.Label.AutoSize = True
        Me.uxtxtObservacionesReclamacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservacionesReclamacion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtObservacionesReclamacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtObservacionesReclamacion.Label.Name = "uxlblEtiqueta"
        Me.uxtxtObservacionesReclamacion.Label.Size = New System.Drawing.Size(138, 13)
        Me.uxtxtObservacionesReclamacion.Label.TabIndex = 0
        Me.uxtxtObservacionesReclamacion.Label.Text = "Observaciones reclamación"
        Me.uxtxtObservacionesReclamacion.Location = New System.Drawing.Point(26, 571)
        Me.uxtxtObservacionesReclamacion.MargenPanelControles = -49
        Me.uxtxtObservacionesReclamacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtObservacionesReclamacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtObservacionesReclamacion.Multiline = True
        Me.uxtxtObservacionesReclamacion.Name = "uxtxtObservacionesReclamacion"
        Me.uxtxtObservacionesReclamacion.NombreCampo = "ObservacionesReclamacion"
        Me.uxtxtObservacionesReclamacion.NombreParametro = "@ObservacionesReclamacion"
        Me.uxtxtObservacionesReclamacion.Size = New System.Drawing.Size(964, 72)
        Me.uxtxtObservacionesReclamacion.TabIndex = 10
        Me.uxtxtObservacionesReclamacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtObservacionesReclamacion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
        '
        'uxtxtObservacionesEntrega
        '
        Me.uxtxtObservacionesEntrega.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservacionesEntrega.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservacionesEntrega.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtObservacionesEntrega.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtObservacionesEntrega.Estilo = Recursos.LabelBase.EstiloControl.Multilinea
        Me.uxtxtObservacionesEntrega.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mayuscula
        Me.uxtxtObservacionesEntrega.Formato = Nothing
        Me.uxtxtObservacionesEntrega.Label.AutoSize = True
        Me.uxtxtObservacionesEntrega.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservacionesEntrega.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtObservacionesEntrega.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtObservacionesEntrega.Label.Name = "uxlblEtiqueta"
        Me.uxtxtObservacionesEntrega.Label.Size = New System.Drawing.Size(117, 13)
        Me.uxtxtObservacionesEntrega.Label.TabIndex = 0
        Me.uxtxtObservacionesEntrega.Label.Text = "Observaciones entrega"
        Me.uxtxtObservacionesEntrega.Location = New System.Drawing.Point(26, 465)
        Me.uxtxtObservacionesEntrega.MargenPanelControles = 20
        Me.uxtxtObservacionesEntrega.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtObservacionesEntrega.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtObservacionesEntrega.Multiline = True
        Me.uxtxtObservacionesEntrega.Name = "uxtxtObservacionesEntrega"
        Me.uxtxtObservacionesEntrega.NombreCampo = "ObservacionesEntrega"
        Me.uxtxtObservacionesEntrega.NombreParametro = "@ObservacionesEntrega"
        Me.uxtxtObservacionesEntrega.Size = New System.Drawing.Size(964, 72)
        Me.uxtxtObservacionesEntrega.TabIndex = 7
        Me.uxtxtObservacionesEntrega.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtObservacionesEntrega.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
        '
        'uxcmbReclamacionPendiente
        '
        Me.uxcmbReclamacionPendiente.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxcmbReclamacionPendiente.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbReclamacionPendiente.CargarConSiNo = True
        Me.uxcmbReclamacionPendiente.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbReclamacionPendiente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbReclamacionPendiente.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbReclamacionPendiente.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mayuscula
        Me.uxcmbReclamacionPendiente.FormularioLink = Nothing
        Me.uxcmbReclamacionPendiente.Label.AutoSize = True
        Me.uxcmbReclamacionPendiente.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbReclamacionPendiente.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbReclamacionPendiente.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbReclamacionPendiente.Label.Name = "uxlblEtiqueta"
        Me.uxcmbReclamacionPendiente.Label.Size = New System.Drawing.Size(119, 13)
        Me.uxcmbReclamacionPendiente.Label.TabIndex = 0
        Me.uxcmbReclamacionPendiente.Label.Text = "Reclamación pendiente"
        Me.uxcmbReclamacionPendiente.Location = New System.Drawing.Point(239, 547)
        Me.uxcmbReclamacionPendiente.MargenPanelControles = 20
        Me.uxcmbReclamacionPendiente.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbReclamacionPendiente.MiembroMostrar = Nothing
        Me.uxcmbReclamacionPendiente.MiembroValor = Nothing
        Me.uxcmbReclamacionPendiente.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbReclamacionPendiente.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.TextoSelecionadoElementoActual
        Me.uxcmbReclamacionPendiente.Name = "uxcmbReclamacionPendiente"
        Me.uxcmbReclamacionPendiente.NombreCampo = "ReclamacionPendiente"
        Me.uxcmbReclamacionPendiente.NombreParametro = "@ReclamacionPendiente"
        Me.uxcmbReclamacionPendiente.ProcSelect = Nothing
        Me.uxcmbReclamacionPendiente.Size = New System.Drawing.Size(181, 24)
        Me.uxcmbReclamacionPendiente.TabIndex = 9
        '
        'uxpckFechaReclamacion
        '
        Me.uxpckFechaReclamacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxpckFechaReclamacion.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaReclamacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaReclamacion.DateChecked = False
        Me.uxpckFechaReclamacion.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Hoy
        Me.uxpckFechaReclamacion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckFechaReclamacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mayuscula
        Me.uxpckFechaReclamacion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaReclamacion.Label.AutoSize = True
        Me.uxpckFechaReclamacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaReclamacion.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFechaReclamacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaReclamacion.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaReclamacion.Label.Size = New System.Drawing.Size(95, 13)
        Me.uxpckFechaReclamacion.Label.TabIndex = 0
        Me.uxpckFechaReclamacion.Label.Text = "Fecha reclamación"
        Me.uxpckFechaReclamacion.Location = New System.Drawing.Point(26, 547)
        Me.uxpckFechaReclamacion.MargenPanelControles = 0
        Me.uxpckFechaReclamacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaReclamacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaReclamacion.Name = "uxpckFechaReclamacion"
        Me.uxpckFechaReclamacion.NombreCampo = "FechaReclamacion"
        Me.uxpckFechaReclamacion.NombreParametro = "@FechaReclamacion"
        Me.uxpckFechaReclamacion.Size = New System.Drawing.Size(205, 24)
        Me.uxpckFechaReclamacion.TabIndex = 8
        '
        'uxpckFechaEntrega
        '
        Me.uxpckFechaEntrega.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxpckFechaEntrega.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaEntrega.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaEntrega.DateChecked = False
        Me.uxpckFechaEntrega.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Hoy
        Me.uxpckFechaEntrega.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckFechaEntrega.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mayuscula
        Me.uxpckFechaEntrega.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaEntrega.Label.AutoSize = True
        Me.uxpckFechaEntrega.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaEntrega.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFechaEntrega.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaEntrega.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaEntrega.Label.Size = New System.Drawing.Size(77, 13)
        Me.uxpckFechaEntrega.Label.TabIndex = 0
        Me.uxpckFechaEntrega.Label.Text = "Fecha entrega"
        Me.uxpckFechaEntrega.Location = New System.Drawing.Point(26, 441)
        Me.uxpckFechaEntrega.MargenPanelControles = 0
        Me.uxpckFechaEntrega.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaEntrega.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaEntrega.Name = "uxpckFechaEntrega"
        Me.uxpckFechaEntrega.NombreCampo = "FechaEntrega"
        Me.uxpckFechaEntrega.NombreParametro = "@FechaEntrega"
        Me.uxpckFechaEntrega.Size = New System.Drawing.Size(205, 24)
        Me.uxpckFechaEntrega.TabIndex = 6
        '
        'uxfndContratoFormacion
        '
        Me.uxfndContratoFormacion.AnchoListBox = 0
        Me.uxfndContratoFormacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndContratoFormacion.AutoCargarDatos = True
        Me.uxfndContratoFormacion.BackColor = System.Drawing.Color.Transparent
        Me.uxfndContratoFormacion.Buscador = True
        Me.uxfndContratoFormacion.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.AlComponente
        Me.uxfndContratoFormacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndContratoFormacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndContratoFormacion.ControlEnlazado = Nothing
        Me.uxfndContratoFormacion.DataTable = Nothing
        Me.uxfndContratoFormacion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxfndContratoFormacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mayuscula
        Me.uxfndContratoFormacion.Habilitado = True
        Me.uxfndContratoFormacion.IgnorarAcentos = False
        Me.uxfndContratoFormacion.Label.AutoSize = True
        Me.uxfndContratoFormacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndContratoFormacion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndContratoFormacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndContratoFormacion.Label.Name = "uxlblFiltro"
        Me.uxfndContratoFormacion.Label.Size = New System.Drawing.Size(47, 13)
        Me.uxfndContratoFormacion.Label.TabIndex = 0
        Me.uxfndContratoFormacion.Label.Text = "Contrato"
        Me.uxfndContratoFormacion.Location = New System.Drawing.Point(26, 27)
        Me.uxfndContratoFormacion.MargenPanelControles = -20
        Me.uxfndContratoFormacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndContratoFormacion.MiembroFiltrar = Nothing
        Me.uxfndContratoFormacion.MiembroMostrar = "DenominacionContratoFormacion"
        Me.uxfndContratoFormacion.MiembroValor = "IdContratoFormacion"
        Me.uxfndContratoFormacion.MiembroValorSecundario = Nothing
        Me.uxfndContratoFormacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndContratoFormacion.Name = "uxfndContratoFormacion"
        Me.uxfndContratoFormacion.NombreCampo = "IdContratoFormacion"
        Me.uxfndContratoFormacion.NombreCampoMostrar = "DenominacionContratoFormacion"
        Me.uxfndContratoFormacion.NombreParametro = "@IdContratoFormacion"
        Me.uxfndContratoFormacion.NombreParametroFiltrado = "@DenominacionContratoFormacion"
        Me.uxfndContratoFormacion.ProcSelect = "up_cf_ContratosFormacion_Select_Corto"
        Me.uxfndContratoFormacion.Size = New System.Drawing.Size(432, 24)
        Me.uxfndContratoFormacion.TabIndex = 0
        Me.uxfndContratoFormacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndContratoFormacion.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
        '
        'uxpckFechaExpedicion
        '
        Me.uxpckFechaExpedicion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpckFechaExpedicion.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaExpedicion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaExpedicion.DateChecked = False
        Me.uxpckFechaExpedicion.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Hoy
        Me.uxpckFechaExpedicion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckFechaExpedicion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Mayuscula
        Me.uxpckFechaExpedicion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaExpedicion.Label.AutoSize = True
        Me.uxpckFechaExpedicion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaExpedicion.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFechaExpedicion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaExpedicion.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaExpedicion.Label.Size = New System.Drawing.Size(90, 13)
        Me.uxpckFechaExpedicion.Label.TabIndex = 0
        Me.uxpckFechaExpedicion.Label.Text = "Fecha expedición"
        Me.uxpckFechaExpedicion.Location = New System.Drawing.Point(489, 51)
        Me.uxpckFechaExpedicion.MargenPanelControles = -20
        Me.uxpckFechaExpedicion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaExpedicion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaExpedicion.Name = "uxpckFechaExpedicion"
        Me.uxpckFechaExpedicion.NombreCampo = "FechaExpedicion"
        Me.uxpckFechaExpedicion.NombreParametro = "@FechaExpedicion"
        Me.uxpckFechaExpedicion.Size = New System.Drawing.Size(187, 24)
        Me.uxpckFechaExpedicion.TabIndex = 3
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(186, 186)
        '
        'EnviosManualesModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "EnviosManualesModiForm"
        Me.NombreId = "@IdEnvioManuales"
        Me.NombreIdRegistro = "IdEnvioManuales"
        Me.ProcDelete = "up_cf_EnviosManuales_Delete"
        Me.ProcInsert = "up_cf_EnviosManuales_Insert"
        Me.ProcSelect = "up_cf_EnviosManuales_Select"
        Me.ProcUpdate = "up_cf_EnviosManuales_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Pedido16"
        Me.Text = "Añadir / modificar envío de materiales"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        ToolTipRow3.Control = Me.uxbtnAñadirManual
        ToolTipRow3.Texto = "Añadir manual"
        ToolTipRow4.Control = Me.uxbtnAñadirTipoEnvio
        ToolTipRow4.Texto = "Añadir tipo de envío"
        ToolTipRow5.Control = Me.uxbtnEliminarManual
        ToolTipRow5.Texto = "Eliminar manual"
        ToolTipRow6.Control = Me.uxbtnEliminarTipoEnvio
        ToolTipRow6.Texto = "Eliminar tipo de envío"
        ToolTipRow7.Control = Me.uxbtnModificarManual
        ToolTipRow7.Texto = "Modificar manual"
        ToolTipRow8.Control = Me.uxbtnAñadirAutomaticamente
        ToolTipRow8.Texto = "Añadir automaticamente los materiales según los tipos de envío, borrando " & _
            "los existentes."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.ToolTipColeccion.Add(ToolTipRow3)
        Me.ToolTipColeccion.Add(ToolTipRow4)
        Me.ToolTipColeccion.Add(ToolTipRow5)
        Me.ToolTipColeccion.Add(ToolTipRow6)
        Me.ToolTipColeccion.Add(ToolTipRow7)
        Me.ToolTipColeccion.Add(ToolTipRow8)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbxDireccionEnvio.ResumeLayout(False)
        Me.uxgbxTiposEnvio.ResumeLayout(False)
        CType(Me.uxgrdTiposEnvio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxMateriales.ResumeLayout(False)
        CType(Me.uxgrdManuales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxfndContratoFormacion As Recursos.LabelBuscar
    Friend WithEvents uxpckFechaExpedicion As Recursos.LabelDate
    Friend WithEvents uxpckFechaEntrega As Recursos.LabelDate
    Friend WithEvents uxpckFechaReclamacion As Recursos.LabelDate
    Friend WithEvents uxcmbReclamacionPendiente As Recursos.LabelCombo
    Friend WithEvents uxtxtObservacionesReclamacion As Recursos.LabelText
    Friend WithEvents uxtxtObservacionesEntrega As Recursos.LabelText
    Friend WithEvents uxgbxMateriales As System.Windows.Forms.GroupBox
    Friend WithEvents uxnudCantidad As Recursos.LabelNumeric
    Friend WithEvents uxfndManual As Recursos.LabelBuscar
    Friend WithEvents uxbtnEliminarManual As System.Windows.Forms.Button
    Friend WithEvents uxbtnAñadirManual As System.Windows.Forms.Button
    Friend WithEvents uxbtnModificarManual As System.Windows.Forms.Button
    Friend WithEvents uxgrdManuales As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnIdEnvioManualesLinea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdEnvioManuales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdManual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnManual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxcmbOrdenEnvio As Recursos.LabelCombo
    Friend WithEvents uxgbxTiposEnvio As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbTipoEnvio As Recursos.LabelCombo
    Friend WithEvents uxbtnAñadirTipoEnvio As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminarTipoEnvio As System.Windows.Forms.Button
    Friend WithEvents uxgrdTiposEnvio As System.Windows.Forms.DataGridView
    Friend WithEvents uxcmbTipoDireccionEnvio As Recursos.LabelCombo
    Friend WithEvents uxgbxDireccionEnvio As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbPais As Recursos.LabelCombo
    Friend WithEvents uxcmbProvincia As Recursos.LabelCombo
    Friend WithEvents uxtxtCodigoPais As Recursos.LabelText
    Friend WithEvents uxtxtCodigoPostal As Recursos.LabelText
    Friend WithEvents uxtxtCodigoPoblacion As Recursos.LabelText
    Friend WithEvents uxtxtPoblacion As Recursos.LabelText
    Friend WithEvents uxtxtDireccion As Recursos.LabelText
    Friend WithEvents uxbtnAñadirAutomaticamente As System.Windows.Forms.Button
    Friend WithEvents uxColumnIdEnvioManualTipoEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxtxtTelefono As Recursos.LabelText
End Class
