' Lists the instances of one course in a search form whose course and owner-type filters are fixed
' by constructor arguments. The constructor stores both values and sets up where the course combo
' gets its data. PostInicializacion then selects both values, locks or hides those filters and
' runs the first search. The edit form returned for any action receives the same course and owner
' type.
Imports Recursos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Tipos
Imports Recursos.Comun

Public Class PlataformasElearningInstanciasCursosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20


#Region " Variables "

    Private IdCurso As Integer
    Private TipoPropietario As PlataformasElearning.TiposPropietarios

#End Region


    Public Overrides Sub PreInicializacion()
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        ' Each toolbar button keeps its handler in Tag; the base call runs first, so these
        ' assignments replace any Tag it set.
        uxToolStripButtonNuevo.Tag = New System.EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New System.EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New System.EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New System.EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New System.EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New System.EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New System.EventHandler(AddressOf Buscar)
    End Sub

    Public Overrides Sub PostInicializacion()
        PonerValor(IdCurso, uxfltCurso.ComboBox)
        uxfltCurso.Checked = True
        ' The course filter is checked and disabled so the listing stays bound to this single
        ' course.
        uxfltCurso.ComboBox.SelectedValue = IdCurso
        uxfltCurso.Enabled = False

        ' The owner-type filter is applied but hidden, so every search restricts by
        ' TipoPropietario without the user seeing it.
        uxfltcmbIdTipoPropietario.Checked = True
        uxfltcmbIdTipoPropietario.ComboBox.SelectedValue = TipoPropietario
        uxfltcmbIdTipoPropietario.Visible = False
        ' Busqueda runs only after both filters hold their values.
        Busqueda()
    End Sub

    Public Sub New(ByVal IdCurso As Integer, ByVal TipoPropietario As PlataformasElearning.TiposPropietarios, _
        ByVal CursosProcSelec As String, ByVal CursosCampoValor As String, ByVal CursosCampoMostrar As String)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.IdCurso = IdCurso
        Me.TipoPropietario = TipoPropietario
        ' The course combo's source is set here so it is ready before PostInicializacion selects
        ' IdCurso in it.
        uxfltCurso.ProcSelect = CursosProcSelec
        uxfltCurso.MiembroMostrar = CursosCampoMostrar
        uxfltCurso.MiembroValor = CursosCampoValor

    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        ' tipoAccion is ignored; every action gets a new edit form built with the same course and
        ' owner type.
        Return New PlataformasElearningInstanciasCursosModiForm(IdCurso, TipoPropietario)
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()
    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        ' This check never blocks a deletion.
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
    End Sub
End Class
