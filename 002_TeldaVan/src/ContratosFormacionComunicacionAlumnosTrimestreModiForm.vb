Imports Recursos.Declaraciones

''' <summary>
''' Date on which the students of the chosen contracts were told of their quarter's follow-up; it
''' is saved for every contract of the list, for the quarter and year of the list's filter.
''' </summary>
Public Class ContratosFormacionComunicacionAlumnosTrimestreModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    ''' <summary>
    ''' ShowCheckBox lets the user leave the date empty; an unchecked picker saves DBNull instead of
    ''' its date.
    ''' </summary>
    Friend WithEvents uxpckFechaComunicacionTrimestre As New DateTimePicker With {.Name = "uxpckFechaComunicacionTrimestre", .Format = DateTimePickerFormat.Short, .ShowCheckBox = True, .Location = New Point(216, 36), .Width = 97}
    Friend WithEvents uxbtnGuardar As New Button With {.Name = "uxbtnGuardar", .Text = "Guardar", .Location = New Point(228, 101), .Size = New Size(60, 55)}
    Friend WithEvents uxbtnSalir As New Button With {.Name = "uxbtnSalir", .Text = "Salir", .Location = New Point(294, 101), .Size = New Size(60, 55)}

    ''' <summary>
    ''' Comma-separated ids, sent as a single parameter so one call updates every listed contract.
    ''' </summary>
    Public Property CadenaIdsContratosFormacion As String
    Public Property Trimestre As Integer
    Public Property Año As Integer

    Public Sub New()
        Text = "Modificar fecha de comunicación a los alumnos del trimestre"
        ClientSize = New Size(368, 166)
        NombreId = "@IdContratoFormacion"
        NombreIdRegistro = "IdContratoFormacion"
        ProcUpdate = "up_cf_ContratosFormacion_Update_ComunicacionAlumnosTrimestre"
        Controls.Add(New Label With {.Text = "Fecha de envío de la comunicación", .AutoSize = True, .Location = New Point(38, 40)})
        Controls.AddRange({uxpckFechaComunicacionTrimestre, uxbtnGuardar, uxbtnSalir})
        AcceptButton = uxbtnGuardar
        BotonSalir = uxbtnSalir
        ' Set in the constructor, so the picker shows today's date before the user changes it.
        uxpckFechaComunicacionTrimestre.Value = Date.Today
    End Sub

    Private Sub uxbtnGuardar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnGuardar.Click
        Try
            ' IIf evaluates both branches, which is harmless here; .Date drops the time part, so
            ' only the day is stored for the quarter given by Trimestre and Año.
            Recursos.Comun.Datos.Execute(ProcUpdate, "@sIdsContratosFormacion", CadenaIdsContratosFormacion, "@IdTipoTrimestre", Trimestre, "@Ano", Año,
                                         "@FechaComunicacionTrimestre", IIf(uxpckFechaComunicacionTrimestre.Checked, uxpckFechaComunicacionTrimestre.Value.Date, DBNull.Value),
                                         "@IdIdentidad", GLOBAL_IdIdentidad)
            ' Raised before Close so listeners can reload their rows; if Execute throws, both
            ' steps are skipped, the error is logged and the form stays open for another try.
            OnFinGuardado()
            Close()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
End Class
