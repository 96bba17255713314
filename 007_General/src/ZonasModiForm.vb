Public Class ZonasModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    Private iIdTipo As General.ComunGeneral.Datos.TiposZonasGeograficas
    Public Property IdTipo() As General.ComunGeneral.Datos.TiposZonasGeograficas
        Get
            Return Me.iIdTipo
        End Get
        Set(ByVal value As General.ComunGeneral.Datos.TiposZonasGeograficas)
            Me.iIdTipo = value
        End Set
    End Property

    Public Overrides Function CargarDatos() As System.Data.DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()
    End Sub


    Public Overrides Sub PostInicializacion()

        'Cambiamos la propiedad ScrollBars de los Multiline desde el diseñador, porque si no ocurre un BUG en el diseñador
        Me.uxtxtObservaciones.TextBox.ScrollBars = ScrollBars.Both


        ' When a type is preset, it is shown in the combo and locked so the zone keeps that type.
        If Me.iIdTipo > 0 Then
            Recursos.Comun.ControlUX.PonerValor(Me.iIdTipo, Me.uxcmbTipoZona)
            Me.uxcmbTipoZona.Enabled = False
        End If

        AddHandler Me.uxtxtNombreFiltro.TextChangedTextBox, AddressOf uxtxtNombreFiltro_TextChangedTextBox
        AddHandler Me.uxcmbTipo.SelectedValueChanged, AddressOf uxcmbTipo_SelectedValueChanged
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Dim Resultado As Boolean
        Try
            'Inicializamos el resultado de la validación
            Resultado = True

            'Comprobar que tenemos un nombre introducido (en una app real, tb habría de hacerse con el prefijo y el codigo)
            If String.IsNullOrEmpty(Me.uxtxtNombre.Valor) = True Then
                Me.uxErrorProvider.SetError(Me.uxtxtNombre, "Por favor, introduzca un nombre.")
                Resultado = False
                ' Exit Try goes straight to Return with Resultado set to False.
                Exit Try
            Else
                Me.uxErrorProvider.SetError(Me.uxtxtNombre, String.Empty)
            End If

        Catch ex As Exception
            Resultado = False
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

        'Devolvemos el resultado de la validación
        Return Resultado
    End Function


    Public Overrides Sub GuardarDatos(ByRef Enlaces As Recursos.Comun.Datos.GestorEnlaces)
        Try
            'Indicamos el IdIdentidad como Parámetro extra, para que lo inserte en la tabla de zonas
            Enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub GuardarOtrosDatos()

        Try
            'Como el panel de asignación guarda los datos, necesito darle el valor de los parámetros para que el guardado lo haga correctamente
            With uxPanelAsignacionZonas
                'Parámetros que rellenamos siempre
                .ParametrosGuardar.Parametros.Item("@IdZona").ValorPorDefecto = Me.Id
                ' Both defaults must be set before GuardaDatosAsignados, because the panel takes
                ' these parameter values when it saves each assigned row.
                .ParametrosGuardar.Parametros.Item("@IdIdentidad").ValorPorDefecto = Recursos.Declaraciones.GLOBAL_IdIdentidad

                'Y por fin guardamos los datos
                .GuardaDatosAsignados()
            End With
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub


    Private Sub uxPanelAsignacionZonas_PreCargaAsignados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxPanelAsignacionZonas.PreCargaAsignados
        Try
            ' Assigned zones are loaded only for the zone being edited.
            Me.uxPanelAsignacionZonas.ParametrosSelectAsignados.Parametros.Add("@IdZona", Me.Id)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxPanelAsignacionZonas_PreCargaDisponibles(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxPanelAsignacionZonas.PreCargaDisponibles
        Try
            Me.uxPanelAsignacionZonas.ParametrosSelectDisponibles.Parametros.Add("@IdZona", Me.Id)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
    Private Sub uxtxtNombreFiltro_TextChangedTextBox(ByVal sender As Object, ByVal e As System.EventArgs)
        CambiarFiltroDisponibles()
    End Sub
    Private Sub uxcmbTipo_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        CambiarFiltroDisponibles()
    End Sub

    Private Sub CambiarFiltroDisponibles()
        Try
            Dim RowFilter As String = String.Empty

            If CInt(Me.uxcmbTipo.Valor) > 0 Then
                RowFilter = "IdTipo=" & CInt(Me.uxcmbTipo.Valor).ToString & ""
            End If

            ' With type 2 and the text "Al" the filter becomes IdTipo=2 and Nombre like '%Al%'.
            ' With neither, it stays empty and all rows show.
            If Len(Me.uxtxtNombreFiltro.Valor) > 0 Then
                If Len(RowFilter) > 0 Then
                    RowFilter = RowFilter & " and "
                End If
                ' Single quotes are doubled so a typed name cannot end the string literal in the
                ' RowFilter expression; for example O'Brien becomes Nombre like '%O''Brien%'.
                RowFilter = RowFilter & "Nombre like '%" & Replace(Me.uxtxtNombreFiltro.Valor, "'", "''") & "%'"
            End If
            Me.uxPanelAsignacionZonas.DataTableDisponibles.DefaultView.RowFilter = RowFilter
            ' ToTable copies only the filtered rows into a new table for the grid, while
            ' DataTableDisponibles keeps every row, so each later filter change starts again from
            ' the full list.
            Me.uxPanelAsignacionZonas.GridDisponibles.DataSource = Me.uxPanelAsignacionZonas.DataTableDisponibles.DefaultView.ToTable()

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub
End Class
