' Edits a checklist together with its questions, which are kept in an in-memory DataTable shown in
' a grid. PostInicializacion loads the questions for the current Id. The add and modify buttons
' validate the question inputs, copy them into a row with CubrirPregunta, and then clear the
' inputs. Entering a grid cell copies that row back into the inputs. On save, GuardarDatos adds
' the identity parameter to the main record's links, and GuardarOtrosDatos hands the question
' table to a GestorEnlaces with delete, insert and update procedures, so question edits stay only
' in memory until that call.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.Phantasia

Public Class CheckListsModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' Filled in PostInicializacion and changed by the grid buttons, so it must be loaded before
    ''' any button or save uses it.
    ''' </summary>
    Dim myDataTablePreguntas As DataTable


#Region " Sobrecargas "


    Public Overrides Function CargarDatos() As DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()

    End Sub

    Public Overrides Sub PostInicializacion()
        ' Filters questions by this form's Id, so Id must already be set when this runs.
        myDataTablePreguntas = Datos.Select("up_MCL_Preguntas_Select", "@IdCheckList", Me.Id)
        ControlUX.CargaGrid(myDataTablePreguntas, uxgrdPreguntas)
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim myValido As Boolean = True
            ' Only the name is required; setting an empty error string clears a marker left by an
            ' earlier failed check.
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                myValido = False
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If

            Return myValido

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
            Return False
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)
        ' Adds the global identity Id to the parameters of the base form's main save.
        enlaces.ParametrosExtra.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        Dim enlaces As New GestorEnlaces

        With enlaces
            .ProcedimientoDelete = "up_MCL_Preguntas_Delete"
            .ProcedimientoInsert = "up_MCL_Preguntas_Insert"
            .ProcedimientoUpdate = "up_MCL_Preguntas_Update"

            .DataSource = myDataTablePreguntas
            .Add("IdPregunta", "@IdPregunta", True)
            .Add("Pregunta", "@Pregunta")
            .Add("IdTipoArea", "@IdTipoArea")
            .Add("Observacion", "@Observacion")

            ' Every question row is saved with this checklist's Id, which links it to the parent
            ' record.
            .ParametrosExtra.Add("@IdCheckList", Me.Id)
            .ParametrosExtra.Add("@IdIdEntidad", Declaraciones.GLOBAL_IdIdentidad)

            .Actualiza()
        End With

    End Sub

#End Region

#Region " Eventos "

    Private Sub uxbtnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadir.Click
        Try
            ' Validation runs before NewRow, so invalid input leaves the table untouched.
            If Not ValidarPregunta() Then Exit Sub
            Dim myRow As DataRow = myDataTablePreguntas.NewRow

            CubrirPregunta(myRow)
            ' The row is added only after it is filled, so the table never holds a half-filled
            ' row.
            myDataTablePreguntas.Rows.Add(myRow)

            BorrarControlesPreguntas()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnModificar.Click
        Try
            ' Returns Nothing when no grid row is current, which the check below reports to the
            ' user.
            Dim myRow As DataRow = ControlUX.CogeRegistroActual(uxgrdPreguntas)

            If myRow Is Nothing Then
                MsgBox("Debe seleccionar una pregunta.", MsgBoxStyle.Information, "Modificar pregunta")
                Exit Sub
            End If

            If Not ValidarPregunta() Then Exit Sub

            ' Overwrites the selected row in place; it is already in the table, so no Add is
            ' needed.
            CubrirPregunta(myRow)

            BorrarControlesPreguntas()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminar.Click
        Try
            ' Removal goes through the grid's current row and reaches the database only in
            ' GuardarOtrosDatos.
            ControlUX.EliminarRegistro(uxgrdPreguntas)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Function ValidarPregunta() As Boolean
        Try
            Dim myValido As Boolean = True

            ' Both checks run even if this one fails, so both error markers can show at once.
            If uxtxtPregunta.Valor = "" Then
                uxErrorProvider.SetError(uxtxtPregunta, "Por favor, introduzca una pregunta.")
                myValido = False
            Else
                uxErrorProvider.SetError(uxtxtPregunta, String.Empty)
            End If

            ' A null combo value is read as 0, so an empty selection fails and any nonzero Id
            ' passes.
            If CInt(Datos.IsNullOrNothing(uxcmbTipoArea.Valor, 0)) = 0 Then
                uxErrorProvider.SetError(uxcmbTipoArea, "Por favor, introduzca un tipo de área.")
                myValido = False
            Else
                uxErrorProvider.SetError(uxcmbTipoArea, String.Empty)
            End If

            Return myValido
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
            Return False
        End Try
    End Function

    Private Sub CubrirPregunta(ByRef mydataRow As DataRow)
        With mydataRow
            .Item("Pregunta") = uxtxtPregunta.Valor
            ' Keeps the visible area text beside its Id for display; only IdTipoArea is mapped for
            ' saving.
            .Item("TipoArea") = uxcmbTipoArea.ComboBox.Text
            .Item("IdTipoArea") = uxcmbTipoArea.Valor
            .Item("Observacion") = uxtxtObservaciones.Valor
        End With
    End Sub

    Private Sub BorrarControlesPreguntas()
        Try
            ControlUX.PonerValor(String.Empty, uxtxtPregunta)
            ' DBNull empties the combo, and ValidarPregunta then reads it as 0.
            ControlUX.PonerValor(DBNull.Value, uxcmbTipoArea)
            ControlUX.PonerValor(String.Empty, uxtxtObservaciones)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxgrdPreguntas_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdPreguntas.CellEnter
        Try
            ' If no row is current, the With block below throws and the error is only logged.
            Dim myDataRow As DataRow = ControlUX.CogeRegistroActual(uxgrdPreguntas)

            With myDataRow
                ControlUX.PonerValor(.Item("Pregunta"), uxtxtPregunta)
                ControlUX.PonerValor(.Item("IdTipoArea"), uxcmbTipoArea)
                ControlUX.PonerValor(.Item("Observacion"), uxtxtObservaciones)
            End With

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

End Class
