' Shows a personnel picker at the mouse pointer, loads it for the campaign in IdCampaña, and on
' Aceptar copies the chosen value and text into properties the caller reads after closing.
Imports Recursos

Public Class ModuloCampañasIntegrantesPersonalForm

    Private Sub uxbtnAceptar_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
    ) Handles uxbtnAceptar.Click

        Personal = uxcmbPersonal.Valor
        PersonalNombre = uxcmbPersonal.ComboBox.Text
        Me.Close()
    End Sub
    

    Private Sub ModuloCampañasIntegrantesPersonalForm_Load( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs _
        ) Handles Me.Load

        Me.StartPosition = FormStartPosition.Manual
        Me.Location = Control.MousePosition

        uxcmbPersonal.ParametrosSelect.Parametros.Clear()
        ' IdCampaña is read only here, so it must be set before the form loads.
        uxcmbPersonal.ParametrosSelect.Parametros.Add("@IdCampaña", IdCampaña)
        uxcmbPersonal.CargaDatosAhora()

    End Sub

    Public Property IdCampaña As Integer
    ''' <summary>
    ''' Stays DBNull.Value if the form closes without Aceptar.
    ''' </summary>
    Public Property Personal As Object = DBNull.Value
    Public Property PersonalNombre As String = String.Empty
End Class
