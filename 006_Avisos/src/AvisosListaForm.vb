Imports Recursos
Imports Recursos.Comun.ControlUX

''' <summary>
''' Pantalla de lista de una tabla de avisos hecha en código: barra de herramientas, filtro por
''' nombre, rejilla y barra de estado. Con ella se hacen las listas que eligen cuentas FTP,
''' orígenes de envío y remitentes.
''' </summary>
Public Class AvisosListaForm
    Inherits GalvaraFormBusqueda20

    Friend WithEvents uxToolStripGeneral As New ToolStrip With {.Name = "uxToolStripGeneral"}
    Friend WithEvents uxgbxFiltros As New GroupBox With {.Name = "uxgbxFiltros", .Text = "Filtros", .Dock = DockStyle.Top, .Height = 50}
    Friend WithEvents uxfltNombre As New FiltroText With {.Name = "uxfltNombre", .Location = New Point(6, 18), .Width = 360}
    Friend WithEvents uxbtnBuscar As New Button With {.Name = "uxbtnBuscar", .Text = "Buscar", .Location = New Point(380, 16)}
    Friend WithEvents uxgrd As New DataGridView With {.Name = "uxgrd", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
    Friend WithEvents uxStatusStrip As New StatusStrip With {.Name = "uxStatusStrip"}
    ''' <summary>
    ''' Factory for the modification screen. When it is Nothing, the list only chooses: it gets no
    ''' Nuevo, Ver, Modificar or Eliminar buttons, ProcDelete stays empty and CogeFormularioAccion
    ''' returns Nothing.
    ''' </summary>
    Private ReadOnly myNuevoFormulario As Func(Of GalvaraFormModi20)

    ''' <param name="columnas">Pares columna, título de la rejilla; la primera es el id.</param>
    ''' <param name="nuevoFormulario">La pantalla de modificación, o Nothing si la lista sólo elige.</param>
    Public Sub New(ByVal titulo As String, ByVal tabla As String, ByVal columnas As String(), ByVal nuevoFormulario As Func(Of GalvaraFormModi20))
        Text = titulo
        Size = New Size(640, 420)
        myNuevoFormulario = nuevoFormulario
        ' The first column pair names the id, and the parameter name is that field with "@" in
        ' front.
        NombreIdRegistro = columnas(0)
        NombreId = "@" & columnas(0)
        ' Both procedure names are built from tabla, so a tabla of "X" gives "up_av_X_Select" and
        ' "up_av_X_Delete".
        ProcSelect = "up_av_" & tabla & "_Select"
        ProcDelete = If(nuevoFormulario Is Nothing, String.Empty, "up_av_" & tabla & "_Delete")
        ' The second pair drives the selection display and the name filter, so columnas needs at
        ' least four entries.
        NombreMostrarModoSeleccion = columnas(2)
        uxfltNombre.CheckBox.Text = columnas(3)
        uxfltNombre.NombreParametro = "@" & columnas(2)
        ' The loop walks the array in pairs, so an odd length throws at columnas(i + 1). Example:
        ' {"IdX", "Id", "Nombre", "Nombre"} makes two columns, and the first is hidden because i
        ' is 0.
        For i As Integer = 0 To columnas.Length - 1 Step 2
            uxgrd.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "uxColumn" & columnas(i), .DataPropertyName = columnas(i), .HeaderText = columnas(i + 1), .Visible = i > 0, .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill})
        Next
        If nuevoFormulario IsNot Nothing Then
            For Each nombre As String In {"Nuevo", "Ver", "Modificar", "Eliminar"}
                uxToolStripGeneral.Items.Add(New ToolStripButton(nombre) With {.Name = "uxToolStripButton" & nombre})
            Next
        End If
        ' Salir is added in both modes, after any action buttons.
        uxToolStripGeneral.Items.Add(New ToolStripButton("Salir") With {.Name = "uxToolStripButtonSalir"})
        ' The order in which the labels are added matters, because they are read back below by
        ' index: 0 is the filter and 1 is the record count.
        uxStatusStrip.Items.Add(New ToolStripStatusLabel With {.Name = "uxToolStripStatusLabelFiltro"})
        uxStatusStrip.Items.Add(New ToolStripStatusLabel With {.Name = "uxToolStripStatusLabelRegistros"})
        uxgbxFiltros.Controls.AddRange(New Control() {uxfltNombre, uxbtnBuscar})
        ' WinForms docks controls from the end of the collection back, so the status strip and
        ' tool strip take the edges first, then the filters, and the grid fills what is left.
        Controls.AddRange(New Control() {uxgrd, uxgbxFiltros, uxToolStripGeneral, uxStatusStrip})
        GridPrincipal = uxgrd
        BotonBuscar = uxbtnBuscar
        GroupBoxFiltros = uxgbxFiltros
        ToolStripStatusLabelFiltro = CType(uxStatusStrip.Items(0), ToolStripStatusLabel)
        ToolStripStatusLabelRegistros = CType(uxStatusStrip.Items(1), ToolStripStatusLabel)
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        ' Handlers are matched by button Text, so renaming a button's text leaves it without a
        ' handler. Buttons missing in selection mode are simply skipped.
        For Each boton As ToolStripItem In uxToolStripGeneral.Items
            Select Case boton.Text
                Case "Nuevo" : boton.Tag = New EventHandler(AddressOf Nuevo)
                Case "Ver" : boton.Tag = New EventHandler(AddressOf Ver)
                Case "Modificar" : boton.Tag = New EventHandler(AddressOf Modificar)
                Case "Eliminar" : boton.Tag = New EventHandler(AddressOf Eliminar)
                Case "Salir" : boton.Tag = New EventHandler(AddressOf Salir)
            End Select
        Next
    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        ' tipoAccion is ignored. Every action gets a fresh form from the same factory.
        Return If(myNuevoFormulario Is Nothing, Nothing, myNuevoFormulario())
    End Function

    ''' <summary>Elegida desde un buscador, la lista se llena al abrirse.</summary>
    Public Overrides Sub PostInicializacion()
        If ModoSeleccion Then Busqueda()
    End Sub
End Class
