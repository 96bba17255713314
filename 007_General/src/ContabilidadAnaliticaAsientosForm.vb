' Search form that lists analytic accounting entries filtered by the uxfltSociedad and
' uxfltEjercicio combos. Choosing a value in uxfltSociedad reloads the uxfltEjercicio list. Each
' toolbar action is routed through a handler stored in its button's Tag. After the rows load, the
' repeated header values of each entry are blanked and the entry's rows are shaded as one colour
' band. The edit form gets the current filter values.
Imports System.Data.SqlClient
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports Recursos.ModuloArchivos

Public Class ContabilidadAnaliticaAsientosForm
    Inherits GalvaraFormBusqueda20

    Private _IdSociedad As Integer
    Private _IdEjercicio As Integer


    Public Property IdSociedad() As Integer
        Get
            Return _IdSociedad
        End Get
        Set(ByVal value As Integer)
            _IdSociedad = value
        End Set
    End Property


    Public Property IdEjercicio() As Integer
        Get
            Return _IdEjercicio
        End Get
        Set(value As Integer)
            _IdEjercicio = value
        End Set
    End Property

    ''' <summary>
    ''' Only ids above zero are pushed into the combos, so an unset property leaves the combo at its
    ''' default.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        If IdSociedad > 0 Then PonerValor(IdSociedad, uxfltSociedad.ComboBox)
        If IdEjercicio > 0 Then PonerValor(IdEjercicio, uxfltEjercicio.ComboBox)
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        ' Runs after the base wiring, and each button's Tag receives the EventHandler for its
        ' action.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub

    Private Sub uxfltSociedad_SelectedValueChanged(sender As Object, e As EventArgs) _
        Handles uxfltSociedad.SelectedValueChanged

        ' The year list is queried with the selected value as @IdSociedad. It is reloaded straight
        ' away so its options always belong to the chosen uxfltSociedad value.
        uxfltEjercicio.ParametrosSelect.Parametros.Item("@IdSociedad").Value = uxfltSociedad.Valor
        uxfltEjercicio.CargaDatosAhora()

    End Sub

    ''' <summary>
    ''' The same form type is returned for every tipoAccion. It is seeded with the current filter
    ''' selections.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        Dim frm As New ContabilidadAnaliticaAsientosModiForm()
        frm.IdSociedad = uxfltSociedad.Valor
        frm.IdEjercicio = uxfltEjercicio.Valor
        Return frm
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()
        ' Rows are compared only with the previous row, so an entry's lines must come in a
        ' contiguous run. With ids 5, 5, 7, the second row loses its number, date and description
        ' columns, while rows one and three keep them.
        Dim idActual As Integer = 0

        Try

            For Each dataRow As DataRow In myDataTable.Rows
                If CInt(dataRow(uxColumnIdAsientoAnalitica.DataPropertyName)) <> idActual Then

                    idActual = CInt(dataRow(uxColumnIdAsientoAnalitica.DataPropertyName))

                Else

                    dataRow(uxColumnNumAsiento.DataPropertyName) = DBNull.Value
                    dataRow(uxColumnNumIntroduccion.DataPropertyName) = DBNull.Value
                    dataRow(uxColumnFecha.DataPropertyName) = DBNull.Value
                    dataRow(uxColumnNumAsientoFinanciero.DataPropertyName) = DBNull.Value
                    dataRow(uxColumnNumApunteFinanciero.DataPropertyName) = DBNull.Value
                    dataRow(uxColumnDescripcion.DataPropertyName) = DBNull.Value

                End If

            Next

            ' The grid is loaded only after the repeated values are blanked, so each entry's
            ' header appears once.
            Recursos.Comun.ControlUX.CargaGrid(myDataTable, uxgrd)
            PintaGrid()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Shades the grid with alternating colours, one colour band per entry.
    ''' </summary>
    Private Sub PintaGrid()

        Dim idActual As Integer = 0

        Dim IntegerColor = Color.White
        Dim IntegerColor2 = Color.LightCyan

        Try
            If Not uxgrd.DataSource Is Nothing Then
                ' Binding is suspended while every row is repainted and resumed afterwards.
                Me.BindingContext(uxgrd.DataSource).SuspendBinding()

                ' The colour starts at White and flips at each new id, so the first entry is
                ' LightCyan. With ids 5, 5, 7, rows one and two are LightCyan and row three is
                ' White.
                Dim currentBackcolor = IntegerColor
                For Each row As DataGridViewRow In uxgrd.Rows

                    If CInt(row.Cells(uxColumnIdAsientoAnalitica.Name).Value) <> idActual Then

                        idActual = CInt(row.Cells(uxColumnIdAsientoAnalitica.Name).Value)

                        If currentBackcolor = IntegerColor Then

                            currentBackcolor = IntegerColor2

                        Else

                            currentBackcolor = IntegerColor

                        End If

                    End If

                    PintarFilaGrid(row, currentBackcolor, TipoColor.Alternar)

                Next

                Me.BindingContext(uxgrd.DataSource).ResumeBinding()
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Deletion is allowed without any extra check.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(id As Integer)

    End Sub
End Class
