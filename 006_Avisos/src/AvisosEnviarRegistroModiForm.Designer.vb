<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AvisosEnviarRegistroModiForm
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
        Dim OpcionToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim OpcionToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardarEnviar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxfndIdRemitente = New Recursos.LabelBuscar
        Me.uxtxtNombreAviso = New Recursos.LabelText
        Me.uxtxtDestinatariosCCO = New Recursos.LabelText
        Me.uxtxtDestinatariosCC = New Recursos.LabelText
        Me.uxtxtDestinatario = New Recursos.LabelText
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxlblNota = New System.Windows.Forms.Label
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardarEnviar
        '
        Me.uxbtnGuardarEnviar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardarEnviar.Location = New System.Drawing.Point(361, 208)
        Me.uxbtnGuardarEnviar.Name = "uxbtnGuardarEnviar"
        Me.uxbtnGuardarEnviar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardarEnviar.TabIndex = 1
        Me.uxbtnGuardarEnviar.Tag = "CheckSi"
        Me.uxbtnGuardarEnviar.Text = "Enviar"
        Me.uxbtnGuardarEnviar.UseVisualStyleBackColor = True
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(427, 208)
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
        Me.uxgbx.Controls.Add(Me.uxfndIdRemitente)
        Me.uxgbx.Controls.Add(Me.uxtxtNombreAviso)
        Me.uxgbx.Controls.Add(Me.uxtxtDestinatariosCCO)
        Me.uxgbx.Controls.Add(Me.uxtxtDestinatariosCC)
        Me.uxgbx.Controls.Add(Me.uxtxtDestinatario)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(481, 198)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        '
        'uxfndIdRemitente
        '
        Me.uxfndIdRemitente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndIdRemitente.AutoCargarDatos = True
        Me.uxfndIdRemitente.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdRemitente.Buscador = True
        Me.uxfndIdRemitente.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.Asincrona
        Me.uxfndIdRemitente.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndIdRemitente.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndIdRemitente.ControlEnlazado = Nothing
        Me.uxfndIdRemitente.DataTable = Nothing
        Me.uxfndIdRemitente.Estilo = Recursos.LabelBase.EstiloControl.Texto
        Me.uxfndIdRemitente.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.PorEvento
        Me.uxfndIdRemitente.Label.AutoSize = True
        Me.uxfndIdRemitente.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdRemitente.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndIdRemitente.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndIdRemitente.Label.Name = "uxlblFiltro"
        Me.uxfndIdRemitente.Label.Size = New System.Drawing.Size(87, 13)
        Me.uxfndIdRemitente.Label.TabIndex = 0
        Me.uxfndIdRemitente.Label.Text = "Cuenta remitente"
        Me.uxfndIdRemitente.Location = New System.Drawing.Point(15, 97)
        Me.uxfndIdRemitente.MargenPanelControles = -20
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
        Me.uxfndIdRemitente.Size = New System.Drawing.Size(443, 24)
        Me.uxfndIdRemitente.TabIndex = 3
        Me.uxfndIdRemitente.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndIdRemitente.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtNombreAviso
        '
        Me.uxtxtNombreAviso.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombreAviso.AutoGuardar = False
        Me.uxtxtNombreAviso.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreAviso.Bloqueado = True
        Me.uxtxtNombreAviso.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombreAviso.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombreAviso.Estilo = Recursos.LabelBase.EstiloControl.Texto
        Me.uxtxtNombreAviso.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.PorEvento
        Me.uxtxtNombreAviso.Formato = Nothing
        Me.uxtxtNombreAviso.Label.AutoSize = True
        Me.uxtxtNombreAviso.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombreAviso.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombreAviso.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombreAviso.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombreAviso.Label.Size = New System.Drawing.Size(89, 13)
        Me.uxtxtNombreAviso.Label.TabIndex = 0
        Me.uxtxtNombreAviso.Label.Text = "Nombre del aviso"
        Me.uxtxtNombreAviso.Location = New System.Drawing.Point(15, 121)
        Me.uxtxtNombreAviso.MargenPanelControles = -20
        Me.uxtxtNombreAviso.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombreAviso.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombreAviso.Multiline = True
        Me.uxtxtNombreAviso.Name = "uxtxtNombreAviso"
        Me.uxtxtNombreAviso.NombreCampo = "NombreAviso"
        Me.uxtxtNombreAviso.NombreParametro = ""
        Me.uxtxtNombreAviso.Size = New System.Drawing.Size(443, 62)
        Me.uxtxtNombreAviso.TabIndex = 4
        Me.uxtxtNombreAviso.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombreAviso.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtDestinatariosCCO
        '
        Me.uxtxtDestinatariosCCO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDestinatariosCCO.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDestinatariosCCO.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDestinatariosCCO.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDestinatariosCCO.Estilo = Recursos.LabelBase.EstiloControl.Texto
        Me.uxtxtDestinatariosCCO.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.PorEvento
        Me.uxtxtDestinatariosCCO.Formato = Nothing
        Me.uxtxtDestinatariosCCO.Label.AutoSize = True
        Me.uxtxtDestinatariosCCO.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDestinatariosCCO.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDestinatariosCCO.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDestinatariosCCO.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDestinatariosCCO.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtDestinatariosCCO.Label.TabIndex = 0
        Me.uxtxtDestinatariosCCO.Label.Text = "C. C. O."
        Me.uxtxtDestinatariosCCO.Location = New System.Drawing.Point(15, 73)
        Me.uxtxtDestinatariosCCO.MargenPanelControles = -20
        Me.uxtxtDestinatariosCCO.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDestinatariosCCO.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDestinatariosCCO.Name = "uxtxtDestinatariosCCO"
        Me.uxtxtDestinatariosCCO.NombreCampo = "DestinatariosCCO"
        Me.uxtxtDestinatariosCCO.NombreParametro = "@DestinatariosCCO"
        Me.uxtxtDestinatariosCCO.Size = New System.Drawing.Size(443, 24)
        Me.uxtxtDestinatariosCCO.TabIndex = 2
        Me.uxtxtDestinatariosCCO.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDestinatariosCCO.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtDestinatariosCC
        '
        Me.uxtxtDestinatariosCC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDestinatariosCC.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDestinatariosCC.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDestinatariosCC.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDestinatariosCC.Estilo = Recursos.LabelBase.EstiloControl.Texto
        Me.uxtxtDestinatariosCC.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.PorEvento
        Me.uxtxtDestinatariosCC.Formato = Nothing
        Me.uxtxtDestinatariosCC.Label.AutoSize = True
        Me.uxtxtDestinatariosCC.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDestinatariosCC.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDestinatariosCC.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDestinatariosCC.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDestinatariosCC.Label.Size = New System.Drawing.Size(30, 13)
        Me.uxtxtDestinatariosCC.Label.TabIndex = 0
        Me.uxtxtDestinatariosCC.Label.Text = "C. C."
        Me.uxtxtDestinatariosCC.Location = New System.Drawing.Point(15, 49)
        Me.uxtxtDestinatariosCC.MargenPanelControles = -20
        Me.uxtxtDestinatariosCC.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDestinatariosCC.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDestinatariosCC.Name = "uxtxtDestinatariosCC"
        Me.uxtxtDestinatariosCC.NombreCampo = "DestinatariosCC"
        Me.uxtxtDestinatariosCC.NombreParametro = "@DestinatariosCC"
        Me.uxtxtDestinatariosCC.Size = New System.Drawing.Size(443, 24)
        Me.uxtxtDestinatariosCC.TabIndex = 1
        Me.uxtxtDestinatariosCC.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDestinatariosCC.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxtxtDestinatario
        '
        Me.uxtxtDestinatario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDestinatario.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDestinatario.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtDestinatario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtDestinatario.Estilo = Recursos.LabelBase.EstiloControl.Texto
        Me.uxtxtDestinatario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.PorEvento
        Me.uxtxtDestinatario.Formato = Nothing
        Me.uxtxtDestinatario.Label.AutoSize = True
        Me.uxtxtDestinatario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtDestinatario.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtDestinatario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtDestinatario.Label.Name = "uxlblEtiqueta"
        Me.uxtxtDestinatario.Label.Size = New System.Drawing.Size(63, 13)
        Me.uxtxtDestinatario.Label.TabIndex = 0
        Me.uxtxtDestinatario.Label.Text = "Destinatario"
        Me.uxtxtDestinatario.Location = New System.Drawing.Point(15, 25)
        Me.uxtxtDestinatario.MargenPanelControles = -20
        Me.uxtxtDestinatario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtDestinatario.MaxLength = 320
        Me.uxtxtDestinatario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtDestinatario.Name = "uxtxtDestinatario"
        Me.uxtxtDestinatario.NombreCampo = "Destinatario"
        Me.uxtxtDestinatario.NombreParametro = "@Destinatario"
        Me.uxtxtDestinatario.Size = New System.Drawing.Size(443, 24)
        Me.uxtxtDestinatario.TabIndex = 0
        Me.uxtxtDestinatario.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtDestinatario.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(199, 286)
        '
        'uxlblNota
        '
        Me.uxlblNota.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblNota.AutoSize = True
        Me.uxlblNota.ForeColor = System.Drawing.Color.DarkRed
        Me.uxlblNota.Location = New System.Drawing.Point(6, 211)
        Me.uxlblNota.Name = "uxlblNota"
        Me.uxlblNota.Size = New System.Drawing.Size(303, 13)
        Me.uxlblNota.TabIndex = 3
        Me.uxlblNota.Text = "No se guardará registro alguno de este envío en el programa."
        Me.uxlblNota.Visible = False
        '
        'AvisosEnviarRegistroModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorrarDatosDespuesDeGuardar = False
        Me.BotonGuardar = Me.uxbtnGuardarEnviar
        Me.BotonSalir = Me.uxbtnSalir
        Me.CerrarFormularioAlGuardar = False
        Me.ClientSize = New System.Drawing.Size(492, 266)
        Me.Controls.Add(Me.uxlblNota)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardarEnviar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(250, 250)
        Me.Name = "AvisosEnviarRegistroModiForm"
        Me.NombreId = "@IdRegistroAviso"
        Me.NombreIdRegistro = "IdRegistroAviso"
        Me.PreguntaGuardar = "¿Confirma que desea realizar el envío?"
        Me.ProcDelete = ""
        Me.ProcInsert = ""
        Me.ProcSelect = "up_av_RegistroAvisos_Select_Actualizado"
        Me.ProcUpdate = "up_av_RegistroAvisos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "AvisosEnviarRegistroAviso16"
        Me.Text = "Enviar"
        OpcionToolTipRow1.Control = Me.uxbtnGuardarEnviar
        OpcionToolTipRow1.Texto = "Guarda los cambios realizados y realiza el envío."
        OpcionToolTipRow2.Control = Me.uxbtnSalir
        OpcionToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(OpcionToolTipRow1)
        Me.ToolTipColeccion.Add(OpcionToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardarEnviar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxtxtDestinatario As Recursos.LabelText
    Friend WithEvents uxtxtDestinatariosCC As Recursos.LabelText
    Friend WithEvents uxtxtDestinatariosCCO As Recursos.LabelText
    Friend WithEvents uxtxtNombreAviso As Recursos.LabelText
    Friend WithEvents uxfndIdRemitente As Recursos.LabelBuscar
    Friend WithEvents uxlblNota As System.Windows.Forms.Label

End Class
