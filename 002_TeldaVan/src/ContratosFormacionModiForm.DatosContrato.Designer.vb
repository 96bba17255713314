Partial Class ContratosFormacionModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    '''<summary>
    '''Requerido por el Diseñador de Windows Forms
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim ITEM1 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ITEM2 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow3 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow4 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow5 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow6 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow7 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow8 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow9 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow10 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Dim ToolTipRow11 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow
        Me.uxlblFechaFinContratoPadre.Size = New System.Drawing.Size(77, 13)
        Me.uxlblFechaFinContratoPadre.TabIndex = 22
        Me.uxlblFechaFinContratoPadre.Text = "F. fin c. nuevo"
        Me.uxlblFechaFinContratoPadre.Visible = False
        '
        'uxpckFechaInicioContratoPadre
        '
        Me.uxpckFechaInicioContratoPadre.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaInicioContratoPadre.Location = New System.Drawing.Point(586, 94)
        Me.uxpckFechaInicioContratoPadre.Name = "uxpckFechaInicioContratoPadre"
        Me.uxpckFechaInicioContratoPadre.Size = New System.Drawing.Size(75, 21)
        Me.uxpckFechaInicioContratoPadre.TabIndex = 21
        Me.uxpckFechaInicioContratoPadre.Visible = False
        '
        'uxlblFechaInicioContratoPadre
        '
        Me.uxlblFechaInicioContratoPadre.AutoSize = True
        Me.uxlblFechaInicioContratoPadre.Location = New System.Drawing.Point(491, 98)
        Me.uxlblFechaInicioContratoPadre.Name = "uxlblFechaInicioContratoPadre"
        Me.uxlblFechaInicioContratoPadre.Size = New System.Drawing.Size(88, 13)
        Me.uxlblFechaInicioContratoPadre.TabIndex = 20
        Me.uxlblFechaInicioContratoPadre.Text = "F. inicio c. nuevo"
        Me.uxlblFechaInicioContratoPadre.Visible = False
        '
        'uxtxtIdContratoFormacionPadre
        '
        Me.uxtxtIdContratoFormacionPadre.Enabled = False
        Me.uxtxtIdContratoFormacionPadre.Location = New System.Drawing.Point(139, 70)
        Me.uxtxtIdContratoFormacionPadre.Name = "uxtxtIdContratoFormacionPadre"
        Me.uxtxtIdContratoFormacionPadre.Size = New System.Drawing.Size(71, 21)
        Me.uxtxtIdContratoFormacionPadre.TabIndex = 13
        '
        'uxlblIdContratoFormacionPadre
        '
        Me.uxlblIdContratoFormacionPadre.AutoSize = True
        Me.uxlblIdContratoFormacionPadre.Location = New System.Drawing.Point(17, 73)
        Me.uxlblIdContratoFormacionPadre.Name = "uxlblIdContratoFormacionPadre"
        Me.uxlblIdContratoFormacionPadre.Size = New System.Drawing.Size(112, 13)
        Me.uxlblIdContratoFormacionPadre.TabIndex = 12
        Me.uxlblIdContratoFormacionPadre.Text = "Código contrato inicial"
        '
        'uxpckFechaFinContrato
        '
        Me.uxpckFechaFinContrato.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpckFechaFinContrato.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaFinContrato.Location = New System.Drawing.Point(762, 70)
        Me.uxpckFechaFinContrato.Name = "uxpckFechaFinContrato"
        Me.uxpckFechaFinContrato.Size = New System.Drawing.Size(76, 21)
        Me.uxpckFechaFinContrato.TabIndex = 19
        '
        'uxlblFechaFinContrato
        '
        Me.uxlblFechaFinContrato.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblFechaFinContrato.AutoSize = True
        Me.uxlblFechaFinContrato.Location = New System.Drawing.Point(683, 74)
        Me.uxlblFechaFinContrato.Name = "uxlblFechaFinContrato"
        Me.uxlblFechaFinContrato.Size = New System.Drawing.Size(66, 13)
        Me.uxlblFechaFinContrato.TabIndex = 18
        Me.uxlblFechaFinContrato.Text = "Fecha de fin"
        '
        'uxpckFechaInicioContrato
        '
        Me.uxpckFechaInicioContrato.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaInicioContrato.Location = New System.Drawing.Point(586, 70)
        Me.uxpckFechaInicioContrato.Name = "uxpckFechaInicioContrato"
        Me.uxpckFechaInicioContrato.Size = New System.Drawing.Size(76, 21)
        Me.uxpckFechaInicioContrato.TabIndex = 17
        '
        'uxlblFechaInicioContrato
        '
        Me.uxlblFechaInicioContrato.AutoSize = True
        Me.uxlblFechaInicioContrato.Location = New System.Drawing.Point(491, 74)
        Me.uxlblFechaInicioContrato.Name = "uxlblFechaInicioContrato"
        Me.uxlblFechaInicioContrato.Size = New System.Drawing.Size(77, 13)
        Me.uxlblFechaInicioContrato.TabIndex = 16
        Me.uxlblFechaInicioContrato.Text = "Fecha de inicio"
        '
        'uxpckFechaCelebracionContrato
        '
        Me.uxpckFechaCelebracionContrato.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaCelebracionContrato.Location = New System.Drawing.Point(391, 70)
        Me.uxpckFechaCelebracionContrato.Name = "uxpckFechaCelebracionContrato"
        Me.uxpckFechaCelebracionContrato.Size = New System.Drawing.Size(83, 21)
        Me.uxpckFechaCelebracionContrato.TabIndex = 15
        '
        'uxlblFechaCelebracionContrato
        '
        Me.uxlblFechaCelebracionContrato.AutoSize = True
        Me.uxlblFechaCelebracionContrato.Location = New System.Drawing.Point(277, 74)
        Me.uxlblFechaCelebracionContrato.Name = "uxlblFechaCelebracionContrato"
        Me.uxlblFechaCelebracionContrato.Size = New System.Drawing.Size(108, 13)
        Me.uxlblFechaCelebracionContrato.TabIndex = 14
        Me.uxlblFechaCelebracionContrato.Text = "Fecha de celebración"
        '
        'uxtxtIdentificadorContratoFormacion
        '
        Me.uxtxtIdentificadorContratoFormacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtIdentificadorContratoFormacion.Location = New System.Drawing.Point(819, 16)
        Me.uxtxtIdentificadorContratoFormacion.MaxLength = 18
        Me.uxtxtIdentificadorContratoFormacion.Name = "uxtxtIdentificadorContratoFormacion"
        Me.uxtxtIdentificadorContratoFormacion.Size = New System.Drawing.Size(164, 21)
        Me.uxtxtIdentificadorContratoFormacion.TabIndex = 7
        '
        'uxlblIdentificadorContrato
        '
        Me.uxlblIdentificadorContrato.AutoSize = True
        Me.uxlblIdentificadorContrato.Location = New System.Drawing.Point(684, 19)
        Me.uxlblIdentificadorContrato.Name = "uxlblIdentificadorContrato"
        Me.uxlblIdentificadorContrato.Size = New System.Drawing.Size(129, 13)
        Me.uxlblIdentificadorContrato.TabIndex = 6
        Me.uxlblIdentificadorContrato.Text = "Identificador del contrato"
        '
        'uxcmbImprimirContratoFormacion
        '
        Me.uxcmbImprimirContratoFormacion.ColorFoco = System.Drawing.Color.LightCyan
        ITEM1.Nombre = "No"
        ITEM1.Valor = 0
        ITEM2.Nombre = "Sí"
        ITEM2.Valor = 1
        Me.uxcmbImprimirContratoFormacion.CustomTable.Add(ITEM1)
        Me.uxcmbImprimirContratoFormacion.CustomTable.Add(ITEM2)
        Me.uxcmbImprimirContratoFormacion.DisplayMember = "Nombre"
        Me.uxcmbImprimirContratoFormacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbImprimirContratoFormacion.FormattingEnabled = True
        Me.uxcmbImprimirContratoFormacion.Location = New System.Drawing.Point(610, 16)
        Me.uxcmbImprimirContratoFormacion.MiembroMostrar = Nothing
        Me.uxcmbImprimirContratoFormacion.MiembroValor = Nothing
        Me.uxcmbImprimirContratoFormacion.Name = "uxcmbImprimirContratoFormacion"
        Me.uxcmbImprimirContratoFormacion.ProcSelect = Nothing
        Me.uxcmbImprimirContratoFormacion.Size = New System.Drawing.Size(50, 21)
        Me.uxcmbImprimirContratoFormacion.TabIndex = 5
        Me.uxcmbImprimirContratoFormacion.UsarCustomTable = True
        Me.uxcmbImprimirContratoFormacion.ValueMember = "Valor"
        '
        'uxlblImprimirContrato
        '
        Me.uxlblImprimirContrato.AutoSize = True
        Me.uxlblImprimirContrato.Location = New System.Drawing.Point(491, 19)
        Me.uxlblImprimirContrato.Name = "uxlblImprimirContrato"
        Me.uxlblImprimirContrato.Size = New System.Drawing.Size(89, 13)
        Me.uxlblImprimirContrato.TabIndex = 4
        Me.uxlblImprimirContrato.Text = "Imprimir contrato"
        '
        'uxlblEntidadProveedor
        '
        Me.uxlblEntidadProveedor.AutoSize = True
        Me.uxlblEntidadProveedor.Location = New System.Drawing.Point(598, 131)
        Me.uxlblEntidadProveedor.Name = "uxlblEntidadProveedor"
        Me.uxlblEntidadProveedor.Size = New System.Drawing.Size(48, 13)
        Me.uxlblEntidadProveedor.TabIndex = 8
        Me.uxlblEntidadProveedor.Text = "Asesoría"
        Me.uxlblEntidadProveedor.Visible = False
        '
        'uxcmbIdEntidadProveedor
        '
        Me.uxcmbIdEntidadProveedor.FormattingEnabled = True
        Me.uxcmbIdEntidadProveedor.Location = New System.Drawing.Point(652, 128)
        Me.uxcmbIdEntidadProveedor.Name = "uxcmbIdEntidadProveedor"
        Me.uxcmbIdEntidadProveedor.Size = New System.Drawing.Size(331, 21)
        Me.uxcmbIdEntidadProveedor.TabIndex = 9
        Me.uxcmbIdEntidadProveedor.Visible = False
        '
        'uxlblTipoContrato
        '
        Me.uxlblTipoContrato.AutoSize = True
        Me.uxlblTipoContrato.Location = New System.Drawing.Point(266, 19)
        Me.uxlblTipoContrato.Name = "uxlblTipoContrato"
        Me.uxlblTipoContrato.Size = New System.Drawing.Size(86, 13)
        Me.uxlblTipoContrato.TabIndex = 2
        Me.uxlblTipoContrato.Text = "Tipo de contrato"
        '
        'uxcmbIdTipoContratoFormacion
        '
        Me.uxcmbIdTipoContratoFormacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbIdTipoContratoFormacion.FormattingEnabled = True
        Me.uxcmbIdTipoContratoFormacion.Location = New System.Drawing.Point(358, 16)
        Me.uxcmbIdTipoContratoFormacion.Name = "uxcmbIdTipoContratoFormacion"
        Me.uxcmbIdTipoContratoFormacion.Size = New System.Drawing.Size(116, 21)
        Me.uxcmbIdTipoContratoFormacion.TabIndex = 3
        '
        'uxtxtIdContratoFormacion
        '
        Me.uxtxtIdContratoFormacion.Enabled = False
        Me.uxtxtIdContratoFormacion.Location = New System.Drawing.Point(138, 16)
        Me.uxtxtIdContratoFormacion.Name = "uxtxtIdContratoFormacion"
        Me.uxtxtIdContratoFormacion.Size = New System.Drawing.Size(71, 21)
        Me.uxtxtIdContratoFormacion.TabIndex = 1
        '
        'uxlblCodigoContrato
        '
        Me.uxlblCodigoContrato.AutoSize = True
        Me.uxlblCodigoContrato.Location = New System.Drawing.Point(17, 19)
        Me.uxlblCodigoContrato.Name = "uxlblCodigoContrato"
        Me.uxlblCodigoContrato.Size = New System.Drawing.Size(101, 13)
        Me.uxlblCodigoContrato.TabIndex = 0
        Me.uxlblCodigoContrato.Text = "Código del contrato"
        '
        'uxErrorProviderSugerencias
        '
        Me.uxErrorProviderSugerencias.BlinkRate = 200
        Me.uxErrorProviderSugerencias.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.uxErrorProviderSugerencias.ContainerControl = Me
        '
        'GalvaraSeguridadSrv1
        '
        Me.GalvaraSeguridadSrv1.Credentials = Nothing
        Me.GalvaraSeguridadSrv1.SoapHeaderLoginValue = Nothing
        Me.GalvaraSeguridadSrv1.Url = "http://servicios.example/GalvaraSeguridadSrv.asmx"
        Me.GalvaraSeguridadSrv1.UseDefaultCredentials = False
        '
        'uxchkBajaRealTelrivel
        '
        Me.uxchkBajaRealTelrivel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxchkBajaRealTelrivel.AutoSize = True
        Me.uxchkBajaRealTelrivel.Enabled = False
        Me.uxchkBajaRealTelrivel.Location = New System.Drawing.Point(878, 97)
        Me.uxchkBajaRealTelrivel.Name = "uxchkBajaRealTelrivel"
        Me.uxchkBajaRealTelrivel.Size = New System.Drawing.Size(103, 17)
        Me.uxchkBajaRealTelrivel.TabIndex = 81
        Me.uxchkBajaRealTelrivel.Text = "Baja real Telrivel"
        Me.uxchkBajaRealTelrivel.UseVisualStyleBackColor = True
        '
        'uxpckFechaBaja
        '
        Me.uxpckFechaBaja.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpckFechaBaja.AutoCubrir = False
        Me.uxpckFechaBaja.AutoGuardar = False
        Me.uxpckFechaBaja.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaBaja.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaBaja.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.PrimerDia
        Me.uxpckFechaBaja.Enabled = False
        Me.uxpckFechaBaja.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxpckFechaBaja.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxpckFechaBaja.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaBaja.Label.AutoSize = True
        Me.uxpckFechaBaja.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaBaja.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFechaBaja.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaBaja.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaBaja.Label.Size = New System.Drawing.Size(39, 13)
        Me.uxpckFechaBaja.Label.TabIndex = 0
        Me.uxpckFechaBaja.Label.Text = "F. baja"
        Me.uxpckFechaBaja.Location = New System.Drawing.Point(848, 69)
        Me.uxpckFechaBaja.MargenPanelControles = -70
        Me.uxpckFechaBaja.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaBaja.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaBaja.Name = "uxpckFechaBaja"
        Me.uxpckFechaBaja.NombreCampo = "FechaSolicitudBaja"
        Me.uxpckFechaBaja.NombreParametro = "@FechaSolicitudBaja"
        Me.uxpckFechaBaja.Size = New System.Drawing.Size(135, 24)
        Me.uxpckFechaBaja.TabIndex = 82
        '
        'ContratosFormacionModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(1018, 772)
        Me.Controls.Add(Me.uxGroupBoxDatosContrato)
        Me.Controls.Add(Me.uxTabControl)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(1026, 799)
        Me.Name = "ContratosFormacionModiForm"
        Me.NombreId = "@IdContratoFormacion"
        Me.NombreIdRegistro = "IdContratoFormacion"
        Me.ProcDelete = "up_cf_ContratosFormacion_Delete"
        Me.ProcInsert = "up_cf_ContratosFormacion_Insert"
        Me.ProcSelect = "up_cf_ContratosFormacion_Select"
        Me.ProcUpdate = "up_cf_ContratosFormacion_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Pizarra16"
        Me.Text = "Añadir / modificar contrato de formación"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados"
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual"
        ToolTipRow3.Control = Me.uxtxtDocumentoIdentificacionEntidadCliente
        ToolTipRow3.Texto = "Pulse [Intro] o salga de este control para verificar la existencia del documento"
        ToolTipRow4.Control = Me.uxtxtDocumentoIdentificacionAlumno
        ToolTipRow4.Texto = "Pulse [Intro] o salga de este control para verificar la existencia del documento"
        ToolTipRow5.Control = Me.uxtxtCPAlumno
        ToolTipRow5.Texto = "Pulse [Intro] o salga de este control para verificar la existencia del código post" & _
            "al"
        ToolTipRow6.Control = Me.uxtxtCPCentroFormacion
        ToolTipRow6.Texto = "Pulse [Intro] o salga de este control para verificar la existencia del código post" & _
            "al"
        ToolTipRow7.Control = Me.uxtxtCPEntidadCliente
        ToolTipRow7.Texto = "Pulse [Intro] o salga de este control para verificar la existencia del código post" & _
            "al"
        ToolTipRow8.Control = Me.uxtxtDocumentoIdentificacionRepresEntidadCliente
        ToolTipRow8.Texto = "Documento de identificación"
        ToolTipRow9.Control = Me.uxnudHorasMaximasFacturables
        ToolTipRow9.Texto = "Horas máximas facturables"
        ToolTipRow10.Control = Me.uxbtnGenerarCuentaBancaria
        ToolTipRow10.Texto = "Generar la cuenta bancaria a partir del IBAN introducido."
        ToolTipRow11.Control = Me.uxbtnGenerarIban
        ToolTipRow11.Texto = "Generar el IBAN a partir de la cuenta bancaria introducida."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        Me.ToolTipColeccion.Add(ToolTipRow3)
        Me.ToolTipColeccion.Add(ToolTipRow4)
        Me.ToolTipColeccion.Add(ToolTipRow5)
        Me.ToolTipColeccion.Add(ToolTipRow6)
        Me.ToolTipColeccion.Add(ToolTipRow7)
        Me.ToolTipColeccion.Add(ToolTipRow8)
        Me.ToolTipColeccion.Add(ToolTipRow9)
        Me.ToolTipColeccion.Add(ToolTipRow10)
        Me.ToolTipColeccion.Add(ToolTipRow11)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxTabControl.ResumeLayout(False)
        Me.uxTabPageDatosEntidadCliente.ResumeLayout(False)
        Me.uxgbxEmpresaFacturacion.ResumeLayout(False)
        Me.uxGroupBoxDatosTutorEntidadCliente.ResumeLayout(False)
        Me.uxGroupBoxDatosTutorEntidadCliente.PerformLayout()
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.ResumeLayout(False)
        Me.uxGroupBoxDatosCuentaBancariaEntidadCliente.PerformLayout()
        Me.uxGroupBoxDatosContactoEntidadCliente.ResumeLayout(False)
        Me.uxGroupBoxDatosContactoEntidadCliente.PerformLayout()
        Me.uxGroupBoxDatosCentroTrabajoEntidadCliente.ResumeLayout(False)
        Me.uxGroupBoxDatosCentroTrabajoEntidadCliente.PerformLayout()
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.ResumeLayout(False)
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.PerformLayout()
        Me.uxGroupBoxDatosRepresentanteEntidadCliente.ResumeLayout(False)
        Me.uxGroupBoxDatosRepresentanteEntidadCliente.PerformLayout()
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.ResumeLayout(False)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.PerformLayout()
        Me.uxTabPageDatosAlumno.ResumeLayout(False)
        Me.uxGroupBoxDatosTutorLegalAlumno.ResumeLayout(False)
        Me.uxGroupBoxDatosTutorLegalAlumno.PerformLayout()
        Me.uxGroupBoxDatosContactoAlumno.ResumeLayout(False)
        Me.uxGroupBoxDatosContactoAlumno.PerformLayout()
        Me.uxGroupBoxDatosAdicionalesAlumno.ResumeLayout(False)
        Me.uxGroupBoxDatosAdicionalesAlumno.PerformLayout()
        Me.uxGroupBoxDatosPrincipalesAlumno.ResumeLayout(False)
        Me.uxGroupBoxDatosPrincipalesAlumno.PerformLayout()
        Me.uxTabPageCaracterísticasContrato.ResumeLayout(False)
        Me.uxGroupBoxCaracteristicasContratoFormacion.ResumeLayout(False)
        Me.uxGroupBoxCaracteristicasContratoFormacion.PerformLayout()
        Me.uxGroupBoxColectivosAlumno.ResumeLayout(False)
        Me.uxGroupBoxColectivosAlumno.PerformLayout()
        Me.uxTabPageCentroFormacion.ResumeLayout(False)
        Me.uxGroupBoxIdentificadorCentroFormacion.ResumeLayout(False)
        Me.uxGroupBoxIdentificadorCentroFormacion.PerformLayout()
        Me.uxGroupBoxDatosContactoCentroFormacion.ResumeLayout(False)
        Me.uxGroupBoxDatosContactoCentroFormacion.PerformLayout()
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.ResumeLayout(False)
        Me.uxGroupBoxDatosPrincipalesCentroFormacion.PerformLayout()
        Me.uxtabPageInterrupciones.ResumeLayout(False)
        CType(Me.uxgrdInterrupciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxtabPageCambiosContratosFormacion.ResumeLayout(False)
        CType(Me.uxgrdCambiosCentroFormacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxGroupBoxDatosContrato.ResumeLayout(False)
        Me.uxGroupBoxDatosContrato.PerformLayout()
        CType(Me.uxErrorProviderSugerencias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
