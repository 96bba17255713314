Imports NUnit.Framework
Imports Recursos
Imports TutorizacionAlumnos

' Evaluation follow-up and a new tutoring query; welcome contact with a student.
<TestFixture>
Public Class TutorizacionAlumnosTests
    Inherits Pantallas

    ''' <summary>The evaluation of one exam as its procedure gives it: the contract, the exam and the calls made.</summary>
    Private Shared Sub Evaluacion(ByVal examen As Integer, ByVal contrato As Integer, ByVal alumno As String, ByVal llamada As Object)
        ' Every evaluation gets the same contract, module and exam details, and only the exam id,
        ' contract, student and call value differ. The one call value is used for the
        ' communication date and all four call dates, so DBNull leaves every call unmade.
        Comun.Datos.Execute("up_cf_EvaluacionAlumnos_Insert", "@IdExamenContratoFormacion", examen, "@IdContratoFormacion", contrato,
            "@FechaCelebracionContrato", #3/2/2026#, "@TipoContratoFormacion", "Nuevo", "@FechaInicioContrato", #3/2/2026#, "@FechaFinContrato", #3/1/2027#,
            "@Empresa", "Hostal Sil", "@Alumno", alumno, "@TelefonoAlumno", "600000000", "@OcupacionProfesional", "Camarero", "@Semestre", 1,
            "@Modulo", "Sala", "@Horas", 40, "@FechaInicioModulo", #3/2/2026#, "@FechaFinModulo", #6/2/2026#, "@Examen", "Sala 1", "@NotaExamenDesc", "Apto",
            "@FechaRecepcionExamen", "10/06/2026", "@FechaLimiteComunicacionNota", "20/06/2026", "@FechaComunicacionNota", llamada,
            "@FechaEvaluacionTeorica", "05/06/2026", "@NecesidadReevaluacion", False, "@DiasLlamadaRecordatorioEvaluacion", 3,
            "@DiasLlamadaReevaluacionEvaluacion", 3, "@FechaPrimLlamadaRecordatorioEstimada", "01/06/2026", "@FechaSegLlamadaRecordatorioEstimada", "04/06/2026",
            "@FechaPrimLlamadaRecordatorio", llamada, "@ObservacionesPrimLlamadaRecordatorio", "", "@ImposibleContactarPrimLlamadaRecordatorio", False,
            "@FechaSegLlamadaRecordatorio", llamada, "@ObservacionesSegLlamadaRecordatorio", "", "@ImposibleContactarSegLlamadaRecordatorio", False,
            "@FechaPrimLlamadaReevaluacion", llamada, "@ObservacionesPrimLlamadaReevaluacion", "", "@ImposibleContactarPrimLlamadaReevaluacion", False,
            "@FechaSegLlamadaReevaluacion", llamada, "@ObservacionesSegLlamadaReevaluacion", "", "@ImposibleContactarSegLlamadaReevaluacion", False)
    End Sub

    ''' <summary>
    ''' Loads one exam's evaluation follow-up, raises a new tutoring query from it, then records an
    ''' unreachable first reminder call, and checks each save against what the stored procedures
    ''' return.
    ''' </summary>
    <Test>
    Public Sub SeguimientoDeEvaluacionYNuevaConsulta()
        Dim tutora = Inserta("up_cf_Personal_Insert", "@IdPersonal", "@NombreCompleto", "Rosa Díaz")
        ' Adds the identity-document type that the tutoring record below refers to through its
        ' document type id.
        Inserta("up_cf_Tipos_Insert", "@IdTipo", "@IdTipoDefinicion", 4, "@Nombre", "DNI")
        Dim contrato = Inserta("up_cf_ContratosFormacion_Insert", "@IdContratoFormacion", "@TutorizacionAlumnosCF", "Hostal Sil - Camarero")
        ' This tutoring record ties student 7 and document 33333333P to the contract, and the new
        ' query is expected to take both from it.
        Inserta("up_cf_TutorizacionAlumnos_Insert", "@IdTutorizacionAlumnos", "@IdContratoFormacion", contrato, "@IdAlumno", 7, "@IdTipoDocumentoIdentificacion", 1,
            "@DocumentoIdentificacion", "33333333P", "@Alumno", "Luis Gómez", "@TelefonoFijoAlumno", "982000000", "@TelefonoMovilAlumno", "600000000",
            "@IdPersonalTutor", tutora, "@FechaConsulta", #4/1/2026#, "@Consulta", "¿Fecha del examen?", "@RespuestaConsulta", "En junio",
            "@TraspasadoDocente", True, "@IdPersonalDocente", tutora, "@FechaRespuestaDocente", #4/2/2026#, "@FechaRespuestaTraspasadaAlumno", #4/3/2026#,
            "@NecesidadLLamadaDocente", False, "@ReConsulta", "", "@RespuestaReConsulta", "", "@FechaFinLlamadaDocente", #4/3/2026#, "@IdIdentidad", 1)
        Dim examen = Inserta("up_cf_ExamenesContratosFormacion_Insert", "@IdExamenContratoFormacion", "@IdContratoFormacion", contrato)
        ' The other student's evaluation sits on the next exam id and has its calls already dated,
        ' so the form opened on examen must load its own row and not this one.
        Evaluacion(examen + 1, contrato, "Eva Vila", #6/1/2026#)
        ' With no call dates, the follow-up form opens with the first reminder call still pending.
        Evaluacion(examen, contrato, "Luis Gómez", DBNull.Value)

        ' Nothing in the program opens the evaluation: it is made as its caller would, for one exam.
        Dim seguimiento As New EvaluacionesAlumnosModiForm With {.Id = examen, .MdiParent = Principal}
        seguimiento.Show()
        Assert.That(Control(Of TextBox)(seguimiento, "uxtxtAlumno").Text, [Is].EqualTo("Luis Gómez"))
        ' The second reminder picker starts disabled because the first call has neither a date nor
        ' the unreachable flag.
        Assert.That(Control(Of DateTimePicker)(seguimiento, "uxpckFechaSegLlamRecordatorio").Enabled, [Is].False)

        Control(Of Button)(seguimiento, "uxbtnNuevaConsulta").PerformClick()
        Dim consulta = Hijo(Of TutorizacionModiForm)()
        ' The new query form is filled from the student behind the evaluation, and that shows in
        ' the identity document.
        Assert.That(Control(Of TextBox)(consulta, "uxTextBoxDocIdentificacion").Text, [Is].EqualTo("33333333P"))
        Control(Of ComboBox)(consulta, "uxComboBoxTutor").SelectedValue = tutora
        ' The first save has no query text, so it is expected to be refused with the message for
        ' the empty query box.
        Acepta(Sub() Control(Of Button)(consulta, "uxButtonGuardar").PerformClick())
        Assert.That(Aviso(consulta, Control(Of TextBox)(consulta, "uxTextBoxConsulta")), [Is].EqualTo("Por favor, escriba el texto de la consulta."))
        Control(Of TextBox)(consulta, "uxTextBoxConsulta").Text = "¿Cuándo es la reevaluación?"
        Acepta(Sub() Control(Of Button)(consulta, "uxButtonGuardar").PerformClick())
        ' A disposed form shows that the valid save went through and closed the query form.
        Assert.That(consulta.IsDisposed)
        ' Single fails if the query was stored more than once or not at all.
        Dim nueva = Comun.Datos.Select("up_cf_TutorizacionAlumnos_Select", "@Consulta", "¿Cuándo es la reevaluación?").Rows.Cast(Of DataRow)().Single()
        Assert.That({nueva("IdContratoFormacion"), nueva("IdAlumno"), nueva("IdPersonalTutor")}, [Is].EqualTo({contrato, 7, tutora}))

        ' The second reminder call opens once the first is made or the student could not be reached.
        Control(Of CheckBox)(seguimiento, "uxchkImposibleContactarPrimLlamRecordatorio").Checked = True
        ' Ticking the unreachable box alone is enough to enable the second reminder call.
        Assert.That(Control(Of DateTimePicker)(seguimiento, "uxpckFechaSegLlamRecordatorio").Enabled, [Is].True)
        Control(Of TextBox)(seguimiento, "uxtxtObservacionesPrimLlamRecordatorio").Text = "No contesta"
        Acepta(Sub() Control(Of Button)(seguimiento, "uxbtnGuardar").PerformClick())
        Assert.That(seguimiento.IsDisposed)
        ' The follow-up form saves the call fields onto the exam row, so that row is read back by
        ' the exam id.
        Dim llamadas = Comun.Datos.SelectRegistro("up_cf_ExamenesContratosFormacion_Select", "@IdExamenContratoFormacion", examen)
        ' The unreachable flag is expected to come back as 1, next to the typed observation.
        Assert.That({llamadas("ImposibleContactarPrimLlamadaRecordatorio"), llamadas("ObservacionesPrimLlamadaRecordatorio")}, [Is].EqualTo({1, "No contesta"}))
    End Sub

    ''' <summary>
    ''' Saves a welcome contact with a shipping address: first without a postcode to see the form
    ''' refuse it, then complete, then reads it back.
    ''' </summary>
    <Test>
    Public Sub ContactoDeBienvenida()
        Dim lugo = Inserta("up_cf_Provincias_Insert", "@IdProvincia", "@Nombre", "Lugo")
        ' A second province gives the combo a real choice, so setting the selected value is
        ' actually tested.
        Inserta("up_cf_Provincias_Insert", "@IdProvincia", "@Nombre", "Ourense")
        ' Builds a contract with fixed data. Only the student name and the contact value change,
        ' and that value fills both the user-sent date and the welcome-contact date. The address
        ' province is always the first one.
        Dim contrato As Func(Of String, Object, Integer) = Function(alumno, fechaContacto) Inserta("up_cf_ContratosFormacion_Insert", "@IdContratoFormacion",
            "@FechaCelebracionContrato", #3/2/2026#, "@TipoContrato", "Nuevo", "@FechaInicioContrato", #3/2/2026#, "@FechaFinContrato", #3/1/2027#,
            "@Asesoria", "Asesoría Miño", "@RazonSocialCliente", "Hostal Sil", "@ApellidosNombreAlumno", alumno, "@TelefonoFijoAlumno", "982000000",
            "@TelefonoMovilAlumno", "600000000", "@NombreOcupacionProfesional", "Camarero", "@NombreCompletoTutor", "Rosa Díaz", "@UsuarioEnviadoAlumno", False,
            "@FechaEnvioUsuarioAlumno", fechaContacto, "@FechaContactoBienvenida", fechaContacto, "@ConsultaContactoBienvenida", "", "@RespuestaContactoBienvenida", "",
            "@NombreDirEnvioMaterial", "", "@DireccionDirEnvioMaterial", "", "@CPDirEnvioMaterial", "", "@PoblacionDirEnvioMaterial", "",
            "@idProvinciaDirEnvioMaterial", lugo, "@ObservacionesDirEnvioMaterial", "")
        ' A contract for another student with a contact already dated, so the form must load the
        ' contract it is given.
        contrato("Eva Vila", #3/5/2026#)
        Dim id = contrato("Luis Gómez", DBNull.Value)

        ' This form is keyed by contract id instead of an Id property.
        Dim modi As New ContactoBienvenidaAlumnosModiForm With {.IdContratoFormacion = id, .MdiParent = Principal}
        modi.Show()
        Assert.That(Control(Of TextBox)(modi, "uxTextBoxTrabajador").Text, [Is].EqualTo("Luis Gómez"))
        Control(Of TextBox)(modi, "uxTextBoxConsulta").Text = "¿Recibió el material?"
        Control(Of TextBox)(modi, "uxTextBoxRespuesta").Text = "Aún no"
        Control(Of TextBox)(modi, "uxTextBoxNombreDirEnvioMateriales").Text = "Luis Gómez"
        Control(Of TextBox)(modi, "uxTextBoxDireccionDirEnvioMateriales").Text = "Rúa Nova 1"
        Control(Of TextBox)(modi, "uxTextBoxPoblacionDirEnvioMateriales").Text = "Monforte"
        Acepta(Sub() Control(Of Button)(modi, "uxButtonGuardar").PerformClick())
        ' The save stops at the empty postcode, even though name, address and town are filled.
        Assert.That(Aviso(modi, Control(Of TextBox)(modi, "uxTextBoxCPDirEnvioMateriales")), [Is].EqualTo("Por favor, introduzca el código postal para el envío de materiales."))

        Control(Of TextBox)(modi, "uxTextBoxCPDirEnvioMateriales").Text = "27400"
        ' The province is chosen before the second save so that it is stored with the address.
        Control(Of ComboBox)(modi, "uxComboBoxProvinciaDirEnvioMateriales").SelectedValue = lugo
        Acepta(Sub() Control(Of Button)(modi, "uxButtonGuardar").PerformClick())
        Assert.That(modi.IsDisposed)
        ' Single asserts that reading by contract id gives exactly one welcome-contact row.
        Dim contacto = Comun.Datos.Select("up_cf_ContratosFormacion_ContactoBienvenida_Select", "@IdContratoFormacion", id).Rows.Cast(Of DataRow)().Single()
        Assert.That({contacto("Consulta"), contacto("Respuesta"), contacto("CPDirEnvioMaterial"), contacto("idProvinciaDirEnvioMaterial")}, [Is].EqualTo({"¿Recibió el material?", "Aún no", "27400", lugo}))
    End Sub
    ''' <summary>A new query whose document is changed to one of no student is not saved for the student shown before.</summary>
    <Test>
    Public Sub NuevaConsultaConDocumentoSinAlumno()
        Dim tutora = Inserta("up_cf_Personal_Insert", "@IdPersonal", "@NombreCompleto", "Rosa Díaz")
        Inserta("up_cf_Tipos_Insert", "@IdTipo", "@IdTipoDefinicion", 4, "@Nombre", "DNI")
        Dim contrato = Inserta("up_cf_ContratosFormacion_Insert", "@IdContratoFormacion", "@TutorizacionAlumnosCF", "Hostal Sil - Camarero")
        ' Only the fields needed to find the student by document are given here.
        Inserta("up_cf_TutorizacionAlumnos_Insert", "@IdTutorizacionAlumnos", "@IdContratoFormacion", contrato, "@IdAlumno", 7, "@IdTipoDocumentoIdentificacion", 1,
            "@DocumentoIdentificacion", "33333333P", "@Alumno", "Luis Gómez", "@IdPersonalTutor", tutora, "@FechaConsulta", #4/1/2026#, "@Consulta", "¿Fecha del examen?")
        Dim examen = Inserta("up_cf_ExamenesContratosFormacion_Insert", "@IdExamenContratoFormacion", "@IdContratoFormacion", contrato)
        Evaluacion(examen, contrato, "Luis Gómez", DBNull.Value)
        Dim seguimiento As New EvaluacionesAlumnosModiForm With {.Id = examen, .MdiParent = Principal}
        seguimiento.Show()
        Control(Of Button)(seguimiento, "uxbtnNuevaConsulta").PerformClick()
        Dim consulta = Hijo(Of TutorizacionModiForm)()

        Dim documento = Control(Of TextBox)(consulta, "uxTextBoxDocIdentificacion")
        ' The box takes focus and pending events run before its text changes, so moving focus away
        ' afterwards is seen as leaving an edited document.
        documento.Focus()
        Application.DoEvents()
        ' No tutoring record has this document.
        documento.Text = "99999999X"
        ' Leaving the changed document box is expected to raise exactly one prompt that Acepta
        ' answers.
        Assert.That(Acepta(Sub() Control(Of TextBox)(consulta, "uxTextBoxConsulta").Focus()), [Is].EqualTo(1))
        Control(Of ComboBox)(consulta, "uxComboBoxTutor").SelectedValue = tutora
        Control(Of TextBox)(consulta, "uxTextBoxConsulta").Text = "¿Y el certificado?"
        ' Even with a tutor and query text, the save must not fall back on the student who was
        ' shown before the document changed.
        Acepta(Sub() Control(Of Button)(consulta, "uxButtonGuardar").PerformClick())
        ' No row with this query text exists, so nothing was stored.
        Assert.That(Comun.Datos.Select("up_cf_TutorizacionAlumnos_Select", "@Consulta", "¿Y el certificado?").Rows.Count, [Is].EqualTo(0))
        ' The form stays open, which shows the save was refused rather than done and closed.
        Assert.That(consulta.IsDisposed, [Is].False)
    End Sub
End Class
