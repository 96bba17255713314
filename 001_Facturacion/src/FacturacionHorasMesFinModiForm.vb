Imports Recursos.Comun

Public Class FacturacionHorasMesFinModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    Private myDataTableTarifas As DataTable

    Private Sub PlantillaModiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load errors are logged, not raised, so the form still opens.
        Try
            ControlUX.CargaIconos(Me)
            ' The table is kept in a field because saving hands this same table to GestorEnlaces
            ' and reads the returned Id from its first row.
            myDataTableTarifas = Datos.Select(ProcSelect)
            ControlUX.CargaGrid(myDataTableTarifas, uxgrdTarifas)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnGuardar.Click
        Dim myGestor As New Datos.GestorEnlaces(myDataTableTarifas)
        Try
            Me.Cursor = Cursors.WaitCursor

            If MsgBox("¿Confirma que desea guardar los datos?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmación") <> MsgBoxResult.Yes Then
                ' Exit Sub skips the reset near the end of the Try, so each early exit must
                ' restore the cursor itself.
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Validation runs only after the user has confirmed the save.
            If Not Validacion() Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' El gestor de enlaces utiliza los nombres de campos de la tabla
            With myGestor
                ' Procedimientos
                .ProcedimientoInsert = ProcInsert
                ' Only insert and update procedures are assigned, which matches the grid not
                ' allowing rows to be deleted.
                .ProcedimientoUpdate = ProcUpdate
                ' Añade los campos
                .Add(NombreIdRegistro, NombreId, True)
                .Add("Dia", "@Dia")
                .Add("Horas", "@Horas")
                .Add("HorasVersion2", "@HorasVersion2")
                .Add("HorasVersion3Nuevos", "@HorasVersion3Nuevos")
                .Add("HorasVersion3Prorrogas", "@HorasVersion3Prorrogas")
                ' Actualiza
                .Actualiza()
            End With

            ' Id actualizado, para que otras capas puedan recogerlo
            Id = myDataTableTarifas.Rows(0)(NombreIdRegistro)

            ' Dispara evento
            OnFinGuardado()

            ' Salir del formulario
            ' Hay que usar Close y no salirnos por el OK del botón porque éste último
            ' llama a una función de validación desechable y limpia todo sobre el formulario.
            ' En cambio, el Close mantiene la Deleg
            ' Podría haberse usado modal pero entonces no puede garantizarse que se dispare 
            ' el evento, únicamente se sabe que se salió limpiamente del formulario
            Me.Close()

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Function Validacion() As Boolean
        Try

            Validacion = True

        Catch ex As Exception
            Validacion = False
            ControlErrores.Log(ex, Me)
        End Try
    End Function

End Class
