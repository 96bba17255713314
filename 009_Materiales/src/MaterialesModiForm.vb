Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Eventos
Imports Recursos.Comun.Datos
Imports RecursosCF.ComunCF.Datos

''' <summary>Añadir/modificar/consultar materiales</summary>
Public Class MaterialesModiForm

    ''' <summary>
    ''' Filled on load and reused on save; if loading failed it stays Nothing and saving ends in the
    ''' logged exception.
    ''' </summary>
    Private myDataTable As DataTable

#Region "Carga del formulario"

    ''' <summary>
    ''' Carga del formulario, rellenando los controles del mismo.
    ''' </summary>
    Private Sub PlantillaModiForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            CargaIconos(Me)
            'Carga los tipos de materiales en el tipo codigos
            CargaTipos(uxComboBoxTipo, TipoDefinicion.TiposMateriales)
            AddHandler uxComboBoxTipo.KeyPress, AddressOf ComboEscribe
            'Asigna el datatable obtenido del objeto gestor.
            myDataTable = Datos.Select(ProcSelect, NombreId, CStr(Id))
            ' An empty result leaves every control at its default, so the form opens blank for a
            ' new record.
            If myDataTable.Rows.Count > 0 Then
                With myDataTable.Rows(0)
                    ' The type list is loaded earlier in this method, so the stored IdTipoMaterial
                    ' has an entry to match.
                    PonerValor(.Item("IdTipoMaterial"), uxComboBoxTipo)
                    PonerValor(.Item("Codigo"), uxTextBoxCodigo)
                    PonerValor(.Item("Nombre"), uxTextBoxNombre)
                    PonerValor(.Item("Isbn"), uxTextBoxIsbn)
                    PonerValor(.Item("Observaciones"), uxTextBoxObservaciones)

                End With
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Guardado del registro"

    ''' <summary>
    ''' Guarda los cambios realizados.
    ''' </summary>
    Private Sub uxButtonGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxButtonGuardar.Click

        Dim myRow As DataRow
        Dim miGestor As New Datos.GestorEnlaces
        Try
            Cursor = Cursors.WaitCursor
            ' Confirmation is asked before validation, so answering No leaves any earlier error
            ' marks as they were and checks nothing.
            If MsgBox("¿Confirma que desea guardar los datos?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmación") <> MsgBoxResult.Yes Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            'Valida los datos
            If Not Validacion() Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            'Inserta/Actualiza el registro correspondiente en el datatable
            myRow = CogeDataRowParaInsertUpdate(myDataTable)
            With myRow
                .Item("IdTipoMaterial") = uxComboBoxTipo.SelectedValue
                .Item("Codigo") = uxTextBoxCodigo.Text.Trim
                .Item("Nombre") = uxTextBoxNombre.Text.Trim
                .Item("Isbn") = uxTextBoxIsbn.Text.Trim
                .Item("Observaciones") = uxTextBoxObservaciones.Text.Trim
            End With

            'Configuro el gestor de enlaces
            With miGestor
                .ProcedimientoInsert = ProcInsert
                .ProcedimientoUpdate = ProcUpdate
                .Add(NombreIdRegistro, NombreId, True)
                ' Each pair maps a myDataTable column to a parameter of the insert and update
                ' procedures; the column names must match the ones filled in the row above.
                .Add("IdTipoMaterial", "@IdTipoMaterial")
                .Add("Codigo", "@Codigo")
                .Add("Nombre", "@Nombre")
                .Add("Isbn", "@Isbn")
                .Add("Observaciones", "@Observaciones")

                'Asigna el datatable al objeto gestor.
                .DataSource = myDataTable
                'Actualiza el datatable (que es el DataSource) contra la base de datos.
                .Actualiza()
            End With

            'Actualiza el Id con el valor del nuevo registro
            Id = CInt(myRow(NombreIdRegistro))
            'Indica que todo ha ido bien
            OnFinGuardado()
            ' Cierra este formulario
            Close()
            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Validación del formulario"

    ''' <summary>
    ''' Valida los datos que se van a guardar.
    ''' </summary>
    ''' <returns>False si la hay algún error.</returns>
    Private Function Validacion() As Boolean

        Try
            ' Starts as True; only the name check can turn it False.
            Validacion = True

            'Valida el nombre
            If String.IsNullOrEmpty(uxTextBoxNombre.Text.Trim) Then
                uxErrorProvider.SetError(uxTextBoxNombre, "Por favor, introduzca un nombre.")
                Validacion = False
                Exit Function
            Else
                ' Clears the mark left by an earlier failed attempt; without this the icon would
                ' stay after the name is filled in.
                uxErrorProvider.SetError(uxTextBoxNombre, "")
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Function

#End Region


End Class
