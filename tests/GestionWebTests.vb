Imports NUnit.Framework
Imports Recursos
Imports GestionWeb

' General documentation for the web, opened as its list would open it (the list is not in the repository).
<TestFixture>
Public Class GestionWebTests
    Inherits Pantallas

    ''' <summary>
    ''' Opens the edit form as a child window of Principal, always with documentation type 4. Id 0
    ''' gives an empty form that saves a new row. Application.DoEvents lets queued window messages
    ''' run before the test reads the controls.
    ''' </summary>
    Private Function Abre(ByVal id As Integer) As DocumentacioninformacionGeneralModiForm
        Dim modi As New DocumentacioninformacionGeneralModiForm With {.Id = id, .IdTipoDocumentacion = 4, .MdiParent = Principal}
        modi.Show()
        Application.DoEvents()
        Return modi
    End Function

    Private Shared Function Documentos() As List(Of DataRow)
        ' Returns every row from the select procedure, so counts and title lists cover all stored
        ' documents, not only those this test made.
        Return Comun.Datos.Select("up_cf_DocumentacionInformacionGeneral_Select").Rows.Cast(Of DataRow)().ToList()
    End Function

    <Test>
    Public Sub AñadeYModificaDocumentacion()
        ' Seeds one existing document, Calendario, so later checks can show that saving adds or
        ' changes only the document being edited.
        Inserta("up_cf_DocumentacionInformacionGeneral_Insert", "@IdDocInformacionGeneral", "@Titulo", "Calendario", "@PublicarWeb", 0,
                "@Fecha", #1/10/2026#, "@Descripcion", "Fechas de exámenes", "@IdTipoDocumentacion", 4)

        Dim modi = Abre(0)
        Control(Of TextBox)(modi, "uxTextBoxDescripcion").Text = "Requisitos de acceso"
        Control(Of ComboBoxI)(modi, "uxComboBoxIPublicar").Valor = 1
        ' A document without a title is refused with the screen's own message.
        Acepta(Sub() Control(Of Button)(modi, "uxButtonGuardar").PerformClick())
        Assert.That(Aviso(modi, Control(Of TextBox)(modi, "uxTextBoxTitulo")), [Is].EqualTo("Por favor, introduzca un título."))
        ' The refused save wrote nothing, so only the seeded row is there.
        Assert.That(Documentos().Count, [Is].EqualTo(1))

        Control(Of TextBox)(modi, "uxTextBoxTitulo").Text = "Matrícula"
        Acepta(Sub() Control(Of Button)(modi, "uxButtonGuardar").PerformClick())
        ' A successful save closes and disposes the form.
        Assert.That(modi.IsDisposed)
        Dim nuevo = Documentos().Single(Function(r) CStr(r("Titulo")) = "Matrícula")
        ' PublicarWeb 1 comes from the combo value set before saving, and type 4 comes from Abre.
        Assert.That({nuevo("PublicarWeb"), nuevo("Descripcion"), nuevo("IdTipoDocumentacion")}, [Is].EqualTo({1, "Requisitos de acceso", 4}))

        ' Reopening with the stored id loads that row. Saving it again must update it rather than
        ' insert a copy, which is why only two titles are expected afterwards.
        modi = Abre(CInt(nuevo("IdDocInformacionGeneral")))
        Assert.That(Control(Of TextBox)(modi, "uxTextBoxTitulo").Text, [Is].EqualTo("Matrícula"))
        Control(Of TextBox)(modi, "uxTextBoxTitulo").Text = "Matrícula 2026"
        Acepta(Sub() Control(Of Button)(modi, "uxButtonGuardar").PerformClick())
        Assert.That(Documentos().Select(Function(r) r("Titulo")), [Is].EquivalentTo({"Calendario", "Matrícula 2026"}))
    End Sub

    ' A title of spaces only is refused like an empty one, instead of being saved as an empty title.
    <Test>
    Public Sub TituloDeSoloEspaciosSeRechaza()
        Dim modi = Abre(0)
        Control(Of TextBox)(modi, "uxTextBoxTitulo").Text = "   "
        Control(Of TextBox)(modi, "uxTextBoxDescripcion").Text = "Requisitos de acceso"
        Control(Of ComboBoxI)(modi, "uxComboBoxIPublicar").Valor = 1
        Acepta(Sub() Control(Of Button)(modi, "uxButtonGuardar").PerformClick())
        ' After the refusal the form stays open.
        Assert.That(modi.IsDisposed, [Is].False)
        Assert.That(Aviso(modi, Control(Of TextBox)(modi, "uxTextBoxTitulo")), [Is].EqualTo("Por favor, introduzca un título."))
        ' With no row seeded in this test, an empty list shows that the refused save stored
        ' nothing.
        Assert.That(Documentos(), [Is].Empty)
    End Sub
End Class
