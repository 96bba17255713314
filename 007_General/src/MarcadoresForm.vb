' Lists the markers of one marker type and opens the edit form for them. The three properties
' (marker type, owner type, icon name) are read in PreInicializacion and CogeFormularioAccion.
' PreInicializacion uses the type's name to label the window and the name column, and locks the
' owner-type filter. The grid query is restricted to the marker type and the global identity.
' Deletion is refused while the selected marker still has values.
Imports Recursos
Imports Recursos.Formularios

Public Class MarcadoresForm

#Region "Declaraciones"

    Private _IdTipoMarcador As Integer
    Public Property IdTipoMarcador() As Integer
        Get
            Return _IdTipoMarcador
        End Get
        Set(ByVal value As Integer)
            _IdTipoMarcador = value
        End Set
    End Property

    Private _IdTipoPropietario As Integer
    Public Property IdTipoPropietario() As Integer
        Get
            Return _IdTipoPropietario
        End Get
        Set(ByVal value As Integer)
            _IdTipoPropietario = value
        End Set
    End Property

    Private _NombreIconoFormulario As String
    Public Property NombreIconoFormulario() As String
        Get
            Return _NombreIconoFormulario
        End Get
        Set(ByVal value As String)
            _NombreIconoFormulario = value
        End Set
    End Property

#End Region

#Region "Inicializacion"

    Public Overrides Sub PreInicializacion()
        Try
            ' If no type row is found, the title, icon tag and column header stay as they were,
            ' but the owner filter below is still set.
            Dim drTipoMarcador As DataRow = Comun.Datos.SelectRegistro("up_mc_TipoMarcador_Select", "@IdTipoMarcador", IdTipoMarcador)
            If Not drTipoMarcador Is Nothing Then
                Dim nombreTipoMarcador As String = drTipoMarcador("Nombre").ToString
                ' The plural is made by appending "s": a type named "Etiqueta" gives "Tipos de
                ' Etiquetas".
                Me.Text = "Tipos de " & nombreTipoMarcador & "s"
                Me.Tag = NombreIconoFormulario
                Me.uxColumnNombre.HeaderText = "Nombre del " & nombreTipoMarcador
            End If
            Me.uxfltTipoPropietario.Valor = IdTipoPropietario
            ' The filter is fixed to the owner type the caller supplied, so the user cannot widen
            ' the list.
            Me.uxfltTipoPropietario.Enabled = False
        Catch ex As Exception
            ' Errors are logged and not rethrown, so the form carries on with whatever was set
            ' before the failure.
            Comun.ControlErrores.Log(ex, Me, True, "[PreInicializacion]")
        End Try
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        'Configuracion de los botones de acciones
        Me.uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        Me.uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        Me.uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        Me.uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Comun.ControlUX.TipoAccionEstandarFormulario) As Comun.ControlUX.GalvaraFormModi20
        ' The same edit form type is returned for every tipoAccion, and it carries this form's
        ' three settings.
        Dim f As New MarcadoresModiForm
        f.IdTipoMarcador = IdTipoMarcador
        f.IdTipoPropietario = IdTipoPropietario
        f.NombreIconoFormulario = NombreIconoFormulario
        Return f
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
        ' These two parameters narrow the list to this marker type and the current global
        ' identity.
        parametros.Add("@IdTipoMarcador", Me.IdTipoMarcador)
        parametros.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        Dim entrar As Boolean
        Try
            entrar = True
            Dim dr As DataRow = Comun.ControlUX.CogeRegistroActual(Me.uxgrd)

            ' With no selected row, the method returns True.
            If Not dr Is Nothing Then

                Dim existeValorMarcador As DataRow
                ' Any returned row means the marker has at least one value.
                existeValorMarcador = Comun.Datos.SelectRegistro("up_mc_MarcadorValor_Select", "@IdMarcador", dr("IdMarcador"))

                If Not existeValorMarcador Is Nothing Then
                    MessageBox.Show("No se puede borrar el registro porque tiene valores asociados, borre primero sus valores.", "Eliminar", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    entrar = False
                End If
            End If
        Catch ex As Exception
            ' A failed check counts as a refusal, so an error never lets a deletion through.
            entrar = False
            Comun.ControlErrores.Log(ex, Me, True, "[ComprobacionEliminar]")
        End Try
        Return entrar
    End Function

#End Region
End Class
