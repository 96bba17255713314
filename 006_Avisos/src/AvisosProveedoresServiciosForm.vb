' Lists service providers for notices, optionally tied to one send type. A caller sets IdTipoEnvio
' before initialisation, and PreInicializacion then fixes the send-type filter to that value.
' Toolbar buttons carry their handlers in their Tag properties. Every action opens a new
' AvisosProveedoresServiciosModiForm, and the filter, load and delete hooks add no behaviour of
' their own.
Imports System.Windows.Forms
Imports Recursos
Imports Recursos.TextBoxI
Imports Recursos.Comun.Datos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports System.Data.SqlClient

Public Class AvisosProveedoresServiciosForm

#Region "Constructor"


    ''' <summary>
    ''' Zero means no send type is fixed.
    ''' </summary>
    Private iIdTipoEnvio As Integer
    ''' <summary>
    ''' Tipo de envío al que está ligado este proveedor de servicios
    ''' </summary>
    Public Property IdTipoEnvio() As Integer
        Get
            Return iIdTipoEnvio
        End Get
        Set(ByVal value As Integer)
            iIdTipoEnvio = value
        End Set
    End Property


#End Region

#Region "Inicialización"

    Private bDesdeCodigo As Boolean

    Public Overrides Sub PreInicializacion()
        Try
            bDesdeCodigo = Debugger.IsAttached
            ' For example, IdTipoEnvio = 3 checks the filter, sets it to 3 and disables it so the
            ' user can't change it. Zero leaves the filter as it is.
            If iIdTipoEnvio <> 0 Then
                uxfltIdTipoEnvio.Checked = True
                uxfltIdTipoEnvio.Valor = iIdTipoEnvio
                uxfltIdTipoEnvio.Enabled = False
            End If
        Catch ex As Exception
            ' Errors are logged and not rethrown, so initialisation carries on.
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        ' The base setup runs first, then each button's Tag receives its handler.
        MyBase.EstablecerManejadoresAcciones()
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)

    End Sub

#End Region

#Region "Creación explicita del formulario de modificar para incluir el nuevo proveedor web de envío"
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20

        ' A fresh instance is built on every call, whatever tipoAccion is.
        Dim AvisosProveedoresServiciosModiForm As New Avisos.AvisosProveedoresServiciosModiForm

        Return AvisosProveedoresServiciosModiForm
    End Function
#End Region


    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)


    End Sub
    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function


    Public Overrides Sub DespuesCargarDatos()

    End Sub


    Public Overrides Function ComprobacionEliminar() As Boolean
        ' Deletion is always allowed. EliminarPersonalizado then does nothing with the id.
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub

End Class
