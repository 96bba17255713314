Partial Public Class AvisosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

#Region " Código generado por el Diseñador de GalvaraApp "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim CustomTableRow1 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow2 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow3 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim CustomTableRow4 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        '
        'uxcmbListaDestinatariosEsSQL
        '
        Me.uxcmbListaDestinatariosEsSQL.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.None
        Me.uxcmbListaDestinatariosEsSQL.Name = "uxcmbListaDestinatariosEsSQL"
        Me.uxcmbListaDestinatariosEsSQL.NombreCampo = "ListaDestinatariosEsSQL"
        Me.uxcmbListaDestinatariosEsSQL.NombreParametro = "@ListaDestinatariosEsSQL"
        Me.uxcmbListaDestinatariosEsSQL.ProcSelect = ""
        Me.uxcmbListaDestinatariosEsSQL.SeleccionarSiempre = True
        Me.uxcmbListaDestinatariosEsSQL.Size = New System.Drawing.Size(81, 41)
        Me.uxcmbListaDestinatariosEsSQL.TabIndex = 3
        Me.uxcmbListaDestinatariosEsSQL.UsarCustomTable = True
        '
        'uxcmbTextoEsSQL
        '
        Me.uxcmbTextoEsSQL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTextoEsSQL.AutoCubrir = False
        Me.uxcmbTextoEsSQL.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTextoEsSQL.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow1.Nombre = "Manual"
        CustomTableRow1.Valor = 0
        CustomTableRow2.Nombre = "Automático"
        CustomTableRow2.Valor = 1
        Me.uxcmbTextoEsSQL.CustomTable.Add(CustomTableRow1)
        Me.uxcmbTextoEsSQL.CustomTable.Add(CustomTableRow2)
        Me.uxcmbTextoEsSQL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbTextoEsSQL.Enabled = False
        Me.uxcmbTextoEsSQL.Estilo = Recursos.LabelBase.EstiloControl.Llave
        Me.uxcmbTextoEsSQL.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTextoEsSQL.Label.AutoSize = True
        Me.uxcmbTextoEsSQL.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTextoEsSQL.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTextoEsSQL.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTextoEsSQL.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTextoEsSQL.Label.Size = New System.Drawing.Size(34, 13)
        Me.uxcmbTextoEsSQL.Label.TabIndex = 0
        Me.uxcmbTextoEsSQL.Label.Text = "Texto"
        Me.uxcmbTextoEsSQL.Location = New System.Drawing.Point(3, 493)
        Me.uxcmbTextoEsSQL.MargenPanelControles = -35
        Me.uxcmbTextoEsSQL.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTextoEsSQL.MiembroMostrar = ""
        Me.uxcmbTextoEsSQL.MiembroValor = ""
        Me.uxcmbTextoEsSQL.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTextoEsSQL.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.None
        Me.uxcmbTextoEsSQL.Name = "uxcmbTextoEsSQL"
        Me.uxcmbTextoEsSQL.NombreCampo = "TextoEsSQL"
        Me.uxcmbTextoEsSQL.NombreParametro = "@TextoEsSQL"
        Me.uxcmbTextoEsSQL.ProcSelect = ""
        Me.uxcmbTextoEsSQL.SeleccionarSiempre = True
        Me.uxcmbTextoEsSQL.Size = New System.Drawing.Size(81, 41)
        Me.uxcmbTextoEsSQL.TabIndex = 12
        Me.uxcmbTextoEsSQL.UsarCustomTable = True
        '
        'uxcmbAsuntoEsSQL
        '
        Me.uxcmbAsuntoEsSQL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxcmbAsuntoEsSQL.AutoCubrir = False
        Me.uxcmbAsuntoEsSQL.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAsuntoEsSQL.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow3.Nombre = "Manual"
        CustomTableRow3.Valor = 0
        CustomTableRow4.Nombre = "Automático"
        CustomTableRow4.Valor = 1
        Me.uxcmbAsuntoEsSQL.CustomTable.Add(CustomTableRow3)
        Me.uxcmbAsuntoEsSQL.CustomTable.Add(CustomTableRow4)
        Me.uxcmbAsuntoEsSQL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbAsuntoEsSQL.Enabled = False
        Me.uxcmbAsuntoEsSQL.Estilo = Recursos.LabelBase.EstiloControl.Dato
        Me.uxcmbAsuntoEsSQL.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbAsuntoEsSQL.Label.AutoSize = True
        Me.uxcmbAsuntoEsSQL.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAsuntoEsSQL.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbAsuntoEsSQL.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbAsuntoEsSQL.Label.Name = "uxlblEtiqueta"
        Me.uxcmbAsuntoEsSQL.Label.Size = New System.Drawing.Size(40, 13)
        Me.uxcmbAsuntoEsSQL.Label.TabIndex = 0
        Me.uxcmbAsuntoEsSQL.Label.Text = "Asunto"
        Me.uxcmbAsuntoEsSQL.Location = New System.Drawing.Point(3, 469)
        Me.uxcmbAsuntoEsSQL.MargenPanelControles = -26
        Me.uxcmbAsuntoEsSQL.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbAsuntoEsSQL.MiembroMostrar = ""
        Me.uxcmbAsuntoEsSQL.MiembroValor = ""
        Me.uxcmbAsuntoEsSQL.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbAsuntoEsSQL.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.None
        Me.uxcmbAsuntoEsSQL.Name = "uxcmbAsuntoEsSQL"
        Me.uxcmbAsuntoEsSQL.NombreCampo = "AsuntoEsSQL"
        Me.uxcmbAsuntoEsSQL.NombreParametro = "@AsuntoEsSQL"
        Me.uxcmbAsuntoEsSQL.ProcSelect = ""
        Me.uxcmbAsuntoEsSQL.SeleccionarSiempre = True
        Me.uxcmbAsuntoEsSQL.Size = New System.Drawing.Size(169, 24)
        Me.uxcmbAsuntoEsSQL.TabIndex = 10
        Me.uxcmbAsuntoEsSQL.UsarCustomTable = True
        '
        'uxtxtAsunto
        '
        Me.uxtxtAsunto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtAsunto.AutoCubrir = False
        Me.uxtxtAsunto.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtAsunto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtAsunto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtAsunto.Estilo = Recursos.LabelBase.EstiloControl.Dato
        Me.uxtxtAsunto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtAsunto.Formato = Nothing
        Me.uxtxtAsunto.Label.AutoSize = True
        Me.uxtxtAsunto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtAsunto.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtAsunto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtAsunto.Label.Name = "uxlblEtiqueta"
        Me.uxtxtAsunto.Label.Size = New System.Drawing.Size(10, 13)
        Me.uxtxtAsunto.Label.TabIndex = 0
        Me.uxtxtAsunto.Label.Text = " "
        Me.uxtxtAsunto.Location = New System.Drawing.Point(175, 469)
        Me.uxtxtAsunto.MargenPanelControles = -110
        Me.uxtxtAsunto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtAsunto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtAsunto.Name = "uxtxtAsunto"
        Me.uxtxtAsunto.NombreCampo = "Asunto"
        Me.uxtxtAsunto.NombreParametro = "@Asunto"
        Me.uxtxtAsunto.Size = New System.Drawing.Size(315, 24)
        Me.uxtxtAsunto.TabIndex = 11
        Me.uxtxtAsunto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtAsunto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
        '
        'uxcmbIdTipoEnvio
        '
        Me.uxcmbIdTipoEnvio.AutoCargarDatos = True
        Me.uxcmbIdTipoEnvio.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIdTipoEnvio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbIdTipoEnvio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbIdTipoEnvio.Estilo = Recursos.LabelBase.EstiloControl.Dato
        Me.uxcmbIdTipoEnvio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbIdTipoEnvio.Label.AutoSize = True
        Me.uxcmbIdTipoEnvio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIdTipoEnvio.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbIdTipoEnvio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbIdTipoEnvio.Label.Name = "uxlblEtiqueta"
        Me.uxcmbIdTipoEnvio.Label.Size = New System.Drawing.Size(74, 13)
        Me.uxcmbIdTipoEnvio.Label.TabIndex = 0
        Me.uxcmbIdTipoEnvio.Label.Text = "Tipo de envío"
        Me.uxcmbIdTipoEnvio.Location = New System.Drawing.Point(3, 17)
        Me.uxcmbIdTipoEnvio.MargenPanelControles = -26
        Me.uxcmbIdTipoEnvio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbIdTipoEnvio.MiembroMostrar = "Nombre"
        Me.uxcmbIdTipoEnvio.MiembroValor = "IdTipo"
        Me.uxcmbIdTipoEnvio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbIdTipoEnvio.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.None
        Me.uxcmbIdTipoEnvio.Name = "uxcmbIdTipoEnvio"
        Me.uxcmbIdTipoEnvio.NombreCampo = "IdTipoEnvio"
        Me.uxcmbIdTipoEnvio.NombreParametro = "@IdTipoEnvio"
        Me.uxcmbIdTipoEnvio.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "2"))
        Me.uxcmbIdTipoEnvio.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@PermiteSubtipo", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxcmbIdTipoEnvio.ProcSelect = "up_av_TiposCerrados_Select"
        Me.uxcmbIdTipoEnvio.SeleccionarSiempre = True
        Me.uxcmbIdTipoEnvio.Size = New System.Drawing.Size(193, 24)
        Me.uxcmbIdTipoEnvio.TabIndex = 0
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.Dato
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(3, 41)
        Me.uxtxtNombre.MargenPanelControles = -26
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MaxLength = 300
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(487, 24)
        Me.uxtxtNombre.TabIndex = 1
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
        Me.uxtxtNombre.UtilizarCorrectorOrtografico = True
        '
        'uxlblNumeroCaracteres
        '
        Me.uxlblNumeroCaracteres.Location = New System.Drawing.Point(3, 537)
        Me.uxlblNumeroCaracteres.Name = "uxlblNumeroCaracteres"
        Me.uxlblNumeroCaracteres.Size = New System.Drawing.Size(85, 13)
        Me.uxlblNumeroCaracteres.TabIndex = 21
        Me.uxlblNumeroCaracteres.Text = "0"
        Me.uxlblNumeroCaracteres.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.uxlblNumeroCaracteres.Visible = False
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
        'uxgbxConfiguracion
        '
        Me.uxgbxConfiguracion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxConfiguracion.Controls.Add(Me.uxcmbEnviarAlFinal)
        Me.uxgbxConfiguracion.Controls.Add(Me.uxfndIdProveedorServicio)
        Me.uxgbxConfiguracion.Controls.Add(Me.uxfndIdRemitente)
        Me.uxgbxConfiguracion.Controls.Add(Me.uxfndIdFondo)
        Me.uxgbxConfiguracion.Controls.Add(Me.uxfndIdTipoAviso)
        Me.uxgbxConfiguracion.Location = New System.Drawing.Point(533, 262)
        Me.uxgbxConfiguracion.Name = "uxgbxConfiguracion"
        Me.uxgbxConfiguracion.Size = New System.Drawing.Size(478, 141)
        Me.uxgbxConfiguracion.TabIndex = 2
        Me.uxgbxConfiguracion.TabStop = False
        Me.uxgbxConfiguracion.Text = "Configuración"
        '
        'uxfndIdProveedorServicio
        '
        Me.uxfndIdProveedorServicio.AnchoListBox = 0
        Me.uxfndIdProveedorServicio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndIdProveedorServicio.AutoCargarDatos = True
        Me.uxfndIdProveedorServicio.AutoCubrir = False
        Me.uxfndIdProveedorServicio.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdProveedorServicio.Buscador = True
        Me.uxfndIdProveedorServicio.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Parcial
        Me.uxfndIdProveedorServicio.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndIdProveedorServicio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndIdProveedorServicio.ControlEnlazado = Nothing
        Me.uxfndIdProveedorServicio.DataTable = Nothing
        Me.uxfndIdProveedorServicio.Estilo = Recursos.LabelBase.EstiloControl.Dato
        Me.uxfndIdProveedorServicio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndIdProveedorServicio.Label.AutoSize = True
        Me.uxfndIdProveedorServicio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdProveedorServicio.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndIdProveedorServicio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndIdProveedorServicio.Label.Name = "uxlblFiltro"
        Me.uxfndIdProveedorServicio.Label.Size = New System.Drawing.Size(112, 13)
        Me.uxfndIdProveedorServicio.Label.TabIndex = 0
        Me.uxfndIdProveedorServicio.Label.Text = "Proveedor del servicio"
        Me.uxfndIdProveedorServicio.Location = New System.Drawing.Point(3, 65)
        Me.uxfndIdProveedorServicio.MargenPanelControles = 0
        Me.uxfndIdProveedorServicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndIdProveedorServicio.MiembroMostrar = "Nombre"
        Me.uxfndIdProveedorServicio.MiembroValor = "IdProveedorServicio"
        Me.uxfndIdProveedorServicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndIdProveedorServicio.Name = "uxfndIdProveedorServicio"
        Me.uxfndIdProveedorServicio.NombreCampo = "IdProveedorServicio"
        Me.uxfndIdProveedorServicio.NombreCampoMostrar = "NombreProveedorServicio"
        Me.uxfndIdProveedorServicio.NombreParametro = "@IdProveedorServicio"
        Me.uxfndIdProveedorServicio.NombreParametroFiltrado = "@Nombre"
        Me.uxfndIdProveedorServicio.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoEnvio", System.Data.SqlDbType.Int))
        Me.uxfndIdProveedorServicio.ProcSelect = "up_av_ProveedoresServicios_Select"
        Me.uxfndIdProveedorServicio.Size = New System.Drawing.Size(455, 24)
        Me.uxfndIdProveedorServicio.TabIndex = 2
        Me.uxfndIdProveedorServicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndIdProveedorServicio.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
        '
        'uxfndIdRemitente
        '
        Me.uxfndIdRemitente.AnchoListBox = 0
        Me.uxfndIdRemitente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndIdRemitente.AutoCargarDatos = True
        Me.uxfndIdRemitente.AutoCubrir = False
        Me.uxfndIdRemitente.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdRemitente.Buscador = True
        Me.uxfndIdRemitente.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Parcial
        Me.uxfndIdRemitente.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndIdRemitente.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndIdRemitente.ControlEnlazado = Nothing
        Me.uxfndIdRemitente.DataTable = Nothing
        Me.uxfndIdRemitente.Estilo = Recursos.LabelBase.EstiloControl.Dato
        Me.uxfndIdRemitente.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndIdRemitente.Label.AutoSize = True
        Me.uxfndIdRemitente.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdRemitente.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndIdRemitente.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndIdRemitente.Label.Name = "uxlblFiltro"
        Me.uxfndIdRemitente.Label.Size = New System.Drawing.Size(87, 13)
        Me.uxfndIdRemitente.Label.TabIndex = 0
        Me.uxfndIdRemitente.Label.Text = "Cuenta remitente"
        Me.uxfndIdRemitente.Location = New System.Drawing.Point(3, 89)
        Me.uxfndIdRemitente.MargenPanelControles = 0
        Me.uxfndIdRemitente.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndIdRemitente.MiembroMostrar = "Cuenta"
        Me.uxfndIdRemitente.MiembroValor = "IdRemitente"
        Me.uxfndIdRemitente.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndIdRemitente.Name = "uxfndIdRemitente"
        Me.uxfndIdRemitente.NombreCampo = "IdRemitente"
        Me.uxfndIdRemitente.NombreCampoMostrar = "CuentaRemitente"
        Me.uxfndIdRemitente.NombreParametro = "@IdRemitente"
        Me.uxfndIdRemitente.NombreParametroFiltrado = "@Cuenta"
        Me.uxfndIdRemitente.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoEnvio", System.Data.SqlDbType.Int))
        Me.uxfndIdRemitente.ProcSelect = "up_av_Remitentes_Select"
        Me.uxfndIdRemitente.Size = New System.Drawing.Size(455, 24)
        Me.uxfndIdRemitente.TabIndex = 3
        Me.uxfndIdRemitente.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndIdRemitente.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
        '
        'uxfndIdFondo
        '
        Me.uxfndIdFondo.AnchoListBox = 0
        Me.uxfndIdFondo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndIdFondo.AutoCargarDatos = True
        Me.uxfndIdFondo.AutoCubrir = False
        Me.uxfndIdFondo.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdFondo.Buscador = True
        Me.uxfndIdFondo.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Parcial
        Me.uxfndIdFondo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndIdFondo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndIdFondo.ControlEnlazado = Nothing
        Me.uxfndIdFondo.DataTable = Nothing
        Me.uxfndIdFondo.Estilo = Recursos.LabelBase.EstiloControl.Dato
        Me.uxfndIdFondo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndIdFondo.Label.AutoSize = True
        Me.uxfndIdFondo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdFondo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndIdFondo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndIdFondo.Label.Name = "uxlblFiltro"
        Me.uxfndIdFondo.Label.Size = New System.Drawing.Size(43, 13)
        Me.uxfndIdFondo.Label.TabIndex = 0
        Me.uxfndIdFondo.Label.Text = "Plantilla"
        Me.uxfndIdFondo.Location = New System.Drawing.Point(3, 41)
        Me.uxfndIdFondo.MargenPanelControles = 0
        Me.uxfndIdFondo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndIdFondo.MiembroMostrar = "Nombre"
        Me.uxfndIdFondo.MiembroValor = "IdFondo"
        Me.uxfndIdFondo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndIdFondo.Name = "uxfndIdFondo"
        Me.uxfndIdFondo.NombreCampo = "IdFondo"
        Me.uxfndIdFondo.NombreCampoMostrar = "NombreFondo"
        Me.uxfndIdFondo.NombreParametro = "@IdFondo"
        Me.uxfndIdFondo.NombreParametroFiltrado = "@Nombre"
        Me.uxfndIdFondo.ProcSelect = "up_av_Fondos_Select"
        Me.uxfndIdFondo.Size = New System.Drawing.Size(455, 24)
        Me.uxfndIdFondo.TabIndex = 1
        Me.uxfndIdFondo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndIdFondo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
        '
        'uxfndIdTipoAviso
        '
        Me.uxfndIdTipoAviso.AnchoListBox = 0
        Me.uxfndIdTipoAviso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndIdTipoAviso.AutoCargarDatos = True
        Me.uxfndIdTipoAviso.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdTipoAviso.Buscador = True
        Me.uxfndIdTipoAviso.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Parcial
        Me.uxfndIdTipoAviso.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndIdTipoAviso.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndIdTipoAviso.ControlEnlazado = Nothing
        Me.uxfndIdTipoAviso.DataTable = Nothing
        Me.uxfndIdTipoAviso.Estilo = Recursos.LabelBase.EstiloControl.Dato
        Me.uxfndIdTipoAviso.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndIdTipoAviso.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uxfndIdTipoAviso.Label.AutoSize = True
        Me.uxfndIdTipoAviso.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdTipoAviso.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndIdTipoAviso.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndIdTipoAviso.Label.Name = "uxlblFiltro"
        Me.uxfndIdTipoAviso.Label.Size = New System.Drawing.Size(71, 13)
        Me.uxfndIdTipoAviso.Label.TabIndex = 0
        Me.uxfndIdTipoAviso.Label.Text = "Tipo de aviso"
        Me.uxfndIdTipoAviso.Location = New System.Drawing.Point(3, 17)
        Me.uxfndIdTipoAviso.MargenPanelControles = 0
        Me.uxfndIdTipoAviso.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndIdTipoAviso.MiembroMostrar = "Nombre"
        Me.uxfndIdTipoAviso.MiembroValor = "IdTipo"
        Me.uxfndIdTipoAviso.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndIdTipoAviso.Name = "uxfndIdTipoAviso"
        Me.uxfndIdTipoAviso.NombreCampo = "IdTipoAviso"
        Me.uxfndIdTipoAviso.NombreCampoMostrar = "TipoAviso"
        Me.uxfndIdTipoAviso.NombreParametro = "@IdTipoAviso"
        Me.uxfndIdTipoAviso.NombreParametroFiltrado = "@Nombre"
        Me.uxfndIdTipoAviso.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxfndIdTipoAviso.ProcSelect = "up_av_Tipos_Select"
        Me.uxfndIdTipoAviso.Size = New System.Drawing.Size(455, 24)
        Me.uxfndIdTipoAviso.TabIndex = 0
        Me.uxfndIdTipoAviso.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndIdTipoAviso.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
        '
        'uxcmbIdTipoMetodoEnvio
        '
        Me.uxcmbIdTipoMetodoEnvio.AnadirElementoSinAsignar = True
        Me.uxcmbIdTipoMetodoEnvio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbIdTipoMetodoEnvio.AutoCargarDatos = True
        Me.uxcmbIdTipoMetodoEnvio.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIdTipoMetodoEnvio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbIdTipoMetodoEnvio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbIdTipoMetodoEnvio.Estilo = Recursos.LabelBase.EstiloControl.Dato
        Me.uxcmbIdTipoMetodoEnvio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbIdTipoMetodoEnvio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxcmbIdTipoMetodoEnvio.ForeColor = System.Drawing.Color.DimGray
        Me.uxcmbIdTipoMetodoEnvio.Label.AutoSize = True
        Me.uxcmbIdTipoMetodoEnvio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIdTipoMetodoEnvio.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbIdTipoMetodoEnvio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbIdTipoMetodoEnvio.Label.Name = "uxlblEtiqueta"
        Me.uxcmbIdTipoMetodoEnvio.Label.Size = New System.Drawing.Size(89, 13)
        Me.uxcmbIdTipoMetodoEnvio.Label.TabIndex = 0
        Me.uxcmbIdTipoMetodoEnvio.Label.Text = "Método de envío"
        Me.uxcmbIdTipoMetodoEnvio.Location = New System.Drawing.Point(233, 14)
        Me.uxcmbIdTipoMetodoEnvio.MargenPanelControles = -20
        Me.uxcmbIdTipoMetodoEnvio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbIdTipoMetodoEnvio.MiembroMostrar = "Nombre"
        Me.uxcmbIdTipoMetodoEnvio.MiembroValor = "IdTipo"
        Me.uxcmbIdTipoMetodoEnvio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbIdTipoMetodoEnvio.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.None
        Me.uxcmbIdTipoMetodoEnvio.Name = "uxcmbIdTipoMetodoEnvio"
        Me.uxcmbIdTipoMetodoEnvio.NombreCampo = "IdTipoMetodoEnvio"
        Me.uxcmbIdTipoMetodoEnvio.NombreParametro = "@IdTipoMetodoEnvio"
        Me.uxcmbIdTipoMetodoEnvio.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "6"))
        Me.uxcmbIdTipoMetodoEnvio.ProcSelect = "up_av_TiposCerrados_Select"
        Me.uxcmbIdTipoMetodoEnvio.SeleccionarSiempre = True
        Me.uxcmbIdTipoMetodoEnvio.Size = New System.Drawing.Size(225, 24)
        Me.uxcmbIdTipoMetodoEnvio.TabIndex = 1
        '
        'uxcmbIdTipoAccesoAviso
        '
        Me.uxcmbIdTipoAccesoAviso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbIdTipoAccesoAviso.AutoCargarDatos = True
        Me.uxcmbIdTipoAccesoAviso.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIdTipoAccesoAviso.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbIdTipoAccesoAviso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbIdTipoAccesoAviso.Estilo = Recursos.LabelBase.EstiloControl.Dato
        Me.uxcmbIdTipoAccesoAviso.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbIdTipoAccesoAviso.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uxcmbIdTipoAccesoAviso.ForeColor = System.Drawing.Color.DimGray
        Me.uxcmbIdTipoAccesoAviso.Label.AutoSize = True
        Me.uxcmbIdTipoAccesoAviso.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIdTipoAccesoAviso.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbIdTipoAccesoAviso.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbIdTipoAccesoAviso.Label.Name = "uxlblEtiqueta"
        Me.uxcmbIdTipoAccesoAviso.Label.Size = New System.Drawing.Size(82, 13)
        Me.uxcmbIdTipoAccesoAviso.Label.TabIndex = 0
        Me.uxcmbIdTipoAccesoAviso.Label.Text = "Acceso al aviso"
        Me.uxcmbIdTipoAccesoAviso.Location = New System.Drawing.Point(3, 14)
        Me.uxcmbIdTipoAccesoAviso.MargenPanelControles = 0
        Me.uxcmbIdTipoAccesoAviso.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbIdTipoAccesoAviso.MiembroMostrar = "Nombre"
        Me.uxcmbIdTipoAccesoAviso.MiembroValor = "IdTipo"
        Me.uxcmbIdTipoAccesoAviso.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbIdTipoAccesoAviso.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.None
        Me.uxcmbIdTipoAccesoAviso.Name = "uxcmbIdTipoAccesoAviso"
        Me.uxcmbIdTipoAccesoAviso.NombreCampo = "IdTipoAccesoAviso"
        Me.uxcmbIdTipoAccesoAviso.NombreParametro = "@IdTipoAccesoAviso"
        Me.uxcmbIdTipoAccesoAviso.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "4"))
        Me.uxcmbIdTipoAccesoAviso.ProcSelect = "up_av_TiposCerrados_Select"
        Me.uxcmbIdTipoAccesoAviso.SeleccionarSiempre = True
        Me.uxcmbIdTipoAccesoAviso.Size = New System.Drawing.Size(211, 24)
        Me.uxcmbIdTipoAccesoAviso.TabIndex = 0
        '
        'uxgbxProgramacion
        '
        Me.uxgbxProgramacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxProgramacion.Controls.Add(Me.uxpckEnviarAPartirDeHora)
        Me.uxgbxProgramacion.Controls.Add(Me.uxbtnAmpliarDescripcionEvento)
        Me.uxgbxProgramacion.Controls.Add(Me.uxlblDescripcionEvento)
        Me.uxgbxProgramacion.Controls.Add(Me.uxpckFechaFin)
        Me.uxgbxProgramacion.Controls.Add(Me.uxtxtDescripcionEvento)
        Me.uxgbxProgramacion.Controls.Add(Me.uxpckFechaInicio)
        Me.uxgbxProgramacion.Controls.Add(Me.uxcmbIdTipoEjecucion)
        Me.uxgbxProgramacion.Controls.Add(Me.uxgbxProgramacionPeriodica)
        Me.uxgbxProgramacion.Location = New System.Drawing.Point(533, 6)
        Me.uxgbxProgramacion.Name = "uxgbxProgramacion"
        Me.uxgbxProgramacion.Size = New System.Drawing.Size(478, 250)
        Me.uxgbxProgramacion.TabIndex = 1
        Me.uxgbxProgramacion.TabStop = False
        Me.uxgbxProgramacion.Text = "Programación"
        '
        'uxpckEnviarAPartirDeHora
        '
        Me.uxpckEnviarAPartirDeHora.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpckEnviarAPartirDeHora.BackColor = System.Drawing.Color.Transparent
        Me.uxpckEnviarAPartirDeHora.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckEnviarAPartirDeHora.DateChecked = False
        Me.uxpckEnviarAPartirDeHora.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
        Me.uxpckEnviarAPartirDeHora.Estilo = Recursos.LabelBase.EstiloControl.Dato
        Me.uxpckEnviarAPartirDeHora.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckEnviarAPartirDeHora.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.uxpckEnviarAPartirDeHora.Label.AutoSize = True
        Me.uxpckEnviarAPartirDeHora.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckEnviarAPartirDeHora.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckEnviarAPartirDeHora.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckEnviarAPartirDeHora.Label.Name = "uxlblEtiqueta"
        Me.uxpckEnviarAPartirDeHora.Label.Size = New System.Drawing.Size(106, 13)
        Me.uxpckEnviarAPartirDeHora.Label.TabIndex = 0
        Me.uxpckEnviarAPartirDeHora.Label.Text = "Enviar a partir de las"
        Me.uxpckEnviarAPartirDeHora.Location = New System.Drawing.Point(268, 41)
        Me.uxpckEnviarAPartirDeHora.MargenPanelControles = -5
        Me.uxpckEnviarAPartirDeHora.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckEnviarAPartirDeHora.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckEnviarAPartirDeHora.Name = "uxpckEnviarAPartirDeHora"
        Me.uxpckEnviarAPartirDeHora.NombreCampo = "EnviarAPartirDeHora"
        Me.uxpckEnviarAPartirDeHora.NombreParametro = "@EnviarAPartirDeHora"
        Me.uxpckEnviarAPartirDeHora.Size = New System.Drawing.Size(179, 24)
        Me.uxpckEnviarAPartirDeHora.TabIndex = 3
        '
        'uxbtnAmpliarDescripcionEvento
        '
        Me.uxbtnAmpliarDescripcionEvento.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAmpliarDescripcionEvento.ControlAsociado = Me.uxtxtDescripcionEvento
        Me.uxbtnAmpliarDescripcionEvento.Location = New System.Drawing.Point(450, 67)
        Me.uxbtnAmpliarDescripcionEvento.Name = "uxbtnAmpliarDescripcionEvento"
        Me.uxbtnAmpliarDescripcionEvento.Size = New System.Drawing.Size(22, 22)
        Me.uxbtnAmpliarDescripcionEvento.TabIndex = 5
        Me.uxbtnAmpliarDescripcionEvento.Texto = Nothing
        Me.uxbtnAmpliarDescripcionEvento.Titulo = Nothing
        Me.uxbtnAmpliarDescripcionEvento.UseVisualStyleBackColor = True
        '
        'uxtxtDescripcionEvento
        '
        Me.uxtxtDescripcionEvento.AcceptsReturn = True
        Me.uxtxtDescripcionEvento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDescripcionEvento.AutoCubrir = False
        Me.uxtxtDescripcionEvento.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcionEvento.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDescripcionEvento.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDescripcionEvento.Enabled = False
        Me.uxtxtDescripcionEvento.Estilo = Recursos.LabelBase.EstiloControl.Dato
        Me.uxtxtDescripcionEvento.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtDescripcionEvento.Formato = Nothing
        Me.uxtxtDescripcionEvento.Label.AutoSize = True
        Me.uxtxtDescripcionEvento.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDescripcionEvento.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDescripcionEvento.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDescripcionEvento.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDescripcionEvento.Label.Size = New System.Drawing.Size(116, 13)
        Me.uxtxtDescripcionEvento.Label.TabIndex = 0
        Me.uxtxtDescripcionEvento.Label.Text = "Descripción del evento"
        Me.uxtxtDescripcionEvento.Location = New System.Drawing.Point(3, 65)
        Me.uxtxtDescripcionEvento.MargenPanelControles = -15
        Me.uxtxtDescripcionEvento.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDescripcionEvento.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDescripcionEvento.Multiline = True
        Me.uxtxtDescripcionEvento.Name = "uxtxtDescripcionEvento"
        Me.uxtxtDescripcionEvento.NombreCampo = "DescripcionEvento"
        Me.uxtxtDescripcionEvento.NombreParametro = "@DescripcionEvento"
        Me.uxtxtDescripcionEvento.Size = New System.Drawing.Size(444, 67)
        Me.uxtxtDescripcionEvento.TabIndex = 4
        Me.uxtxtDescripcionEvento.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDescripcionEvento.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Nada
        Me.uxtxtDescripcionEvento.UtilizarCorrectorOrtografico = True
        '
        'uxlblDescripcionEvento
        '
        Me.uxlblDescripcionEvento.Location = New System.Drawing.Point(6, 69)
        Me.uxlblDescripcionEvento.Name = "uxlblDescripcionEvento"
        Me.uxlblDescripcionEvento.Size = New System.Drawing.Size(93, 30)
        Me.uxlblDescripcionEvento.TabIndex = 4
        Me.uxlblDescripcionEvento.Text = "Descripción del evento"
        '
        'uxpckFechaFin
        '
        Me.uxpckFechaFin.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFin.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaFin.DateChecked = False
        Me.uxpckFechaFin.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
        Me.uxpckFechaFin.Estilo = Recursos.LabelBase.EstiloControl.Dato
        Me.uxpckFechaFin.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaFin.Label.AutoSize = True
        Me.uxpckFechaFin.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaFin.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFechaFin.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaFin.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaFin.Label.Size = New System.Drawing.Size(34, 13)
        Me.uxpckFechaFin.Label.TabIndex = 0
        Me.uxpckFechaFin.Label.Text = "hasta"
        Me.uxpckFechaFin.Location = New System.Drawing.Point(184, 17)
        Me.uxpckFechaFin.MargenPanelControles = -75
        Me.uxpckFechaFin.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaFin.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaFin.Name = "uxpckFechaFin"
        Me.uxpckFechaFin.NombreCampo = "FechaFin"
        Me.uxpckFechaFin.NombreParametro = "@FechaFin"
        Me.uxpckFechaFin.Size = New System.Drawing.Size(130, 24)
        Me.uxpckFechaFin.TabIndex = 2
        '
        'uxpckFechaInicio
        '
        Me.uxpckFechaInicio.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaInicio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaInicio.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Lunes
        Me.uxpckFechaInicio.Estilo = Recursos.LabelBase.EstiloControl.Dato
        Me.uxpckFechaInicio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFechaInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaInicio.Label.AutoSize = True
        Me.uxpckFechaInicio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaInicio.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxpckFechaInicio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaInicio.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaInicio.Label.Size = New System.Drawing.Size(69, 13)
        Me.uxpckFechaInicio.Label.TabIndex = 0
        Me.uxpckFechaInicio.Label.Text = "Activo desde"
        Me.uxpckFechaInicio.Location = New System.Drawing.Point(3, 17)
        Me.uxpckFechaInicio.MargenPanelControles = -15
        Me.uxpckFechaInicio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaInicio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaInicio.Name = "uxpckFechaInicio"
        Me.uxpckFechaInicio.NombreCampo = "FechaInicio"
        Me.uxpckFechaInicio.NombreParametro = "@FechaInicio"
        Me.uxpckFechaInicio.ShowCheckBox = False
        Me.uxpckFechaInicio.Size = New System.Drawing.Size(178, 24)
        Me.uxpckFechaInicio.TabIndex = 1
    End Sub

#End Region

End Class
