' Loads one record into the name and comments fields and saves them back through a
' confirm-validate-store sequence. The Load handler fills myDataTable by selecting on Id. The save
' button asks for confirmation, validates, and passes that same table to GestorEnlaces with the
' insert and update procedures. It then reads the record identifier back from the first row, calls
' OnFinGuardado and closes the form.
Imports Recursos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Public Class TiposMaterialesModiForm
    Inherits GalvaraFormModi

#Region "Declaraciones"

    ''' <summary>
    ''' This is filled on Load and reused on save, so saving depends on Load having set it, and its
    ''' first row supplies Id afterwards.
    ''' </summary>
    Dim myDataTable As DataTable

#End Region

#Region "Cargar"

    Private Sub PlantillaModiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            CargaIconos(Me)

            ' The select filters NombreId by Id converted to text. When no row comes back, both
            ' fields keep their defaults.
            myDataTable = Datos.Select(ProcSelect, NombreId, CStr(Id))

            If myDataTable.Rows.Count > 0 Then
                With myDataTable.Rows(0)
                    PonerValor(.Item(uxtxtNombreTipo.NombreCampo), uxtxtNombreTipo)
                    PonerValor(.Item(uxtxtComentarios.NombreCampo), uxtxtComentarios)
                End With
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Guardar"

    Private Sub uxbtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnGuardar.Click
        Dim myGestorEnlaces As New Datos.GestorEnlaces(myDataTable)
        Try
            Cursor = Cursors.WaitCursor

            'Pregunta por si quiere guardar los datos
            If MsgBox("¿Confirma que desea guardar los datos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirmación") <> MsgBoxResult.Yes Then
                ' The wait cursor set above must be restored before each early exit, or it stays
                ' on screen.
                Cursor = Cursors.Default
                Exit Sub
            End If

            'Valida la plantilla
            If Not Validacion() Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            'Guardamos el registro
            With myGestorEnlaces
                .ProcedimientoInsert = ProcInsert
                .ProcedimientoUpdate = ProcUpdate
                .RellenarPrimerRegistro = True
                .Add(NombreIdRegistro, NombreId, True)
                ' Each field is bound by its column name and parameter name, with its current
                ' value attached.
                .Add(uxtxtNombreTipo.NombreCampo, uxtxtNombreTipo.NombreParametro).Valor = uxtxtNombreTipo.Valor
                .Add(uxtxtComentarios.NombreCampo, uxtxtComentarios.NombreParametro).Valor = uxtxtComentarios.Valor
                .Actualiza()
            End With

            'Establece el identificador del registro insertado
            Id = myDataTable.Rows(0).Item(NombreIdRegistro)

            'Llamamos a la función OnFinGuardado para que ejecute lo que tengamos establecido en la inherit
            OnFinGuardado()

            'Cerramos el formulario
            Close()

            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Validación y utilidades"

    Private Function Validacion() As Boolean
        Try
            'Devolvemos true si pasa todas las validaciones
            Validacion = True

            ' Only the type name is mandatory, so the comments may be left empty.
            If String.IsNullOrEmpty(uxtxtNombreTipo.Valor) Then
                uxErrorProvider.SetError(uxtxtNombreTipo, "Por favor, introduzca un nombre del tipo.")
                Validacion = False
                Exit Function
            Else
                ' Setting an empty message clears any marker left by an earlier failed attempt.
                uxErrorProvider.SetError(uxtxtNombreTipo, String.Empty)
            End If
        Catch ex As Exception
            ' An exception during checking counts as a failed validation, so the save is
            ' abandoned.
            Validacion = False
            Log(ex, Me)
        End Try
    End Function

#End Region


End Class
