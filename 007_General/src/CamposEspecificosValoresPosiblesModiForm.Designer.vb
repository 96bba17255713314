<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CamposEspecificosValoresPosiblesModiForm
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
        Dim ParametroGuardar1 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ParametroGuardar2 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ParametroGuardar3 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ParametroGuardar4 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ParametroGuardar5 As Recursos.Comun.Datos.ParametroGuardar = New Recursos.Comun.Datos.ParametroGuardar()
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxgrdCampos = New Recursos.MultiDataGridView(Me.components)
        Me.uxColumnIdCampoEspecificoValorPosible = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdCampoEspecifico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnOrden = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnObsoleto = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxgrdCampos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(461, 308)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(527, 308)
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
        Me.uxgbx.Controls.Add(Me.uxgrdCampos)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(581, 298)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de los valores"
        '
        'uxgrdCampos
        '
        Me.uxgrdCampos.AllowUserToAddRows = False
        Me.uxgrdCampos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdCampos.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.uxgrdCampos.CampoId = "IdCampoEspecificoValorPosible"
        Me.uxgrdCampos.CampoOrdenacion = "Orden"
        Me.uxgrdCampos.CargarDatosAlIniciar = False
        Me.uxgrdCampos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdCampos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdCampoEspecificoValorPosible, Me.uxColumnIdCampoEspecifico, Me.uxColumnOrden, Me.uxColumnNombre, Me.uxColumnObsoleto})
        Me.uxgrdCampos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.uxErrorProvider.SetIconAlignment(Me.uxgrdCampos, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.uxgrdCampos.Location = New System.Drawing.Point(7, 16)
        Me.uxgrdCampos.MinimumSize = New System.Drawing.Size(100, 46)
        Me.uxgrdCampos.Name = "uxgrdCampos"
        Me.uxgrdCampos.ParametroId = "@IdCampoEspecificoValorPosible"
        ParametroGuardar1.NombreColumna = "IdCampoEspecifico"
        ParametroGuardar1.NombreParametro = "@IdCampoEspecifico"
        ParametroGuardar1.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar1.ValorPorDefecto = Nothing
        ParametroGuardar2.NombreColumna = "Nombre"
        ParametroGuardar2.NombreParametro = "@Nombre"
        ParametroGuardar2.TipoDato = System.Data.SqlDbType.VarChar
        ParametroGuardar2.ValorPorDefecto = Nothing
        ParametroGuardar3.NombreColumna = "Orden"
        ParametroGuardar3.NombreParametro = "@Orden"
        ParametroGuardar3.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar3.ValorPorDefecto = Nothing
        ParametroGuardar4.NombreColumna = "Obsoleto"
        ParametroGuardar4.NombreParametro = "@Obsoleto"
        ParametroGuardar4.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar4.ValorPorDefecto = Nothing
        ParametroGuardar5.NombreColumna = "IdIdentidad"
        ParametroGuardar5.NombreParametro = "@IdIdentidad"
        ParametroGuardar5.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar5.ValorPorDefecto = Nothing
        Me.uxgrdCampos.ParametrosGuardar.Add(ParametroGuardar1)
        Me.uxgrdCampos.ParametrosGuardar.Add(ParametroGuardar2)
        Me.uxgrdCampos.ParametrosGuardar.Add(ParametroGuardar3)
        Me.uxgrdCampos.ParametrosGuardar.Add(ParametroGuardar4)
        Me.uxgrdCampos.ParametrosGuardar.Add(ParametroGuardar5)
        Me.uxgrdCampos.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdCampoEspecifico", System.Data.SqlDbType.NVarChar, 0, "IdCampoEspecifico"))
        Me.uxgrdCampos.PermitirEliminarRegistrosSeleccionadosActualmente = True
        Me.uxgrdCampos.ProcDelete = "up_CamposEspecificosValoresPosibles_Delete"
        Me.uxgrdCampos.ProcInsert = "up_CamposEspecificosValoresPosibles_Insert"
        Me.uxgrdCampos.ProcSelect = "up_CamposEspecificosValoresPosibles_Select"
        Me.uxgrdCampos.ProcUpdate = "up_CamposEspecificosValoresPosibles_Update"
        Me.uxgrdCampos.RedimensionarConRuedaRaton = False
        Me.uxgrdCampos.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.uxgrdCampos.Size = New System.Drawing.Size(566, 274)
        Me.uxgrdCampos.TabIndex = 13
        '
        'uxColumnIdCampoEspecificoValorPosible
        '
        Me.uxColumnIdCampoEspecificoValorPosible.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdCampoEspecificoValorPosible.DataPropertyName = "IdCampoEspecificoValorPosible"
        Me.uxColumnIdCampoEspecificoValorPosible.HeaderText = "IdCampoEspecificoValorPosible"
        Me.uxColumnIdCampoEspecificoValorPosible.Name = "uxColumnIdCampoEspecificoValorPosible"
        Me.uxColumnIdCampoEspecificoValorPosible.Visible = False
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
        'uxColumnObsoleto
        '
        Me.uxColumnObsoleto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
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
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'CamposEspecificosValoresPosiblesModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(592, 366)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "CamposEspecificosValoresPosiblesModiForm"
        Me.NombreId = "@IdPrueba"
        Me.NombreIdRegistro = "IdPrueba"
        Me.ProcDelete = "up_fx_Prueba_Delete"
        Me.ProcInsert = "up_fx_Prueba_Insert"
        Me.ProcSelect = "up_fx_Prueba_Select"
        Me.ProcUpdate = "up_fx_Prueba_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "LibroOk16"
        Me.Text = "Añadir / modificar valores de los campos específicos"
        Me.TipoAccesoDatos = Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.LaPropiaIntefaz
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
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
    Friend WithEvents uxColumnIdCampoEspecificoValorPosible As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdCampoEspecifico As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnOrden As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnObsoleto As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
