Imports NUnit.Framework
Imports Recursos
Imports General

' G33–G48: contacts, incidents, campaigns and CRM, from the main window on the stand-in database.
<TestFixture>
Public Class GeneralContactosTests
    Inherits Pantallas

    Private Shared Sub Registra(ByVal procedimiento As String, ByVal ParamArray valores() As Object)
        Comun.Datos.Execute(procedimiento, valores)
    End Sub

    ''' <summary>An owner type (the shape of every up_…TiposPropietario… table) whose records are the countries.</summary>
    Private Shared Sub TipoPaises(ByVal procedimiento As String, ByVal id As Integer, ByVal ParamArray mas() As Object)
        Registra(procedimiento, New Object() {"@IdTipoPropietario", id, "@Nombre", "Países", "@ParametroBuscar", "@Nombre", "@RegistroId", "IdPais", "@RegistroMostrar", "Nombre",
                                              "@ProcedimientoSelect", "up_Paises_Select", "@Formulario", "General.PaisesForm"}.Concat(mas).ToArray())
    End Sub

    Private Shared Sub Guarda(ByVal modi As Form)
        Control(Of Button)(modi, "uxbtnGuardar").PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Function ErrorDe(ByVal modi As Form, ByVal nombre As String) As String
        Dim errores = CType(modi.GetType().GetProperty("uxErrorProvider", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(modi), ErrorProvider)
        Return errores.GetError(modi.Controls.Find(nombre, True).Single())
    End Function

    Private Shared Function Columna(ByVal lista As Form, ByVal nombre As String) As Object()
        Control(Of Button)(lista, "uxbtnBuscar").PerformClick()
        Return Filas(lista, "uxgrd").Select(Function(r) r(nombre)).ToArray()
    End Function

    ''' <summary>Opens the grid's first record in its edit screen.</summary>
    Private Function Modifica(Of TModi As Form)(ByVal lista As Form) As TModi
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        Return Hijo(Of TModi)()
    End Function

    <Test>
    Public Sub Alertas()
        Registra("up_Tipos_Insert", "@IdTipo", 7, "@Nombre", "Impago", "@IdTipoDefinicion", 52)
        Dim lista = AbreDesdeMenu(Of AlertasForm)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of AlertasModiForm)()
        Control(Of LabelText)(modi, "uxtxtDescripcion").Valor = "Recibo devuelto"
        Guarda(modi)
        Assert.That(ErrorDe(modi, "uxcmbTipoAlerta"), [Is].EqualTo("Por favor, introduzca un tipo de alerta."))
        Control(Of LabelCombo)(modi, "uxcmbTipoAlerta").Valor = 7
        Guarda(modi)

        Control(Of FiltroCombo)(lista, "uxfltTipoAlerta").Checked = True
        Control(Of FiltroCombo)(lista, "uxfltTipoAlerta").Valor = 7
        Assert.That(Columna(lista, "Descripcion"), [Is].EqualTo({"Recibo devuelto"}))
        modi = Modifica(Of AlertasModiForm)(lista)
        Control(Of LabelText)(modi, "uxtxtDescripcion").Valor = "Recibo cobrado"
        Guarda(modi)
        Assert.That(Columna(lista, "Descripcion"), [Is].EqualTo({"Recibo cobrado"}))
        Pulsa(lista, "uxToolStripButtonEliminar")
        Assert.That(Columna(lista, "Descripcion"), [Is].Empty)
    End Sub

    ''' <summary>Adds a record (refused first, with the screen's own message, while its text is empty), finds it,
    ''' renames it, finds it by its filter and deletes it.</summary>
    Private Sub AñadeModificaElimina(Of TLista As Form, TModi As Form)(ByVal texto As String, ByVal mensaje As String, ByVal campo As String, ByVal filtro As String, Optional ByVal completa As Action(Of TModi) = Nothing)
        Dim lista = AbreDesdeMenu(Of TLista)()
        Pulsa(lista, "uxToolStripButtonNuevo")
        Dim modi = Hijo(Of TModi)()
        Guarda(modi)
        Assert.That(ErrorDe(modi, texto), [Is].EqualTo(mensaje))
        If completa IsNot Nothing Then completa(modi)
        Control(Of LabelText)(modi, texto).Valor = "Primero"
        Guarda(modi)
        Assert.That(Columna(lista, campo), [Is].EqualTo({"Primero"}))
        modi = Modifica(Of TModi)(lista)
        Control(Of LabelText)(modi, texto).Valor = "Segundo"
        Guarda(modi)
        If filtro IsNot Nothing Then Control(Of FiltroText)(lista, filtro).Valor = "segundo"
        Assert.That(Columna(lista, campo), [Is].EqualTo({"Segundo"}))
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
        AñadeModificaElimina(Of MarcadoresForm, MarcadoresModiForm)("uxtxtNombre", "Por favor, introduzca un nombre.", "Nombre", Nothing)
    End Sub

    <Test>
    Public Sub Segmentaciones()
        TipoPaises("up_SegmentacionTiposPropietario_Insert", 3)
        AñadeModificaElimina(Of SegmentacionForm, SegmentacionModiForm)("uxtxtDenominacion", "Por favor, introduzca un nombre.", "Denominacion", "uxfltDenominacion",
                                                                      Sub(modi) Control(Of LabelCombo)(modi, "uxcmbTipoIntegrante").Valor = 3)
    End Sub

    <Test>
    Public Sub SegmentacionesPorCampo()
        TipoPaises("up_SegmentacionTiposPropietario_Insert", 3)
        Registra("up_SegmentacionTiposPropietario_TiposPropietarioCampo_Insert", "@IdTipoPropietarioSegmentacion", 3, "@IdTipoPropietarioCampo", 5, "@TipoPropietarioCampo", "Provincia")
        AñadeModificaElimina(Of SegmentacionPorCampoForm, SegmentacionPorCampoModiForm)("uxtxtDenominacion", "Por favor, introduzca un nombre.", "Denominacion", "uxfltDenominacion",
                                                                      Sub(modi)
                                                                          Control(Of LabelCombo)(modi, "uxcmbTipoIntegrante").Valor = 3
                                                                          Control(Of LabelCombo)(modi, "uxcmbTipoCampo").Valor = 5
                                                                      End Sub)
    End Sub
End Class
