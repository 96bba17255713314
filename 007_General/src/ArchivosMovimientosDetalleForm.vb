''' <summary>
''' The files whose path a move of files (IdArchivoMovimiento) changed.
''' </summary>
Public Class ArchivosMovimientosDetalleForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    Friend WithEvents uxToolStripGeneral As New ToolStrip With {.Name = "uxToolStripGeneral"}
    Friend WithEvents uxToolStripButtonBuscar As New ToolStripButton("Buscar") With {.Name = "uxToolStripButtonBuscar"}
    Friend WithEvents uxToolStripButtonSalir As New ToolStripButton("Salir") With {.Name = "uxToolStripButtonSalir"}
    Friend WithEvents uxgrd As New DataGridView With {.Name = "uxgrd", .Dock = DockStyle.Fill, .AllowUserToAddRows = False, .ReadOnly = True, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
    Friend WithEvents uxStatusStrip As New StatusStrip With {.Name = "uxStatusStrip"}

    ''' <summary>
    ''' CogeInformacionFiltros passes this as the only search filter, so set it before
    ''' PostInicializacion runs, because that searches at once.
    ''' </summary>
    Public Property IdArchivoMovimiento As Integer

    Public Sub New()
        Text = "Detalle del movimiento de archivos"
        Size = New Size(700, 450)
        uxToolStripGeneral.Items.AddRange(New ToolStripItem() {uxToolStripButtonBuscar, uxToolStripButtonSalir})
        ' Each pair is the bound column name, then its header; the RutaActual column is headed
        ' "Ruta anterior", so it shows the path before the move.
        For Each columna As String() In {({"Nombre", "Nombre"}), ({"Documento", "Documento"}), ({"RutaActual", "Ruta anterior"}), ({"RutaDestino", "Ruta destino"})}
            uxgrd.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "uxColumn" & columna(0), .HeaderText = columna(1), .DataPropertyName = columna(0), .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill})
        Next
        ' The grid goes first and so sits on top of the z-order; the fill-docked grid is laid out
        ' last and takes the space the tool strip and status strip leave.
        Controls.AddRange(New Control() {uxgrd, uxToolStripGeneral, uxStatusStrip})
        ToolStripStatusLabelRegistros = New ToolStripStatusLabel
        uxStatusStrip.Items.Add(ToolStripStatusLabelRegistros)
        GridPrincipal = uxgrd
        NombreIdRegistro = "IdArchivo"
        ProcSelect = "up_ArchivosMovimientosDetalle_Select"
        AbrirFormulariosModificacionConDobleClick = False
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        ' The handlers are kept in each button's Tag, not wired with Handles.
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
    End Sub

    Public Overrides Sub PostInicializacion()
        Busqueda()
    End Sub

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
        ' cadenaFiltrado is left unchanged; only the move id reaches the procedure.
        parametros.Add("@IdArchivoMovimiento", IdArchivoMovimiento)
    End Sub
End Class
