Imports Recursos.Comun.Datos
Imports Recursos.Comun.SegComun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun
Public Class ContactosTipificacionLlamadasTiposPropietariosModiForm
    Inherits GalvaraFormModi20

    Private myDataTableAsociados As DataTable

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Carga los datos del registro en el DataTable que existe en GalvaraForm. 
    ''' Si se trata de una inserción (idRegistro = 0) debe devolver un DataTable vacío 
    ''' con las columnas necesarias.
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function CargarDatos() As DataTable

        ' The header table is returned empty even for an existing record; the associated owner
        ' types are loaded separately in PostInicializacion.
        Dim myDataTable As New DataTable

        ' NOTA: Este formulario aunque utiliza datos tipo cabecera-detalle, hemos decidido no utilizar
        '       el GestorDatatables dado que solo la utiliza el grid. Por lo tanto el DataTable cabecera
        '       carecerá de datos.

        Return myDataTable

    End Function

    ''' <summary>
    ''' Establece los valores obtenidos del correspondiente datatable en los controles propios
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub CargarControles()

    End Sub

    ''' <summary>
    ''' Carga los datos de controles que necesiten ser cargados después de que los datos del 
    ''' formulario hayan sido cargados.
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub PostInicializacion()

        ' --- Carga del campo que indica si se puede seleccionar a todos los tipos de propietario
        '     o solo a aquellos que están asociados

        If myDataTable IsNot Nothing AndAlso myDataTable.Rows.Count > 0 Then
            ' A null flag counts as 0, meaning valid for all owner types, the same 0/1 encoding
            ' written back in GuardarDatos.
            If CInt(IsNullOrNothing(myDataTable.Rows(0).Item("ValidoSoloAsociadosIndicados"), 0)) = 0 Then
                uxoptValidoParaTodosAsociados.Checked = True
            Else
                ' Checking this option unchecks the other one, which raises its CheckedChanged
                ' handler; that handler enables the combo and the add and remove buttons.
                uxoptValidoAsociadosSeleccionados.Checked = True
            End If
        End If

        ' --- Carga del grid que recoge los tipos de propietario asociados.

        myDataTableAsociados = Datos.Select("up_ContactosTipificacionLlamadas_ContactosTiposPropietarios_Select", "@IdContactoTipificacionLlamada", Id)
        CargaGrid(myDataTableAsociados, uxgrdAsociados)

    End Sub

    ''' <summary>
    ''' Valida los datos del formulario para su guardado en la base de datos. 
    ''' Devuelve True si los datos son válidos.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function ValidarDatos() As Boolean

        Try
            Return True
        Catch ex As Exception
            Log(ex, Me)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Añade a los enlaces los parámetros extra necesarios para guardar los datos del formulario.
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)

        ' Añadimos el id identidad del usuario actual
        enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

        ' Indicamos si la tipificación es válida solo para los asociados indicados.
        If uxoptValidoAsociadosSeleccionados.Checked Then
            ' 1 means the call classification applies only to the owner types listed in the grid.
            enlaces.ParametrosExtra.Add("@ValidoSoloAsociadosIndicados", 1)
        Else
            enlaces.ParametrosExtra.Add("@ValidoSoloAsociadosIndicados", 0)
        End If

    End Sub

    ''' <summary>
    ''' Guarda los datos de la tabla asociada al grid.
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub GuardarOtrosDatos()
        Dim interfaz As New Datos.GestorEnlaces
        With interfaz
            .DataSource = myDataTableAsociados
            .ProcedimientoInsert = "up_ContactosTipificacionLlamadas_ContactosTiposPropietarios_Insert"
            .ProcedimientoDelete = "up_ContactosTipificacionLlamadas_ContactosTiposPropietarios_Delete"
            .Add("IdContactoTipificacionLlamadaContactoTipoPropietario", "@IdContactoTipificacionLlamadaContactoTipoPropietario", True)
            .Add("IdContactoTipoPropietario", "@IdContactoTipoPropietario")
            .ParametrosExtra.Add("@IdContactoTipificacionLlamada", Id)
            .ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
            .Actualiza()
        End With
    End Sub


    ''' <summary>
    ''' Asigna la funcionalidad para marcar o desmarcar objetos cuando se marca o desmarca
    ''' una opción para la que hay asociados varios objetos.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxoptValidoParaTodosAsociados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxoptValidoParaTodosAsociados.CheckedChanged

        Try

            ' Si la opción activada es válido para todos los asociados
            If uxoptValidoParaTodosAsociados.Checked AndAlso myDataTableAsociados IsNot Nothing Then

                ' Borramos todas las filas asociadas.
                For Each myRow As DataRow In myDataTableAsociados.Rows
                    ' Rows already marked Deleted are skipped, because AcceptChanges on a Deleted
                    ' row would remove it from Rows while the loop is still enumerating them.
                    If myRow.RowState <> DataRowState.Deleted Then
                        ' A row in the Added state would be removed from Rows by Delete, which
                        ' would break the For Each. Accepting it first means Delete only marks the
                        ' row as Deleted, so it stays in the collection.
                        myRow.AcceptChanges()
                        myRow.Delete()
                    End If
                Next

                ' Reseteamos el control lista con los posibles valores a asociar (no pueden estar duplicados). Esto
                ' es posible ya que como los tipos de propiedad no se guardan en bd hasta pulsar en el botón Guardar, no
                ' se producen incoherencias de base de datos.
                PonerValor(DBNull.Value, uxcmbAsociado)

                ' In "valid for all" mode the list cannot be edited, so it stays empty until the
                ' other option is chosen.
                uxcmbAsociado.Enabled = False
                uxbtnAñadir.Enabled = False
                uxbtnEliminar.Enabled = False

            ElseIf uxoptValidoAsociadosSeleccionados.Checked Then

                uxcmbAsociado.Enabled = True
                uxbtnAñadir.Enabled = True
                uxbtnEliminar.Enabled = True

            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Añade el campo asociado a la tabla.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxbtnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadir.Click

        Try

            ' Validamos el tipo de propietario.
            If Not ValidarTipoPropietario() Then
                Exit Sub
            End If

            ' Creamos la fila.
            Dim nDataRow As DataRow
            nDataRow = myDataTableAsociados.NewRow
            With nDataRow
                ' New rows have no id yet; it is left null until the row is saved.
                .Item("IdContactoTipificacionLlamadaContactoTipoPropietario") = DBNull.Value
                .Item("IdContactoTipoPropietario") = uxcmbAsociado.Valor
                ' The display text is stored in the row so the grid can show the name without
                ' querying the database again.
                .Item("TipoPropietario") = uxcmbAsociado.ComboBox.Text
            End With

            ' Añadimos la fila al datatable.
            myDataTableAsociados.Rows.Add(nDataRow)

            ' Limpiamos los campos.
            PonerValor(DBNull.Value, uxcmbAsociado)


        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Eliminara el campo asociado de la tabla.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxbtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminar.Click

        Try
            Dim myRow As DataRow = CogeRegistroActual(uxgrdAsociados)
            If myRow Is Nothing Then
                MsgBox("Debe seleccionar un asociado.", MsgBoxStyle.Information, "Eliminar asociado")
                Exit Sub
            Else
                EliminarRegistro(uxgrdAsociados)

                ' Limpiamos los campos.
                PonerValor(DBNull.Value, uxcmbAsociado)
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Muestra en la lista el asociado de la fila en la que se entra en el grid.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub uxgrdAsociados_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdAsociados.CellEnter

        Try
            Dim myRow As DataRow = CogeRegistroActual(uxgrdAsociados)
            With myRow
                PonerValor(.Item("IdContactoTipoPropietario"), uxcmbAsociado)
            End With

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    Private Function ValidarTipoPropietario() As Boolean

        Try
            ' Suponemos que es válido.
            ValidarTipoPropietario = True

            ' Eliminamos la marca de error del control a validar.
            uxErrorProvider.SetError(uxcmbAsociado, String.Empty)

            ' An empty selection, including the unassigned item the combo adds, gives null or 0
            ' and is rejected.
            If CInt(IsNullOrNothing(uxcmbAsociado.Valor, 0)) = 0 Then
                uxErrorProvider.SetError(uxcmbAsociado, "Por favor, introduzca un asociado.")
                Return False
            End If

            ' Valor has already passed the CInt check, so the filter compares against a number.
            ' Select returns only current rows, so an owner type removed earlier can be added
            ' again. The grid's view is not filtered.
            If myDataTableAsociados.Select("IdContactoTipoPropietario = " & CStr(uxcmbAsociado.Valor)).Length > 0 Then
                uxErrorProvider.SetError(uxcmbAsociado, "Este tipo de propietario ya se asigno.")
                Return False
            End If

        Catch ex As Exception
            Log(ex, Me)
            Return False
        End Try

    End Function

End Class
