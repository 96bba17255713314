Imports System.Reflection
Imports NUnit.Framework
Imports Recursos
Imports General

' G20-G32: companies and their owners' modules, from the main window's menu, on the stand-in database.
<TestFixture>
Public Class GeneralSociedadesTests
    Inherits Pantallas

    ''' <summary>A record added through the procedure, as another screen would; returns its id.</summary>
    Private Shared Function Inserta(ByVal procedimiento As String, ByVal clave As String, ByVal ParamArray valores() As Object) As Integer
        Dim parametros As New Comun.Datos.GestorParametros
        For i As Integer = 0 To valores.Length - 2 Step 2
            parametros.Add(CStr(valores(i)), valores(i + 1))
        Next
        Dim salida = parametros.Add(clave, 0, ParameterDirection.Output)
        Comun.Datos.Execute(procedimiento, parametros)
        Return CInt(salida.Value)
    End Function

    ''' <summary>The message the screen's own check put beside a control.</summary>
    Private Shared Function Aviso(ByVal formulario As Form, ByVal nombre As String) As String
        Dim errores = CType(formulario.GetType().GetProperty("uxErrorProvider", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(formulario), ErrorProvider)
        Return errores.GetError(Control(Of Control)(formulario, nombre))
    End Function

    ''' <summary>Runs an action and, as the user would, answers every message box it opens with
    ''' its first button (Yes, OK); gives back their texts.</summary>
    Private Shared Function Responde(ByVal accion As Action) As List(Of String)
        Dim textos As New List(Of String)
        Using reloj As New Timer With {.Interval = 50}
            AddHandler reloj.Tick, Sub()
                                       For Each cuadro In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                           textos.Add(CStr(cuadro.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(cuadro)))
                                           cuadro.Controls.OfType(Of Button)().First().PerformClick()
                                       Next
                                   End Sub
            reloj.Start()
            accion()
            Application.DoEvents()
        End Using
        Return textos
    End Function

    Private Shared Sub Busca(ByVal lista As Form)
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
    End Sub

    ''' <summary>Saves an edit screen: its tool bar's Guardar, or its own button when it has no bar.</summary>
    Private Shared Sub Guarda(ByVal modi As Form)
        If modi.Controls.Find("uxToolStripBarra", False).Any() Then
            Pulsa(modi, "uxToolStripButtonGuardar")
        Else
            Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
            Application.DoEvents()
        End If
    End Sub

    Private Shared Function Columna(ByVal lista As Form, ByVal campo As String) As IEnumerable(Of Object)
        Return Filas(lista, "uxgrd").Select(Function(r) r(campo))
    End Function

    ''' <summary>Opens the first record of a list screen, renames it, and deletes it.</summary>
    Private Sub ModificaYElimina(Of TModi As Form)(ByVal lista As Form, ByVal texto As String, ByVal campo As String)
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        Dim modi = Hijo(Of TModi)()
        Control(Of LabelText)(modi, texto).Valor = "Cambiado"
        Guarda(modi)
        Busca(lista)
        Assert.That(Columna(lista, campo), [Is].EqualTo({"Cambiado"}))
        SeleccionaFila(lista, "uxgrd", 0)
        Responde(Sub() Pulsa(lista, "uxToolStripButtonEliminar"))
        Busca(lista)
        Assert.That(Filas(lista, "uxgrd"), [Is].Empty)
    End Sub

    <SetUp>
    Public Sub Datos()
        Inserta("up_Paises_Insert", "@IdPais", "@Nombre", "España")
        Inserta("up_Provincias_Insert", "@IdProvincia", "@Nombre", "Madrid", "@IdPais", 1)
        Inserta("up_bp_Ivas_Insert", "@IdIva", "@IvaAsociadoCompuesto", "21 %")
        Inserta("up_bp_Retenciones_Insert", "@IdRetencion", "@RetencionCompuesto", "15 %")
    End Sub

    <Test>
    Public Sub SociedadAlmacenYCentroDelUsuario()
        Inserta("up_Sociedades_Insert", "@IdSociedad", "@RazonSocial", "Alfa S.L.", "@NombreComercial", "Alfa")
        Inserta("up_Almacenes_Insert", "@IdAlmacen", "@Nombre", "Central", "@IdSociedad", 1)
        Inserta("up_CentrosTrabajo_Insert", "@IdCentroTrabajo", "@Nombre", "Sede", "@IdPropietario", 1)
        Dim modi = AbreDesdeMenu(Of ConfiguracionSociedadModiForm)()
        Guarda(modi)
        Assert.That(Aviso(modi, "uxcmbSociedad"), [Is].EqualTo("Por favor, selecciona una sociedad."))
        Control(Of LabelComboSociedad)(modi, "uxcmbSociedad").Valor = 1
        Control(Of LabelCombo)(modi, "uxcmbAlmacen").Valor = 1
        Control(Of LabelCombo)(modi, "uxcmbCentroTrabajo").Valor = 1
        Guarda(modi)
        Dim archivo = IO.Path.Combine(Recursos.Declaraciones.GLOBAL_Ruta, "ConfiguracionSociedad.xml")
        Dim guardado As New DataSet
        guardado.ReadXml(archivo)
        IO.File.Delete(archivo)
        Assert.That(guardado.Tables("IdSociedad").Rows(0)("Valor"), [Is].EqualTo("1"))
        Assert.That(guardado.Tables("IdAlmacen").Rows(0)("Valor"), [Is].EqualTo("1"))
        Assert.That(guardado.Tables("IdCentroTrabajo").Rows(0)("Valor"), [Is].EqualTo("1"))
        Assert.That(Principal.MdiChildren.OfType(Of ConfiguracionSociedadModiForm)(), [Is].Empty)
    End Sub

    <Test>
    Public Sub AulasYOtrasOcupaciones()
        Inserta("up_au_AulasTiposPropietario_Insert", "@IdTipoPropietario", "@Nombre", "Sociedades", "@ParametroBuscar", "@NombreComercial", "@RegistroId", "IdSociedad",
                "@RegistroMostrar", "NombreComercial", "@ProcedimientoSelect", "up_Sociedades_Select", "@Formulario", "General.SociedadesForm")
        Dim lista = AbreDesdeMenu(Of AulasForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of AulasModiForm)()
        Assert.That(Responde(Sub() Guarda(modi)), [Is].EqualTo({"Atención. Debe de seleccionar algún propietario para el aula."}))
        Assert.That(Aviso(modi, "uxtxtNombre"), [Is].EqualTo("Por favor, introduzca un nombre."))
        Control(Of LabelText)(modi, "uxtxtNombre").Valor = "Aula 1"
        Control(Of LabelText)(modi, "uxtxtSuperficie").Valor = "40"
        Control(Of LabelText)(modi, "uxtxtCapacidadAlumnos").Valor = "20"
        Control(Of LabelCombo)(modi, "uxcmbTipoPropietario").Valor = 1
        Control(Of LabelBuscar)(modi, "uxfndPropietario").Valor = 1
        Control(Of Button)(modi, "uxbtnAñadirPropietario").PerformClick()
        Guarda(modi)
        Busca(lista)
        Assert.That(Columna(lista, "Nombre"), [Is].EqualTo({"Aula 1"}))
        Assert.That(Comun.Datos.Select("up_au_Aulas_Propietarios_Select", "@IdAula", 1).Rows.Count, [Is].EqualTo(1))

        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonOtrasOcupaciones")
        Dim ocupaciones = Hijo(Of AulasOtrasOcupacionesForm)()
        Pulsa(ocupaciones, "uxToolStripButtonNuevo")
        Dim ocupacion = Hijo(Of AulasOtrasOcupacionesModiForm)()
        Guarda(ocupacion)
        Assert.That(Aviso(ocupacion, "uxtxtDescripcion"), [Is].EqualTo("Por favor, introduzca una descripción."))
        Control(Of LabelText)(ocupacion, "uxtxtDescripcion").Valor = "Mantenimiento"
        Guarda(ocupacion)
        Assert.That(Columna(ocupaciones, "Descripcion"), [Is].EqualTo({"Mantenimiento"}))
        ModificaYElimina(Of AulasOtrasOcupacionesModiForm)(ocupaciones, "uxtxtDescripcion", "Descripcion")
    End Sub
End Class
