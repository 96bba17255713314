<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformesConsultasEmailModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraForm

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
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxbtnActualizar = New System.Windows.Forms.Button
        Me.uxgrdInformes = New System.Windows.Forms.DataGridView
        Me.uxbtnSeleccionar = New System.Windows.Forms.Button
        Me.uxColumnIdOrigenImpresionConsultaEmail = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnIdOrigenImpresion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnSeleccionadoTexto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnConsulta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnVersionTexto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnVersion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnNombreDisponible = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnConsultaDisponible = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnVersionDisponible = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnSeleccionado = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxColumnActualizarTexto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.uxbtnDeseleccionar = New System.Windows.Forms.Button
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrdInformes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(653, 254)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 4
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(719, 254)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 5
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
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
        Me.uxMenuGrid.Size = New System.Drawing.Size(198, 286)
        '
        'uxbtnActualizar
        '
        Me.uxbtnActualizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnActualizar.Location = New System.Drawing.Point(585, 254)
        Me.uxbtnActualizar.Name = "uxbtnActualizar"
        Me.uxbtnActualizar.Size = New System.Drawing.Size(62, 55)
        Me.uxbtnActualizar.TabIndex = 3
        Me.uxbtnActualizar.Tag = "Refrescar"
        Me.uxbtnActualizar.Text = "Actualizar"
        Me.uxbtnActualizar.UseVisualStyleBackColor = True
        '
        'uxgrdInformes
        '
        Me.uxgrdInformes.AllowUserToAddRows = False
        Me.uxgrdInformes.AllowUserToDeleteRows = False
        Me.uxgrdInformes.AllowUserToResizeRows = False
        Me.uxgrdInformes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgrdInformes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.uxgrdInformes.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdInformes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdInformes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdOrigenImpresionConsultaEmail, Me.uxColumnIdOrigenImpresion, Me.uxColumnSeleccionadoTexto, Me.uxColumnNombre, Me.uxColumnConsulta, Me.uxColumnVersionTexto, Me.uxColumnVersion, Me.uxColumnNombreDisponible, Me.uxColumnConsultaDisponible, Me.uxColumnVersionDisponible, Me.uxColumnSeleccionado, Me.uxColumnActualizarTexto})
        Me.uxgrdInformes.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdInformes.Location = New System.Drawing.Point(5, 12)
        Me.uxgrdInformes.Name = "uxgrdInformes"
        Me.uxgrdInformes.ReadOnly = True
        Me.uxgrdInformes.Size = New System.Drawing.Size(774, 236)
        Me.uxgrdInformes.TabIndex = 0
        '
        'uxbtnSeleccionar
        '
        Me.uxbtnSeleccionar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSeleccionar.Location = New System.Drawing.Point(5, 254)
        Me.uxbtnSeleccionar.Name = "uxbtnSeleccionar"
        Me.uxbtnSeleccionar.Size = New System.Drawing.Size(62, 55)
        Me.uxbtnSeleccionar.TabIndex = 1
        Me.uxbtnSeleccionar.Tag = "CheckSi"
        Me.uxbtnSeleccionar.Text = "Sí"
        Me.uxbtnSeleccionar.UseVisualStyleBackColor = True
        '
        'uxColumnIdOrigenImpresionConsultaEmail
        '
        Me.uxColumnIdOrigenImpresionConsultaEmail.DataPropertyName = "IdOrigenImpresionConsultaEmail"
        Me.uxColumnIdOrigenImpresionConsultaEmail.HeaderText = "IdOrigenImpresionConsultaEmail"
        Me.uxColumnIdOrigenImpresionConsultaEmail.Name = "uxColumnIdOrigenImpresionConsultaEmail"
        Me.uxColumnIdOrigenImpresionConsultaEmail.ReadOnly = True
        Me.uxColumnIdOrigenImpresionConsultaEmail.Visible = False
        '
        'uxColumnIdOrigenImpresion
        '
        Me.uxColumnIdOrigenImpresion.DataPropertyName = "IdOrigenImpresion"
        Me.uxColumnIdOrigenImpresion.HeaderText = "IdOrigenImpresion"
        Me.uxColumnIdOrigenImpresion.Name = "uxColumnIdOrigenImpresion"
        Me.uxColumnIdOrigenImpresion.ReadOnly = True
        Me.uxColumnIdOrigenImpresion.Visible = False
        '
        'uxColumnSeleccionadoTexto
        '
        Me.uxColumnSeleccionadoTexto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnSeleccionadoTexto.DataPropertyName = "SeleccionadoTexto"
        Me.uxColumnSeleccionadoTexto.HeaderText = "Seleccionado"
        Me.uxColumnSeleccionadoTexto.Name = "uxColumnSeleccionadoTexto"
        Me.uxColumnSeleccionadoTexto.ReadOnly = True
        Me.uxColumnSeleccionadoTexto.Width = 80
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.Width = 400
        '
        'uxColumnConsulta
        '
        Me.uxColumnConsulta.DataPropertyName = "Consulta"
        Me.uxColumnConsulta.HeaderText = "Consulta"
        Me.uxColumnConsulta.Name = "uxColumnConsulta"
        Me.uxColumnConsulta.ReadOnly = True
        Me.uxColumnConsulta.Visible = False
        '
        'uxColumnVersionTexto
        '
        Me.uxColumnVersionTexto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnVersionTexto.DataPropertyName = "VersionTexto"
        Me.uxColumnVersionTexto.HeaderText = "Versión local"
        Me.uxColumnVersionTexto.Name = "uxColumnVersionTexto"
        Me.uxColumnVersionTexto.ReadOnly = True
        Me.uxColumnVersionTexto.Width = 80
        '
        'uxColumnVersion
        '
        Me.uxColumnVersion.DataPropertyName = "Version"
        Me.uxColumnVersion.HeaderText = "Versión local"
        Me.uxColumnVersion.Name = "uxColumnVersion"
        Me.uxColumnVersion.ReadOnly = True
        Me.uxColumnVersion.Visible = False
        '
        'uxColumnNombreDisponible
        '
        Me.uxColumnNombreDisponible.DataPropertyName = "NombreDisponible"
        Me.uxColumnNombreDisponible.HeaderText = "NombreDisponible"
        Me.uxColumnNombreDisponible.Name = "uxColumnNombreDisponible"
        Me.uxColumnNombreDisponible.ReadOnly = True
        Me.uxColumnNombreDisponible.Visible = False
        '
        'uxColumnConsultaDisponible
        '
        Me.uxColumnConsultaDisponible.DataPropertyName = "ConsultaDisponible"
        Me.uxColumnConsultaDisponible.HeaderText = "ConsultaDisponible"
        Me.uxColumnConsultaDisponible.Name = "uxColumnConsultaDisponible"
        Me.uxColumnConsultaDisponible.ReadOnly = True
        Me.uxColumnConsultaDisponible.Visible = False
        '
        'uxColumnVersionDisponible
        '
        Me.uxColumnVersionDisponible.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnVersionDisponible.DataPropertyName = "VersionDisponible"
        Me.uxColumnVersionDisponible.HeaderText = "Versión disponible"
        Me.uxColumnVersionDisponible.Name = "uxColumnVersionDisponible"
        Me.uxColumnVersionDisponible.ReadOnly = True
        Me.uxColumnVersionDisponible.Width = 80
        '
        'uxColumnSeleccionado
        '
        Me.uxColumnSeleccionado.DataPropertyName = "Seleccionado"
        Me.uxColumnSeleccionado.HeaderText = "Seleccionado"
        Me.uxColumnSeleccionado.Name = "uxColumnSeleccionado"
        Me.uxColumnSeleccionado.ReadOnly = True
        Me.uxColumnSeleccionado.Visible = False
        '
        'uxColumnActualizarTexto
        '
        Me.uxColumnActualizarTexto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnActualizarTexto.DataPropertyName = "ActualizarTexto"
        Me.uxColumnActualizarTexto.HeaderText = "Actualizar"
        Me.uxColumnActualizarTexto.Name = "uxColumnActualizarTexto"
        Me.uxColumnActualizarTexto.ReadOnly = True
        Me.uxColumnActualizarTexto.Width = 80
        '
        'uxbtnDeseleccionar
        '
        Me.uxbtnDeseleccionar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.uxbtnDeseleccionar.Location = New System.Drawing.Point(73, 254)
        Me.uxbtnDeseleccionar.Name = "uxbtnDeseleccionar"
        Me.uxbtnDeseleccionar.Size = New System.Drawing.Size(62, 55)
        Me.uxbtnDeseleccionar.TabIndex = 2
        Me.uxbtnDeseleccionar.Tag = "CheckNo"
        Me.uxbtnDeseleccionar.Text = "No"
        Me.uxbtnDeseleccionar.UseVisualStyleBackColor = True
        '
        'InformesConsultasEmailModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 312)
        Me.Controls.Add(Me.uxbtnDeseleccionar)
        Me.Controls.Add(Me.uxgrdInformes)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnSeleccionar)
        Me.Controls.Add(Me.uxbtnActualizar)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "InformesConsultasEmailModiForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "AvisosEnviarMail16"
        Me.Text = "Configurar destinatarios"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        ToolTipColeccion.Add(ToolTipRow1)
        ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrdInformes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider

    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxbtnActualizar As System.Windows.Forms.Button
    Friend WithEvents uxgrdInformes As System.Windows.Forms.DataGridView
    Friend WithEvents uxbtnSeleccionar As System.Windows.Forms.Button
    Friend WithEvents uxColumnIdOrigenImpresionConsultaEmail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdOrigenImpresion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSeleccionadoTexto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnConsulta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVersionTexto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVersion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreDisponible As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnConsultaDisponible As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVersionDisponible As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnSeleccionado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnActualizarTexto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxbtnDeseleccionar As System.Windows.Forms.Button

End Class
