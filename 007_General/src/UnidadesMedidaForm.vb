''' <summary>
''' Shows units of measure in a grid, with toolbar actions for deleting a unit, opening its
''' conversions and making it the application's default. Each action takes the grid's current row
''' and exits with a message when none is selected. Deleting or changing the default calls the
''' database first, then updates the grid rows in place instead of reloading them. When the edit
''' form saves a record marked as default, every grid row's default flag is cleared through the same
''' helper that the toolbar default action uses.
''' </summary>
Public Class UnidadesMedidaForm

    Public Overrides Sub PreInicializacion()

    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        ' The base setup runs first, so these Tag assignments come after anything it sets on the
        ' same buttons.
        MyBase.EstablecerManejadoresAcciones()

        Me.uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        Me.uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        Me.uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        Me.uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
        Me.uxToolStripPorDefecto.Tag = New EventHandler(AddressOf PorDefecto)
    End Sub

    ''' <summary>
    ''' Opens the conversions window for the selected unit as a non-modal MDI child, passing the
    ''' row's identifier converted to Integer.
    ''' </summary>
    Private Sub uxToolStripButtonConversion_Click(sender As Object, e As EventArgs) Handles uxToolStripButtonConversion.Click
        Try
            Dim dr As DataRow = Recursos.Comun.ControlUX.CogeRegistroActual(Me.uxgrd)
            If dr Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Ver")
                Exit Sub
            End If

            Dim frm As New ConversionesForm()

            frm.IdUnidadMedida = CInt(dr(Me.NombreIdRegistro))

            frm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            frm.Show()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Checks for a selection, refuses rows reported as in use, asks for confirmation, then deletes
    ''' in the database and finally in the local table.
    ''' </summary>
    Public Overrides Sub Eliminar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim dr As DataRow = Recursos.Comun.ControlUX.CogeRegistroActual(Me.uxgrd)
            If dr Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If
            If (AvisoEnUso("No se puede eliminar el registro seleccionado porque se está visualizando.", dr)) Then
                Exit Sub
            End If
            If MsgBox("¿Confirma la eliminación del registro?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirmación") = MsgBoxResult.Yes Then
                ' A unit with related conversions needs a second confirmation; with 3 conversions
                ' the extra question appears, and answering No cancels the whole deletion.
                If CInt(dr("NumeroConversiones")) > 0 Then
                    If MsgBox("¿Está seguro de la eliminación del registro? Contiene conversiones relacionadas.", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirmación") = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If

                Me.Cursor = Cursors.WaitCursor
                ' The database delete runs before the local row is touched, so if it throws,
                ' control jumps to the Catch and the grid keeps the row.
                Recursos.Comun.Datos.Execute(ProcDelete, Me.NombreId, CStr(dr(Me.NombreIdRegistro)), "@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

                dr.Delete()
                ' AcceptChanges removes the deleted row from the table instead of leaving it
                ' pending as a deletion, and the counter is then refreshed to match.
                Me.myDataTable.AcceptChanges()
                Me.ActualizaContador()
                Me.Cursor = Cursors.Default
            End If
        Catch ex As Exception
            ' Restores the cursor here because an exception skips the reset on the success path.
            Me.Cursor = Cursors.Default
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "No se ha podido borrar la unidad de medida.")
        End Try
    End Sub
    Private Sub PorDefecto(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim dr As DataRow = Recursos.Comun.ControlUX.CogeRegistroActual(Me.uxgrd)
            If dr Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If

            If MsgBox("¿Desea cambiar la unidad de medida por defecto en la aplicación?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Unidad de medida por defecto aplicación") = MsgBoxResult.Yes Then
                ' The stored procedure receives the selected row's IdUnidadMedida; the grid is
                ' then updated locally to match.
                Recursos.Comun.Datos.Execute("up_UnidadesMedida_Update_PorDefecto", "@IdUnidadMedida", CType(dr("IdUnidadMedida"), Object))
                Recursos.Comun.ControlUX.SuspendDrawing(Me.uxgrd)
                ' Clearing every row comes before setting the selected one, because the loop also
                ' covers the selected row; in the reverse order the new default would be reset to
                ' 0.
                Me.PonerPorDefectoNo()
                dr.Item("PorDefecto") = 1
                dr.Item("PorDefectoTexto") = "Sí"
                Recursos.Comun.ControlUX.ResumeDrawing(Me.uxgrd)
                MsgBox("Unidad de medida por defecto cambiada", MsgBoxStyle.Information, "Unidad de medida por defecto aplicación")
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Returns a new edit form for every action type, because tipoAccion is ignored.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        Return New UnidadesMedidaModiForm
    End Function

    ''' <summary>
    ''' Coge la informacion de los filtros para las consultas.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        ' Loading by id is not done here and always yields Nothing.
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        ' Deletion is never blocked at this level; the checks live in Eliminar.
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub
    ''' <summary>
    ''' Sobrecarga el método de la clase base para comprobar el porDefecto.
    ''' </summary>
    Public Overrides Sub ModiForm_FinGuardado_Modi(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Clears the other rows' default flags before the base handler processes the modified
        ' record.
        ComprobarPorDefecto()
        MyBase.ModiForm_FinGuardado_Modi(sender, e)
    End Sub
    ''' <summary>
    ''' Sobrecarga el método de la clase base para comprobar el porDefecto.
    ''' </summary>
    Public Overrides Sub ModiForm_FinGuardado_Nuevo(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Same clearing as for modification, applied after a new record is saved.
        ComprobarPorDefecto()
        MyBase.ModiForm_FinGuardado_Nuevo(sender, e)
    End Sub
    ''' <summary>
    ''' Método que es llamado al guardar el nuevo o modificar el actual.
    ''' Al guardar el nuevo o modificar, si el que pasa a estar por defecto, se pone los demas registros a no por defecto.
    ''' </summary>
    Public Sub ComprobarPorDefecto()
        ' Acts only when the edit form's table exists, has at least one row, and its first row has
        ' PorDefecto = 1; a record saved with PorDefecto 0 leaves the grid untouched.
        If Me.myModiForm.DataTable IsNot Nothing AndAlso Me.myModiForm.DataTable.Rows.Count > 0 AndAlso CInt(Me.myModiForm.DataTable.Rows(0)("PorDefecto")) = 1 Then
            Me.PonerPorDefectoNo()
        End If
    End Sub
    ''' <summary>
    ''' Pone todos los registros del grid en no por defecto.
    ''' </summary>
    Public Sub PonerPorDefectoNo()
        Dim i As Integer
        ' Writes straight into every grid row's cells by column name, setting 0 and "No", with no
        ' database call.
        For i = 0 To uxgrd.RowCount - 1
            uxgrd.Rows(i).Cells(Me.uxColumnPorDefecto.Name).Value = 0
            uxgrd.Rows(i).Cells(Me.uxColumnPorDefectoTexto.Name).Value = "No"
        Next
    End Sub
End Class
