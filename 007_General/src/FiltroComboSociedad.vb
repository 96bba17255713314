''' <summary>
''' Sets up the inherited filter combo, outside design time only, to list companies from
''' up_Sociedades_Select, restricted by the current user's id and user type. Load and CheckedChanged
''' share bPrimerChequeo, so the first-check setup runs once, whichever handler reaches it first.
''' That setup loads the list if it is empty, passes the global company id to PonerValor, and picks
''' the first item if nothing is selected. SelectedIndexChanged keeps a selection in place while
''' items exist.
''' </summary>
Public Class FiltroComboSociedad

    ' Control para Filtro Combo de SOCIEDADES

    Private bPrimerChequeo As Boolean = True
    Public Property CheckBoxEnabled() As Boolean
        Get
            Return uxchkFiltro.Enabled
        End Get
        Set(ByVal value As Boolean)
            uxchkFiltro.Enabled = value
        End Set
    End Property
    Private Sub FiltroComboSociedad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If Recursos.Declaraciones.GLOBAL_TiempoDiseno = False Then
                Me.ProcSelect = "up_Sociedades_Select"
                Me.MiembroMostrar = "NombreComercial"
                Me.MiembroValor = "IdSociedad"
                Me.NombreParametro = "@IdSociedad"
                Me.Texto = "Sociedad"
                ' These are added without clearing existing keys first, so this Load path expects
                ' an empty parameter collection.
                Me.ParametrosSelect.Parametros.Add("@IdUsuario", Recursos.Declaraciones.GLOBAL_IdUsuario)
                Me.ParametrosSelect.Parametros.Add("@IdTipoUsuario", Recursos.Declaraciones.GLOBAL_IdTipoUsuario)
                Me.UsarComboEscribe = True
                Me.AutoCargarDatos = True
                Me.SeleccionarSiempre = True
                Me.ComboBox.IgnorarBorrarValor = True
                ' When the checkbox starts checked, the setup runs here and clears bPrimerChequeo
                ' so CheckedChanged will not repeat it.
                If Me.CheckBox.Checked = True Then
                    If Me.ComboBox.Items.Count = 0 Then
                        CargaDatos()
                    End If
                    Recursos.Comun.ControlUX.PonerValor(Declaraciones.GLOBAL_IdSociedad, Me.ComboBox)
                    ' If PonerValor leaves no selection, for example because the global id is not
                    ' among the loaded items, the first company is chosen; with zero items nothing
                    ' is selected.
                    If Me.ComboBox.SelectedIndex = -1 And Me.ComboBox.Items.Count > 0 Then Me.ComboBox.SelectedIndex = 0
                    bPrimerChequeo = False
                End If
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub FiltroComboSociedad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.CheckedChanged
        Try
            If Recursos.Declaraciones.GLOBAL_TiempoDiseno = False Then
                ' The handler fires on unchecking as well as checking, but this flag limits the
                ' setup to the first change.
                If bPrimerChequeo Then
                    If Me.ComboBox.Items.Count = 0 Then
                        CargaDatos()
                    End If
                    Recursos.Comun.ControlUX.PonerValor(Declaraciones.GLOBAL_IdSociedad, Me.ComboBox)
                    If Me.ComboBox.SelectedIndex = -1 And Me.ComboBox.Items.Count > 0 Then Me.ComboBox.SelectedIndex = 0
                    bPrimerChequeo = False
                End If
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Private Sub FiltroComboSociedad_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.SelectedIndexChanged
        Try
            ' A cleared selection is immediately reset to item 0 while the list has items; any
            ' exception here is swallowed without logging.
            If Me.ComboBox.SelectedIndex = -1 And Me.ComboBox.Items.Count > 0 Then Me.ComboBox.SelectedIndex = 0
        Catch ex As Exception

        End Try

    End Sub
End Class
