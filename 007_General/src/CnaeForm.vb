Imports Recursos
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX

Public Class CnaeForm

#Region " Propiedades "

    ''' <summary>
    ''' Muestra los CNAE del año indicado
    ''' </summary>
    ''' <remarks></remarks>
    Private iIdAñoCnae As Integer
    ''' <summary>
    ''' Muestra los CNAE del año indicado
    ''' </summary>
    ''' <value>año del cnae</value>
    ''' <returns>código del año del cnae</returns>
    ''' <remarks>Esta propiedad se ha añadido con la única y exclusiva finalidad de que la ventana
    ''' se utilice a modo de libro</remarks>
    Public Property IdAñoCnae() As Integer
        Get
            Return iIdAñoCnae
        End Get
        Set(ByVal value As Integer)
            iIdAñoCnae = value
        End Set
    End Property

    ''' <summary>
    ''' Busca al cargar
    ''' </summary>
    ''' <remarks></remarks>
    Private bBuscarAlCargar As Boolean = False
    ''' <summary>
    ''' Busca al cargar
    ''' </summary>
    ''' <value>Buscar</value>
    ''' <returns>si o no</returns>
    ''' <remarks></remarks>
    Public Property BuscarAlCargar() As Boolean
        Get
            Return bBuscarAlCargar
        End Get
        Set(ByVal value As Boolean)
            bBuscarAlCargar = value
        End Set
    End Property

#End Region

#Region " Metodos "

    ''' <summary>
    ''' Carga cosillas...
    ''' </summary>
    ''' <remarks>Se hace en este método para evitar preocupaciones en el formulario derivado de Libro</remarks>
    Public Overrides Sub PreInicializacion()
        ' Zero means no fixed year. Any other value sets the year filter and locks it so the user
        ' cannot change it.
        If iIdAñoCnae <> 0 Then
            uxfltAñoCnae.Valor = iIdAñoCnae
            uxfltAñoCnae.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Se establecen los manejadores de acciones
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        ' Each button's Tag holds the delegate for its action. The base call runs first, so these
        ' assignments are the values left in Tag.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub

    ''' <summary>
    ''' Post-inicialización
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub PostInicializacion()
        ' The year filter is checked and disabled in the designer. The empty-table guard keeps the
        ' (0) index below from failing. Select with an empty filter returns every row sorted by
        ' IdCnaeAño descending, so (0) is the highest id: with ids 1, 2 and 3, year 3 is chosen.
        If iIdAñoCnae = 0 AndAlso uxfltAñoCnae.Checked AndAlso uxfltAñoCnae.ComboBox.DataSource IsNot Nothing AndAlso CType(uxfltAñoCnae.ComboBox.DataSource, Data.DataTable).Rows.Count > 0 Then
            'Se fuerza a que al cargar el año se seleccione el ultimo para que salgan los datos sin más
            'que sin esto no lo hace si es una ventana en pantalla completa
            PonerValor(CType(uxfltAñoCnae.ComboBox.DataSource, Data.DataTable).Select(String.Empty, " IdCnaeAño DESC")(0)("IdCnaeAño"), uxfltAñoCnae.ComboBox)
        End If

        ' The search runs after the year is set, so the first results are already filtered by it.
        If bBuscarAlCargar Then Busqueda()
    End Sub

    ''' <summary>
    ''' Devuelve el formulario modificación adecuado
    ''' </summary>
    ''' <param name="tipoAccion">Tipo de acción</param>
    ''' <returns>Formulario adecuada</returns>
    ''' <remarks></remarks>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        ' The same edit form is returned for every action type.
        Dim frmCnaeModi As New CnaeModiForm
        Return frmCnaeModi
    End Function

    ''' <summary>
    ''' Sobrecargando esta función podemos implementar el comportamiento deseado.
    ''' </summary>
    ''' <remarks>
    ''' En función de los controles añadidos al formulario, obtendremos los valores introducidos
    ''' por el usuario.
    ''' Los parámetros se comprueban y preparan automáticamente. También se comprueban
    ''' dentro del filtrado
    ''' </remarks>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As GestorParametros, ByRef cadenaFiltrado As String)
        'Se deja la rutina "by-Default"
    End Sub

    ''' <summary>
    ''' Carga datos personalizados
    ''' </summary>
    ''' <param name="id">Id</param>
    ''' <returns>datos</returns>
    ''' <remarks>devuleve Nothing to hacer default</remarks>
    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        ' Returning Nothing leaves loading to the default routine.
        Return Nothing
    End Function

    ''' <summary>
    ''' Limpia información o refresca después de cargar datos
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub DespuesCargarDatos()

    End Sub

    ''' <summary>
    ''' Establecego un valor por defecto para poder eliminar
    ''' </summary>
    ''' <returns>Siempre se confirma</returns>
    ''' <remarks></remarks>
    Public Overrides Function ComprobacionEliminar() As Boolean
        ' Deletion is never blocked by an extra check here.
        Return True
    End Function

    ''' <summary>
    ''' Eliminación por defecto
    ''' </summary>
    ''' <param name="id">código a quitar</param>
    ''' <remarks></remarks>
    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub

#End Region

#Region "Eventos controles"

    ''' <summary>
    ''' Recarga los grupos CNAE
    ''' </summary>
    ''' <param name="sender">Objeto llamador</param>
    ''' <param name="e">Argumentos del evento</param>
    ''' <remarks></remarks>
    Private Sub uxfltAñoCnae_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltAñoCnae.SelectedValueChanged
        'Este evento ya comprueba si se pone valor o se quita, por lo tanto no es necesario realizar más comprobación the chk y demás, Lo comprueba bien
        uxfltGrupoCnae.ParametrosSelect(0).Value = uxfltAñoCnae.Valor
        ' ParametrosSelect(0) is the @IdCnaeAño parameter added in the designer, so the group list
        ' reloads with the groups of the chosen year. Adding parameters before it would shift this
        ' index.
        uxfltGrupoCnae.CargaDatos()
    End Sub

#End Region

End Class
