<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArchivosConfiguracionModiForm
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
        Dim FilaNoCodigoAnterior As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim FilaSiCodigoAnterior As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim FilaNoImprimir As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim FilaSiImprimir As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim FilaNoActivar As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim FilaSiActivar As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim FilaRutaDestino As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim FilaBaseDatos As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim FilaDireccionWeb As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim FilaDireccionFtp As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        Dim AyudaControl1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim AyudaControl2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxgbxEtiquetas = New System.Windows.Forms.GroupBox()
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior = New Recursos.LabelCombo()
        Me.uxcmbImprimirEtiquetasAlGuardar = New Recursos.LabelCombo()
        Me.uxcmbActivarEtiquetas = New Recursos.LabelCombo()
        Me.uxgbxRutaDestino = New System.Windows.Forms.GroupBox()
        Me.uxtxtRutaDestino = New Recursos.LabelText()
        Me.uxgbxDireccionWeb = New System.Windows.Forms.GroupBox()
        Me.uxtxtDireccionWeb = New Recursos.LabelText()
        Me.uxtxtPaginaWebSubir = New Recursos.LabelText()
        Me.uxgbxServidorFtp = New System.Windows.Forms.GroupBox()
        Me.uxtxtServidorFtp = New Recursos.LabelText()
        Me.uxtxtContrasenaFtp = New Recursos.LabelText()
        Me.uxtxtConfirmacionContrasenaFtp = New Recursos.LabelText()
        Me.uxtxtUsuarioFtp = New Recursos.LabelText()
        Me.uxcmbAlmacenamientoActual = New Recursos.LabelCombo()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        Me.uxgbxEtiquetas.SuspendLayout()
        Me.uxgbxRutaDestino.SuspendLayout()
        Me.uxgbxDireccionWeb.SuspendLayout()
        Me.uxgbxServidorFtp.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(523, 440)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(589, 440)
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
        Me.uxgbx.Controls.Add(Me.uxgbxEtiquetas)
        Me.uxgbx.Controls.Add(Me.uxgbxRutaDestino)
        Me.uxgbx.Controls.Add(Me.uxgbxDireccionWeb)
        Me.uxgbx.Controls.Add(Me.uxgbxServidorFtp)
        Me.uxgbx.Controls.Add(Me.uxcmbAlmacenamientoActual)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(643, 430)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la configuración"
        '
        'uxgbxEtiquetas
        '
        Me.uxgbxEtiquetas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxEtiquetas.Controls.Add(Me.uxcmbEtiquetasCogerCodigoBarrasAnterior)
        Me.uxgbxEtiquetas.Controls.Add(Me.uxcmbImprimirEtiquetasAlGuardar)
        Me.uxgbxEtiquetas.Controls.Add(Me.uxcmbActivarEtiquetas)
        Me.uxgbxEtiquetas.Location = New System.Drawing.Point(14, 375)
        Me.uxgbxEtiquetas.Name = "uxgbxEtiquetas"
        Me.uxgbxEtiquetas.Size = New System.Drawing.Size(618, 49)
        Me.uxgbxEtiquetas.TabIndex = 16
        Me.uxgbxEtiquetas.TabStop = False
        Me.uxgbxEtiquetas.Text = "Etiquetas"
        '
        'uxcmbEtiquetasCogerCodigoBarrasAnterior
        '
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.AutoCubrir = False
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.AutoGuardar = False
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.ColorFoco = System.Drawing.Color.LightCyan
        FilaNoCodigoAnterior.Nombre = "No"
        FilaNoCodigoAnterior.Valor = 0
        FilaSiCodigoAnterior.Nombre = "Sí"
        FilaSiCodigoAnterior.Valor = 1
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.CustomTable.Add(FilaNoCodigoAnterior)
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.CustomTable.Add(FilaSiCodigoAnterior)
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.OcultarSegunCheck
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.FormularioLink = Nothing
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.Label.AutoSize = True
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.Label.Name = "uxlblEtiqueta"
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.Label.Size = New System.Drawing.Size(140, 13)
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.Label.TabIndex = 0
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.Label.Text = "Si no tiene, leer del anterior"
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.Location = New System.Drawing.Point(412, 17)
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.MargenPanelControles = 35
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.MiembroMostrar = Nothing
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.MiembroValor = Nothing
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.Name = "uxcmbEtiquetasCogerCodigoBarrasAnterior"
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.NombreCampo = "EtiquetasCogerCodigoBarrasAnterior"
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.NombreParametro = "@EtiquetasCogerCodigoBarrasAnterior"
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.ProcSelect = Nothing
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.Size = New System.Drawing.Size(201, 24)
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.TabIndex = 17
        Me.uxcmbEtiquetasCogerCodigoBarrasAnterior.UsarCustomTable = True
        '
        'uxcmbImprimirEtiquetasAlGuardar
        '
        Me.uxcmbImprimirEtiquetasAlGuardar.AutoCubrir = False
        Me.uxcmbImprimirEtiquetasAlGuardar.AutoGuardar = False
        Me.uxcmbImprimirEtiquetasAlGuardar.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbImprimirEtiquetasAlGuardar.ColorFoco = System.Drawing.Color.LightCyan
        FilaNoImprimir.Nombre = "No"
        FilaNoImprimir.Valor = 0
        FilaSiImprimir.Nombre = "Sí"
        FilaSiImprimir.Valor = 1
        Me.uxcmbImprimirEtiquetasAlGuardar.CustomTable.Add(FilaNoImprimir)
        Me.uxcmbImprimirEtiquetasAlGuardar.CustomTable.Add(FilaSiImprimir)
        Me.uxcmbImprimirEtiquetasAlGuardar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbImprimirEtiquetasAlGuardar.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbImprimirEtiquetasAlGuardar.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.OcultarSegunCheck
        Me.uxcmbImprimirEtiquetasAlGuardar.FormularioLink = Nothing
        Me.uxcmbImprimirEtiquetasAlGuardar.Label.AutoSize = True
        Me.uxcmbImprimirEtiquetasAlGuardar.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbImprimirEtiquetasAlGuardar.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbImprimirEtiquetasAlGuardar.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbImprimirEtiquetasAlGuardar.Label.Name = "uxlblEtiqueta"
        Me.uxcmbImprimirEtiquetasAlGuardar.Label.Size = New System.Drawing.Size(145, 13)
        Me.uxcmbImprimirEtiquetasAlGuardar.Label.TabIndex = 0
        Me.uxcmbImprimirEtiquetasAlGuardar.Label.Text = "Imprimir etiquetas al guardar"
        Me.uxcmbImprimirEtiquetasAlGuardar.Location = New System.Drawing.Point(197, 17)
        Me.uxcmbImprimirEtiquetasAlGuardar.MargenPanelControles = 35
        Me.uxcmbImprimirEtiquetasAlGuardar.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbImprimirEtiquetasAlGuardar.MiembroMostrar = Nothing
        Me.uxcmbImprimirEtiquetasAlGuardar.MiembroValor = Nothing
        Me.uxcmbImprimirEtiquetasAlGuardar.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbImprimirEtiquetasAlGuardar.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbImprimirEtiquetasAlGuardar.Name = "uxcmbImprimirEtiquetasAlGuardar"
        Me.uxcmbImprimirEtiquetasAlGuardar.NombreCampo = "ImprimirEtiquetasAlGuardar"
        Me.uxcmbImprimirEtiquetasAlGuardar.NombreParametro = "@ImprimirEtiquetasAlGuardar"
        Me.uxcmbImprimirEtiquetasAlGuardar.ProcSelect = Nothing
        Me.uxcmbImprimirEtiquetasAlGuardar.Size = New System.Drawing.Size(205, 24)
        Me.uxcmbImprimirEtiquetasAlGuardar.TabIndex = 1
        Me.uxcmbImprimirEtiquetasAlGuardar.UsarCustomTable = True
        '
        'uxcmbActivarEtiquetas
        '
        Me.uxcmbActivarEtiquetas.AutoCubrir = False
        Me.uxcmbActivarEtiquetas.AutoGuardar = False
        Me.uxcmbActivarEtiquetas.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbActivarEtiquetas.ColorFoco = System.Drawing.Color.LightCyan
        FilaNoActivar.Nombre = "No"
        FilaNoActivar.Valor = 0
        FilaSiActivar.Nombre = "Sí"
        FilaSiActivar.Valor = 1
        Me.uxcmbActivarEtiquetas.CustomTable.Add(FilaNoActivar)
        Me.uxcmbActivarEtiquetas.CustomTable.Add(FilaSiActivar)
        Me.uxcmbActivarEtiquetas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbActivarEtiquetas.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbActivarEtiquetas.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.OcultarSegunCheck
        Me.uxcmbActivarEtiquetas.FormularioLink = Nothing
        Me.uxcmbActivarEtiquetas.Label.AutoSize = True
        Me.uxcmbActivarEtiquetas.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbActivarEtiquetas.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbActivarEtiquetas.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbActivarEtiquetas.Label.Name = "uxlblEtiqueta"
        Me.uxcmbActivarEtiquetas.Label.Size = New System.Drawing.Size(105, 13)
        Me.uxcmbActivarEtiquetas.Label.TabIndex = 0
        Me.uxcmbActivarEtiquetas.Label.Text = "Activar etiquetas CB"
        Me.uxcmbActivarEtiquetas.Location = New System.Drawing.Point(16, 17)
        Me.uxcmbActivarEtiquetas.MargenPanelControles = 0
        Me.uxcmbActivarEtiquetas.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbActivarEtiquetas.MiembroMostrar = Nothing
        Me.uxcmbActivarEtiquetas.MiembroValor = Nothing
        Me.uxcmbActivarEtiquetas.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbActivarEtiquetas.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbActivarEtiquetas.Name = "uxcmbActivarEtiquetas"
        Me.uxcmbActivarEtiquetas.NombreCampo = "ActivarEtiquetas"
        Me.uxcmbActivarEtiquetas.NombreParametro = "@ActivarEtiquetas"
        Me.uxcmbActivarEtiquetas.ProcSelect = Nothing
        Me.uxcmbActivarEtiquetas.Size = New System.Drawing.Size(172, 24)
        Me.uxcmbActivarEtiquetas.TabIndex = 0
        Me.uxcmbActivarEtiquetas.UsarCustomTable = True
        '
        'uxgbxRutaDestino
        '
        Me.uxgbxRutaDestino.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxRutaDestino.Controls.Add(Me.uxtxtRutaDestino)
        Me.uxgbxRutaDestino.Location = New System.Drawing.Point(14, 65)
        Me.uxgbxRutaDestino.Name = "uxgbxRutaDestino"
        Me.uxgbxRutaDestino.Size = New System.Drawing.Size(618, 70)
        Me.uxgbxRutaDestino.TabIndex = 11
        Me.uxgbxRutaDestino.TabStop = False
        Me.uxgbxRutaDestino.Text = "Ruta destino"
        '
        'uxtxtRutaDestino
        '
        Me.uxtxtRutaDestino.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtRutaDestino.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRutaDestino.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtRutaDestino.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtRutaDestino.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtRutaDestino.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.OcultarSegunCheck
        Me.uxtxtRutaDestino.Formato = Nothing
        Me.uxtxtRutaDestino.Label.AutoSize = True
        Me.uxtxtRutaDestino.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRutaDestino.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtRutaDestino.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtRutaDestino.Label.Name = "uxlblEtiqueta"
        Me.uxtxtRutaDestino.Label.Size = New System.Drawing.Size(70, 13)
        Me.uxtxtRutaDestino.Label.TabIndex = 0
        Me.uxtxtRutaDestino.Label.Text = "Ruta destino "
        Me.uxtxtRutaDestino.Location = New System.Drawing.Point(14, 29)
        Me.uxtxtRutaDestino.MargenPanelControles = -10
        Me.uxtxtRutaDestino.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtRutaDestino.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtRutaDestino.Name = "uxtxtRutaDestino"
        Me.uxtxtRutaDestino.NombreCampo = "RutaDestino"
        Me.uxtxtRutaDestino.NombreParametro = "@RutaDestino"
        Me.uxtxtRutaDestino.Size = New System.Drawing.Size(575, 24)
        Me.uxtxtRutaDestino.TabIndex = 0
        Me.uxtxtRutaDestino.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtRutaDestino.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal_sin_caracteres_envio_espacios
        '
        'uxgbxDireccionWeb
        '
        Me.uxgbxDireccionWeb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxDireccionWeb.Controls.Add(Me.uxtxtDireccionWeb)
        Me.uxgbxDireccionWeb.Controls.Add(Me.uxtxtPaginaWebSubir)
        Me.uxgbxDireccionWeb.Location = New System.Drawing.Point(14, 144)
        Me.uxgbxDireccionWeb.Name = "uxgbxDireccionWeb"
        Me.uxgbxDireccionWeb.Size = New System.Drawing.Size(618, 78)
        Me.uxgbxDireccionWeb.TabIndex = 10
        Me.uxgbxDireccionWeb.TabStop = False
        Me.uxgbxDireccionWeb.Text = "Direccion web"
        '
        'uxtxtDireccionWeb
        '
        Me.uxtxtDireccionWeb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDireccionWeb.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDireccionWeb.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDireccionWeb.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDireccionWeb.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtDireccionWeb.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.OcultarSegunCheck
        Me.uxtxtDireccionWeb.Formato = Nothing
        Me.uxtxtDireccionWeb.Label.AutoSize = True
        Me.uxtxtDireccionWeb.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDireccionWeb.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDireccionWeb.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDireccionWeb.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDireccionWeb.Label.Size = New System.Drawing.Size(75, 13)
        Me.uxtxtDireccionWeb.Label.TabIndex = 0
        Me.uxtxtDireccionWeb.Label.Text = "Direccion web"
        Me.uxtxtDireccionWeb.Location = New System.Drawing.Point(14, 17)
        Me.uxtxtDireccionWeb.MargenPanelControles = -10
        Me.uxtxtDireccionWeb.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDireccionWeb.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDireccionWeb.Name = "uxtxtDireccionWeb"
        Me.uxtxtDireccionWeb.NombreCampo = "DireccionWeb"
        Me.uxtxtDireccionWeb.NombreParametro = "@DireccionWeb"
        Me.uxtxtDireccionWeb.Size = New System.Drawing.Size(575, 24)
        Me.uxtxtDireccionWeb.TabIndex = 3
        Me.uxtxtDireccionWeb.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDireccionWeb.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal_sin_caracteres_envio_espacios
        '
        'uxtxtPaginaWebSubir
        '
        Me.uxtxtPaginaWebSubir.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtPaginaWebSubir.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPaginaWebSubir.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtPaginaWebSubir.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtPaginaWebSubir.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtPaginaWebSubir.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.OcultarSegunCheck
        Me.uxtxtPaginaWebSubir.Formato = Nothing
        Me.uxtxtPaginaWebSubir.Label.AutoSize = True
        Me.uxtxtPaginaWebSubir.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPaginaWebSubir.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtPaginaWebSubir.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtPaginaWebSubir.Label.Name = "uxlblEtiqueta"
        Me.uxtxtPaginaWebSubir.Label.Size = New System.Drawing.Size(88, 13)
        Me.uxtxtPaginaWebSubir.Label.TabIndex = 0
        Me.uxtxtPaginaWebSubir.Label.Text = "Pagina web subir"
        Me.uxtxtPaginaWebSubir.Location = New System.Drawing.Point(14, 41)
        Me.uxtxtPaginaWebSubir.MargenPanelControles = -10
        Me.uxtxtPaginaWebSubir.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtPaginaWebSubir.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtPaginaWebSubir.Name = "uxtxtPaginaWebSubir"
        Me.uxtxtPaginaWebSubir.NombreCampo = "PaginaWebSubir"
        Me.uxtxtPaginaWebSubir.NombreParametro = "@PaginaWebSubir"
        Me.uxtxtPaginaWebSubir.Size = New System.Drawing.Size(575, 24)
        Me.uxtxtPaginaWebSubir.TabIndex = 4
        Me.uxtxtPaginaWebSubir.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtPaginaWebSubir.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal_sin_caracteres_envio_espacios
        '
        'uxgbxServidorFtp
        '
        Me.uxgbxServidorFtp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbxServidorFtp.Controls.Add(Me.uxtxtServidorFtp)
        Me.uxgbxServidorFtp.Controls.Add(Me.uxtxtContrasenaFtp)
        Me.uxgbxServidorFtp.Controls.Add(Me.uxtxtConfirmacionContrasenaFtp)
        Me.uxgbxServidorFtp.Controls.Add(Me.uxtxtUsuarioFtp)
        Me.uxgbxServidorFtp.Location = New System.Drawing.Point(14, 246)
        Me.uxgbxServidorFtp.Name = "uxgbxServidorFtp"
        Me.uxgbxServidorFtp.Size = New System.Drawing.Size(618, 128)
        Me.uxgbxServidorFtp.TabIndex = 9
        Me.uxgbxServidorFtp.TabStop = False
        Me.uxgbxServidorFtp.Text = "Servidor Ftp"
        '
        'uxtxtServidorFtp
        '
        Me.uxtxtServidorFtp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtServidorFtp.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtServidorFtp.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtServidorFtp.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtServidorFtp.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtServidorFtp.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.OcultarSegunCheck
        Me.uxtxtServidorFtp.Formato = Nothing
        Me.uxtxtServidorFtp.Label.AutoSize = True
        Me.uxtxtServidorFtp.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtServidorFtp.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtServidorFtp.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtServidorFtp.Label.Name = "uxlblEtiqueta"
        Me.uxtxtServidorFtp.Label.Size = New System.Drawing.Size(64, 13)
        Me.uxtxtServidorFtp.Label.TabIndex = 0
        Me.uxtxtServidorFtp.Label.Text = "Servidor Ftp"
        Me.uxtxtServidorFtp.Location = New System.Drawing.Point(14, 17)
        Me.uxtxtServidorFtp.MargenPanelControles = -10
        Me.uxtxtServidorFtp.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtServidorFtp.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtServidorFtp.Name = "uxtxtServidorFtp"
        Me.uxtxtServidorFtp.NombreCampo = "ServidorFtp"
        Me.uxtxtServidorFtp.NombreParametro = "@ServidorFtp"
        Me.uxtxtServidorFtp.Size = New System.Drawing.Size(575, 24)
        Me.uxtxtServidorFtp.TabIndex = 5
        Me.uxtxtServidorFtp.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtServidorFtp.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal_sin_caracteres_envio_espacios
        '
        'uxtxtContrasenaFtp
        '
        Me.uxtxtContrasenaFtp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtContrasenaFtp.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContrasenaFtp.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtContrasenaFtp.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtContrasenaFtp.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtContrasenaFtp.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.OcultarSegunCheck
        Me.uxtxtContrasenaFtp.Formato = Nothing
        Me.uxtxtContrasenaFtp.Label.AutoSize = True
        Me.uxtxtContrasenaFtp.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtContrasenaFtp.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtContrasenaFtp.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtContrasenaFtp.Label.Name = "uxlblEtiqueta"
        Me.uxtxtContrasenaFtp.Label.Size = New System.Drawing.Size(79, 13)
        Me.uxtxtContrasenaFtp.Label.TabIndex = 0
        Me.uxtxtContrasenaFtp.Label.Text = "Contraseña Ftp"
        Me.uxtxtContrasenaFtp.Location = New System.Drawing.Point(14, 65)
        Me.uxtxtContrasenaFtp.MargenPanelControles = -10
        Me.uxtxtContrasenaFtp.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtContrasenaFtp.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtContrasenaFtp.Name = "uxtxtContrasenaFtp"
        Me.uxtxtContrasenaFtp.NombreCampo = "ContrasenaFtp"
        Me.uxtxtContrasenaFtp.NombreParametro = "@ContrasenaFtp"
        Me.uxtxtContrasenaFtp.Size = New System.Drawing.Size(575, 24)
        Me.uxtxtContrasenaFtp.TabIndex = 7
        Me.uxtxtContrasenaFtp.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtContrasenaFtp.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal_sin_caracteres_envio_espacios
        '
        'uxtxtConfirmacionContrasenaFtp
        '
        Me.uxtxtConfirmacionContrasenaFtp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtConfirmacionContrasenaFtp.AutoGuardar = False
        Me.uxtxtConfirmacionContrasenaFtp.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtConfirmacionContrasenaFtp.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtConfirmacionContrasenaFtp.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtConfirmacionContrasenaFtp.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtConfirmacionContrasenaFtp.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.OcultarSegunCheck
        Me.uxtxtConfirmacionContrasenaFtp.Formato = Nothing
        Me.uxtxtConfirmacionContrasenaFtp.Label.AutoSize = True
        Me.uxtxtConfirmacionContrasenaFtp.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtConfirmacionContrasenaFtp.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtConfirmacionContrasenaFtp.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtConfirmacionContrasenaFtp.Label.Name = "uxlblEtiqueta"
        Me.uxtxtConfirmacionContrasenaFtp.Label.Size = New System.Drawing.Size(101, 13)
        Me.uxtxtConfirmacionContrasenaFtp.Label.TabIndex = 0
        Me.uxtxtConfirmacionContrasenaFtp.Label.Text = "Confirm. contraseña"
        Me.uxtxtConfirmacionContrasenaFtp.Location = New System.Drawing.Point(14, 89)
        Me.uxtxtConfirmacionContrasenaFtp.MargenPanelControles = -10
        Me.uxtxtConfirmacionContrasenaFtp.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtConfirmacionContrasenaFtp.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtConfirmacionContrasenaFtp.Name = "uxtxtConfirmacionContrasenaFtp"
        Me.uxtxtConfirmacionContrasenaFtp.NombreCampo = "ContrasenaFtp"
        Me.uxtxtConfirmacionContrasenaFtp.NombreParametro = "@ContrasenaFtp"
        Me.uxtxtConfirmacionContrasenaFtp.Size = New System.Drawing.Size(575, 24)
        Me.uxtxtConfirmacionContrasenaFtp.TabIndex = 8
        Me.uxtxtConfirmacionContrasenaFtp.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtConfirmacionContrasenaFtp.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal_sin_caracteres_envio_espacios
        '
        'uxtxtUsuarioFtp
        '
        Me.uxtxtUsuarioFtp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtUsuarioFtp.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUsuarioFtp.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtUsuarioFtp.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtUsuarioFtp.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtUsuarioFtp.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.OcultarSegunCheck
        Me.uxtxtUsuarioFtp.Formato = Nothing
        Me.uxtxtUsuarioFtp.Label.AutoSize = True
        Me.uxtxtUsuarioFtp.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtUsuarioFtp.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtUsuarioFtp.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtUsuarioFtp.Label.Name = "uxlblEtiqueta"
        Me.uxtxtUsuarioFtp.Label.Size = New System.Drawing.Size(61, 13)
        Me.uxtxtUsuarioFtp.Label.TabIndex = 0
        Me.uxtxtUsuarioFtp.Label.Text = "Usuario Ftp"
        Me.uxtxtUsuarioFtp.Location = New System.Drawing.Point(14, 41)
        Me.uxtxtUsuarioFtp.MargenPanelControles = -10
        Me.uxtxtUsuarioFtp.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtUsuarioFtp.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtUsuarioFtp.Name = "uxtxtUsuarioFtp"
        Me.uxtxtUsuarioFtp.NombreCampo = "UsuarioFtp"
        Me.uxtxtUsuarioFtp.NombreParametro = "@UsuarioFtp"
        Me.uxtxtUsuarioFtp.Size = New System.Drawing.Size(575, 24)
        Me.uxtxtUsuarioFtp.TabIndex = 6
        Me.uxtxtUsuarioFtp.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtUsuarioFtp.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal_sin_caracteres_envio_espacios
        '
        'uxcmbAlmacenamientoActual
        '
        Me.uxcmbAlmacenamientoActual.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAlmacenamientoActual.ColorFoco = System.Drawing.Color.LightCyan
        FilaRutaDestino.Nombre = "Ruta destino"
        FilaRutaDestino.Valor = 1
        FilaBaseDatos.Nombre = "Base datos"
        FilaBaseDatos.Valor = 2
        FilaDireccionWeb.Nombre = "Dirección web"
        FilaDireccionWeb.Valor = 3
        FilaDireccionFtp.Nombre = "Dirección ftp"
        FilaDireccionFtp.Valor = 4
        Me.uxcmbAlmacenamientoActual.CustomTable.Add(FilaRutaDestino)
        Me.uxcmbAlmacenamientoActual.CustomTable.Add(FilaBaseDatos)
        Me.uxcmbAlmacenamientoActual.CustomTable.Add(FilaDireccionWeb)
        Me.uxcmbAlmacenamientoActual.CustomTable.Add(FilaDireccionFtp)
        Me.uxcmbAlmacenamientoActual.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbAlmacenamientoActual.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbAlmacenamientoActual.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.OcultarSegunCheck
        Me.uxcmbAlmacenamientoActual.FormularioLink = Nothing
        Me.uxcmbAlmacenamientoActual.Label.AutoSize = True
        Me.uxcmbAlmacenamientoActual.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAlmacenamientoActual.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbAlmacenamientoActual.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbAlmacenamientoActual.Label.Name = "uxlblEtiqueta"
        Me.uxcmbAlmacenamientoActual.Label.Size = New System.Drawing.Size(139, 13)
        Me.uxcmbAlmacenamientoActual.Label.TabIndex = 0
        Me.uxcmbAlmacenamientoActual.Label.Text = "Modo guardado por defecto"
        Me.uxcmbAlmacenamientoActual.Location = New System.Drawing.Point(28, 28)
        Me.uxcmbAlmacenamientoActual.MargenPanelControles = 25
        Me.uxcmbAlmacenamientoActual.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbAlmacenamientoActual.MiembroMostrar = ""
        Me.uxcmbAlmacenamientoActual.MiembroValor = ""
        Me.uxcmbAlmacenamientoActual.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbAlmacenamientoActual.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbAlmacenamientoActual.Name = "uxcmbAlmacenamientoActual"
        Me.uxcmbAlmacenamientoActual.NombreCampo = "TipoAlmacenamientoActual"
        Me.uxcmbAlmacenamientoActual.NombreParametro = "@TipoAlmacenamientoActual"
        Me.uxcmbAlmacenamientoActual.ProcSelect = ""
        Me.uxcmbAlmacenamientoActual.SeleccionarSiempre = True
        Me.uxcmbAlmacenamientoActual.Size = New System.Drawing.Size(542, 24)
        Me.uxcmbAlmacenamientoActual.TabIndex = 2
        Me.uxcmbAlmacenamientoActual.UsarComboEscribe = True
        Me.uxcmbAlmacenamientoActual.UsarCustomTable = True
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.ModificandoDataSource = False
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'ArchivosConfiguracionModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(654, 498)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ArchivosConfiguracionModiForm"
        Me.NombreId = "@IdArchivosConfiguracion"
        Me.NombreIdRegistro = "IdArchivosConfiguracion"
        Me.ProcDelete = "up_ArchivosConfiguracion_Delete"
        Me.ProcInsert = "up_ArchivosConfiguracion_Insert"
        Me.ProcSelect = "up_ArchivosConfiguracion_Select"
        Me.ProcUpdate = "up_ArchivosConfiguracion_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Configurar16"
        Me.Text = "  "
        AyudaControl1.Control = Me.uxbtnGuardar
        AyudaControl1.Texto = "Guarda los cambios realizados."
        AyudaControl2.Control = Me.uxbtnSalir
        AyudaControl2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(AyudaControl1)
        Me.ToolTipColeccion.Add(AyudaControl2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbxEtiquetas.ResumeLayout(False)
        Me.uxgbxRutaDestino.ResumeLayout(False)
        Me.uxgbxDireccionWeb.ResumeLayout(False)
        Me.uxgbxServidorFtp.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As Button
    Friend WithEvents uxbtnGuardar As Button
    Protected WithEvents uxgbx As GroupBox
    Protected WithEvents uxgbxServidorFtp As GroupBox
    Protected WithEvents uxcmbAlmacenamientoActual As Recursos.LabelCombo
    Protected WithEvents uxtxtRutaDestino As Recursos.LabelText
    Protected WithEvents uxtxtPaginaWebSubir As Recursos.LabelText
    Protected WithEvents uxtxtDireccionWeb As Recursos.LabelText
    Protected WithEvents uxtxtContrasenaFtp As Recursos.LabelText
    Protected WithEvents uxtxtUsuarioFtp As Recursos.LabelText
    Protected WithEvents uxtxtServidorFtp As Recursos.LabelText
    Protected WithEvents uxtxtConfirmacionContrasenaFtp As Recursos.LabelText
    Protected WithEvents uxgbxDireccionWeb As GroupBox
    Protected WithEvents uxgbxRutaDestino As GroupBox
    Protected WithEvents uxgbxEtiquetas As GroupBox
    Protected WithEvents uxcmbImprimirEtiquetasAlGuardar As Recursos.LabelCombo
    Protected WithEvents uxcmbActivarEtiquetas As Recursos.LabelCombo
    Friend WithEvents uxcmbEtiquetasCogerCodigoBarrasAnterior As Recursos.LabelCombo
End Class
