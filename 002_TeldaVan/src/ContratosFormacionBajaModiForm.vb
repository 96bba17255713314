' Edits the termination-request fields of one training contract: the request date, the
' real-termination flag and the notes. Load reads the record by id into myDataTable and shows its
' first row. On save the user confirms, Validacion checks the inputs, and the edited row is
' written back through a GestorEnlaces update tagged as a termination request. The form then
' raises the end-of-save event and closes.
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX

Public Class ContratosFormacionBajaModiForm
	Inherits GalvaraFormModi

	''' <summary>
	''' Loaded once in Load; its first row supplies the contract end date for Validacion and is the
	''' row that the save edits and sends.
	''' </summary>
	Private myDataTable As DataTable


	Private Sub PlantillaModiForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
		Try

			CargaIconos(Me)

			' Today is only a default; PonerValor overwrites it when the loaded row has a value.
			Me.uxpckFechaSolicitudBaja.Value = DateTime.Today
			Me.myDataTable = Datos.Select(ProcSelect, NombreId, CStr(Id))

			If Me.myDataTable.Rows.Count > 0 Then
				With Me.myDataTable.Rows(0)
					PonerValor(.Item("FechaSolicitudBaja"), Me.uxpckFechaSolicitudBaja)
					PonerValor(.Item("BajaRealTelrivel"), Me.uxchkBajaRealTelrivel)
					PonerValor(.Item("ObservacionesBaja"), Me.uxtxtObservacionesBaja)
				End With
			End If

		Catch ex As Exception
			ControlErrores.Log(ex, Me)
		End Try
	End Sub


	Private Function Validacion() As Boolean
		Dim bOK As Boolean


		Try

			bOK = True
			With Me.uxErrorProvider
				'Comprobamos la fecha de solicitud de baja
				If Me.uxpckFechaSolicitudBaja.Checked Then
					' DateDiff gives end minus request in days: a request on 10 March against an
					' end on 5 March gives -5 and fails, while the same day gives 0 and passes.
					If DateDiff(DateInterval.Day, Me.uxpckFechaSolicitudBaja.Value, CDate(Me.myDataTable.Rows(0).Item("FechaFinContrato"))) < 0 Then
						.SetError(Me.uxpckFechaSolicitudBaja, "La fecha de solicitud de baja es posterior a la fecha de fin del contrato (" & CStr(Me.myDataTable.Rows(0).Item("FechaFinContrato")) & ")")
						bOK = False
					Else
						.SetError(Me.uxpckFechaSolicitudBaja, String.Empty)
					End If
				End If

				'Comprobamos la fecha de solicitud de baja y la baja real
				If Not (Me.uxpckFechaSolicitudBaja.Checked) And Me.uxchkBajaRealTelrivel.Checked Then
					' A real termination needs a request date, so an unchecked picker with the box
					' ticked fails.
					.SetError(Me.uxchkBajaRealTelrivel, "Se ha marcado la baja real de Telrivel, pero no se ha especificado la fecha de solicitud de baja")
					bOK = False
				Else
					.SetError(Me.uxchkBajaRealTelrivel, String.Empty)
				End If

			End With
		Catch ex As Exception
			ControlErrores.Log(ex, Me)
		End Try

		' If an exception is logged, the result is whatever bOK held at that point.
		Validacion = bOK
	End Function

	Private Sub uxButtonGuardar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxbtnGuardar.Click
		Dim objGestor As New Datos.GestorEnlaces
		Dim myFila As DataRow

		Try
			Me.Cursor = Cursors.WaitCursor

			' Confirmation comes before validation, so answering No leaves the error marks as they
			' were.
			If MsgBox("¿Confirma que desea guardar los datos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirmación") <> MsgBoxResult.Yes Then
				Me.Cursor = Cursors.Default
				Return
			End If

			If Not (Validacion()) Then
				Me.Cursor = Cursors.Default
				Return
			End If

			myFila = Me.myDataTable.Rows(0)
			With myFila

				' An unchecked picker stores DBNull, and the flag is stored as 1 or 0.
				.Item("FechaSolicitudBaja") = IIf(Me.uxpckFechaSolicitudBaja.Checked, Me.uxpckFechaSolicitudBaja.Value, DBNull.Value)
				.Item("BajaRealTelrivel") = IIf(Me.uxchkBajaRealTelrivel.Checked, 1, 0)
				.Item("ObservacionesBaja") = Me.uxtxtObservacionesBaja.Text.Trim
			End With


			With objGestor
				.ProcedimientoUpdate = ProcUpdate
				.Add(Me.NombreIdRegistro, MyBase.NombreId, True)
				.Add("FechaSolicitudBaja", "@FechaSolicitudBaja")
				.Add("BajaRealTelrivel", "@BajaRealTelrivel")
				.Add("ObservacionesBaja", "@ObservacionesBaja")
				.ParametrosExtra.Add("@IdTipoOrigenUpdate", RecursosCF.ComunCF.Datos.TipoOrigenContrato.SolicitudBaja)
				.DataSource = Me.myDataTable
				.Actualiza()
			End With


			' The id is read back from the updated row before the end-of-save event is raised.
			Me.Id = CInt(myFila.Item(Me.NombreIdRegistro))
			MyBase.OnFinGuardado()

			Me.Close()

			Me.Cursor = Cursors.Default

		Catch ex As Exception
			ControlErrores.Log(ex, Me)
		End Try
	End Sub

End Class
