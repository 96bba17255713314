<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AvisosProveedoresServiciosModiForm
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
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxcmbIdTipoSubTipoEnvio = New Recursos.LabelCombo()
        Me.uxcmbIdTipoEnvio = New Recursos.LabelCombo()
        Me.uxtxtNombre = New Recursos.LabelText()
        Me.uxcmbAutentificacionRequerida = New Recursos.LabelCombo()
        Me.uxtxtRutaServicioWeb = New Recursos.LabelText()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxErrorProviderSugerencias = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProviderSugerencias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(501, 228)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(567, 228)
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
        Me.uxgbx.Controls.Add(Me.uxcmbIdTipoSubTipoEnvio)
        Me.uxgbx.Controls.Add(Me.uxcmbIdTipoEnvio)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Controls.Add(Me.uxcmbAutentificacionRequerida)
        Me.uxgbx.Controls.Add(Me.uxtxtRutaServicioWeb)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(621, 218)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del proveedor"
        '
        'uxcmbIdTipoSubTipoEnvio
        '
        Me.uxcmbIdTipoSubTipoEnvio.AnadirElementoSinAsignar = True
        Me.uxcmbIdTipoSubTipoEnvio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbIdTipoSubTipoEnvio.AutoCubrir = False
        Me.uxcmbIdTipoSubTipoEnvio.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIdTipoSubTipoEnvio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbIdTipoSubTipoEnvio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbIdTipoSubTipoEnvio.Estilo = Recursos.LabelBase.EstiloControl.Defecto
        Me.uxcmbIdTipoSubTipoEnvio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxcmbIdTipoSubTipoEnvio.Label.AutoSize = True
        Me.uxcmbIdTipoSubTipoEnvio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIdTipoSubTipoEnvio.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbIdTipoSubTipoEnvio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbIdTipoSubTipoEnvio.Label.Name = "uxlblEtiqueta"
        Me.uxcmbIdTipoSubTipoEnvio.Label.Size = New System.Drawing.Size(89, 13)
        Me.uxcmbIdTipoSubTipoEnvio.Label.TabIndex = 0
        Me.uxcmbIdTipoSubTipoEnvio.Label.Text = "Subtipo de envío"
        Me.uxcmbIdTipoSubTipoEnvio.Location = New System.Drawing.Point(294, 62)
        Me.uxcmbIdTipoSubTipoEnvio.MargenPanelControles = -15
        Me.uxcmbIdTipoSubTipoEnvio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbIdTipoSubTipoEnvio.MiembroMostrar = "Nombre"
        Me.uxcmbIdTipoSubTipoEnvio.MiembroValor = "IdTipo"
        Me.uxcmbIdTipoSubTipoEnvio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbIdTipoSubTipoEnvio.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.NoDefinido
        Me.uxcmbIdTipoSubTipoEnvio.Name = "uxcmbIdTipoSubTipoEnvio"
        Me.uxcmbIdTipoSubTipoEnvio.NombreCampo = "IdTipoSubTipoEnvio"
        Me.uxcmbIdTipoSubTipoEnvio.NombreParametro = "@IdTipoSubTipoEnvio"
        Me.uxcmbIdTipoSubTipoEnvio.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "2"))
        Me.uxcmbIdTipoSubTipoEnvio.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoPadre", System.Data.SqlDbType.Int))
        Me.uxcmbIdTipoSubTipoEnvio.ProcSelect = "up_av_TiposCerrados_Select"
        Me.uxcmbIdTipoSubTipoEnvio.SeleccionarSiempre = True
        Me.uxcmbIdTipoSubTipoEnvio.Size = New System.Drawing.Size(306, 24)
        Me.uxcmbIdTipoSubTipoEnvio.TabIndex = 1
        '
        'uxcmbIdTipoEnvio
        '
        Me.uxcmbIdTipoEnvio.AutoCargarDatos = True
        Me.uxcmbIdTipoEnvio.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIdTipoEnvio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbIdTipoEnvio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbIdTipoEnvio.Estilo = Recursos.LabelBase.EstiloControl.Defecto
        Me.uxcmbIdTipoEnvio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxcmbIdTipoEnvio.Label.AutoSize = True
        Me.uxcmbIdTipoEnvio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIdTipoEnvio.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbIdTipoEnvio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbIdTipoEnvio.Label.Name = "uxlblEtiqueta"
        Me.uxcmbIdTipoEnvio.Label.Size = New System.Drawing.Size(74, 13)
        Me.uxcmbIdTipoEnvio.Label.TabIndex = 0
        Me.uxcmbIdTipoEnvio.Label.Text = "Tipo de envío"
        Me.uxcmbIdTipoEnvio.Location = New System.Drawing.Point(15, 62)
        Me.uxcmbIdTipoEnvio.MargenPanelControles = 20
        Me.uxcmbIdTipoEnvio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbIdTipoEnvio.MiembroMostrar = "Nombre"
        Me.uxcmbIdTipoEnvio.MiembroValor = "IdTipo"
        Me.uxcmbIdTipoEnvio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbIdTipoEnvio.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.NoDefinido
        Me.uxcmbIdTipoEnvio.Name = "uxcmbIdTipoEnvio"
        Me.uxcmbIdTipoEnvio.NombreCampo = "IdTipoEnvio"
        Me.uxcmbIdTipoEnvio.NombreParametro = "@IdTipoEnvio"
        Me.uxcmbIdTipoEnvio.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "2"))
        Me.uxcmbIdTipoEnvio.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@Tag", System.Data.SqlDbType.VarChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxcmbIdTipoEnvio.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@PermiteSubtipo", System.Data.SqlDbType.TinyInt, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "1"))
        Me.uxcmbIdTipoEnvio.ProcSelect = "up_av_TiposCerrados_Select"
        Me.uxcmbIdTipoEnvio.SeleccionarSiempre = True
        Me.uxcmbIdTipoEnvio.Size = New System.Drawing.Size(253, 24)
        Me.uxcmbIdTipoEnvio.TabIndex = 0
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.Defecto
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(15, 86)
        Me.uxtxtNombre.MargenPanelControles = 20
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MaxLength = 200
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(585, 24)
        Me.uxtxtNombre.TabIndex = 2
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        '
        'uxcmbAutentificacionRequerida
        '
        Me.uxcmbAutentificacionRequerida.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAutentificacionRequerida.CargarConSiNo = True
        Me.uxcmbAutentificacionRequerida.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbAutentificacionRequerida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbAutentificacionRequerida.Estilo = Recursos.LabelBase.EstiloControl.Defecto
        Me.uxcmbAutentificacionRequerida.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxcmbAutentificacionRequerida.Label.AutoSize = True
        Me.uxcmbAutentificacionRequerida.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbAutentificacionRequerida.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbAutentificacionRequerida.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbAutentificacionRequerida.Label.Name = "uxlblEtiqueta"
        Me.uxcmbAutentificacionRequerida.Label.Size = New System.Drawing.Size(124, 13)
        Me.uxcmbAutentificacionRequerida.Label.TabIndex = 0
        Me.uxcmbAutentificacionRequerida.Label.Text = "Autentificación requerida"
        Me.uxcmbAutentificacionRequerida.Location = New System.Drawing.Point(15, 134)
        Me.uxcmbAutentificacionRequerida.MargenPanelControles = 20
        Me.uxcmbAutentificacionRequerida.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbAutentificacionRequerida.MiembroMostrar = ""
        Me.uxcmbAutentificacionRequerida.MiembroValor = ""
        Me.uxcmbAutentificacionRequerida.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbAutentificacionRequerida.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.NoDefinido
        Me.uxcmbAutentificacionRequerida.Name = "uxcmbAutentificacionRequerida"
        Me.uxcmbAutentificacionRequerida.NombreCampo = "AutentificacionRequerida"
        Me.uxcmbAutentificacionRequerida.NombreParametro = "@AutentificacionRequerida"
        Me.uxcmbAutentificacionRequerida.ProcSelect = ""
        Me.uxcmbAutentificacionRequerida.SeleccionarSiempre = True
        Me.uxcmbAutentificacionRequerida.Size = New System.Drawing.Size(175, 24)
        Me.uxcmbAutentificacionRequerida.TabIndex = 4
        '
        'uxtxtRutaServicioWeb
        '
        Me.uxtxtRutaServicioWeb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtRutaServicioWeb.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRutaServicioWeb.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtRutaServicioWeb.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtRutaServicioWeb.Estilo = Recursos.LabelBase.EstiloControl.Defecto
        Me.uxtxtRutaServicioWeb.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxtxtRutaServicioWeb.Formato = Nothing
        Me.uxtxtRutaServicioWeb.Label.AutoSize = True
        Me.uxtxtRutaServicioWeb.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRutaServicioWeb.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtRutaServicioWeb.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtRutaServicioWeb.Label.Name = "uxlblEtiqueta"
        Me.uxtxtRutaServicioWeb.Label.Size = New System.Drawing.Size(109, 13)
        Me.uxtxtRutaServicioWeb.Label.TabIndex = 0
        Me.uxtxtRutaServicioWeb.Label.Text = "Ruta del servicio web"
        Me.uxtxtRutaServicioWeb.Location = New System.Drawing.Point(15, 110)
        Me.uxtxtRutaServicioWeb.MargenPanelControles = 20
        Me.uxtxtRutaServicioWeb.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtRutaServicioWeb.MaxLength = 500
        Me.uxtxtRutaServicioWeb.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtRutaServicioWeb.Name = "uxtxtRutaServicioWeb"
        Me.uxtxtRutaServicioWeb.NombreCampo = "RutaServicioWeb"
        Me.uxtxtRutaServicioWeb.NombreParametro = "@RutaServicioWeb"
        Me.uxtxtRutaServicioWeb.Size = New System.Drawing.Size(585, 24)
        Me.uxtxtRutaServicioWeb.TabIndex = 3
        Me.uxtxtRutaServicioWeb.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtRutaServicioWeb.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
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
        'uxErrorProviderSugerencias
        '
        Me.uxErrorProviderSugerencias.BlinkRate = 200
        Me.uxErrorProviderSugerencias.ContainerControl = Me
        '
        'AvisosProveedoresServiciosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(632, 286)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(550, 320)
        Me.Name = "AvisosProveedoresServiciosModiForm"
        Me.NombreId = "@IdProveedorServicio"
        Me.NombreIdRegistro = "IdProveedorServicio"
        Me.ProcDelete = ""
        Me.ProcInsert = "up_av_ProveedoresServicios_Insert"
        Me.ProcSelect = "up_av_ProveedoresServicios_Select"
        Me.ProcUpdate = "up_av_ProveedoresServicios_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Persona16"
        Me.Text = "Añadir / modificar proveedor de servicios"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProviderSugerencias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbIdTipoEnvio As Recursos.LabelCombo
    Friend WithEvents uxtxtRutaServicioWeb As Recursos.LabelText
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxcmbAutentificacionRequerida As Recursos.LabelCombo
    Friend WithEvents uxErrorProviderSugerencias As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxcmbIdTipoSubTipoEnvio As Recursos.LabelCombo
End Class
