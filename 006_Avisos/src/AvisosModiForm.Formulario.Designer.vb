Imports Recursos.Comun.ControlUX

Partial Class AvisosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()

        Dim item1 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim item2 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow3 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow4 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow5 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow

        Me.uxfndIdTipoAvisoPorEvento.Label.Text = "Tipo aviso por evento"
        Me.uxfndIdTipoAvisoPorEvento.Location = New System.Drawing.Point(3, 86)
        Me.uxfndIdTipoAvisoPorEvento.MargenPanelControles = 0
        Me.uxfndIdTipoAvisoPorEvento.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndIdTipoAvisoPorEvento.MiembroMostrar = "Nombre"
        Me.uxfndIdTipoAvisoPorEvento.MiembroValor = "IdTipo"
        Me.uxfndIdTipoAvisoPorEvento.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndIdTipoAvisoPorEvento.Name = "uxfndIdTipoAvisoPorEvento"
        Me.uxfndIdTipoAvisoPorEvento.NombreCampo = "IdTipoAvisoPorEvento"
        Me.uxfndIdTipoAvisoPorEvento.NombreCampoMostrar = "NombreTipoAvisoPorEvento"
        Me.uxfndIdTipoAvisoPorEvento.NombreParametro = "@IdTipoAvisoPorEvento"
        Me.uxfndIdTipoAvisoPorEvento.NombreParametroFiltrado = "@Nombre"
        Me.uxfndIdTipoAvisoPorEvento.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.[Int], 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "13"))
        Me.uxfndIdTipoAvisoPorEvento.ProcSelect = "up_av_TiposCerrados_Select"
        Me.uxfndIdTipoAvisoPorEvento.Size = New System.Drawing.Size(455, 24)
        Me.uxfndIdTipoAvisoPorEvento.TabIndex = 4
        Me.uxfndIdTipoAvisoPorEvento.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndIdTipoAvisoPorEvento.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxcmbIdTipoPropietarioEsSQL
        '
        Me.uxcmbIdTipoPropietarioEsSQL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxcmbIdTipoPropietarioEsSQL.AutoCubrir = False
        Me.uxcmbIdTipoPropietarioEsSQL.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIdTipoPropietarioEsSQL.ColorFoco = System.Drawing.Color.LightCyan
        item1.Nombre = "Manual"
        item1.Valor = 0
        item2.Nombre = "Automático"
        item2.Valor = 1
        Me.uxcmbIdTipoPropietarioEsSQL.CustomTable.Add(item1)
        Me.uxcmbIdTipoPropietarioEsSQL.CustomTable.Add(item2)
        Me.uxcmbIdTipoPropietarioEsSQL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbIdTipoPropietarioEsSQL.Enabled = False
        Me.uxcmbIdTipoPropietarioEsSQL.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbIdTipoPropietarioEsSQL.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbIdTipoPropietarioEsSQL.ForeColor = System.Drawing.Color.DimGray
        Me.uxcmbIdTipoPropietarioEsSQL.Label.AutoSize = True
        Me.uxcmbIdTipoPropietarioEsSQL.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIdTipoPropietarioEsSQL.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbIdTipoPropietarioEsSQL.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbIdTipoPropietarioEsSQL.Label.Name = "uxlblEtiqueta"
        Me.uxcmbIdTipoPropietarioEsSQL.Label.Size = New System.Drawing.Size(95, 13)
        Me.uxcmbIdTipoPropietarioEsSQL.Label.TabIndex = 0
        Me.uxcmbIdTipoPropietarioEsSQL.Label.Text = "Tipo de propietario"
        Me.uxcmbIdTipoPropietarioEsSQL.Location = New System.Drawing.Point(3, 38)
        Me.uxcmbIdTipoPropietarioEsSQL.MargenPanelControles = 0
        Me.uxcmbIdTipoPropietarioEsSQL.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbIdTipoPropietarioEsSQL.MiembroMostrar = ""
        Me.uxcmbIdTipoPropietarioEsSQL.MiembroValor = ""
        Me.uxcmbIdTipoPropietarioEsSQL.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbIdTipoPropietarioEsSQL.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Diccionario
        Me.uxcmbIdTipoPropietarioEsSQL.Name = "uxcmbIdTipoPropietarioEsSQL"
        Me.uxcmbIdTipoPropietarioEsSQL.NombreCampo = "IdTipoPropietarioEsSQL"
        Me.uxcmbIdTipoPropietarioEsSQL.NombreParametro = "@IdTipoPropietarioEsSQL"
        Me.uxcmbIdTipoPropietarioEsSQL.ProcSelect = ""
        Me.uxcmbIdTipoPropietarioEsSQL.SeleccionarSiempre = True
        Me.uxcmbIdTipoPropietarioEsSQL.Size = New System.Drawing.Size(211, 24)
        Me.uxcmbIdTipoPropietarioEsSQL.TabIndex = 2
        Me.uxcmbIdTipoPropietarioEsSQL.UsarCustomTable = True
        '
        'uxcmbIdTipoPropietario
        '
        Me.uxcmbIdTipoPropietario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbIdTipoPropietario.AutoCargarDatos = True
        Me.uxcmbIdTipoPropietario.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIdTipoPropietario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbIdTipoPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbIdTipoPropietario.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbIdTipoPropietario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbIdTipoPropietario.ForeColor = System.Drawing.Color.DimGray
        Me.uxcmbIdTipoPropietario.Label.AutoSize = True
        Me.uxcmbIdTipoPropietario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbIdTipoPropietario.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbIdTipoPropietario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbIdTipoPropietario.Label.Name = "uxlblEtiqueta"
        Me.uxcmbIdTipoPropietario.Label.Size = New System.Drawing.Size(95, 13)
        Me.uxcmbIdTipoPropietario.Label.TabIndex = 0
        Me.uxcmbIdTipoPropietario.Label.Text = "Tipo de propietario"
        Me.uxcmbIdTipoPropietario.Location = New System.Drawing.Point(3, 38)
        Me.uxcmbIdTipoPropietario.MargenPanelControles = 104
        Me.uxcmbIdTipoPropietario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbIdTipoPropietario.MiembroMostrar = "Nombre"
        Me.uxcmbIdTipoPropietario.MiembroValor = "IdTipoPropietario"
        Me.uxcmbIdTipoPropietario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbIdTipoPropietario.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Diccionario
        Me.uxcmbIdTipoPropietario.Name = "uxcmbIdTipoPropietario"
        Me.uxcmbIdTipoPropietario.NombreCampo = "IdTipoPropietario"
        Me.uxcmbIdTipoPropietario.NombreParametro = "@IdTipoPropietario"
        Me.uxcmbIdTipoPropietario.ProcSelect = "up_av_TiposPropietarios_Select"
        Me.uxcmbIdTipoPropietario.SeleccionarSiempre = True
        Me.uxcmbIdTipoPropietario.Size = New System.Drawing.Size(455, 24)
        Me.uxcmbIdTipoPropietario.TabIndex = 8
        '
        'uxErrorProviderSugerencias
        '
        Me.uxErrorProviderSugerencias.BlinkRate = 200
        Me.uxErrorProviderSugerencias.ContainerControl = Me
        '
        'AvisosModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.uxgbxProgramacion)
        Me.Controls.Add(Me.uxgbxDatosBasicos)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.Controls.Add(Me.uxgbxConfiguracion)
        Me.Controls.Add(Me.uxgbxOculto)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "AvisosModiForm"
        Me.NombreId = "@IdAviso"
        Me.NombreIdRegistro = "IdAviso"
        Me.ProcDelete = ""
        Me.ProcInsert = "up_av_Avisos_Insert"
        Me.ProcSelect = "up_av_Avisos_Select"
        Me.ProcUpdate = "up_av_Avisos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Despertador16"
        Me.Text = "Añadir / modificar aviso"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        ToolTipRow3.Control = Me.uxcmbRequiereParametros
        ToolTipRow3.Texto = "Indica si el procedimiento requiere algún parámetro para devolver correctamente l" & _
            "os datos."
        ToolTipRow4.Control = Me.uxbtnVerPlantillaProcedimientoSQL
        ToolTipRow4.Texto = "Muestra la ayuda para la creación del procedimiento almacenado en la base de datos" & _
            "."
        ToolTipRow5.Control = Me.uxcmbEnviarAlFinal
        ToolTipRow5.Texto = "Si se selecciona ""Sí"", el aviso se enviará siempre después de todos los demás."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.ToolTipColeccion.Add(ToolTipRow3)
        Me.ToolTipColeccion.Add(ToolTipRow4)
        Me.ToolTipColeccion.Add(ToolTipRow5)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxDatosBasicos.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbxConfiguracion.ResumeLayout(False)
        Me.uxgbxProgramacion.ResumeLayout(False)
        Me.uxgbxProgramacionPeriodica.ResumeLayout(False)
        Me.uxgbxFrecuenciaDiaria.ResumeLayout(False)
        Me.uxgbxFrecuenciaDiaria.PerformLayout()
        Me.uxgbxFrecuenciaSemanal.ResumeLayout(False)
        Me.uxgbxFrecuenciaSemanal.PerformLayout()
        Me.uxgbxFrecuenciaMensual.ResumeLayout(False)
        Me.uxgbxFrecuenciaMensual.PerformLayout()
        Me.uxgbxFrecuenciaAnual.ResumeLayout(False)
        Me.uxgbxFrecuenciaAnual.PerformLayout()
        Me.uxgbxOculto.ResumeLayout(False)
        CType(Me.uxgrdParametros, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProviderSugerencias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
