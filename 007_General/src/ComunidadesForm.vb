' Shows a toolbar-driven list form whose country filter can be locked to one country by setting
' IdPais before PreInicializacion runs. When locked, that method looks up the country's name
' through the filter's own select procedure and parameter, then shows it and disables the filter.
' Every toolbar action opens a new ComunidadesModiForm, and clicking a name cell opens that row
' for editing.
Option Explicit On
Option Strict On

Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports System.Windows.Forms
Imports System.Drawing
Imports Recursos.Comun.TiposSql
Imports Recursos.Comun.Errores


Public Class ComunidadesForm

#Region " Campos "

    ''' <summary>
    ''' Zero means no locked country, and only values above zero have any effect.
    ''' </summary>
    Private iIdPais As Integer = 0

#End Region

#Region " Propiedades "

    Public Property IdPais() As Integer
        Get
            Return iIdPais
        End Get
        Set(ByVal value As Integer)
            iIdPais = value
        End Set
    End Property

#End Region

#Region " Metodos "

    Public Overrides Sub PreInicializacion()
        If iIdPais > 0 Then
            Dim tabla As DataTable = Datos.Select(uxfltPais.ProcSelect, uxfltPais.NombreParametro, iIdPais)
            ' The id must match a row, because the first row's Nombre is read without checking the
            ' row count.
            uxfltPais.TextBox.Text = tabla.Rows(0).Item("Nombre").ToString()
            uxfltPais.Valor = iIdPais
            uxfltPais.Checked = True
            ' The filter is disabled only after it is checked, so it stays applied to this country
            ' and cannot be changed.
            uxfltPais.Enabled = False
        End If
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        ' The handlers are stored in each button's Tag rather than wired to the button, after the
        ' base setup has run.
        uxToolStripButtonNuevo.Tag = New System.EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New System.EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New System.EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New System.EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New System.EventHandler(AddressOf Salir)

        uxToolStripButtonFiltrar.Tag = New System.EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New System.EventHandler(AddressOf Buscar)
    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        ' The same edit form type is returned for every action, as a new instance on each call.
        Dim form As New ComunidadesModiForm()
        Return form
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)
    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()
    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
    End Sub

    Private Sub uxfltPais_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltPais.ClickBoton
        Dim frmPais As New PaisesForm
        uxfltPais.ControlEnlazado = frmPais
    End Sub

#End Region

#Region " Menú contextual grid "


    Private Sub uxgrd_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellContentClick
        Try
            ' Header clicks report index -1 and are ignored.
            If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Return
            If e.ColumnIndex = uxColumnNombre.Index Then Modificar(Nothing, Nothing)

        Catch ex As Exception
            ' Errors are logged against this form instead of leaving the event handler.
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
#End Region

End Class
