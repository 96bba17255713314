' Lets the user pick a report type whose choices depend on the selected print origin. Report types
' are loaded once before base initialization, and each change of origin filters them into the type
' combo. The origin comes from IdOrigenImpresion and the type from the first row of myDataTable. A
' type must be chosen for validation to pass.
Imports Recursos

Public Class InformesTiposModiForm

#Region " Atributos "

    Private myImpresionInformes

    Private myListColumnas As List(Of String)
    Private myDataTableTiposDato As DataTable
    Private bCambiadoInforme As Boolean
    Private btBinario As Byte()
    Private bPermitirPaginacion As Boolean
    Private myDataTableTiposInformes As DataTable
    Private bCargando As Boolean = True

#End Region

#Region " Propiedades "

    Public Property IdOrigenImpresion As Integer

#End Region

#Region " Funciones "

    Public Overrides Sub PreInicializacion()
        ' Loaded before base initialization so the origin handler has rows to filter; the handler
        ' reloads them if this is still Nothing.
        myDataTableTiposInformes = Comun.Datos.Select("up_InformesPropiosTipos_Select")
        MyBase.PreInicializacion()
    End Sub

    Public Overrides Function CargarDatos() As DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()
        ' The origin is set before the type, since the type combo's items come from the origin
        ' filter.
        Comun.ControlUX.PonerValor(IdOrigenImpresion, uxcmbOrigenImpresion)

        If myDataTable.Rows.Count > 0 Then
            Comun.ControlUX.PonerValor(myDataTable.Rows(0).Item(uxcmbTipoInforme.NombreCampo), uxcmbTipoInforme)
        End If
    End Sub

    Public Overrides Sub PostInicializacion()
        bCargando = False
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            ValidarDatos = True

            ' An index of -1 means no item is selected, so validation fails and the error mark is
            ' shown; otherwise the mark is cleared.
            If uxcmbTipoInforme.ComboBox.SelectedIndex = -1 Then
                uxErrorProvider.SetError(uxcmbTipoInforme, "Por favor, introduzca un tipo de informe.")
                Return False
            Else
                uxErrorProvider.SetError(uxcmbTipoInforme, String.Empty)
            End If
        Catch ex As Exception
            ValidarDatos = False
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Comun.Datos.GestorEnlaces)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
    End Sub

#End Region

    Private Sub uxcmbOrigenImpresion_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbOrigenImpresion.SelectedValueChanged
        ' Descripcion: Rellena el combo de tipo de informe segun el origen de impresión
        Dim myDataTableDt As DataTable
        Try
            ' A null origin leaves the type combo unchanged.
            If Comun.Datos.IsNullOrNothing(uxcmbOrigenImpresion.Valor) Then
                Exit Sub
            Else
                If Comun.Datos.IsNullOrNothing(myDataTableTiposInformes) Then
                    myDataTableTiposInformes = Comun.Datos.Select("up_InformesPropiosTipos_Select")
                End If

                ' For example, origin 3 keeps types with IdOrigenImpresion 3 plus types with no
                ' origin.
                myDataTableTiposInformes.DefaultView.RowFilter = "IdOrigenImpresion=" & uxcmbOrigenImpresion.Valor & " or IdOrigenImpresion is null"
                myDataTableDt = myDataTableTiposInformes.DefaultView.ToTable

                Comun.ControlUX.CargaCombo(uxcmbTipoInforme.ComboBox, myDataTableDt)
                ' ToTable has already copied the rows, so clearing the filter leaves the shared
                ' view unfiltered for the next change.
                myDataTableTiposInformes.DefaultView.RowFilter = String.Empty
            End If
        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
End Class
