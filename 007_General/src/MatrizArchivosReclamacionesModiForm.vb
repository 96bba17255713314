' Links file types to a matrix file member's claim record and keeps them in an in-memory table
' shown in a grid. On load, a new record (Id 0) has its matrix and member combos preset and locked
' when parent ids were supplied, and an existing record has both combos locked; then the linked
' file types are loaded for Me.Id. Choosing a matrix reloads the member and file-type combos
' filtered by it. The add and delete buttons only change the table, and GuardarOtrosDatos writes
' those row changes through the delete, insert and update procedures.
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores

Public Class MatrizArchivosReclamacionesModiForm

#Region " Propiedades "

    ''' <summary>
    ''' Shared by the grid, the add and delete handlers and GuardarOtrosDatos.
    ''' </summary>
    Dim myTableTiposArchivo As DataTable

    ''' <summary>
    ''' Read only when Id is 0, where a positive value presets and locks the matching combo.
    ''' </summary>
    Property IdMatrizArchivo As Integer
    Property IdMatrizArchivoIntegrante As Integer

#End Region

#Region " Eventos "
    Public Overrides Sub PostInicializacion()
        Try

            If Me.Id = 0 Then
                If Me.IdMatrizArchivo > 0 Then
                    PonerValor(Me.IdMatrizArchivo, uxcmbMatriz)
                    uxcmbMatriz.Enabled = False
                End If

                If Me.IdMatrizArchivoIntegrante > 0 Then
                    PonerValor(Me.IdMatrizArchivoIntegrante, uxcmbMatrizIntegrante)
                    uxcmbMatrizIntegrante.Enabled = False
                End If

            Else
                ' An existing record keeps its matrix and member, so neither combo can be changed.
                uxcmbMatriz.Enabled = False
                uxcmbMatrizIntegrante.Enabled = False
            End If

            ' The add handler writes the IdMatrizArchivoTipoArchivo and TipoArchivo columns, so
            ' this result must contain them.
            myTableTiposArchivo = Datos.Select("up_MatrizArchivosIntegrantesReclamaciones_TiposArchivos_Select", "@IdMatrizArchivoIntegranteReclamacion", Me.Id)
            CargaGrid(myTableTiposArchivo, uxgrdTiposArchivo)

        Catch ex As Exception
            Log(ex, Me, True, "[PostInicializacion]")
        End Try
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            ValidarDatos = True

            ' GetValueOrDefault turns a null selection into 0, so both an empty combo and a
            ' non-positive id fail here.
            If Not (uxcmbMatrizIntegrante.ValorNullableOfInteger.GetValueOrDefault() > 0) Then
                Me.uxErrorProvider.SetError(Me.uxcmbMatrizIntegrante, "Por favor, seleccione un integrante de matriz.")
                ValidarDatos = False
                Exit Function
            Else
                ' Clears any error left by an earlier failed check.
                Me.uxErrorProvider.SetError(Me.uxcmbMatrizIntegrante, String.Empty)
            End If
        Catch ex As Exception
            ' Any exception while checking counts as invalid data.
            ValidarDatos = False
            Log(ex, Me, True, "[ValidarDatos]")
        End Try
    End Function

    Public Overrides Sub GuardarOtrosDatos()
        Try
            Dim myGestor As New Datos.GestorEnlaces(myTableTiposArchivo)
            myGestor.ProcedimientoDelete = "up_MatrizArchivosIntegrantesReclamaciones_TiposArchivos_Delete"
            myGestor.ProcedimientoInsert = "up_MatrizArchivosIntegrantesReclamaciones_TiposArchivos_Insert"
            myGestor.ProcedimientoUpdate = "up_MatrizArchivosIntegrantesReclamaciones_TiposArchivos_Update"

            myGestor.Add("IdMatrizArchivoIntegranteReclamacionTipoArchivo", "@IdMatrizArchivoIntegranteReclamacionTipoArchivo", True)
            myGestor.Add("IdMatrizArchivoTipoArchivo", "@IdMatrizArchivoTipoArchivo")

            ' Me.Id is sent with every generated call, so each saved row is tied to this record.
            myGestor.ParametrosExtra.Add("@IdMatrizArchivoIntegranteReclamacion", Me.Id)

            myGestor.Actualiza()

            myGestor = Nothing

        Catch ex As Exception
            Log(ex, Me, True, "[GuardarOtrosDatos]")
        End Try
    End Sub

    Private Sub uxcmbMatriz_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbMatriz.SelectedValueChanged
        Try

            ' A null value makes the comparison Nothing, which If treats as false, so clearing the
            ' matrix leaves both dependent combos loaded as before.
            If uxcmbMatriz.ValorNullableOfInteger > 0 Then

                ' Clearing first stops parameters from piling up when the matrix changes more than
                ' once.
                uxcmbMatrizIntegrante.ParametrosSelect.Parametros.Clear()
                uxcmbMatrizIntegrante.ParametrosSelect.Parametros.Add("@IdMatrizArchivo", uxcmbMatriz.Valor)
                uxcmbMatrizIntegrante.CargaDatosAhora()

                uxcmbTipoArchivo.ParametrosSelect.Parametros.Clear()
                uxcmbTipoArchivo.ParametrosSelect.Parametros.Add("@IdMatrizArchivo", uxcmbMatriz.Valor)
                uxcmbTipoArchivo.CargaDatosAhora()

            End If

        Catch ex As Exception
            Log(ex, Me, True, "[uxcmbMatriz_SelectedValueChanged]")
        End Try
    End Sub

    Private Sub uxbtnAñadirTipoArchivo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnAñadirTipoArchivo.Click
        Try

            If Not (uxcmbTipoArchivo.ValorNullableOfInteger.GetValueOrDefault() > 0) Then
                MsgBox("Atención. Debe seleccionar un tipo de archivo.", MsgBoxStyle.Information, "Añadir tipo de archivo.")
                Exit Sub
            End If

            ' Checks for duplicates with a DataTable filter that quotes the value, so an id of 5
            ' becomes IdMatrizArchivoTipoArchivo='5'.
            If myTableTiposArchivo.Select("IdMatrizArchivoTipoArchivo='" & uxcmbTipoArchivo.Valor.ToString & "'").Length = 0 Then
                Dim newRow = myTableTiposArchivo.NewRow
                newRow.Item("IdMatrizArchivoTipoArchivo") = uxcmbTipoArchivo.Valor
                ' The combo's display text fills the grid column next to the id.
                newRow.Item("TipoArchivo") = uxcmbTipoArchivo.ComboBox.Text
                myTableTiposArchivo.Rows.Add(newRow)
            Else
                MsgBox("Atención. El tipo de archivo ya existe.", MsgBoxStyle.Information, "Añadir tipo de archivo.")
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnAñadirTipoArchivo_Click]")
        End Try
    End Sub

    Private Sub uxbtnBorrarTipoArchivo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnBorrarTipoArchivo.Click
        Try

            Dim row = CogeRegistroActual(uxgrdTiposArchivo)

            ' CogeRegistroActual gives Nothing when the grid has no current row, and the method
            ' stops before deleting.
            If row Is Nothing Then
                MsgBox("Debe selecionar un tipo de archivo", MsgBoxStyle.Information, "Eliminar tipo de archivo")
                Exit Sub
            End If

            EliminarRegistro(uxgrdTiposArchivo)

        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnBorrarTipoArchivo_Click]")
        End Try
    End Sub
#End Region

End Class
