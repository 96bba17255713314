Partial Public Class CurriculumsModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.uxtxtCursosCapacitadoImpartir.Label.Size = New System.Drawing.Size(206, 13)
        Me.uxtxtCursosCapacitadoImpartir.Label.TabIndex = 0
        Me.uxtxtCursosCapacitadoImpartir.Label.Text = "Cursos en los que está capacitado impartir"
        Me.uxtxtCursosCapacitadoImpartir.Location = New System.Drawing.Point(27, 127)
        Me.uxtxtCursosCapacitadoImpartir.MargenPanelControles = 0
        Me.uxtxtCursosCapacitadoImpartir.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtCursosCapacitadoImpartir.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtCursosCapacitadoImpartir.Multiline = True
        Me.uxtxtCursosCapacitadoImpartir.Name = "uxtxtCursosCapacitadoImpartir"
        Me.uxtxtCursosCapacitadoImpartir.NombreCampo = "CursosCapacitadoImpartir"
        Me.uxtxtCursosCapacitadoImpartir.NombreParametro = "@CursosCapacitadoImpartir"
        Me.uxtxtCursosCapacitadoImpartir.Size = New System.Drawing.Size(942, 102)
        Me.uxtxtCursosCapacitadoImpartir.TabIndex = 2
        Me.uxtxtCursosCapacitadoImpartir.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtCursosCapacitadoImpartir.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TextoLibre
        '
        'uxcmbExperienciaDocente
        '
        Me.uxcmbExperienciaDocente.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxcmbExperienciaDocente.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbExperienciaDocente.ColorFoco = System.Drawing.Color.LightCyan
        Dim CustomTableRow1 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        CustomTableRow1.Nombre = "No"
        CustomTableRow1.Valor = 0
        Dim CustomTableRow2 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        CustomTableRow2.Nombre = "Sí"
        CustomTableRow2.Valor = 1
        Me.uxcmbExperienciaDocente.CustomTable.Add(CustomTableRow1)
        Me.uxcmbExperienciaDocente.CustomTable.Add(CustomTableRow2)
        Me.uxcmbExperienciaDocente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbExperienciaDocente.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbExperienciaDocente.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbExperienciaDocente.Label.AutoSize = True
        Me.uxcmbExperienciaDocente.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbExperienciaDocente.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbExperienciaDocente.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbExperienciaDocente.Label.Name = "uxlblEtiqueta"
        Me.uxcmbExperienciaDocente.Label.Size = New System.Drawing.Size(133, 13)
        Me.uxcmbExperienciaDocente.Label.TabIndex = 0
        Me.uxcmbExperienciaDocente.Label.Text = "Experiencia como docente"
        Me.uxcmbExperienciaDocente.Location = New System.Drawing.Point(27, 18)
        Me.uxcmbExperienciaDocente.MargenPanelControles = 180
        Me.uxcmbExperienciaDocente.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbExperienciaDocente.MiembroMostrar = ""
        Me.uxcmbExperienciaDocente.MiembroValor = ""
        Me.uxcmbExperienciaDocente.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbExperienciaDocente.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Todos
        Me.uxcmbExperienciaDocente.Name = "uxcmbExperienciaDocente"
        Me.uxcmbExperienciaDocente.NombreCampo = "ExperienciaDocente"
        Me.uxcmbExperienciaDocente.NombreParametro = "@ExperienciaDocente"
        Me.uxcmbExperienciaDocente.ProcSelect = ""
        Me.uxcmbExperienciaDocente.Size = New System.Drawing.Size(361, 24)
        Me.uxcmbExperienciaDocente.TabIndex = 0
        Me.uxcmbExperienciaDocente.UsarCustomTable = True
        '
        'uxtxtExperienciaDocenteTexto
        '
        Me.uxtxtExperienciaDocenteTexto.AcceptsReturn = True
        Me.uxtxtExperienciaDocenteTexto.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxtxtExperienciaDocenteTexto.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtExperienciaDocenteTexto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtExperienciaDocenteTexto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtExperienciaDocenteTexto.Estilo = Recursos.LabelBase.EstiloControl.Valor
        Me.uxtxtExperienciaDocenteTexto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtExperienciaDocenteTexto.Formato = Nothing
        Me.uxtxtExperienciaDocenteTexto.Label.AutoSize = True
        Me.uxtxtExperienciaDocenteTexto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtExperienciaDocenteTexto.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtExperienciaDocenteTexto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtExperienciaDocenteTexto.Label.Name = "uxlblEtiqueta"
        Me.uxtxtExperienciaDocenteTexto.Label.Size = New System.Drawing.Size(10, 13)
        Me.uxtxtExperienciaDocenteTexto.Label.TabIndex = 0
        Me.uxtxtExperienciaDocenteTexto.Label.Text = " "
        Me.uxtxtExperienciaDocenteTexto.Location = New System.Drawing.Point(27, 25)
        Me.uxtxtExperienciaDocenteTexto.MargenPanelControles = 0
        Me.uxtxtExperienciaDocenteTexto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtExperienciaDocenteTexto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtExperienciaDocenteTexto.Multiline = True
        Me.uxtxtExperienciaDocenteTexto.Name = "uxtxtExperienciaDocenteTexto"
        Me.uxtxtExperienciaDocenteTexto.NombreCampo = "ExperienciaDocenteTexto"
        Me.uxtxtExperienciaDocenteTexto.NombreParametro = "@ExperienciaDocenteTexto"
        Me.uxtxtExperienciaDocenteTexto.Size = New System.Drawing.Size(942, 102)
        Me.uxtxtExperienciaDocenteTexto.TabIndex = 1
        Me.uxtxtExperienciaDocenteTexto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtExperienciaDocenteTexto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TextoLibre
        '
        'uxTabPageElearning
        '
        Me.uxTabPageElearning.Controls.Add(Me.uxgbxGestorContenidos)
        Me.uxTabPageElearning.Controls.Add(Me.uxgbxTeleformador)
        Me.uxTabPageElearning.Controls.Add(Me.uxgbxTutorDinamizador)
        Me.uxTabPageElearning.Controls.Add(Me.uxcmbTipoNivelConocimientosInformatica)
        Me.uxTabPageElearning.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageElearning.Name = "uxTabPageElearning"
        Me.uxTabPageElearning.Size = New System.Drawing.Size(999, 597)
        Me.uxTabPageElearning.TabIndex = 3
        Me.uxTabPageElearning.Text = "E-learning"
        Me.uxTabPageElearning.UseVisualStyleBackColor = True
        '
        'uxgbxGestorContenidos
        '
        Me.uxgbxGestorContenidos.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxgbxGestorContenidos.Controls.Add(Me.uxcmbConocimientosAulasVirtualesFormacion)
        Me.uxgbxGestorContenidos.Location = New System.Drawing.Point(481, 26)
        Me.uxgbxGestorContenidos.Name = "uxgbxGestorContenidos"
        Me.uxgbxGestorContenidos.Size = New System.Drawing.Size(348, 187)
        Me.uxgbxGestorContenidos.TabIndex = 2
        Me.uxgbxGestorContenidos.TabStop = False
        Me.uxgbxGestorContenidos.Text = "Gestor de contenidos"
        '
        'uxcmbConocimientosAulasVirtualesFormacion
        '
        Me.uxcmbConocimientosAulasVirtualesFormacion.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbConocimientosAulasVirtualesFormacion.ColorFoco = System.Drawing.Color.LightCyan
        Dim CustomTableRow3 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        CustomTableRow3.Nombre = "No"
        CustomTableRow3.Valor = 0
        Dim CustomTableRow4 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        CustomTableRow4.Nombre = "Sí"
        CustomTableRow4.Valor = 1
        Me.uxcmbConocimientosAulasVirtualesFormacion.CustomTable.Add(CustomTableRow3)
        Me.uxcmbConocimientosAulasVirtualesFormacion.CustomTable.Add(CustomTableRow4)
        Me.uxcmbConocimientosAulasVirtualesFormacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbConocimientosAulasVirtualesFormacion.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbConocimientosAulasVirtualesFormacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbConocimientosAulasVirtualesFormacion.Label.AutoSize = True
        Me.uxcmbConocimientosAulasVirtualesFormacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbConocimientosAulasVirtualesFormacion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbConocimientosAulasVirtualesFormacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbConocimientosAulasVirtualesFormacion.Label.Name = "uxlblEtiqueta"
        Me.uxcmbConocimientosAulasVirtualesFormacion.Label.Size = New System.Drawing.Size(241, 13)
        Me.uxcmbConocimientosAulasVirtualesFormacion.Label.TabIndex = 0
        Me.uxcmbConocimientosAulasVirtualesFormacion.Label.Text = "Conocimientos en las aulas virtuales de formación"
        Me.uxcmbConocimientosAulasVirtualesFormacion.Location = New System.Drawing.Point(19, 81)
        Me.uxcmbConocimientosAulasVirtualesFormacion.MargenPanelControles = 140
        Me.uxcmbConocimientosAulasVirtualesFormacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbConocimientosAulasVirtualesFormacion.MiembroMostrar = ""
        Me.uxcmbConocimientosAulasVirtualesFormacion.MiembroValor = ""
        Me.uxcmbConocimientosAulasVirtualesFormacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbConocimientosAulasVirtualesFormacion.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Todos
        Me.uxcmbConocimientosAulasVirtualesFormacion.Name = "uxcmbConocimientosAulasVirtualesFormacion"
        Me.uxcmbConocimientosAulasVirtualesFormacion.NombreCampo = "ConocimientosAulasVirtualesFormacion"
        Me.uxcmbConocimientosAulasVirtualesFormacion.NombreParametro = "@ConocimientosAulasVirtualesFormacion"
        Me.uxcmbConocimientosAulasVirtualesFormacion.ProcSelect = ""
        Me.uxcmbConocimientosAulasVirtualesFormacion.Size = New System.Drawing.Size(310, 24)
        Me.uxcmbConocimientosAulasVirtualesFormacion.TabIndex = 0
        Me.uxcmbConocimientosAulasVirtualesFormacion.UsarCustomTable = True
        '
        'uxgbxTeleformador
        '
        Me.uxgbxTeleformador.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxgbxTeleformador.Controls.Add(Me.uxcmbFormacionDidacticoPedagogica)
        Me.uxgbxTeleformador.Controls.Add(Me.uxcmbTituladoArea)
        Me.uxgbxTeleformador.Controls.Add(Me.uxcmbTipoNivelExperienciaProfesionalMateria)
        Me.uxgbxTeleformador.Controls.Add(Me.uxtxtTituladoAreaTexto)
        Me.uxgbxTeleformador.Location = New System.Drawing.Point(161, 219)
        Me.uxgbxTeleformador.Name = "uxgbxTeleformador"
        Me.uxgbxTeleformador.Size = New System.Drawing.Size(668, 347)
        Me.uxgbxTeleformador.TabIndex = 3
        Me.uxgbxTeleformador.TabStop = False
        Me.uxgbxTeleformador.Text = "Teleformador"
        '
        'uxcmbFormacionDidacticoPedagogica
        '
        Me.uxcmbFormacionDidacticoPedagogica.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFormacionDidacticoPedagogica.ColorFoco = System.Drawing.Color.LightCyan
        Dim CustomTableRow5 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        CustomTableRow5.Nombre = "No"
        CustomTableRow5.Valor = 0
        Dim CustomTableRow6 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        CustomTableRow6.Nombre = "Sí"
        CustomTableRow6.Valor = 1
        Me.uxcmbFormacionDidacticoPedagogica.CustomTable.Add(CustomTableRow5)
        Me.uxcmbFormacionDidacticoPedagogica.CustomTable.Add(CustomTableRow6)
        Me.uxcmbFormacionDidacticoPedagogica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbFormacionDidacticoPedagogica.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbFormacionDidacticoPedagogica.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbFormacionDidacticoPedagogica.Label.AutoSize = True
        Me.uxcmbFormacionDidacticoPedagogica.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFormacionDidacticoPedagogica.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbFormacionDidacticoPedagogica.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbFormacionDidacticoPedagogica.Label.Name = "uxlblEtiqueta"
        Me.uxcmbFormacionDidacticoPedagogica.Label.Size = New System.Drawing.Size(161, 13)
        Me.uxcmbFormacionDidacticoPedagogica.Label.TabIndex = 0
        Me.uxcmbFormacionDidacticoPedagogica.Label.Text = "Formación didáctica pedagógica"
        Me.uxcmbFormacionDidacticoPedagogica.Location = New System.Drawing.Point(12, 299)
        Me.uxcmbFormacionDidacticoPedagogica.MargenPanelControles = 90
        Me.uxcmbFormacionDidacticoPedagogica.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbFormacionDidacticoPedagogica.MiembroMostrar = Nothing
        Me.uxcmbFormacionDidacticoPedagogica.MiembroValor = Nothing
        Me.uxcmbFormacionDidacticoPedagogica.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbFormacionDidacticoPedagogica.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Todos
        Me.uxcmbFormacionDidacticoPedagogica.Name = "uxcmbFormacionDidacticoPedagogica"
        Me.uxcmbFormacionDidacticoPedagogica.NombreCampo = "FormacionDidacticoPedagogica"
        Me.uxcmbFormacionDidacticoPedagogica.NombreParametro = "@FormacionDidacticoPedagogica"
        Me.uxcmbFormacionDidacticoPedagogica.ProcSelect = Nothing
        Me.uxcmbFormacionDidacticoPedagogica.Size = New System.Drawing.Size(291, 24)
        Me.uxcmbFormacionDidacticoPedagogica.TabIndex = 3
        Me.uxcmbFormacionDidacticoPedagogica.UsarCustomTable = True
        '
        'uxcmbTituladoArea
        '
        Me.uxcmbTituladoArea.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTituladoArea.ColorFoco = System.Drawing.Color.LightCyan
        Dim CustomTableRow7 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        CustomTableRow7.Nombre = "No"
        CustomTableRow7.Valor = 0
        Dim CustomTableRow8 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        CustomTableRow8.Nombre = "Sí"
        CustomTableRow8.Valor = 1
        Me.uxcmbTituladoArea.CustomTable.Add(CustomTableRow7)
        Me.uxcmbTituladoArea.CustomTable.Add(CustomTableRow8)
        Me.uxcmbTituladoArea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTituladoArea.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTituladoArea.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTituladoArea.Label.AutoSize = True
        Me.uxcmbTituladoArea.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTituladoArea.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTituladoArea.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTituladoArea.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTituladoArea.Label.Size = New System.Drawing.Size(95, 13)
        Me.uxcmbTituladoArea.Label.TabIndex = 0
        Me.uxcmbTituladoArea.Label.Text = "Titulado en el área"
        Me.uxcmbTituladoArea.Location = New System.Drawing.Point(12, 63)
        Me.uxcmbTituladoArea.MargenPanelControles = 90
        Me.uxcmbTituladoArea.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTituladoArea.MiembroMostrar = Nothing
        Me.uxcmbTituladoArea.MiembroValor = Nothing
        Me.uxcmbTituladoArea.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTituladoArea.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Todos
        Me.uxcmbTituladoArea.Name = "uxcmbTituladoArea"
        Me.uxcmbTituladoArea.NombreCampo = "TituladoArea"
        Me.uxcmbTituladoArea.NombreParametro = "@TituladoArea"
        Me.uxcmbTituladoArea.ProcSelect = Nothing
        Me.uxcmbTituladoArea.Size = New System.Drawing.Size(291, 24)
        Me.uxcmbTituladoArea.TabIndex = 1
        Me.uxcmbTituladoArea.UsarCustomTable = True
        '
        'uxcmbTipoNivelExperienciaProfesionalMateria
        '
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.AutoCargarDatos = True
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.Estilo = Recursos.LabelBase.EstiloControl.Valor
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.Label.AutoSize = True
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.Label.Size = New System.Drawing.Size(220, 13)
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.Label.TabIndex = 0
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.Label.Text = "Nivel de experiencia profesional en la materia"
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.Location = New System.Drawing.Point(12, 25)
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.MargenPanelControles = 0
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.MiembroMostrar = "Nombre"
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.MiembroValor = "IdTipo"
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Todos
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.Name = "uxcmbTipoNivelExperienciaProfesionalMateria"
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.NombreCampo = "IdTipoNivelExperienciaProfesionalMateria"
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.NombreParametro = "@IdTipoNivelExperienciaProfesionalMateria"
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoDefinicion", System.Data.DataRowVersion.Current, "3"))
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.ProcSelect = "up_Tipos_Select"
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.Size = New System.Drawing.Size(291, 38)
        Me.uxcmbTipoNivelExperienciaProfesionalMateria.TabIndex = 0
        '
        'uxtxtTituladoAreaTexto
        '
        Me.uxtxtTituladoAreaTexto.AcceptsReturn = True
        Me.uxtxtTituladoAreaTexto.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTituladoAreaTexto.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtTituladoAreaTexto.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtTituladoAreaTexto.Estilo = Recursos.LabelBase.EstiloControl.Valor
        Me.uxtxtTituladoAreaTexto.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxtxtTituladoAreaTexto.Formato = Nothing
        Me.uxtxtTituladoAreaTexto.Label.AutoSize = True
        Me.uxtxtTituladoAreaTexto.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtTituladoAreaTexto.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtTituladoAreaTexto.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtTituladoAreaTexto.Label.Name = "uxlblEtiqueta"
        Me.uxtxtTituladoAreaTexto.Label.Size = New System.Drawing.Size(10, 13)
        Me.uxtxtTituladoAreaTexto.Label.TabIndex = 0
        Me.uxtxtTituladoAreaTexto.Label.Text = " "
        Me.uxtxtTituladoAreaTexto.Location = New System.Drawing.Point(12, 71)
        Me.uxtxtTituladoAreaTexto.MargenPanelControles = 0
        Me.uxtxtTituladoAreaTexto.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtTituladoAreaTexto.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtTituladoAreaTexto.Multiline = True
        Me.uxtxtTituladoAreaTexto.Name = "uxtxtTituladoAreaTexto"
        Me.uxtxtTituladoAreaTexto.NombreCampo = "TituladoAreaTexto"
        Me.uxtxtTituladoAreaTexto.NombreParametro = "@TituladoAreaTexto"
        Me.uxtxtTituladoAreaTexto.Size = New System.Drawing.Size(637, 228)
        Me.uxtxtTituladoAreaTexto.TabIndex = 2
        Me.uxtxtTituladoAreaTexto.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtTituladoAreaTexto.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.TextoLibre
        '
        'uxgbxTutorDinamizador
        '
        Me.uxgbxTutorDinamizador.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxgbxTutorDinamizador.Controls.Add(Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia)
        Me.uxgbxTutorDinamizador.Controls.Add(Me.uxcmbTipoNivelConocimientosAulasVirtuales)
        Me.uxgbxTutorDinamizador.Controls.Add(Me.uxcmbFormacionDidacticaAcreditada)
        Me.uxgbxTutorDinamizador.Location = New System.Drawing.Point(161, 26)
        Me.uxgbxTutorDinamizador.Name = "uxgbxTutorDinamizador"
        Me.uxgbxTutorDinamizador.Size = New System.Drawing.Size(314, 187)
        Me.uxgbxTutorDinamizador.TabIndex = 1
        Me.uxgbxTutorDinamizador.TabStop = False
        Me.uxgbxTutorDinamizador.Text = "Tutor dinamizador"
        '
        'uxcmbTipoNivelExperienciaTutoriasFormacionDistancia
        '
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.AutoCargarDatos = True
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.Estilo = Recursos.LabelBase.EstiloControl.Valor
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.Label.AutoSize = True
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.Label.Size = New System.Drawing.Size(275, 13)
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.Label.TabIndex = 0
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.Label.Text = "Nivel de experiencia de tutorías de formación a distancia"
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.Location = New System.Drawing.Point(20, 105)
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.MargenPanelControles = 0
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.MiembroMostrar = "Nombre"
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.MiembroValor = "IdTipo"
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Todos
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.Name = "uxcmbTipoNivelExperienciaTutoriasFormacionDistancia"
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.NombreCampo = "IdTipoNivelExperienciaTutoriasFormacionDistancia"
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.NombreParametro = "@IdTipoNivelExperienciaTutoriasFormacionDistancia"
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoDefinicion", System.Data.DataRowVersion.Current, "3"))
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.ProcSelect = "up_Tipos_Select"
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.Size = New System.Drawing.Size(283, 38)
        Me.uxcmbTipoNivelExperienciaTutoriasFormacionDistancia.TabIndex = 2
        '
        'uxcmbTipoNivelConocimientosAulasVirtuales
        '
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.AutoCargarDatos = True
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.Estilo = Recursos.LabelBase.EstiloControl.Valor
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.Label.AutoSize = True
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.Label.Size = New System.Drawing.Size(202, 13)
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.Label.TabIndex = 0
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.Label.Text = "Nivel de conocimientos de aulas virtuales"
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.Location = New System.Drawing.Point(20, 67)
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.MargenPanelControles = 0
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.MiembroMostrar = "Nombre"
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.MiembroValor = "IdTipo"
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Todos
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.Name = "uxcmbTipoNivelConocimientosAulasVirtuales"
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.NombreCampo = "IdTipoNivelConocimientosAulasVirtuales"
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.NombreParametro = "@IdTipoNivelConocimientosAulasVirtuales"
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoDefinicion", System.Data.DataRowVersion.Current, "3"))
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.ProcSelect = "up_Tipos_Select"
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.Size = New System.Drawing.Size(283, 38)
        Me.uxcmbTipoNivelConocimientosAulasVirtuales.TabIndex = 1
        '
        'uxcmbFormacionDidacticaAcreditada
        '
        Me.uxcmbFormacionDidacticaAcreditada.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFormacionDidacticaAcreditada.ColorFoco = System.Drawing.Color.LightCyan
        Dim CustomTableRow9 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        CustomTableRow9.Nombre = "No"
        CustomTableRow9.Valor = 0
        Dim CustomTableRow10 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        CustomTableRow10.Nombre = "Sí"
        CustomTableRow10.Valor = 1
        Me.uxcmbFormacionDidacticaAcreditada.CustomTable.Add(CustomTableRow9)
        Me.uxcmbFormacionDidacticaAcreditada.CustomTable.Add(CustomTableRow10)
        Me.uxcmbFormacionDidacticaAcreditada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbFormacionDidacticaAcreditada.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbFormacionDidacticaAcreditada.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbFormacionDidacticaAcreditada.Label.AutoSize = True
        Me.uxcmbFormacionDidacticaAcreditada.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbFormacionDidacticaAcreditada.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbFormacionDidacticaAcreditada.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbFormacionDidacticaAcreditada.Label.Name = "uxlblEtiqueta"
        Me.uxcmbFormacionDidacticaAcreditada.Label.Size = New System.Drawing.Size(155, 13)
        Me.uxcmbFormacionDidacticaAcreditada.Label.TabIndex = 0
        Me.uxcmbFormacionDidacticaAcreditada.Label.Text = "Formación didáctica acreditada"
        Me.uxcmbFormacionDidacticaAcreditada.Location = New System.Drawing.Point(20, 43)
        Me.uxcmbFormacionDidacticaAcreditada.MargenPanelControles = 90
        Me.uxcmbFormacionDidacticaAcreditada.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbFormacionDidacticaAcreditada.MiembroMostrar = Nothing
        Me.uxcmbFormacionDidacticaAcreditada.MiembroValor = Nothing
        Me.uxcmbFormacionDidacticaAcreditada.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbFormacionDidacticaAcreditada.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Todos
        Me.uxcmbFormacionDidacticaAcreditada.Name = "uxcmbFormacionDidacticaAcreditada"
        Me.uxcmbFormacionDidacticaAcreditada.NombreCampo = "FormacionDidacticaAcreditada"
        Me.uxcmbFormacionDidacticaAcreditada.NombreParametro = "@FormacionDidacticaAcreditada"
        Me.uxcmbFormacionDidacticaAcreditada.ProcSelect = Nothing
        Me.uxcmbFormacionDidacticaAcreditada.Size = New System.Drawing.Size(283, 24)
        Me.uxcmbFormacionDidacticaAcreditada.TabIndex = 0
        Me.uxcmbFormacionDidacticaAcreditada.UsarCustomTable = True
        '
        'uxcmbTipoNivelConocimientosInformatica
        '
        Me.uxcmbTipoNivelConocimientosInformatica.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxcmbTipoNivelConocimientosInformatica.AutoCargarDatos = True
        Me.uxcmbTipoNivelConocimientosInformatica.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoNivelConocimientosInformatica.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoNivelConocimientosInformatica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoNivelConocimientosInformatica.Estilo = Recursos.LabelBase.EstiloControl.Normal
        Me.uxcmbTipoNivelConocimientosInformatica.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTipoNivelConocimientosInformatica.Label.AutoSize = True
        Me.uxcmbTipoNivelConocimientosInformatica.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoNivelConocimientosInformatica.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoNivelConocimientosInformatica.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoNivelConocimientosInformatica.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoNivelConocimientosInformatica.Label.Size = New System.Drawing.Size(186, 13)
        Me.uxcmbTipoNivelConocimientosInformatica.Label.TabIndex = 0
        Me.uxcmbTipoNivelConocimientosInformatica.Label.Text = "Nivel de conocimientos de informática"
        Me.uxcmbTipoNivelConocimientosInformatica.Location = New System.Drawing.Point(-382, -245)
        Me.uxcmbTipoNivelConocimientosInformatica.MargenPanelControles = 80
        Me.uxcmbTipoNivelConocimientosInformatica.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoNivelConocimientosInformatica.MiembroMostrar = "Nombre"
        Me.uxcmbTipoNivelConocimientosInformatica.MiembroValor = "IdTipo"
        Me.uxcmbTipoNivelConocimientosInformatica.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoNivelConocimientosInformatica.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Todos
        Me.uxcmbTipoNivelConocimientosInformatica.Name = "uxcmbTipoNivelConocimientosInformatica"
        Me.uxcmbTipoNivelConocimientosInformatica.NombreCampo = "IdTipoNivelConocimientosInformatica"
        Me.uxcmbTipoNivelConocimientosInformatica.NombreParametro = "@IdTipoNivelConocimientosInformatica"
        Me.uxcmbTipoNivelConocimientosInformatica.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IdTipoDefinicion", System.Data.DataRowVersion.Current, "3"))
        Me.uxcmbTipoNivelConocimientosInformatica.ProcSelect = "up_Tipos_Select"
        Me.uxcmbTipoNivelConocimientosInformatica.Size = New System.Drawing.Size(423, 24)
        Me.uxcmbTipoNivelConocimientosInformatica.TabIndex = 0
        '
        'uxTabPageMaterias
        '
        Me.uxTabPageMaterias.Controls.Add(Me.uxcmbTitulacionM)
        Me.uxTabPageMaterias.Controls.Add(Me.uxcmbExperienciaTeleformacionM)
        Me.uxTabPageMaterias.Controls.Add(Me.uxcmbExperienciaDocenteM)
        Me.uxTabPageMaterias.Controls.Add(Me.uxcmbExperienciaProfesionalM)
        Me.uxTabPageMaterias.Controls.Add(Me.uxcmbTipoNivelMateriaM)
        Me.uxTabPageMaterias.Controls.Add(Me.uxcmbMateriaM)
        Me.uxTabPageMaterias.Controls.Add(Me.uxbtnEliminarM)
        Me.uxTabPageMaterias.Controls.Add(Me.uxbtnModificarM)
        Me.uxTabPageMaterias.Controls.Add(Me.uxbtnAñadirM)
        Me.uxTabPageMaterias.Controls.Add(Me.uxgrdM)
        Me.uxTabPageMaterias.Location = New System.Drawing.Point(4, 22)
        Me.uxTabPageMaterias.Name = "uxTabPageMaterias"
        Me.uxTabPageMaterias.Size = New System.Drawing.Size(999, 597)
        Me.uxTabPageMaterias.TabIndex = 6
        Me.uxTabPageMaterias.Text = "Materias"
        Me.uxTabPageMaterias.UseVisualStyleBackColor = True
        '
        'uxcmbTitulacionM
        '
        Me.uxcmbTitulacionM.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxcmbTitulacionM.AutoCubrir = False
        Me.uxcmbTitulacionM.AutoGuardar = False
        Me.uxcmbTitulacionM.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTitulacionM.ColorFoco = System.Drawing.Color.LightCyan
        Dim CustomTableRow17 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        CustomTableRow17.Nombre = "No"
        CustomTableRow17.Valor = 0
        Dim CustomTableRow18 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        CustomTableRow18.Nombre = "Sí"
        CustomTableRow18.Valor = 1
        Me.uxcmbTitulacionM.CustomTable.Add(CustomTableRow17)
        Me.uxcmbTitulacionM.CustomTable.Add(CustomTableRow18)
        Me.uxcmbTitulacionM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTitulacionM.Estilo = Recursos.LabelBase.EstiloControl.Valor
        Me.uxcmbTitulacionM.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbTitulacionM.Label.AutoSize = True
        Me.uxcmbTitulacionM.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTitulacionM.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTitulacionM.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTitulacionM.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTitulacionM.Label.Size = New System.Drawing.Size(53, 13)
        Me.uxcmbTitulacionM.Label.TabIndex = 0
        Me.uxcmbTitulacionM.Label.Text = "Titulación"
        Me.uxcmbTitulacionM.Location = New System.Drawing.Point(544, 18)
        Me.uxcmbTitulacionM.MargenPanelControles = 0
        Me.uxcmbTitulacionM.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTitulacionM.MiembroMostrar = ""
        Me.uxcmbTitulacionM.MiembroValor = ""
        Me.uxcmbTitulacionM.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTitulacionM.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Todos
        Me.uxcmbTitulacionM.Name = "uxcmbTitulacionM"
        Me.uxcmbTitulacionM.NombreCampo = "Titulacion"
        Me.uxcmbTitulacionM.NombreParametro = "@Titulacion"
        Me.uxcmbTitulacionM.ProcSelect = ""
        Me.uxcmbTitulacionM.Size = New System.Drawing.Size(55, 38)
        Me.uxcmbTitulacionM.TabIndex = 2
        Me.uxcmbTitulacionM.UsarCustomTable = True
        '
        'uxcmbExperienciaTeleformacionM
        '
        Me.uxcmbExperienciaTeleformacionM.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxcmbExperienciaTeleformacionM.AutoCubrir = False
        Me.uxcmbExperienciaTeleformacionM.AutoGuardar = False
        Me.uxcmbExperienciaTeleformacionM.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbExperienciaTeleformacionM.ColorFoco = System.Drawing.Color.LightCyan
        Dim CustomTableRow19 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        CustomTableRow19.Nombre = "No"
        CustomTableRow19.Valor = 0
        Dim CustomTableRow20 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        CustomTableRow20.Nombre = "Sí"
        CustomTableRow20.Valor = 1
        Me.uxcmbExperienciaTeleformacionM.CustomTable.Add(CustomTableRow19)
        Me.uxcmbExperienciaTeleformacionM.CustomTable.Add(CustomTableRow20)
        Me.uxcmbExperienciaTeleformacionM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbExperienciaTeleformacionM.Estilo = Recursos.LabelBase.EstiloControl.Valor
        Me.uxcmbExperienciaTeleformacionM.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbExperienciaTeleformacionM.Label.AutoSize = True
        Me.uxcmbExperienciaTeleformacionM.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbExperienciaTeleformacionM.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbExperienciaTeleformacionM.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbExperienciaTeleformacionM.Label.Name = "uxlblEtiqueta"
        Me.uxcmbExperienciaTeleformacionM.Label.Size = New System.Drawing.Size(128, 13)
        Me.uxcmbExperienciaTeleformacionM.Label.TabIndex = 0
        Me.uxcmbExperienciaTeleformacionM.Label.Text = "Experiencia teleformación"
        Me.uxcmbExperienciaTeleformacionM.Location = New System.Drawing.Point(824, 18)
        Me.uxcmbExperienciaTeleformacionM.MargenPanelControles = 0
        Me.uxcmbExperienciaTeleformacionM.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbExperienciaTeleformacionM.MiembroMostrar = Nothing
        Me.uxcmbExperienciaTeleformacionM.MiembroValor = Nothing
        Me.uxcmbExperienciaTeleformacionM.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbExperienciaTeleformacionM.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Todos
        Me.uxcmbExperienciaTeleformacionM.Name = "uxcmbExperienciaTeleformacionM"
        Me.uxcmbExperienciaTeleformacionM.NombreCampo = "ExperienciaTeleformacion"
        Me.uxcmbExperienciaTeleformacionM.NombreParametro = "@ExperienciaTeleformacion"
        Me.uxcmbExperienciaTeleformacionM.ProcSelect = Nothing
        Me.uxcmbExperienciaTeleformacionM.Size = New System.Drawing.Size(129, 38)
        Me.uxcmbExperienciaTeleformacionM.TabIndex = 5
        Me.uxcmbExperienciaTeleformacionM.UsarCustomTable = True
        '
        'uxcmbExperienciaDocenteM
        '
        Me.uxcmbExperienciaDocenteM.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.uxcmbExperienciaDocenteM.AutoCubrir = False
        Me.uxcmbExperienciaDocenteM.AutoGuardar = False
        Me.uxcmbExperienciaDocenteM.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbExperienciaDocenteM.ColorFoco = System.Drawing.Color.LightCyan
        Dim CustomTableRow21 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        CustomTableRow21.Nombre = "No"
        CustomTableRow21.Valor = 0
        Dim CustomTableRow22 As Recursos.ComboBoxI.CustomTableRow = New Recursos.ComboBoxI.CustomTableRow()
        CustomTableRow22.Nombre = "Sí"
        CustomTableRow22.Valor = 1
        Me.uxcmbExperienciaDocenteM.CustomTable.Add(CustomTableRow21)
        Me.uxcmbExperienciaDocenteM.CustomTable.Add(CustomTableRow22)
        Me.uxcmbExperienciaDocenteM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbExperienciaDocenteM.Estilo = Recursos.LabelBase.EstiloControl.Valor
        Me.uxcmbExperienciaDocenteM.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbExperienciaDocenteM.Label.AutoSize = True
        Me.uxcmbExperienciaDocenteM.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbExperienciaDocenteM.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbExperienciaDocenteM.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbExperienciaDocenteM.Label.Name = "uxlblEtiqueta"
        Me.uxcmbExperienciaDocenteM.Label.Size = New System.Drawing.Size(104, 13)
        Me.uxcmbExperienciaDocenteM.Label.TabIndex = 0
        Me.uxcmbExperienciaDocenteM.Label.Text = "Experiencia docente"
        Me.uxcmbExperienciaDocenteM.Location = New System.Drawing.Point(718, 18)
        Me.uxcmbExperienciaDocenteM.MargenPanelControles = 0
        Me.uxcmbExperienciaDocenteM.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbExperienciaDocenteM.MiembroMostrar = Nothing
        Me.uxcmbExperienciaDocenteM.MiembroValor = Nothing
        Me.uxcmbExperienciaDocenteM.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbExperienciaDocenteM.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Todos
        Me.uxcmbExperienciaDocenteM.Name = "uxcmbExperienciaDocenteM"
        Me.uxcmbExperienciaDocenteM.NombreCampo = "ExperienciaDocente"
        Me.uxcmbExperienciaDocenteM.NombreParametro = "@ExperienciaDocente"
        Me.uxcmbExperienciaDocenteM.ProcSelect = Nothing
        Me.uxcmbExperienciaDocenteM.Size = New System.Drawing.Size(103, 38)
        Me.uxcmbExperienciaDocenteM.TabIndex = 4
    End Sub
End Class
