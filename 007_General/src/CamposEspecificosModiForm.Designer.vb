<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CamposEspecificosModiForm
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
        Dim ParametroGuardar1 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim ParametroGuardar2 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim ParametroGuardar3 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim ParametroGuardar4 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim ParametroGuardar5 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim ParametroGuardar6 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim ParametroGuardar7 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim ParametroGuardar8 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim ParametroGuardar9 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CamposEspecificosModiForm))
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow3 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow4 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxgrdCampos = New Recursos.MultiDataGridView(Me.components)
        Me.uxColumnIdCampoEspecifico = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnOrden = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnTipoCampoEspecifico = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.uxColumnValores = New System.Windows.Forms.DataGridViewImageColumn
        Me.uxColumnObligatorio = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.uxColumnEncriptar = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.uxColumnObsoleto = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxbtnEnviarMail = New System.Windows.Forms.Button
        Me.uxbtnCambiarContraseña = New System.Windows.Forms.Button
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxgrdCampos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(658, 508)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(724, 508)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxgrdCampos)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(781, 498)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de los campos específicos"
        '
        'uxgrdCampos
        '
        Me.uxgrdCampos.AllowUserToAddRows = False
        Me.uxgrdCampos.AllowUserToDeleteRows = False
        Me.uxgrdCampos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxgrdCampos.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.uxgrdCampos.CampoId = "IdCampoEspecifico"
        Me.uxgrdCampos.CampoOrdenacion = "Orden"
        Me.uxgrdCampos.CargarDatosAlIniciar = False
        Me.uxgrdCampos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdCampos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdCampoEspecifico, Me.uxColumnOrden, Me.uxColumnNombre, Me.uxColumnTipoCampoEspecifico, Me.uxColumnValores, Me.uxColumnObligatorio, Me.uxColumnEncriptar, Me.uxColumnObsoleto})
        Me.uxgrdCampos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.uxErrorProvider.SetIconAlignment(Me.uxgrdCampos, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.uxgrdCampos.Location = New System.Drawing.Point(7, 15)
        Me.uxgrdCampos.MinimumSize = New System.Drawing.Size(100, 46)
        Me.uxgrdCampos.Name = "uxgrdCampos"
        Me.uxgrdCampos.ParametroId = "@IdCampoEspecifico"
        ParametroGuardar1.NombreColumna = "IdPropietario"
        ParametroGuardar1.NombreParametro = "@IdPropietario"
        ParametroGuardar1.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar1.ValorPorDefecto = ""
        ParametroGuardar2.NombreColumna = "IdCampoEspecificoTipoPropietario"
        ParametroGuardar2.NombreParametro = "@IdCampoEspecificoTipoPropietario"
        ParametroGuardar2.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar2.ValorPorDefecto = Nothing
        ParametroGuardar3.NombreColumna = "Nombre"
        ParametroGuardar3.NombreParametro = "@Nombre"
        ParametroGuardar3.TipoDato = System.Data.SqlDbType.VarChar
        ParametroGuardar3.ValorPorDefecto = Nothing
        ParametroGuardar4.NombreColumna = "Orden"
        ParametroGuardar4.NombreParametro = "@Orden"
        ParametroGuardar4.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar4.ValorPorDefecto = Nothing
        ParametroGuardar5.NombreColumna = "Obligatorio"
        ParametroGuardar5.NombreParametro = "@Obligatorio"
        ParametroGuardar5.TipoDato = System.Data.SqlDbType.TinyInt
        ParametroGuardar5.ValorPorDefecto = ""
        ParametroGuardar6.NombreColumna = "Encriptar"
        ParametroGuardar6.NombreParametro = "@Encriptar"
        ParametroGuardar6.TipoDato = System.Data.SqlDbType.TinyInt
        ParametroGuardar6.ValorPorDefecto = Nothing
        ParametroGuardar7.NombreColumna = "IdTipoCampoEspecifico"
        ParametroGuardar7.NombreParametro = "@IdTipoCampoEspecifico"
        ParametroGuardar7.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar7.ValorPorDefecto = Nothing
        ParametroGuardar8.NombreColumna = "Obsoleto"
        ParametroGuardar8.NombreParametro = "@Obsoleto"
        ParametroGuardar8.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar8.ValorPorDefecto = Nothing
        ParametroGuardar9.NombreColumna = "IdIdentidad"
        ParametroGuardar9.NombreParametro = "@IdIdentidad"
        ParametroGuardar9.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar9.ValorPorDefecto = Nothing
        Me.uxgrdCampos.ParametrosGuardar.Add(ParametroGuardar1)
        Me.uxgrdCampos.ParametrosGuardar.Add(ParametroGuardar2)
        Me.uxgrdCampos.ParametrosGuardar.Add(ParametroGuardar3)
        Me.uxgrdCampos.ParametrosGuardar.Add(ParametroGuardar4)
        Me.uxgrdCampos.ParametrosGuardar.Add(ParametroGuardar5)
        Me.uxgrdCampos.ParametrosGuardar.Add(ParametroGuardar6)
        Me.uxgrdCampos.ParametrosGuardar.Add(ParametroGuardar7)
        Me.uxgrdCampos.ParametrosGuardar.Add(ParametroGuardar8)
        Me.uxgrdCampos.ParametrosGuardar.Add(ParametroGuardar9)
        Me.uxgrdCampos.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdPropietario", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdPropietario", System.Data.DataRowVersion.Current, ""))
        Me.uxgrdCampos.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdCampoEspecificoTipoPropietario", System.Data.SqlDbType.NVarChar, 0, "IdCampoEspecificoTipoPropietario"))
        Me.uxgrdCampos.PermitirEliminarRegistrosSeleccionadosActualmente = True
        Me.uxgrdCampos.ProcDelete = "up_CamposEspecificos_Delete"
        Me.uxgrdCampos.ProcInsert = "up_CamposEspecificos_Insert"
        Me.uxgrdCampos.ProcSelect = "up_CamposEspecificos_Select"
        Me.uxgrdCampos.ProcUpdate = "up_CamposEspecificos_Update"
        Me.uxgrdCampos.RedimensionarConRuedaRaton = False
        Me.uxgrdCampos.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.uxgrdCampos.Size = New System.Drawing.Size(767, 475)
        Me.uxgrdCampos.TabIndex = 12
        '
        'uxColumnIdCampoEspecifico
        '
        Me.uxColumnIdCampoEspecifico.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdCampoEspecifico.DataPropertyName = "IdCampoEspecifico"
        Me.uxColumnIdCampoEspecifico.HeaderText = "IdCampoEspecifico"
        Me.uxColumnIdCampoEspecifico.Name = "uxColumnIdCampoEspecifico"
        Me.uxColumnIdCampoEspecifico.ReadOnly = True
        Me.uxColumnIdCampoEspecifico.Visible = False
        '
        'uxColumnOrden
        '
        Me.uxColumnOrden.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnOrden.DataPropertyName = "Orden"
        Me.uxColumnOrden.HeaderText = "Orden"
        Me.uxColumnOrden.Name = "uxColumnOrden"
        Me.uxColumnOrden.ReadOnly = True
        Me.uxColumnOrden.Width = 50
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre "
        Me.uxColumnNombre.MinimumWidth = 100
        Me.uxColumnNombre.Name = "uxColumnNombre"
        '
        'uxColumnTipoCampoEspecifico
        '
        Me.uxColumnTipoCampoEspecifico.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnTipoCampoEspecifico.DataPropertyName = "IdTipoCampoEspecifico"
        Me.uxColumnTipoCampoEspecifico.HeaderText = "Tipo de campo"
        Me.uxColumnTipoCampoEspecifico.Name = "uxColumnTipoCampoEspecifico"
        '
        'uxColumnValores
        '
        Me.uxColumnValores.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnValores.HeaderText = "Valores"
        Me.uxColumnValores.Image = CType(resources.GetObject("uxColumnValores.Image"), System.Drawing.Image)
        Me.uxColumnValores.Name = "uxColumnValores"
        Me.uxColumnValores.ToolTipText = "Asignar valores"
        Me.uxColumnValores.Width = 50
        '
        'uxColumnObligatorio
        '
        Me.uxColumnObligatorio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnObligatorio.DataPropertyName = "Obligatorio"
        Me.uxColumnObligatorio.FalseValue = "0"
        Me.uxColumnObligatorio.HeaderText = "Obligatorio"
        Me.uxColumnObligatorio.IndeterminateValue = "0"
        Me.uxColumnObligatorio.Name = "uxColumnObligatorio"
        Me.uxColumnObligatorio.TrueValue = "1"
        Me.uxColumnObligatorio.Width = 60
        '
        'uxColumnEncriptar
        '
        Me.uxColumnEncriptar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnEncriptar.DataPropertyName = "Encriptar"
        Me.uxColumnEncriptar.FalseValue = "0"
        Me.uxColumnEncriptar.HeaderText = "Encriptar"
        Me.uxColumnEncriptar.IndeterminateValue = "0"
        Me.uxColumnEncriptar.Name = "uxColumnEncriptar"
        Me.uxColumnEncriptar.TrueValue = "1"
        Me.uxColumnEncriptar.Width = 60
        '
        'uxColumnObsoleto
        '
        Me.uxColumnObsoleto.DataPropertyName = "Obsoleto"
        Me.uxColumnObsoleto.FalseValue = "0"
        Me.uxColumnObsoleto.HeaderText = "Obsoleto"
        Me.uxColumnObsoleto.IndeterminateValue = "0"
        Me.uxColumnObsoleto.Name = "uxColumnObsoleto"
        Me.uxColumnObsoleto.TrueValue = "1"
        Me.uxColumnObsoleto.Width = 60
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(186, 208)
        '
        'uxbtnEnviarMail
        '
        Me.uxbtnEnviarMail.Location = New System.Drawing.Point(526, 508)
        Me.uxbtnEnviarMail.Name = "uxbtnEnviarMail"
        Me.uxbtnEnviarMail.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnEnviarMail.TabIndex = 11
        Me.uxbtnEnviarMail.Tag = "Mail"
        Me.uxbtnEnviarMail.Text = "E-mail"
        Me.uxbtnEnviarMail.UseVisualStyleBackColor = True
        '
        'uxbtnCambiarContraseña
        '
        Me.uxbtnCambiarContraseña.Location = New System.Drawing.Point(592, 508)
        Me.uxbtnCambiarContraseña.Name = "uxbtnCambiarContraseña"
        Me.uxbtnCambiarContraseña.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnCambiarContraseña.TabIndex = 10
        Me.uxbtnCambiarContraseña.Tag = "CambiarContrasena"
        Me.uxbtnCambiarContraseña.Text = "Contras."
        Me.uxbtnCambiarContraseña.UseVisualStyleBackColor = True
        '
        'CamposEspecificosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.uxbtnEnviarMail)
        Me.Controls.Add(Me.uxbtnCambiarContraseña)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "CamposEspecificosModiForm"
        Me.NombreId = ""
        Me.NombreIdRegistro = ""
        Me.ProcDelete = ""
        Me.ProcInsert = ""
        Me.ProcSelect = ""
        Me.ProcUpdate = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Portapapeles16"
        Me.Text = "Añadir / modificar campos específicos"
        Me.TipoAccesoDatos = Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.GalvaraAccesoDatos
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        ToolTipRow3.Control = Nothing
        ToolTipRow3.Texto = "Enviar contraseña por email"
        ToolTipRow4.Control = Nothing
        ToolTipRow4.Texto = "Cambiar contraseña"
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.ToolTipColeccion.Add(ToolTipRow3)
        Me.ToolTipColeccion.Add(ToolTipRow4)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        CType(Me.uxgrdCampos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxgrdCampos As Recursos.MultiDataGridView
    Friend WithEvents uxbtnEnviarMail As System.Windows.Forms.Button
    Friend WithEvents uxbtnCambiarContraseña As System.Windows.Forms.Button
    Friend WithEvents uxColumnIdCampoEspecifico As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnOrden As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoCampoEspecifico As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents uxColumnValores As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnObligatorio As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents uxColumnEncriptar As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents uxColumnObsoleto As System.Windows.Forms.DataGridViewCheckBoxColumn

End Class
