<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TiposEstudiosTitulacionesModiForm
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
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxbtnGuardar = New System.Windows.Forms.Button
        Me.uxbtnSalir = New System.Windows.Forms.Button
        Me.uxgbx = New System.Windows.Forms.GroupBox
        Me.uxPanelAsignacionTiposEstudiosTitulaciones = New Recursos.PanelAsignacion
        Me.uxColumnIdTipoEstudiosTitulacionA = New System.Windows.Forms.DataGridViewColumn
        Me.uxColumnIdTipoEstudiosA = New System.Windows.Forms.DataGridViewColumn
        Me.uxColumnIdTitulacionA = New System.Windows.Forms.DataGridViewColumn
        Me.uxColumnNombreA = New System.Windows.Forms.DataGridViewColumn
        Me.uxColumnIdTitulacionD = New System.Windows.Forms.DataGridViewColumn
        Me.uxColumnNombreD = New System.Windows.Forms.DataGridViewColumn
        Me.uxcmbTipoEstudio = New Recursos.LabelCombo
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
        Me.uxbtnGuardar.Location = New System.Drawing.Point(664, 528)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 1
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        Me.uxbtnGuardar.Visible = False
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(730, 528)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        Me.uxbtnSalir.Visible = False
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxPanelAsignacionTiposEstudiosTitulaciones)
        Me.uxgbx.Controls.Add(Me.uxcmbTipoEstudio)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(784, 552)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Relación de estudios y titulaciones"
        '
        'uxPanelAsignacionTiposEstudiosTitulaciones
        '
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.BackColor = System.Drawing.Color.Transparent
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.BotonesAsignacion = Recursos.PanelAsignacion.VisibilidadBotones.AsignarDesAsignar
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.Button = Nothing
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.CampoIdAsignados = "IdTipoEstudiosTitulacion"
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.ColorFondoAsignados = System.Drawing.SystemColors.AppWorkspace
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.ColorFondoDisponibles = System.Drawing.SystemColors.AppWorkspace
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.ColumnaIntegridadReferencial = "IdTitulacion"
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.ColumnasGridAsignados.Add(Me.uxColumnIdTipoEstudiosTitulacionA)
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.ColumnasGridAsignados.Add(Me.uxColumnIdTipoEstudiosA)
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.ColumnasGridAsignados.Add(Me.uxColumnIdTitulacionA)
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.ColumnasGridAsignados.Add(Me.uxColumnNombreA)
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.ColumnasGridDisponibles.Add(Me.uxColumnIdTitulacionD)
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.ColumnasGridDisponibles.Add(Me.uxColumnNombreD)
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.Cursor = System.Windows.Forms.Cursors.Default
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.DataTableAsignados = Nothing
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.DataTableDisponibles = Nothing
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.GridAsignadosAutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.GridAsignadosColumnSortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.GridAsignadosMinimunWidth = 0
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.GridDisponiblesAutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.GridDisponiblesColumnSortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.GridDisponiblesMinimunWidth = 0
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.LabelAsignados = "Titulaciones asignadas"
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.LabelDisponibles = "Titulaciones disponibles"
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.Location = New System.Drawing.Point(33, 50)
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.MinimumSize = New System.Drawing.Size(246, 330)
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.Name = "uxPanelAsignacionTiposEstudiosTitulaciones"
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.ParametroIdAsignados = "@IdTipoEstudiosTitulacion"
        ParametroGuardar1.NombreColumna = "IdTipoEstudios"
        ParametroGuardar1.NombreParametro = "@IdTipoEstudios"
        ParametroGuardar1.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar1.ValorPorDefecto = Nothing
        ParametroGuardar2.NombreColumna = "IdTitulacion"
        ParametroGuardar2.NombreParametro = "@IdTitulacion"
        ParametroGuardar2.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar2.ValorPorDefecto = Nothing
        ParametroGuardar3.NombreColumna = "IdIdentidad"
        ParametroGuardar3.NombreParametro = "@IdIdentidad"
        ParametroGuardar3.TipoDato = System.Data.SqlDbType.Int
        ParametroGuardar3.ValorPorDefecto = Nothing
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.ParametrosGuardar.Add(ParametroGuardar1)
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.ParametrosGuardar.Add(ParametroGuardar2)
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.ParametrosGuardar.Add(ParametroGuardar3)
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.ParametrosSelectAsignados.Add(New System.Data.SqlClient.SqlParameter("@IdTipoEstudios", System.Data.SqlDbType.Int, 0, "IdTipoEstudios"))
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.ParametrosSelectDisponibles.Add(New System.Data.SqlClient.SqlParameter("@IdsNotInTitulacion", System.Data.SqlDbType.VarChar, 19, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdsNotInTitulacion", System.Data.DataRowVersion.Current, ""))
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.ProcDeleteAsignados = "up_TiposEstudios_Titulaciones_Delete"
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.ProcInsertAsignados = "up_TiposEstudios_Titulaciones_Insert"
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.ProcSelectAsignados = "up_TiposEstudios_Titulaciones_Select_PanelAsignacion"
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.ProcSelectDisponibles = "up_Titulaciones_Select"
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.Size = New System.Drawing.Size(719, 476)
        Me.uxPanelAsignacionTiposEstudiosTitulaciones.TabIndex = 3
        '
        'uxColumnIdTipoEstudiosTitulacionA
        '
        Me.uxColumnIdTipoEstudiosTitulacionA.DataPropertyName = "IdTipoEstudiosTitulacion"
        Me.uxColumnIdTipoEstudiosTitulacionA.HeaderText = "IdTipoEstudiosTitulacion"
        Me.uxColumnIdTipoEstudiosTitulacionA.Name = "uxColumnIdTipoEstudiosTitulacionA"
        Me.uxColumnIdTipoEstudiosTitulacionA.Visible = False
        '
        'uxColumnIdTipoEstudiosA
        '
        Me.uxColumnIdTipoEstudiosA.DataPropertyName = "IdTipoEstudios"
        Me.uxColumnIdTipoEstudiosA.HeaderText = "IdTipoEstudios"
        Me.uxColumnIdTipoEstudiosA.Name = "uxColumnIdTipoEstudiosA"
        Me.uxColumnIdTipoEstudiosA.Visible = False
        '
        'uxColumnIdTitulacionA
        '
        Me.uxColumnIdTitulacionA.DataPropertyName = "IdTitulacion"
        Me.uxColumnIdTitulacionA.HeaderText = "IdTitulacion"
        Me.uxColumnIdTitulacionA.Name = "uxColumnIdTitulacionA"
        Me.uxColumnIdTitulacionA.Visible = False
        '
        'uxColumnNombreA
        '
        Me.uxColumnNombreA.DataPropertyName = "Nombre"
        Me.uxColumnNombreA.HeaderText = "Titulacion"
        Me.uxColumnNombreA.Name = "uxColumnNombreA"
        '
        'uxColumnIdTitulacionD
        '
        Me.uxColumnIdTitulacionD.DataPropertyName = "IdTitulacion"
        Me.uxColumnIdTitulacionD.HeaderText = "IdTitulacion"
        Me.uxColumnIdTitulacionD.Name = "uxColumnIdTitulacionD"
        Me.uxColumnIdTitulacionD.Visible = False
        '
        'uxColumnNombreD
        '
        Me.uxColumnNombreD.DataPropertyName = "Nombre"
        Me.uxColumnNombreD.HeaderText = "Titulación"
        Me.uxColumnNombreD.Name = "uxColumnNombreD"
        '
        'uxcmbTipoEstudio
        '
        Me.uxcmbTipoEstudio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbTipoEstudio.AutoCargarDatos = True
        Me.uxcmbTipoEstudio.AutoCubrir = False
        Me.uxcmbTipoEstudio.AutoGuardar = False
        Me.uxcmbTipoEstudio.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoEstudio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoEstudio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoEstudio.Estilo = Recursos.LabelBase.EstiloControl.ComboBox
        Me.uxcmbTipoEstudio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Label
        Me.uxcmbTipoEstudio.Label.AutoSize = True
        Me.uxcmbTipoEstudio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoEstudio.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoEstudio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoEstudio.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoEstudio.Label.Size = New System.Drawing.Size(42, 13)
        Me.uxcmbTipoEstudio.Label.TabIndex = 0
        Me.uxcmbTipoEstudio.Label.Text = "Estudio"
        Me.uxcmbTipoEstudio.Location = New System.Drawing.Point(33, 26)
        Me.uxcmbTipoEstudio.MargenPanelControles = -50
        Me.uxcmbTipoEstudio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoEstudio.MiembroMostrar = "Nombre"
        Me.uxcmbTipoEstudio.MiembroValor = "IdTipo"
        Me.uxcmbTipoEstudio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoEstudio.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Id
        Me.uxcmbTipoEstudio.Name = "uxcmbTipoEstudio"
        Me.uxcmbTipoEstudio.NombreCampo = "IdTipoEstudios"
        Me.uxcmbTipoEstudio.NombreParametro = "@IdTipoEstudios"
        Me.uxcmbTipoEstudio.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoDefinicion", System.Data.DataRowVersion.Current, "5"))
        Me.uxcmbTipoEstudio.ProcSelect = "up_Tipos_Select"
        Me.uxcmbTipoEstudio.Size = New System.Drawing.Size(719, 24)
        Me.uxcmbTipoEstudio.TabIndex = 2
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
        'TiposEstudiosTitulacionesModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoCubrir = False
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorrarDatosDespuesDeGuardar = False
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.CerrarFormularioAlGuardar = False
        Me.ClientSize = New System.Drawing.Size(795, 588)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "TiposEstudiosTitulacionesModiForm"
        Me.NombreId = "@IdTipoEstudioTitulacion"
        Me.NombreIdRegistro = "IdTipoEstudioTitulacion"
        Me.ProcDelete = ""
        Me.ProcInsert = ""
        Me.ProcSelect = ""
        Me.ProcUpdate = ""
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Adjuntar16"
        Me.Text = "Relación de estudios y titulaciones"
        Me.TipoAccesoDatos = Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.Grupos
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.UsarNuevaBarra = True
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxcmbTipoEstudio As Recursos.LabelCombo
    Friend WithEvents uxPanelAsignacionTiposEstudiosTitulaciones As Recursos.PanelAsignacion
    Friend WithEvents uxColumnIdTipoEstudiosTitulacionA As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnIdTipoEstudiosA As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnIdTitulacionA As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnNombreA As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnIdTitulacionD As System.Windows.Forms.DataGridViewColumn
    Friend WithEvents uxColumnNombreD As System.Windows.Forms.DataGridViewColumn
End Class
