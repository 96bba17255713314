' Handles the "receive lines from" button on the accounting entry form. Checking the button opens
' a context menu. Its Plantillas item opens a template picker for the current company and fiscal
' year. When the picker reports a completed assignment, the template's description and lines are
' copied into this entry. Closing the menu unchecks the button, and closing the picker resets the
' line editor.
Imports Recursos
Imports Recursos.Comun

Partial Public Class ContabilidadAsientosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    Private Enum TipoAccionLinea
        Nuevo = 1
        Modificar = 2
    End Enum

#Region "Propiedades publicas"


#End Region


#Region "Eventos"

    ''' <summary>
    ''' Checking the button shows the menu and unchecking it hides the menu, so the button acts as
    ''' the menu's toggle.
    ''' </summary>
    Private Sub uxchkRecibirLineasDesde_CheckedChanged(sender As System.Object, _
                                                       e As System.EventArgs) _
                                                   Handles uxchkRecibirLineasDesde.CheckedChanged

        Try

            If uxchkRecibirLineasDesde.Checked = True Then
                For Each item As ToolStripItem In uxContextMenuStripRecibirLineasDesde.Items
                    ' Item images are reloaded on every opening from the resource key held in each
                    ' item's Tag. A null Tag is turned into an empty key instead of failing.
                    item.Image = GLOBAL_ResourceManager.GetObject(Datos.IsNullOrNothing(item.Tag, String.Empty))
                Next
                ' The offset 0,0 anchors the menu at the top-left corner of the check button.
                uxContextMenuStripRecibirLineasDesde.Show(uxchkRecibirLineasDesde, _
                                                          0, _
                                                          0)
            ElseIf uxchkRecibirLineasDesde.Checked = False Then
                ' When the menu closes by itself, its Closed handler clears the check, which lands
                ' here and hides the already closed menu again.
                uxContextMenuStripRecibirLineasDesde.Visible = False
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Runs when the template picker reports a selection. It copies the template into the entry as
    ''' unsaved new lines, then refreshes the editor, the total and the line order.
    ''' </summary>
    Private Sub myContabilidadAsientosPlantillasForm_AsignacionCompletada(ByVal sender As System.Object, _
                                                                          ByVal e As System.EventArgs) _
                                                                      Handles myContabilidadAsientosPlantillasForm.AsignacionCompletada
        Try

            Dim fila As DataRow
            Dim IdAsientoPlantilla As Integer
            Dim dtrResultado As DataRow
            Dim dtrResultadoLineaAsientosPlantillas As DataTable

            'Buscamos el plantilla selecionado y copiamos los datos
            '-------------------------------------------------------
            IdAsientoPlantilla = myContabilidadAsientosPlantillasForm.IdRegistroSeleccionado
            ' If the template header is not found, the description stays as it was, but the lines
            ' are still fetched.
            dtrResultado = Datos.SelectRegistro("up_cb_AsientosPlantillas_Select", "@IdAsientoPlantilla", IdAsientoPlantilla)
            If dtrResultado IsNot Nothing Then ControlUX.PonerValor(dtrResultado.Item("Descripcion"), uxtxtDescripcion)


            'Buscamos las lineas y las copiamos como nuevas al dataTable original
            '--------------------------------------------------------------------
            dtrResultadoLineaAsientosPlantillas = Datos.Select("up_cb_AsientosPlantillasLineas_Select", "@IdAsientoPlantilla", IdAsientoPlantilla)
            If dtrResultadoLineaAsientosPlantillas IsNot Nothing Then
                For Each Plantilla As DataRow In dtrResultadoLineaAsientosPlantillas.Rows

                    fila = myDataTableLineasAsiento.NewRow

                    ' Each copied line gets id 0, no counterpart account and Debe and Haber of 0,
                    ' so the user must enter the amounts afterwards.
                    fila.Item("IdAsientoLinea") = 0
                    ' The grid count may not change between Adds in this loop, so several lines
                    ' could get the same number. ActualizarNumeroOrden is called after the loop.
                    fila.Item("NumeroOrden") = uxgrd.RowCount + 1
                    fila.Item("IdAsiento") = Me.Id
                    fila.Item("IdCuentaContable") = Plantilla.Item("IdCuentaContable")
                    fila.Item("IdCuentaContableContrapartida") = System.DBNull.Value
                    fila.Item("CodigoNombreCuentaCotable") = Plantilla.Item("CodigoNombreCuentaCotable")
                    fila.Item("CodigoNombreCuentaCotableContrapartida") = ""
                    fila.Item("Descripcion") = Plantilla.Item("Descripcion")
                    fila.Item("Debe") = 0
                    fila.Item("Haber") = 0

                    ' Reset on every line so the editor is never left pointing at a grid row (-1)
                    ' or marked as modified while rows are added.
                    bLineaModificada = False
                    iFilaSeleccionada = -1

                    myDataTableLineasAsiento.Rows.Add(fila)
                Next
            End If


            'Nuevos valores a por defecto y recalculamos el total 
            '---------------------------------------------------
            RestablecerDatosLinea()
            ' The total is recalculated only after all template lines are in the table.
            CalcularTotal()
            ActualizarNumeroOrden()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Clears the line editor whenever the picker closes, with or without a selection. Exceptions
    ''' here are swallowed.
    ''' </summary>
    Private Sub myContabilidadAsientosPlantillasForm_FormClosed(ByVal sender As Object, _
                                                                ByVal e As FormClosedEventArgs) _
                                                            Handles myContabilidadAsientosPlantillasForm.FormClosed
        Try

            RestablecerDatosLinea()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a new picker on each click and replaces the previous reference. Its events reach this
    ''' form only through that field.
    ''' </summary>
    Private Sub uxToolStripMenuItemPlantillas_Click(ByVal sender As System.Object, _
                                                    ByVal e As System.EventArgs) _
                                                  Handles uxToolStripMenuItemPlantillas.Click
        Try


            'Abrimos la ventana de plantillasCompras y salimos
            '------------------------------------------------

            Me.myContabilidadAsientosPlantillasForm = New ContabilidadAsientosPlantillasForm

            myContabilidadAsientosPlantillasForm.IdSociedad = uxcmbSociedad.Valor
            myContabilidadAsientosPlantillasForm.IdEjercicio = uxcmbEjercicio.Valor
            ' Only fiscal-year templates are listed. The picker searches on opening and works in
            ' selection mode.
            myContabilidadAsientosPlantillasForm.TipoAsientoPlantilla = ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo.Ejercicio
            myContabilidadAsientosPlantillasForm.BuscarAlIniciar = True
            myContabilidadAsientosPlantillasForm.ModoSeleccion = True
            ' The picker opens as a sibling MDI child without blocking this form. Its result
            ' arrives later through AsignacionCompletada.
            myContabilidadAsientosPlantillasForm.MdiParent = Me.MdiParent
            myContabilidadAsientosPlantillasForm.Show()


        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxContextMenuStripRecibirLineasDesde_Closed(ByVal sender As System.Object, _
                                                            ByVal e As System.Windows.Forms.ToolStripDropDownClosedEventArgs) _
                                                        Handles uxContextMenuStripRecibirLineasDesde.Closed
        ' Keeps the check state in step with the menu however the menu was closed.
        uxchkRecibirLineasDesde.Checked = False
    End Sub

#End Region

End Class
