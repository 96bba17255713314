''' <summary>
''' Sets up the inherited label combo, outside design time only, as the company field bound to
''' IdSociedad, loaded from up_Sociedades_Select and filtered by the current user's id and type. The
''' global company id is passed to PonerValor only when Load finds the combo empty.
''' </summary>
Public Class LabelComboSociedad

    ' Control para Label Combo de SOCIEDADES

    Private Sub LabelComboSociedad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If Recursos.Declaraciones.GLOBAL_TiempoDiseno = False Then
                Me.ProcSelect = "up_Sociedades_Select"
                Me.MiembroMostrar = "NombreComercial"
                Me.MiembroValor = "IdSociedad"
                Me.NombreParametro = "@IdSociedad"
                Me.NombreCampo = "IdSociedad"
                Me.Texto = "Sociedad"
                ' Removing any existing keys first keeps Add from hitting a duplicate key and
                ' makes sure the current global user values are the ones sent.
                If Me.ParametrosSelect.Parametros.ContainsKey("@IdUsuario") Then Me.ParametrosSelect.Parametros.Remove("@IdUsuario")
                If Me.ParametrosSelect.Parametros.ContainsKey("@IdTipoUsuario") Then Me.ParametrosSelect.Parametros.Remove("@IdTipoUsuario")
                Me.ParametrosSelect.Parametros.Add("@IdUsuario", Recursos.Declaraciones.GLOBAL_IdUsuario)
                Me.ParametrosSelect.Parametros.Add("@IdTipoUsuario", Recursos.Declaraciones.GLOBAL_IdTipoUsuario)
                Me.UsarComboEscribe = True
                Me.AutoCargarDatos = True
                Me.IgnorarBorrarValor = True
                Me.MantenerDatosParaSiguienteRegistro = False
                ' The global default is applied only on the first load; a combo that already has
                ' items keeps its existing selection.
                If Me.ComboBox.Items.Count = 0 Then
                    CargaDatos()
                    Recursos.Comun.ControlUX.PonerValor(Declaraciones.GLOBAL_IdSociedad, Me.ComboBox)
                End If
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
End Class
