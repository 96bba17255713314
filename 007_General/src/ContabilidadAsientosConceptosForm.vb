Imports Recursos.Comun
Imports Recursos.Comun.ControlUX

''' <summary>
''' The entry concepts (up_cb_AsientosConceptos_*): a list screen made in code, with
''' ContabilidadAsientosConceptosModiForm to add and change them; also the picker of the entry
''' line's description.
''' </summary>
Public Class ContabilidadAsientosConceptosForm
    Inherits GalvaraFormBusqueda20

    ''' <summary>
    ''' The buttons are added in the constructor's loop, so this toolbar starts empty.
    ''' </summary>
    Friend WithEvents uxToolStripGeneral As New ToolStrip With {.Name = "uxToolStripGeneral"}
    Friend WithEvents uxbtnBuscar As New Button With {.Name = "uxbtnBuscar", .Text = "Buscar", .Dock = DockStyle.Top}
    Friend WithEvents uxgrd As New DataGridView With {.Name = "uxgrd", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
    Friend WithEvents uxStatusStrip As New StatusStrip With {.Name = "uxStatusStrip"}

    Public Sub New()
        Text = "Conceptos de asientos"
        Size = New Size(640, 420)
        ' Only the select and delete procedures are set; this form sets no insert or update
        ' procedure.
        NombreId = "@IdAsientoConcepto"
        NombreIdRegistro = "IdAsientoConcepto"
        NombreMostrarModoSeleccion = "Concepto"
        ProcSelect = "up_cb_AsientosConceptos_Select"
        ProcDelete = "up_cb_AsientosConceptos_Delete"
        ' The hidden column keeps IdAsientoConcepto in each grid row without showing it.
        uxgrd.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "uxColumnIdAsientoConcepto", .DataPropertyName = "IdAsientoConcepto", .Visible = False})
        uxgrd.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "uxColumnConcepto", .DataPropertyName = "Concepto", .HeaderText = "Concepto", .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill})
        ' Each button is named uxToolStripButton plus its caption, and
        ' EstablecerManejadoresAcciones looks them up by these exact names. A name missing from
        ' this list makes that lookup return Nothing, and setting its Tag then throws.
        For Each nombre As String In {"Nuevo", "Ver", "Modificar", "Eliminar", "Salir"}
            uxToolStripGeneral.Items.Add(New ToolStripButton(nombre) With {.Name = "uxToolStripButton" & nombre})
        Next
        ' The filter label must be added first and the record label second, because the base
        ' members are assigned from Items(0) and Items(1).
        uxStatusStrip.Items.Add(New ToolStripStatusLabel With {.Name = "uxToolStripStatusLabelFiltro"})
        uxStatusStrip.Items.Add(New ToolStripStatusLabel With {.Name = "uxToolStripStatusLabelRegistros"})
        ' The same docking rule applies: the grid is first, so the Buscar button, toolbar and
        ' status strip claim their edges before it fills the rest.
        Controls.AddRange(New Control() {uxgrd, uxbtnBuscar, uxToolStripGeneral, uxStatusStrip})
        GridPrincipal = uxgrd
        BotonBuscar = uxbtnBuscar
        ToolStripStatusLabelFiltro = CType(uxStatusStrip.Items(0), ToolStripStatusLabel)
        ToolStripStatusLabelRegistros = CType(uxStatusStrip.Items(1), ToolStripStatusLabel)
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        uxToolStripGeneral.Items("uxToolStripButtonNuevo").Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripGeneral.Items("uxToolStripButtonVer").Tag = New EventHandler(AddressOf Ver)
        uxToolStripGeneral.Items("uxToolStripButtonModificar").Tag = New EventHandler(AddressOf Modificar)
        uxToolStripGeneral.Items("uxToolStripButtonEliminar").Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripGeneral.Items("uxToolStripButtonSalir").Tag = New EventHandler(AddressOf Salir)
    End Sub

    ''' <summary>
    ''' The list is searched once on load through Busqueda, with no filter controls to apply first.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Busqueda()
    End Sub

    ''' <summary>
    ''' tipoAccion is ignored; every action gets a new ContabilidadAsientosConceptosModiForm.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        Return New ContabilidadAsientosConceptosModiForm
    End Function
End Class
