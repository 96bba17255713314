Imports System.IO
Imports NUnit.Framework
Imports Recursos

' RecursosCF's external functions, called as General's report engine calls them.
<TestFixture>
Public Class RecursosCFTests
    Inherits Pantallas

    ''' <summary>Calls a Shared function of RecursosCF.FuncionesExternas as the report engine does.</summary>
    Private Shared Sub FuncionExterna(ByVal funcion As String, ByVal ParamArray argumentos() As Object)
        Dim ensamblado = Reflection.Assembly.LoadFrom(GLOBAL_Ruta & "\RecursosCF.dll")
        ensamblado.GetType("RecursosCF.FuncionesExternas").InvokeMember(funcion, Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.InvokeMethod, Nothing, ensamblado, argumentos)
    End Sub

    <Test>
    Public Sub ExportacionGlobeSeDetieneEnElServidor()
        ' The export's text and file name come from procedures of the database's own (up_cf_DatosExportacionEntidadesGlobe,
        ' up_cf_ExportacionClientesGlobe), which the stand-in database does not answer: the export stops there, tells
        ' the user and goes back to the report engine without writing a file or starting the import.
        Dim carpeta = Path.Combine(Path.GetTempPath(), "Globe_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(carpeta)
        Try
            File.Copy(Path.Combine(GLOBAL_Ruta, "ASIMPORT.EXE"), Path.Combine(carpeta, "ASIMPORT.EXE"))
            Inserta("up_cf_ConfiguracionesExportacion_Insert", "@IdConfiguracionExportacion", "@DirectorioArchivos", carpeta,
                    "@DirectorioEjecutableImportacion", carpeta, "@BaseDatosEjecutableImportacion", "GLOBE")
            Dim gestor As New Comun.Impresiones.GestorDocumentos With {.Guardar = True}

            Assert.That(Acepta(Sub() FuncionExterna("ExportacionClientesGlobe", gestor, 5)), [Is].EqualTo(1))
            Assert.That(Directory.GetFiles(carpeta).Select(Function(f) Path.GetFileName(f)), [Is].EqualTo({"ASIMPORT.EXE"}))
        Finally
            Directory.Delete(carpeta, True)
        End Try
    End Sub

    <Test>
    Public Sub CertificadoTeoricoEnWord()
        Inserta("up_cf_CertificacionFormacion_Insert", "@IdCertificacionFormacion", "@IdContratoFormacion", 5, "@IdentificadorContrato", "CF-5",
                "@Alumno", "Ana Pérez", "@DocumentoAlumno", "12345678Z", "@HorasTotalesOcupacion", 37.5, "@FechainicioContrato", "01/02/2026",
                "@FechaFinContrato", "31/01/2027", "@NombreOcupacion", "Camarera", "@Modalidad", "Distancia", "@GradoAprovechamientoTexto", "Apto",
                "@LocalidadCentroImparticion", "Vigo")
        Inserta("up_cf_Modulos_Insert", "@IdModulo", "@IdOcupacionProfesional", 3, "@Nombre", "Seguridad")
        Inserta("up_cf_Modulos_Insert", "@IdModulo", "@IdOcupacionProfesional", 3, "@Nombre", "Sala")
        Dim plantilla = Path.Combine(Path.GetTempPath(), "Certificado_" & Guid.NewGuid().ToString("N") & ".doc")
        File.WriteAllText(plantilla, "xNombreAlumnox (xDocumentoAlumnox), xHorasTotalesOcupacionx h de xNombreOcupacionx, xModalidadx:xContenidox")
        Try
            Dim registros As New DataTable
            registros.Columns.Add("IdContratoFormacion", GetType(Integer))
            registros.Columns.Add("IdOcupacionProfesional", GetType(Integer))
            FuncionExterna("ExportarCertificadoAprovechamientoTeorico", New ImpresionInformes2.ArgumentosFuncionExterna(New List(Of DataRow) From {registros.Rows.Add(5, 3)}, plantilla, False))

            Assert.That(File.ReadAllText(plantilla), [Is].EqualTo("Ana Pérez (12345678Z), 38 h de Camarera, Distancia:" & vbCrLf & vbTab & "Seguridad" & vbCrLf & vbTab & "Sala"))
        Finally
            File.Delete(plantilla)
        End Try
    End Sub
End Class

''' <summary>What the tests of RecursosCF, GestionWeb and TutorizacionAlumnos share.</summary>
Friend Module Ayudas
    ''' <summary>Runs a procedure's insert on the stand-in database; gives back the new key.</summary>
    Friend Function Inserta(ByVal procedimiento As String, ByVal clave As String, ByVal ParamArray valores() As Object) As Integer
        Dim parametros As New Comun.Datos.GestorParametros
        parametros.Add(clave, 0, ParameterDirection.Output)
        For i As Integer = 0 To valores.Length - 2 Step 2
            parametros.Add(CStr(valores(i)), valores(i + 1))
        Next
        Return CInt(Comun.Datos.Execute(procedimiento, parametros))
    End Function

    ''' <summary>Runs an action and, as the user would, answers with the first button (Yes, OK) every
    ''' message box that it opens; gives back how many were answered.</summary>
    Friend Function Acepta(ByVal accion As Action) As Integer
        Return Responde(accion).Count
    End Function

    ''' <summary>Runs an action and, as the user would, answers every message box it opens with
    ''' its first button (Yes, OK), and each password dialog with the next password given, cancelled
    ''' when none is left; gives back the message boxes' texts.</summary>
    Friend Function Responde(ByVal accion As Action, ByVal ParamArray contraseñas() As String) As List(Of String)
        Dim textos As New List(Of String)
        Dim siguiente As Integer = 0
        Using reloj As New Timer With {.Interval = 50}
            AddHandler reloj.Tick, Sub()
                                       For Each cuadro In Application.OpenForms.Cast(Of Form)().ToList()
                                           If cuadro.GetType().Name = "MessageBoxForm" Then
                                               textos.Add(CStr(cuadro.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(cuadro)))
                                               cuadro.Controls.OfType(Of Button)().First().PerformClick()
                                           ElseIf TypeOf cuadro Is RecursosCF.ComprobarContraseñaForm Then
                                               If siguiente = contraseñas.Length Then CType(cuadro.Controls.Find("uxbtnCancelar", True).Single(), Button).PerformClick() : Continue For
                                               CType(cuadro.Controls.Find("uxtxtContraseña", True).Single(), TextBox).Text = contraseñas(siguiente)
                                               siguiente += 1
                                               CType(cuadro.Controls.Find("uxbtnAceptar", True).Single(), Button).PerformClick()
                                           End If
                                       Next
                                   End Sub
            reloj.Start()
            accion()
            Application.DoEvents()
        End Using
        Return textos
    End Function
End Module
