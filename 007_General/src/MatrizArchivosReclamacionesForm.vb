''' <summary>
''' Formulario de Matriz de archivos reclamación de documentación a integrantes
''' </summary>
Public Class MatrizArchivosReclamacionesForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

#Region "Declaraciones"
    Dim _IdMatrizArchivo As Integer
    Dim _IdMatrizArchivoIntegrante As Integer
#End Region

#Region "Propiedades"
    Public Property IdMatrizArchivo As Integer
        Get
            Return _IdMatrizArchivo
        End Get
        Set(value As Integer)
            _IdMatrizArchivo = value
        End Set
    End Property

    Public Property IdMatrizArchivoIntegrante As Integer
        Get
            Return _IdMatrizArchivoIntegrante
        End Get
        Set(value As Integer)
            _IdMatrizArchivoIntegrante = value
        End Set
    End Property
#End Region

#Region "Constructores"

#End Region

#Region "Métodos"

    ''' <summary>
    ''' Runs the base setup first, so any Tag values the base class gave these toolbar buttons are
    ''' overwritten by the handlers assigned below.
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

    End Sub

    Public Overrides Sub PostInicializacion()

        Try

            'Ponemos imágen carpeta a la columna de Documentos
            uxColumnTiposArchivos.Image = CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("CarpetaAmarillaVarios16"), Image)
            ' Hides the popup file-type grid once it loses focus; the cell click handler calls
            ' Focus on it after showing it, so clicking anywhere else closes it.
            AddHandler uxgrdTiposArchivo.LostFocus, Sub() uxgrdTiposArchivo.Visible = False

            Dim row As DataRow

            'Si es desde Modificar... IdMatrizArchivoIntegrante
            If IdMatrizArchivoIntegrante > 0 Then

                row = Recursos.Comun.Datos.SelectRegistro("up_MatrizArchivosIntegrantes_Select_Simple", "@IdMatrizArchivoIntegrante", IdMatrizArchivoIntegrante)
                ' If the stored procedure returns no row, the filters stay untouched and no search
                ' is run.
                If Not row Is Nothing Then
                    uxfltMatrizArchivo.Checked = True
                    ' The archive filter is checked and set before the member filter, because the
                    ' member filter is only enabled while the archive filter is checked.
                    Recursos.Comun.ControlUX.PonerValor(CType(row("IdMatrizArchivo"), Integer), uxfltMatrizArchivo.ComboBox)
                    uxfltMatrizArchivo.Enabled = False

                    uxfltMatrizArchivoIntegrante.Checked = True
                    Recursos.Comun.ControlUX.PonerValor(IdMatrizArchivoIntegrante, uxfltMatrizArchivoIntegrante.ComboBox)
                    uxfltMatrizArchivoIntegrante.Enabled = False

                    'Refrescamos datos
                    Buscar(Nothing, Nothing)

                End If

                'Si es desde Nuevo... IdMatrizArchivo
            ElseIf IdMatrizArchivo > 0 Then
                uxfltMatrizArchivo.Checked = True
                Recursos.Comun.ControlUX.PonerValor(IdMatrizArchivo, uxfltMatrizArchivo.ComboBox)
                uxfltMatrizArchivo.Enabled = False

            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[PostInicializacion]")
        End Try


    End Sub

    ''' <summary>
    ''' Keeps the member filter dependent on the archive filter: unchecking the archive also
    ''' unchecks the member, and the member can only be edited while the archive is checked.
    ''' </summary>
    Private Sub uxfltMatrizArchivo_CheckedChanged(sender As Object, e As EventArgs) Handles uxfltMatrizArchivo.CheckedChanged

        If Not uxfltMatrizArchivo.Checked Then
            uxfltMatrizArchivoIntegrante.Checked = False
        End If
        uxfltMatrizArchivoIntegrante.Enabled = uxfltMatrizArchivo.Checked

    End Sub

    Private Sub uxfltMatrizArchivo_SelectedValueChanged(sender As Object, e As EventArgs) Handles uxfltMatrizArchivo.SelectedValueChanged

        Try
            ' A null value compares as Nothing, which If treats as False, so a null or
            ' non-positive archive skips the reload and the member list keeps its previous
            ' parameters.
            If uxfltMatrizArchivo.ValorNullableOfInteger > 0 Then

                'Actualizamos Integrante
                uxfltMatrizArchivoIntegrante.ParametrosSelect.Parametros.Clear()
                uxfltMatrizArchivoIntegrante.ParametrosSelect.Parametros.Add("@IdMatrizArchivo", uxfltMatrizArchivo.Valor)
                uxfltMatrizArchivoIntegrante.CargaDatosAhora()

            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxfltMatrizArchivo_SelectedValueChanged]")
        End Try

    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20

        Dim f As New MatrizArchivosReclamacionesModiForm

        ' Only the Nuevo action pre-fills the edit form; for other actions the form is returned
        ' without either id set here.
        If tipoAccion = Recursos.Comun.ControlUX.TipoAccionEstandarFormulario.Nuevo Then
            If uxfltMatrizArchivo.Checked AndAlso uxfltMatrizArchivo.ValorNullableOfInteger > 0 Then
                f.IdMatrizArchivo = CInt(uxfltMatrizArchivo.Valor)
            End If
            ' A member id is passed only while its filter is checked, which in turn requires the
            ' archive filter to be checked.
            If uxfltMatrizArchivoIntegrante.Checked AndAlso uxfltMatrizArchivoIntegrante.ValorNullableOfInteger > 0 Then
                f.IdMatrizArchivoIntegrante = CInt(uxfltMatrizArchivoIntegrante.Valor)
            End If
        End If

        Return f

    End Function

    Private Sub uxgrd_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles uxgrd.CellClick

        Try
            'Si es cabecera salimos
            If e.RowIndex < 0 Then Exit Sub

            ' The current row is read before the column test but used only when the file-types
            ' column was clicked, where its NombreIdRegistro value is the reclamation id.
            Dim r As DataRow = Recursos.Comun.ControlUX.CogeRegistroActual(uxgrd)
            'Clickado sobre columna de tipos archivos
            If e.ColumnIndex = uxColumnTiposArchivos.Index Then
                With uxgrdTiposArchivo
                    .AutoGenerateColumns = False
                    .DataSource = Recursos.Comun.Datos.Select("up_MatrizArchivosIntegrantesReclamaciones_TiposArchivos_Select", "@IdMatrizArchivoIntegranteReclamacion", CType(r(Me.NombreIdRegistro), Integer))
                    .Visible = True
                    .BorderStyle = BorderStyle.FixedSingle
                    ' Places the popup at the clicked cell's right edge, one row below its top: a
                    ' cell at (200, 40) in a grid at (10, 60), with column width 24 and row height
                    ' 22, gives (234, 122).
                    .Location = New Point(uxgrd.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True).Location.X + uxgrd.Left + uxColumnTiposArchivos.Width, uxgrd.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True).Location.Y + uxgrd.Top + uxgrd.RowTemplate.Height)
                    ' Focus is required so the LostFocus handler set in PostInicializacion can
                    ' later hide the popup.
                    .Focus()
                End With
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxgrd_CellClick]")
        End Try

    End Sub

#End Region

End Class
