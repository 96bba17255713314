Imports NUnit.Framework
Imports Recursos
Imports Materiales

' M1-M4: material shipments, from the main window's menu, on the stand-in database.
<TestFixture>
Public Class MaterialesTests
    Inherits Pantallas

    ''' <summary>M3: a teaching material with its type; a material with no name is refused.</summary>
    <Test>
    Public Sub MaterialDidactico()
        Dim libro = Inserta("up_cf_Tipos_Insert", "@IdTipo", "@IdTipoDefinicion", CInt(RecursosCF.ComunCF.Datos.TipoDefinicion.TiposMateriales), "@Nombre", "Libro")
        Inserta("up_cf_Materiales_Insert", "@IdMaterial", "@IdTipoMaterial", libro, "@Codigo", "M-0", "@Nombre", "Sala", "@Isbn", "84-0", "@Observaciones", "")
        Dim modi = AbreDesdeMenu(Of MaterialesModiForm)()
        Assert.That(Control(Of ComboBox)(modi, "uxComboBoxTipo").SelectedValue, [Is].EqualTo(libro))

        Acepta(Sub() Control(Of Button)(modi, "uxButtonGuardar").PerformClick())
        Dim errores = CType(modi.GetType().GetProperty("uxErrorProvider", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(modi), ErrorProvider)
        Assert.That(errores.GetError(Control(Of TextBox)(modi, "uxTextBoxNombre")), [Is].EqualTo("Por favor, introduzca un nombre."))

        Control(Of TextBox)(modi, "uxTextBoxCodigo").Text = "M-1"
        Control(Of TextBox)(modi, "uxTextBoxNombre").Text = "Cocina básica"
        Acepta(Sub() Control(Of Button)(modi, "uxButtonGuardar").PerformClick())
        Assert.That(modi.IsDisposed, [Is].True)
        Dim material = Comun.Datos.SelectRegistro("up_cf_Materiales_Select", "@Codigo", "M-1")
        Assert.That({material("Nombre"), material("IdTipoMaterial")}, [Is].EqualTo({"Cocina básica", libro}))
    End Sub

    ''' <summary>M4: a material type of the manuals.</summary>
    <Test>
    Public Sub TipoDeMaterial()
        Inserta("up_fx_TiposMateriales_Insert", "@IdTipoMaterial", "@NombreTipo", "Libro", "@Comentarios", "")
        Dim modi = AbreDesdeMenu(Of TiposMaterialesModiForm)()
        Control(Of LabelText)(modi, "uxtxtNombreTipo").Valor = "Cuaderno"
        Control(Of LabelText)(modi, "uxtxtComentarios").Valor = "De ejercicios"
        Acepta(Sub() Control(Of Button)(modi, "uxbtnGuardar").PerformClick())
        Assert.That(modi.IsDisposed, [Is].True)
        Dim tipo = Comun.Datos.SelectRegistro("up_fx_TiposMateriales_Select", "@NombreTipo", "Cuaderno")
        Assert.That(tipo("Comentarios"), [Is].EqualTo("De ejercicios"))
    End Sub
End Class
