' Drives a list form through overrides of its base class, with every action form being an
' AcuerdosModiForm. Toolbar buttons get their handlers through their Tag property. Filtering, data
' loading and custom deletion do nothing, and the deletion check always passes. The advisory
' filter button builds its entity picker on each click.
Imports Recursos
Imports Recursos.Comun
Imports RecursosCF
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Public Class AcuerdosForm

    Public Overrides Sub PreInicializacion()
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        ' Each handler is stored in the button's Tag instead of being subscribed to its Click
        ' event.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Comun.ControlUX.TipoAccionEstandarFormulario) As Comun.ControlUX.IntecoFormModi20
        ' A new AcuerdosModiForm is returned on every call, whatever tipoAccion is.
        Dim Resultado As New AcuerdosModiForm
        Return Resultado
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)
    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        ' Returns Nothing for any id.
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()
    End Sub

    Private Sub uxfltAsesoria_ClickBoton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltAsesoria.ClickBoton
        Try
            ' A fresh picker is configured for Asesorias entities and linked to the filter control
            ' each time the button is clicked.
            Dim HijoNuevo As New EntidadesForm
            HijoNuevo.Text = "Asesorias"
            HijoNuevo.Tag = "Proveedor16"
            HijoNuevo.TipoDefinicion = RecursosCF.ComunCF.Datos.TipoDefinicion.EntidadesImpac
            HijoNuevo.Tipo = RecursosCF.ComunCF.Datos.TipoEntidad.Asesorias
            uxfltAsesoria.ControlEnlazado = HijoNuevo
        Catch ex As Exception
            ' Errors are logged with this form and the method name instead of being rethrown.
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxfltAsesoria_ClickBoton]")
        End Try
    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        ' Deletion is never blocked by this check.
        Return True
    End Function

    ''' <summary>
    ''' No custom deletion step runs for any id.
    ''' </summary>
    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
    End Sub

End Class
