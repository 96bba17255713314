' Sets up a form that lists application manuals, removing the new, view, modify and delete toolbar
' buttons and, when a user is logged in, fixing the user filter to that user. Toolbar buttons are
' then bound to their handlers through their Tag properties. The abstract overrides do no
' form-specific work: no filters are added, no data is loaded, and the deletion check returns
' True.
Imports Recursos
Imports Recursos.Comun.ControlUX

Public Class ManualesAplicacionForm

#Region " Propiedades Formulario "
#End Region

#Region " Puesta en marcha e inicialización "

    Public Overrides Sub PreInicializacion()
        ' Compresión de botones que no tendrán acción en este CRUD
        Comun.ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonNuevo)
        Comun.ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonVer)
        Comun.ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonModificar)
        Comun.ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonEliminar)

        ' A nonzero user id locks the filter. The checkbox is disabled and left checked so it
        ' cannot be cleared, and the stored value is the identity id while the shown text is the
        ' user name.
        If Declaraciones.GLOBAL_IdUsuario <> 0 Then
            uxfltUsuario.CheckBox.Enabled = False
            uxfltUsuario.Checked = True
            uxfltUsuario.TextoTextBox = Declaraciones.GLOBAL_UsuarioNombre
            uxfltUsuario.Valor = Declaraciones.GLOBAL_IdIdentidad
        End If
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        ' These assignments run after the base setup, so they replace any handlers the base class
        ' put in the same Tags.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)

    End Sub

#End Region

#Region "Implementación de Funciones Abstractas"

    ''' <summary>
    ''' The action type is ignored, and a new blank form is returned on every call.
    ''' </summary>
    Overrides Function CogeFormularioAccion(ByVal tipoAccion As Comun.ControlUX.TipoAccionEstandarFormulario) As Comun.ControlUX.GalvaraFormModi20
        ' Declaración de variables
        Dim form As New Comun.ControlUX.GalvaraFormModi20
        ' Devuelve formulario
        Return form
    End Function

    Overrides Sub CogeInformacionFiltros(ByRef parametros As Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub

    ''' <summary>
    ''' Deletion is never blocked by this check.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean

        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub

#End Region

End Class
