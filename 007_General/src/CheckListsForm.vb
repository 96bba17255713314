Imports Recursos
Imports Recursos.Comun.ControlUX

''' <summary>
''' The checklist masters, over the procedures of CheckListsModiForm; also the picker of the checklist
''' assignment's finder.
''' </summary>
Public Class CheckListsForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    Friend WithEvents uxToolStripGeneral As New ToolStrip With {.Name = "uxToolStripGeneral"}
    ''' <summary>
    ''' The toolbar buttons are not wired with Handles; each one gets its action as an EventHandler
    ''' stored in its Tag inside EstablecerManejadoresAcciones.
    ''' </summary>
    Friend WithEvents uxToolStripButtonNuevo As New ToolStripButton("Nuevo") With {.Name = "uxToolStripButtonNuevo"}
    Friend WithEvents uxToolStripButtonVer As New ToolStripButton("Ver") With {.Name = "uxToolStripButtonVer"}
    Friend WithEvents uxToolStripButtonModificar As New ToolStripButton("Modificar") With {.Name = "uxToolStripButtonModificar"}
    Friend WithEvents uxToolStripButtonEliminar As New ToolStripButton("Eliminar") With {.Name = "uxToolStripButtonEliminar"}
    Friend WithEvents uxToolStripButtonBuscar As New ToolStripButton("Buscar") With {.Name = "uxToolStripButtonBuscar"}
    Friend WithEvents uxToolStripButtonSalir As New ToolStripButton("Salir") With {.Name = "uxToolStripButtonSalir"}
    Friend WithEvents uxgbxFiltros As New GroupBox With {.Name = "uxgbxFiltros", .Text = "Filtros", .Dock = DockStyle.Top, .Height = 60}
    Friend WithEvents uxfltNombre As New FiltroText With {.Name = "uxfltNombre", .NombreParametro = "@Nombre", .Location = New Point(10, 20), .Width = 300}
    ''' <summary>
    ''' This button, not the toolbar's Buscar, is the one handed to the base class as BotonBuscar in
    ''' the constructor.
    ''' </summary>
    Friend WithEvents uxbtnBuscar As New Button With {.Name = "uxbtnBuscar", .Text = "Buscar", .Location = New Point(320, 20)}
    ''' <summary>
    ''' The grid is read-only with full-row selection, so a click picks a whole checklist row as the
    ''' current record and the grid cannot be edited or grown in place.
    ''' </summary>
    Friend WithEvents uxgrd As New DataGridView With {.Name = "uxgrd", .Dock = DockStyle.Fill, .AllowUserToAddRows = False, .ReadOnly = True, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
    Friend WithEvents uxStatusStrip As New StatusStrip With {.Name = "uxStatusStrip"}

    Public Sub New()
        Text = "Maestros de checklists"
        Size = New Size(600, 450)
        uxfltNombre.CheckBox.Text = "Nombre"
        uxgbxFiltros.Controls.AddRange(New Control() {uxfltNombre, uxbtnBuscar})
        uxToolStripGeneral.Items.AddRange(New ToolStripItem() {uxToolStripButtonNuevo, uxToolStripButtonVer, uxToolStripButtonModificar, uxToolStripButtonEliminar, uxToolStripButtonBuscar, uxToolStripButtonSalir})
        uxgrd.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "uxColumnNombre", .HeaderText = "Nombre", .DataPropertyName = "Nombre", .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill})
        uxgrd.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "uxColumnFecha", .HeaderText = "Fecha", .DataPropertyName = "Fecha"})
        uxgrd.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "uxColumnObservaciones", .HeaderText = "Observaciones", .DataPropertyName = "Observaciones", .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill})
        ' The Fill grid comes first because docking lays out the collection from its end: the
        ' status strip, toolbar and filter box take their edges before the grid fills what is
        ' left, so reordering this array changes the layout.
        Controls.AddRange(New Control() {uxgrd, uxgbxFiltros, uxToolStripGeneral, uxStatusStrip})
        ToolStripStatusLabelRegistros = New ToolStripStatusLabel
        uxStatusStrip.Items.Add(ToolStripStatusLabelRegistros)
        ' The base form receives the grid, the search button and the filter box through these
        ' members.
        GridPrincipal = uxgrd
        BotonBuscar = uxbtnBuscar
        GroupBoxFiltros = uxgbxFiltros
        ' NombreId is the parameter name and NombreIdRegistro is the column name of the same key;
        ' they differ only by the @ prefix.
        NombreId = "@IdCheckList"
        NombreIdRegistro = "IdCheckList"
        NombreMostrarModoSeleccion = "Nombre"
        ' All four data operations go through these stored procedures by name.
        ProcSelect = "up_MCL_CheckLists_Select"
        ProcInsert = "up_MCL_CheckLists_Insert"
        ProcUpdate = "up_MCL_CheckLists_Update"
        ProcDelete = "up_MCL_CheckLists_Delete"
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
    End Sub

    ''' <summary>
    ''' There is no MyBase call, so the only step after load is one search. It is called with
    ''' Nothing for both arguments because no control raised it, and the grid opens filled.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Buscar(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' tipoAccion is not used, so new, view and modify all get a fresh CheckListsModiForm.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        Return New CheckListsModiForm
    End Function

End Class
