''' <summary>
''' Edits a notice-template recipient. It shows and saves an instant-versus-queued sending choice,
''' stored as the "EnvioInstantaneo" column, through two option buttons. It requires a name before
''' saving and passes the current identity and the sending choice as extra save parameters.
''' </summary>
Public Class AvisosPlantillasDestinatariosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

#Region "Métodos (públicos)"

    Public Overrides Function CargarDatos() As DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()
    End Sub

    Public Overrides Sub PostInicializacion()
        ' When there is no data table or it has no rows, neither option is set here, so the
        ' buttons keep their designer state.
        If Me.myDataTable IsNot Nothing AndAlso myDataTable.Rows.Count > 0 Then
            ' A null value counts as 0. Only exactly 1 selects instant sending, so a stored 2
            ' would fall to the queued option.
            If CInt(Recursos.Comun.Datos.IsNullOrNothing(myDataTable.Rows(0)("EnvioInstantaneo"), 0)) = 1 Then
                uxoptEnvioAlMomento.Checked = True
            Else
                uxoptEnvioEnPila.Checked = True
            End If
        End If
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim resutaldo As Boolean = True
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                resutaldo = False
            Else
                ' Clearing with an empty string removes the marker left by an earlier failed check
                ' once a name is entered.
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If
            Return resutaldo
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
            ' Any exception is logged and treated as invalid, so nothing is saved.
            Return False
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
        ' Writes 1 or 0, the same values the loading step reads, so reopening the record restores
        ' the chosen option.
        If uxoptEnvioAlMomento.Checked = True Then
            enlaces.ParametrosExtra.Add("@EnvioInstantaneo", 1)
        Else
            enlaces.ParametrosExtra.Add("@EnvioInstantaneo", 0)
        End If
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
    End Sub

#End Region

End Class
