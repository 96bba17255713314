' Lists treasury extracts in a filtered grid and opens related forms for the selected row. The
' month and year filters start at today's values. When the caller presets a company or treasury,
' that filter is fixed, and a preset treasury also starts a search at once. Changing the company
' reloads the treasury choices, and after each load the rows with an outstanding amount are
' coloured. The due-payments and movements actions read their keys from the current grid row, so
' they need a selected row.
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports Recursos.Comun
Imports System.Data.SqlClient
Public Class CuentasTesoreriaExtractosForm

    ''' <summary>
    ''' Id de la sociedad desde la que se llama
    ''' </summary>
    Public Property IdSociedad As Integer

    ''' <summary>
    ''' Id de la tesorería desde la que se llama
    ''' </summary>
    Public Property IdTesoreria As Integer

    ''' <summary>
    ''' This form does not use this value itself; it is passed unchanged to the due-payments form
    ''' opened from the toolbar.
    ''' </summary>
    Public Property IdTipoPropietarioContabilidad As Integer = 41


#Region "Redefinición de métodos"

#Region "Preinicialización, Inicialización y Postinicialización"

    ''' <summary>
    ''' The filters start at the current month and year, before any preset from the caller is
    ''' applied.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        uxfltMes.Valor = Today.Month
        uxfltAño.Valor = Today.Year
    End Sub

    ''' <summary>
    ''' Each toolbar button carries its action handler in its Tag, including the two extra actions
    ''' for due payments and treasury movements.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)

        uxToolStripButtonVencimientos.Tag = New EventHandler(AddressOf Vencimientos)
        uxToolStripButtonMovimientosTesoreria.Tag = New EventHandler(AddressOf VerMovimientosTesoreria)

    End Sub

    Public Overrides Sub PostInicializacion()
        Try

            ' A value of 0, the default, leaves the filter free; a positive id selects that
            ' company and disables the filter so the user cannot change it.
            If IdSociedad > 0 Then
                PonerValor(IdSociedad, uxfltSociedad.ComboBox)
                uxfltSociedad.Enabled = False
            End If
            ' The treasury filter is also checked so that it takes part in the search that runs
            ' straight away, before the user does anything.
            If IdTesoreria > 0 Then
                PonerValor(IdTesoreria, uxfltTesoreria.ComboBox)
                uxfltTesoreria.Checked = True
                uxfltTesoreria.Enabled = False
                Me.Busqueda()
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

    Private Sub uxfltSociedad_SelectedValueChanged(sender As Object, e As EventArgs) Handles uxfltSociedad.SelectedValueChanged
        uxfltTesoreria.ParametrosSelect.Parametros.Clear()
        uxfltTesoreria.ParametrosSelect.Parametros.Add("@IdSociedad", uxfltSociedad.Valor)
        uxfltTesoreria.ParametrosSelect.Parametros.Add("@Tarjeta", 1)
        uxfltTesoreria.CargaDatosAhora()
    End Sub
    Private Sub Vencimientos(sender As Object, e As EventArgs)
        Dim frmVencimientos As New CuentasTesoreriaExtractosVencimientosForm
        Try
            ' The keys come from the selected row rather than from this form's properties, so the
            ' action works even when no company was preset.
            Dim drExt As DataRow = CogeRegistroActual(Me.uxgrd)

            If drExt Is Nothing Then
                MsgBox("Por favor, seleccione un extracto mensual.", MsgBoxStyle.Information, "Atención")
                Return
            End If

            frmVencimientos.IdSociedad = drExt(Me.uxColumnIdSociedad.DataPropertyName)
            frmVencimientos.IdTesoreriaExtractoTarjeta = drExt(Me.uxColumnIdTesoreriaExtractoTarjeta.DataPropertyName)
            frmVencimientos.TipoPropietarioContabilidad = Me.IdTipoPropietarioContabilidad
            frmVencimientos.MdiParent = Me.MdiParent
            frmVencimientos.Show()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
    Private Sub VerMovimientosTesoreria(sender As Object, e As EventArgs)
        Dim frmMovimientos As New CuentasTesoreriaMovimientosForm
        Try
            Dim drExt As DataRow = CogeRegistroActual(Me.uxgrd)

            If drExt Is Nothing Then
                MsgBox("Seleccione un extracto de tesoreria.", MsgBoxStyle.Information, "Atención")
                Exit Sub
            End If

            ' The company comes from the selected row, as in the due-payments form.
            frmMovimientos.IdSociedad = CType(drExt(Me.uxColumnIdSociedad.DataPropertyName), Integer)
            frmMovimientos.IdTesoreria = CType(drExt(Me.uxColumnIdTesoreria.DataPropertyName), Integer)
            frmMovimientos.Mes = CType(drExt(Me.uxColumnMesNumero.DataPropertyName), Integer)
            frmMovimientos.Año = CType(drExt(Me.uxColumnAño.DataPropertyName), Integer)
            frmMovimientos.MdiParent = Me.MdiParent
            frmMovimientos.Show()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#Region "Búsqueda"

    ''' <summary>
    ''' Unlike the row-based actions, the maintenance form receives this form's preset ids, which
    ''' are 0 when the caller set none.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        Dim frmMantenimiento As New CuentasTesoreriaExtractosModiForm
        frmMantenimiento.IdSociedad = Me.IdSociedad
        frmMantenimiento.IdTesoreria = Me.IdTesoreria
        frmMantenimiento.MdiParent = Me.ParentForm
        Return frmMantenimiento
    End Function
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As GestorParametros, ByRef cadenaFiltrado As String)
    End Sub

    Public Overrides Function CargarDatos(id As Object) As Object
        Return Nothing
    End Function
    Public Overrides Sub DespuesCargarDatos()
        PintarGrid()
    End Sub

#Region "Navegación y eliminación"

    ''' <summary>
    ''' This always returns True, so this level never blocks a deletion.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(id As Integer)
    End Sub

#End Region

#End Region


#End Region

    ''' <summary>
    ''' This runs after every data load; suspending layout batches the layout work while rows are
    ''' restyled.
    ''' </summary>
    Private Sub PintarGrid()
        Try
            uxgrd.SuspendLayout()

            Dim drExt As DataGridViewRow

            For Each drExt In uxgrd.Rows
                ' Any non-zero pending amount counts, negative ones included: 12.50 or -5 paint
                ' the row with the back colour of the unpaid-legend label, while 0 leaves the row
                ' as it is.
                If CType(drExt.Cells(Me.uxColumnPendientePago.Name).Value, Decimal) <> 0 Then
                    PintarFilaGrid(drExt, uxlblNoPagadoColor.BackColor, TipoColor.TextoFondo)
                End If
            Next

            uxgrd.ResumeLayout()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
End Class
