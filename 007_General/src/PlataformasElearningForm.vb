Imports Recursos.Comun
Imports Recursos.Comun.ControlUX

''' <summary>
''' The e-learning platforms (up_pe_PlataformasElearning_*): a list screen made in code, with
''' PlataformasElearningModiForm to add and change them; also the picker of an instance's platform.
''' </summary>
Public Class PlataformasElearningForm
    Inherits GalvaraFormBusqueda20

    Friend WithEvents uxToolStripGeneral As New ToolStrip With {.Name = "uxToolStripGeneral"}
    Friend WithEvents uxbtnBuscar As New Button With {.Name = "uxbtnBuscar", .Text = "Buscar", .Dock = DockStyle.Top}
    ''' <summary>
    ''' The grid is read-only, offers no blank new row and selects whole rows, so a click always
    ''' picks a full record.
    ''' </summary>
    Friend WithEvents uxgrd As New DataGridView With {.Name = "uxgrd", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
    Friend WithEvents uxStatusStrip As New StatusStrip With {.Name = "uxStatusStrip"}

    Public Sub New()
        Text = "Plataformas e-learning"
        Size = New Size(640, 420)
        ' The id is given twice: with @ as the parameter name, and bare as the column name that
        ' matches the hidden id column below.
        NombreId = "@IdPlataformaElearning"
        NombreIdRegistro = "IdPlataformaElearning"
        ProcSelect = "up_pe_PlataformasElearning_Select"
        ProcDelete = "up_pe_PlataformasElearning_Delete"
        uxgrd.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "uxColumnIdPlataformaElearning", .DataPropertyName = "IdPlataformaElearning", .Visible = False})
        ' Each field name serves as the column-name suffix, the bound result column and the
        ' header, and Fill shares the width among these four columns.
        For Each campo As String In {"Codigo", "Nombre", "Version", "Url"}
            uxgrd.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "uxColumn" & campo, .DataPropertyName = campo, .HeaderText = campo, .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill})
        Next
        ' Button names are built here, and EstablecerManejadoresAcciones finds the buttons by
        ' these exact names; a mismatch makes Items return Nothing, and setting Tag then throws.
        For Each nombre As String In {"Nuevo", "Ver", "Modificar", "Eliminar", "Salir"}
            uxToolStripGeneral.Items.Add(New ToolStripButton(nombre) With {.Name = "uxToolStripButton" & nombre})
        Next
        uxStatusStrip.Items.Add(New ToolStripStatusLabel With {.Name = "uxToolStripStatusLabelFiltro"})
        uxStatusStrip.Items.Add(New ToolStripStatusLabel With {.Name = "uxToolStripStatusLabelRegistros"})
        ' The Fill grid is first in the collection, so it is laid out last and gets only the space
        ' the docked bars and button leave.
        Controls.AddRange(New Control() {uxgrd, uxbtnBuscar, uxToolStripGeneral, uxStatusStrip})
        GridPrincipal = uxgrd
        BotonBuscar = uxbtnBuscar
        ' The labels are taken by position: Items(0) is the filter label and Items(1) the record
        ' count, matching the order they were added.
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

    Public Overrides Sub PostInicializacion()
        ' The list is loaded as soon as the form opens, without pressing Buscar.
        Busqueda()
    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        ' The same edit form is returned for every tipoAccion.
        Return New PlataformasElearningModiForm
    End Function
End Class
