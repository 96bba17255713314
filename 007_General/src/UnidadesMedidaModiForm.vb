' Edit form for a unit of measure that checks the name and symbol, saves the record through the
' base form, and can also store one conversion between this unit and another unit of the same
' type. While the calculate checkbox is on, two combos hold the start and end units, and one of
' them is kept on this unit. A numeric value sets the factor, and the grid shows each stored
' conversion's factor multiplied or divided by that value. Changes to the name, type, combos or
' value call RellenarCombosConversiones, RellenarGridConversiones and PonerValoresConversion,
' which share the DataTable fields and btTipoConversion. GuardarOtrosDatos writes the conversion
' only while the checkbox is still checked.
Imports System.Windows.Forms
Imports Recursos
Imports Recursos.Comun

Public Class UnidadesMedidaModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20


#Region " Dim_Var "

    ''' <summary>
    ''' Rows for the start-unit combo, loaded by type, which also serve as a cache: they are
    ''' reloaded only when the selected type changes.
    ''' </summary>
    Dim myDataTableConversionesInicial As DataTable
    ''' <summary>
    ''' A copy of the start-unit rows bound to the end-unit combo, kept in the same row order so the
    ''' same index can rename both.
    ''' </summary>
    Dim myDataTableConversionesFinal As DataTable
    ''' <summary>
    ''' Rows shown in the grid, whose Resultado column PonerValoresConversion recomputes.
    ''' </summary>
    Dim myDataTableConversiones As DataTable
    ''' <summary>
    ''' 0 when the start combo holds this unit, 1 otherwise; PonerValoresConversion multiplies by
    ''' the value for 0 and divides for 1.
    ''' </summary>
    Dim btTipoConversion As Byte ' Indica si la unidad de medida actual es inicial o final

#End Region

#Region " Private "

#End Region

#Region " Procedimientos Generados "

    Public Overrides Function CargarDatos() As DataTable
        Return New DataTable()
    End Function

    Public Overrides Sub CargarControles()
        ' No hay controles
    End Sub

    Public Overrides Sub PostInicializacion()
        ' An existing record (Id > 0) keeps its type fixed, because the combos and grid are
        ' filtered by that type.
        If Me.Id > 0 Then
            uxcmbTipo.Enabled = False
        End If
        RellenarGridConversiones()
    End Sub

    Public Overrides Function ValidarDatos() As Boolean

        Dim okValidar As Boolean
        Dim myDataTable As DataTable

        Try

            okValidar = True

#Region " Nombre "

            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                okValidar = False
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If
            ' The duplicate-name check runs only for new records, and only when the name is
            ' non-empty, since okValidar is still True only then.
            If Me.Id = 0 Then
                If okValidar Then

                    myDataTable = Comun.Datos.Select(ProcSelect, "@Nombre", uxtxtNombre.Valor)
                    If Not myDataTable Is Nothing AndAlso myDataTable.Rows.Count > 0 Then
                        uxErrorProvider.SetError(uxtxtNombre, "Esta unidad se repite. Por favor, cambie el nombre.")
                        okValidar = False
                    Else
                        uxErrorProvider.SetError(uxtxtNombre, String.Empty)
                    End If
                End If
            End If

#End Region

#Region " Simbolo "

            If String.IsNullOrEmpty(uxtxtSimbolo.Valor) Then
                uxErrorProvider.SetError(uxtxtSimbolo, "Por favor, introduzca un símbolo.")
                okValidar = False
                ' Exit Function returns the function's default False, which matches okValidar at
                ' this point.
                Exit Function
            Else
                uxErrorProvider.SetError(uxtxtSimbolo, String.Empty)
            End If

#End Region

        Catch ex As Exception
            ' Any exception while validating is logged and makes the validation fail.
            okValidar = False
            ControlErrores.Log(ex, Me)
        End Try

        Return okValidar

    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        ' Adds the global identity id as an extra parameter to the base form's save.
        enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        ' Guardar conversiones inversas

        Dim GestorCV As Recursos.Comun.Datos.GestorParametros

        If uxchkCalcular.Checked Then

            ' The delete procedure for this unit's id runs before the insert, and both run only
            ' while the checkbox is checked.
            Comun.Datos.Execute("up_Conversiones_Delete_UnidadMedida", "@IdUnidadMedida", Me.Id)

            GestorCV = New Recursos.Comun.Datos.GestorParametros
            ' @IdConversion is an output parameter that starts at 0.
            GestorCV.Add("@IdConversion", 0, ParameterDirection.Output)
            GestorCV.Add("@FactorConversion", uxnudValor.Valor)
            ' A start-combo value of 0 is replaced by the form's current Me.Id, so the row that
            ' was added with Id 0 for a new unit resolves to this unit; the end-unit value is
            ' passed as it is.
            GestorCV.Add("@IdUnidadMedidaInicial", IIf(CInt(uxcmbConversionInicial.Valor) = 0, Me.Id, uxcmbConversionInicial.Valor))
            GestorCV.Add("@IdUnidadMedidaFinal", uxcmbConversionFinal.Valor)

            Comun.Datos.Execute("up_Conversiones_ConversionesInversas_Insert", GestorCV)

        End If

    End Sub

    Private Sub uxtxtNombre_TextChangedTextBox(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtNombre.TextChangedTextBox
        ' Renaming updates this unit's row in both combos (when calculating) and every row of the
        ' grid's unit-name column.
        If uxchkCalcular.Checked Then
            RellenarCombosConversiones()
        End If
        Dim i As Integer
        For i = 0 To uxgrdConversiones.RowCount - 1
            uxgrdConversiones.Rows(i).Cells(uxColumnNombreUnidadMedida.Index).Value = uxtxtNombre.Valor
        Next
    End Sub

    Private Sub uxcmbTipo_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipo.SelectedValueChanged
        RellenarCombosConversiones()
    End Sub

    Private Sub uxchkCalcular_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkCalcular.CheckedChanged
        ' The start and end combos and the value control are shown only while the checkbox is
        ' checked.
        RellenarCombosConversiones()
        uxcmbConversionInicial.Visible = uxchkCalcular.Checked
        uxcmbConversionFinal.Visible = uxchkCalcular.Checked
        uxnudValor.Visible = uxchkCalcular.Checked
    End Sub

    Private Sub uxcmbConversionInicial_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbConversionInicial.SelectedValueChanged
        Try
            If uxcmbConversionInicial.ComboBox.Items.Count > 0 AndAlso uxcmbConversionFinal.ComboBox.Items.Count > 0 Then
                ' One side must always be this unit: if neither combo holds Me.Id, the other combo
                ' is set to it; otherwise btTipoConversion records which side does.
                If CInt(uxcmbConversionInicial.Valor) <> Me.Id AndAlso CInt(uxcmbConversionFinal.Valor) <> Me.Id Then
                    ControlUX.PonerValor(Me.Id, uxcmbConversionFinal)
                Else
                    If CInt(uxcmbConversionInicial.Valor) = Me.Id Then
                        btTipoConversion = 0
                    Else
                        btTipoConversion = 1
                    End If
                End If
            End If
            If uxchkCalcular.Checked Then
                RellenarGridConversiones()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbConversionFinal_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbConversionFinal.SelectedValueChanged
        Try
            If uxcmbConversionFinal.ComboBox.Items.Count > 0 AndAlso uxcmbConversionInicial.ComboBox.Items.Count > 0 Then
                ' Mirror of the start-combo handler: if neither side is this unit, the start combo
                ' is set to Me.Id; btTipoConversion is still decided by the start combo.
                If CInt(uxcmbConversionFinal.Valor) <> Me.Id AndAlso CInt(uxcmbConversionInicial.Valor) <> Me.Id Then
                    ControlUX.PonerValor(Me.Id, uxcmbConversionInicial)
                Else
                    If CInt(uxcmbConversionInicial.Valor) = Me.Id Then
                        btTipoConversion = 0
                    Else
                        btTipoConversion = 1
                    End If
                End If
            End If
            If uxchkCalcular.Checked Then
                RellenarGridConversiones()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxnudValor_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxnudValor.ValueChanged
        PonerValoresConversion()
    End Sub

#End Region

#Region " Procedimientos adicionales "

    Private Sub RellenarCombosConversiones()

        Dim myDataRow As DataRow
        Dim i As Integer

        Try

            If uxchkCalcular.Checked Then

                ' Reloads only on first use or when the first cached row's IdTipo differs from the
                ' selected type; the rename loop below runs on every call.
                If myDataTableConversionesInicial Is Nothing OrElse CInt(myDataTableConversionesInicial.Rows(0).Item("IdTipo")) <> CInt(uxcmbTipo.Valor) Then

                    myDataTableConversionesInicial = Comun.Datos.Select("up_UnidadesMedida_Select", "@IdTipo", uxcmbTipo.Valor)

                    ' For a new record, or when myDataTable's first row has a different IdTipo
                    ' from the selected type, a row for this unit (Me.Id, current name, type) is
                    ' appended so it can be chosen in both combos.
                    If Me.Id = 0 OrElse CInt(myDataTable.Rows(0).Item("IdTipo")) <> CInt(uxcmbTipo.Valor) Then
                        myDataRow = myDataTableConversionesInicial.NewRow
                        myDataRow("IdUnidadMedida") = Me.Id
                        myDataRow("Nombre") = uxtxtNombre.Valor
                        myDataRow("IdTipo") = uxcmbTipo.Valor
                        myDataTableConversionesInicial.Rows.Add(myDataRow)
                    End If

                    ControlUX.CargaCombo(uxcmbConversionInicial.ComboBox, myDataTableConversionesInicial, "Nombre", "IdUnidadMedida")

                    ' The end combo gets its own copy with rows in the same order, which the
                    ' rename loop relies on when it uses index i in both tables.
                    myDataTableConversionesFinal = myDataTableConversionesInicial.Copy
                    ControlUX.CargaCombo(uxcmbConversionFinal.ComboBox, myDataTableConversionesFinal, "Nombre", "IdUnidadMedida")
                End If

                For i = 0 To myDataTableConversionesInicial.Rows.Count - 1
                    If CInt(myDataTableConversionesInicial.Rows(i)("IdUnidadMedida")) = Me.Id Then
                        myDataTableConversionesInicial.Rows(i)("Nombre") = uxtxtNombre.Valor
                        myDataTableConversionesFinal.Rows(i)("Nombre") = uxtxtNombre.Valor
                    End If
                Next

            Else

                ' When not calculating, the grid instead shows the stored conversions for this
                ' unit.
                RellenarGridConversiones()

            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub RellenarGridConversiones()

        Dim GestorPA As Recursos.Comun.Datos.GestorParametros
        Dim GestorP As Recursos.Comun.Datos.GestorParametros

        Try

            ' Cleared first, so a new unit with the checkbox off sends Nothing to the grid instead
            ' of old rows.
            myDataTableConversiones = Nothing

            If uxchkCalcular.Checked Then

                GestorPA = New Recursos.Comun.Datos.GestorParametros
                ' The comparison unit is whichever combo is not this unit: with Me.Id = 5, start 5
                ' and end 8 give 8; start 3 gives 3.
                GestorPA.Add("@IdUnidadMedidaComparacion", IIf(CInt(uxcmbConversionInicial.Valor) <> Me.Id, uxcmbConversionInicial.Valor, uxcmbConversionFinal.Valor))
                GestorPA.Add("@NombreUnidadMedida", uxtxtNombre.Valor)
                GestorPA.Add("@IdTipoMedida", CInt(uxcmbTipo.Valor))
                GestorPA.Add("@IdUnidadMedida", Me.Id)
                ' The calculating query passes @PermitirNulos = 1; the stored-conversions query
                ' below passes 0.
                GestorPA.Add("@PermitirNulos", 1)

                myDataTableConversiones = Comun.Datos.Select("up_Conversiones_Select_UnidadMedida", GestorPA)

                PonerValoresConversion()

            Else

                If Me.Id > 0 Then

                    GestorP = New Recursos.Comun.Datos.GestorParametros
                    GestorP.Add("@IdUnidadMedidaComparacion", Me.Id)
                    GestorP.Add("@NombreUnidadMedida", uxtxtNombre.Valor)
                    GestorP.Add("@IdTipoMedida", CInt(uxcmbTipo.Valor))
                    GestorP.Add("@IdUnidadMedida", Me.Id)
                    GestorP.Add("@PermitirNulos", 0)

                    myDataTableConversiones = Comun.Datos.Select("up_Conversiones_Select_UnidadMedida", GestorP)

                End If
            End If

            ' The grid is loaded with numeric formatting that uses separators.
            ControlUX.CargaGrid(myDataTableConversiones, uxgrdConversiones, True, ControlUX.MetodoFormato.NumericoConSeparador)

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub PonerValoresConversion()

        Dim i As Integer

        Try

            If uxchkCalcular.Checked Then

                ' When both combos hold this unit, there is no other unit to compare, so every
                ' result is 0.
                If CInt(uxcmbConversionFinal.Valor) = Me.Id AndAlso CInt(uxcmbConversionInicial.Valor) = Me.Id Then
                    For i = 0 To myDataTableConversiones.Rows.Count - 1
                        myDataTableConversiones.Rows(i)("Resultado") = 0
                    Next
                ElseIf btTipoConversion = 0 Then
                    For i = 0 To myDataTableConversiones.Rows.Count - 1
                        myDataTableConversiones.Rows(i)("Resultado") = CDec(myDataTableConversiones.Rows(i)("FactorConversion")) * uxnudValor.Valor
                    Next
                Else
                    For i = 0 To myDataTableConversiones.Rows.Count - 1
                        ' A value of zero or less gives 0 rather than dividing by it.
                        If uxnudValor.Valor > 0 Then
                            myDataTableConversiones.Rows(i)("Resultado") = CDec(myDataTableConversiones.Rows(i)("FactorConversion")) / uxnudValor.Valor
                        Else
                            myDataTableConversiones.Rows(i)("Resultado") = 0
                        End If
                    Next
                End If

            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

End Class
