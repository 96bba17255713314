' Edit form for a conversion between two measurement units. ValidarDatos requires a positive
' factor and two different units, and rejects a unit pair already stored under another record.
' Typing a factor keeps the inverse field filled with its reciprocal. Choosing the initial unit
' reloads the final-unit list, limited to the initial unit's type. On save, the global identity is
' added as an extra parameter.
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun

Public Class ConversionesModiForm
    Inherits IntecoFormModi20


    Public Overrides Function CargarDatos() As DataTable
        'Muchas veces no será necesario
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()
        'Tampoco será necesario...
    End Sub

    Public Overrides Sub PostInicializacion()
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim esCorrecto As Boolean = True

            ' OrElse keeps CDbl from running on empty text; non-numeric text makes CDbl throw,
            ' which the Catch turns into a failed validation.
            If String.IsNullOrEmpty(Me.uxtxtFactorConversion.Valor) OrElse CDbl(Me.uxtxtFactorConversion.Valor) <= 0 Then
                uxErrorProvider.SetError(Me.uxtxtFactorConversion, "Por favor, introduzca un valor de conversión correcto.")
                esCorrecto = False
            Else
                uxErrorProvider.SetError(Me.uxtxtFactorConversion, String.Empty)
            End If

            If CInt(Me.uxcmbUnidadInicial.Valor) = CInt(Me.uxcmbUnidadFinal.Valor) Then
                uxErrorProvider.SetError(Me.uxcmbUnidadFinal, "Por favor, introduzca una unidad de conversion final distinta a la inicial.")
                esCorrecto = False
            Else
                uxErrorProvider.SetError(Me.uxcmbUnidadFinal, String.Empty)
            End If

            If esCorrecto Then
                ' The duplicate lookup runs only once both field checks pass, so it never queries
                ' with a rejected pair.
                Dim tablaConversion As DataTable = Datos.Select(Me.ProcSelect, _
                                                      "@IdUnidadMedidaInicial", Me.uxcmbUnidadInicial.Valor, _
                                                      "@IdUnidadMedidaFinal", Me.uxcmbUnidadFinal.Valor)

                ' A returned row is a duplicate only if it belongs to another record: when editing
                ' conversion 7, a row with IdConversion 7 passes, while one with IdConversion 9 is
                ' reported as repeated.
                If Not tablaConversion Is Nothing AndAlso tablaConversion.Rows.Count > 0 AndAlso CInt(tablaConversion.Rows(0)("IdConversion")) <> Me.Id Then
                    uxErrorProvider.SetError(Me.uxcmbUnidadFinal, "La conversión está repetida. Por favor, introduzca unas unidades de conversion distintas.")
                    esCorrecto = False
                Else
                    uxErrorProvider.SetError(Me.uxcmbUnidadFinal, String.Empty)
                End If
            End If
            Return esCorrecto

        Catch ex As Exception
            ' Any exception, such as a non-numeric factor, is logged and makes the whole
            ' validation fail.
            Dim ValorRetorno As Boolean = False
            Log(ex, Me)
            Return ValorRetorno
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

    End Sub

    ''' <summary>
    ''' En este procedimiento se guardan otros datos en la base de datos distintos al registro actual.
    ''' Utilícelo para introducir registros relacionados con el actual.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()

    End Sub

    Private Sub uxtxtFactorConversion_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtFactorConversion.TextChangedTextBox
        Try
            ' A factor of 4 gives an inverse of "0.25"; zero or negative values show 0 instead of
            ' dividing; non-numeric text throws, is logged, and leaves the inverse unchanged.
            If CDbl(uxtxtFactorConversion.Valor) > 0 Then
                Me.uxtxtFactorConversionInverso.Valor = CStr(1 / CDbl(uxtxtFactorConversion.Valor))
            Else
                Me.uxtxtFactorConversionInverso.Valor = CStr(0)
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxcmbUnidadInicial_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbUnidadInicial.SelectedValueChanged
        Try
            uxcmbUnidadFinal.AutoCargarDatos = True
            ' Clearing first stops the previous unit's type filter from surviving; if the initial
            ' unit is not positive or not found, the final list reloads unfiltered.
            uxcmbUnidadFinal.ParametrosSelect.Parametros.Clear()
            If CInt(Me.uxcmbUnidadInicial.Valor) > 0 Then
                Dim DT As DataTable = Datos.Select("up_UnidadesMedida_Select", "@IdUnidadMedida", CStr(Me.uxcmbUnidadInicial.Valor))
                If DT.Rows.Count > 0 Then
                    Dim parametro As New Data.SqlClient.SqlParameter
                    parametro.ParameterName = "@IdTipo"
                    ' The initial unit's IdTipo limits the final-unit list to units of the same
                    ' type.
                    parametro.Value = CInt(DT.Rows(0)("IdTipo"))
                    uxcmbUnidadFinal.ParametrosSelect.Add(parametro)

                End If
            End If
            uxcmbUnidadFinal.CargaDatos()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub


End Class
