<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PersonasContactoModiForm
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
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxPanelDocumento = New Recursos.PanelDocumento()
        Me.uxfndPropietario = New Recursos.LabelBuscar()
        Me.uxcmbPredeterminada = New Recursos.LabelCombo()
        Me.uxtxtTelefono = New Recursos.LabelText()
        Me.uxtxtFax = New Recursos.LabelText()
        Me.uxtxtTelefonoMovil = New Recursos.LabelText()
        Me.uxtxtDepartamento = New Recursos.LabelText()
        Me.uxtxtExtension = New Recursos.LabelText()
        Me.uxPanelDatosPersonales = New Recursos.PanelDatosPersonales()
        Me.uxtxtObservaciones = New Recursos.LabelText()
        Me.uxtxtCargo = New Recursos.LabelText()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.uxPanelDireccion = New Recursos.PanelDireccion()
        Me.uxtxtEmail = New Recursos.LabelText()
        Me.uxcmbTipoPropietario = New Recursos.LabelCombo()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxPanelDocumento)
        Me.uxgbx.Controls.Add(Me.uxfndPropietario)
        Me.uxgbx.Controls.Add(Me.uxcmbPredeterminada)
        Me.uxgbx.Controls.Add(Me.uxtxtTelefono)
        Me.uxgbx.Controls.Add(Me.uxtxtFax)
        Me.uxgbx.Controls.Add(Me.uxtxtTelefonoMovil)
        Me.uxgbx.Controls.Add(Me.uxtxtDepartamento)
        Me.uxgbx.Controls.Add(Me.uxtxtExtension)
        Me.uxgbx.Controls.Add(Me.uxPanelDatosPersonales)
        Me.uxgbx.Controls.Add(Me.uxtxtObservaciones)
        Me.uxgbx.Controls.Add(Me.uxtxtCargo)
        Me.uxgbx.Controls.Add(Me.GroupBox1)
        Me.uxgbx.Controls.Add(Me.uxtxtEmail)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoPropietario)
        Me.uxgbx.Location = New System.Drawing.Point(5, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(576, 542)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del contacto"
        '
        'uxPanelDocumento
        '
        Me.uxPanelDocumento.BackColor = System.Drawing.Color.Transparent
        Me.uxPanelDocumento.IdTipoCif = 29
        Me.uxPanelDocumento.IdTipoDni = 28
        Me.uxPanelDocumento.IdTipoNie = 31
        Me.uxPanelDocumento.IdTipoOtros = 58
        Me.uxPanelDocumento.IdTipoPasaporte = 30
        Me.uxPanelDocumento.IdTipoSinAsignar = 59
        Me.uxPanelDocumento.Location = New System.Drawing.Point(22, 137)
        Me.uxPanelDocumento.Name = "uxPanelDocumento"
        Me.uxPanelDocumento.Size = New System.Drawing.Size(508, 22)
        Me.uxPanelDocumento.TabIndex = 3
        Me.uxPanelDocumento.TipoPersona = Recursos.PanelDocumento.TipoPersonaDocumento.FisicaRepresentante
        '
        'uxfndPropietario
        '
        Me.uxfndPropietario.AnchoListBox = 0
        Me.uxfndPropietario.AutoCargarDatos = True
        Me.uxfndPropietario.AutoGuardar = False
        Me.uxfndPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario.Buscador = True
        Me.uxfndPropietario.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Bajo_demanda
        Me.uxfndPropietario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndPropietario.ControlEnlazado = Nothing
        Me.uxfndPropietario.DataTable = Nothing
        Me.uxfndPropietario.Estilo = Recursos.LabelBase.EstiloControl.Interno
        Me.uxfndPropietario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Interno
        Me.uxfndPropietario.Habilitado = True
        Me.uxfndPropietario.Label.AutoSize = True
        Me.uxfndPropietario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPropietario.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxfndPropietario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndPropietario.Label.Name = "uxlblEtiqueta"
        Me.uxfndPropietario.Label.Size = New System.Drawing.Size(107, 13)
        Me.uxfndPropietario.Label.TabIndex = 0
        Me.uxfndPropietario.Label.Text = "Pertenece al registro"
        Me.uxfndPropietario.Location = New System.Drawing.Point(22, 41)
        Me.uxfndPropietario.MargenPanelControles = 0
        Me.uxfndPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndPropietario.MiembroMostrar = Nothing
        Me.uxfndPropietario.MiembroValor = Nothing
        Me.uxfndPropietario.MiembroValorSecundario = Nothing
        Me.uxfndPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndPropietario.Name = "uxfndPropietario"
        Me.uxfndPropietario.NombreCampo = "IdPropietario"
        Me.uxfndPropietario.NombreCampoMostrar = "Propietario"
        Me.uxfndPropietario.NombreParametro = "@IdPropietario"
        Me.uxfndPropietario.NombreParametroFiltrado = Nothing
        Me.uxfndPropietario.ProcSelect = Nothing
        Me.uxfndPropietario.Size = New System.Drawing.Size(510, 24)
        Me.uxfndPropietario.TabIndex = 1
        Me.uxfndPropietario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndPropietario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxcmbPredeterminada
        '
        Me.uxcmbPredeterminada.AutoGuardar = False
        Me.uxcmbPredeterminada.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPredeterminada.CargarConSiNo = True
        Me.uxcmbPredeterminada.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPredeterminada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbPredeterminada.Estilo = Recursos.LabelBase.EstiloControl.Interno
        Me.uxcmbPredeterminada.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Interno
        Me.uxcmbPredeterminada.FormularioLink = Nothing
        Me.uxcmbPredeterminada.Label.AutoSize = True
        Me.uxcmbPredeterminada.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPredeterminada.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbPredeterminada.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPredeterminada.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPredeterminada.Label.Size = New System.Drawing.Size(50, 13)
        Me.uxcmbPredeterminada.Label.TabIndex = 0
        Me.uxcmbPredeterminada.Label.Text = "Predeter."
        Me.uxcmbPredeterminada.Location = New System.Drawing.Point(22, 511)
        Me.uxcmbPredeterminada.MargenPanelControles = -50
        Me.uxcmbPredeterminada.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPredeterminada.MiembroMostrar = Nothing
        Me.uxcmbPredeterminada.MiembroValor = Nothing
        Me.uxcmbPredeterminada.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPredeterminada.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Enlace
        Me.uxcmbPredeterminada.Name = "uxcmbPredeterminada"
        Me.uxcmbPredeterminada.NombreCampo = "Predeterminada"
        Me.uxcmbPredeterminada.NombreParametro = "@Predeterminada"
        Me.uxcmbPredeterminada.ProcSelect = Nothing
        Me.uxcmbPredeterminada.Size = New System.Drawing.Size(161, 24)
        Me.uxcmbPredeterminada.TabIndex = 13
        '
        'uxtxtTelefono
        '
        Me.uxtxtTelefono.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefono.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtTelefono.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtTelefono.Estilo = Recursos.LabelBase.EstiloControl.Interno
        Me.uxtxtTelefono.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Interno
        Me.uxtxtTelefono.Formato = Nothing
        Me.uxtxtTelefono.Label.AutoSize = True
        Me.uxtxtTelefono.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefono.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtTelefono.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtTelefono.Label.Name = "uxlblEtiqueta"
        Me.uxtxtTelefono.Label.Size = New System.Drawing.Size(49, 13)
        Me.uxtxtTelefono.Label.TabIndex = 0
        Me.uxtxtTelefono.Label.Text = "Teléfono"
        Me.uxtxtTelefono.Location = New System.Drawing.Point(22, 294)
        Me.uxtxtTelefono.MargenPanelControles = -50
        Me.uxtxtTelefono.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtTelefono.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtTelefono.Name = "uxtxtTelefono"
        Me.uxtxtTelefono.NombreCampo = "Telefono"
        Me.uxtxtTelefono.NombreParametro = "@Telefono"
        Me.uxtxtTelefono.Size = New System.Drawing.Size(245, 24)
        Me.uxtxtTelefono.TabIndex = 5
        Me.uxtxtTelefono.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtTelefono.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxtxtFax
        '
        Me.uxtxtFax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtFax.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtFax.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtFax.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtFax.Estilo = Recursos.LabelBase.EstiloControl.Interno
        Me.uxtxtFax.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Interno
        Me.uxtxtFax.Formato = Nothing
        Me.uxtxtFax.Label.AutoSize = True
        Me.uxtxtFax.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtFax.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtFax.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtFax.Label.Name = "uxlblEtiqueta"
        Me.uxtxtFax.Label.Size = New System.Drawing.Size(24, 13)
        Me.uxtxtFax.Label.TabIndex = 0
        Me.uxtxtFax.Label.Text = "Fax"
        Me.uxtxtFax.Location = New System.Drawing.Point(282, 318)
        Me.uxtxtFax.MargenPanelControles = -80
        Me.uxtxtFax.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtFax.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtFax.Name = "uxtxtFax"
        Me.uxtxtFax.NombreCampo = "Fax"
        Me.uxtxtFax.NombreParametro = "@Fax"
        Me.uxtxtFax.Size = New System.Drawing.Size(249, 24)
        Me.uxtxtFax.TabIndex = 8
        Me.uxtxtFax.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtFax.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxtxtTelefonoMovil
        '
        Me.uxtxtTelefonoMovil.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefonoMovil.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtTelefonoMovil.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtTelefonoMovil.Estilo = Recursos.LabelBase.EstiloControl.Interno
        Me.uxtxtTelefonoMovil.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Interno
        Me.uxtxtTelefonoMovil.Formato = Nothing
        Me.uxtxtTelefonoMovil.Label.AutoSize = True
        Me.uxtxtTelefonoMovil.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTelefonoMovil.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtTelefonoMovil.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtTelefonoMovil.Label.Name = "uxlblEtiqueta"
        Me.uxtxtTelefonoMovil.Label.Size = New System.Drawing.Size(45, 13)
        Me.uxtxtTelefonoMovil.Label.TabIndex = 0
        Me.uxtxtTelefonoMovil.Label.Text = "T. Movil"
        Me.uxtxtTelefonoMovil.Location = New System.Drawing.Point(22, 318)
        Me.uxtxtTelefonoMovil.MargenPanelControles = -50
        Me.uxtxtTelefonoMovil.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtTelefonoMovil.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtTelefonoMovil.Name = "uxtxtTelefonoMovil"
        Me.uxtxtTelefonoMovil.NombreCampo = "TelefonoMovil"
        Me.uxtxtTelefonoMovil.NombreParametro = "@TelefonoMovil"
        Me.uxtxtTelefonoMovil.Size = New System.Drawing.Size(245, 24)
        Me.uxtxtTelefonoMovil.TabIndex = 7
        Me.uxtxtTelefonoMovil.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtTelefonoMovil.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxtxtDepartamento
        '
        Me.uxtxtDepartamento.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDepartamento.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDepartamento.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDepartamento.Estilo = Recursos.LabelBase.EstiloControl.Interno
        Me.uxtxtDepartamento.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Interno
        Me.uxtxtDepartamento.Formato = Nothing
        Me.uxtxtDepartamento.Label.AutoSize = True
        Me.uxtxtDepartamento.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDepartamento.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDepartamento.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDepartamento.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDepartamento.Label.Size = New System.Drawing.Size(56, 13)
        Me.uxtxtDepartamento.Label.TabIndex = 0
        Me.uxtxtDepartamento.Label.Text = "Departam."
        Me.uxtxtDepartamento.Location = New System.Drawing.Point(22, 390)
        Me.uxtxtDepartamento.MargenPanelControles = -50
        Me.uxtxtDepartamento.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDepartamento.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDepartamento.Name = "uxtxtDepartamento"
        Me.uxtxtDepartamento.NombreCampo = "Departamento"
        Me.uxtxtDepartamento.NombreParametro = "@Departamento"
        Me.uxtxtDepartamento.Size = New System.Drawing.Size(509, 24)
        Me.uxtxtDepartamento.TabIndex = 11
        Me.uxtxtDepartamento.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDepartamento.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxtxtExtension
        '
        Me.uxtxtExtension.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtExtension.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtExtension.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtExtension.Estilo = Recursos.LabelBase.EstiloControl.Interno
        Me.uxtxtExtension.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Interno
        Me.uxtxtExtension.Formato = Nothing
        Me.uxtxtExtension.Label.AutoSize = True
        Me.uxtxtExtension.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtExtension.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtExtension.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtExtension.Label.Name = "uxlblEtiqueta"
        Me.uxtxtExtension.Label.Size = New System.Drawing.Size(25, 13)
        Me.uxtxtExtension.Label.TabIndex = 0
        Me.uxtxtExtension.Label.Text = "Ext."
        Me.uxtxtExtension.Location = New System.Drawing.Point(282, 294)
        Me.uxtxtExtension.MargenPanelControles = -80
        Me.uxtxtExtension.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtExtension.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtExtension.Name = "uxtxtExtension"
        Me.uxtxtExtension.NombreCampo = "Extension"
        Me.uxtxtExtension.NombreParametro = "@Extension"
        Me.uxtxtExtension.Size = New System.Drawing.Size(249, 24)
        Me.uxtxtExtension.TabIndex = 6
        Me.uxtxtExtension.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtExtension.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxPanelDatosPersonales
        '
        Me.uxPanelDatosPersonales.BackColor = System.Drawing.Color.Transparent
        Me.uxPanelDatosPersonales.Location = New System.Drawing.Point(21, 68)
        Me.uxPanelDatosPersonales.MiembroMostrarSexo = "Nombre"
        Me.uxPanelDatosPersonales.MiembroValorSexo = "IdTipo"
        Me.uxPanelDatosPersonales.Name = "uxPanelDatosPersonales"
        Me.uxPanelDatosPersonales.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.[Int], 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, CType("7", Object)))
        Me.uxPanelDatosPersonales.ProcedimientoSexo = "up_TiposCerrados_Select "
        Me.uxPanelDatosPersonales.Size = New System.Drawing.Size(509, 68)
        Me.uxPanelDatosPersonales.TabIndex = 2
        '
        'uxtxtObservaciones
        '
        Me.uxtxtObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservaciones.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtObservaciones.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtObservaciones.Estilo = Recursos.LabelBase.EstiloControl.Interno
        Me.uxtxtObservaciones.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Interno
        Me.uxtxtObservaciones.Formato = Nothing
        Me.uxtxtObservaciones.Label.AutoSize = True
        Me.uxtxtObservaciones.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtObservaciones.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtObservaciones.Label.Name = "uxlblEtiqueta"
        Me.uxtxtObservaciones.Label.Size = New System.Drawing.Size(56, 13)
        Me.uxtxtObservaciones.Label.TabIndex = 0
        Me.uxtxtObservaciones.Label.Text = "Observac."
        Me.uxtxtObservaciones.Location = New System.Drawing.Point(22, 414)
        Me.uxtxtObservaciones.MargenPanelControles = -50
        Me.uxtxtObservaciones.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtObservaciones.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtObservaciones.Multiline = True
        Me.uxtxtObservaciones.Name = "uxtxtObservaciones"
        Me.uxtxtObservaciones.NombreCampo = "Observaciones"
        Me.uxtxtObservaciones.NombreParametro = "@Observaciones"
        Me.uxtxtObservaciones.Size = New System.Drawing.Size(509, 97)
        Me.uxtxtObservaciones.TabIndex = 12
        Me.uxtxtObservaciones.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtObservaciones.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxtxtCargo
        '
        Me.uxtxtCargo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCargo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCargo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCargo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCargo.Estilo = Recursos.LabelBase.EstiloControl.Interno
        Me.uxtxtCargo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Interno
        Me.uxtxtCargo.Formato = Nothing
        Me.uxtxtCargo.Label.AutoSize = True
        Me.uxtxtCargo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCargo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCargo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCargo.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCargo.Label.Size = New System.Drawing.Size(35, 13)
        Me.uxtxtCargo.Label.TabIndex = 0
        Me.uxtxtCargo.Label.Text = "Cargo"
        Me.uxtxtCargo.Location = New System.Drawing.Point(22, 366)
        Me.uxtxtCargo.MargenPanelControles = -50
        Me.uxtxtCargo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCargo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCargo.Name = "uxtxtCargo"
        Me.uxtxtCargo.NombreCampo = "Cargo"
        Me.uxtxtCargo.NombreParametro = "@Cargo"
        Me.uxtxtCargo.Size = New System.Drawing.Size(509, 24)
        Me.uxtxtCargo.TabIndex = 10
        Me.uxtxtCargo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCargo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.uxPanelDireccion)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 163)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(531, 126)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dirección"
        '
        'uxPanelDireccion
        '
        Me.uxPanelDireccion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxPanelDireccion.BackColor = System.Drawing.Color.Transparent
        Me.uxPanelDireccion.CambiarColorEnFoco = False
        Me.uxPanelDireccion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxPanelDireccion.IdPaisEspana = 1
        Me.uxPanelDireccion.Location = New System.Drawing.Point(6, 20)
        Me.uxPanelDireccion.MargenPanelControles = -49
        Me.uxPanelDireccion.MiembroMostrarPaises = "Nombre"
        Me.uxPanelDireccion.MiembroMostrarProvincias = "Nombre"
        Me.uxPanelDireccion.MiembroValorPaises = "IdPais"
        Me.uxPanelDireccion.MiembroValorProvincias = "IdProvincia"
        Me.uxPanelDireccion.MostrarLongitudLatitud = False
        Me.uxPanelDireccion.MostrarProvinciasCuandoPaisEspana = False
        Me.uxPanelDireccion.Name = "uxPanelDireccion"
        Me.uxPanelDireccion.ProcedimientoPaises = "up_Paises_Select"
        Me.uxPanelDireccion.ProcedimientoProvincias = "up_Provincias_Select"
        Me.uxPanelDireccion.Size = New System.Drawing.Size(509, 92)
        Me.uxPanelDireccion.TabIndex = 0
        '
        'uxtxtEmail
        '
        Me.uxtxtEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtEmail.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtEmail.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtEmail.Estilo = Recursos.LabelBase.EstiloControl.Interno
        Me.uxtxtEmail.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Interno
        Me.uxtxtEmail.Formato = Nothing
        Me.uxtxtEmail.Label.AutoSize = True
        Me.uxtxtEmail.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtEmail.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtEmail.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtEmail.Label.Name = "uxlblEtiqueta"
        Me.uxtxtEmail.Label.Size = New System.Drawing.Size(35, 13)
        Me.uxtxtEmail.Label.TabIndex = 0
        Me.uxtxtEmail.Label.Text = "E-mail"
        Me.uxtxtEmail.Location = New System.Drawing.Point(22, 342)
        Me.uxtxtEmail.MargenPanelControles = -50
        Me.uxtxtEmail.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtEmail.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtEmail.Name = "uxtxtEmail"
        Me.uxtxtEmail.NombreCampo = "Email"
        Me.uxtxtEmail.NombreParametro = "@Email"
        Me.uxtxtEmail.Size = New System.Drawing.Size(509, 24)
        Me.uxtxtEmail.TabIndex = 9
        Me.uxtxtEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtEmail.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Ninguno
        '
        'uxcmbTipoPropietario
        '
        Me.uxcmbTipoPropietario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoPropietario.AutoCargarDatos = True
        Me.uxcmbTipoPropietario.AutoGuardar = False
        Me.uxcmbTipoPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoPropietario.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.uxcmbTipoPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoPropietario.Estilo = Recursos.LabelBase.EstiloControl.Interno
        Me.uxcmbTipoPropietario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Interno
        Me.uxcmbTipoPropietario.FormularioLink = Nothing
        Me.uxcmbTipoPropietario.Label.AutoSize = True
        Me.uxcmbTipoPropietario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoPropietario.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoPropietario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoPropietario.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoPropietario.Label.Size = New System.Drawing.Size(96, 13)
        Me.uxcmbTipoPropietario.Label.TabIndex = 0
        Me.uxcmbTipoPropietario.Label.Text = "Pertenece al menú"
        Me.uxcmbTipoPropietario.Location = New System.Drawing.Point(22, 17)
        Me.uxcmbTipoPropietario.MargenPanelControles = 0
        Me.uxcmbTipoPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoPropietario.MiembroMostrar = "Nombre"
        Me.uxcmbTipoPropietario.MiembroValor = "IdTipoPropietario"
        Me.uxcmbTipoPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoPropietario.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Enlace
        Me.uxcmbTipoPropietario.Name = "uxcmbTipoPropietario"
        Me.uxcmbTipoPropietario.NombreCampo = "IdTipoPropietario"
        Me.uxcmbTipoPropietario.NombreParametro = "@IdTipoPropietario"
        Me.uxcmbTipoPropietario.ProcSelect = "up_PersonasContactoTiposPropietarios_Select"
        Me.uxcmbTipoPropietario.SeleccionarSiempre = True
        Me.uxcmbTipoPropietario.Size = New System.Drawing.Size(509, 24)
        Me.uxcmbTipoPropietario.TabIndex = 0
        Me.uxcmbTipoPropietario.UsarComboEscribe = True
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
        'PersonasContactoModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(587, 576)
        Me.Controls.Add(Me.uxgbx)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "PersonasContactoModiForm"
        Me.NombreId = "@IdPersonaContacto"
        Me.NombreIdRegistro = "IdPersonaContacto"
        Me.ProcDelete = "up_PersonasContacto_Delete"
        Me.ProcInsert = "up_PersonasContacto_Insert"
        Me.ProcSelect = "up_PersonasContacto_Select"
        Me.ProcUpdate = "up_PersonasContacto_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Contacto16"
        Me.Text = "Añadir / modificar persona de contacto"
        ToolTipRow1.Control = Nothing
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Nothing
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtEmail As Recursos.LabelText
    Friend WithEvents uxcmbTipoPropietario As Recursos.LabelCombo
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents uxPanelDireccion As Recursos.PanelDireccion
    Friend WithEvents uxtxtObservaciones As Recursos.LabelText
    Friend WithEvents uxtxtCargo As Recursos.LabelText
    Friend WithEvents uxtxtExtension As Recursos.LabelText
    Friend WithEvents uxPanelDatosPersonales As Recursos.PanelDatosPersonales
    Friend WithEvents uxtxtDepartamento As Recursos.LabelText
    Friend WithEvents uxtxtTelefono As Recursos.LabelText
    Friend WithEvents uxtxtFax As Recursos.LabelText
    Friend WithEvents uxtxtTelefonoMovil As Recursos.LabelText
    Friend WithEvents uxcmbPredeterminada As Recursos.LabelCombo
    Friend WithEvents uxfndPropietario As Recursos.LabelBuscar
    Friend WithEvents uxPanelDocumento As Recursos.PanelDocumento

End Class
