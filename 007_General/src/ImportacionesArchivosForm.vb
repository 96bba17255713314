' Configures a file-import form bound to one owner type. Before initialization it removes the new,
' modify, view and delete toolbar buttons. After initialization it passes the owner type to
' InformacionArchivos and, when an import type is set, preselects that filter and runs a search.
' The owner type is also added as a parameter to every filter query, so both properties must be
' assigned before initialization runs.
Imports Recursos.Comun

Public Class ImportacionesArchivosForm

#Region "Propiedades"

    Public Property IdTipoPropietarioArchivos As Integer
    Public Property IdTipoImportacionArchivo As Integer

#End Region


#Region "Sobrecargas de: GalvaraForm"

    Public Overrides Sub PreInicializacion()
        Try
            ' Any exception while removing buttons is logged rather than propagated.
            ControlUX.EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonNuevo)
            ControlUX.EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonModificar)
            ControlUX.EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonVer)
            ControlUX.EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonEliminar)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        ' Handlers are stored in each button's Tag after the base setup, including those for
        ' buttons removed in PreInicializacion.
        Me.uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        Me.uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        Me.uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        Me.uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)

        Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)

        Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub
    Public Overrides Sub PostInicializacion()
        Try

            ' Comparing an Integer with Nothing tests for 0; the thrown exception is caught below
            ' and logged.
            If Me.IdTipoPropietarioArchivos = Nothing Then
                Throw New Exception("La propiedad IdTipoPropietarioArchivos tiene un valor 0. El formulario se cerrará.")
            End If

            Me.InformacionArchivos.IdTipoPropietario = Me.IdTipoPropietarioArchivos

            'What: Carga los filtros asociados
            If Me.IdTipoImportacionArchivo Then
                ' Reached only for a nonzero IdTipoImportacionArchivo, since the Integer converts
                ' to True for any value but 0; e.g. 3 preselects type 3 in the filter combo and
                ' searches at once.
                Me.uxfltIdTipoImportacionArchivo.Checked = True
                ControlUX.PonerValor(Me.IdTipoImportacionArchivo, Me.uxfltIdTipoImportacionArchivo.ComboBox)
                Busqueda()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overloads Overrides Function CogeFormularioAccion(ByVal tipoAccion As ControlUX.TipoAccionEstandarFormulario) As ControlUX.GalvaraFormModi20
        ' A new GalvaraFormModi20 is returned whatever tipoAccion is.
        Return New ControlUX.GalvaraFormModi20()
    End Function

    Public Overloads Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
        Try
            ' cadenaFiltrado is left unchanged; only this parameter is added.
            parametros.Add("@IdTipoPropietarioArchivos", Me.IdTipoPropietarioArchivos)

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        ' No per-record loading: Nothing is returned for any id.
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()
    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
    End Sub


#End Region

End Class
