Partial Public Class ContratosFormacionModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.uxtxtCccEntidadClienteNumeroCuenta.MaxLength = 10
        Me.uxtxtCccEntidadClienteNumeroCuenta.Name = "uxtxtCccEntidadClienteNumeroCuenta"
        Me.uxtxtCccEntidadClienteNumeroCuenta.Size = New System.Drawing.Size(171, 21)
        Me.uxtxtCccEntidadClienteNumeroCuenta.TabIndex = 12
        Me.uxlblCccEntidadClienteNumeroCuenta.AutoSize = True
        Me.uxlblCccEntidadClienteNumeroCuenta.Location = New System.Drawing.Point(308, 67)
        Me.uxlblCccEntidadClienteNumeroCuenta.Name = "uxlblCccEntidadClienteNumeroCuenta"
        Me.uxlblCccEntidadClienteNumeroCuenta.Size = New System.Drawing.Size(95, 13)
        Me.uxlblCccEntidadClienteNumeroCuenta.TabIndex = 11
        Me.uxlblCccEntidadClienteNumeroCuenta.Text = "Número de cuenta"
        Me.uxtxtCccEntidadClienteDigitosControl.Location = New System.Drawing.Point(257, 82)
        Me.uxtxtCccEntidadClienteDigitosControl.MaxLength = 2
        Me.uxtxtCccEntidadClienteDigitosControl.Name = "uxtxtCccEntidadClienteDigitosControl"
        Me.uxtxtCccEntidadClienteDigitosControl.Size = New System.Drawing.Size(32, 21)
        Me.uxtxtCccEntidadClienteDigitosControl.TabIndex = 10
        Me.uxlblCccEntidadClienteDigitosControl.AutoSize = True
        Me.uxlblCccEntidadClienteDigitosControl.Location = New System.Drawing.Point(257, 67)
        Me.uxlblCccEntidadClienteDigitosControl.Name = "uxlblCccEntidadClienteDigitosControl"
        Me.uxlblCccEntidadClienteDigitosControl.Size = New System.Drawing.Size(32, 13)
        Me.uxlblCccEntidadClienteDigitosControl.TabIndex = 9
        Me.uxlblCccEntidadClienteDigitosControl.Text = "D. C."
        Me.uxtxtCccEntidadClienteOficina.Location = New System.Drawing.Point(180, 82)
        Me.uxtxtCccEntidadClienteOficina.MaxLength = 4
        Me.uxtxtCccEntidadClienteOficina.Name = "uxtxtCccEntidadClienteOficina"
        Me.uxtxtCccEntidadClienteOficina.Size = New System.Drawing.Size(56, 21)
        Me.uxtxtCccEntidadClienteOficina.TabIndex = 8
        Me.uxlblCccEntidadClienteOficina.AutoSize = True
        Me.uxlblCccEntidadClienteOficina.Location = New System.Drawing.Point(179, 67)
        Me.uxlblCccEntidadClienteOficina.Name = "uxlblCccEntidadClienteOficina"
        Me.uxlblCccEntidadClienteOficina.Size = New System.Drawing.Size(40, 13)
        Me.uxlblCccEntidadClienteOficina.TabIndex = 7
        Me.uxlblCccEntidadClienteOficina.Text = "Oficina"
        Me.uxtxtCccEntidadClienteEntidad.Location = New System.Drawing.Point(103, 82)
        Me.uxtxtCccEntidadClienteEntidad.MaxLength = 4
        Me.uxtxtCccEntidadClienteEntidad.Name = "uxtxtCccEntidadClienteEntidad"
        Me.uxtxtCccEntidadClienteEntidad.Size = New System.Drawing.Size(56, 21)
        Me.uxtxtCccEntidadClienteEntidad.TabIndex = 6
        Me.uxlblCccEntidadClienteEntidad.AutoSize = True
        Me.uxlblCccEntidadClienteEntidad.Location = New System.Drawing.Point(102, 67)
        Me.uxlblCccEntidadClienteEntidad.Name = "uxlblCccEntidadClienteEntidad"
        Me.uxlblCccEntidadClienteEntidad.Size = New System.Drawing.Size(43, 13)
        Me.uxlblCccEntidadClienteEntidad.TabIndex = 5
        Me.uxlblCccEntidadClienteEntidad.Text = "Entidad"
        Me.uxGroupBoxDatosContactoEntidadCliente.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxGroupBoxDatosContactoEntidadCliente.Controls.Add(Me.uxtxtTelefonoMovilEntidadCliente)
        Me.uxGroupBoxDatosContactoEntidadCliente.Controls.Add(Me.uxlblTelefonoMovilEntidadCliente)
        Me.uxGroupBoxDatosContactoEntidadCliente.Controls.Add(Me.uxtxtEmailEntidadCliente)
        Me.uxGroupBoxDatosContactoEntidadCliente.Controls.Add(Me.uxlblEmailEntidadCliente)
        Me.uxGroupBoxDatosContactoEntidadCliente.Controls.Add(Me.uxtxtFaxEntidadCliente)
        Me.uxGroupBoxDatosContactoEntidadCliente.Controls.Add(Me.uxlblFaxEntidadCliente)
        Me.uxGroupBoxDatosContactoEntidadCliente.Controls.Add(Me.uxtxtTelefonoFijoEntidadCliente)
        Me.uxGroupBoxDatosContactoEntidadCliente.Controls.Add(Me.uxlblTelefonoFijoEntidadCliente)
        Me.uxGroupBoxDatosContactoEntidadCliente.Controls.Add(Me.uxtxtPersonaContactoEntidadCliente)
        Me.uxGroupBoxDatosContactoEntidadCliente.Controls.Add(Me.uxlblPersonaContactoEntidadCliente)
        Me.uxGroupBoxDatosContactoEntidadCliente.Location = New System.Drawing.Point(6, 214)
        Me.uxGroupBoxDatosContactoEntidadCliente.Name = "uxGroupBoxDatosContactoEntidadCliente"
        Me.uxGroupBoxDatosContactoEntidadCliente.Size = New System.Drawing.Size(448, 91)
        Me.uxGroupBoxDatosContactoEntidadCliente.TabIndex = 1
        Me.uxGroupBoxDatosContactoEntidadCliente.TabStop = False
        Me.uxGroupBoxDatosContactoEntidadCliente.Text = "Datos de contacto"
        Me.uxtxtTelefonoMovilEntidadCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtTelefonoMovilEntidadCliente.Location = New System.Drawing.Point(328, 18)
        Me.uxtxtTelefonoMovilEntidadCliente.MaxLength = 20
        Me.uxtxtTelefonoMovilEntidadCliente.Name = "uxtxtTelefonoMovilEntidadCliente"
        Me.uxtxtTelefonoMovilEntidadCliente.Size = New System.Drawing.Size(99, 21)
        Me.uxtxtTelefonoMovilEntidadCliente.TabIndex = 3
        Me.uxlblTelefonoMovilEntidadCliente.AutoSize = True
        Me.uxlblTelefonoMovilEntidadCliente.Location = New System.Drawing.Point(265, 21)
        Me.uxlblTelefonoMovilEntidadCliente.Name = "uxlblTelefonoMovilEntidadCliente"
        Me.uxlblTelefonoMovilEntidadCliente.Size = New System.Drawing.Size(50, 13)
        Me.uxlblTelefonoMovilEntidadCliente.TabIndex = 2
        Me.uxlblTelefonoMovilEntidadCliente.Text = "Tlf. móvil"
        Me.uxtxtEmailEntidadCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtEmailEntidadCliente.Location = New System.Drawing.Point(328, 42)
        Me.uxtxtEmailEntidadCliente.MaxLength = 100
        Me.uxtxtEmailEntidadCliente.Name = "uxtxtEmailEntidadCliente"
        Me.uxtxtEmailEntidadCliente.Size = New System.Drawing.Size(99, 21)
        Me.uxtxtEmailEntidadCliente.TabIndex = 7
        Me.uxlblEmailEntidadCliente.AutoSize = True
        Me.uxlblEmailEntidadCliente.Location = New System.Drawing.Point(265, 45)
        Me.uxlblEmailEntidadCliente.Name = "uxlblEmailEntidadCliente"
        Me.uxlblEmailEntidadCliente.Size = New System.Drawing.Size(31, 13)
        Me.uxlblEmailEntidadCliente.TabIndex = 6
        Me.uxlblEmailEntidadCliente.Text = "Email"
        Me.uxtxtFaxEntidadCliente.Location = New System.Drawing.Point(118, 42)
        Me.uxtxtFaxEntidadCliente.MaxLength = 20
        Me.uxtxtFaxEntidadCliente.Name = "uxtxtFaxEntidadCliente"
        Me.uxtxtFaxEntidadCliente.Size = New System.Drawing.Size(127, 21)
        Me.uxtxtFaxEntidadCliente.TabIndex = 5
        Me.uxlblFaxEntidadCliente.AutoSize = True
        Me.uxlblFaxEntidadCliente.Location = New System.Drawing.Point(6, 45)
        Me.uxlblFaxEntidadCliente.Name = "uxlblFaxEntidadCliente"
        Me.uxlblFaxEntidadCliente.Size = New System.Drawing.Size(25, 13)
        Me.uxlblFaxEntidadCliente.TabIndex = 4
        Me.uxlblFaxEntidadCliente.Text = "Fax"
        Me.uxtxtTelefonoFijoEntidadCliente.Location = New System.Drawing.Point(118, 18)
        Me.uxtxtTelefonoFijoEntidadCliente.MaxLength = 20
        Me.uxtxtTelefonoFijoEntidadCliente.Name = "uxtxtTelefonoFijoEntidadCliente"
        Me.uxtxtTelefonoFijoEntidadCliente.Size = New System.Drawing.Size(127, 21)
        Me.uxtxtTelefonoFijoEntidadCliente.TabIndex = 1
        Me.uxlblTelefonoFijoEntidadCliente.AutoSize = True
        Me.uxlblTelefonoFijoEntidadCliente.Location = New System.Drawing.Point(6, 21)
        Me.uxlblTelefonoFijoEntidadCliente.Name = "uxlblTelefonoFijoEntidadCliente"
        Me.uxlblTelefonoFijoEntidadCliente.Size = New System.Drawing.Size(67, 13)
        Me.uxlblTelefonoFijoEntidadCliente.TabIndex = 0
        Me.uxlblTelefonoFijoEntidadCliente.Text = "Teléfono fijo"
        Me.uxtxtPersonaContactoEntidadCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtPersonaContactoEntidadCliente.Location = New System.Drawing.Point(118, 66)
        Me.uxtxtPersonaContactoEntidadCliente.MaxLength = 200
        Me.uxtxtPersonaContactoEntidadCliente.Name = "uxtxtPersonaContactoEntidadCliente"
        Me.uxtxtPersonaContactoEntidadCliente.Size = New System.Drawing.Size(309, 21)
        Me.uxtxtPersonaContactoEntidadCliente.TabIndex = 9
        Me.uxlblPersonaContactoEntidadCliente.AutoSize = True
        Me.uxlblPersonaContactoEntidadCliente.Location = New System.Drawing.Point(6, 69)
        Me.uxlblPersonaContactoEntidadCliente.Name = "uxlblPersonaContactoEntidadCliente"
        Me.uxlblPersonaContactoEntidadCliente.Size = New System.Drawing.Size(106, 13)
        Me.uxlblPersonaContactoEntidadCliente.TabIndex = 8
        Me.uxlblPersonaContactoEntidadCliente.Text = "Persona de contacto"
        Me.uxGroupBoxDatosCentroTrabajoEntidadCliente.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxGroupBoxDatosCentroTrabajoEntidadCliente.Controls.Add(Me.uxlblIdProvinciaCentroTrabajoEntidadCliente)
        Me.uxGroupBoxDatosCentroTrabajoEntidadCliente.Controls.Add(Me.uxcmbIdProvinciaCentroTrabajoEntidadCliente)
        Me.uxGroupBoxDatosCentroTrabajoEntidadCliente.Controls.Add(Me.uxtxtCodPoblacionCentroTrabajoEntidadCliente)
        Me.uxGroupBoxDatosCentroTrabajoEntidadCliente.Controls.Add(Me.uxlblCodPoblacionCentroTrabajoEntidadCliente)
        Me.uxGroupBoxDatosCentroTrabajoEntidadCliente.Controls.Add(Me.uxtxtCodigoPaisCentroTrabajoEntidadCliente)
        Me.uxGroupBoxDatosCentroTrabajoEntidadCliente.Controls.Add(Me.uxlblCodigoPaisCentroTrabajo)
        Me.uxGroupBoxDatosCentroTrabajoEntidadCliente.Controls.Add(Me.uxtxtPoblacionCentroTrabajoEntidadCliente)
        Me.uxGroupBoxDatosCentroTrabajoEntidadCliente.Controls.Add(Me.uxcmbPaisCentroTrabajoEntidadCliente)
        Me.uxGroupBoxDatosCentroTrabajoEntidadCliente.Controls.Add(Me.uxlblPoblacionCentroTrabajoEntidadCliente)
        Me.uxGroupBoxDatosCentroTrabajoEntidadCliente.Controls.Add(Me.uxlblPaisCentroTrabajoEntidadCliente)
        Me.uxGroupBoxDatosCentroTrabajoEntidadCliente.Location = New System.Drawing.Point(460, 3)
        Me.uxGroupBoxDatosCentroTrabajoEntidadCliente.Name = "uxGroupBoxDatosCentroTrabajoEntidadCliente"
        Me.uxGroupBoxDatosCentroTrabajoEntidadCliente.Size = New System.Drawing.Size(520, 95)
        Me.uxGroupBoxDatosCentroTrabajoEntidadCliente.TabIndex = 3
        Me.uxGroupBoxDatosCentroTrabajoEntidadCliente.TabStop = False
        Me.uxGroupBoxDatosCentroTrabajoEntidadCliente.Tag = "1"
        Me.uxGroupBoxDatosCentroTrabajoEntidadCliente.Text = "Datos del centro de trabajo"
        Me.uxlblIdProvinciaCentroTrabajoEntidadCliente.AutoSize = True
        Me.uxlblIdProvinciaCentroTrabajoEntidadCliente.Location = New System.Drawing.Point(6, 47)
        Me.uxlblIdProvinciaCentroTrabajoEntidadCliente.Name = "uxlblIdProvinciaCentroTrabajoEntidadCliente"
        Me.uxlblIdProvinciaCentroTrabajoEntidadCliente.Size = New System.Drawing.Size(50, 13)
        Me.uxlblIdProvinciaCentroTrabajoEntidadCliente.TabIndex = 4
        Me.uxlblIdProvinciaCentroTrabajoEntidadCliente.Text = "Provincia"
        Me.uxcmbIdProvinciaCentroTrabajoEntidadCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbIdProvinciaCentroTrabajoEntidadCliente.FormattingEnabled = True
        Me.uxcmbIdProvinciaCentroTrabajoEntidadCliente.Location = New System.Drawing.Point(64, 44)
        Me.uxcmbIdProvinciaCentroTrabajoEntidadCliente.Name = "uxcmbIdProvinciaCentroTrabajoEntidadCliente"
        Me.uxcmbIdProvinciaCentroTrabajoEntidadCliente.Size = New System.Drawing.Size(439, 21)
        Me.uxcmbIdProvinciaCentroTrabajoEntidadCliente.TabIndex = 5
        Me.uxlblCodPoblacionCentroTrabajoEntidadCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblCodPoblacionCentroTrabajoEntidadCliente.AutoSize = True
        Me.uxlblCodPoblacionCentroTrabajoEntidadCliente.Location = New System.Drawing.Point(388, 71)
        Me.uxlblCodPoblacionCentroTrabajoEntidadCliente.Name = "uxlblCodPoblacionCentroTrabajoEntidadCliente"
        Me.uxlblCodPoblacionCentroTrabajoEntidadCliente.Size = New System.Drawing.Size(57, 13)
        Me.uxlblCodPoblacionCentroTrabajoEntidadCliente.TabIndex = 8
        Me.uxlblCodPoblacionCentroTrabajoEntidadCliente.Text = "Cód. pobl."
        Me.uxtxtCodigoPaisCentroTrabajoEntidadCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCodigoPaisCentroTrabajoEntidadCliente.Enabled = False
        Me.uxtxtCodigoPaisCentroTrabajoEntidadCliente.Location = New System.Drawing.Point(473, 20)
        Me.uxtxtCodigoPaisCentroTrabajoEntidadCliente.MaxLength = 3
        Me.uxtxtCodigoPaisCentroTrabajoEntidadCliente.Name = "uxtxtCodigoPaisCentroTrabajoEntidadCliente"
        Me.uxtxtCodigoPaisCentroTrabajoEntidadCliente.Size = New System.Drawing.Size(30, 21)
        Me.uxtxtCodigoPaisCentroTrabajoEntidadCliente.TabIndex = 3
        Me.uxtxtCodigoPaisCentroTrabajoEntidadCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxlblCodigoPaisCentroTrabajo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblCodigoPaisCentroTrabajo.AutoSize = True
        Me.uxlblCodigoPaisCentroTrabajo.Location = New System.Drawing.Point(415, 23)
        Me.uxlblCodigoPaisCentroTrabajo.Name = "uxlblCodigoPaisCentroTrabajo"
        Me.uxlblCodigoPaisCentroTrabajo.Size = New System.Drawing.Size(52, 13)
        Me.uxlblCodigoPaisCentroTrabajo.TabIndex = 2
        Me.uxlblCodigoPaisCentroTrabajo.Text = "Cód. país"
        Me.uxtxtPoblacionCentroTrabajoEntidadCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtPoblacionCentroTrabajoEntidadCliente.Enabled = False
        Me.uxtxtPoblacionCentroTrabajoEntidadCliente.Location = New System.Drawing.Point(64, 68)
        Me.uxtxtPoblacionCentroTrabajoEntidadCliente.MaxLength = 100
        Me.uxtxtPoblacionCentroTrabajoEntidadCliente.Name = "uxtxtPoblacionCentroTrabajoEntidadCliente"
        Me.uxtxtPoblacionCentroTrabajoEntidadCliente.Size = New System.Drawing.Size(318, 21)
        Me.uxtxtPoblacionCentroTrabajoEntidadCliente.TabIndex = 7
        Me.uxtxtPoblacionCentroTrabajoEntidadCliente.Tag = "1"
        Me.uxcmbPaisCentroTrabajoEntidadCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbPaisCentroTrabajoEntidadCliente.Enabled = False
        Me.uxcmbPaisCentroTrabajoEntidadCliente.FormattingEnabled = True
        Me.uxcmbPaisCentroTrabajoEntidadCliente.Location = New System.Drawing.Point(64, 20)
        Me.uxcmbPaisCentroTrabajoEntidadCliente.Name = "uxcmbPaisCentroTrabajoEntidadCliente"
        Me.uxcmbPaisCentroTrabajoEntidadCliente.Size = New System.Drawing.Size(333, 21)
        Me.uxcmbPaisCentroTrabajoEntidadCliente.TabIndex = 1
        Me.uxcmbPaisCentroTrabajoEntidadCliente.Tag = "1"
        Me.uxlblPoblacionCentroTrabajoEntidadCliente.AutoSize = True
        Me.uxlblPoblacionCentroTrabajoEntidadCliente.Location = New System.Drawing.Point(6, 71)
        Me.uxlblPoblacionCentroTrabajoEntidadCliente.Name = "uxlblPoblacionCentroTrabajoEntidadCliente"
        Me.uxlblPoblacionCentroTrabajoEntidadCliente.Size = New System.Drawing.Size(52, 13)
        Me.uxlblPoblacionCentroTrabajoEntidadCliente.TabIndex = 6
        Me.uxlblPoblacionCentroTrabajoEntidadCliente.Tag = "1"
        Me.uxlblPoblacionCentroTrabajoEntidadCliente.Text = "Población"
        Me.uxlblPaisCentroTrabajoEntidadCliente.AutoSize = True
        Me.uxlblPaisCentroTrabajoEntidadCliente.Location = New System.Drawing.Point(6, 23)
        Me.uxlblPaisCentroTrabajoEntidadCliente.Name = "uxlblPaisCentroTrabajoEntidadCliente"
        Me.uxlblPaisCentroTrabajoEntidadCliente.Size = New System.Drawing.Size(26, 13)
        Me.uxlblPaisCentroTrabajoEntidadCliente.TabIndex = 0
        Me.uxlblPaisCentroTrabajoEntidadCliente.Tag = "1"
        Me.uxlblPaisCentroTrabajoEntidadCliente.Text = "País"
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.Controls.Add(Me.uxtxtCodigoCnaeCotizacionEntidadCliente)
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.Controls.Add(Me.uxlblCodigoCnaeCotizacionEntidadCliente)
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.Controls.Add(Me.uxcmbCnaeEntidadCliente)
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.Controls.Add(Me.uxchkCnaeEntidadCliente)
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.Controls.Add(Me.uxtxtNombreCnaeCotizacionEntidadCliente)
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.Controls.Add(Me.uxlblNombreCnaeCotizacionEntidadCliente)
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.Controls.Add(Me.uxtxtDCCotizacionEntidadCliente)
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.Controls.Add(Me.uxlblDCCotizacionEntidadCliente)
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.Controls.Add(Me.uxtxtNumCuentaCotizacionEntidadCliente)
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.Controls.Add(Me.uxlblNumCuentaCotizacionEntidadCliente)
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.Controls.Add(Me.uxtxtCodProvinciaCotizacionEntidadCliente)
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.Controls.Add(Me.uxlblCódigoProvinciaCotizacionEntidadCliente)
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.Controls.Add(Me.uxtxtRegimenCotizacionEntidadCliente)
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.Controls.Add(Me.uxlblRegimenCotizacionEntidadCliente)
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.Enabled = False
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.Location = New System.Drawing.Point(6, 307)
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.Name = "uxGroupBoxDatosCuentaCotizacionEntidadCliente"
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.Size = New System.Drawing.Size(448, 131)
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.TabIndex = 2
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.TabStop = False
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.Tag = "1"
        Me.uxGroupBoxDatosCuentaCotizacionEntidadCliente.Text = "Datos de la cuenta de cotización"
        Me.uxtxtCodigoCnaeCotizacionEntidadCliente.Location = New System.Drawing.Point(6, 105)
        Me.uxtxtCodigoCnaeCotizacionEntidadCliente.MaxLength = 2
        Me.uxtxtCodigoCnaeCotizacionEntidadCliente.Name = "uxtxtCodigoCnaeCotizacionEntidadCliente"
        Me.uxtxtCodigoCnaeCotizacionEntidadCliente.Size = New System.Drawing.Size(97, 21)
        Me.uxtxtCodigoCnaeCotizacionEntidadCliente.TabIndex = 11
        Me.uxtxtCodigoCnaeCotizacionEntidadCliente.Tag = "1"
        Me.uxlblCodigoCnaeCotizacionEntidadCliente.AutoSize = True
        Me.uxlblCodigoCnaeCotizacionEntidadCliente.Location = New System.Drawing.Point(3, 89)
        Me.uxlblCodigoCnaeCotizacionEntidadCliente.Name = "uxlblCodigoCnaeCotizacionEntidadCliente"
        Me.uxlblCodigoCnaeCotizacionEntidadCliente.Size = New System.Drawing.Size(40, 13)
        Me.uxlblCodigoCnaeCotizacionEntidadCliente.TabIndex = 10
        Me.uxlblCodigoCnaeCotizacionEntidadCliente.Tag = "1"
        Me.uxlblCodigoCnaeCotizacionEntidadCliente.Text = "Código"
        Me.uxcmbCnaeEntidadCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbCnaeEntidadCliente.DropDownWidth = 400
        Me.uxcmbCnaeEntidadCliente.Enabled = False
        Me.uxcmbCnaeEntidadCliente.FormattingEnabled = True
        Me.uxcmbCnaeEntidadCliente.Location = New System.Drawing.Point(122, 65)
        Me.uxcmbCnaeEntidadCliente.Name = "uxcmbCnaeEntidadCliente"
        Me.uxcmbCnaeEntidadCliente.Size = New System.Drawing.Size(309, 21)
        Me.uxcmbCnaeEntidadCliente.TabIndex = 9
        Me.uxchkCnaeEntidadCliente.AutoSize = True
        Me.uxchkCnaeEntidadCliente.Location = New System.Drawing.Point(6, 69)
        Me.uxchkCnaeEntidadCliente.Name = "uxchkCnaeEntidadCliente"
        Me.uxchkCnaeEntidadCliente.Size = New System.Drawing.Size(110, 17)
        Me.uxchkCnaeEntidadCliente.TabIndex = 8
        Me.uxchkCnaeEntidadCliente.Text = "Seleccionar CNAE"
        Me.uxchkCnaeEntidadCliente.UseVisualStyleBackColor = True
        Me.uxtxtNombreCnaeCotizacionEntidadCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombreCnaeCotizacionEntidadCliente.Location = New System.Drawing.Point(122, 105)
        Me.uxtxtNombreCnaeCotizacionEntidadCliente.MaxLength = 300
        Me.uxtxtNombreCnaeCotizacionEntidadCliente.Name = "uxtxtNombreCnaeCotizacionEntidadCliente"
        Me.uxtxtNombreCnaeCotizacionEntidadCliente.Size = New System.Drawing.Size(309, 21)
        Me.uxtxtNombreCnaeCotizacionEntidadCliente.TabIndex = 13
        Me.uxtxtNombreCnaeCotizacionEntidadCliente.Tag = "1"
        Me.uxlblNombreCnaeCotizacionEntidadCliente.AutoSize = True
        Me.uxlblNombreCnaeCotizacionEntidadCliente.Location = New System.Drawing.Point(119, 89)
        Me.uxlblNombreCnaeCotizacionEntidadCliente.Name = "uxlblNombreCnaeCotizacionEntidadCliente"
        Me.uxlblNombreCnaeCotizacionEntidadCliente.Size = New System.Drawing.Size(169, 13)
        Me.uxlblNombreCnaeCotizacionEntidadCliente.TabIndex = 12
        Me.uxlblNombreCnaeCotizacionEntidadCliente.Tag = "1"
        Me.uxlblNombreCnaeCotizacionEntidadCliente.Text = "Nombre de la actividad económica"
        Me.uxtxtDCCotizacionEntidadCliente.Location = New System.Drawing.Point(268, 38)
        Me.uxtxtDCCotizacionEntidadCliente.MaxLength = 2
        Me.uxtxtDCCotizacionEntidadCliente.Name = "uxtxtDCCotizacionEntidadCliente"
        Me.uxtxtDCCotizacionEntidadCliente.Size = New System.Drawing.Size(38, 21)
        Me.uxtxtDCCotizacionEntidadCliente.TabIndex = 7
        Me.uxtxtDCCotizacionEntidadCliente.Tag = "1"
        Me.uxlblDCCotizacionEntidadCliente.AutoSize = True
        Me.uxlblDCCotizacionEntidadCliente.Location = New System.Drawing.Point(265, 22)
        Me.uxlblDCCotizacionEntidadCliente.Name = "uxlblDCCotizacionEntidadCliente"
        Me.uxlblDCCotizacionEntidadCliente.Size = New System.Drawing.Size(75, 13)
        Me.uxlblDCCotizacionEntidadCliente.TabIndex = 6
        Me.uxlblDCCotizacionEntidadCliente.Tag = "1"
        Me.uxlblDCCotizacionEntidadCliente.Text = "Dígitos control"
        Me.uxtxtNumCuentaCotizacionEntidadCliente.Location = New System.Drawing.Point(151, 38)
        Me.uxtxtNumCuentaCotizacionEntidadCliente.MaxLength = 7
        Me.uxtxtNumCuentaCotizacionEntidadCliente.Name = "uxtxtNumCuentaCotizacionEntidadCliente"
        Me.uxtxtNumCuentaCotizacionEntidadCliente.Size = New System.Drawing.Size(94, 21)
        Me.uxtxtNumCuentaCotizacionEntidadCliente.TabIndex = 5
        Me.uxtxtNumCuentaCotizacionEntidadCliente.Tag = "1"
        Me.uxlblNumCuentaCotizacionEntidadCliente.AutoSize = True
        Me.uxlblNumCuentaCotizacionEntidadCliente.Location = New System.Drawing.Point(148, 22)
        Me.uxlblNumCuentaCotizacionEntidadCliente.Name = "uxlblNumCuentaCotizacionEntidadCliente"
        Me.uxlblNumCuentaCotizacionEntidadCliente.Size = New System.Drawing.Size(95, 13)
        Me.uxlblNumCuentaCotizacionEntidadCliente.TabIndex = 4
        Me.uxlblNumCuentaCotizacionEntidadCliente.Tag = "1"
        Me.uxlblNumCuentaCotizacionEntidadCliente.Text = "Número de cuenta"
        Me.uxlblCódigoProvinciaCotizacionEntidadCliente.AutoSize = True
        Me.uxlblCódigoProvinciaCotizacionEntidadCliente.Location = New System.Drawing.Point(89, 22)
        Me.uxlblCódigoProvinciaCotizacionEntidadCliente.Name = "uxlblCódigoProvinciaCotizacionEntidadCliente"
        Me.uxlblCódigoProvinciaCotizacionEntidadCliente.Size = New System.Drawing.Size(47, 13)
        Me.uxlblCódigoProvinciaCotizacionEntidadCliente.TabIndex = 2
        Me.uxlblCódigoProvinciaCotizacionEntidadCliente.Tag = "1"
        Me.uxlblCódigoProvinciaCotizacionEntidadCliente.Text = "C. prov."
        Me.uxtxtRegimenCotizacionEntidadCliente.Location = New System.Drawing.Point(6, 38)
        Me.uxtxtRegimenCotizacionEntidadCliente.MaxLength = 4
        Me.uxtxtRegimenCotizacionEntidadCliente.Name = "uxtxtRegimenCotizacionEntidadCliente"
        Me.uxtxtRegimenCotizacionEntidadCliente.Size = New System.Drawing.Size(63, 21)
        Me.uxtxtRegimenCotizacionEntidadCliente.TabIndex = 1
        Me.uxtxtRegimenCotizacionEntidadCliente.Tag = "1"
        Me.uxlblRegimenCotizacionEntidadCliente.AutoSize = True
        Me.uxlblRegimenCotizacionEntidadCliente.Location = New System.Drawing.Point(3, 22)
        Me.uxlblRegimenCotizacionEntidadCliente.Name = "uxlblRegimenCotizacionEntidadCliente"
        Me.uxlblRegimenCotizacionEntidadCliente.Size = New System.Drawing.Size(48, 13)
        Me.uxlblRegimenCotizacionEntidadCliente.TabIndex = 0
        Me.uxlblRegimenCotizacionEntidadCliente.Tag = "1"
        Me.uxlblRegimenCotizacionEntidadCliente.Text = "Régimen"
        Me.uxGroupBoxDatosRepresentanteEntidadCliente.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxGroupBoxDatosRepresentanteEntidadCliente.Controls.Add(Me.uxtxtCargoRepresEntidadCliente)
        Me.uxGroupBoxDatosRepresentanteEntidadCliente.Controls.Add(Me.uxlblCargoRepresEntidadCliente)
        Me.uxGroupBoxDatosRepresentanteEntidadCliente.Controls.Add(Me.uxtxtRepresEntidadCliente)
        Me.uxGroupBoxDatosRepresentanteEntidadCliente.Controls.Add(Me.uxlblRepresEntidadCliente)
        Me.uxGroupBoxDatosRepresentanteEntidadCliente.Controls.Add(Me.uxtxtDocumentoIdentificacionRepresEntidadCliente)
        Me.uxGroupBoxDatosRepresentanteEntidadCliente.Controls.Add(Me.uxlblDocumentoIdentificacionRepresEntidadCliente)
        Me.uxGroupBoxDatosRepresentanteEntidadCliente.Location = New System.Drawing.Point(460, 100)
        Me.uxGroupBoxDatosRepresentanteEntidadCliente.Name = "uxGroupBoxDatosRepresentanteEntidadCliente"
        Me.uxGroupBoxDatosRepresentanteEntidadCliente.Size = New System.Drawing.Size(520, 69)
        Me.uxGroupBoxDatosRepresentanteEntidadCliente.TabIndex = 4
        Me.uxGroupBoxDatosRepresentanteEntidadCliente.TabStop = False
        Me.uxGroupBoxDatosRepresentanteEntidadCliente.Text = "Datos del representante"
        Me.uxtxtCargoRepresEntidadCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCargoRepresEntidadCliente.Location = New System.Drawing.Point(70, 44)
        Me.uxtxtCargoRepresEntidadCliente.MaxLength = 100
        Me.uxtxtCargoRepresEntidadCliente.Name = "uxtxtCargoRepresEntidadCliente"
        Me.uxtxtCargoRepresEntidadCliente.Size = New System.Drawing.Size(433, 21)
        Me.uxtxtCargoRepresEntidadCliente.TabIndex = 5
        Me.uxtxtCargoRepresEntidadCliente.Tag = "1"
        Me.uxlblCargoRepresEntidadCliente.AutoSize = True
        Me.uxlblCargoRepresEntidadCliente.Location = New System.Drawing.Point(6, 47)
        Me.uxlblCargoRepresEntidadCliente.Name = "uxlblCargoRepresEntidadCliente"
        Me.uxlblCargoRepresEntidadCliente.Size = New System.Drawing.Size(36, 13)
        Me.uxlblCargoRepresEntidadCliente.TabIndex = 4
        Me.uxlblCargoRepresEntidadCliente.Tag = "1"
        Me.uxlblCargoRepresEntidadCliente.Text = "Cargo"
        Me.uxtxtRepresEntidadCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtRepresEntidadCliente.Location = New System.Drawing.Point(286, 20)
        Me.uxtxtRepresEntidadCliente.MaxLength = 200
        Me.uxtxtRepresEntidadCliente.Name = "uxtxtRepresEntidadCliente"
        Me.uxtxtRepresEntidadCliente.Size = New System.Drawing.Size(217, 21)
        Me.uxtxtRepresEntidadCliente.TabIndex = 3
        Me.uxlblRepresEntidadCliente.AutoSize = True
        Me.uxlblRepresEntidadCliente.Location = New System.Drawing.Point(194, 23)
        Me.uxlblRepresEntidadCliente.Name = "uxlblRepresEntidadCliente"
        Me.uxlblRepresEntidadCliente.Size = New System.Drawing.Size(90, 13)
        Me.uxlblRepresEntidadCliente.TabIndex = 2
        Me.uxlblRepresEntidadCliente.Text = "Nombre completo"
        Me.uxlblDocumentoIdentificacionRepresEntidadCliente.AutoSize = True
        Me.uxlblDocumentoIdentificacionRepresEntidadCliente.Location = New System.Drawing.Point(6, 23)
        Me.uxlblDocumentoIdentificacionRepresEntidadCliente.Name = "uxlblDocumentoIdentificacionRepresEntidadCliente"
        Me.uxlblDocumentoIdentificacionRepresEntidadCliente.Size = New System.Drawing.Size(60, 13)
        Me.uxlblDocumentoIdentificacionRepresEntidadCliente.TabIndex = 0
        Me.uxlblDocumentoIdentificacionRepresEntidadCliente.Text = "Doc. ident."
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Controls.Add(Me.uxnudHorasMaximasFacturables)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Controls.Add(Me.uxfndIdConvenio)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Controls.Add(Me.uxtxtCodPoblacionEntidadCliente)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Controls.Add(Me.uxlblCodPoblacionEntidadCliente)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Controls.Add(Me.uxtxtCodigoPaisEntidadCliente)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Controls.Add(Me.uxlblCodigoPaisEntidadCliente)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Controls.Add(Me.uxlblPaisEntidadCliente)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Controls.Add(Me.uxcmbPaisEntidadCliente)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Controls.Add(Me.uxlblProvinciaEntidadCliente)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Controls.Add(Me.uxcmbIdProvinciaEntidadCliente)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Controls.Add(Me.uxtxtCPEntidadCliente)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Controls.Add(Me.uxlblCPEntidadCliente)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Controls.Add(Me.uxtxtPoblacionEntidadCliente)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Controls.Add(Me.uxlblPoblacionEntidadCliente)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Controls.Add(Me.uxtxtDireccionEntidadCliente)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Controls.Add(Me.uxlblDireccionEntidadCliente)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Controls.Add(Me.uxtxtRazonSocialEntidadCliente)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Controls.Add(Me.uxlblRazonSocialEmpresa)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Controls.Add(Me.uxtxtDocumentoIdentificacionEntidadCliente)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Controls.Add(Me.uxlblDocumentoIdentificacionEntidadCliente)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Controls.Add(Me.uxcmbTipoDocumentoIdentificacionEntidadCliente)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Location = New System.Drawing.Point(6, 3)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Name = "uxGroupBoxDatosPrincipalesEntidadCliente"
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Size = New System.Drawing.Size(448, 207)
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.TabIndex = 0
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.TabStop = False
        Me.uxGroupBoxDatosPrincipalesEntidadCliente.Text = "Datos principales"
        Me.uxfndIdConvenio.AnchoListBox = 0
        Me.uxfndIdConvenio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndIdConvenio.AutoCargarDatos = True
        Me.uxfndIdConvenio.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdConvenio.Buscador = True
        Me.uxfndIdConvenio.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.SegunSeleccion
        Me.uxfndIdConvenio.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndIdConvenio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndIdConvenio.ControlEnlazado = Nothing
        Me.uxfndIdConvenio.DataTable = Nothing
        Me.uxfndIdConvenio.Estilo = Recursos.LabelBase.EstiloControl.Izquierda
        Me.uxfndIdConvenio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxfndIdConvenio.Habilitado = True
        Me.uxfndIdConvenio.IgnorarAcentos = True
        Me.uxfndIdConvenio.Label.AutoSize = True
        Me.uxfndIdConvenio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdConvenio.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndIdConvenio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndIdConvenio.Label.Name = "uxlblEtiqueta"
        Me.uxfndIdConvenio.Label.Size = New System.Drawing.Size(52, 13)
        Me.uxfndIdConvenio.Label.TabIndex = 0
        Me.uxfndIdConvenio.Label.Text = "Convenio"
        Me.uxfndIdConvenio.Location = New System.Drawing.Point(5, 157)
        Me.uxfndIdConvenio.MargenPanelControles = 0
        Me.uxfndIdConvenio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndIdConvenio.MiembroFiltrar = ""
        Me.uxfndIdConvenio.MiembroMostrar = "CodigoYDenominacion"
        Me.uxfndIdConvenio.MiembroValor = "IdConvenio"
        Me.uxfndIdConvenio.MiembroValorSecundario = Nothing
        Me.uxfndIdConvenio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndIdConvenio.Name = "uxfndIdConvenio"
        Me.uxfndIdConvenio.NombreCampo = "IdConvenio"
        Me.uxfndIdConvenio.NombreCampoMostrar = "CodigoYDenominacion"
        Me.uxfndIdConvenio.NombreParametro = "@IdConvenio"
        Me.uxfndIdConvenio.NombreParametroFiltrado = "@CodigoYDenominacion"
        Me.uxfndIdConvenio.ProcSelect = "up_cf_Convenios_Select"
        Me.uxfndIdConvenio.Size = New System.Drawing.Size(426, 24)
        Me.uxfndIdConvenio.TabIndex = 19
        Me.uxfndIdConvenio.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndIdConvenio.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Texto
        Me.uxlblCodPoblacionEntidadCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblCodPoblacionEntidadCliente.AutoSize = True
        Me.uxlblCodPoblacionEntidadCliente.Location = New System.Drawing.Point(228, 89)
        Me.uxlblCodPoblacionEntidadCliente.Name = "uxlblCodPoblacionEntidadCliente"
        Me.uxlblCodPoblacionEntidadCliente.Size = New System.Drawing.Size(57, 13)
        Me.uxlblCodPoblacionEntidadCliente.TabIndex = 9
        Me.uxlblCodPoblacionEntidadCliente.Text = "Cód. pobl."
        Me.uxtxtCodigoPaisEntidadCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtCodigoPaisEntidadCliente.Location = New System.Drawing.Point(401, 134)
        Me.uxtxtCodigoPaisEntidadCliente.MaxLength = 3
        Me.uxtxtCodigoPaisEntidadCliente.Name = "uxtxtCodigoPaisEntidadCliente"
        Me.uxtxtCodigoPaisEntidadCliente.Size = New System.Drawing.Size(30, 21)
        Me.uxtxtCodigoPaisEntidadCliente.TabIndex = 18
        Me.uxtxtCodigoPaisEntidadCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.uxlblCodigoPaisEntidadCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblCodigoPaisEntidadCliente.AutoSize = True
        Me.uxlblCodigoPaisEntidadCliente.Location = New System.Drawing.Point(343, 137)
        Me.uxlblCodigoPaisEntidadCliente.Name = "uxlblCodigoPaisEntidadCliente"
        Me.uxlblCodigoPaisEntidadCliente.Size = New System.Drawing.Size(52, 13)
        Me.uxlblCodigoPaisEntidadCliente.TabIndex = 17
        Me.uxlblCodigoPaisEntidadCliente.Text = "Cód. país"
        Me.uxlblPaisEntidadCliente.AutoSize = True
        Me.uxlblPaisEntidadCliente.Location = New System.Drawing.Point(6, 137)
        Me.uxlblPaisEntidadCliente.Name = "uxlblPaisEntidadCliente"
        Me.uxlblPaisEntidadCliente.Size = New System.Drawing.Size(26, 13)
        Me.uxlblPaisEntidadCliente.TabIndex = 15
        Me.uxlblPaisEntidadCliente.Text = "País"
        Me.uxcmbPaisEntidadCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbPaisEntidadCliente.Location = New System.Drawing.Point(116, 134)
        Me.uxcmbPaisEntidadCliente.Name = "uxcmbPaisEntidadCliente"
        Me.uxcmbPaisEntidadCliente.Size = New System.Drawing.Size(213, 21)
        Me.uxcmbPaisEntidadCliente.TabIndex = 16
        Me.uxlblProvinciaEntidadCliente.AutoSize = True
        Me.uxlblProvinciaEntidadCliente.Location = New System.Drawing.Point(6, 113)
        Me.uxlblProvinciaEntidadCliente.Name = "uxlblProvinciaEntidadCliente"
        Me.uxlblProvinciaEntidadCliente.Size = New System.Drawing.Size(50, 13)
        Me.uxlblProvinciaEntidadCliente.TabIndex = 13
        Me.uxlblProvinciaEntidadCliente.Text = "Provincia"
        Me.uxcmbIdProvinciaEntidadCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxcmbIdProvinciaEntidadCliente.FormattingEnabled = True
        Me.uxcmbIdProvinciaEntidadCliente.Location = New System.Drawing.Point(116, 110)
        Me.uxcmbIdProvinciaEntidadCliente.Name = "uxcmbIdProvinciaEntidadCliente"
        Me.uxcmbIdProvinciaEntidadCliente.Size = New System.Drawing.Size(315, 21)
        Me.uxcmbIdProvinciaEntidadCliente.TabIndex = 14
        Me.uxlblCPEntidadCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblCPEntidadCliente.AutoSize = True
        Me.uxlblCPEntidadCliente.Location = New System.Drawing.Point(352, 89)
        Me.uxlblCPEntidadCliente.Name = "uxlblCPEntidadCliente"
        Me.uxlblCPEntidadCliente.Size = New System.Drawing.Size(31, 13)
        Me.uxlblCPEntidadCliente.TabIndex = 11
        Me.uxlblCPEntidadCliente.Text = "C. P."
        Me.uxtxtPoblacionEntidadCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtPoblacionEntidadCliente.Location = New System.Drawing.Point(116, 86)
        Me.uxtxtPoblacionEntidadCliente.MaxLength = 100
        Me.uxtxtPoblacionEntidadCliente.Name = "uxtxtPoblacionEntidadCliente"
        Me.uxtxtPoblacionEntidadCliente.Size = New System.Drawing.Size(99, 21)
        Me.uxtxtPoblacionEntidadCliente.TabIndex = 8
        Me.uxlblPoblacionEntidadCliente.AutoSize = True
        Me.uxlblPoblacionEntidadCliente.Location = New System.Drawing.Point(6, 89)
        Me.uxlblPoblacionEntidadCliente.Name = "uxlblPoblacionEntidadCliente"
        Me.uxlblPoblacionEntidadCliente.Size = New System.Drawing.Size(52, 13)
        Me.uxlblPoblacionEntidadCliente.TabIndex = 7
        Me.uxlblPoblacionEntidadCliente.Text = "Población"
        Me.uxtxtDireccionEntidadCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtDireccionEntidadCliente.Location = New System.Drawing.Point(116, 62)
        Me.uxtxtDireccionEntidadCliente.MaxLength = 100
        Me.uxtxtDireccionEntidadCliente.Name = "uxtxtDireccionEntidadCliente"
        Me.uxtxtDireccionEntidadCliente.Size = New System.Drawing.Size(315, 21)
        Me.uxtxtDireccionEntidadCliente.TabIndex = 6
        Me.uxlblDireccionEntidadCliente.AutoSize = True
        Me.uxlblDireccionEntidadCliente.Location = New System.Drawing.Point(6, 65)
        Me.uxlblDireccionEntidadCliente.Name = "uxlblDireccionEntidadCliente"
        Me.uxlblDireccionEntidadCliente.Size = New System.Drawing.Size(50, 13)
        Me.uxlblDireccionEntidadCliente.TabIndex = 5
        Me.uxlblDireccionEntidadCliente.Text = "Dirección"
        Me.uxtxtRazonSocialEntidadCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtRazonSocialEntidadCliente.Location = New System.Drawing.Point(116, 38)
        Me.uxtxtRazonSocialEntidadCliente.MaxLength = 150
        Me.uxtxtRazonSocialEntidadCliente.Name = "uxtxtRazonSocialEntidadCliente"
        Me.uxtxtRazonSocialEntidadCliente.Size = New System.Drawing.Size(315, 21)
        Me.uxtxtRazonSocialEntidadCliente.TabIndex = 4
        Me.uxlblRazonSocialEmpresa.AutoSize = True
        Me.uxlblRazonSocialEmpresa.Location = New System.Drawing.Point(6, 41)
        Me.uxlblRazonSocialEmpresa.Name = "uxlblRazonSocialEmpresa"
        Me.uxlblRazonSocialEmpresa.Size = New System.Drawing.Size(66, 13)
        Me.uxlblRazonSocialEmpresa.TabIndex = 3
        Me.uxlblRazonSocialEmpresa.Text = "Razón social"
        Me.uxlblDocumentoIdentificacionEntidadCliente.AutoSize = True
        Me.uxlblDocumentoIdentificacionEntidadCliente.Location = New System.Drawing.Point(6, 17)
        Me.uxlblDocumentoIdentificacionEntidadCliente.Name = "uxlblDocumentoIdentificacionEntidadCliente"
        Me.uxlblDocumentoIdentificacionEntidadCliente.Size = New System.Drawing.Size(94, 13)
        Me.uxlblDocumentoIdentificacionEntidadCliente.TabIndex = 0
        Me.uxlblDocumentoIdentificacionEntidadCliente.Text = "Doc. identificación"
        Me.uxcmbTipoDocumentoIdentificacionEntidadCliente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbTipoDocumentoIdentificacionEntidadCliente.FormattingEnabled = True
        Me.uxcmbTipoDocumentoIdentificacionEntidadCliente.Location = New System.Drawing.Point(116, 14)
        Me.uxcmbTipoDocumentoIdentificacionEntidadCliente.Name = "uxcmbTipoDocumentoIdentificacionEntidadCliente"
        Me.uxcmbTipoDocumentoIdentificacionEntidadCliente.Size = New System.Drawing.Size(122, 21)
        Me.uxcmbTipoDocumentoIdentificacionEntidadCliente.TabIndex = 1
        Me.uxTabPageDatosAlumno.Controls.Add(Me.uxcmbEsoAlumno)
        Me.uxTabPageDatosAlumno.Controls.Add(Me.uxGroupBoxDatosTutorLegalAlumno)
        Me.uxTabPageDatosAlumno.Controls.Add(Me.uxGroupBoxDatosContactoAlumno)
        Me.uxTabPageDatosAlumno.Controls.Add(Me.uxGroupBoxDatosAdicionalesAlumno)
        Me.uxTabPageDatosAlumno.Controls.Add(Me.uxGroupBoxDatosPrincipalesAlumno)
        Me.uxTabPageDatosAlumno.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageDatosAlumno.Name = "uxTabPageDatosAlumno"
        Me.uxTabPageDatosAlumno.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPageDatosAlumno.Size = New System.Drawing.Size(986, 479)
        Me.uxTabPageDatosAlumno.TabIndex = 1
        Me.uxTabPageDatosAlumno.Text = "Datos del trabajador"
        Me.uxTabPageDatosAlumno.UseVisualStyleBackColor = True
        Me.uxcmbEsoAlumno.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEsoAlumno.CargarConSiNo = True
        Me.uxcmbEsoAlumno.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbEsoAlumno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbEsoAlumno.Estilo = Recursos.LabelBase.EstiloControl.Izquierda
        Me.uxcmbEsoAlumno.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Izquierda
        Me.uxcmbEsoAlumno.FormularioLink = Nothing
        Me.uxcmbEsoAlumno.Label.AutoSize = True
        Me.uxcmbEsoAlumno.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbEsoAlumno.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbEsoAlumno.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbEsoAlumno.Label.Name = "uxlblEtiqueta"
        Me.uxcmbEsoAlumno.Label.Size = New System.Drawing.Size(151, 13)
        Me.uxcmbEsoAlumno.Label.TabIndex = 0
        Me.uxcmbEsoAlumno.Label.Text = "ESO a fecha de inicio contrato"
        Me.uxcmbEsoAlumno.Location = New System.Drawing.Point(510, 98)
        Me.uxcmbEsoAlumno.MargenPanelControles = 40
        Me.uxcmbEsoAlumno.Margin = New System.Windows.Forms.Padding(0)
    End Sub

End Class
