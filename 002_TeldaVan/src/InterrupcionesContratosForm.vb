''' <summary>
''' Lists interruptions for contracts by filling in the hooks of its base form. If IdContrato is
''' set, initialization enables the contract filter with that value and runs a search at once.
''' Toolbar buttons are bound to their actions through their Tag property. The data-loading, filter
''' and deletion hooks do no work of their own.
''' </summary>
Public Class InterrupcionesContratosForm

#Region "Propiedades"
    Dim iIdContrato As Int32
    ''' <summary>
    ''' PreInicializacion reads this value to decide whether to open already filtered by contract.
    ''' </summary>
    Public Property IdContrato() As Int32
        Get
            Return _IdContrato
        End Get
        Set(ByVal Value As Int32)
            _IdContrato = Value
        End Set
    End Property
    Private _IdContrato As Int32

#End Region


#Region "Inicializacion"

    Sub New()
        InitializeComponent()
    End Sub


#End Region

#Region "Funciones de GalvaraFormsarea"
    Public Overrides Sub PreInicializacion()
        If Not Recursos.Comun.Datos.IsNullOrNothing(IdContrato) Then
            uxfltContrato.Checked = True
            uxfltContrato.Valor = IdContrato
            Busqueda()
        End If
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        ' Each button's Tag holds the handler for its action, added after the base class has done
        ' its own setup.
        Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        ' Every action type gets the same new, plain base form, because tipoAccion is never
        ' examined.
        Dim formMantenimiento As New Recursos.Comun.ControlUX.GalvaraFormModi20

        Return formMantenimiento
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        ' Returns Nothing for any id, so no record is loaded here.
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub


    Public Overrides Function ComprobacionEliminar() As Boolean
        ' Deletion is never blocked by a check.
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Int32)

    End Sub

#End Region

End Class
