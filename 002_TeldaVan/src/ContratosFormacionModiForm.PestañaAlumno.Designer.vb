Partial Class ContratosFormacionModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

#Region " Código generado por el Diseñador de Windows Forms "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim CustomTableRow4 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow5 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow6 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow7 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow8 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow
        Dim CustomTableRow9 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow

        Me.uxcmbEsoAlumno.MiembroMostrar = Nothing
        Me.uxcmbEsoAlumno.MiembroValor = Nothing
        Me.uxcmbEsoAlumno.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbEsoAlumno.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Normal
        Me.uxcmbEsoAlumno.Name = "uxcmbEsoAlumno"
        Me.uxcmbEsoAlumno.NombreCampo = "Eso"
        Me.uxcmbEsoAlumno.NombreParametro = "@Eso"
        Me.uxcmbEsoAlumno.ProcSelect = Nothing
        Me.uxcmbEsoAlumno.Size = New System.Drawing.Size(193, 24)
        Me.uxcmbEsoAlumno.TabIndex = 6
        '
        'uxGroupBoxDatosTutorLegalAlumno
        '
        Me.uxGroupBoxDatosTutorLegalAlumno.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxGroupBoxDatosTutorLegalAlumno.Controls.Add(Me.uxtxtTipoTutorLegalAlumno)
        Me.uxGroupBoxDatosTutorLegalAlumno.Controls.Add(Me.uxlblTipoTutorLegalAlumno)
        Me.uxGroupBoxDatosTutorLegalAlumno.Controls.Add(Me.uxtxtTutorLegalAlumno)
        Me.uxGroupBoxDatosTutorLegalAlumno.Controls.Add(Me.uxlblTutorLegalAlumno)
        Me.uxGroupBoxDatosTutorLegalAlumno.Controls.Add(Me.uxtxtDocumentoIdentificacionTutorLegalAlumno)
        Me.uxGroupBoxDatosTutorLegalAlumno.Controls.Add(Me.uxlblDocumentoIdentificacionTutorLegalAlumno)
        Me.uxGroupBoxDatosTutorLegalAlumno.Enabled = False
        Me.uxGroupBoxDatosTutorLegalAlumno.Location = New System.Drawing.Point(503, 131)
        Me.uxGroupBoxDatosTutorLegalAlumno.Name = "uxGroupBoxDatosTutorLegalAlumno"
        Me.uxGroupBoxDatosTutorLegalAlumno.Size = New System.Drawing.Size(477, 110)
        Me.uxGroupBoxDatosTutorLegalAlumno.TabIndex = 3
        Me.uxGroupBoxDatosTutorLegalAlumno.TabStop = False
        Me.uxGroupBoxDatosTutorLegalAlumno.Tag = "1"
        Me.uxGroupBoxDatosTutorLegalAlumno.Text = "Datos del tutor legal"
        '
        'uxtxtTipoTutorLegalAlumno
        '
        Me.uxtxtTipoTutorLegalAlumno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxtxtTipoTutorLegalAlumno.Location = New System.Drawing.Point(167, 74)
        Me.uxtxtTipoTutorLegalAlumno.MaxLength = 100
        Me.uxtxtTipoTutorLegalAlumno.Name = "uxtxtTipoTutorLegalAlumno"
        Me.uxtxtTipoTutorLegalAlumno.Size = New System.Drawing.Size(287, 21)
        Me.uxtxtTipoTutorLegalAlumno.TabIndex = 5
        Me.uxtxtTipoTutorLegalAlumno.Tag = "1"
        '
        'uxlblTipoTutorLegalAlumno
        '
        Me.uxlblTipoTutorLegalAlumno.AutoSize = True
        Me.uxlblTipoTutorLegalAlumno.Location = New System.Drawing.Point(6, 77)
        Me.uxlblTipoTutorLegalAlumno.Name = "uxlblTipoTutorLegalAlumno"
        Me.uxlblTipoTutorLegalAlumno.Size = New System.Drawing.Size(155, 13)
        Me.uxlblTipoTutorLegalAlumno.TabIndex = 4
        Me.uxlblTipoTutorLegalAlumno.Tag = "1"
        Me.uxlblTipoTutorLegalAlumno.Text = "Tipo de tutor (en calidad de...)"
        '
        'uxtxtTutorLegalAlumno
        '
        Me.uxtxtTutorLegalAlumno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxtxtTutorLegalAlumno.Location = New System.Drawing.Point(167, 47)
        Me.uxtxtTutorLegalAlumno.MaxLength = 200
        Me.uxtxtTutorLegalAlumno.Name = "uxtxtTutorLegalAlumno"
        Me.uxtxtTutorLegalAlumno.Size = New System.Drawing.Size(287, 21)
        Me.uxtxtTutorLegalAlumno.TabIndex = 3
        Me.uxtxtTutorLegalAlumno.Tag = "1"
        '
        'uxlblTutorLegalAlumno
        '
        Me.uxlblTutorLegalAlumno.AutoSize = True
        Me.uxlblTutorLegalAlumno.Location = New System.Drawing.Point(6, 50)
        Me.uxlblTutorLegalAlumno.Name = "uxlblTutorLegalAlumno"
        Me.uxlblTutorLegalAlumno.Size = New System.Drawing.Size(97, 13)
        Me.uxlblTutorLegalAlumno.TabIndex = 2
        Me.uxlblTutorLegalAlumno.Tag = "1"
        Me.uxlblTutorLegalAlumno.Text = "Nombre y apellidos"
        '
        'uxtxtDocumentoIdentificacionTutorLegalAlumno
        '
        Me.uxtxtDocumentoIdentificacionTutorLegalAlumno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxtxtDocumentoIdentificacionTutorLegalAlumno.Location = New System.Drawing.Point(167, 20)
        Me.uxtxtDocumentoIdentificacionTutorLegalAlumno.MaxLength = 20
        Me.uxtxtDocumentoIdentificacionTutorLegalAlumno.Name = "uxtxtDocumentoIdentificacionTutorLegalAlumno"
        Me.uxtxtDocumentoIdentificacionTutorLegalAlumno.Size = New System.Drawing.Size(287, 21)
        Me.uxtxtDocumentoIdentificacionTutorLegalAlumno.TabIndex = 1
        Me.uxtxtDocumentoIdentificacionTutorLegalAlumno.Tag = "1"
        '
        'uxlblDocumentoIdentificacionTutorLegalAlumno
        '
        Me.uxlblDocumentoIdentificacionTutorLegalAlumno.AutoSize = True
        Me.uxlblDocumentoIdentificacionTutorLegalAlumno.Location = New System.Drawing.Point(6, 23)
        Me.uxlblDocumentoIdentificacionTutorLegalAlumno.Name = "uxlblDocumentoIdentificacionTutorLegalAlumno"
        Me.uxlblDocumentoIdentificacionTutorLegalAlumno.Size = New System.Drawing.Size(141, 13)
        Me.uxlblDocumentoIdentificacionTutorLegalAlumno.TabIndex = 0
        Me.uxlblDocumentoIdentificacionTutorLegalAlumno.Tag = "1"
        Me.uxlblDocumentoIdentificacionTutorLegalAlumno.Text = "Documento de identificación"
        '
        'uxGroupBoxDatosContactoAlumno
        '
        Me.uxGroupBoxDatosContactoAlumno.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxGroupBoxDatosContactoAlumno.Controls.Add(Me.uxtxtTelefonoMovilAlumno)
        Me.uxGroupBoxDatosContactoAlumno.Controls.Add(Me.uxlblTelefonoMovilAlumno)
        Me.uxGroupBoxDatosContactoAlumno.Controls.Add(Me.uxtxtEmailAlumno)
        Me.uxGroupBoxDatosContactoAlumno.Controls.Add(Me.uxlblEmailAlumno)
        Me.uxGroupBoxDatosContactoAlumno.Controls.Add(Me.uxtxtTelefonoFijoAlumno)
        Me.uxGroupBoxDatosContactoAlumno.Controls.Add(Me.uxlblTelefonoFijoAlumno)
        Me.uxGroupBoxDatosContactoAlumno.Location = New System.Drawing.Point(503, 248)
        Me.uxGroupBoxDatosContactoAlumno.Name = "uxGroupBoxDatosContactoAlumno"
        Me.uxGroupBoxDatosContactoAlumno.Size = New System.Drawing.Size(477, 112)
        Me.uxGroupBoxDatosContactoAlumno.TabIndex = 1
        Me.uxGroupBoxDatosContactoAlumno.TabStop = False
        Me.uxGroupBoxDatosContactoAlumno.Text = "Datos de contacto"
        '
        'uxtxtTelefonoMovilAlumno
        '
        Me.uxtxtTelefonoMovilAlumno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxtxtTelefonoMovilAlumno.Location = New System.Drawing.Point(88, 47)
        Me.uxtxtTelefonoMovilAlumno.MaxLength = 20
        Me.uxtxtTelefonoMovilAlumno.Name = "uxtxtTelefonoMovilAlumno"
        Me.uxtxtTelefonoMovilAlumno.Size = New System.Drawing.Size(371, 21)
        Me.uxtxtTelefonoMovilAlumno.TabIndex = 3
        '
        'uxlblTelefonoMovilAlumno
        '
        Me.uxlblTelefonoMovilAlumno.AutoSize = True
        Me.uxlblTelefonoMovilAlumno.Location = New System.Drawing.Point(6, 50)
        Me.uxlblTelefonoMovilAlumno.Name = "uxlblTelefonoMovilAlumno"
        Me.uxlblTelefonoMovilAlumno.Size = New System.Drawing.Size(76, 13)
        Me.uxlblTelefonoMovilAlumno.TabIndex = 2
        Me.uxlblTelefonoMovilAlumno.Text = "Teléfono móvil"
        '
        'uxtxtEmailAlumno
        '
        Me.uxtxtEmailAlumno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxtxtEmailAlumno.Location = New System.Drawing.Point(88, 74)
        Me.uxtxtEmailAlumno.MaxLength = 100
        Me.uxtxtEmailAlumno.Name = "uxtxtEmailAlumno"
        Me.uxtxtEmailAlumno.Size = New System.Drawing.Size(371, 21)
        Me.uxtxtEmailAlumno.TabIndex = 5
        '
        'uxlblEmailAlumno
        '
        Me.uxlblEmailAlumno.AutoSize = True
        Me.uxlblEmailAlumno.Location = New System.Drawing.Point(6, 77)
        Me.uxlblEmailAlumno.Name = "uxlblEmailAlumno"
        Me.uxlblEmailAlumno.Size = New System.Drawing.Size(31, 13)
        Me.uxlblEmailAlumno.TabIndex = 4
        Me.uxlblEmailAlumno.Text = "Email"
        '
        'uxtxtTelefonoFijoAlumno
        '
        Me.uxtxtTelefonoFijoAlumno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxtxtTelefonoFijoAlumno.Location = New System.Drawing.Point(88, 20)
        Me.uxtxtTelefonoFijoAlumno.MaxLength = 20
        Me.uxtxtTelefonoFijoAlumno.Name = "uxtxtTelefonoFijoAlumno"
        Me.uxtxtTelefonoFijoAlumno.Size = New System.Drawing.Size(371, 21)
        Me.uxtxtTelefonoFijoAlumno.TabIndex = 1
        '
        'uxlblTelefonoFijoAlumno
        '
        Me.uxlblTelefonoFijoAlumno.AutoSize = True
        Me.uxlblTelefonoFijoAlumno.Location = New System.Drawing.Point(6, 23)
        Me.uxlblTelefonoFijoAlumno.Name = "uxlblTelefonoFijoAlumno"
        Me.uxlblTelefonoFijoAlumno.Size = New System.Drawing.Size(67, 13)
        Me.uxlblTelefonoFijoAlumno.TabIndex = 0
        Me.uxlblTelefonoFijoAlumno.Text = "Teléfono fijo"
        '
        'uxGroupBoxDatosAdicionalesAlumno
        '
        Me.uxGroupBoxDatosAdicionalesAlumno.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxGroupBoxDatosAdicionalesAlumno.Controls.Add(Me.uxtxtCodigoPaisNacionalidadAlumno)
        Me.uxGroupBoxDatosAdicionalesAlumno.Controls.Add(Me.uxlblCodigoPaisNacionalidadAlumno)
        Me.uxGroupBoxDatosAdicionalesAlumno.Controls.Add(Me.uxtxtNacionalidadAlumno)
        Me.uxGroupBoxDatosAdicionalesAlumno.Controls.Add(Me.uxlblNacionalidadAlumno)
        Me.uxGroupBoxDatosAdicionalesAlumno.Controls.Add(Me.uxcmbNivelFormativoAlumno)
        Me.uxGroupBoxDatosAdicionalesAlumno.Controls.Add(Me.uxlblNivelFormativo)
        Me.uxGroupBoxDatosAdicionalesAlumno.Enabled = False
        Me.uxGroupBoxDatosAdicionalesAlumno.Location = New System.Drawing.Point(503, 9)
        Me.uxGroupBoxDatosAdicionalesAlumno.Name = "uxGroupBoxDatosAdicionalesAlumno"
        Me.uxGroupBoxDatosAdicionalesAlumno.Size = New System.Drawing.Size(477, 78)
        Me.uxGroupBoxDatosAdicionalesAlumno.TabIndex = 2
        Me.uxGroupBoxDatosAdicionalesAlumno.TabStop = False
        Me.uxGroupBoxDatosAdicionalesAlumno.Tag = "1"
        Me.uxGroupBoxDatosAdicionalesAlumno.Text = "Datos adicionales"
        '
        'uxtxtCodigoPaisNacionalidadAlumno
        '
        Me.uxtxtCodigoPaisNacionalidadAlumno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxtxtCodigoPaisNacionalidadAlumno.Location = New System.Drawing.Point(426, 47)
        Me.uxtxtCodigoPaisNacionalidadAlumno.MaxLength = 3
        Me.uxtxtCodigoPaisNacionalidadAlumno.Name = "uxtxtCodigoPaisNacionalidadAlumno"
        Me.uxtxtCodigoPaisNacionalidadAlumno.Size = New System.Drawing.Size(28, 21)
        Me.uxtxtCodigoPaisNacionalidadAlumno.TabIndex = 5
        Me.uxtxtCodigoPaisNacionalidadAlumno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'uxlblCodigoPaisNacionalidadAlumno
        '
        Me.uxlblCodigoPaisNacionalidadAlumno.AutoSize = True
        Me.uxlblCodigoPaisNacionalidadAlumno.Location = New System.Drawing.Point(368, 50)
        Me.uxlblCodigoPaisNacionalidadAlumno.Name = "uxlblCodigoPaisNacionalidadAlumno"
        Me.uxlblCodigoPaisNacionalidadAlumno.Size = New System.Drawing.Size(52, 13)
        Me.uxlblCodigoPaisNacionalidadAlumno.TabIndex = 4
        Me.uxlblCodigoPaisNacionalidadAlumno.Text = "Cód. país"
        '
        'uxtxtNacionalidadAlumno
        '
        Me.uxtxtNacionalidadAlumno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxtxtNacionalidadAlumno.Location = New System.Drawing.Point(91, 47)
        Me.uxtxtNacionalidadAlumno.MaxLength = 100
        Me.uxtxtNacionalidadAlumno.Name = "uxtxtNacionalidadAlumno"
        Me.uxtxtNacionalidadAlumno.Size = New System.Drawing.Size(256, 21)
        Me.uxtxtNacionalidadAlumno.TabIndex = 3
        Me.uxtxtNacionalidadAlumno.Tag = "1"
        '
        'uxlblNacionalidadAlumno
        '
        Me.uxlblNacionalidadAlumno.AutoSize = True
        Me.uxlblNacionalidadAlumno.Location = New System.Drawing.Point(6, 50)
        Me.uxlblNacionalidadAlumno.Name = "uxlblNacionalidadAlumno"
        Me.uxlblNacionalidadAlumno.Size = New System.Drawing.Size(67, 13)
        Me.uxlblNacionalidadAlumno.TabIndex = 2
        Me.uxlblNacionalidadAlumno.Tag = "1"
        Me.uxlblNacionalidadAlumno.Text = "Nacionalidad"
        '
        'uxcmbNivelFormativoAlumno
        '
        Me.uxcmbNivelFormativoAlumno.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.uxcmbNivelFormativoAlumno.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.uxcmbNivelFormativoAlumno.DropDownWidth = 500
        Me.uxcmbNivelFormativoAlumno.FormattingEnabled = True
        Me.uxcmbNivelFormativoAlumno.Location = New System.Drawing.Point(91, 20)
        Me.uxcmbNivelFormativoAlumno.Name = "uxcmbNivelFormativoAlumno"
        Me.uxcmbNivelFormativoAlumno.Size = New System.Drawing.Size(363, 21)
        Me.uxcmbNivelFormativoAlumno.TabIndex = 1
        Me.uxcmbNivelFormativoAlumno.Tag = "1"
        '
        'uxlblNivelFormativo
        '
        Me.uxlblNivelFormativo.AutoSize = True
        Me.uxlblNivelFormativo.Location = New System.Drawing.Point(6, 23)
        Me.uxlblNivelFormativo.Name = "uxlblNivelFormativo"
        Me.uxlblNivelFormativo.Size = New System.Drawing.Size(79, 13)
        Me.uxlblNivelFormativo.TabIndex = 0
        Me.uxlblNivelFormativo.Tag = "1"
        Me.uxlblNivelFormativo.Text = "Nivel formativo"
        '
        'uxGroupBoxDatosPrincipalesAlumno
        '
        Me.uxGroupBoxDatosPrincipalesAlumno.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxtxtHorarioFormativo)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxlblSexoAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxcmbIdTipoSexoAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxtxtCodPoblacionAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxlblCodPoblacionAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxtxtCodigoPaisAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxlblCodigoPaisAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxtxtCPAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxlblCPAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxtxtPoblacionAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxlblPoblacionAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxtxtDireccionAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxlblDireccionAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxtxtNussAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxlblNussAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxpckFechaNacimientoAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxlblPaisAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxcmbPaisAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxlblProvinciaAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxcmbIdProvinciaAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxlblFechaNacimientoAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxtxtSegundoApellidoAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxlblSegundoApellidoAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxtxtPrimerApellidoAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxlblPrimerApellidoAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxtxtNombreAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxlblNombreAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxtxtDocumentoIdentificacionAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxlblDocumentoIdentificacionAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Controls.Add(Me.uxcmbTipoDocumentoIdentificacionAlumno)
        Me.uxGroupBoxDatosPrincipalesAlumno.Location = New System.Drawing.Point(6, 9)
        Me.uxGroupBoxDatosPrincipalesAlumno.Name = "uxGroupBoxDatosPrincipalesAlumno"
        Me.uxGroupBoxDatosPrincipalesAlumno.Size = New System.Drawing.Size(491, 351)
        Me.uxGroupBoxDatosPrincipalesAlumno.TabIndex = 0
        Me.uxGroupBoxDatosPrincipalesAlumno.TabStop = False
        Me.uxGroupBoxDatosPrincipalesAlumno.Text = "Datos principales"
        '
        'uxtxtHorarioFormativo
        '
        Me.uxtxtHorarioFormativo.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtHorarioFormativo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtHorarioFormativo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtHorarioFormativo.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxtxtHorarioFormativo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtHorarioFormativo.Formato = Nothing
        Me.uxtxtHorarioFormativo.Label.AutoSize = True
        Me.uxtxtHorarioFormativo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtHorarioFormativo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtHorarioFormativo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtHorarioFormativo.Label.Name = "uxlblEtiqueta"
        Me.uxtxtHorarioFormativo.Label.Size = New System.Drawing.Size(87, 13)
        Me.uxtxtHorarioFormativo.Label.TabIndex = 0
        Me.uxtxtHorarioFormativo.Label.Text = "Horario formativo"
        Me.uxtxtHorarioFormativo.Location = New System.Drawing.Point(9, 316)
        Me.uxtxtHorarioFormativo.MargenPanelControles = 20
        Me.uxtxtHorarioFormativo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtHorarioFormativo.MaxLength = 200
        Me.uxtxtHorarioFormativo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtHorarioFormativo.Name = "uxtxtHorarioFormativo"
        Me.uxtxtHorarioFormativo.NombreCampo = "HorarioFormativo"
        Me.uxtxtHorarioFormativo.NombreParametro = "@HorarioFormativo"
        Me.uxtxtHorarioFormativo.Size = New System.Drawing.Size(464, 24)
        Me.uxtxtHorarioFormativo.TabIndex = 29
        Me.uxtxtHorarioFormativo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtHorarioFormativo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxlblSexoAlumno
        '
        Me.uxlblSexoAlumno.AutoSize = True
        Me.uxlblSexoAlumno.Location = New System.Drawing.Point(336, 131)
        Me.uxlblSexoAlumno.Name = "uxlblSexoAlumno"
        Me.uxlblSexoAlumno.Size = New System.Drawing.Size(31, 13)
        Me.uxlblSexoAlumno.TabIndex = 11
        Me.uxlblSexoAlumno.Text = "Sexo"
        '
        'uxcmbIdTipoSexoAlumno
        '
        Me.uxcmbIdTipoSexoAlumno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbIdTipoSexoAlumno.FormattingEnabled = True
        Me.uxcmbIdTipoSexoAlumno.Location = New System.Drawing.Point(373, 128)
        Me.uxcmbIdTipoSexoAlumno.Name = "uxcmbIdTipoSexoAlumno"
        Me.uxcmbIdTipoSexoAlumno.Size = New System.Drawing.Size(100, 21)
        Me.uxcmbIdTipoSexoAlumno.TabIndex = 12
        '
        'uxlblCodPoblacionAlumno
        '
        Me.uxlblCodPoblacionAlumno.AutoSize = True
        Me.uxlblCodPoblacionAlumno.Location = New System.Drawing.Point(359, 212)
        Me.uxlblCodPoblacionAlumno.Name = "uxlblCodPoblacionAlumno"
        Me.uxlblCodPoblacionAlumno.Size = New System.Drawing.Size(57, 13)
        Me.uxlblCodPoblacionAlumno.TabIndex = 19
        Me.uxlblCodPoblacionAlumno.Text = "Cód. pobl."
        '
        'uxtxtCodigoPaisAlumno
        '
        Me.uxtxtCodigoPaisAlumno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxtxtCodigoPaisAlumno.Location = New System.Drawing.Point(445, 290)
        Me.uxtxtCodigoPaisAlumno.MaxLength = 3
        Me.uxtxtCodigoPaisAlumno.Name = "uxtxtCodigoPaisAlumno"
        Me.uxtxtCodigoPaisAlumno.Size = New System.Drawing.Size(28, 21)
        Me.uxtxtCodigoPaisAlumno.TabIndex = 28
        Me.uxtxtCodigoPaisAlumno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'uxlblCodigoPaisAlumno
        '
        Me.uxlblCodigoPaisAlumno.AutoSize = True
        Me.uxlblCodigoPaisAlumno.Location = New System.Drawing.Point(387, 293)
        Me.uxlblCodigoPaisAlumno.Name = "uxlblCodigoPaisAlumno"
        Me.uxlblCodigoPaisAlumno.Size = New System.Drawing.Size(52, 13)
        Me.uxlblCodigoPaisAlumno.TabIndex = 27
        Me.uxlblCodigoPaisAlumno.Text = "Cód. país"
        '
        'uxlblCPAlumno
        '
        Me.uxlblCPAlumno.AutoSize = True
        Me.uxlblCPAlumno.Location = New System.Drawing.Point(6, 239)
        Me.uxlblCPAlumno.Name = "uxlblCPAlumno"
        Me.uxlblCPAlumno.Size = New System.Drawing.Size(72, 13)
        Me.uxlblCPAlumno.TabIndex = 21
        Me.uxlblCPAlumno.Text = "Código postal"
        '
        'uxtxtPoblacionAlumno
        '
        Me.uxtxtPoblacionAlumno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxtxtPoblacionAlumno.Location = New System.Drawing.Point(138, 209)
        Me.uxtxtPoblacionAlumno.MaxLength = 100
        Me.uxtxtPoblacionAlumno.Name = "uxtxtPoblacionAlumno"
        Me.uxtxtPoblacionAlumno.Size = New System.Drawing.Size(215, 21)
        Me.uxtxtPoblacionAlumno.TabIndex = 18
        '
        'uxlblPoblacionAlumno
        '
        Me.uxlblPoblacionAlumno.AutoSize = True
        Me.uxlblPoblacionAlumno.Location = New System.Drawing.Point(6, 212)
        Me.uxlblPoblacionAlumno.Name = "uxlblPoblacionAlumno"
        Me.uxlblPoblacionAlumno.Size = New System.Drawing.Size(52, 13)
        Me.uxlblPoblacionAlumno.TabIndex = 17
        Me.uxlblPoblacionAlumno.Text = "Población"
        '
        'uxtxtDireccionAlumno
        '
        Me.uxtxtDireccionAlumno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxtxtDireccionAlumno.Location = New System.Drawing.Point(138, 182)
        Me.uxtxtDireccionAlumno.MaxLength = 100
        Me.uxtxtDireccionAlumno.Name = "uxtxtDireccionAlumno"
        Me.uxtxtDireccionAlumno.Size = New System.Drawing.Size(335, 21)
        Me.uxtxtDireccionAlumno.TabIndex = 16
        '
        'uxlblDireccionAlumno
        '
        Me.uxlblDireccionAlumno.AutoSize = True
        Me.uxlblDireccionAlumno.Location = New System.Drawing.Point(6, 185)
        Me.uxlblDireccionAlumno.Name = "uxlblDireccionAlumno"
        Me.uxlblDireccionAlumno.Size = New System.Drawing.Size(50, 13)
        Me.uxlblDireccionAlumno.TabIndex = 15
        Me.uxlblDireccionAlumno.Text = "Dirección"
        '
        'uxtxtNussAlumno
        '
        Me.uxtxtNussAlumno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxtxtNussAlumno.Location = New System.Drawing.Point(138, 155)
        Me.uxtxtNussAlumno.MaxLength = 12
        Me.uxtxtNussAlumno.Name = "uxtxtNussAlumno"
        Me.uxtxtNussAlumno.Size = New System.Drawing.Size(335, 21)
        Me.uxtxtNussAlumno.TabIndex = 14
        '
        'uxlblNussAlumno
        '
        Me.uxlblNussAlumno.AutoSize = True
        Me.uxlblNussAlumno.Location = New System.Drawing.Point(6, 158)
        Me.uxlblNussAlumno.Name = "uxlblNussAlumno"
        Me.uxlblNussAlumno.Size = New System.Drawing.Size(89, 13)
        Me.uxlblNussAlumno.TabIndex = 13
        Me.uxlblNussAlumno.Text = "Nº afiliación S. S."
        '
        'uxpckFechaNacimientoAlumno
        '
        Me.uxpckFechaNacimientoAlumno.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaNacimientoAlumno.Location = New System.Drawing.Point(138, 128)
        Me.uxpckFechaNacimientoAlumno.Name = "uxpckFechaNacimientoAlumno"
        Me.uxpckFechaNacimientoAlumno.Size = New System.Drawing.Size(83, 21)
        Me.uxpckFechaNacimientoAlumno.TabIndex = 10
        '
        'uxlblPaisAlumno
        '
        Me.uxlblPaisAlumno.AutoSize = True
        Me.uxlblPaisAlumno.Location = New System.Drawing.Point(6, 293)
        Me.uxlblPaisAlumno.Name = "uxlblPaisAlumno"
        Me.uxlblPaisAlumno.Size = New System.Drawing.Size(26, 13)
        Me.uxlblPaisAlumno.TabIndex = 25
        Me.uxlblPaisAlumno.Text = "País"
        '
        'uxcmbPaisAlumno
        '
        Me.uxcmbPaisAlumno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxcmbPaisAlumno.FormattingEnabled = True
        Me.uxcmbPaisAlumno.Location = New System.Drawing.Point(138, 290)
        Me.uxcmbPaisAlumno.Name = "uxcmbPaisAlumno"
        Me.uxcmbPaisAlumno.Size = New System.Drawing.Size(235, 21)
        Me.uxcmbPaisAlumno.TabIndex = 26
        '
        'uxlblProvinciaAlumno
        '
        Me.uxlblProvinciaAlumno.AutoSize = True
        Me.uxlblProvinciaAlumno.Location = New System.Drawing.Point(6, 266)
        Me.uxlblProvinciaAlumno.Name = "uxlblProvinciaAlumno"
        Me.uxlblProvinciaAlumno.Size = New System.Drawing.Size(50, 13)
        Me.uxlblProvinciaAlumno.TabIndex = 23
        Me.uxlblProvinciaAlumno.Text = "Provincia"
        '
        'uxcmbIdProvinciaAlumno
        '
        Me.uxcmbIdProvinciaAlumno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxcmbIdProvinciaAlumno.Location = New System.Drawing.Point(138, 263)
        Me.uxcmbIdProvinciaAlumno.Name = "uxcmbIdProvinciaAlumno"
        Me.uxcmbIdProvinciaAlumno.Size = New System.Drawing.Size(335, 21)
        Me.uxcmbIdProvinciaAlumno.TabIndex = 24
        '
        'uxlblFechaNacimientoAlumno
        '
        Me.uxlblFechaNacimientoAlumno.AutoSize = True
        Me.uxlblFechaNacimientoAlumno.Location = New System.Drawing.Point(6, 131)
        Me.uxlblFechaNacimientoAlumno.Name = "uxlblFechaNacimientoAlumno"
        Me.uxlblFechaNacimientoAlumno.Size = New System.Drawing.Size(105, 13)
        Me.uxlblFechaNacimientoAlumno.TabIndex = 9
        Me.uxlblFechaNacimientoAlumno.Text = "Fecha de nacimiento"
        '
        'uxtxtSegundoApellidoAlumno
        '
        Me.uxtxtSegundoApellidoAlumno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxtxtSegundoApellidoAlumno.Location = New System.Drawing.Point(138, 101)
        Me.uxtxtSegundoApellidoAlumno.MaxLength = 100
        Me.uxtxtSegundoApellidoAlumno.Name = "uxtxtSegundoApellidoAlumno"
        Me.uxtxtSegundoApellidoAlumno.Size = New System.Drawing.Size(335, 21)
        Me.uxtxtSegundoApellidoAlumno.TabIndex = 8
        '
        'uxlblSegundoApellidoAlumno
        '
        Me.uxlblSegundoApellidoAlumno.AutoSize = True
        Me.uxlblSegundoApellidoAlumno.Location = New System.Drawing.Point(6, 104)
        Me.uxlblSegundoApellidoAlumno.Name = "uxlblSegundoApellidoAlumno"
        Me.uxlblSegundoApellidoAlumno.Size = New System.Drawing.Size(88, 13)
        Me.uxlblSegundoApellidoAlumno.TabIndex = 7
        Me.uxlblSegundoApellidoAlumno.Text = "Segundo apellido"
        '
        'uxtxtPrimerApellidoAlumno
        '
        Me.uxtxtPrimerApellidoAlumno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxtxtPrimerApellidoAlumno.Location = New System.Drawing.Point(138, 74)
        Me.uxtxtPrimerApellidoAlumno.MaxLength = 100
        Me.uxtxtPrimerApellidoAlumno.Name = "uxtxtPrimerApellidoAlumno"
        Me.uxtxtPrimerApellidoAlumno.Size = New System.Drawing.Size(335, 21)
        Me.uxtxtPrimerApellidoAlumno.TabIndex = 6
        '
        'uxlblPrimerApellidoAlumno
        '
        Me.uxlblPrimerApellidoAlumno.AutoSize = True
        Me.uxlblPrimerApellidoAlumno.Location = New System.Drawing.Point(6, 77)
        Me.uxlblPrimerApellidoAlumno.Name = "uxlblPrimerApellidoAlumno"
        Me.uxlblPrimerApellidoAlumno.Size = New System.Drawing.Size(76, 13)
        Me.uxlblPrimerApellidoAlumno.TabIndex = 5
        Me.uxlblPrimerApellidoAlumno.Text = "Primer apellido"
        '
        'uxtxtNombreAlumno
        '
        Me.uxtxtNombreAlumno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombreAlumno.Location = New System.Drawing.Point(138, 47)
        Me.uxtxtNombreAlumno.MaxLength = 100
        Me.uxtxtNombreAlumno.Name = "uxtxtNombreAlumno"
        Me.uxtxtNombreAlumno.Size = New System.Drawing.Size(335, 21)
        Me.uxtxtNombreAlumno.TabIndex = 4
        '
        'uxlblNombreAlumno
        '
        Me.uxlblNombreAlumno.AutoSize = True
        Me.uxlblNombreAlumno.Location = New System.Drawing.Point(6, 50)
        Me.uxlblNombreAlumno.Name = "uxlblNombreAlumno"
        Me.uxlblNombreAlumno.Size = New System.Drawing.Size(44, 13)
        Me.uxlblNombreAlumno.TabIndex = 3
        Me.uxlblNombreAlumno.Text = "Nombre"
        '
        'uxlblDocumentoIdentificacionAlumno
        '
        Me.uxlblDocumentoIdentificacionAlumno.AutoSize = True
        Me.uxlblDocumentoIdentificacionAlumno.Location = New System.Drawing.Point(6, 23)
        Me.uxlblDocumentoIdentificacionAlumno.Name = "uxlblDocumentoIdentificacionAlumno"
        Me.uxlblDocumentoIdentificacionAlumno.Size = New System.Drawing.Size(126, 13)
        Me.uxlblDocumentoIdentificacionAlumno.TabIndex = 0
        Me.uxlblDocumentoIdentificacionAlumno.Text = "Documento identificación"
        '
        'uxcmbTipoDocumentoIdentificacionAlumno
        '
        Me.uxcmbTipoDocumentoIdentificacionAlumno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbTipoDocumentoIdentificacionAlumno.FormattingEnabled = True
        Me.uxcmbTipoDocumentoIdentificacionAlumno.Location = New System.Drawing.Point(138, 20)
        Me.uxcmbTipoDocumentoIdentificacionAlumno.Name = "uxcmbTipoDocumentoIdentificacionAlumno"
        Me.uxcmbTipoDocumentoIdentificacionAlumno.Size = New System.Drawing.Size(118, 21)
        Me.uxcmbTipoDocumentoIdentificacionAlumno.TabIndex = 1
        '
        'uxTabPageCaracterísticasContrato
        '
        Me.uxTabPageCaracterísticasContrato.Controls.Add(Me.uxGroupBoxCaracteristicasContratoFormacion)
        Me.uxTabPageCaracterísticasContrato.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageCaracterísticasContrato.Name = "uxTabPageCaracterísticasContrato"
        Me.uxTabPageCaracterísticasContrato.Padding = New System.Windows.Forms.Padding(3)
        Me.uxTabPageCaracterísticasContrato.Size = New System.Drawing.Size(986, 479)
        Me.uxTabPageCaracterísticasContrato.TabIndex = 2
        Me.uxTabPageCaracterísticasContrato.Text = "Características del contrato"
        Me.uxTabPageCaracterísticasContrato.UseVisualStyleBackColor = True
        '
        'uxGroupBoxCaracteristicasContratoFormacion
        '
        Me.uxGroupBoxCaracteristicasContratoFormacion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxcmbSuponeIncrementoPlantillaAlumno)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxlblSuponeIncrementoPlantillaAlumno)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxtxtNivelProfesionalAlumno)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxtxtLugarCelebracionContrato)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxlblLugarCelebracionContrato)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxtxtDuracionTotalContrato)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxlblDuracionTotalContrato)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxcmbDelegacionInemFinContrato)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxcmbDelegacionInemInicioContrato)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxtxtDuracionVacaciones)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxtxtTipoPeriodicidadSueldoBruto)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxtxtSueldoBruto)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxlblSueldoBrutoVacaciones)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxcmbConvenioPermiteAmpliarPrueba)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxcmbSuspensionImplicaAmpliacionContrato)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxlblSuspensionImplicaAmpliacionContrato)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxtxtDuracionPeriodoPrueba)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxtxtDuracionInicialContrato)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxlblDuracionContrato)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxtxtTiempoFormacionYHorario)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxlblTiempoFormacionYHorario)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxtxtDiasTrabajoEfectivoYHorario)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxlblDiasTrabajoEfectivoYHorario)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxtxtConvenioColectivo)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxlblConvenioColectivo)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxtxtPorcentajeHorasFormacionTeorica)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxtxtHorasTotalesFormacionTeorica)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxtxtHorasJornada)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxlblHorasContratoFormacion)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxtxtPuestoTrabajoObjetoFormacion)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxlblPuestoTrabajoObjetoFormacion)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxtxtNumContratosFormacionDiscapacidadEntidadCliente)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxtxtNumContratosFormacionEntidadCliente)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxlblNumContratosFormacion)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxoptParadoMayor21Alumno)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxGroupBoxColectivosAlumno)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxoptEdad16A21Alumno)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxcmbEscolaridadObligatoriaFinalizadaAlumno)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxlblEscolaridadObligatoriaFinalizadaAlumno)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Controls.Add(Me.uxlblDelegacionesInem)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Enabled = False
        Me.uxGroupBoxCaracteristicasContratoFormacion.Location = New System.Drawing.Point(6, 15)
        Me.uxGroupBoxCaracteristicasContratoFormacion.Name = "uxGroupBoxCaracteristicasContratoFormacion"
        Me.uxGroupBoxCaracteristicasContratoFormacion.Size = New System.Drawing.Size(974, 451)
        Me.uxGroupBoxCaracteristicasContratoFormacion.TabIndex = 0
        Me.uxGroupBoxCaracteristicasContratoFormacion.TabStop = False
        Me.uxGroupBoxCaracteristicasContratoFormacion.Tag = "1"
        Me.uxGroupBoxCaracteristicasContratoFormacion.Text = "Características del contrato"
        '
        'uxcmbSuponeIncrementoPlantillaAlumno
        '
        Me.uxcmbSuponeIncrementoPlantillaAlumno.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow4.Nombre = "Sí"
        CustomTableRow4.Valor = 1
        CustomTableRow5.Nombre = "No"
        CustomTableRow5.Valor = 0
        Me.uxcmbSuponeIncrementoPlantillaAlumno.CustomTable.Add(CustomTableRow4)
        Me.uxcmbSuponeIncrementoPlantillaAlumno.CustomTable.Add(CustomTableRow5)
        Me.uxcmbSuponeIncrementoPlantillaAlumno.DisplayMember = "Nombre"
        Me.uxcmbSuponeIncrementoPlantillaAlumno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbSuponeIncrementoPlantillaAlumno.FormattingEnabled = True
        Me.uxcmbSuponeIncrementoPlantillaAlumno.Location = New System.Drawing.Point(83, 20)
        Me.uxcmbSuponeIncrementoPlantillaAlumno.MiembroMostrar = Nothing
        Me.uxcmbSuponeIncrementoPlantillaAlumno.MiembroValor = Nothing
        Me.uxcmbSuponeIncrementoPlantillaAlumno.Name = "uxcmbSuponeIncrementoPlantillaAlumno"
        Me.uxcmbSuponeIncrementoPlantillaAlumno.ProcSelect = Nothing
        Me.uxcmbSuponeIncrementoPlantillaAlumno.Size = New System.Drawing.Size(37, 21)
        Me.uxcmbSuponeIncrementoPlantillaAlumno.TabIndex = 1
        Me.uxcmbSuponeIncrementoPlantillaAlumno.Tag = "1"
        Me.uxcmbSuponeIncrementoPlantillaAlumno.UsarCustomTable = True
        Me.uxcmbSuponeIncrementoPlantillaAlumno.ValueMember = "Valor"
        '
        'uxlblSuponeIncrementoPlantillaAlumno
        '
        Me.uxlblSuponeIncrementoPlantillaAlumno.AutoSize = True
        Me.uxlblSuponeIncrementoPlantillaAlumno.Location = New System.Drawing.Point(5, 23)
        Me.uxlblSuponeIncrementoPlantillaAlumno.Name = "uxlblSuponeIncrementoPlantillaAlumno"
        Me.uxlblSuponeIncrementoPlantillaAlumno.Size = New System.Drawing.Size(369, 13)
        Me.uxlblSuponeIncrementoPlantillaAlumno.TabIndex = 0
        Me.uxlblSuponeIncrementoPlantillaAlumno.Tag = "1"
        Me.uxlblSuponeIncrementoPlantillaAlumno.Text = "-  El trabajador               supone un incremento de la plantilla de la empresa."
        '
        'uxtxtNivelProfesionalAlumno
        '
        Me.uxtxtNivelProfesionalAlumno.Location = New System.Drawing.Point(674, 205)
        Me.uxtxtNivelProfesionalAlumno.MaxLength = 100
        Me.uxtxtNivelProfesionalAlumno.Name = "uxtxtNivelProfesionalAlumno"
        Me.uxtxtNivelProfesionalAlumno.Size = New System.Drawing.Size(242, 21)
        Me.uxtxtNivelProfesionalAlumno.TabIndex = 12
        Me.uxtxtNivelProfesionalAlumno.Tag = "1"
        '
        'uxtxtLugarCelebracionContrato
        '
        Me.uxtxtLugarCelebracionContrato.Location = New System.Drawing.Point(203, 424)
        Me.uxtxtLugarCelebracionContrato.MaxLength = 100
        Me.uxtxtLugarCelebracionContrato.Name = "uxtxtLugarCelebracionContrato"
        Me.uxtxtLugarCelebracionContrato.Size = New System.Drawing.Size(200, 21)
        Me.uxtxtLugarCelebracionContrato.TabIndex = 37
        Me.uxtxtLugarCelebracionContrato.Tag = "1"
        '
        'uxlblLugarCelebracionContrato
        '
        Me.uxlblLugarCelebracionContrato.AutoSize = True
        Me.uxlblLugarCelebracionContrato.Location = New System.Drawing.Point(5, 427)
        Me.uxlblLugarCelebracionContrato.Name = "uxlblLugarCelebracionContrato"
        Me.uxlblLugarCelebracionContrato.Size = New System.Drawing.Size(407, 13)
        Me.uxlblLugarCelebracionContrato.TabIndex = 36
        Me.uxlblLugarCelebracionContrato.Tag = "1"
        Me.uxlblLugarCelebracionContrato.Text = "-  El lugar de celebración del contrato es                                                                    ."
        '
        'uxtxtDuracionTotalContrato
        '
        Me.uxtxtDuracionTotalContrato.Location = New System.Drawing.Point(746, 424)
        Me.uxtxtDuracionTotalContrato.MaxLength = 100
        Me.uxtxtDuracionTotalContrato.Name = "uxtxtDuracionTotalContrato"
        Me.uxtxtDuracionTotalContrato.Size = New System.Drawing.Size(154, 21)
        Me.uxtxtDuracionTotalContrato.TabIndex = 39
        Me.uxtxtDuracionTotalContrato.Tag = "1"
        '
        'uxlblDuracionTotalContrato
        '
        Me.uxlblDuracionTotalContrato.AutoSize = True
        Me.uxlblDuracionTotalContrato.Location = New System.Drawing.Point(409, 427)
        Me.uxlblDuracionTotalContrato.Name = "uxlblDuracionTotalContrato"
        Me.uxlblDuracionTotalContrato.Size = New System.Drawing.Size(501, 13)
        Me.uxlblDuracionTotalContrato.TabIndex = 38
        Me.uxlblDuracionTotalContrato.Tag = "1"
        Me.uxlblDuracionTotalContrato.Text = "La duración acumulada del contrato inicial más la/las prórroga/s es de                                                     ."
        '
        'uxcmbDelegacionInemFinContrato
        '
        Me.uxcmbDelegacionInemFinContrato.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.uxcmbDelegacionInemFinContrato.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.uxcmbDelegacionInemFinContrato.DropDownWidth = 300
        Me.uxcmbDelegacionInemFinContrato.FormattingEnabled = True
        Me.uxcmbDelegacionInemFinContrato.Location = New System.Drawing.Point(794, 400)
        Me.uxcmbDelegacionInemFinContrato.MaxLength = 100
        Me.uxcmbDelegacionInemFinContrato.Name = "uxcmbDelegacionInemFinContrato"
        Me.uxcmbDelegacionInemFinContrato.Size = New System.Drawing.Size(154, 21)
        Me.uxcmbDelegacionInemFinContrato.TabIndex = 35
        Me.uxcmbDelegacionInemFinContrato.Tag = "1"
        '
        'uxcmbDelegacionInemInicioContrato
        '
        Me.uxcmbDelegacionInemInicioContrato.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.uxcmbDelegacionInemInicioContrato.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.uxcmbDelegacionInemInicioContrato.DropDownWidth = 300
        Me.uxcmbDelegacionInemInicioContrato.FormattingEnabled = True
        Me.uxcmbDelegacionInemInicioContrato.Location = New System.Drawing.Point(330, 400)
        Me.uxcmbDelegacionInemInicioContrato.MaxLength = 100
        Me.uxcmbDelegacionInemInicioContrato.Name = "uxcmbDelegacionInemInicioContrato"
        Me.uxcmbDelegacionInemInicioContrato.Size = New System.Drawing.Size(154, 21)
        Me.uxcmbDelegacionInemInicioContrato.TabIndex = 34
        Me.uxcmbDelegacionInemInicioContrato.Tag = "1"
        '
        'uxtxtDuracionVacaciones
        '
        Me.uxtxtDuracionVacaciones.Location = New System.Drawing.Point(647, 376)
        Me.uxtxtDuracionVacaciones.MaxLength = 100
        Me.uxtxtDuracionVacaciones.Name = "uxtxtDuracionVacaciones"
        Me.uxtxtDuracionVacaciones.Size = New System.Drawing.Size(89, 21)
        Me.uxtxtDuracionVacaciones.TabIndex = 32
        Me.uxtxtDuracionVacaciones.Tag = "1"
        '
        'uxtxtSueldoBruto
        '
        Me.uxtxtSueldoBruto.Location = New System.Drawing.Point(217, 376)
        Me.uxtxtSueldoBruto.MaxLength = 100
        Me.uxtxtSueldoBruto.Name = "uxtxtSueldoBruto"
        Me.uxtxtSueldoBruto.Size = New System.Drawing.Size(86, 21)
        Me.uxtxtSueldoBruto.TabIndex = 30
        Me.uxtxtSueldoBruto.Tag = "1"
        '
        'uxlblSueldoBrutoVacaciones
        '
        Me.uxlblSueldoBrutoVacaciones.AutoSize = True
        Me.uxlblSueldoBrutoVacaciones.Location = New System.Drawing.Point(5, 379)
        Me.uxlblSueldoBrutoVacaciones.Name = "uxlblSueldoBrutoVacaciones"
        Me.uxlblSueldoBrutoVacaciones.Size = New System.Drawing.Size(740, 13)
        Me.uxlblSueldoBrutoVacaciones.TabIndex = 29
        Me.uxlblSueldoBrutoVacaciones.Tag = "1"
        Me.uxlblSueldoBrutoVacaciones.Text = "-  El trabajador percibirá una retribución de                               € brutos                       . La duración de las vacaciones anuales será de                               ."
        '
        'uxcmbConvenioPermiteAmpliarPrueba
        '
        Me.uxcmbConvenioPermiteAmpliarPrueba.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow6.Nombre = "No"
        CustomTableRow6.Valor = 0
        CustomTableRow7.Nombre = "Sí"
        CustomTableRow7.Valor = 1
        Me.uxcmbConvenioPermiteAmpliarPrueba.CustomTable.Add(CustomTableRow6)
        Me.uxcmbConvenioPermiteAmpliarPrueba.CustomTable.Add(CustomTableRow7)
        Me.uxcmbConvenioPermiteAmpliarPrueba.DisplayMember = "Nombre"
        Me.uxcmbConvenioPermiteAmpliarPrueba.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbConvenioPermiteAmpliarPrueba.FormattingEnabled = True
        Me.uxcmbConvenioPermiteAmpliarPrueba.Location = New System.Drawing.Point(601, 328)
        Me.uxcmbConvenioPermiteAmpliarPrueba.MiembroMostrar = Nothing
        Me.uxcmbConvenioPermiteAmpliarPrueba.MiembroValor = Nothing
        Me.uxcmbConvenioPermiteAmpliarPrueba.Name = "uxcmbConvenioPermiteAmpliarPrueba"
        Me.uxcmbConvenioPermiteAmpliarPrueba.ProcSelect = Nothing
        Me.uxcmbConvenioPermiteAmpliarPrueba.Size = New System.Drawing.Size(37, 21)
        Me.uxcmbConvenioPermiteAmpliarPrueba.TabIndex = 26
        Me.uxcmbConvenioPermiteAmpliarPrueba.Tag = "1"
        Me.uxcmbConvenioPermiteAmpliarPrueba.UsarCustomTable = True
        Me.uxcmbConvenioPermiteAmpliarPrueba.ValueMember = "Valor"
        '
        'uxcmbSuspensionImplicaAmpliacionContrato
        '
        Me.uxcmbSuspensionImplicaAmpliacionContrato.ColorFoco = System.Drawing.Color.LightCyan
        CustomTableRow8.Nombre = "Sí"
        CustomTableRow8.Valor = 1
        CustomTableRow9.Nombre = "No"
        CustomTableRow9.Valor = 0
        Me.uxcmbSuspensionImplicaAmpliacionContrato.CustomTable.Add(CustomTableRow8)
        Me.uxcmbSuspensionImplicaAmpliacionContrato.CustomTable.Add(CustomTableRow9)
        Me.uxcmbSuspensionImplicaAmpliacionContrato.DisplayMember = "Nombre"
        Me.uxcmbSuspensionImplicaAmpliacionContrato.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbSuspensionImplicaAmpliacionContrato.FormattingEnabled = True
        Me.uxcmbSuspensionImplicaAmpliacionContrato.Location = New System.Drawing.Point(702, 352)
        Me.uxcmbSuspensionImplicaAmpliacionContrato.MiembroMostrar = Nothing
        Me.uxcmbSuspensionImplicaAmpliacionContrato.MiembroValor = Nothing
        Me.uxcmbSuspensionImplicaAmpliacionContrato.Name = "uxcmbSuspensionImplicaAmpliacionContrato"
        Me.uxcmbSuspensionImplicaAmpliacionContrato.ProcSelect = Nothing
    End Sub

#End Region

End Class
