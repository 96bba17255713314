''' <summary>
''' A search form that lists records through a select procedure chosen by the selected owner type in
''' the type combo. Each toolbar button carries its action handler in its Tag. The New, Modify and
''' View actions open a PlataformasElearningInstanciasUsuariosModiForm. Changing the combo swaps the
''' procedure, including on a query thread that already exists. The filter, load and custom-delete
''' hooks do nothing.
''' </summary>
Public Class PlataformasElearningInstanciasUsuariosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20


    Private _IdTipoPropietario As Integer

    Public Property IdTipoPropietario() As Integer
        Get
            Return Me._IdTipoPropietario
        End Get
        Set(ByVal value As Integer)
            Me._IdTipoPropietario = value
        End Set
    End Property

    Public Overrides Sub PreInicializacion()
        ' Only a positive id preselects the combo, so the default of zero leaves the combo
        ' untouched.
        If Me.IdTipoPropietario > 0 Then
            uxcmbTipo.Valor = Me.IdTipoPropietario
        End If
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        ' These are assigned after the base call, so they replace any Tag the base gave these
        ' buttons.
        Me.uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        Me.uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        Me.uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        Me.uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)

    End Sub

    ''' <summary>
    ''' One id configures attached files and the other printed reports, while the parameterless
    ''' constructor switches both modules off.
    ''' </summary>
    Public Sub New(ByVal IdTipoPropietarioArchivos As Integer, ByVal IdOrigenImpresionInformes As Integer)
        InitializeComponent()

        Me.InformacionArchivos.IdTipoPropietario = IdTipoPropietarioArchivos
        Me.InformacionInformes.IdOrigenImpresion = IdOrigenImpresionInformes
    End Sub

    '<masterdetail> es necesario para el standar de masterdetails, para que no de error al buscar el proc de insercion/modificacion/borrado cuando se crea un nuevo formulario de acciones
    Public Sub New()
        InitializeComponent()

        Me.InformacionArchivos.ModuloArchivosActivo = False
        Me.InformacionInformes.ModuloInformesActivo = False
    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        Dim formulario As PlataformasElearningInstanciasUsuariosModiForm
        ' A new edit form is built for every action, since tipoAccion is not inspected.
        formulario = New PlataformasElearningInstanciasUsuariosModiForm()
        Return formulario

    End Function

    ''' <summary>
    ''' Adds no parameters and leaves cadenaFiltrado as received.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
    End Sub

    ''' <summary>
    ''' Loads no record and always returns Nothing.
    ''' </summary>
    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()
    End Sub

    ''' <summary>
    ''' Deletion is never blocked.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
    End Sub

    Private Sub uxfltTipoPropietario_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbTipo.SelectedValueChanged
        Dim drTiposAnexo As DataRow

        drTiposAnexo = Recursos.Comun.ControlUX.CogeRegistroActual(Me.uxcmbTipo.ComboBox)
        ' The combo's blank row is no owner type: the list keeps its procedure.
        If drTiposAnexo Is Nothing Then Exit Sub

        ' The procedure name is read from the selected row's ProcedimientoSelect column, with
        ' nulls converted to text.
        Me.ProcSelect = Recursos.Comun.Datos.CogeTextoSinNulos(drTiposAnexo("ProcedimientoSelect"))
        ' A query thread that was already created holds its own procedure name, so it must be
        ' updated as well.
        If Me.myThreadConsulta IsNot Nothing Then
            Me.myThreadConsulta.NombreProcedimiento = Me.ProcSelect
        End If

    End Sub
End Class
