' Shows a searchable grid of historical currency conversions, which can be pre-filtered to one
' currency. A caller sets IdMoneda before the form initialises. PostInicializacion then ticks the
' currency filter, selects that currency in the combo box and runs Busqueda, so the property must
' be set before that point to take effect.
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Constantes
Imports Recursos.Comun.Datos

Public Class MonedasHistoricoConversionesForm
    Inherits GalvaraFormBusqueda20

    ''' <summary>
    ''' Only a value above zero ticks the currency filter in PostInicializacion; zero or a negative
    ''' value leaves the grid unfiltered.
    ''' </summary>
    Private iIdMoneda As Integer
    Public Property IdMoneda() As Integer
        Get
            Return iIdMoneda
        End Get
        Set(ByVal value As Integer)
            iIdMoneda = value
        End Set
    End Property

#Region "Inicialización"

    Public Overrides Sub PreInicializacion()
        Me.uxgrd.RowHeadersWidth = 15
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()


        ' Each handler is stored in its toolbar button's Tag rather than being attached to a Click
        ' event.
        Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub

    Public Overrides Sub PostInicializacion()
        If iIdMoneda > 0 Then
            Me.uxfltMoneda.Checked = True
            PonerValor(iIdMoneda, Me.uxfltMoneda.ComboBox)
        End If


        Busqueda()

    End Sub

#End Region

#Region "Metodos auxiliares"

    ''' <summary>
    ''' Returns a new base GalvaraFormModi20 whatever tipoAccion is.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20

        Dim frm As New GalvaraFormModi20

        Return frm

    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object


    End Function

    Public Overrides Sub DespuesCargarDatos()


    End Sub

    ''' <summary>
    ''' The flag never changes, so this check lets every deletion go ahead.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Dim bPuedoEliminar As Boolean = True

        Return bPuedoEliminar
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub


#End Region


End Class
