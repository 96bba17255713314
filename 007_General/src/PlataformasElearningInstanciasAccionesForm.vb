' Lists the e-learning platform instances that belong to one training action and owner type. The
' constructor stores the action id and owner type and sets up where the action filter combo gets
' its data. PostInicializacion then sets both filters to those stored values and runs the first
' search. The edit form is built from the same two values, so every record opened from this list
' stays tied to that action and owner type.
Imports Recursos.Comun
Imports Recursos.Comun.Validaciones
Imports Recursos.Configuracion
Imports Recursos.Comun.Documentos
Imports Recursos.Comun.ControlUX
Imports System.Windows.Forms
Imports Recursos

Public Class PlataformasElearningInstanciasAccionesForm

    ''' <summary>
    ''' Set once in the constructor and never changed afterwards; both the filters and the edit form
    ''' rely on it.
    ''' </summary>
    Private IdAccionFormativa As Integer
    Private TipoPropietario As General.PlataformasElearning.TiposPropietarios

#Region "Inicialización"

    Public Overrides Sub PreInicializacion()

    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        ' Each toolbar button's handler is stored in its Tag, and this is done after the base
        ' class setup has run.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)

    End Sub


    Public Overrides Sub PostInicializacion()
        ' The action filter is checked, set to the constructor's id and then disabled, so the user
        ' cannot widen the search to other actions.
        PonerValor(Me.IdAccionFormativa, Me.uxfltAccionFormativa.ComboBox)
        Me.uxfltAccionFormativa.Checked = True
        Me.uxfltAccionFormativa.ComboBox.SelectedValue = Me.IdAccionFormativa
        Me.uxfltAccionFormativa.Enabled = False

        ' The owner type filter is still checked and applied, but it is hidden because its value
        ' is fixed by the caller.
        Me.uxfltcmbIdTipoPropietario.Checked = True
        Me.uxfltcmbIdTipoPropietario.ComboBox.SelectedValue = Me.TipoPropietario
        Me.uxfltcmbIdTipoPropietario.Visible = False
        ' The search runs only after both filters have their values, so the first load is already
        ' restricted.
        Me.Busqueda()
    End Sub

    Public Sub New(ByVal IdAccionFormativa As Integer, _
                   ByVal TipoPropietario As General.PlataformasElearning.TiposPropietarios, _
                   ByVal AccionesFormativasProcSelec As String, _
                   ByVal AccionesFormativasCampoValor As String, _
                   ByVal AccionesFormativasCampoMostrar As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Add cualquier inicialización después de la llamada a InitializeComponent().
        Me.IdAccionFormativa = IdAccionFormativa
        Me.TipoPropietario = TipoPropietario

        ' The combo's query and its display and value fields come from the caller, and they are
        ' set here before PostInicializacion selects a value.
        Me.uxfltAccionFormativa.ProcSelect = AccionesFormativasProcSelec
        Me.uxfltAccionFormativa.MiembroMostrar = AccionesFormativasCampoMostrar
        Me.uxfltAccionFormativa.MiembroValor = AccionesFormativasCampoValor
    End Sub

    ''' <summary>
    ''' tipoAccion is ignored, so new, view and modify all open the same form type with this list's
    ''' id and owner type.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        Dim galvaraFormModi As PlataformasElearningInstanciasAccionesModiForm

        'Call to create a galvaraFormModi.
        galvaraFormModi = New PlataformasElearningInstanciasAccionesModiForm(Me.IdAccionFormativa, _
                                                                            Me.TipoPropietario)
        Return galvaraFormModi
    End Function

#End Region '*** Inicialización

#Region "Filtrado"

    ''' <summary>
    ''' No extra parameters or filter text are added here, so filtering depends only on the filter
    ''' controls.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
    End Sub

#End Region '*** Filtrado

#Region "Mantenimiento de Datos"

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()
    End Sub

    ''' <summary>
    ''' Always returns True, so this method never blocks a deletion, and EliminarPersonalizado adds
    ''' no extra steps.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
    End Sub

#End Region '*** Mantenimiento de Datos

End Class
