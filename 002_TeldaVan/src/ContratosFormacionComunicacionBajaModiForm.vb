' Records or clears the termination-notice date for one or more training contracts named by a
' single id string. On load the form reads those contracts through ProcSelect and shows their
' shared date when the rows agree. When a single contract has no notice date but has an end date,
' the picker cannot go earlier than that end date. Saving asks for confirmation, checks the picked
' date against that end date, and sends the id string, the date or DBNull and the current identity
' to ProcUpdate. It can then open a report filtered by the same ids.
Imports Recursos.Declaraciones

Public Class ContratosFormacionComunicacionBajaModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi


    ''' <summary>
    ''' Rows returned by ProcSelect at load. Validacion reads FechaFinReal from row 0 here, so the
    ''' table must be filled before saving.
    ''' </summary>
    Private myDataTable As DataTable
    ''' <summary>
    ''' Id list passed unchanged to ProcSelect, ProcUpdate and the report's IN filter, so its format
    ''' has to suit all three.
    ''' </summary>
    Private sCadenaIdsContratosFormacion As String
    Private myListaIdsContratosFormacion As New List(Of DataRow)

    Private Sub PlantillaModiForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Recursos.Comun.ControlUX.CargaIconos(Me)

            ' The picker starts unchecked at today, so an untouched form saves DBNull unless a
            ' stored date is loaded into it below.
            uxpckFechaComunicacionBaja.Value = Date.Today
            uxpckFechaComunicacionBaja.Checked = False

            'Obtener los datos de la identidad en la base de datos.
            myDataTable = Recursos.Comun.Datos.Select(ProcSelect, "@sIdsContratosFormacion", sCadenaIdsContratosFormacion)

            ' Stays True only while each row's date matches the previous row's date. A row with a
            ' date next to one without, in either order, sets it False. With a single row the loop
            ' never compares, so that row's stored date is shown.
            Dim bFechaIgual As Boolean = True

            For i As Integer = 0 To myDataTable.Rows.Count - 1
                myListaIdsContratosFormacion.Add(myDataTable.Rows(i))

                If i > 0 Then
                    If Not (myDataTable.Rows(i)("FechaComunicacionBaja") Is DBNull.Value And Not myDataTable.Rows(i - 1)("FechaComunicacionBaja") Is DBNull.Value) Then
                        If Not (myDataTable.Rows(i)("FechaComunicacionBaja") Is DBNull.Value) And myDataTable.Rows(i - 1)("FechaComunicacionBaja") Is DBNull.Value Then
                            bFechaIgual = False
                        ElseIf DateDiff(DateInterval.Day, CDate(Recursos.Comun.Datos.IsNull(myDataTable.Rows(i)("FechaComunicacionBaja"), #1/1/2000#)), CDate(Recursos.Comun.Datos.IsNull(myDataTable.Rows(i - 1)("FechaComunicacionBaja"), Date.Today))) = 0 Then
                            'OK
                        Else
                            bFechaIgual = False
                        End If
                    Else
                        bFechaIgual = False
                    End If

                End If
            Next

            ' When the dates disagree, the picker keeps its unchecked default instead of showing
            ' one row's date, and the group box text turns black.
            If bFechaIgual Then
                'Poner los datos en los controles del formulario.
                With myDataTable.Rows(0)
                    Recursos.Comun.ControlUX.PonerValor(.Item("FechaComunicacionBaja"), uxpckFechaComunicacionBaja)

                    ' Applies to a single contract with no notice date yet but a known end date:
                    ' the picker cannot go before that end date. Checked is reset after setting
                    ' MinDate, so the form still saves no date unless the user ticks it.
                    If myDataTable.Rows.Count = 1 AndAlso .Item("FechaComunicacionBaja") Is DBNull.Value And Not .Item("FechaFinReal") Is DBNull.Value Then
                        uxpckFechaComunicacionBaja.MinDate = CDate(.Item("FechaFinReal"))
                        uxpckFechaComunicacionBaja.Checked = False
                    End If
                End With

            Else
                uxGroupBox.ForeColor = Color.Black
            End If

        Catch ex As SqlClient.SqlException
            ' Only severity 16 errors are shown. Other SQL errors are logged.
            If ex.Class = 16 Then
                MsgBox(ex.Message, , "Atención")
                Cursor = Cursors.Default
            Else
                Recursos.Comun.ControlErrores.Log(ex, Me)
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Function Validacion() As Boolean
        Try
            ' Starts True and is set False only by the end-date check or by an exception, so an
            ' unchecked picker passes.
            Validacion = True

            With uxErrorProvider
                'Fecha de comunicación de fin de contrato
                If uxpckFechaComunicacionBaja.Checked Then
                    ' DateDiff counts days from the picked date to FechaFinReal, so a positive
                    ' result means the end date is later. For example, picked 10 March and end 12
                    ' March gives 2, which is rejected; the same day gives 0 and passes. Only a
                    ' single contract with a known end date is checked.
                    If myDataTable.Rows.Count = 1 AndAlso Not myDataTable.Rows(0)("FechaFinReal") Is DBNull.Value AndAlso DateDiff(DateInterval.Day, uxpckFechaComunicacionBaja.Value, CDate(myDataTable.Rows(0)("FechaFinReal"))) > 0 Then
                        .SetError(uxpckFechaComunicacionBaja, "La fecha de comunicación de baja debe ser posterior a la fecha de fin (o baja) del contrato (" & CStr(myDataTable.Rows(0)("FechaFinReal")) & ")")
                        Validacion = False
                    Else
                        ' Clears an error left by an earlier failed attempt.
                        .SetError(uxpckFechaComunicacionBaja, String.Empty)
                    End If
                End If

            End With
        Catch ex As Exception
            Validacion = False
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Function

    Private Sub uxButtonGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnGuardar.Click
        Dim myParameters As New Recursos.Comun.Datos.GestorParametros

        Try
            Cursor = Cursors.WaitCursor

            ' Answering No leaves the form open and only resets the cursor.
            If MsgBox("¿Confirma que desea guardar los datos?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmación") = MsgBoxResult.Yes Then

                'Validar la información
                If Not Validacion() Then
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                'Fin válidar
                myParameters.Add("@sIdsContratosFormacion", sCadenaIdsContratosFormacion)
                ' An unchecked picker sends DBNull, so the update receives no date for these
                ' contracts.
                myParameters.Add("@FechaComunicacionBaja", IIf(uxpckFechaComunicacionBaja.Checked, uxpckFechaComunicacionBaja.Value, DBNull.Value))

                myParameters.Add("@IdIdentidad", GLOBAL_IdIdentidad)

                Recursos.Comun.Datos.Execute(ProcUpdate, myParameters)
                OnFinGuardado()

                ' The report is offered only when a date was saved. The form closes after this in
                ' both cases.
                If uxpckFechaComunicacionBaja.Checked Then
                    If MsgBox("¿Desea imprimir la comunicación de baja?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Pregunta") = MsgBoxResult.Yes Then
                        With New ReportExternoPlantillaForm
                            .Ruta = GLOBAL_Ruta & "\Listados\rptComunicacionSeguimientoBajaFinContrato.rpt"
                            ' The id string is placed inside the report's selection-formula IN
                            ' list, so it must be a comma-separated list of ids.
                            .Filtro = "{vw_cf_ContratosFormacion.IdContratoFormacion} IN [" & sCadenaIdsContratosFormacion & "]"

                            .MdiParent = GLOBAL_FormularioPrincipalInstancia
                            .Show()
                        End With
                    End If
                End If

                Me.Close()
            End If
            Cursor = Cursors.Default
        Catch ex As SqlClient.SqlException
            If ex.Class = 16 Then
                MsgBox(ex.Message, , "Atención")
                Cursor = Cursors.Default
            Else
                Cursor = Cursors.Default
                Recursos.Comun.ControlErrores.Log(ex, Me)
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Must be set before the form loads, because Load reads the field to select the contracts.
    ''' </summary>
    Public Property CadenaIdsContratosFormacion() As String
        Get
            Return sCadenaIdsContratosFormacion
        End Get
        Set(ByVal Value As String)
            sCadenaIdsContratosFormacion = Value
        End Set
    End Property

End Class
