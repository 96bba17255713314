' Edits one exam question and its four answer options, A to D. On load it reads the question row
' and its answer rows and copies them into the text boxes and "correct" check boxes. On save it
' asks for confirmation and then validates. It writes the question through one link manager and
' reads back its identifier into Id. It then fills or creates up to four answer rows tied to that
' Id and writes them with a second manager. IdExamen should be set before saving, because it is
' stored in the question row.
Imports Recursos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun

Public Class PreguntasModiForm

    ''' <summary>
    ''' Question data loaded by Id; when it has no rows the form starts blank and saving goes
    ''' through CogeDataRowParaInsertUpdate on this same table.
    ''' </summary>
    Private myDataTable As DataTable
    ''' <summary>
    ''' Answer rows for the question, matched by position: row 0 is A, row 1 is B, row 2 is C, row 3
    ''' is D; any further rows are neither shown nor edited.
    ''' </summary>
    Private myDataTableRespuestas As DataTable
    ''' <summary>
    ''' Exam the question belongs to; it is copied into the question row's IdExamen column on every
    ''' save.
    ''' </summary>
    Private iIdExamen As Integer
#Region "  Propiedades  "
    Public Property IdExamen() As Integer
        Get
            Return iIdExamen
        End Get
        Set(ByVal value As Integer)
            iIdExamen = value
        End Set
    End Property
#End Region

#Region "  Procedimientos principales  "
    Private Sub PlantillaModiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            CargaIconos(Me)

            ' Fetches the question by its identifier, passed as text, using the procedure and
            ' parameter names held in ProcSelect and NombreId.
            myDataTable = Datos.Select(ProcSelect, NombreId, CStr(Id))

            myDataTableRespuestas = Datos.Select("up_cf_ExamenesRespuestas_Select", "@IdExamenPregunta", Id)

            ' Si estamos modificando un registro existente
            CargaDatosRespuestas()
            If myDataTable.Rows.Count > 0 Then
                With myDataTable.Rows(0)
                    ' Traspasamos los datos al formulario
                    PonerValor(.Item("Pregunta"), uxTextBoxPregunta)

                End With
            End If

        Catch ex As Exception
            ' Load errors are only logged; the form stays open with whatever was filled in before
            ' the failure.
            Log(ex, Me)
        End Try

    End Sub

    Private Sub uxButtonGuardar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxButtonGuardar.Click
        Dim myRowTabla As DataRow
        Dim myGestor As New Datos.GestorEnlaces

        Try
            Cursor = Cursors.WaitCursor

            ' Declining the prompt, like failing validation below, restores the cursor and leaves
            ' the form open with nothing saved.
            If MsgBox("¿Confirma que desea guardar los datos?", MsgBoxStyle.Question + vbYesNo, "Confirmación") <> MsgBoxResult.Yes Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            If Not Validacion() Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' Manera de actuar: Creamos una línea nueva o cogemos la que hay, en función
            ' de si estamos insertando o actualizando
            myRowTabla = Datos.CogeDataRowParaInsertUpdate(myDataTable)

            ' Cargamos en la línea de la tabla todos los datos
            With myRowTabla
                .Item("Pregunta") = uxTextBoxPregunta.Text.Trim
                .Item("IdExamen") = iIdExamen
            End With

            ' Cargamos los datos de la tabla con el gestor de enlaces
            With myGestor
                .ProcedimientoInsert = ProcInsert
                .ProcedimientoUpdate = ProcUpdate

                ' The key column is registered with True, unlike the other columns.
                .Add(NombreIdRegistro, NombreId, True)
                .Add("Pregunta", "@Pregunta")
                .Add("IdExamen", "IdExamen")

                ' Every save also sends the current identity as IdIdentidad alongside the mapped
                ' columns.
                .ParametrosExtra.Add("IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
                .DataSource = myDataTable
                .Actualiza()

            End With

            ' Recogemos el Id del registro para cualquier tratamiento que sea necesario más adelante
            Id = CInt(myRowTabla.Item(NombreIdRegistro))

            ' Guardamos las respuestas
            With myDataTableRespuestas
                ' Each slot reuses its existing row or appends one, and each check runs after the
                ' previous step may have added a row. For example, with 2 stored rows, A and B
                ' reuse rows 0 and 1, the count of 2 appends a row for C, and the count of 3 then
                ' appends one for D, giving exactly four rows.
                If .Rows.Count = 0 Then
                    myRowTabla = .NewRow
                    .Rows.Add(myRowTabla)
                Else
                    myRowTabla = .Rows.Item(0)
                End If

                myRowTabla.Item("Respuesta") = uxTextBoxRespuestaA.Text.Trim
                ' The check box is stored as 1 or 0, the same encoding CargaDatosRespuestas turns
                ' back into Checked.
                myRowTabla.Item("Correcta") = IIf(uxCheckBoxCorrectaA.Checked, 1, 0)
                myRowTabla.Item("IdExamenPregunta") = Id

                If .Rows.Count = 1 Then
                    myRowTabla = .NewRow
                    .Rows.Add(myRowTabla)
                Else
                    myRowTabla = .Rows.Item(1)
                End If

                myRowTabla.Item("Respuesta") = uxTextBoxRespuestaB.Text.Trim
                myRowTabla.Item("Correcta") = IIf(uxCheckBoxCorrectaB.Checked, 1, 0)
                myRowTabla.Item("IdExamenPregunta") = Id

                If .Rows.Count = 2 Then
                    myRowTabla = .NewRow
                    .Rows.Add(myRowTabla)
                Else
                    myRowTabla = .Rows.Item(2)
                End If

                myRowTabla.Item("Respuesta") = uxTextBoxRespuestaC.Text.Trim
                myRowTabla.Item("Correcta") = IIf(uxCheckBoxCorrectaC.Checked, 1, 0)
                myRowTabla.Item("IdExamenPregunta") = Id

                If .Rows.Count = 3 Then
                    myRowTabla = .NewRow
                    .Rows.Add(myRowTabla)
                Else
                    myRowTabla = .Rows.Item(3)
                End If

                myRowTabla.Item("Respuesta") = uxTextBoxRespuestaD.Text.Trim
                myRowTabla.Item("Correcta") = IIf(uxCheckBoxCorrectaD.Checked, 1, 0)
                myRowTabla.Item("IdExamenPregunta") = Id

                ' Cargamos los datos de la tabla con el gestor de enlaces
                myGestor = New Datos.GestorEnlaces
                With myGestor
                    .ProcedimientoInsert = "up_cf_ExamenesRespuestas_Insert"
                    .ProcedimientoUpdate = "up_cf_ExamenesRespuestas_Update"

                    .Add("IdExamenRespuesta", "@IdExamenRespuesta", True)
                    .Add("IdExamenPregunta", "@IdExamenPregunta")
                    .Add("Respuesta", "@Respuesta")
                    .Add("Correcta", "@Correcta")

                    .ParametrosExtra.Add("IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
                    .DataSource = myDataTableRespuestas
                    .Actualiza()
                End With
            End With


            ' The completion handler runs before the form closes, while Id still holds the saved
            ' question's identifier.
            OnFinGuardado()
            Close()

            Cursor = Cursors.Default

        Catch ex As Exception
            Log(ex, Me)
        End Try


    End Sub

    ''' <summary>
    ''' Checks every field instead of stopping at the first error, so all problems are flagged at
    ''' once. Passing an empty string clears a mark left by an earlier attempt.
    ''' </summary>
    Private Function Validacion() As Boolean
        Dim bResult As Boolean

        Try
            bResult = True

            If String.IsNullOrEmpty(uxTextBoxPregunta.Text.Trim) Then
                uxErrorProvider.SetError(uxTextBoxPregunta, "Por favor, introduzca la pregunta.")
                bResult = False
            Else
                uxErrorProvider.SetError(uxTextBoxPregunta, "")
            End If

            If String.IsNullOrEmpty(uxTextBoxRespuestaA.Text.Trim) Then
                uxErrorProvider.SetError(uxTextBoxRespuestaA, "Por favor, introduzca la respuesta A.")
                bResult = False
            Else
                uxErrorProvider.SetError(uxTextBoxRespuestaA, "")
            End If

            If String.IsNullOrEmpty(uxTextBoxRespuestaB.Text.Trim) Then
                uxErrorProvider.SetError(uxTextBoxRespuestaB, "Por favor, introduzca la respuesta B.")
                bResult = False
            Else
                uxErrorProvider.SetError(uxTextBoxRespuestaB, "")
            End If

            If String.IsNullOrEmpty(uxTextBoxRespuestaC.Text.Trim) Then
                uxErrorProvider.SetError(uxTextBoxRespuestaC, "Por favor, introduzca la respuesta C.")
                bResult = False
            Else
                uxErrorProvider.SetError(uxTextBoxRespuestaC, "")
            End If

            If String.IsNullOrEmpty(uxTextBoxRespuestaD.Text.Trim) Then
                uxErrorProvider.SetError(uxTextBoxRespuestaD, "Por favor, introduzca la respuesta D.")
                bResult = False
            Else
                uxErrorProvider.SetError(uxTextBoxRespuestaD, "")
            End If

            ' Exactly one correct answer is accepted. For example, with A and C both checked the
            ' count is 2, which falls to Case Else and reports that more than one is marked.
            Select Case CompruebaRespuestasCorrectas()
                Case 1
                    uxErrorProvider.SetError(uxLabelCorrecta, "")
                Case 0
                    uxErrorProvider.SetError(uxLabelCorrecta, "Por favor, indique la respuesta correcta.")
                    bResult = False
                Case Else
                    uxErrorProvider.SetError(uxLabelCorrecta, "No puede haber más de una respuesta correcta.")
                    bResult = False
            End Select

        Catch ex As Exception
            Log(ex, Me)
        End Try

        Return bResult
    End Function

    ''' <summary>
    ''' Counts the checked "correct" boxes, giving a value from 0 to 4.
    ''' </summary>
    Private Function CompruebaRespuestasCorrectas() As Integer
        Dim iTotal As Integer

        If uxCheckBoxCorrectaA.Checked Then iTotal += 1
        If uxCheckBoxCorrectaB.Checked Then iTotal += 1
        If uxCheckBoxCorrectaC.Checked Then iTotal += 1
        If uxCheckBoxCorrectaD.Checked Then iTotal += 1

        Return iTotal

    End Function

    ''' <summary>
    ''' Fills only as many answer slots as there are rows, so with fewer than four rows the later
    ''' slots keep their designer values. A Correcta value of 1 checks the box and any other number
    ''' leaves it unchecked.
    ''' </summary>
    Private Sub CargaDatosRespuestas()
        With myDataTableRespuestas
            If .Rows.Count >= 1 Then
                uxTextBoxRespuestaA.Text = .Rows(0).Item("Respuesta")
                uxCheckBoxCorrectaA.Checked = IIf(CByte(.Rows(0).Item("Correcta")) = 1, True, False)
            End If
            If .Rows.Count >= 2 Then
                uxTextBoxRespuestaB.Text = .Rows(1).Item("Respuesta")
                uxCheckBoxCorrectaB.Checked = IIf(CByte(.Rows(1).Item("Correcta")) = 1, True, False)
            End If
            If .Rows.Count >= 3 Then
                uxTextBoxRespuestaC.Text = .Rows(2).Item("Respuesta")
                uxCheckBoxCorrectaC.Checked = IIf(CByte(.Rows(2).Item("Correcta")) = 1, True, False)
            End If
            If .Rows.Count >= 4 Then
                uxTextBoxRespuestaD.Text = .Rows(3).Item("Respuesta")
                uxCheckBoxCorrectaD.Checked = IIf(CByte(.Rows(3).Item("Correcta")) = 1, True, False)
            End If
        End With
    End Sub

#End Region

End Class
