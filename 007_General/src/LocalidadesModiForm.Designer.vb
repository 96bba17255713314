<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LocalidadesModiForm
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
        Dim ToolTipRow3 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow4 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxchkProvincia = New System.Windows.Forms.CheckBox
        Me.uxfndProvincia = New Recursos.LabelBuscar
        Me.uxfndPais = New Recursos.LabelBuscar
        Me.uxtxtObservaciones = New Recursos.LabelText
        Me.uxtxtPrefijo = New Recursos.LabelText
        Me.uxtxtCodigo = New Recursos.LabelText
        Me.uxtxtNombre = New Recursos.LabelText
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
        Me.uxbtnGuardar.Location = New System.Drawing.Point(354, 302)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 8
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        Me.uxbtnGuardar.Visible = False
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(420, 302)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 9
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
        Me.uxgbx.Controls.Add(Me.uxchkProvincia)
        Me.uxgbx.Controls.Add(Me.uxfndProvincia)
        Me.uxgbx.Controls.Add(Me.uxfndPais)
        Me.uxgbx.Controls.Add(Me.uxtxtObservaciones)
        Me.uxgbx.Controls.Add(Me.uxtxtPrefijo)
        Me.uxgbx.Controls.Add(Me.uxtxtCodigo)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(474, 332)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la localidad"
        '
        'uxchkProvincia
        '
        Me.uxchkProvincia.AutoSize = True
        Me.uxchkProvincia.Checked = True
        Me.uxchkProvincia.CheckState = System.Windows.Forms.CheckState.Checked
        Me.uxchkProvincia.Location = New System.Drawing.Point(16, 114)
        Me.uxchkProvincia.Name = "uxchkProvincia"
        Me.uxchkProvincia.Size = New System.Drawing.Size(69, 17)
        Me.uxchkProvincia.TabIndex = 3
        Me.uxchkProvincia.Text = "Provincia"
        Me.uxchkProvincia.UseVisualStyleBackColor = True
        '
        'uxfndProvincia
        '
        Me.uxfndProvincia.AnchoListBox = 0
        Me.uxfndProvincia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndProvincia.AutoCargarDatos = True
        Me.uxfndProvincia.BackColor = System.Drawing.Color.Transparent
        Me.uxfndProvincia.Buscador = True
        Me.uxfndProvincia.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.CargadoBajoPeticion
        Me.uxfndProvincia.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndProvincia.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndProvincia.ControlEnlazado = Nothing
        Me.uxfndProvincia.DataTable = Nothing
        Me.uxfndProvincia.DevolverNulos = True
        Me.uxfndProvincia.EscrituraLibre = True
        Me.uxfndProvincia.Estilo = Recursos.LabelBase.EstiloControl.EstiloBusqueda
        Me.uxfndProvincia.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Arriba
        Me.uxfndProvincia.Habilitado = True
        Me.uxfndProvincia.Label.AutoSize = True
        Me.uxfndProvincia.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndProvincia.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndProvincia.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndProvincia.Label.Name = "uxlblEtiqueta"
        Me.uxfndProvincia.Label.Size = New System.Drawing.Size(51, 13)
        Me.uxfndProvincia.Label.TabIndex = 0
        Me.uxfndProvincia.Label.Text = "Provincia"
        Me.uxfndProvincia.Location = New System.Drawing.Point(16, 114)
        Me.uxfndProvincia.MargenPanelControles = 0
        Me.uxfndProvincia.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndProvincia.MiembroMostrar = "Nombre"
        Me.uxfndProvincia.MiembroValor = "IdProvincia"
        Me.uxfndProvincia.MiembroValorSecundario = Nothing
        Me.uxfndProvincia.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndProvincia.Name = "uxfndProvincia"
        Me.uxfndProvincia.NombreCampo = "IdProvincia"
        Me.uxfndProvincia.NombreCampoMostrar = "NombreProvincia"
        Me.uxfndProvincia.NombreParametro = "@IdProvincia"
        Me.uxfndProvincia.NombreParametroFiltrado = "@Nombre"
        Me.uxfndProvincia.ProcSelect = "up_Provincias_Select"
        Me.uxfndProvincia.Size = New System.Drawing.Size(431, 44)
        Me.uxfndProvincia.TabIndex = 4
        Me.uxfndProvincia.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndProvincia.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.tdAlfanumerico
        '
        'uxfndPais
        '
        Me.uxfndPais.AnchoListBox = 0
        Me.uxfndPais.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndPais.AutoCargarDatos = True
        Me.uxfndPais.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPais.Buscador = True
        Me.uxfndPais.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.CargadoBajoPeticion
        Me.uxfndPais.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndPais.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndPais.ControlEnlazado = Nothing
        Me.uxfndPais.DataTable = Nothing
        Me.uxfndPais.DevolverNulos = True
        Me.uxfndPais.EscrituraLibre = True
        Me.uxfndPais.Estilo = Recursos.LabelBase.EstiloControl.EstiloBusqueda
        Me.uxfndPais.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Arriba
        Me.uxfndPais.Habilitado = True
        Me.uxfndPais.Label.AutoSize = True
        Me.uxfndPais.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndPais.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndPais.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndPais.Label.Name = "uxlblEtiqueta"
        Me.uxfndPais.Label.Size = New System.Drawing.Size(29, 13)
        Me.uxfndPais.Label.TabIndex = 0
        Me.uxfndPais.Label.Text = "País"
        Me.uxfndPais.Location = New System.Drawing.Point(16, 70)
        Me.uxfndPais.MargenPanelControles = 0
        Me.uxfndPais.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndPais.MiembroMostrar = "Nombre"
        Me.uxfndPais.MiembroValor = "IdPais"
        Me.uxfndPais.MiembroValorSecundario = Nothing
        Me.uxfndPais.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndPais.Name = "uxfndPais"
        Me.uxfndPais.NombreCampo = "IdPais"
        Me.uxfndPais.NombreCampoMostrar = "NombrePais"
        Me.uxfndPais.NombreParametro = "@IdPais"
        Me.uxfndPais.NombreParametroFiltrado = "@Nombre"
        Me.uxfndPais.ProcSelect = "up_Paises_Select"
        Me.uxfndPais.Size = New System.Drawing.Size(431, 44)
        Me.uxfndPais.TabIndex = 2
        Me.uxfndPais.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndPais.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.tdAlfanumerico
        '
        'uxtxtObservaciones
        '
        Me.uxtxtObservaciones.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservaciones.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtObservaciones.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtObservaciones.Estilo = Recursos.LabelBase.EstiloControl.EstiloBusqueda
        Me.uxtxtObservaciones.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Arriba
        Me.uxtxtObservaciones.Formato = Nothing
        Me.uxtxtObservaciones.Label.AutoSize = True
        Me.uxtxtObservaciones.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtObservaciones.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtObservaciones.Label.Name = "uxlblEtiqueta"
        Me.uxtxtObservaciones.Label.Size = New System.Drawing.Size(78, 13)
        Me.uxtxtObservaciones.Label.TabIndex = 0
        Me.uxtxtObservaciones.Label.Text = "Observaciones"
        Me.uxtxtObservaciones.Location = New System.Drawing.Point(16, 248)
        Me.uxtxtObservaciones.MargenPanelControles = 0
        Me.uxtxtObservaciones.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtObservaciones.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtObservaciones.Multiline = True
        Me.uxtxtObservaciones.Name = "uxtxtObservaciones"
        Me.uxtxtObservaciones.NombreCampo = "Observaciones"
        Me.uxtxtObservaciones.NombreParametro = "@Observaciones"
        Me.uxtxtObservaciones.Size = New System.Drawing.Size(431, 70)
        Me.uxtxtObservaciones.TabIndex = 7
        Me.uxtxtObservaciones.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtObservaciones.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.tdAlfanumerico
        '
        'uxtxtPrefijo
        '
        Me.uxtxtPrefijo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtPrefijo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPrefijo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtPrefijo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtPrefijo.Estilo = Recursos.LabelBase.EstiloControl.EstiloBusqueda
        Me.uxtxtPrefijo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Arriba
        Me.uxtxtPrefijo.Formato = Nothing
        Me.uxtxtPrefijo.Label.AutoSize = True
        Me.uxtxtPrefijo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtPrefijo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtPrefijo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtPrefijo.Label.Name = "uxlblEtiqueta"
        Me.uxtxtPrefijo.Label.Size = New System.Drawing.Size(36, 13)
        Me.uxtxtPrefijo.Label.TabIndex = 0
        Me.uxtxtPrefijo.Label.Text = "Prefijo"
        Me.uxtxtPrefijo.Location = New System.Drawing.Point(16, 158)
        Me.uxtxtPrefijo.MargenPanelControles = 0
        Me.uxtxtPrefijo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtPrefijo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtPrefijo.Name = "uxtxtPrefijo"
        Me.uxtxtPrefijo.NombreCampo = "Prefijo"
        Me.uxtxtPrefijo.NombreParametro = "@Prefijo"
        Me.uxtxtPrefijo.Size = New System.Drawing.Size(431, 44)
        Me.uxtxtPrefijo.TabIndex = 5
        Me.uxtxtPrefijo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtPrefijo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.tdAlfanumerico
        '
        'uxtxtCodigo
        '
        Me.uxtxtCodigo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCodigo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtCodigo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtCodigo.Estilo = Recursos.LabelBase.EstiloControl.EstiloBusqueda
        Me.uxtxtCodigo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Arriba
        Me.uxtxtCodigo.Formato = Nothing
        Me.uxtxtCodigo.Label.AutoSize = True
        Me.uxtxtCodigo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtCodigo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtCodigo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtCodigo.Label.Name = "uxlblEtiqueta"
        Me.uxtxtCodigo.Label.Size = New System.Drawing.Size(40, 13)
        Me.uxtxtCodigo.Label.TabIndex = 0
        Me.uxtxtCodigo.Label.Text = "Código"
        Me.uxtxtCodigo.Location = New System.Drawing.Point(16, 202)
        Me.uxtxtCodigo.MargenPanelControles = 0
        Me.uxtxtCodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCodigo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCodigo.Name = "uxtxtCodigo"
        Me.uxtxtCodigo.NombreCampo = "Codigo"
        Me.uxtxtCodigo.NombreParametro = "@Codigo"
        Me.uxtxtCodigo.Size = New System.Drawing.Size(431, 43)
        Me.uxtxtCodigo.TabIndex = 6
        Me.uxtxtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCodigo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.tdAlfanumerico
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.EstiloBusqueda
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Arriba
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(16, 27)
        Me.uxtxtNombre.MargenPanelControles = -50
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(431, 43)
        Me.uxtxtNombre.TabIndex = 1
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.tdAlfanumerico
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
        'LocalidadesModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(485, 360)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "LocalidadesModiForm"
        Me.NombreId = "@IdLocalidad"
        Me.NombreIdRegistro = "IdLocalidad"
        Me.ProcDelete = "up_Localidades_Delete"
        Me.ProcInsert = "up_Localidades_Insert"
        Me.ProcSelect = "up_Localidades_Select"
        Me.ProcUpdate = "up_Localidades_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Lugar16"
        Me.Text = "Añadir / modificar localidad"
        ToolTipRow3.Control = Me.uxbtnGuardar
        ToolTipRow3.Texto = "Guarda los cambios realizados."
        ToolTipRow4.Control = Me.uxbtnSalir
        ToolTipRow4.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow3)
        Me.ToolTipColeccion.Add(ToolTipRow4)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        Me.uxgbx.PerformLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Protected WithEvents uxbtnSalir As System.Windows.Forms.Button
    Protected WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Protected WithEvents uxgbx As System.Windows.Forms.GroupBox
    Protected WithEvents uxtxtObservaciones As Recursos.LabelText
    Protected WithEvents uxtxtPrefijo As Recursos.LabelText
    Protected WithEvents uxtxtCodigo As Recursos.LabelText
    Protected WithEvents uxtxtNombre As Recursos.LabelText
    Protected WithEvents uxfndPais As Recursos.LabelBuscar
    Protected WithEvents uxchkProvincia As System.Windows.Forms.CheckBox
    Protected WithEvents uxfndProvincia As Recursos.LabelBuscar
End Class
