Imports Recursos
Imports Recursos.DatosGenerales
Imports Recursos.Comun.ControlUX
Public Class PlataformasElearningInstanciasForm

    Public Overrides Sub PreInicializacion()

    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        ' Each button's handler is carried in its Tag, not wired to Click.
        Me.uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        Me.uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        Me.uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        Me.uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)


        Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub

    Public Sub New(ByVal IdTipoPropietarioArchivos As Integer, ByVal IdOrigenImpresionInformes As Integer)
        Me.InitializeComponent()

        ' These replace the designer values 117 and 193 with the caller's.
        Me.InformacionArchivos.IdTipoPropietario = IdTipoPropietarioArchivos
        Me.InformacionInformes.IdOrigenImpresion = IdOrigenImpresionInformes

    End Sub

    'Puesto que este constructor no será utilizado por la iteración genérica de búsqueda, no se pondrá Enabled a false para que el diseñador lo muestre sin problemas
    Public Sub New()
        Me.InitializeComponent()

        ' The designer turns both modules on, so this constructor switches them off.
        Me.InformacionArchivos.ModuloArchivosActivo = False
        Me.InformacionInformes.ModuloInformesActivo = False
    End Sub

    ''' <summary>
    ''' Crea el formulario de modificación
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        ' tipoAccion is not read, so every action gets the same modification form.
        Dim eventoModifica As New PlataformasElearningInstanciasModiForm()
        Return eventoModifica
    End Function

    ''' <summary>
    ''' Recoge del formulario de búsqueda la información a pasar al formulario de modificación
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()
    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        ' Always true, so no extra check runs before deleting.
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
    End Sub

    ''' <summary>
    ''' The link column is found by its Name, so renaming uxColumnUrlPlataforma in the designer
    ''' stops links from opening.
    ''' </summary>
    Private Sub uxgrd_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellContentClick
        ' Al pulsar en el enlace de la columna uxColumnUrlPlataforma, se abre en el navegador
        If Me.uxgrd.Columns(e.ColumnIndex).Name.Equals("uxColumnUrlPlataforma") Then
            Try
                ' Any failure is swallowed and nothing opens, including an empty cell whose Value
                ' is Nothing.
                System.Diagnostics.Process.Start(uxgrd.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString)
            Catch ex As Exception
            End Try
        End If
    End Sub
End Class
