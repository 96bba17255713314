''' <summary>
''' Lists other occupations of a classroom, optionally preselected through IdAula before the form
''' initialises. PreInicializacion uses that id to fill the classroom filter and run a first search,
''' and hooks grid sorting to PintaGrid. Toolbar buttons are bound to their actions through their
''' Tag. After each data load the grid's colour cells are painted, and new or edited entries open a
''' detail form for the chosen classroom.
''' </summary>
Public Class AulasOtrasOcupacionesForm

#Region " Propiedades"

    Private _IdAula As Integer
    Public Property IdAula() As Integer
        Get
            Return _IdAula
        End Get
        Set(ByVal value As Integer)
            _IdAula = value
        End Set
    End Property

#End Region

#Region " Metodos "
    Public Overrides Sub PreInicializacion()
        Try
            ' Only a positive id preloads the filter; the default 0 leaves it empty and runs no
            ' initial search.
            If IdAula > 0 Then
                Dim dr As DataRow = Recursos.Comun.Datos.SelectRegistro("up_au_Aulas_Select", "@IdAula", IdAula)
                If Not dr Is Nothing Then
                    uxfltAula.TextoTextBox = dr("Nombre").ToString
                    uxfltAula.Valor = IdAula
                    uxfltAula.Checked = True
                    ' The first search runs only when the classroom record is found.
                    Buscar(Nothing, Nothing)
                End If
            End If
            ' Sorting reorders rows, so colours are painted again after each sort.
            AddHandler uxgrd.Sorted, AddressOf PintaGrid
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[PreInicializacion]")
        End Try
    End Sub
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        ' Each button carries its handler in Tag, set after the base setup.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub
    Public Overrides Sub DespuesCargarDatos()
        PintaGrid()
    End Sub
#End Region

#Region " Eventos "

#Region " Filtros "
    Private Sub uxfltAula_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltAula.ClickBoton
        ' Each click links a new classroom picker form to the filter.
        uxfltAula.ControlEnlazado = New AulasForm
    End Sub
#End Region

#End Region

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        ' A checked filter holding 5 gives 5; an unchecked filter falls back to IdAula.
        Return New AulasOtrasOcupacionesModiForm With {.IdAula = If(uxfltAula.Checked AndAlso uxfltAula.ValorNullableOfInteger > 0, uxfltAula.Valor, Me.IdAula)}
    End Function

    Public Sub PintaGrid()
        Try
            Dim r As DataGridViewRow
            For Each r In uxgrd.Rows
                ' Non-numeric or empty values are skipped; for example, -65536 becomes opaque red.
                If IsNumeric(r.Cells(uxColumnColor.Name).Value) Then
                    r.Cells(uxColumnColorVisible.Name).Style.BackColor = Drawing.Color.FromArgb(CInt(r.Cells(uxColumnColor.Name).Value))
                End If
            Next
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[PintaGrid]")
        End Try
    End Sub

End Class
