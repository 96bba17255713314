' Edits one commercial contact record for an advisory entity. Loading fills the person, advisory,
' type and recontact controls, then reads the record chosen by ProcSelect, NombreId and Id into
' myDataTable and copies its first row into the controls. Saving writes the controls back through
' a GestorEnlaces built on that same table, given both ProcInsert and ProcUpdate, then reads Id
' from the table's first row, runs OnFinGuardado and closes. Saving therefore depends on the load
' having filled myDataTable.
Imports Recursos
Imports Recursos.Comun

Public Class ContactoComercialAsesoriaModiForm
    Inherits ControlUX.GalvaraFormModi

    Dim myDataTable As DataTable
    ''' <summary>
    ''' Advisory id set by the caller before loading; zero means no advisory is preset and the combo
    ''' stays editable.
    ''' </summary>
    Dim iIdAsesoria As Integer

    Public Property IdAsesoria() As Integer
        Get
            Return iIdAsesoria
        End Get
        Set(ByVal value As Integer)
            iIdAsesoria = value
        End Set
    End Property

    Private Sub PlantillaModiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ControlUX.CargaIconos(Me)

            uxpckFecha.Value = Date.Today
            uxpckFechaRecontacto.Value = Date.Today

            RecursosCF.ComunCF.Datos.CargaEntidades(uxcmbAsesoria, RecursosCF.ComunCF.Datos.TipoEntidad.Comercial)
            RecursosCF.ComunCF.Datos.CargaTipos(uxcmbTipo, RecursosCF.ComunCF.Datos.TipoDefinicion._TipoEntidadContactoComercial)

            ' A new record starts with no recontact date and a recontact value of 0; a loaded
            ' record can overwrite both below.
            uxpckFechaRecontacto.Checked = False
            uxcmbRecontacto.SelectedValue = 0

            ' Es obligatorio que sea tipo ...
            Dim myDT As DataTable
            ' The three staff type ids are joined with ", " into one @IdsTipoPersonal string, so
            ' the procedure receives the whole list in a single argument.
            myDT = Datos.Select("up_cf_Personal_Select", "@IdsTipoPersonal", RecursosCF.ComunCF.Datos.TipoDefinicion._PersonalComercial & ", " & RecursosCF.ComunCF.Datos.TipoDefinicion._PersonalConsultor & ", " & RecursosCF.ComunCF.Datos.TipoDefinicion._PersonalCoordinador)
            uxcmbPersona.DataSource = myDT
            uxcmbPersona.DisplayMember = "NombreCompleto"
            uxcmbPersona.ValueMember = "IdPersonal"

            ' Tenemos las variables de sesión bloqueadas
            If iIdAsesoria <> 0 Then
                ' Set after CargaEntidades has filled the combo so the value can match an item;
                ' the record loaded below can still replace it through PonerValor.
                uxcmbAsesoria.SelectedValue = iIdAsesoria
                uxcmbAsesoria.Enabled = False
            End If

            AddHandler uxcmbPersona.KeyPress, AddressOf Eventos.ComboEscribe
            AddHandler uxcmbAsesoria.KeyPress, AddressOf Eventos.ComboEscribe
            AddHandler uxcmbTipo.KeyPress, AddressOf Eventos.ComboEscribe

            ' Cargar datos
            myDataTable = Datos.Select(ProcSelect, NombreId, CStr(Id))
            ' With no rows the defaults set above remain, which is the state for a new record;
            ' only the first row is ever read.
            If myDataTable.Rows.Count > 0 Then
                With myDataTable.Rows(0)
                    ControlUX.PonerValor(.Item("IdPersonal"), uxcmbPersona)
                    ControlUX.PonerValor(.Item("Fecha"), uxpckFecha)
                    ControlUX.PonerValor(.Item("IdAsesoria"), uxcmbAsesoria)
                    ControlUX.PonerValor(.Item("IdTipoEntidadContactoComercial"), uxcmbTipo)
                    ControlUX.PonerValor(.Item("Observaciones"), uxtxtObservaciones)
                    ControlUX.PonerValor(.Item("Recontacto"), uxcmbRecontacto)
                    ControlUX.PonerValor(.Item("FechaRecontacto"), uxpckFechaRecontacto)
                    ControlUX.PonerValor(.Item("ObservacionesRecontacto"), uxtxtObservacionesRecontacto)
                End With
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub


    Private Sub uxbtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnGuardar.Click

        ' The table is shared with the link manager, so after Actualiza the saved row, including
        ' its identifier, can be read back from myDataTable.
        Dim g As New Recursos.Comun.Datos.GestorEnlaces(myDataTable)

        Try
            ' Pintamos cursor de espera
            Cursor = Cursors.WaitCursor

            ' Preparamos los datos
            ' Si fecha recontacto vacío no puede haber recontacto
            If uxpckFechaRecontacto.Checked = False Then
                ' This happens before confirmation and validation, so the value is cleared even if
                ' the user then cancels.
                uxcmbRecontacto.SelectedValue = 0
            End If

            ' Se confirma el guardado?
            If MsgBox("¿Confirma que desea guardar los datos?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirmación") <> MsgBoxResult.Yes Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            ' Hay datos incorrectos?
            If Validacion() = False Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            With g
                .ProcedimientoInsert = ProcInsert
                .ProcedimientoUpdate = ProcUpdate
                .RellenarPrimerRegistro = True

                .Add(NombreIdRegistro, NombreId, True)
                .Add("IdPersonal", "@IdPersonal").Valor = uxcmbPersona.SelectedValue
                .Add("Fecha", "@Fecha").Valor = uxpckFecha.Value
                .Add("IdAsesoria", "@IdAsesoria").Valor = uxcmbAsesoria.SelectedValue
                .Add("IdTipoEntidadContactoComercial", "@IdTipoEntidadContactoComercial").Valor = uxcmbTipo.SelectedValue
                .Add("Observaciones", "@Observaciones").Valor = uxtxtObservaciones.Text
                .Add("Recontacto", "@Recontacto").Valor = uxcmbRecontacto.SelectedValue
                ' An unchecked picker still holds a date, so DBNull is sent instead to store no
                ' recontact date.
                .Add("FechaRecontacto", "@FechaRecontacto").Valor = IIf(uxpckFechaRecontacto.Checked = True, uxpckFechaRecontacto.Value, DBNull.Value)
                .Add("ObservacionesRecontacto", "@ObservacionesRecontacto").Valor = uxtxtObservacionesRecontacto.Text
                ' Extra parameter with no matching column, carrying the global identity id to the
                ' procedures.
                .ParametrosExtra.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)

                .Actualiza()
            End With

            ' Id pasa a ser el primer identificador de la cadena recuperado en el Select
            Id = myDataTable.Rows(0).Item(NombreIdRegistro)
            OnFinGuardado()

            Me.Close()

            ' Quitamos el cursor de espera
            Cursor = Cursors.Default

        Catch ex As Exception
            ' An exception skips the reset in the Try block, so the cursor is restored here.
            Cursor = Cursors.Default
            ControlErrores.Log(ex, Me)
        End Try

    End Sub


    Private Function Validacion() As Boolean

        Try

            ' Starts True and each failed check only sets it False, so all three combos get their
            ' error shown or cleared in one pass.
            Validacion = True

            ' Es obligatorio ...
            If uxcmbPersona.SelectedValue Is Nothing Then
                uxErrorProvider.SetError(uxcmbPersona, "Por favor, introduzca la persona que realiza el contacto.")
                Validacion = False
            Else : uxErrorProvider.SetError(uxcmbPersona, "")
            End If

            ' Es obligatorio ...
            If uxcmbAsesoria.SelectedValue Is Nothing Then
                uxErrorProvider.SetError(uxcmbAsesoria, "Por favor, introduzca la asesoría del contacto.")
                Validacion = False
            Else : uxErrorProvider.SetError(uxcmbAsesoria, "")
            End If

            ' Es obligatorio ...
            If uxcmbTipo.SelectedValue Is Nothing Then
                uxErrorProvider.SetError(uxcmbTipo, "Por favor, introduzca el tipo de contacto.")
                Validacion = False
            Else : uxErrorProvider.SetError(uxcmbTipo, "")
            End If

        Catch ex As Exception
            ' Any exception counts as invalid, which stops the save.
            Validacion = False
            ControlErrores.Log(ex, Me)
        End Try

    End Function

End Class
