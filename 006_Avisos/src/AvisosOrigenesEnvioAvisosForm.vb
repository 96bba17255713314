' A search form for the send origins of notices, built on a base search form and given one handler
' per toolbar button through that button's Tag. When IdAviso is set to a nonzero value before
' PostInicializacion runs, the form looks up that notice, fixes the notice filter to it and runs a
' search straight away. CogeFormularioAccion passes the same notice id to each maintenance form it
' creates. The notice filter and the send origin filter each link a new lookup form when their
' button is clicked.
Imports Recursos.Comun

Public Class AvisosOrigenesEnvioAvisosForm

#Region " Variables generales "

    ''' <summary>
    ''' Zero means no notice is preset. Any other value pre-filters the search and is handed to the
    ''' maintenance forms.
    ''' </summary>
    Private iIdAviso As Integer

#End Region

#Region " Propiedades "

    Public Property IdAviso() As Integer
        Get
            Return iIdAviso
        End Get
        Set(ByVal Value As Integer)
            iIdAviso = Value
        End Set
    End Property

#End Region

#Region " GalvaraFormBusqueda "

    'Preinicialización
    'Aquí se asigna el valor a los atributos
    Public Overrides Sub PreInicializacion()

    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()

        MyBase.EstablecerManejadoresAcciones()

        ' These run after the base call, so they replace any Tag it set on the same buttons.
        Me.uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Me.Nuevo)
        Me.uxToolStripButtonVer.Tag = New EventHandler(AddressOf Me.Ver)
        Me.uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Me.Modificar)
        Me.uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Me.Eliminar)
        Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Me.Salir)

        ' Especificos del formulario
        Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Me.Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Me.Buscar)

    End Sub

    'Postinicialización
    'Se puede hacer para que el formulario adopte el estado que tenía en ejecuciones anteriores
    'También se puede utilizar como inicialización del formulario y no cargarlo en la preinicialización
    Public Overrides Sub PostInicializacion()
        Try

            uxfltIdAviso.CargaDatos()

            If iIdAviso <> 0 Then

                ' Example: with IdAviso = 5 the procedure gets @IdAviso = 5. If no row comes back,
                ' the filter is left as it is and no search runs.
                Dim drwAvisos As DataRow = Datos.SelectRegistro("up_av_Avisos_Select", "@IdAviso", iIdAviso)

                If Not drwAvisos Is Nothing Then
                    uxfltIdAviso.Checked = True
                    uxfltIdAviso.Valor = CInt(drwAvisos("IdAviso"))
                    uxfltIdAviso.TextoTextBox = CStr(drwAvisos("Nombre"))
                    ' Disabled so the preset notice cannot be changed on this form.
                    uxfltIdAviso.Enabled = False
                    Busqueda()
                End If

            End If

        Catch ex As Exception
            ' Errors are logged against this form and not rethrown.
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    'La implementación incluirá el formulario mantenimiento con el cual se ha de trabajar en los diferentes modos
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As ControlUX.TipoAccionEstandarFormulario) As ControlUX.GalvaraFormModi20

        Dim frmAvisosMasiva As New AvisosOrigenesEnvioAvisosModiForm

        Try

            ' Only a nonzero id is copied. Otherwise the maintenance form keeps its own IdAviso.
            If iIdAviso <> 0 Then frmAvisosMasiva.IdAviso = iIdAviso

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

        Return frmAvisosMasiva

    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object

        Return Nothing

    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub

    'Se ha de llamar antes de eliminar
    Public Overrides Function ComprobacionEliminar() As Boolean

        ' This check never blocks a deletion.
        Return True

    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
    End Sub

#End Region

    Private Sub uxfltIdAviso_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltIdAviso.ClickBoton
        Dim frmAvisos As New AvisosForm

        Try
            ' Each click creates a new AvisosForm and links it to the filter.
            uxfltIdAviso.ControlEnlazado = frmAvisos
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Private Sub uxfltIdOrigenEnvio_ClickBoton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltIdOrigenEnvio.ClickBoton
        Dim frmOrigenesEnvios As New AvisosOrigenesEnvioForm

        Try
            uxfltIdOrigenEnvio.ControlEnlazado = frmOrigenesEnvios
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
End Class
