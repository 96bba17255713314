' Lists file matrices, optionally restricted to one owner type and owner. Callers set
' IdTipoPropietario, IdPropietario and NombrePropietario before initialization. PostInicializacion
' then fixes the matching filters and runs the first search, and CogeFormularioAccion copies the
' same values into every edit form it builds. Toolbar buttons carry their handlers in Tag, and two
' of them open member forms for the selected row's IdMatrizArchivo. Deletion is refused while the
' matrix still has members.
Imports Recursos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun

Public Class MatrizArchivosForm

    ''' <summary>
    ''' A value of 0 leaves the owner-type filter free in PostInicializacion and unset on the edit
    ''' form.
    ''' </summary>
    Public Property IdTipoPropietario As Integer = 0
    Public Property IdPropietario As Integer = 0
    Public Property NombrePropietario As String = String.Empty

    ''' <summary>
    ''' The base setup runs first, then each button's Tag receives the handler for that action.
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

        uxToolStripButtonAnadirIntegrantes.Tag = New EventHandler(AddressOf AnadirIntegrantes)
        uxToolStripButtonVerEstadoDocumentacion.Tag = New EventHandler(AddressOf VerDocumentacionIntegrantes)

    End Sub

    Public Overrides Sub PostInicializacion()
        Try
            ' The filter is checked and then disabled, so the user cannot widen the search past
            ' the given owner type.
            If IdTipoPropietario <> 0 Then
                uxfltTipoPropietario.Checked = True
                PonerValor(IdTipoPropietario, uxfltTipoPropietario.ComboBox)
                uxfltTipoPropietario.CheckBox.Enabled = False
                uxfltTipoPropietario.Enabled = False
            End If
            ' The id and the name are both required, so an id given without a name leaves the
            ' owner filter open.
            If IdPropietario <> 0 AndAlso NombrePropietario <> String.Empty Then
                uxfltPropietario.Checked = True
                uxfltPropietario.TextBox.Text = NombrePropietario
                uxfltPropietario.Valor = IdPropietario
                uxfltPropietario.CheckBox.Enabled = False
                uxfltPropietario.Enabled = False
            End If
            ' The search runs after the filters are fixed, so the first grid load is already
            ' restricted.
            Busqueda()
        Catch ex As Exception
            Log(ex, Me, True, "[PostInicializacion]")
        End Try
    End Sub

    ''' <summary>
    ''' The id is ignored and the whole grid is reloaded.
    ''' </summary>
    Public Overrides Sub ActualizaGrid(ByRef id As Integer)
        Busqueda()
    End Sub

    Private Sub AnadirIntegrantes(sender As Object, e As EventArgs)

        Try

            Dim r As DataRow = CogeRegistroActual(uxgrd)
            If r Is Nothing Then
                MsgBox("Debe selecionar una matriz de archivos", MsgBoxStyle.Information, "Añadir integrantes")
                Exit Sub
            End If

            Dim formAddIntegrantes As New MatrizArchivosAñadirIntegrantesModiForm()
            ' A null id becomes 0, and the form still opens with that value.
            formAddIntegrantes.IdMatrizArchivo = IsNullOrNothing(r("IdMatrizArchivo"), CInt(0))
            formAddIntegrantes.MdiParent = GLOBAL_FormularioPrincipalInstancia
            formAddIntegrantes.Show()
            ' Clearing the local reference does not close the form, because the form has already
            ' been shown inside the MDI parent.
            formAddIntegrantes = Nothing

        Catch ex As Exception
            Log(ex, Me, True, "[AnadirIntegrantes]")
        End Try

    End Sub

    Private Sub VerDocumentacionIntegrantes(sender As Object, e As EventArgs)

        Try

            Dim r As DataRow = CogeRegistroActual(uxgrd)
            If r Is Nothing Then
                MsgBox("Debe selecionar una matriz de archivos", MsgBoxStyle.Information, "Ver documentación")
                Exit Sub
            End If

            Dim formVerIntegrantes As New MatrizArchivosIntegrantesForm()
            formVerIntegrantes.IdMatrizArchivo = IsNullOrNothing(r("IdMatrizArchivo"), CInt(0))
            formVerIntegrantes.MdiParent = GLOBAL_FormularioPrincipalInstancia
            formVerIntegrantes.Show()
            formVerIntegrantes = Nothing

        Catch ex As Exception
            Log(ex, Me, True, "[VerDocumentacionIntegrantes]")
        End Try

    End Sub

    ''' <summary>
    ''' tipoAccion is ignored, so every action gets the same form type; zero or empty owner values
    ''' keep that form's own defaults.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20
        Dim f As New MatrizArchivosModiForm
        If IdTipoPropietario <> 0 Then f.IdTipoPropietario = IdTipoPropietario
        If IdPropietario <> 0 Then f.IdPropietario = IdPropietario
        If NombrePropietario <> String.Empty Then f.NombrePropietario = NombrePropietario
        Return f
    End Function

    ''' <summary>
    ''' Returns True when no row is selected or the member query returns no rows. It returns False
    ''' when members exist (for example 3 member rows shows the message) or when the query throws.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean

        Try
            Dim r As DataRow = CogeRegistroActual(uxgrd)
            If r IsNot Nothing Then
                Dim dt As DataTable = Datos.Select("up_MatrizArchivosIntegrantes_Select", "@IdMatrizArchivo", CInt(IsNullOrNothing(r(NombreIdRegistro), CInt(0))))
                If dt.Rows.Count > 0 Then
                    MsgBox("Atención. No se puede borrar la matriz porque tiene integrantes.", MsgBoxStyle.Information, "Borrar matriz de archivos")
                    Return False
                End If
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[ComprobacionEliminar]")
            Return False
        End Try

        Return True

    End Function

End Class
