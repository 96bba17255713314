Imports NUnit.Framework
Imports Recursos
Imports TutorizacionAlumnos

' E1 evaluation follow-up and a new tutoring query; E2 welcome contact with a student.
<TestFixture>
Public Class TutorizacionAlumnosTests
    Inherits Pantallas

    Private Shared Function Errores(ByVal formulario As Form) As ErrorProvider
        Return CType(formulario.GetType().GetProperty("uxErrorProvider", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(formulario), ErrorProvider)
    End Function

    <Test>
    Public Sub ContactoDeBienvenida()
        Dim lugo = Inserta("up_cf_Provincias_Insert", "@IdProvincia", "@Nombre", "Lugo")
        Inserta("up_cf_Provincias_Insert", "@IdProvincia", "@Nombre", "Ourense")
        Dim contrato As Func(Of String, Object, Integer) = Function(alumno, fechaContacto) Inserta("up_cf_ContratosFormacion_Insert", "@IdContratoFormacion",
            "@FechaCelebracionContrato", #3/2/2026#, "@TipoContrato", "Nuevo", "@FechaInicioContrato", #3/2/2026#, "@FechaFinContrato", #3/1/2027#,
            "@Asesoria", "Asesoría Miño", "@RazonSocialCliente", "Hostal Sil", "@ApellidosNombreAlumno", alumno, "@TelefonoFijoAlumno", "982000000",
            "@TelefonoMovilAlumno", "600000000", "@NombreOcupacionProfesional", "Camarero", "@NombreCompletoTutor", "Rosa Díaz", "@UsuarioEnviadoAlumno", False,
            "@FechaEnvioUsuarioAlumno", fechaContacto, "@FechaContactoBienvenida", fechaContacto, "@ConsultaContactoBienvenida", "", "@RespuestaContactoBienvenida", "",
            "@NombreDirEnvioMaterial", "", "@DireccionDirEnvioMaterial", "", "@CPDirEnvioMaterial", "", "@PoblacionDirEnvioMaterial", "",
            "@idProvinciaDirEnvioMaterial", lugo, "@ObservacionesDirEnvioMaterial", "")
        contrato("Eva Vila", #3/5/2026#)
        Dim id = contrato("Luis Gómez", DBNull.Value)

        Dim modi As New ContactoBienvenidaAlumnosModiForm With {.IdContratoFormacion = id, .MdiParent = Principal}
        modi.Show()
        Assert.That(Control(Of TextBox)(modi, "uxTextBoxTrabajador").Text, [Is].EqualTo("Luis Gómez"))
        Control(Of TextBox)(modi, "uxTextBoxConsulta").Text = "¿Recibió el material?"
        Control(Of TextBox)(modi, "uxTextBoxRespuesta").Text = "Aún no"
        Control(Of TextBox)(modi, "uxTextBoxNombreDirEnvioMateriales").Text = "Luis Gómez"
        Control(Of TextBox)(modi, "uxTextBoxDireccionDirEnvioMateriales").Text = "Rúa Nova 1"
        Control(Of TextBox)(modi, "uxTextBoxPoblacionDirEnvioMateriales").Text = "Monforte"
        Acepta(Sub() Control(Of Button)(modi, "uxButtonGuardar").PerformClick())
        Assert.That(Errores(modi).GetError(Control(Of TextBox)(modi, "uxTextBoxCPDirEnvioMateriales")), [Is].EqualTo("Por favor, introduzca el código postal para el envío de materiales."))

        Control(Of TextBox)(modi, "uxTextBoxCPDirEnvioMateriales").Text = "27400"
        Control(Of ComboBox)(modi, "uxComboBoxProvinciaDirEnvioMateriales").SelectedValue = lugo
        Acepta(Sub() Control(Of Button)(modi, "uxButtonGuardar").PerformClick())
        Assert.That(modi.IsDisposed)
        Dim contacto = Comun.Datos.Select("up_cf_ContratosFormacion_ContactoBienvenida_Select", "@IdContratoFormacion", id).Rows.Cast(Of DataRow)().Single()
        Assert.That({contacto("Consulta"), contacto("Respuesta"), contacto("CPDirEnvioMaterial"), contacto("idProvinciaDirEnvioMaterial")}, [Is].EqualTo({"¿Recibió el material?", "Aún no", "27400", lugo}))
    End Sub
End Class
