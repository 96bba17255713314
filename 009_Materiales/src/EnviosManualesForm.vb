' Provides a search form whose toolbar actions open an EnviosManualesModiForm. A caller can preset
' a training contract through IdContratoFormacion and CodigoContratoFormacion before the form
' initializes. PostInicializacion then fixes the contract filter to that contract and runs a
' search at once. The same contract values are passed to every edit form that CogeFormularioAccion
' creates.
Imports Recursos
Imports Recursos.Comun.Forms
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports Recursos.Galvara.Aplicacion
Imports TeldaVan

Public Class EnviosManualesForm
    Inherits GalvaraFormBusqueda20

#Region "So"

    ''' <summary>Identificador del contrato de formación inicicalmente seleccionado</summary>
    Public Property IdContratoFormacion As Integer = 0

    ''' <summary>Codigo del contrato de formación inicicalmente seleccionado</summary>
    Public Property CodigoContratoFormacion As String = String.Empty

#End Region

    Public Overrides Sub PreInicializacion()

    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()

        MyBase.EstablecerManejadoresAcciones()

        ' Each toolbar button stores its handler in its Tag as an EventHandler delegate, assigned
        ' after the base call.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)

    End Sub

    Public Overrides Sub PostInicializacion()
        MyBase.PostInicializacion()

        ' Both values must be set. With Id 5 but an empty code, nothing is preset and no search
        ' runs. Disabling the control and its checkbox keeps the user from clearing the preset
        ' contract.
        If IdContratoFormacion <> 0 And CodigoContratoFormacion <> String.Empty Then
            uxfltContratoFormacion.Checked = True
            uxfltContratoFormacion.TextoTextBox = CodigoContratoFormacion
            uxfltContratoFormacion.Valor = IdContratoFormacion
            uxfltContratoFormacion.Enabled = False
            uxfltContratoFormacion.CheckBox.Enabled = False
            Busqueda()
        End If

    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As Comun.ControlUX.GalvaraFormModi20
        ' The same edit form type is built whatever tipoAccion is. It receives the preset
        ' contract, or 0 and an empty code when none was given.
        Dim form As New EnviosManualesModiForm()
        form.IdContratoFormacion = IdContratoFormacion
        form.CodigoContrato = CodigoContratoFormacion
        Return form
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function


    Public Overrides Sub DespuesCargarDatos()

    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        ' Deletion is allowed without any check.
        Return True
    End Function


    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub

    Private Sub uxfltContratoFormacion_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltContratoFormacion.ClickBoton
        ' Every button click assigns a new ContratosFormacionForm as the filter's linked control.
        uxfltContratoFormacion.ControlEnlazado = New TeldaVan.ContratosFormacionForm

    End Sub
End Class
