' Handles the row actions of a file-listing search form: opening, printing, duplicating, mailing,
' assigning and unassigning files to owners, and the modify and delete overrides of the base
' search form. Each handler first reads the current row from a grid (main grid uxgrd, detail grid
' uxgrdDetalles, or the form's myDataGridView). It stops with a message when nothing is selected,
' and stops silently when the row's id column is DBNull. Database work goes through stored
' procedures via Comun.Datos, while file movement goes through GestorArchivos2 or BajarArchivo.
' Most handlers log exceptions with Comun.ControlErrores.Log; Modificar,
' DuplicarToolStripMenuItem_Click and CopiarArchivoPropietario have no Try block of their own.
Imports Recursos
Imports Recursos.ModuloArchivos

Partial Public Class Archivos2Form
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

#Region "Abrir, Imprimir"

    ''' <summary>
    ''' Branches on the row's ModoTrabajo. For stored files it warns when the file is shared, fills
    ''' an Archivo description and downloads the file into the temporary folder. For web addresses
    ''' and folders it hands an Archivo straight to GestorArchivos2.AbrirArchivo.
    ''' </summary>
    Private Sub AbrirArchivo(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim myRowRegistroActual As DataRow                  ' Registro actual.
        Dim RutaOrigenAlSubir As String = ""
        Dim myDataTable As DataTable
        Dim myArchivo As Archivo
        Dim miGestorArchivos As GestorArchivos2
        Try
            ' sender is cast to DataGridView to pick the source grid; any grid other than uxgrd is
            ' treated as the detail grid.
            If CType(sender, DataGridView).Name = uxgrd.Name Then
                myRowRegistroActual = Comun.ControlUX.CogeRegistroActual(uxgrd)
            Else
                myRowRegistroActual = Comun.ControlUX.CogeRegistroActual(uxgrdDetalles)
            End If
            If myRowRegistroActual Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If

            ' Si el registro que se está editando se está borrando o editando, se sale.
            If myRowRegistroActual(NombreIdRegistro) Is System.DBNull.Value Then Exit Sub
            ' ModoTrabajo goes through CInt, so a DBNull there raises an exception that the Catch
            ' below logs.
            Select Case CInt(myRowRegistroActual("ModoTrabajo"))
                Case TipoModoTrabajo.Archivo
                    ' Counts owner links for this file; more than one means the same stored file
                    ' is tied to several records. Example: 3 rows shows "asignado a 3 registros
                    ' distintos", and any answer other than Yes (No, Cancel or closing the box)
                    ' leaves.
                    myDataTable = Comun.Datos.Select("up_Archivos_Propietarios_Select_Simple", _
                                                    "@IdArchivo", myRowRegistroActual("IdArchivo"))
                    If myDataTable.Rows.Count > 1 Then
                        If MsgBox("Vas a modificar un archivo que está asignado a " & myDataTable.Rows.Count & _
                                " registros distintos." & vbNewLine & _
                                "¿Desea continuar?", MsgBoxStyle.YesNoCancel, "Modificar") <> MsgBoxResult.Yes Then
                            Exit Sub
                        End If
                    End If
                    ' The local path is the temporary folder, a backslash, the id and the document
                    ' name joined directly. With id 15 and document "a.pdf" it gives
                    ' "<carpeta>\15a.pdf". The same string is rebuilt below as the download
                    ' target, so both refer to one file.
                    RutaOrigenAlSubir = Declaraciones.sCarpetaTemporalArchivos & "\" & CStr(myRowRegistroActual("IdArchivo")) & CStr(Comun.Datos.IsNullOrNothing(myRowRegistroActual("Documento"), ""))

                    ' myArchivoSubir is a form-level field rather than the local myArchivo, so
                    ' this description stays readable by other members after the method returns.
                    ' It names the table, id column, name column and content column that locate
                    ' the stored file.
                    myArchivoSubir = New Archivo
                    With myArchivoSubir
                        .IdArchivo = myRowRegistroActual("IdArchivo")
                        .Documento = Comun.Datos.IsNullOrNothing(myRowRegistroActual("Documento"), String.Empty)
                        .ModoGuardado = myRowRegistroActual(uxColumnModoGuardado.DataPropertyName)
                        .RutaDestino = Comun.Datos.IsNullOrNothing(myRowRegistroActual(uxColumnRutaDestino.DataPropertyName), String.Empty)
                        .CampoNombreArchivo = "Documento"
                        .CampoArchivo = "Archivo"
                        .CampoId = "IdArchivo"
                        .NombreTabla = "Archivos"
                        .RutaOrigenAlSubir = RutaOrigenAlSubir

                        ' Connection values for FTP storage and the web address are copied from
                        ' the grid's columns; missing values become empty strings.
                        .ServidorFtp = Comun.Datos.IsNullOrNothing(myRowRegistroActual(uxColumnServidorFtp.DataPropertyName), String.Empty)
                        .UsuarioFtp = Comun.Datos.IsNullOrNothing(myRowRegistroActual(uxColumnUsuarioFtp.DataPropertyName), String.Empty)
                        .ContrasenaFtp = Comun.Datos.IsNullOrNothing(myRowRegistroActual(uxColumnContrasenaFtp.DataPropertyName), String.Empty)
                        .DireccionWeb = Comun.Datos.IsNullOrNothing(myRowRegistroActual(uxColumnDireccionWeb.DataPropertyName), String.Empty)
                    End With

                    ' myGestorArchivos is also form-level, not the local miGestorArchivos, and is
                    ' replaced on every open.
                    myGestorArchivos = New GestorArchivos2
                    myGestorArchivos.DescargarArchivo(myRowRegistroActual("IdArchivo"), _
                                                      Declaraciones.sCarpetaTemporalArchivos & "\" & _
                                                      CStr(myRowRegistroActual("IdArchivo")) & _
                                                      CStr(Comun.Datos.IsNullOrNothing(myRowRegistroActual("Documento"), "")), _
                                                      Nothing, True, False)
                    Exit Sub
                ' Web addresses and folders need no download; mode, save mode and destination are
                ' enough for GestorArchivos2 to open them.
                Case TipoModoTrabajo.DireccionWeb, TipoModoTrabajo.Carpeta
                    myArchivo = New Archivo
                    With myArchivo
                        .IdArchivo = myRowRegistroActual("IdArchivo")
                        .Documento = Comun.Datos.IsNullOrNothing(myRowRegistroActual("Documento"), String.Empty)
                        .ModoTrabajo = myRowRegistroActual(uxColumnModoTrabajo.DataPropertyName)
                        .ModoGuardado = myRowRegistroActual(uxColumnModoGuardado.DataPropertyName)
                        .RutaDestino = Comun.Datos.IsNullOrNothing(myRowRegistroActual("RutaDestino"), String.Empty)
                    End With
                    miGestorArchivos = New GestorArchivos2
                    miGestorArchivos.AbrirArchivo(myArchivo)
            End Select

        Catch ex As Exception
            Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region


#Region "Add, Delete"

	''' <summary>
	''' Opens ArchivosForm as a modal picker limited to files not yet assigned to the current owner
	''' filter, then inserts one owner link per chosen file. If myPropiedadesDatos.IdPropietario is
	''' empty or zero, each file is instead linked to every id in CadenaIdsPropietario. For example,
	''' 2 files with the list "4,7,9" run the insert procedure 6 times.
	''' </summary>
	Private Sub AsignarArchivo(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim myArchivosForm As New ArchivosForm
		Dim myRow As DataRow
		Dim myGestorParametros As Comun.Datos.GestorParametros
		Try
			With myArchivosForm
				' Picker settings: selection mode, assign buttons hidden, only unassigned files
				' listed.
				.ModoSeleccion = True         ' Mapear en modo selección.
				.AsignarDesasignarArchivosVisible = False
				.AsignarPropietariosVisible = False
				.MostrarNoAsignados = True
				' Asignar propietario con el que muestra los archivos asignado al mismo, que no le asigne nada más.
				.IdPropietario = uxfltPropietario.Valor
				.NombrePropietario = uxfltPropietario.TextoTextBox
				.IdTipoPropietario = uxfltTipoPropietario.Valor
				.IdCampoEspecificoTipoPropietarioArchivosTipos = myPropiedadesDatos.IdCampoEspecificoTipoPropietarioArchivosTipos
				.Text = "Archivos sin asignar a: '" & uxfltPropietario.TextoTextBox & "'"
				' ShowDialog blocks until the picker closes. RegistrosSeleccionadosDataTable is
				' read afterwards and is Nothing or empty when nothing was picked.
				.ShowDialog()
				' Añadir y actualizar el DataTable de la forma.
				If Not .RegistrosSeleccionadosDataTable Is Nothing Then
					If .RegistrosSeleccionadosDataTable.Rows.Count > 0 Then

						For Each myRow In .RegistrosSeleccionadosDataTable.Rows
							myGestorParametros = New Comun.Datos.GestorParametros
							' IsNullOrNothingOrEmpty maps a null or empty owner id to 0, which
							' selects the all-owners branch.
							If CInt(Comun.Datos.IsNullOrNothingOrEmpty(myPropiedadesDatos.IdPropietario, 0)) <> 0 Then
								' @IdArchivoPropietario is declared as output; its returned value
								' is not read here.
								myGestorParametros.Add("@IdArchivoPropietario", 0, System.Data.ParameterDirection.Output)
								myGestorParametros.Add("@IdArchivo", myRow("IdArchivo"))
								myGestorParametros.Add("@IdTipoPropietario", uxfltTipoPropietario.Valor)
								myGestorParametros.Add("@IdPropietario", myPropiedadesDatos.IdPropietario)
								myGestorParametros.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
								' Each link is a separate Execute call. An exception ends both
								' loops at that point and goes to the Catch.
								Comun.Datos.Execute("up_Archivos_Propietarios_Insert", myGestorParametros)
							Else
								' Asignar archivos a todos los propietarios
								For Each strIdArchivoPropietario As String In Comun.Datos.CogeListaValores(myPropiedadesDatos.CadenaIdsPropietario, ","c)
									' A new GestorParametros per owner keeps each call's parameter
									' names from being added twice to one set.
									myGestorParametros = New Comun.Datos.GestorParametros
									myGestorParametros.Add("@IdArchivoPropietario", 0, System.Data.ParameterDirection.Output)
									myGestorParametros.Add("@IdArchivo", myRow("IdArchivo"))
									myGestorParametros.Add("@IdTipoPropietario", uxfltTipoPropietario.Valor)
									myGestorParametros.Add("@IdPropietario", strIdArchivoPropietario)
									myGestorParametros.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
									Comun.Datos.Execute("up_Archivos_Propietarios_Insert", myGestorParametros)
								Next
							End If
						Next

						' Merges the picked rows into the main grid, matching on IdArchivo.
						Comun.ControlUX.ActualizaGridVariosRegistros(uxgrd, "IdArchivo", _
																	 .RegistrosSeleccionadosDataTable)
					End If
				End If
			End With
		Catch ex As Exception
			Comun.ControlErrores.Log(ex, Me)
		Finally
			' Finally disposes the picker on every path, including after a logged error.
			myArchivosForm.Dispose()
		End Try
	End Sub

	''' <summary>
	''' Removes only the link between file and owner, through up_Archivos_Propietarios_Delete keyed
	''' by IdArchivoPropietario, after a Yes/No confirmation; the file record itself is not touched
	''' here.
	''' </summary>
	Private Sub DesasignarArchivo(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim myRowRegistroActual As DataRow
		Try
			myRowRegistroActual = Comun.ControlUX.CogeRegistroActual(myDataGridView)
			If myRowRegistroActual Is Nothing Then
				MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Desasignar archivo.")
				Exit Sub
			End If
			If myRowRegistroActual(NombreIdRegistro) Is System.DBNull.Value Then Exit Sub
			If MsgBox("¿Esta seguro de desasignar el archivo al propietario?", MsgBoxStyle.YesNo, "Desasignación") = MsgBoxResult.Yes Then
				Comun.Datos.Execute("up_Archivos_Propietarios_Delete", _
									"@IdArchivoPropietario", myRowRegistroActual("IdArchivoPropietario"))
				' Delete only marks the row. AcceptChanges on myDataTable then removes it from the
				' table outright, since the database delete has already run above.
				' ActualizaContador refreshes the shown count.
				myRowRegistroActual.Delete()
				myDataTable.AcceptChanges()
				ActualizaContador()
			End If
		Catch ex As Exception
			Comun.ControlErrores.Log(ex, Me)
		End Try
	End Sub

	''' <summary>
	''' Applies the same shared-file warning as AbrirArchivo before deferring to the base Modificar.
	''' With no Try here, errors from the Select call reach the caller.
	''' </summary>
	Public Overrides Sub Modificar(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim myRowRegistroActual As DataRow
		Dim myDataTable As DataTable

		myRowRegistroActual = Comun.ControlUX.CogeRegistroActual(myDataGridView)
		If myRowRegistroActual Is Nothing Then
			MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificar")
			Exit Sub
		End If
		If myRowRegistroActual(NombreIdRegistro) Is System.DBNull.Value Then Exit Sub

		myDataTable = Comun.Datos.Select("up_Archivos_Propietarios_Select_Simple", _
										"@IdArchivo", myRowRegistroActual("IdArchivo"))
		If myDataTable.Rows.Count > 1 Then
			If MsgBox("Va a modificar un archivo que está asignado a " & myDataTable.Rows.Count & _
					" registros distintos." & vbNewLine & _
					"¿Desea continuar?", MsgBoxStyle.YesNoCancel, "Modificar") <> MsgBoxResult.Yes Then
				Exit Sub
			End If
		End If

		MyBase.Modificar(sender, e)

	End Sub

	''' <summary>
	''' Four gates in order: a selected and saved row, AvisoEnUso (True blocks deleting a row that
	''' is being viewed), user confirmation, and ComprobacionEliminar. Only then does
	''' GestorArchivos2.EliminarArchivo remove the file.
	''' </summary>
	Public Overrides Sub Eliminar(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim miGestorArchivos As New GestorArchivos2
		Dim myRowRegistroActual As DataRow
		Dim Id As Integer
		Try
			myRowRegistroActual = Comun.ControlUX.CogeRegistroActual(myDataGridView)
			' Si no hay ningún registro seleccionado.
			If myRowRegistroActual Is Nothing Then
				MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
				Exit Sub
			End If
			' Si el registro que se está editando se está borrando o editando, se sale.
			If myRowRegistroActual(NombreIdRegistro) Is System.DBNull.Value Then Exit Sub
			If AvisoEnUso("No se puede eliminar el registro seleccionado porque se está visualizando.", _
				myRowRegistroActual) Then Exit Sub
			If MsgBox("¿Confirma la eliminación del registro?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Confirmación") = MsgBoxResult.Yes Then
				If ComprobacionEliminar() Then
					' Trabajar con el ratón de espera
					Me.Cursor = Cursors.WaitCursor

					' The id is read before Delete, because a deleted DataRow can no longer be
					' read through its normal indexer. It is needed afterwards to drop the entry
					' from myListOfIdsArchivosInsertados.
					Id = myRowRegistroActual(NombreIdRegistro)
					miGestorArchivos.EliminarArchivo( _
						Comun.Datos.IsNullOrNothing(myRowRegistroActual(NombreIdRegistro), 0), True)

					' Restablecer el ratón
					Me.Cursor = Cursors.Default

					' After the removal call, the grid row is marked deleted, the counter
					' refreshed and the id taken out of the form's list of inserted files.
					myRowRegistroActual.Delete()
					ActualizaContador()
					myListOfIdsArchivosInsertados.Remove(Id)
				End If
			Else
				'No se confirma.
			End If
		Catch ex As Exception
			' The cursor is reset here as well, because an exception in EliminarArchivo skips the
			' reset above.
			Me.Cursor = Cursors.Default
			Comun.ControlErrores.Log(ex, Me, True, "No se ha podido borrar el registro.")
		End Try
	End Sub
	Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

	End Sub

	''' <summary>
	''' Selects the row from the grid that raised the event, as AbrirArchivo does, then passes it to
	''' ImprimirArchivo.
	''' </summary>
	Private Sub Imprimir(sender As System.Object, e As System.EventArgs)
		Dim myRowRegistroActual As DataRow
		Dim myForm As New VisualizadorForm
		Try
			If CType(sender, DataGridView).Name = uxgrd.Name Then
				myRowRegistroActual = Comun.ControlUX.CogeRegistroActual(uxgrd)
			Else
				myRowRegistroActual = Comun.ControlUX.CogeRegistroActual(uxgrdDetalles)
			End If
			If myRowRegistroActual Is Nothing Then
				MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Imprimir")
				Exit Sub
			End If
			If myRowRegistroActual(NombreIdRegistro) Is System.DBNull.Value Then Exit Sub
			ImprimirArchivo(myRowRegistroActual)
		Catch ex As Exception
			Comun.ControlErrores.Log(ex, Me)
		End Try

	End Sub

	''' <summary>
	''' Copia el archivo dado en el grid a un nuevo registro de la tabla Archivos.
	''' </summary>
	Private Sub DuplicarToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
		' Only an explicit Yes duplicates; No, Cancel or closing the box does nothing.
		If MsgBox("¿Desea copiar el archivo, creando un nuevo archivo igual y asociado a los mismos registros?", MsgBoxStyle.YesNoCancel, "Copiar archivo") = MsgBoxResult.Yes Then
			DuplicarRegistro(0, 0, 1, Nothing, Nothing, True, Nothing, 0)
		End If
	End Sub

	''' <summary>
	''' Asocia un archivo existente a un nuevo propietario.
	''' </summary>
	Private Sub CopiarArchivoPropietario(sender As System.Object, e As System.EventArgs)
		Dim myRowRegistroActual As DataRow                  ' Registro actual.
		myArchivoCopiarOtroPropietarioModiForm = New ArchivoCopiarOtroPropietarioModiForm
		myRowRegistroActual = Comun.ControlUX.CogeRegistroActual(uxgrd)

		If myRowRegistroActual Is Nothing Then
			MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Marchar")
			Exit Sub
		End If
		If myRowRegistroActual(NombreIdRegistro) Is System.DBNull.Value Then Exit Sub
		' Seleccionar archivos para copiar: sólo archivos reales permiten esta opción.
		Select Case CInt(myRowRegistroActual("ModoTrabajo"))
			' Only ModoTrabajo Archivo opens the copy dialog; web shortcuts and folders just get
			' an explanatory message.
			Case TipoModoTrabajo.DireccionWeb
				MsgBox("Los accesos directos no se pueden copiar.", MsgBoxStyle.Information, "Copiar archivo")
			Case TipoModoTrabajo.Carpeta
				MsgBox("Las carpetas de trabajo no se pueden copiar.", MsgBoxStyle.Information, "Copiar archivo")
			Case TipoModoTrabajo.Archivo
				' Establecer antes del 'shoWdialog' el id del registro a copiar.
				With myArchivoCopiarOtroPropietarioModiForm
					.Id = myRowRegistroActual("IdArchivo")
				End With
				myArchivoCopiarOtroPropietarioModiForm.ShowDialog()
		End Select
	End Sub

	''' <summary>
	''' Collects the selected rows of one grid, turns each one into an attachment and, after a
	''' confirmation, shows the mail once with an empty subject and body.
	''' </summary>
	Private Sub EnviarCorreo(sender As System.Object, e As System.EventArgs)
		Dim myRowRegistroActual As DataRow                  ' Registro actual.
		Dim myOutlookEnviarCorreo As Comun.Office.GestorOutlook
		Dim ListOfRowsAEnviar As List(Of DataRow) = Nothing
		myOutlookEnviarCorreo = New Comun.Office.GestorOutlook
		Try
			' The main grid is used when sender is that grid, the send-mail toolbar button, or a
			' menu item whose text equals that button's tooltip. Otherwise sender is treated as
			' the detail grid.
			If TypeOf (sender) Is DataGridView AndAlso TryCast(sender, DataGridView).Name = uxgrd.Name _
			OrElse TypeOf sender Is ToolStripButton AndAlso (TryCast(sender, ToolStripButton).Name = uxToolStripButtonEnviarCorreo.Name) _
			OrElse TypeOf (sender) Is ToolStripMenuItem AndAlso TryCast(sender, ToolStripMenuItem).Text = uxToolStripButtonEnviarCorreo.ToolTipText Then
				ListOfRowsAEnviar = Comun.ControlUX.CogeListaRegistrosSeleccionados(uxgrd)
			ElseIf TryCast(sender, DataGridView).Name = uxgrdDetalles.Name Then
				ListOfRowsAEnviar = Comun.ControlUX.CogeListaRegistrosSeleccionados(uxgrdDetalles)
			End If

			' An empty selection stops before the confirmation is asked.
			If ListOfRowsAEnviar.Count = 0 Then
				MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Enviar correo.")
				Exit Sub
			End If

			If MsgBox("¿Desea enviar el archivo por correo?", MsgBoxStyle.YesNoCancel, "Enviar correo") = MsgBoxResult.Yes Then
				For Each myRowRegistroActual In ListOfRowsAEnviar
					' Buscar el archivo y montar los parámetros.
					If Not Comun.Datos.IsNullOrNothing(myRowRegistroActual("IdArchivo")) _
							AndAlso CInt(myRowRegistroActual("ModoTrabajo")) <> TipoModoTrabajo.Carpeta Then
						' Files saved on the server are attached from RutaDestinoTexto plus
						' Documento with no copy. Other save modes, including a null ModoGuardado
						' read as 0, are downloaded first.
						If CInt(Comun.Datos.IsNullOrNothing(myRowRegistroActual("ModoGuardado"), 0)) = TipoModoGuardado.Servidor Then
							myOutlookEnviarCorreo.ArchivosAdjuntos.Add(CStr(myRowRegistroActual("RutaDestinoTexto")) & _
																	   CStr(myRowRegistroActual("Documento")), myRowRegistroActual("Documento"))
						Else
							' The separator is added only when the temporary folder lacks a
							' trailing backslash: "C:\Temp" with id 15 gives "C:\Temp\15". Each
							' file gets a subfolder named by its id, so two files with the same
							' document name land in different places.
							If Not IO.Directory.Exists(Declaraciones.sCarpetaTemporalArchivos & CStr(IIf(Declaraciones.sCarpetaTemporalArchivos.EndsWith("\"), "", "\")) & CStr(myRowRegistroActual("IdArchivo"))) Then
								IO.Directory.CreateDirectory(Declaraciones.sCarpetaTemporalArchivos & CStr(IIf(Declaraciones.sCarpetaTemporalArchivos.EndsWith("\"), "", "\")) & CStr(myRowRegistroActual("IdArchivo")))
							End If

							' The attachment is added only when BajarArchivo returns True; a
							' failed download is skipped and the loop moves on to the next row.
							If BajarArchivo(myRowRegistroActual("IdArchivo"), Declaraciones.sCarpetaTemporalArchivos & CStr(IIf(Declaraciones.sCarpetaTemporalArchivos.EndsWith("\"), "", "\")) & CStr(myRowRegistroActual("IdArchivo")) & "\" & CStr(myRowRegistroActual("Documento")), False, False) Then
								myOutlookEnviarCorreo.ArchivosAdjuntos.Add(Declaraciones.sCarpetaTemporalArchivos & CStr(IIf(Declaraciones.sCarpetaTemporalArchivos.EndsWith("\"), "", "\")) & CStr(myRowRegistroActual("IdArchivo")) & "\" & CStr(myRowRegistroActual("Documento")), myRowRegistroActual("Documento"))
							End If
						End If
					End If
				Next
				myOutlookEnviarCorreo.Asunto = String.Empty
				myOutlookEnviarCorreo.Mensaje = String.Empty
				' MostrarMail runs once, after every selected row has been processed.
				myOutlookEnviarCorreo.MostrarMail()
			End If
		Catch ex As Exception
			Comun.ControlErrores.Log(ex, Me)
		End Try
	End Sub

#End Region

End Class
