' Backs a viewer form for accounting balances. Before every search it rebuilds the grid columns
' and, when a query thread exists, picks the procedure name from the selected balance's
' IdTipoBalance. It then hands off to the base Buscar. Filter handlers keep the combos consistent:
' the company reloads the fiscal years, "see months" gates the accumulated and comparative
' options, and comparative gates difference. Optional IdBalance preselects a balance once
' initialisation ends.
Imports Recursos.Comun

Public Class ContabilidadBalancesVisorForm

#Region " Inicializacion "
    Private bEsBalanceECPN As Boolean
    ''' <summary>
    ''' IdTipoBalance value that switches Buscar to the equity-changes layout and procedure.
    ''' </summary>
    Private BALANCE_ECPN As Integer = 8
    ''' <summary>
    ''' Set by the caller before the form initialises; PostInicializacion only applies it when it is
    ''' above zero.
    ''' </summary>
    Public Property IdBalance As Integer
    Public Overrides Sub PreInicializacion()

        ' The viewer is read-only, so the create, view, modify and delete buttons are removed from
        ' the general toolbar.
        ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonNuevo)
        ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonVer)
        ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonModificar)
        ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonEliminar)

        ' The "MM" custom format shows only the month number in both ends of the month range.
        uxfltMes.DateTimePickerDesde.CustomFormat = "MM"
        uxfltMes.DateTimePickerHasta.CustomFormat = "MM"

    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        ' Each button's Tag receives the handler to run for it, after the base class has set its
        ' own.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Me.Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Me.Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Me.Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Me.Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Me.Salir)

        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Me.Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Me.Buscar)

    End Sub

    Public Overrides Sub PostInicializacion()
        ' A zero IdBalance leaves the balance combo with whatever selection it already had.
        If IdBalance > 0 Then
            ControlUX.PonerValor(IdBalance, uxfltBalance.ComboBox)
        End If
    End Sub

#End Region

#Region "Eventos controles"

    Private Sub uxfltSociedad_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltSociedad.SelectedValueChanged
        ' The fiscal-year combo's query is filtered by the selected company, so it must be
        ' reloaded after the parameter changes.
        uxfltEjercicio.ParametrosSelect.Parametros("@IdSociedad").Value = uxfltSociedad.Valor
        uxfltEjercicio.CargaDatosAhora()
    End Sub

    Private Sub uxfltVerMeses_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltVerMeses.SelectedValueChanged
        ' Accumulated and comparative options only make sense with the monthly breakdown (value
        ' 1).
        uxfltAcumulados.Enabled = CInt(uxfltVerMeses.Valor) = 1
        uxfltComparativa.Enabled = CInt(uxfltVerMeses.Valor) = 1
        ' Difference needs both the monthly breakdown and comparative enabled.
        uxfltDiferencia.Enabled = CInt(uxfltVerMeses.Valor) = 1 And CInt(uxfltComparativa.Valor) = 1
    End Sub

    Private Sub uxfltComparativa_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltComparativa.SelectedValueChanged
        uxfltDiferencia.Enabled = CInt(uxfltComparativa.Valor) = 1
    End Sub

    Public Overrides Sub Buscar(sender As Object, e As System.EventArgs)
        Dim drBalance As DataRow
        drBalance = ControlUX.CogeRegistroActual(uxfltBalance.ComboBox)
        ' Without a selected balance the search is abandoned and the base search never runs.
        If drBalance Is Nothing Then Exit Sub

        If CInt(drBalance("IdTipoBalance")) = BALANCE_ECPN Then
            If myThreadConsulta IsNot Nothing Then myThreadConsulta.NombreProcedimiento = "up_cb_BalanceCambiosPatrimonio_Select"
            Me.bEsBalanceECPN = True

            'Cargo las columnas del grid
            uxgrd.DataSource = Nothing
            With uxgrd.Columns
                .Clear()
                ' Level column is bound but hidden, carried with each row without being shown.
                .Add(Me.CreaColumnGrid("Nivel", "lvl", False, False))
                .Add(Me.CreaColumnGrid("Partida", "NombrePartida", False, True))
                .Add(Me.CreaColumnGrid("Capital Escriturado", "Capital Escriturado", True, True))
                .Add(Me.CreaColumnGrid("Capital No Exigido", "Capital No Exigido", True, True))
                .Add(Me.CreaColumnGrid("Prima de emision", "Prima de emision", True, True))
                .Add(Me.CreaColumnGrid("Reservas", "Reservas", True, True))
                .Add(Me.CreaColumnGrid("(Acciones y participaciones en patrimonio propias)", "(Acciones y participaciones en patrimonio propias)", True, True))
                .Add(Me.CreaColumnGrid("Resultados de ejercicios anteriores", "Resultados de ejercicios anteriores", True, True))
                .Add(Me.CreaColumnGrid("Otras aportaciones de socios", "Otras aportaciones de socios", True, True))
                .Add(Me.CreaColumnGrid("Resultado del ejercicio", "Resultado del ejercicio", True, True))
                .Add(Me.CreaColumnGrid("(Dividendo a cuenta)", "(Dividendo a cuenta)", True, True))
                .Add(Me.CreaColumnGrid("Otros instrumentos de patrimonio neto", "Otros instrumentos de patrimonio neto", True, True))
                .Add(Me.CreaColumnGrid("Ajustes por cambios de valor", "Ajustes por cambios de valor", True, True))
                .Add(Me.CreaColumnGrid("Subvenciones, donaciones y legados recibidos", "Subvenciones, donaciones y legados recibidos", True, True))
                .Add(Me.CreaColumnGrid("TOTAL", "TOTAL", True, True))
            End With

        Else

            If myThreadConsulta IsNot Nothing Then myThreadConsulta.NombreProcedimiento = "up_cb_BalanceSeleccion_Select_DesgloseMeses"
            Me.bEsBalanceECPN = False

            'Cargo las columnas del grid
            uxgrd.DataSource = Nothing
            With uxgrd.Columns
                .Clear()

                ' Hidden key column for the line item; it still gets the N2 numeric style.
                .Add(Me.CreaColumnGrid("IdBalancePartida", "IdBalancePartida", True, False))
                .Add(Me.CreaColumnGrid("Partida", "Partida", False, True))
                If CInt(uxfltVerMeses.Valor) = 1 Then
                    ' Per month, the current-year column is followed by prior-year and difference
                    ' columns when enabled. Field names are the month number or Acu plus the
                    ' month, prefixed by Ant or Dif for the extras. With months, no accumulation,
                    ' comparative and difference, the grid gets 2 + 12×3 + 3 = 41 columns.
                    For iMes As Integer = 1 To 12
                        If CInt(uxfltAcumulados.Valor) = 0 Then
                            .Add(Me.CreaColumnGrid(MonthName(iMes, False) & " " & AñoEjercicioSeleccionado(), CStr(iMes), True, True))
                            If CInt(uxfltComparativa.Valor) = 1 Then
                                ' Subtraction binds tighter than &, so the header gets the year
                                ' minus one, not a string with "-1" appended.
                                .Add(Me.CreaColumnGrid(MonthName(iMes, False) & " " & AñoEjercicioSeleccionado() - 1, "Ant" & iMes, True, True))
                                If CInt(uxfltDiferencia.Valor) = 1 Then
                                    .Add(Me.CreaColumnGrid("Dif. " & MonthName(iMes, False), "Dif" & iMes, True, True))
                                End If
                            End If
                        Else
                            .Add(Me.CreaColumnGrid(MonthName(iMes, False) & " " & AñoEjercicioSeleccionado(), "Acu" & iMes, True, True))
                            If CInt(uxfltComparativa.Valor) = 1 Then
                                .Add(Me.CreaColumnGrid(MonthName(iMes, False) & " " & AñoEjercicioSeleccionado() - 1, "AntAcu" & iMes, True, True))
                                If CInt(uxfltDiferencia.Valor) = 1 Then
                                    .Add(Me.CreaColumnGrid("Dif. " & MonthName(iMes, False), "DifAcu" & iMes, True, True))
                                End If
                            End If
                        End If
                    Next
                End If
                ' The yearly balance columns are always added, whether or not months are shown.
                ' With no year selected the header year is 0, and the comparative one is -1.
                .Add(Me.CreaColumnGrid("Saldo " & AñoEjercicioSeleccionado(), "Saldo", True, True))
                If CInt(uxfltComparativa.Valor) = 1 Then
                    .Add(Me.CreaColumnGrid("Saldo " & AñoEjercicioSeleccionado() - 1, "SaldoAnterior", True, True))
                    If CInt(uxfltDiferencia.Valor) = 1 Then
                        .Add(Me.CreaColumnGrid("Diferencia", "Diferencia", True, True))
                    End If
                End If
            End With
        End If

        ' Runs only after the procedure name and columns are set, so what it loads meets the
        ' layout chosen above.
        MyBase.Buscar(sender, e)
    End Sub

    ''' <summary>
    ''' Builds an unbound-style text column tied to the data field sCampo. Numeric columns get
    ''' two-decimal formatting, right alignment and a fixed width of 90. Other columns size
    ''' themselves to the displayed cells.
    ''' </summary>
    Private Function CreaColumnGrid(ByVal sCabecera As String, ByVal sCampo As String, Optional ByVal bDecimal As Boolean = True, Optional ByVal bVisible As Boolean = True) As DataGridViewColumn
        Dim colCampo As DataGridViewColumn = New DataGridViewColumn(New DataGridViewTextBoxCell())
        colCampo.HeaderText = sCabecera
        colCampo.DataPropertyName = sCampo
        colCampo.Visible = bVisible
        If bDecimal Then
            colCampo.DefaultCellStyle.Format = "N2"
            colCampo.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            colCampo.Width = 90
        Else
            colCampo.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        End If
        Return colCampo
    End Function

    Private Sub uxfltTrimestreDesde_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTrimestreDesde.CheckedChanged
        ' The "to" quarter's checkbox appears only while the "from" quarter is checked, and its
        ' checked state follows it.
        uxfltTrimestreHasta.CheckBox.Visible = uxfltTrimestreDesde.Checked
        uxfltTrimestreHasta.Checked = uxfltTrimestreDesde.Checked
    End Sub

#End Region

#Region "Funciones locales"
    ''' <summary>
    ''' Reads the Año field of the row currently selected in the fiscal-year combo. Returns 0 when
    ''' nothing is selected.
    ''' </summary>
    Private Function AñoEjercicioSeleccionado() As Integer
        Dim dr As DataRow = ControlUX.CogeRegistroActual(uxfltEjercicio.ComboBox)
        If dr IsNot Nothing Then Return CInt(dr("Año"))

        Return 0
    End Function

#End Region

End Class
