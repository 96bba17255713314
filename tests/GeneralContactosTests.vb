Imports NUnit.Framework
Imports Recursos
Imports General

' Contacts, incidents, campaigns and CRM, from the main window on the stand-in database.
<TestFixture>
Public Class GeneralContactosTests
    Inherits Pantallas

    ''' <summary>
    ''' Passes the procedure name and its parameter list to Comun.Datos.Execute as given. Callers
    ''' write the list as a parameter name followed by its value, pair after pair, so a missing
    ''' value shifts every later pair.
    ''' </summary>
    Private Shared Sub Registra(ByVal procedimiento As String, ByVal ParamArray valores() As Object)
        Comun.Datos.Execute(procedimiento, valores)
    End Sub

    ''' <summary>An owner type (the shape of every up_…TiposPropietario… table) whose records are the countries.</summary>
    Private Shared Sub TipoPaises(ByVal procedimiento As String, ByVal id As Integer, ByVal ParamArray mas() As Object)
        ' Builds the fixed pairs of an owner type whose records come from up_Paises_Select, keyed
        ' by IdPais, shown by Nombre and edited in General.PaisesForm. Any extra pairs in mas are
        ' appended after these with Concat. For example,
        ' TipoPaises("up_ContactosTiposPropietarios_Insert", 4, "@IdTipoPropietarioSubasociado",
        ' 4) registers type 4 with itself as its subassociated type.
        Registra(procedimiento, New Object() {"@IdTipoPropietario", id, "@Nombre", "Países", "@ParametroBuscar", "@Nombre", "@RegistroId", "IdPais", "@RegistroMostrar", "Nombre",
                                              "@ProcedimientoSelect", "up_Paises_Select", "@Formulario", "General.PaisesForm"}.Concat(mas).ToArray())
    End Sub

    ''' <summary>The edit screen's save button, or its tool bar's when the screen uses the new bar.</summary>
    Private Shared Sub Guarda(ByVal modi As Form)
        ' Controls.Find is called with False, so only a bar placed directly on the form counts. A
        ' bar nested inside a panel sends the save to the uxbtnGuardar branch instead.
        If modi.Controls.Find("uxToolStripBarra", False).Any() Then
            Pulsa(modi, "uxToolStripButtonGuardar")
        Else
            Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
        End If
        ' Pumps the messages the click queued, so the screen's reaction to the save is handled
        ' before the caller's next assertion reads the list or the database.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Clicking the list's search button first makes every read reflect the stored data and the
    ''' filters as they are now, not the grid's previous load.
    ''' </summary>
    Private Shared Function Columna(ByVal lista As Form, ByVal nombre As String) As Object()
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        ' Gives one value per grid row, in grid order. When the search finds nothing it gives an
        ' empty array, which is what the delete checks expect.
        Return Filas(lista, "uxgrd").Select(Function(r) r(nombre)).ToArray()
    End Function

    ''' <summary>A control of a screen that is not on it (a menu item of its context menu).</summary>
    Private Shared Function Campo(Of T)(ByVal formulario As Form, ByVal nombre As String) As T
        ' ToolStripMenuItems of a context menu are not in the form's Controls tree, so they are
        ' read as instance properties, public or not, by reflection. A name with no such property
        ' makes GetProperty return Nothing, and the GetValue call then fails.
        Return CType(formulario.GetType().GetProperty(nombre, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(formulario), T)
    End Function

    ''' <summary>The user ends editing a tree node's label with the text.</summary>
    Private Shared Sub Etiqueta(ByVal arbol As TreeView, ByVal nodo As TreeNode, ByVal texto As String)
        ' Invokes the protected OnAfterLabelEdit with the node and the new text, raising
        ' AfterLabelEdit as if the user had finished editing. No BeginEdit is needed first, and an
        ' empty text is how Tipificacion checks that a nameless node is dropped.
        GetType(TreeView).GetMethod("OnAfterLabelEdit", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(arbol, {New NodeLabelEditEventArgs(nodo, texto)})
    End Sub

    ''' <summary>Opens the grid's first record in its edit screen.</summary>
    Private Function Modifica(Of TModi As Form)(ByVal lista As Form) As TModi
        ' Always picks row 0, so callers narrow the list to the wanted record first, or rely on it
        ' holding a single record.
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        Return Hijo(Of TModi)()
    End Function

    <Test>
    Public Sub Alertas()
        ' Registers alert type 7 under definition 52, so the alert-type combo can offer value 7.
        Registra("up_Tipos_Insert", "@IdTipo", 7, "@Nombre", "Impago", "@IdTipoDefinicion", 52)
        Dim lista = AbreDesdeMenu(Of AlertasForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of AlertasModiForm)()
        Control(Of LabelText)(modi, "uxtxtDescripcion").Valor = "Recibo devuelto"
        Guarda(modi)
        ' The first save has a description but no type, so it must be refused with the combo's own
        ' message.
        Assert.That(Aviso(modi, "uxcmbTipoAlerta"), [Is].EqualTo("Por favor, introduzca un tipo de alerta."))
        Control(Of LabelCombo)(modi, "uxcmbTipoAlerta").Valor = 7
        Guarda(modi)

        ' The type filter is ticked and set to 7 before Columna runs its search, so the read shows
        ' only alerts of that type.
        Control(Of FiltroCombo)(lista, "uxfltTipoAlerta").Checked = True
        Control(Of FiltroCombo)(lista, "uxfltTipoAlerta").Valor = 7
        Assert.That(Columna(lista, "Descripcion"), [Is].EqualTo({"Recibo devuelto"}))
        modi = Modifica(Of AlertasModiForm)(lista)
        Control(Of LabelText)(modi, "uxtxtDescripcion").Valor = "Recibo cobrado"
        Guarda(modi)
        Assert.That(Columna(lista, "Descripcion"), [Is].EqualTo({"Recibo cobrado"}))
        ' Deletes the row that Modifica selected. The search that follows must then find nothing.
        Pulsa(lista, "uxToolStripButtonEliminar")
        Assert.That(Columna(lista, "Descripcion"), [Is].Empty)
    End Sub

    ''' <summary>Adds a record (refused first, with the screen's own message, while its text is empty), finds it,
    ''' renames it (completed again on its edit screen), finds it by its filter and deletes it.</summary>
    Private Sub AñadeModificaElimina(Of TLista As Form, TModi As Form)(ByVal texto As String, ByVal mensaje As String, ByVal campo As String, ByVal filtro As String, Optional ByVal completa As Action(Of TModi) = Nothing, Optional ByVal elimina As Boolean = True)
        ' Every step runs on the list opened here. Its later searches read the effect of each save
        ' made on the child screens.
        Dim lista = AbreDesdeMenu(Of TLista)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of TModi)()
        ' The first save happens before anything is typed, so the screen's refusal for the empty
        ' text field can be compared with mensaje.
        Guarda(modi)
        Assert.That(Aviso(modi, texto), [Is].EqualTo(mensaje))
        ' completa runs on both the new and the edit screen, each time before the text is set.
        ' Callers that must act differently can tell the two passes apart by the screen's Id.
        If completa IsNot Nothing Then completa(modi)
        Control(Of LabelText)(modi, texto).Valor = "Primero"
        Guarda(modi)
        ' Expecting exactly one row means the table for this screen must start empty in each test.
        Assert.That(Columna(lista, campo), [Is].EqualTo({"Primero"}))
        modi = Modifica(Of TModi)(lista)
        If completa IsNot Nothing Then completa(modi)
        Control(Of LabelText)(modi, texto).Valor = "Segundo"
        Guarda(modi)
        ' The filter gets lower-case text while the stored name is capitalised, so the next
        ' assertion passes only if the filter matches regardless of case. With filtro Nothing, as
        ' for Marcadores, the search is unfiltered.
        If filtro IsNot Nothing Then Control(Of FiltroText)(lista, filtro).Valor = "segundo"
        Assert.That(Columna(lista, campo), [Is].EqualTo({"Segundo"}))
        ' With elimina False the record and its list stay open for the caller. Campañas goes on to
        ' use both.
        If Not elimina Then Return
        Pulsa(lista, "uxToolStripButtonEliminar")
        Assert.That(Columna(lista, campo), [Is].Empty)
    End Sub

    <Test>
    Public Sub MaestrosDeCheckLists()
        AñadeModificaElimina(Of CheckListsForm, CheckListsModiForm)("uxtxtNombre", "Por favor, introduzca un nombre.", "Nombre", "uxfltNombre")
    End Sub

    <Test>
    Public Sub ClasificacionesDeIncidencias()
        AñadeModificaElimina(Of IncidenciasClasificacionesForm, IncidenciasClasificacionesModiForm)("uxtxtNombre", "Por favor, introduzca un nombre.", "Nombre", "uxFltNombre")
    End Sub

    <Test>
    Public Sub Marcadores()
        ' Passes no filter control, so the rename is checked by an unfiltered search of a
        ' single-record list.
        AñadeModificaElimina(Of MarcadoresForm, MarcadoresModiForm)("uxtxtNombre", "Por favor, introduzca un nombre.", "Nombre", Nothing)
    End Sub

    <Test>
    Public Sub Segmentaciones()
        ' Registers owner type 3 first, so the member-type combo can take value 3. The lambda then
        ' sets it on both the new and the edit pass.
        TipoPaises("up_SegmentacionTiposPropietario_Insert", 3)
        AñadeModificaElimina(Of SegmentacionForm, SegmentacionModiForm)("uxtxtDenominacion", "Por favor, introduzca un nombre.", "Denominacion", "uxfltDenominacion",
                                                                      Sub(modi) Control(Of LabelCombo)(modi, "uxcmbTipoIntegrante").Valor = 3)
    End Sub

    ''' <summary>A segmentation by field with a value: opened again, it shows its member type and field, locked (SQL Server's
    ''' select gives the field that it saved as IdTipoPropietario and that field's member type), and saves again.</summary>
    <Test>
    Public Sub SegmentacionesPorCampo()
        ' Registers type 3 plus field 5, named Provincia, under it. The combos are set to these
        ' two values on the first pass and expected to show them on the second.
        TipoPaises("up_SegmentacionTiposPropietario_Insert", 3)
        Registra("up_SegmentacionTiposPropietario_TiposPropietarioCampo_Insert", "@IdTipoPropietarioSegmentacion", 3, "@IdTipoPropietarioCampo", 5, "@TipoPropietarioCampo", "Provincia")
        AñadeModificaElimina(Of SegmentacionPorCampoForm, SegmentacionPorCampoModiForm)("uxtxtDenominacion", "Por favor, introduzca un nombre.", "Denominacion", "uxfltDenominacion",
                                                                      Sub(modi)
                                                                          Dim integrante = Control(Of LabelCombo)(modi, "uxcmbTipoIntegrante"), campo = Control(Of LabelCombo)(modi, "uxcmbTipoCampo")
                                                                          ' On the edit pass the record already exists and its
                                                                          ' Id is positive. On the new pass the branch is
                                                                          ' skipped, and the values are chosen there.
                                                                          If modi.Id > 0 Then
                                                                              Assert.That({Convert.ToInt32(integrante.Valor), Convert.ToInt32(campo.Valor)}, [Is].EqualTo({3, 5}))
                                                                              ' OrElse makes the check fail if either combo is
                                                                              ' still enabled on a saved segmentation.
                                                                              Assert.That(integrante.Enabled OrElse campo.Enabled, [Is].False)
                                                                              Return
                                                                          End If
                                                                          integrante.Valor = 3
                                                                          campo.Valor = 5
                                                                          ' Puts record 9 into the owner finder and adds it as
                                                                          ' a value before the text is set and the screen is
                                                                          ' saved.
                                                                          Control(Of LabelBuscar)(modi, "uxfndPropietario").Valor = 9
                                                                          Control(Of Button)(modi, "uxbtnAñadir").PerformClick()
                                                                      End Sub)
    End Sub
    ''' <summary>A typification tree: a node without a name is dropped; a category and its subcategory are saved, read
    ''' back, and the subcategory opens its owner types' screen.</summary>
    Private Sub Tipificacion(Of TModi As Form, TAsociados As Form)()
        Dim modi = AbreDesdeMenu(Of TModi)()
        Dim arbol = Control(Of TreeView)(modi, "uxTree")
        ' Creates a root node through the context-menu item. Both nodes are then read by index 0,
        ' since each level holds just one node.
        Campo(Of ToolStripMenuItem)(modi, "uxToolStripMenuItemNuevo").PerformClick()
        ' An empty label must make the screen remove the node, leaving the tree with no nodes at
        ' all.
        Etiqueta(arbol, arbol.Nodes(0), "")
        Assert.That(arbol.Nodes, [Is].Empty)
        Campo(Of ToolStripMenuItem)(modi, "uxToolStripMenuItemNuevo").PerformClick()
        Etiqueta(arbol, arbol.Nodes(0), "Comercial")
        ' The root is selected so that NuevoHijo adds its node beneath it, as Nodes(0).Nodes(0).
        arbol.SelectedNode = arbol.Nodes(0)
        Campo(Of ToolStripMenuItem)(modi, "uxToolStripMenuItemNuevoHijo").PerformClick()
        Etiqueta(arbol, arbol.Nodes(0).Nodes(0), "Venta")
        Guarda(modi)

        ' Opening the screen again reloads the tree, so the node texts checked below come from
        ' what the save stored, not from the old tree.
        modi = AbreDesdeMenu(Of TModi)()
        arbol = Control(Of TreeView)(modi, "uxTree")
        Assert.That(arbol.Nodes(0).Text, [Is].EqualTo("Comercial"))
        Assert.That(arbol.Nodes(0).Nodes(0).Text, [Is].EqualTo("Venta"))
        arbol.SelectedNode = arbol.Nodes(0).Nodes(0)
        Campo(Of ToolStripMenuItem)(modi, "uxToolStripMenuItemAsignarAsociados").PerformClick()
        ' TAsociados is constrained only As Form, so CObj makes Id a late-bound read. A positive
        ' Id shows that the screen received the saved subcategory.
        Assert.That(CObj(Hijo(Of TAsociados)()).Id, [Is].GreaterThan(0))
    End Sub

    <Test>
    Public Sub TipificacionDeLlamadas()
        Tipificacion(Of ContactosTipificacionLlamadasModiForm, ContactosTipificacionLlamadasTiposPropietariosModiForm)()
    End Sub

    <Test>
    Public Sub TipificacionDeIncidencias()
        Tipificacion(Of IncidenciasTipificacionModiForm, IncidenciasTipificacionTiposPropietariosModiForm)()
    End Sub

    <Test>
    Public Sub PermisosDeContactos()
        ' Registers owner type 4 over the countries, and country 9, so both the realizer's type
        ' and the record can be chosen.
        TipoPaises("up_ContactosTiposPropietarios_Insert", 4)
        Registra("up_Paises_Insert", "@IdPais", 9, "@Nombre", "Francia")
        Dim lista = AbreDesdeMenu(Of ContactosPermisosForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of ContactosPermisosModiForm)()
        Control(Of LabelCombo)(modi, "uxcmbTipoPropietario_Realizador").Valor = 4
        Guarda(modi)
        ' A realizer's type without its record must be refused with the finder's message.
        Assert.That(Aviso(modi, "uxfndPropietario_Realizador"), [Is].EqualTo("Debe seleccionar el propietario realizador."))
        Control(Of LabelBuscar)(modi, "uxfndPropietario_Realizador").Valor = 9
        ' Sets the general option and access value 1 before the second save; these accompany the
        ' realizer in the save that succeeds.
        Control(Of RadioButtonI)(modi, "uxoptGeneral").Checked = True
        Control(Of LabelCombo)(modi, "uxcmbAccesoContacto").Valor = 1
        Guarda(modi)

        Control(Of FiltroCombo)(lista, "uxfltTipoPropietario_Realizador").Checked = True
        Control(Of FiltroCombo)(lista, "uxfltTipoPropietario_Realizador").Valor = 4
        Control(Of FiltroBuscar)(lista, "uxfltPropietario_Realizador").Valor = 9
        ' With type 4 and record 9 as filters, a single permission must come back, holding
        ' realizer 9.
        Assert.That(Columna(lista, "IdPropietarioRealizador"), [Is].EqualTo({9}))
        modi = Modifica(Of ContactosPermisosModiForm)(lista)
        Assert.That(Control(Of LabelBuscar)(modi, "uxfndPropietario_Realizador").Valor, [Is].EqualTo(9))
    End Sub
    <Test>
    Public Sub PlantillasDeHorarios()
        ' This template screen is opened directly as an edit screen from the menu, not through a
        ' list.
        Dim modi = AbreDesdeMenu(Of ContactosPlantillasModiForm)()
        Guarda(modi)
        Assert.That(Aviso(modi, "uxtxtNombre"), [Is].EqualTo("Por favor, introduzca un nombre."))
        Control(Of LabelText)(modi, "uxtxtNombre").Valor = "Mañanas"
        Dim dias = Control(Of DataGridView)(modi, "uxgrdFechas")
        ' Cells (1,1) and (2,1) take day 1's morning start and end;
        ' PlantillaGuardadaConservaSuHorario reads the same cells back as the stored hours. The
        ' literals carry only a time of day.
        dias.Rows(1).Cells(1).Value = #9:00:00 AM#
        dias.Rows(2).Cells(1).Value = #1:00:00 PM#
        Guarda(modi)
        ' SelectRegistro is called without parameters, so the check relies on this being the only
        ' template stored.
        Dim plantilla = Comun.Datos.SelectRegistro("up_ContactosPlantillas_Select")
        Assert.That(plantilla("Nombre"), [Is].EqualTo("Mañanas"))
        Dim horarios = Comun.Datos.Select("up_ContactosPlantillasHorarios_Select", "@IdContactoPlantilla", plantilla("IdContactoPlantilla"))
        ' Seven hour rows are expected, one per day of the week, even though only day 1 was given
        ' hours.
        Assert.That(horarios.Rows.Count, [Is].EqualTo(7))
        ' Only the hour of day 1's morning start is compared, so the date part the time literal
        ' carries does not matter.
        Assert.That(CDate(horarios.Select("Dia = 1")(0)("InicioMañana")).Hour, [Is].EqualTo(9))
    End Sub

    <Test>
    Public Sub Curriculums()
        ' A CV the host already holds, with every column its procedure gives.
        Registra("up_Curriculums_Insert", "@IdCurriculum", 1, "@Nombre", "Luis", "@PrimerApellido", "Pena", "@SegundoApellido", "Rey", "@FechaNacimiento", #1/2/1980#, "@IdTipoSexo", 1, "@Nuss", "1",
                 "@IdTipoDocumento", 1, "@Documento", "00000000T", "@Direccion", "Rúa", "@Poblacion", "Lugo", "@CodigoPostal", "27001", "@IdPais", 1, "@IdProvincia", 1)
        ' The seeded CV must appear beside the new one, showing that a record written directly to
        ' the data lists with the rest.
        Dim lista = AbreDesdeMenu(Of CurriculumsForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of CurriculumsModiForm)()
        Dim datos = Control(Of PanelDatosPersonales)(modi, "uxPanelDatosPersonales")
        Guarda(modi)
        ' Aviso here gets the panel's TextBox itself, since the panel's boxes are reached through
        ' its properties, not by name.
        Assert.That(Aviso(modi, datos.TextBoxNombre), [Is].EqualTo("Por favor, introduzca un nombre."))
        datos.TextBoxNombre.Text = "Ana"
        datos.TextBoxPrimerApellido.Text = "Souto"
        ' The document box is filled as well before the save that must succeed.
        Control(Of PanelDocumento)(modi, "uxPanelDocumento").TextBoxDocumento.Text = "12345678Z"
        Guarda(modi)
        ' EquivalentTo ignores order, since the seeded CV and the new one may be listed either
        ' way.
        Assert.That(Columna(lista, "Nombre"), [Is].EquivalentTo({"Luis", "Ana"}))
        ' The row is found by name rather than taken as row 0, because the list order is not
        ' fixed. FindIndex gives -1 when no row matches.
        SeleccionaFila(lista, "uxgrd", Filas(lista, "uxgrd").FindIndex(Function(r) CStr(r("Nombre")) = "Ana"))
        Pulsa(lista, "uxToolStripButtonModificar")
        modi = Hijo(Of CurriculumsModiForm)()
        Control(Of PanelDatosPersonales)(modi, "uxPanelDatosPersonales").TextBoxNombre.Text = "Eva"
        Guarda(modi)
        Assert.That(Columna(lista, "Nombre"), [Is].EquivalentTo({"Luis", "Eva"}))
        SeleccionaFila(lista, "uxgrd", Filas(lista, "uxgrd").FindIndex(Function(r) CStr(r("Nombre")) = "Eva"))
        Pulsa(lista, "uxToolStripButtonEliminar")
        Assert.That(Columna(lista, "Nombre"), [Is].EqualTo({"Luis"}))
    End Sub

    <Test>
    Public Sub Incidencias()
        ' Registers incident owner type 6 over the countries, and country 9, which serves as both
        ' the associated and the realizing record.
        TipoPaises("up_nc_IncidenciasTiposPropietarios_Insert", 6)
        Registra("up_Paises_Insert", "@IdPais", 9, "@Nombre", "Francia")
        Dim lista = AbreDesdeMenu(Of IncidenciasForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of IncidenciasModiForm)()
        ' The associated owner is set through the screen's own fields, and the realizer is left
        ' empty, so the first save must be refused for the realizer.
        modi.uxcmbTipoPropietario_Asociado.Valor = 6
        modi.uxfndPropietario_Asociado.Valor = 9
        Guarda(modi)
        Assert.That(Aviso(modi, "uxfndPropietario_Realizador"), [Is].EqualTo("Por favor, seleccione el registro que crea la incidencia."))
        Control(Of LabelCombo)(modi, "uxcmbTipoPropietario_Realizador").Valor = 6
        Control(Of LabelBuscar)(modi, "uxfndPropietario_Realizador").Valor = 9
        Guarda(modi)

        Control(Of FiltroCombo)(lista, "uxfltTipoPropietario_Asociado").Checked = True
        Control(Of FiltroCombo)(lista, "uxfltTipoPropietario_Asociado").Valor = 6
        ' Filtering by associated type 6 must show the single incident just saved.
        Assert.That(Columna(lista, "IdIncidencia").Length, [Is].EqualTo(1))
        ' The incident has country 9 in both roles, and the owners' procedure gives two rows for
        ' it.
        Assert.That(Comun.Datos.Select("up_nc_Incidencias_Propietarios_Select", "@IdPropietario", 9).Rows.Count, [Is].EqualTo(2))

        ' The date range: beside today's incident, one of 15/06/2020; a range that holds none, then 2020, which holds it alone.
        Pulsa(lista, "uxToolStripButtonNuevo")
        ' A second incident, the same as the first except for its date, which sets it apart for
        ' the range checks below.
        modi = Hijo(Of IncidenciasModiForm)()
        modi.uxcmbTipoPropietario_Asociado.Valor = 6
        modi.uxfndPropietario_Asociado.Valor = 9
        Control(Of LabelCombo)(modi, "uxcmbTipoPropietario_Realizador").Valor = 6
        Control(Of LabelBuscar)(modi, "uxfndPropietario_Realizador").Valor = 9
        Control(Of LabelDate)(modi, "uxpckFecha").Valor = New Date(2020, 6, 15)
        Guarda(modi)
        ' Unticking the type filter widens the search, so both incidents must now appear.
        Control(Of FiltroCombo)(lista, "uxfltTipoPropietario_Asociado").Checked = False
        Assert.That(Columna(lista, "IdIncidencia").Length, [Is].EqualTo(2))
        Dim fechas = Control(Of FiltroDateDesdeHasta)(lista, "uxfltFechaIncidencia")
        fechas.Checked = True
        ' Each pass sets the range to the whole year. The first year must hold no incident, and
        ' the second only the dated one. Dates are cut to .Date, so any stored time of day is
        ' ignored.
        For Each año In {2019, 2020}
            fechas.DateTimePickerDesde.Value = New Date(año, 1, 1)
            fechas.DateTimePickerHasta.Value = New Date(año, 12, 31)
            Assert.That(Columna(lista, "Fecha").Select(Function(f) CDate(f).Date), [Is].EqualTo(If(año = 2019, {}, {New Date(2020, 6, 15)})))
        Next
        ' The status text is compared exactly, spelling included, and shows the range of the
        ' loop's last pass.
        Assert.That(lista.ToolStripStatusLabelFiltro.Text, [Is].EqualTo("Fec. indicencia: 01/01/2020 - 31/12/2020"))
    End Sub

    <Test>
    Public Sub AsignacionDeCheckLists()
        ' Checklist 3 is already assigned to another owner (type 6, record 8), so the count for
        ' owner 9 below covers only what this screen adds.
        Registra("up_MCL_CheckLists_Insert", "@IdCheckList", 3, "@Nombre", "Apertura", "@Fecha", Today)
        Registra("up_MCL_CheckLists_Propietarios_Insert", "@IdCheckListPropietario", 1, "@IdTipoPropietario", 6, "@IdPropietario", 8, "@IdCheckList", 3, "@Nombre", "Apertura",
                 "@Estado", "Cubierto", "@FechaAsignacion", Today, "@Fecha", Today)
        ' The assignment screen is built directly with its owner given as properties, not opened
        ' from a menu.
        Dim asignacion As New CheckListAsignacionModiForm With {.IdTipoPropietario = 6, .IdPropietario = 9, .MdiParent = Principal}
        asignacion.Show()
        ' Adding with no checklist chosen must be refused with the finder's message.
        Control(Of Button)(asignacion, "uxbtnAñadir").PerformClick()
        Assert.That(Aviso(asignacion, "uxfndCheckList"), [Is].EqualTo("Por favor, introduzca un checklist."))
        Control(Of LabelBuscar)(asignacion, "uxfndCheckList").Valor = 3
        Control(Of Button)(asignacion, "uxbtnAñadir").PerformClick()
        ' One stored assignment for owner 9 shows that Añadir writes to the data at once.
        Assert.That(Comun.Datos.Select("up_MCL_CheckLists_Propietarios_Select", "@IdPropietario", 9).Rows.Count, [Is].EqualTo(1))
        Assert.That(Filas(asignacion, "uxgrdAsignados").Select(Function(r) r("Nombre")), [Is].EqualTo({"Apertura"}))
        Dim asignados = Control(Of DataGridView)(asignacion, "uxgrdAsignados")
        ' Invokes the protected OnCellContentClick for row 0 of the uxColumnCubrir column, as a
        ' click on that cell's content.
        GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(asignados, {New DataGridViewCellEventArgs(asignados.Columns("uxColumnCubrir").Index, 0)})
        Dim cubrir = Hijo(Of CheckListCubrirModiForm)()
        ' The cover screen must receive the checklist (3) and the owner (9) of the row clicked.
        Assert.That(cubrir.Id, [Is].EqualTo(3))
        Assert.That(cubrir.IdPropietario, [Is].EqualTo(9))
    End Sub
    ''' <summary>While the button runs, the user picks in the countries' list, opened as a dialog, the record named so.</summary>
    Private Shared Sub EligeEnDialogo(ByVal nombre As String, ByVal boton As Control)
        ' A Windows Forms timer ticks on the UI thread. While the finder's button shows its dialog
        ' modally, the dialog's message loop keeps the ticks running, so the handler can act
        ' inside the dialog.
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick, Sub()
                                   Dim dialogo = Application.OpenForms.OfType(Of PaisesForm)().FirstOrDefault(Function(f) f.Modal)
                                   ' Ticks before the modal dialog exists return without stopping
                                   ' the timer, so it keeps trying every 100 ms.
                                   If dialogo Is Nothing Then Return
                                   ' Stopping first keeps the handler from running again while its
                                   ' own clicks pump messages.
                                   reloj.Stop()
                                   Control(Of Button)(dialogo, "uxbtnBuscar").PerformClick()
                                   ' The row is looked up by name after a search. FindIndex gives
                                   ' -1 if the name is missing.
                                   Dim fila = Filas(dialogo, "uxgrd").FindIndex(Function(r) CStr(r("Nombre")) = nombre)
                                   SeleccionaFila(dialogo, "uxgrd", fila)
                                   ' Invokes the protected OnCellDoubleClick at column 0 of that
                                   ' row, the double click that picks the record in the dialog.
                                   GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Control(Of DataGridView)(dialogo, "uxgrd"), {New DataGridViewCellEventArgs(0, fila)})
                               End Sub
        reloj.Start()
        ' Searches the finder's children recursively. Single requires exactly one uxbtnBuscador,
        ' and the click returns once the dialog is closed.
        CType(boton.Controls.Find("uxbtnBuscador", True).Single(), Button).PerformClick()
        ' The timer is disposed only after the click returns, that is, after the dialog has gone.
        reloj.Dispose()
    End Sub

    ''' <summary>The owner filters of the contacts' list screens (opened as ModuloContactos opens them): checking a type
    ''' enables its finder, choosing it points the finder at the type's records, and each finder's button picks one.</summary>
    <TestCase(GetType(ContactosForm)), TestCase(GetType(ContactosConArbolForm))>
    Public Sub PropietariosDeLosContactos(ByVal tipo As Type)
        ' The extra pair makes type 4 its own subassociated type, which is what gives the list its
        ' subassociated finder.
        TipoPaises("up_ContactosTiposPropietarios_Insert", 4, "@IdTipoPropietarioSubasociado", 4)
        Registra("up_Paises_Insert", "@IdPais", 9, "@Nombre", "Francia")
        Registra("up_Paises_Insert", "@IdPais", 10, "@Nombre", "Italia")
        ' The screen is built from the test case's type and shown as an MDI child of the main
        ' window.
        Dim lista = CType(Activator.CreateInstance(tipo), Form)
        lista.MdiParent = Principal
        lista.Show()
        ' Both roles run the same checks against their own pair of filters.
        For Each papel In {"Realizador", "Asociado"}
            Dim tipoPropietario = Control(Of FiltroCombo)(lista, "uxfltTipoPropietario_" & papel)
            Dim propietario = Control(Of FiltroBuscar)(lista, "uxfltPropietario_" & papel)
            tipoPropietario.Checked = True
            Assert.That(propietario.Enabled, [Is].True)
            tipoPropietario.Valor = 4
            ' Choosing type 4 must give its finder the select procedure registered for that type
            ' by TipoPaises.
            Assert.That(propietario.ProcSelect, [Is].EqualTo("up_Paises_Select"))
            EligeEnDialogo("Italia", propietario)
            ' Picking the record named Italia must give its id 10 and tick the finder.
            Assert.That({propietario.Valor, propietario.Checked}, [Is].EqualTo({10, True}))
            ' Unticking the type disables the finder. Ticking it again leaves the type on, as it
            ' was, before the next role.
            tipoPropietario.Checked = False
            Assert.That(propietario.Enabled, [Is].False)
            tipoPropietario.Checked = True
        Next
        Dim subasociado = Control(Of FiltroBuscar)(lista, "uxfltPropietario_Subasociado")
        ' The subassociated finder must be both visible and enabled here, because type 4 has a
        ' subassociated type.
        Assert.That(subasociado.Visible AndAlso subasociado.Enabled, [Is].True)
        EligeEnDialogo("Italia", subasociado)
        Assert.That(subasociado.Valor, [Is].EqualTo(10))
    End Sub
    ''' <summary>What the program has logged (and shown the user) in Errores.log.</summary>
    Private Shared Function Anotado() As String
        ' A missing log gives an empty string, so a baseline of 0. Callers keep the length from
        ' before and Substring from it afterwards, which reads only the text logged since.
        Dim errores = IO.Path.Combine(GLOBAL_Ruta, "Errores.log")
        Return If(IO.File.Exists(errores), IO.File.ReadAllText(errores), String.Empty)
    End Function

    ''' <summary>A contact added from the contacts' screen, refused first without who makes it; listed, counted and edited.
    ''' On a fresh data file, no classification configured yet: the edit screen's handlers fail on none.
    ''' A greyed filter narrows nothing: the realizer's owner, greyed when its type is unticked.</summary>
    <Test>
    Public Sub Contactos()
        TipoPaises("up_ContactosTiposPropietarios_Insert", 4)
        Registra("up_Paises_Insert", "@IdPais", 9, "@Nombre", "Francia")
        Registra("up_Paises_Insert", "@IdPais", 10, "@Nombre", "Italia")
        ' The length is kept before the screen opens, so any error logged while the new contact is
        ' handled shows in the check further down.
        Dim anotados = Anotado().Length
        Dim lista = AbreDesdeMenu(Of ContactosConArbolForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of ContactosModiForm)()
        modi.uxcmbTipoPropietario_Asociado.Valor = 4
        modi.uxfndPropietario_Asociado.Valor = 9
        Guarda(modi)
        ' The associated owner alone is not enough. Saving without the realizer must be refused
        ' with its finder's message.
        Assert.That(Aviso(modi, "uxfndPropietario_Realizador"), [Is].EqualTo("Por favor, seleccione el registro que realiza el contacto."))
        modi.uxcmbTipoPropietario_Realizador.Valor = 4
        modi.uxfndPropietario_Realizador.Valor = 9
        modi.uxtxtObservaciones.Valor = "Llamada de bienvenida"
        Guarda(modi)

        Assert.That(Columna(lista, "Observaciones"), [Is].EqualTo({"Llamada de bienvenida"}))
        ' The total box must count the one contact listed.
        Assert.That(Control(Of TextBoxI)(lista, "uxtxtTotal").Text, [Is].EqualTo("1"))
        ' With country 9 in both roles, the contact has two owner links.
        Assert.That(Comun.Datos.Select("up_Contactos_Propietarios_Select", "@IdPropietario", 9).Rows.Count, [Is].EqualTo(2))
        ' Nothing may have been logged since the baseline, even though no classification exists
        ' yet.
        Assert.That(Anotado().Substring(anotados), [Is].Empty)
        ' The host's procedure gives each contact the owners it links (up_Contactos_Propietarios).
        Registra("up_Contactos_Update", "@IdContacto", Columna(lista, "IdContacto")(0), "@IdTipoPropietarioAsociado", 4, "@IdPropietarioAsociado", 9, "@NombrePropietarioAsociado", "Francia",
                 "@IdTipoPropietarioRealizador", 4, "@IdPropietarioRealizador", 9, "@NombrePropietarioRealizador", "Francia")
        ' The screen is opened again after the direct update, so the owners it loads come from
        ' that row.
        modi = Modifica(Of ContactosModiForm)(lista)
        modi.uxtxtObservaciones.Valor = "Segunda llamada"
        Guarda(modi)
        Assert.That(Columna(lista, "Observaciones"), [Is].EqualTo({"Segunda llamada"}))

        Dim tipo = Control(Of FiltroCombo)(lista, "uxfltTipoPropietario_Realizador")
        tipo.Checked = True
        tipo.Valor = 4
        Control(Of FiltroBuscar)(lista, "uxfltPropietario_Realizador").Valor = 10
        ' Realizer 10 is not this contact's realizer (which is 9), so the filtered search must
        ' find nothing.
        Assert.That(Columna(lista, "Observaciones"), [Is].Empty)
        tipo.Checked = False
        ' With the type unticked, the owner filter no longer narrows the search although it still
        ' holds 10, and the contact is listed again.
        Assert.That(Columna(lista, "Observaciones"), [Is].EqualTo({"Segunda llamada"}))
    End Sub

    ''' <summary>The classifications, from the contacts' screen without groups, and their configuration: a realizador's default.</summary>
    <Test>
    Public Sub ClasificacionesDeContactos()
        TipoPaises("up_ContactosTiposPropietarios_Insert", 4)
        Registra("up_Paises_Insert", "@IdPais", 9, "@Nombre", "Francia")
        Dim contactos = AbreDesdeMenu(Of ContactosSinAgruparForm)()
        ' The classifications list is opened from a button of the contacts screen, not from the
        ' menu.
        Pulsa(contactos, "uxToolStripButtonContactosClasificacion")
        Dim lista = Hijo(Of ContactosClasificacionesForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of ContactosClasificacionesModiForm)()
        Guarda(modi)
        Assert.That(Aviso(modi, "uxtxtNombre"), [Is].EqualTo("Por favor, introduzca un nombre."))
        Control(Of LabelText)(modi, "uxtxtNombre").Valor = "Interesado"
        ' Sets uxmbActivo to 1 before the second save.
        Control(Of LabelCombo)(modi, "uxmbActivo").Valor = 1
        Guarda(modi)
        Assert.That(Columna(lista, "Nombre"), [Is].EqualTo({"Interesado"}))
        modi = Modifica(Of ContactosClasificacionesModiForm)(lista)
        Control(Of LabelText)(modi, "uxtxtNombre").Valor = "Cliente"
        Guarda(modi)
        Assert.That(Columna(lista, "Nombre"), [Is].EqualTo({"Cliente"}))
        ' The configuration saves in its own GuardarOtrosDatos from its bar's Guardar: a realizador's default classification.
        Dim anotados = Anotado().Length
        ' The length is kept before the configuration opens, so any error logged while it works
        ' shows in the last check.
        Pulsa(lista, "uxToolStripButtonConfiguración")
        Dim configuracion = Hijo(Of ContactosClasificacionesConfiguracionModiForm)()
        Dim barra = Control(Of ToolStrip)(configuracion, "uxToolStripBarra")
        ' The configuration's bar must hold exactly two items, Guardar then Salir. Guarda
        ' therefore saves through the bar's button.
        Assert.That(barra.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text), [Is].EqualTo({"Guardar", "Salir"}))
        Control(Of LabelCombo)(configuracion, "uxcmbTipoAsociado").Valor = 4
        Control(Of LabelCombo)(configuracion, "uxcmbTipoRealizador").Valor = 4
        Control(Of LabelBuscar)(configuracion, "uxfndRealizador").Valor = 9
        ' Adds realizer 9 of type 4 to the realizers grid. It is selected next, so that the
        ' classification grid's choice applies to it.
        Control(Of Button)(configuracion, "uxbtnAñadirRealizador").PerformClick()
        SeleccionaFila(configuracion, "uxgrdRealizadores", 0)
        Dim clasificaciones = Control(Of DataGridView)(configuracion, "uxgrdClasificaciones")
        ' Invokes the protected OnCellClick at row 0 of uxColumnPorDefecto, marking the single
        ' classification as the default.
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(clasificaciones, {New DataGridViewCellEventArgs(clasificaciones.Columns("uxColumnPorDefecto").Index, 0)})
        Guarda(configuracion)
        ' Each stored row becomes four values. The single expected row pairs the list's
        ' classification id with type 4, realizer 9 and PorDefecto 1.
        Dim guardada = Comun.Datos.Select("up_ContactosClasificaciones_Configuracion_Select").Rows.Cast(Of DataRow)().Select(Function(r) {r("IdContactoClasificacion"), r("IdTipoPropietarioRealizador"), r("IdPropietarioRealizador"), r("PorDefecto")})
        Assert.That(guardada, [Is].EqualTo({New Object() {Columna(lista, "IdContactoClasificacion")(0), 4, 9, 1}}))
        Assert.That(Anotado().Substring(anotados), [Is].Empty)
    End Sub
    ''' <summary>Campaigns added, found by name, renamed, and their members' screen opened from the list.</summary>
    <Test>
    Public Sub Campañas()
        ' The length is kept before the campaign is added and renamed, so nothing logged during
        ' those steps may appear afterwards.
        Dim anotados = Anotado().Length
        ' The campaigns' member types are their own (up_cp_TiposPropietarios), not General's owner types.
        AñadeModificaElimina(Of ModuloCampañasForm, ModuloCampañasModiForm)("uxtxtNombre", "Por favor, introduzca un nombre.", "Nombre", "uxfltNombre",
                                                                          Sub(modi) Assert.That(Control(Of LabelCombo)(modi, "uxcmbTipoPropietario").ComboBox.Items, [Is].Empty), False)
        ' The member-type combo has been checked empty on both passes, and nothing may have been
        ' logged while it was.
        Assert.That(Anotado().Substring(anotados), [Is].Empty)
        ' The list is still open because AñadeModificaElimina was told not to delete, so Hijo can
        ' return it with its record.
        Dim lista = Hijo(Of ModuloCampañasForm)()
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonIntegrantes")
        ' The members screen must carry the IdCampaña of the selected row.
        Assert.That(Hijo(Of ModuloCampañasIntegrantesForm)().IdCampaña, [Is].EqualTo(CInt(Filas(lista, "uxgrd")(0)("IdCampaña"))))
    End Sub

    ''' <summary>A campaign's marker of a member type (the marker made from the journal's markers bar), opened again,
    ''' shows the marker's and the member type's names.</summary>
    <Test>
    Public Sub MarcadorDeUnaCampaña()
        ' The journal entries' markers owner type, their marker type and a campaigns' member type marked as them: no screen makes them.
        Registra("up_mc_TipoPropietario_Insert", "@IdTipoPropietario", 1, "@CampoID", "IdAsiento")
        ' Registers marker type 1, Punteo, and campaign member type 3, Asientos, whose markers
        ' belong to owner type 1.
        Registra("up_mc_TipoMarcador_Insert", "@IdTipoMarcador", 1, "@Nombre", "Punteo")
        Registra("up_cp_TiposPropietarios_Insert", "@IdTipoPropietario", 3, "@Nombre", "Asientos", "@IdTipoPropietarioMarcador", 1)
        ' The markers screen is reached from the journal entries' bar, so the new marker belongs
        ' to those entries.
        Pulsa(AbreDesdeMenu(Of ContabilidadAsientosForm)(), "uxToolStripButtonTiposPunteos")
        Pulsa(Hijo(Of MarcadoresForm)(), "uxToolStripButtonNuevo")
        Dim marcador = Hijo(Of MarcadoresModiForm)()
        Control(Of LabelText)(marcador, "uxtxtNombre").Valor = "Revisión"
        Guarda(marcador)
        Dim lista = AbreDesdeMenu(Of ModuloCampañasForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of ModuloCampañasModiForm)()
        Control(Of LabelText)(modi, "uxtxtNombre").Valor = "Verano"
        Control(Of LabelCombo)(modi, "uxcmbTipoPropietario").Valor = 3
        Control(Of LabelCombo)(modi, "uxcmbTipoMarcador").Valor = 1
        ' Value 1 relies on the marker saved above being the first stored, with id 1. The row read
        ' back confirms this by its name.
        Control(Of LabelCombo)(modi, "uxcmbMarcador").Valor = 1
        ' The marker is added to the campaign's grid before the save, so the save stores it with
        ' the campaign.
        Control(Of Button)(modi, "uxbtnAñadirMarcador").PerformClick()
        Guarda(modi)
        modi = Modifica(Of ModuloCampañasModiForm)(lista)
        ' Each row is joined as type name, a bar and marker name. This lets one array check both
        ' names of the single row.
        Assert.That(Filas(modi, "uxgrdMarcadores").Select(Function(r) r("TipoPropietario") & "|" & r("Marcador")), [Is].EqualTo({"Asientos|Revisión"}))
    End Sub

    ''' <summary>The campaigns' print screen, switched on by the campaigns' configuration, opens in version 2.</summary>
    <Test>
    Public Sub ImpresionDeCampañasEnVersion2()
        ' Stores configuration key Informes_IdOrigenImpresion_Campaña with the text 150 under
        ' version 2. The print screen is expected to hold it as the number 150.
        Comun.Datos.Execute("up_cp_Configuracion_Insert", "@IdConfiguracion", 1, "@Version", 2, "@Clave", "Informes_IdOrigenImpresion_Campaña", "@Valor", "150")
        ' The configuration is read once a run, as the program reads it at its start.
        ModuloCampañasForm.Config.instance = CType(Activator.CreateInstance(GetType(ModuloCampañasForm.Config), True), ModuloCampañasForm.Config)
        Inserta("up_cp_Campañas_Insert", "@IdCampaña", "@Nombre", "Verano")
        Dim lista = AbreDesdeMenu(Of ModuloCampañasForm)()
        ' The search fills the grid, so row 0 is the campaign when the reports button is pressed.
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonInformes")
        Dim impresion = Hijo(Of InformesImpresion3Form)()
        Assert.That(impresion.ImpresionInformes.IdOrigenImpresion, [Is].EqualTo(150))
        ' The print screen's source elements must be the selected campaign alone, found by its
        ' name.
        Assert.That(impresion.ImpresionInformes.DataTableElementosOrigen.Rows.Cast(Of DataRow)().Select(Function(r) r("Nombre")), [Is].EqualTo({"Verano"}))
    End Sub

    ''' <summary>With no member type or field to choose, a segmentation by field is not saved: the screen asks for them.</summary>
    <Test>
    Public Sub SegmentacionPorCampoSinCampo()
        ' No member type or field is registered in this test, so neither combo has a value to
        ' offer.
        Dim lista = AbreDesdeMenu(Of SegmentacionPorCampoForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of SegmentacionPorCampoModiForm)()
        Control(Of LabelText)(modi, "uxtxtDenominacion").Valor = "Por provincia"
        Guarda(modi)
        ' Both refusals are expected at once, one against each combo.
        Assert.That({Aviso(modi, "uxcmbTipoIntegrante"), Aviso(modi, "uxcmbTipoCampo")},
                    [Is].EqualTo({"Por favor, seleccione el tipo de integrante.", "Por favor, seleccione el campo."}))
        ' An empty search confirms that the refused segmentation was not stored.
        Assert.That(Columna(lista, "Denominacion"), [Is].Empty)
    End Sub

    ''' <summary>The incidents' notice by event (its generator is existing data: no screen makes one) is sent for each incident
    ''' deleted; the send looks its notice up first, and none is made here.</summary>
    <Test>
    Public Sub AvisoPorEventoDeIncidencias()
        ' As the program's start sets it from its App.config.
        GLOBAL_GeneradorEnviosActivo = True
        ' The generator is active for IncidenciasForm with notice 7 and the
        ' delete-of-external-record update type. Its enum value is stored as an Integer.
        Registra("up_GeneradorEnvios_Insert", "@IdGeneradorEnvio", 1, "@NombreFormulario", "IncidenciasForm", "@Activo", 1, "@IdAviso", 7,
                 "@IdTipo", CInt(Comun.ControlUX.TipoActualizacionGrid.DeleteRegistroExterno))
        TipoPaises("up_nc_IncidenciasTiposPropietarios_Insert", 6)
        Registra("up_Paises_Insert", "@IdPais", 9, "@Nombre", "Francia")
        Dim lista = AbreDesdeMenu(Of IncidenciasForm)()
        ' Two incidents are saved, so the delete loop below has two deletions to make.
        For Each incidencia In {1, 2}
            Pulsa(lista, "uxToolStripButtonNuevo")
            Dim modi = Hijo(Of IncidenciasModiForm)()
            modi.uxcmbTipoPropietario_Asociado.Valor = 6
            modi.uxfndPropietario_Asociado.Valor = 9
            Control(Of LabelCombo)(modi, "uxcmbTipoPropietario_Realizador").Valor = 6
            Control(Of LabelBuscar)(modi, "uxfndPropietario_Realizador").Valor = 9
            Guarda(modi)
        Next
        Dim mensajes As New List(Of String)
        ' Columna runs once, before the loop, giving one pass per incident. Each pass selects row
        ' 0, since the previous deletion removed a row.
        For Each incidencia In Columna(lista, "IdIncidencia")
            SeleccionaFila(lista, "uxgrd", 0)
            ' The messages Responde returns for each delete click are gathered, and the notice
            ' check below counts them.
            mensajes.AddRange(Responde(Sub() Pulsa(lista, "uxToolStripButtonEliminar")))
        Next
        Assert.That(Columna(lista, "IdIncidencia"), [Is].Empty)
        ' Exactly two messages beginning with the not-found text for notice 7, one per deletion,
        ' because no notice 7 exists.
        Assert.That(mensajes.Where(Function(m) m.StartsWith("No se han encontrado los avisos indicados (7)")).Count(), [Is].EqualTo(2))
    End Sub
    ''' <summary>An alert kept as resolved opens with the channel it was resolved through.</summary>
    <Test>
    Public Sub AlertaResueltaConservaSuMedio()
        ' Types 7 and 8 are registered under definitions 52 and 53, and the alert is stored
        ' already resolved through channel 8.
        Registra("up_Tipos_Insert", "@IdTipo", 7, "@Nombre", "Impago", "@IdTipoDefinicion", 52)
        Registra("up_Tipos_Insert", "@IdTipo", 8, "@Nombre", "Teléfono", "@IdTipoDefinicion", 53)
        Registra("up_Alertas_Insert", "@IdAlerta", 1, "@Descripcion", "Recibo devuelto", "@IdTipoAlerta", 7, "@Resuelta", True, "@IdTipoMedio", 8, "@FechaResolucion", #3/2/2026#)
        Dim lista = AbreDesdeMenu(Of AlertasForm)()
        Assert.That(Columna(lista, "Descripcion"), [Is].EqualTo({"Recibo devuelto"}))
        Dim modi = Modifica(Of AlertasModiForm)(lista)
        ' Reopened, the screen must show the alert as resolved and keep channel 8 rather than
        ' clearing it.
        Assert.That(Control(Of CheckBox)(modi, "uxchkResuelta").Checked, [Is].True)
        Assert.That(Control(Of LabelCombo)(modi, "uxcmbTipoMedio").Valor, [Is].EqualTo(8))
    End Sub

    ''' <summary>A checklist already in the owner's list is refused, and the list still shows every checklist assigned.</summary>
    <Test>
    Public Sub CheckListRepetidoEnLaAsignacion()
        Registra("up_MCL_CheckLists_Insert", "@IdCheckList", 3, "@Nombre", "Apertura", "@Fecha", Today)
        Registra("up_MCL_CheckLists_Insert", "@IdCheckList", 4, "@Nombre", "Cierre", "@Fecha", Today)
        Dim asignacion As New CheckListAsignacionModiForm With {.IdTipoPropietario = 6, .IdPropietario = 9, .MdiParent = Principal}
        asignacion.Show()
        ' Ids 3 and 4 go in first, then 3 again, so only the last addition is a duplicate.
        For Each id In {3, 4, 3}
            Control(Of LabelBuscar)(asignacion, "uxfndCheckList").Valor = id
            Control(Of Button)(asignacion, "uxbtnAñadir").PerformClick()
        Next
        ' The duplicate is refused with the finder's message. The list keeps both checklists, and
        ' the data holds two assignments, not three.
        Assert.That(Aviso(asignacion, "uxfndCheckList"), [Is].EqualTo("Este checklist ya está añadido."))
        Assert.That(Filas(asignacion, "uxgrdAsignados").Select(Function(r) r("Nombre")), [Is].EqualTo({"Apertura", "Cierre"}))
        Assert.That(Comun.Datos.Select("up_MCL_CheckLists_Propietarios_Select", "@IdPropietario", 9).Rows.Count, [Is].EqualTo(2))
    End Sub

    ''' <summary>A template with stored hours opens with its days and hours as stored, and saving it keeps them.</summary>
    <Test>
    Public Sub PlantillaGuardadaConservaSuHorario()
        ' Template 1 is stored with interval 0. Day 1's hours are stored as the texts 09:00 and
        ' 13:00.
        Registra("up_ContactosPlantillas_Insert", "@IdContactoPlantilla", 1, "@Nombre", "Mañanas", "@Intervalo", 0)
        Registra("up_ContactosPlantillasHorarios_Insert", "@IdContactoPlantillaHorario", 1, "@IdContactoPlantilla", 1, "@Dia", 1, "@NombreDia", "lunes",
                 "@InicioMañana", "09:00", "@FinMañana", "13:00", "@HorasTotales", 4)
        ' The screen opens on template 1 by having its Id set directly, with no list involved.
        Dim modi As New ContactosPlantillasModiForm With {.Id = 1, .MdiParent = Principal}
        modi.Show()
        ' Pumps messages so the screen has finished loading before its controls are read.
        Application.DoEvents()
        Assert.That(Control(Of CheckBox)(modi, "uxchkLunes").Checked, [Is].True)
        Dim dias = Control(Of DataGridView)(modi, "uxgrdFechas")
        ' Both cells are converted to strings, so the stored texts compare equal whatever type the
        ' cells hold.
        Assert.That({dias.Rows(1).Cells(1).Value, dias.Rows(2).Cells(1).Value}.Select(Function(v) Convert.ToString(v)), [Is].EqualTo({"09:00", "13:00"}))
        Guarda(modi)
        ' DataTable.Select filters to day 1, and Single fails if the save left that day with zero
        ' rows or with more than one.
        Dim lunes = Comun.Datos.Select("up_ContactosPlantillasHorarios_Select", "@IdContactoPlantilla", 1).Select("Dia = 1")
        Assert.That(Convert.ToString(lunes.Single()("InicioMañana")), [Is].EqualTo("09:00"))
    End Sub

    ''' <summary>Every owner type added to a call subcategory stays listed, so each can be seen and removed.</summary>
    <Test>
    Public Sub TiposDePropietarioDeUnaTipificacion()
        TipoPaises("up_ContactosTiposPropietarios_Insert", 4)
        ' Two call owner types, 4 and 5, so the loop below can add both to the subcategory.
        Registra("up_ContactosTiposPropietarios_Insert", "@IdTipoPropietario", 5, "@Nombre", "Provincias")
        Dim modi = AbreDesdeMenu(Of ContactosTipificacionLlamadasModiForm)()
        Dim arbol = Control(Of TreeView)(modi, "uxTree")
        Campo(Of ToolStripMenuItem)(modi, "uxToolStripMenuItemNuevo").PerformClick()
        Etiqueta(arbol, arbol.Nodes(0), "Comercial")
        arbol.SelectedNode = arbol.Nodes(0)
        Campo(Of ToolStripMenuItem)(modi, "uxToolStripMenuItemNuevoHijo").PerformClick()
        Etiqueta(arbol, arbol.Nodes(0).Nodes(0), "Venta")
        Guarda(modi)
        modi = AbreDesdeMenu(Of ContactosTipificacionLlamadasModiForm)()
        arbol = Control(Of TreeView)(modi, "uxTree")
        arbol.SelectedNode = arbol.Nodes(0).Nodes(0)
        Campo(Of ToolStripMenuItem)(modi, "uxToolStripMenuItemAsignarAsociados").PerformClick()
        Dim asociados = Hijo(Of ContactosTipificacionLlamadasTiposPropietariosModiForm)()
        ' The selected-kinds option is set first, since the added types apply under it.
        Control(Of RadioButton)(asociados, "uxoptValidoAsociadosSeleccionados").Checked = True
        For Each tipo In {4, 5}
            Control(Of LabelCombo)(asociados, "uxcmbAsociado").Valor = tipo
            Control(Of Button)(asociados, "uxbtnAñadir").PerformClick()
        Next
        ' Both ids must be listed, in the order they were added.
        Assert.That(Filas(asociados, "uxgrdAsociados").Select(Function(r) Convert.ToInt32(r("IdContactoTipoPropietario"))), [Is].EqualTo({4, 5}))
    End Sub

    ' An incident whose associated owner is typed but matches no record is not saved with an empty owner.
    <Test>
    Public Sub IncidenciaConPropietarioEscritoSinRegistro()
        TipoPaises("up_nc_IncidenciasTiposPropietarios_Insert", 6)
        Registra("up_Paises_Insert", "@IdPais", 9, "@Nombre", "Francia")
        Dim lista = AbreDesdeMenu(Of IncidenciasForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of IncidenciasModiForm)()
        modi.uxcmbTipoPropietario_Asociado.Valor = 6
        ' Only the finder's text is typed, a name that matches no country. No record id is set.
        modi.uxfndPropietario_Asociado.TextoTextBox = "Alemania"
        Control(Of LabelCombo)(modi, "uxcmbTipoPropietario_Realizador").Valor = 6
        Control(Of LabelBuscar)(modi, "uxfndPropietario_Realizador").Valor = 9
        Guarda(modi)
        ' No incident may be stored, and the refusal must name the associated owner's finder.
        Assert.That(Columna(lista, "IdIncidencia"), [Is].Empty)
        Assert.That(Aviso(modi, "uxfndPropietario_Asociado"), [Is].EqualTo("Por favor, seleccione el registro al que se asocia la incidencia."))
    End Sub

    ''' <summary>A member added from the members' list opened with no campaign, and saved without choosing one, is
    ''' refused with the campaign's message and not stored.</summary>
    <Test>
    Public Sub IntegranteSinCampaña()
        ' The members list is built with no campaign id given, as the test's setup requires.
        Dim lista As New ModuloCampañasIntegrantesForm With {.MdiParent = Principal}
        lista.Show()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of ModuloCampañasIntegrantesModiForm)()
        ' The name is filled through the Texto helper, so the campaign is the only thing missing
        ' when saving.
        Texto(modi, "uxtxtNombre").Valor = "Ana"
        Guarda(modi)
        ' The members' table must stay empty after the refused save.
        Assert.That(Comun.Datos.Select("up_cp_CampañasIntegrantes_Select").Rows.Count, [Is].EqualTo(0))
        Assert.That(Aviso(modi, "uxcmbCampaña"), [Is].EqualTo("Por favor, seleccione una campaña."))
    End Sub

    ''' <summary>A classification of contacts or of incidents valid only for the kinds chosen: each kind added stays in its list.</summary>
    <Test>
    Public Sub ClasificacionParaDosTiposDeAsociado()
        TipoPaises("up_ContactosTiposPropietarios_Insert", 4)
        Registra("up_ContactosTiposPropietarios_Insert", "@IdTipoPropietario", 5, "@Nombre", "Alumnos")
        Dim contactos = AbreDesdeMenu(Of ContactosSinAgruparForm)()
        Pulsa(contactos, "uxToolStripButtonContactosClasificacion")
        Pulsa(Hijo(Of ContactosClasificacionesForm)(), "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of ContactosClasificacionesModiForm)()
        Control(Of RadioButton)(modi, "uxoptValidoAsociadosSeleccionados").Checked = True
        For Each tipo In {4, 5}
            Control(Of LabelCombo)(modi, "uxcmbAsociado").Valor = tipo
            Control(Of Button)(modi, "uxbtnAñadir").PerformClick()
        Next
        ' Both added kinds must stay in the grid, in the order they were added.
        Assert.That(Filas(modi, "uxgrdAsociados").Select(Function(r) r("IdContactoTipoPropietario")), [Is].EqualTo({4, 5}))

        ' The same for a classification of incidents.
        TipoPaises("up_nc_IncidenciasTiposPropietarios_Insert", 6)
        ' A second incident owner type, 7, so that two incident kinds can be added.
        Registra("up_nc_IncidenciasTiposPropietarios_Insert", "@IdTipoPropietario", 7, "@Nombre", "Alumnos")
        Pulsa(AbreDesdeMenu(Of IncidenciasClasificacionesForm)(), "uxToolStripButtonNuevo")
        Dim incidencias = Hijo(Of IncidenciasClasificacionesModiForm)()
        Control(Of RadioButton)(incidencias, "uxoptValidoAsociadosSeleccionados").Checked = True
        For Each tipo In {6, 7}
            Control(Of LabelCombo)(incidencias, "uxcmbAsociado").Valor = tipo
            Control(Of Button)(incidencias, "uxbtnAñadir").PerformClick()
        Next
        ' The ids are converted to Integer before comparing them with 6 and 7.
        Assert.That(Filas(incidencias, "uxgrdAsociados").Select(Function(r) Convert.ToInt32(r("IdTipoPropietario"))), [Is].EqualTo({6, 7}))
    End Sub

    ''' <summary>A campaign whose members' states the database refuses is not taken as saved: its screen stays open.</summary>
    <Test>
    Public Sub CampañaConEstadosRechazados()
        ' Registers type 8 under definition 22, so the member-state combo can offer value 8.
        Registra("up_Tipos_Insert", "@IdTipo", 8, "@Nombre", "Interesado", "@IdTipoDefinicion", 22)
        Pulsa(AbreDesdeMenu(Of ModuloCampañasForm)(), "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of ModuloCampañasModiForm)()
        Control(Of LabelText)(modi, "uxtxtNombre").Valor = "Verano"
        Control(Of LabelCombo)(modi, "uxcmbEstadoIntegrante").Valor = 8
        Control(Of Button)(modi, "uxbtnAñadirEstado").PerformClick()
        ' Rechaza is called after the state is added and before the save, so it applies to that
        ' save of the campaign's member states.
        Rechaza("Campañas_EstadosIntegrantes")
        Guarda(modi)
        ' A screen that took its save as done would close, so it must still be open here.
        Assert.That(modi.IsDisposed, [Is].False)
    End Sub
End Class
