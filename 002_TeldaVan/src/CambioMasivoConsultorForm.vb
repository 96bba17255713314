' Moves every client entity from one consultant to another in bulk. Choosing the old consultant in
' LabelCombo1 counts its client entities and shows the count in Label1. ValidarDatos needs two
' different consultants and asks the user to confirm that count. GuardarOtrosDatos then runs the
' bulk update and writes one log row per affected entity. The count in iRegistros is shared
' between the selection handler and the confirmation prompt.
Imports Recursos
Imports Recursos.ComunSalud
Imports Recursos.ComunSalud.Datos
Imports Recursos.Comun.Datos.GestorDatos
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports RecursosCF
Imports RecursosCF.ComunCF.Datos
Imports System.Data.SqlClient

Public Class CambioMasivoConsultorForm
    Inherits Recursos.Comun.ControlUX.IntecoFormModi20

    ''' <summary>
    ''' Client entities of the consultant selected in LabelCombo1; it is set only when that
    ''' selection changes, so the prompt shows the last count read.
    ''' </summary>
    Private iRegistros As Integer

    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()
    End Sub

    Public Overrides Sub PostInicializacion()
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim bRetorno As Boolean = True
            uxErrorProvider.SetError(LabelCombo1, "")
            ' A value of "0" means no consultant is chosen. The save goes on only when both combos
            ' are set and differ, so 7 and 7 is refused.
            If Not LabelCombo1.ComboBox.SelectedValue.ToString.Equals("0") And Not LabelCombo2.ComboBox.SelectedValue.ToString.Equals("0") And Not LabelCombo1.ComboBox.SelectedValue.ToString.Equals(LabelCombo2.ComboBox.SelectedValue.ToString) Then
                Dim result As DialogResult = MessageBox.Show("Se van a modificar " + iRegistros.ToString + " registros. ¿Desea continuar?", "Confirmacion", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = Windows.Forms.DialogResult.Yes Then
                    bRetorno = True
                Else
                    bRetorno = False
                    Return bRetorno
                End If

            Else
                ' When neither value is "0", the only way to reach this branch is that both
                ' consultants are the same, which picks the second message.
                uxErrorProvider.SetError(LabelCombo1, If(LabelCombo1.ComboBox.SelectedValue.ToString.Equals("0") Or LabelCombo2.ComboBox.SelectedValue.ToString.Equals("0"), "Debe seleccionar ambos consultores", "Los consultores no pueden ser el mismo"))
                bRetorno = False
                Return bRetorno
            End If
            Return bRetorno


        Catch ex As Exception
            ' Any error is logged and the save is refused.
            Dim bRetorno As Boolean = False
            Log(ex, Me)
            Return bRetorno
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
    End Sub
    Public Overrides Sub GuardarOtrosDatos()

        Dim vNewID As New GestorParametros
        vNewID.Add("@IdConsultorAntiguo", LabelCombo1.ComboBox.SelectedValue)
        vNewID.Add("@IdConsultorNuevo", LabelCombo2.ComboBox.SelectedValue)
        vNewID.Add("@IdTipoEntidad", TipoEntidad.CLIENTE)

        ' Read before the bulk update so that each row still carries the old consultant's id and
        ' name for the log.
        Dim dtConsultores As DataTable = [Select]("up_cf_Entidades_Select", "@IdConsultor", LabelCombo1.ComboBox.SelectedValue, "@IdTipoEntidad", TipoEntidad.CLIENTE)

        Execute("up_cf_Entidades_UpdateMasivoConsultor", vNewID)

        ' One log insert per entity read above; the new consultant's name is the combo's display
        ' text.
        For Each drFila As DataRow In dtConsultores.Rows
            Dim IdEntidad As String = drFila("IdEntidad").ToString
            Dim VnuevoConsultor As New GestorParametros
            VnuevoConsultor.Add("@IdEntidad", IdEntidad)
            VnuevoConsultor.Add("@IdConsultorAntiguo", drFila("IdConsultor"))
            VnuevoConsultor.Add("@NombreConsultorAntiguo", drFila("NombreConsultor"))
            VnuevoConsultor.Add("@IdConsultorNuevo", LabelCombo2.ComboBox.SelectedValue)
            VnuevoConsultor.Add("@NombreConsultorNuevo", LabelCombo2.ComboBox.Text)
            Execute("up_cf_log_Entidades_Consultor_Insert", VnuevoConsultor)
        Next

    End Sub

    Private Sub LabelCombo1_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LabelCombo1.SelectedValueChanged
        Dim dtConsultores As DataTable = [Select]("up_cf_Entidades_Select", "@IdConsultor", LabelCombo1.ComboBox.SelectedValue, "@IdTipoEntidad", TipoEntidad.CLIENTE)

        ' For example, 12 returned rows give iRegistros = 12 and the prompt "Se van a modificar 12
        ' registros".
        iRegistros = CInt(dtConsultores.Rows.Count.ToString)

        If iRegistros <> 0 Then
            Label1.Text = iRegistros.ToString
        Else
            Label1.Text = "0"
        End If
    End Sub
End Class
