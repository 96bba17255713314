Imports NUnit.Framework
Imports Recursos

''' <summary>Runs screens as the program does: the main window on a stand-in data file of the
''' test's own, with no message box waiting for the user.</summary>
Public MustInherit Class Pantallas
    Protected Principal As Principal.PrincipalForm
    Private myArchivo As String

    <SetUp>
    Public Sub Inicia()
        myArchivo = IO.Path.Combine(IO.Path.GetTempPath(), "BaseDatos_" & Guid.NewGuid().ToString("N") & ".xml")
        Comun.BaseDatosSustituta.RutaArchivo = myArchivo
        Global.Principal.Inicio.Inicializa()
        GLOBAL_SinMensajes = True
        Principal = New Principal.PrincipalForm
        Principal.Show()
    End Sub

    <TearDown>
    Public Sub Termina()
        Principal.Close()
        Principal.Dispose()
        IO.File.Delete(myArchivo)
    End Sub

    ''' <summary>Clicks the main window's menu item of a screen (the one of that text, where the screen has several) and returns the screen.</summary>
    Protected Function AbreDesdeMenu(Of T As Form)(Optional ByVal texto As String = Nothing) As T
        Dim item = Principal.MainMenuStrip.Items.Cast(Of ToolStripMenuItem)().SelectMany(Function(m) m.DropDownItems.Cast(Of ToolStripItem)()).First(Function(i) i.Name = GetType(T).Name AndAlso (texto Is Nothing OrElse i.Text = texto))
        item.PerformClick()
        Return Hijo(Of T)()
    End Function

    ''' <summary>The last opened MDI child of a type.</summary>
    Protected Function Hijo(Of T As Form)() As T
        Application.DoEvents()
        Return Principal.MdiChildren.OfType(Of T)().Last()
    End Function

    ''' <summary>Adds two records through the list screen's Nuevo, finds one with the name filter,
    ''' renames it and deletes the other.</summary>
    Protected Sub AñadeFiltraModificaElimina(Of TModi As Form)(ByVal lista As Form, ByVal campo As String, Optional ByVal rellena As Action(Of Form) = Nothing)
        For Each nombre In {"Primero", "Segundo"}
            Pulsa(lista, "uxToolStripButtonNuevo")
            Dim modi = Hijo(Of TModi)()
            Texto(modi, "uxtxtNombre").Valor = nombre
            If rellena IsNot Nothing Then rellena(modi)
            Pulsa(modi, "uxToolStripButtonGuardar")
        Next
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r(campo)), [Is].EquivalentTo({"Primero", "Segundo"}))

        Control(Of FiltroText)(lista, "uxfltNombre").Valor = "segundo"
        Busca(lista)
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r(campo)), [Is].EqualTo({"Segundo"}))
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonModificar")
        Dim edita = Hijo(Of TModi)()
        Assert.That(Texto(edita, "uxtxtNombre").Valor, [Is].EqualTo("Segundo"))
        Texto(edita, "uxtxtNombre").Valor = "Tercero"
        Pulsa(edita, "uxToolStripButtonGuardar")

        Control(Of FiltroText)(lista, "uxfltNombre").Valor = String.Empty
        Busca(lista)
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r(campo)), [Is].EquivalentTo({"Primero", "Tercero"}))
        SeleccionaFila(lista, "uxgrd", 0)
        Pulsa(lista, "uxToolStripButtonEliminar")
        Assert.That(Filas(lista, "uxgrd").Select(Function(r) r(campo)), [Is].EqualTo({"Tercero"}))
    End Sub

    Protected Shared Function Control(Of T As Control)(ByVal formulario As Form, ByVal nombre As String) As T
        Return CType(formulario.Controls.Find(nombre, True).Single(), T)
    End Function

    Protected Shared Function Texto(ByVal formulario As Form, ByVal nombre As String) As LabelText
        Return Control(Of LabelText)(formulario, nombre)
    End Function

    ''' <summary>Clicks a finder's button and returns the list screen it opens to pick from.</summary>
    Protected Function Elige(Of T As Form)(ByVal formulario As Form, ByVal buscador As String) As T
        CType(Control(Of LabelBuscar)(formulario, buscador).Controls.Find("uxbtnBuscador", True).Single(), Button).PerformClick()
        Return Hijo(Of T)()
    End Function

    ''' <summary>Lets the screens' background work end: waits until the condition holds, for the seconds given at most.</summary>
    Protected Shared Sub Espera(ByVal condicion As Func(Of Boolean), Optional ByVal segundos As Integer = 10)
        Dim limite As Date = Now.AddSeconds(segundos)
        Do Until condicion() OrElse Now > limite
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Clicks a list screen's search button and waits for its search thread.</summary>
    Protected Shared Sub Busca(ByVal lista As Form, Optional ByVal nombre As String = "uxbtnBuscar")
        Dim boton = Control(Of Button)(lista, nombre)
        boton.PerformClick()
        Espera(Function() boton.Enabled)
    End Sub

    ''' <summary>Clicks a tool bar button of a screen.</summary>
    Protected Shared Sub Pulsa(ByVal formulario As Form, ByVal nombre As String)
        Dim boton = Todos(formulario).OfType(Of ToolStrip)().SelectMany(Function(b) b.Items.Cast(Of ToolStripItem)()).First(Function(i) i.Name = nombre)
        boton.PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Iterator Function Todos(ByVal padre As Control) As IEnumerable(Of Control)
        For Each c As Control In padre.Controls
            Yield c
            For Each descendiente In Todos(c)
                Yield descendiente
            Next
        Next
    End Function

    ''' <summary>The message the screen's own check put beside a control.</summary>
    Protected Shared Function Aviso(ByVal formulario As Form, ByVal control As Control) As String
        Dim errores = CType(formulario.GetType().GetProperty("uxErrorProvider", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(formulario), ErrorProvider)
        Return errores.GetError(control)
    End Function

    Protected Shared Function Aviso(ByVal formulario As Form, ByVal nombre As String) As String
        Return Aviso(formulario, Control(Of Control)(formulario, nombre))
    End Function

    Protected Shared Function Filas(ByVal formulario As Form, ByVal grid As String) As List(Of DataRow)
        Return Control(Of DataGridView)(formulario, grid).Rows.Cast(Of DataGridViewRow)().Select(Function(r) CType(r.DataBoundItem, DataRowView).Row).ToList()
    End Function

    Protected Shared Sub SeleccionaFila(ByVal formulario As Form, ByVal grid As String, ByVal indice As Integer)
        Dim g = Control(Of DataGridView)(formulario, grid)
        g.CurrentCell = g.Rows(indice).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
    End Sub

    ''' <summary>Runs an action that opens a modal dialog of type T, and works the dialog with the steps given.</summary>
    Protected Shared Sub EnDialogo(Of T As Form)(ByVal accion As Action, ByVal pasos As Action(Of T))
        Using reloj As New Timer With {.Interval = 100}
            AddHandler reloj.Tick, Sub()
                                       Dim dialogo = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Modal)
                                       If dialogo Is Nothing Then Return
                                       reloj.Stop()
                                       pasos(dialogo)
                                       dialogo.Close()
                                   End Sub
            reloj.Start()
            accion()
        End Using
    End Sub

    ''' <summary>The stand-in database refuses from now on every row written to or deleted from the table, as SQL Server does on a constraint error.</summary>
    Protected Shared Sub Rechaza(ByVal tabla As String)
        Dim tablas = CType(GetType(Comun.BaseDatosSustituta).GetMethod("Tablas", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, Nothing), DataSet)
        If Not tablas.Tables.Contains(tabla) Then tablas.Tables.Add(tabla)
        AddHandler tablas.Tables(tabla).RowChanging, Sub(s, e) Throw New ConstraintException("Restricción de " & tabla)
        AddHandler tablas.Tables(tabla).RowDeleting, Sub(s, e) Throw New ConstraintException("Restricción de " & tabla)
    End Sub
End Class
