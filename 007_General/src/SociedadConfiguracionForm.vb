Imports Recursos.Comun
Imports Recursos.Comun.ControlUX

''' <summary>
''' The configuration values of one company (up_SociedadesConfiguracion_Sociedades_*): a list
''' screen made in code, with SociedadConfiguracionModiForm to add and change them.
''' </summary>
Public Class SociedadConfiguracionForm
    Inherits GalvaraFormBusqueda20

    ''' <summary>
    ''' The buttons are added in the constructor with names built from their captions, and
    ''' EstablecerManejadoresAcciones finds them by those names.
    ''' </summary>
    Friend WithEvents uxToolStripGeneral As New ToolStrip With {.Name = "uxToolStripGeneral"}
    Friend WithEvents uxbtnBuscar As New Button With {.Name = "uxbtnBuscar", .Text = "Buscar", .Dock = DockStyle.Top}
    Friend WithEvents uxgrd As New DataGridView With {.Name = "uxgrd", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
    Friend WithEvents uxStatusStrip As New StatusStrip With {.Name = "uxStatusStrip"}

    ''' <summary>The company whose values are listed.</summary>
    Public Property IdSociedad As Integer

    ''' <summary>
    ''' The screen is built entirely in code here. NombreIdRegistro matches the DataPropertyName of
    ''' the hidden first grid column, so the record id is taken from a bound column the user never
    ''' sees.
    ''' </summary>
    Public Sub New()
        Text = "Configuración de la sociedad"
        Size = New Size(640, 420)
        NombreId = "@IdSociedadConfiguracionSociedad"
        NombreIdRegistro = "IdSociedadConfiguracionSociedad"
        ProcSelect = "up_SociedadesConfiguracion_Sociedades_Select"
        ProcDelete = "up_SociedadesConfiguracion_Sociedades_Delete"
        ' Each pair is a bound field and its header, and an empty header hides the column. For
        ' example, {"Descripcion", "Descripción"} gives a visible column uxColumnDescripcion,
        ' while the id pair gives an invisible one.
        For Each columna As String() In {({"IdSociedadConfiguracionSociedad", ""}), ({"Descripcion", "Descripción"}), ({"Valor", "Valor"})}
            uxgrd.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "uxColumn" & columna(0), .DataPropertyName = columna(0), .HeaderText = columna(1), .Visible = columna(1) <> String.Empty, .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill})
        Next
        For Each nombre As String In {"Nuevo", "Ver", "Modificar", "Eliminar", "Salir"}
            ' The name "uxToolStripButton" & nombre must stay in step with the keys in
            ' EstablecerManejadoresAcciones. A key with no item gives Nothing there, and setting
            ' its Tag then throws.
            uxToolStripGeneral.Items.Add(New ToolStripButton(nombre) With {.Name = "uxToolStripButton" & nombre})
        Next
        ' The two labels are read back by index below, so the filter label must be added first and
        ' the record-count label second.
        uxStatusStrip.Items.Add(New ToolStripStatusLabel With {.Name = "uxToolStripStatusLabelFiltro"})
        uxStatusStrip.Items.Add(New ToolStripStatusLabel With {.Name = "uxToolStripStatusLabelRegistros"})
        ' WinForms docks controls from the end of the z-order, so the grid at index 0 is docked
        ' last and fills the space left between the top strip, the button and the status strip.
        Controls.AddRange(New Control() {uxgrd, uxbtnBuscar, uxToolStripGeneral, uxStatusStrip})
        GridPrincipal = uxgrd
        BotonBuscar = uxbtnBuscar
        ToolStripStatusLabelFiltro = CType(uxStatusStrip.Items(0), ToolStripStatusLabel)
        ToolStripStatusLabelRegistros = CType(uxStatusStrip.Items(1), ToolStripStatusLabel)
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        ' Each handler is stored in its button's Tag after the base call, so it replaces anything
        ' the base put there.
        uxToolStripGeneral.Items("uxToolStripButtonNuevo").Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripGeneral.Items("uxToolStripButtonVer").Tag = New EventHandler(AddressOf Ver)
        uxToolStripGeneral.Items("uxToolStripButtonModificar").Tag = New EventHandler(AddressOf Modificar)
        uxToolStripGeneral.Items("uxToolStripButtonEliminar").Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripGeneral.Items("uxToolStripButtonSalir").Tag = New EventHandler(AddressOf Salir)
    End Sub

    Public Overrides Sub PostInicializacion()
        ' The list is searched as soon as the form has initialised.
        Busqueda()
    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        ' Every action type gets the same edit form, and it carries this list's IdSociedad.
        Return New SociedadConfiguracionModiForm With {.IdSociedad = IdSociedad}
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)
        ' The company is the only filter and cadenaFiltrado is left unchanged. If IdSociedad is
        ' never set, its Integer default of 0 is sent.
        parametros.Add("@IdSociedad", IdSociedad)
    End Sub
End Class
