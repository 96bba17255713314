' Lists unit-of-measure conversions. When IdUnidadMedida is set to a positive value before
' PreInicializacion runs, the form loads that unit through up_UnidadesMedida_Select, fixes and
' locks the initial-unit name filter to its Nombre, and calls Busqueda. CogeInformacionFiltros
' passes the same id as @IdUnidadMedidaInicial. Toolbar buttons carry their handlers in Tag, and
' every action opens a ConversionesModiForm.
Imports System.Data.SqlClient
Imports Recursos.Comun.Datos


Public Class ConversionesForm
#Region "Campos privados"
    Private myDataTableUnidadMedida As DataTable
    ''' <summary>
    ''' Values of zero or less mean no preset unit, and both PreInicializacion and
    ''' CogeInformacionFiltros then skip their work.
    ''' </summary>
    Private iIdUnidadMedida As Integer
#End Region
#Region "Propiedades Públicas"

    Public Property IdUnidadMedida() As Integer
        Get
            Return iIdUnidadMedida
        End Get
        Set(ByVal value As Integer)
            iIdUnidadMedida = value
        End Set
    End Property
#End Region
#Region "Métodos Protegidos"
    Public Overrides Sub PreInicializacion()
        If iIdUnidadMedida > 0 Then
            Me.Cursor = Cursors.WaitCursor

            myDataTableUnidadMedida = Recursos.Comun.Datos.Select("up_UnidadesMedida_Select", "@IdUnidadMedida", CStr(IdUnidadMedida))

            ' If no row matches the id, the filter stays editable and no search runs.
            If myDataTableUnidadMedida.Rows.Count > 0 Then
                uxfltNombreUnidadMedidaInicial.Checked = True
                Recursos.Comun.ControlUX.PonerValor(CStr(myDataTableUnidadMedida.Rows(0).Item("Nombre")), uxfltNombreUnidadMedidaInicial.TextBox)
                ' Disabling the filter keeps the user from changing the preset unit.
                uxfltNombreUnidadMedidaInicial.Enabled = False
                Busqueda()
            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub


    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.IntecoFormModi20
        ' The tipoAccion argument is ignored, so every action gets the same form type.
        Dim frmAccion As New ConversionesModiForm
        Return frmAccion
    End Function


    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
        If iIdUnidadMedida > 0 Then
            ' With no positive id, no parameter is added and the list is not narrowed by unit.
            parametros.Add("@IdUnidadMedidaInicial", CStr(IdUnidadMedida))
        End If
    End Sub
#End Region
#Region "Métodos Públicos"
#End Region
#Region "Métodos Privados"
#End Region

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()
    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        ' Deletion is never blocked at this check.
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub
End Class
