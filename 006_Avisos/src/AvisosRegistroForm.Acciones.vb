Imports Recursos
Imports Recursos.Comun


Partial Public Class AvisosRegistroForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

#Region " Atributos/Propiedades "
    ''' <summary>
    ''' A value greater than 0 presets the notification filter and triggers a search on opening.
    ''' </summary>
    Public Property IdAviso() As Integer
        Get
            Return iIdAviso
        End Get
        Set(ByVal value As Integer)
            iIdAviso = value
        End Set
    End Property

    Public Property IdTipoAvisoPorEvento() As ComunAvisos.DatosAvisos.TiposAvisoPorEvento
        Get
            Return iIdTipoAvisoPorEvento
        End Get
        Set(ByVal value As ComunAvisos.DatosAvisos.TiposAvisoPorEvento)
            iIdTipoAvisoPorEvento = value
        End Set
    End Property

    ''' <summary>
    ''' This is the owner type given to ArchivosForm. Deleting a record uses
    ''' GLOBAL_IdTipoPropietarioRegistroAvisos instead.
    ''' </summary>
    Public Property IdTipoPropietarioArchivosAdjuntos() As Integer
        Get
            Return iIdTipoPropietarioArchivosAdjuntos
        End Get
        Set(ByVal value As Integer)
            iIdTipoPropietarioArchivosAdjuntos = value
        End Set
    End Property

    ''' <summary>
    ''' This value is passed unchanged to ArchivosForm.ModoGuardado when the attachments form opens.
    ''' </summary>
    Public Property ModoGuardado() As Integer
        Get
            Return iModoGuardado
        End Get
        Set(ByVal value As Integer)
            iModoGuardado = value
        End Set
    End Property

    ' Id del propietario de los archivos adjuntos del registro.
    Public Property IdPropietario() As Integer
        Get
            Return iIdPropietario
        End Get
        Set(ByVal value As Integer)
            iIdPropietario = value
        End Set
    End Property

    ' Id del tipo de propietario de los archivos adjuntos del registro.
    Public Property IdTipoPropietario() As Integer
        Get
            Return iIdTipoPropietario
        End Get
        Set(ByVal value As Integer)
            iIdTipoPropietario = value
        End Set
    End Property

    ' Indica si al procesar la generación de archivos adjuntos se debe filtrar por los destinatarios del tipo de aviso (True), por los remitentes (False) o sin filtrar.
    Public Property EsDestinatario() As Nullable(Of Boolean)
        Get
            Return bEsDestinatario
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            bEsDestinatario = value
        End Set
    End Property

    Public Property CadenaParaAñadirATitulo() As String
        Get
            Return sCadenaParaAñadirATitulo
        End Get
        Set(ByVal value As String)
            sCadenaParaAñadirATitulo = value
        End Set
    End Property

    ''' <summary>
    ''' When IdAviso and IdTipoPropietario are not set, non-blank text here triggers a search on
    ''' opening with the insertion-date filter cleared.
    ''' </summary>
    Public Property CadenaIdsEjecuciones() As String
        Get
            Return sCadenaIdsEjecuciones
        End Get
        Set(ByVal value As String)
            sCadenaIdsEjecuciones = value
        End Set
    End Property

#End Region

#Region "Sobreescrituras"
    ''' <summary>
    ''' PreInicializacion
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        Try
            ' With a debugger attached, bDesdeCodigo shows the hidden columns and legend in
            ' PostInicializacion, and lifts the "Pendiente"-only restriction in Eliminar.
            If System.Diagnostics.Debugger.IsAttached Then
                bDesdeCodigo = True
            End If
            ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonNuevo)
            ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonModificar)
            ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonVer)
            myBitmapPuntoAmarillo = GLOBAL_ResourceManager.GetObject("PuntoAmarillo16")
            myBitmapPuntoNaranja = GLOBAL_ResourceManager.GetObject("PuntoNaranja16")
            myBitmapPuntoVerde = GLOBAL_ResourceManager.GetObject("PuntoVerde16")
            myBitmapPuntoRojo = GLOBAL_ResourceManager.GetObject("PuntoRojo16")
            myBitmapPuntoAzul = GLOBAL_ResourceManager.GetObject("PuntoAzulClaro16")
            uxColumnErrores.Image = CType(GLOBAL_ResourceManager.GetObject("Atencion16"), System.Drawing.Bitmap)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' EstablecerManejadoresAcciones
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
        uxToolStripButtonEnviar.Tag = New EventHandler(AddressOf Enviar)
        uxToolStripButtonEnviarCopia.Tag = New EventHandler(AddressOf EnviarCopia)
        uxToolStripButtonReintentarEnvio.Tag = New EventHandler(AddressOf ReintentarEnviosErroneosSeleccionados)
        uxToolStripButtonVerFormularioModificacion.Tag = New EventHandler(AddressOf VerFormularioModificacion)
        uxToolStripButtonArchivosAdjuntos.Tag = New EventHandler(AddressOf ArchivosAdjuntos)
        uxToolStripButtonVerAviso.Tag = New EventHandler(AddressOf VerAviso)

        ' Se añade el manejador del control para evitar problemas al probarlo.
        AddHandler uxgrdRegistroAvisosErrores.LostFocus, AddressOf uxgrdRegistroAvisosErrores_LostFocus
    End Sub

    ''' <summary>
    ''' PostInicializacion
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Try

            ' Controles visibles cuando se depura desde el código y no visibles cuando no.
            If bDesdeCodigo Then
                uxgbxLeyendaNoVisible.Visible = True ' Leyenda visible cuando no esté visible
                ' GalvaraDataGridViewTextBoxColumns visibles cuando no están visibles.
                uxColumnIdAviso.Visible = True
                uxColumnIdDestinatario.Visible = True
                uxColumnIdentificadorInterno.Visible = True
                uxColumnIdRemitente.Visible = True
                uxColumnCodigoInsercion.Visible = True
                uxColumnNombreSubTipoEnvio.Visible = True
                uxColumnIdTipoEnvio.Visible = True
                uxColumnErroresOrigenInsercion.Visible = True
            End If

            If Not String.IsNullOrEmpty(sCadenaParaAñadirATitulo) Then
                ' A single leading space is forced only when the text has none. For example, "abc
                ' " becomes " abc" in the title, while "  abc" keeps both spaces. The field is
                ' rewritten, so a second call does not prefix again.
                If Not sCadenaParaAñadirATitulo.StartsWith(" ") Then
                    sCadenaParaAñadirATitulo = String.Concat(" ", sCadenaParaAñadirATitulo.Trim())
                End If
                ' Se añade la cadena entregada al valor de la propiedad Form.Text.
                Me.Text &= sCadenaParaAñadirATitulo.TrimEnd()
            End If

            ' Se configura el filtro del aviso si hay que decirle uno.
            If iIdAviso > 0 Or iIdTipoAvisoPorEvento > 0 Then
                Dim myGestor As New Datos.GestorParametros
                If iIdAviso > 0 Then
                    myGestor.Add("@IdAviso", iIdAviso)
                End If
                If iIdTipoAvisoPorEvento > 0 Then
                    myGestor.Add("@IdTipoAvisoPorEvento", iIdTipoAvisoPorEvento)
                End If
                Dim myRow As DataRow = Datos.SelectRegistro("up_av_Avisos_Select", myGestor)
                If Not myRow Is Nothing Then
                    If Not myRow("Nombre") Is DBNull.Value Then
                        uxfltIdAviso.TextBox.Text = myRow("Nombre")
                    End If
                    ' The filter is checked only when a matching notification row is returned.
                    uxfltIdAviso.Checked = True
                    uxfltIdAviso.Valor = myRow(uxColumnIdAviso.DataPropertyName)
                End If
            End If

            ' Se configura el filtro de tipo(s) de propietario(s) si hay que ponerle uno predeterminado.
            If iIdTipoPropietario > 0 Then
                uxfltIdTipoPropietario.Checked = True
                ControlUX.PonerValor(iIdTipoPropietario, uxfltIdTipoPropietario.ComboBox)
                ' Como el filtro tiene un valor predeterminado y es bloqueante se deshabilita para que no se pueda cambiar su valor.
                If iIdPropietario > 0 Or bEsDestinatario.HasValue Then
                    uxfltIdTipoPropietario.Enabled = False
                End If
            End If

            ' The search runs on opening only for a preset notification or owner type. Failing
            ' that, it runs for a list of execution ids, with the insertion-date filter cleared so
            ' the date range does not exclude them.
            If iIdAviso > 0 OrElse iIdTipoPropietario > 0 Then
                Busqueda()
            ElseIf sCadenaIdsEjecuciones.Trim() <> String.Empty Then
                uxfltFechaInsercionDesde.Checked = False
                Busqueda()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Busqueda
    ''' </summary>
    Public Overrides Sub Busqueda()
        Try
            ' The errors grid is reloaded from myDataTableErrores before the main search runs.
            ControlUX.CargaGrid(myDataTableErrores, uxgrdRegistroAvisosErrores)
            ' Se inicializa la variable que controla si se está o no cargando el formulario de forma manual para que la rellene el código ANTES de invocar el método MyBase.Busqueda() ya que hay código que al cargar el formulario se comporta de una forma y otro de forma.
            bCargando = True
            MyBase.Busqueda()    ' Se invoca el método original añadiendo las particularidades del formulario.
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Enviar
    ''' </summary>
    Private Sub Enviar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim myRow As DataRow
            myRow = ControlUX.CogeRegistroActual(uxgrd)
            If myRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Atención")
            ElseIf CInt(myRow.Item(uxColumnIdTipoEstadoEnvio.DataPropertyName)) = 16 Then
                MsgBox("No se puede enviar este registro porque ya tiene estado ""Enviado"".", MsgBoxStyle.Information, "Atención")
            ElseIf CInt(myRow.Item(uxColumnIdTipoEstadoEnvio.DataPropertyName)) = 15 Then
                MsgBox("No se puede enviar este registro porque ya ha sido enviado a la cola.", MsgBoxStyle.Information, "Atención")
            Else
                Dim myForm As New AvisosEnviarRegistroModiForm()
                myForm.Id = myRow.Item(uxColumnIdRegistroAviso.DataPropertyName)
                myForm.ShowDialog()
                ' The row is refreshed after the dialog closes whether or not anything was sent.
                ActualizaGrid(myRow.Item(uxColumnIdRegistroAviso.DataPropertyName))
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' A copy can be sent for a record in any state, because no state check is made here. The
    ''' button text goes in Tag for the dialog to use.
    ''' </summary>
    Private Sub EnviarCopia(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim myRow As DataRow
            myRow = ControlUX.CogeRegistroActual(uxgrd)
            If myRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Atención")
            Else
                Dim myForm As New AvisosEnviarRegistroModiForm()
                myForm.Id = myRow.Item(uxColumnIdRegistroAviso.DataPropertyName)
                ' EnviarSoloCopia makes the dialog send only a copy of the record.
                myForm.EnviarSoloCopia = True
                myForm.Tag = uxToolStripButtonEnviarCopia.Text
                myForm.ShowDialog()
                ActualizaGrid(myRow.Item(uxColumnIdRegistroAviso.DataPropertyName))
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub ReintentarEnviosErroneosSeleccionados(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Se crea un objeto de la clase que se encarga de al envío del registro sin pedir confirmación ni mostrar el mensaje final de que se ha completado la operación.
        Dim myClaseEnvio As New ComunAvisos.EnvioRegistroAviso
        Try
            Dim dtRegistrosSeleccionados As DataTable
            Dim sValoresId As String
            dtRegistrosSeleccionados = ControlUX.CogeDataTableRegistrosSeleccionados(uxgrd)
            If dtRegistrosSeleccionados Is Nothing OrElse dtRegistrosSeleccionados.Rows.Count = 0 Then
                MsgBox("Seleccione al menos un registro.", MsgBoxStyle.Information, "Atención")
            Else
                ' Se filtran los registros cuyo estado sea "Erróneo".
                dtRegistrosSeleccionados.DefaultView.RowFilter = uxColumnIdTipoEstadoEnvio.DataPropertyName & " = " & 17
                dtRegistrosSeleccionados = dtRegistrosSeleccionados.DefaultView.ToTable()
                If dtRegistrosSeleccionados.Rows.Count = 0 Then
                    ' Se informa mediante MessageBox que ninguno de los registros seleccionados tiene el estado "Erróneo" y por tanto no se reintentarán.
                    MsgBox("Ninguno de los registros seleccionados tiene el estado de envío ""Erróneo"". No se reintentará ningún envío.", MsgBoxStyle.Information, "Atención")
                Else
                    Dim sMensaje As String
                    Dim myRow As DataRow

                    If dtRegistrosSeleccionados.Rows.Count = 1 Then
                        sMensaje = "Se reintentará el envío del registro con estado ""Erróneo"" seleccionado. ¿Desea continuar?"
                    Else
                        sMensaje = "Se reintentará el envío de los " & dtRegistrosSeleccionados.Rows.Count & " registros con estado ""Erróneo"" seleccionados. ¿Desea continuar?"
                    End If

                    If MsgBox(sMensaje, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atención") = MsgBoxResult.Yes Then
                        Me.Cursor = Cursors.WaitCursor
                        ' Se obtiene la cadena con los valores del campo que contiene el identificador para filtrar de manera múltiple y así actualizar el grid si las condiciones de filtro que se estaban utilizando se siguen cumpliendo.
                        sValoresId = Datos.CogeCadenaValores(dtRegistrosSeleccionados, NombreIdRegistro, ","c)
                        ' Confirmation and the summary message are turned off per record, so the
                        ' user is asked once above and told once at the end, whatever the number
                        ' of rows.
                        myClaseEnvio.PedirConfirmacion = False
                        myClaseEnvio.MostrarMensajeResumen = False
                        myClaseEnvio.Form = Me  ' Se indica que es el propio formulario el que implementa el background.

                        For Each myRow In dtRegistrosSeleccionados.Rows
                            ' Enviar el registro de aviso pasándole al identificador del registro que hay que procesar.
                            myClaseEnvio.IdRegistroAviso = myRow(NombreIdRegistro)
                            ' The same EnvioRegistroAviso instance is reused. Only IdRegistroAviso
                            ' changes between iterations.
                            myClaseEnvio.Procesar()
                        Next
                        Me.Cursor = Cursors.Default
                        MsgBox("Se ha completado la operación.", MsgBoxStyle.Information, "Atención")
                        ' Se actualza el grid cargando sólo los registros cuyos ids se entregaron.
                        ControlUX.ActualizaGridVariosRegistros(uxgrd, ProcSelect, NombreIdRegistro, "@CadenaIdsRegistroAviso", sValoresId)
                    End If
                End If
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub Eliminar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim myRow As DataRow
            myRow = ControlUX.CogeRegistroActual(uxgrd)
            If myRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Atención")
            Else
                ' While debugging, bDesdeCodigo lets a record in any state be deleted. Otherwise
                ' only state 14 ("Pendiente") can be deleted. A null state counts as 0, so it is
                ' blocked.
                If Not bDesdeCodigo AndAlso CInt(Datos.IsNullOrNothing(myRow(uxColumnIdTipoEstadoEnvio.DataPropertyName), 0)) <> 14 Then
                    MsgBox("No se puede eliminar el registro seleccionado. Sólo puede hacerse con los envíos que tengan el estado ""Pendiente"".", MsgBoxStyle.Information, "Atención")
                ElseIf MsgBox("¿Confirma que desea eliminar el registro seleccionado?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Pregunta") = MsgBoxResult.Yes Then
                    Dim myId As Integer
                    myId = Datos.IsNullOrNothing(myRow.Item(NombreIdRegistro), 0)
                    ' The attachments are looked up by owner type
                    ' GLOBAL_IdTipoPropietarioRegistroAvisos and the record's id, and removed one by
                    ' one before the record itself. If that throws, the record stays, in the grid too.
                    Dim myDataTable As DataTable
                    Dim myType As Type = Nothing
                    Dim myObjeto As Object = Nothing
                    ' GestorArchivos2 is loaded by reflection from RecursosGalvara.dll in
                    ' GLOBAL_Ruta. Because ObtenerArchivos and EliminarArchivo are named as
                    ' strings, renaming them in that library breaks this only at run time.
                    ControlUX.InstanciarObjetoSinReferencia(myObjeto, myType, GLOBAL_Ruta & "\RecursosGalvara.dll", "GestorArchivos2")
                    Dim myGestor As New Datos.GestorParametros
                    myGestor.Add("@IdTipoPropietario", GLOBAL_IdTipoPropietarioRegistroAvisos)
                    myGestor.Add("@IdPropietario", myId)
                    myDataTable = CType(myType.InvokeMember("ObtenerArchivos", Reflection.BindingFlags.InvokeMethod, Nothing, myObjeto, New Object() {myGestor}), DataTable)
                    Dim myDataRowArchivoAdjunto As DataRow
                    For Each myDataRowArchivoAdjunto In myDataTable.Rows
                        myType.GetMethod("EliminarArchivo").Invoke(myObjeto, New Object() {CInt(myDataRowArchivoAdjunto.Item("IdArchivo")), Nothing})
                    Next
                    Datos.Execute(ProcDelete, NombreId, myId)
                    ' The row is removed from the grid locally instead of re-running the search,
                    ' so the other loaded rows and the current filters stay as they were.
                    ControlUX.EliminarRegistro(uxgrd)
                    PintarGrid()
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub VerFormularioModificacion(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim myRow As DataRow
            myRow = ControlUX.CogeRegistroActual(uxgrd)
            If myRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Atención")
            ElseIf myRow.Item(uxColumnIdDestinatario.DataPropertyName) Is DBNull.Value Then    ' sin destinatario
                MsgBox("No se puede mostrar el formulario con los datos del destinatario del registro seleccionado porque no se dispone de dicha información.", MsgBoxStyle.Information, "Atención")
            ElseIf myRow.Item(uxColumnFormularioModificacionDestinatario.DataPropertyName) Is DBNull.Value Then    ' sin formulario
                MsgBox("No se puede mostrar el formulario con los datos del destinatario del registro seleccionado porque no hay ningún formulario asociado a dicho destinatario.", MsgBoxStyle.Information, "Atención")
            Else
                Dim sNombreCompleto As String = CStr(Datos.IsNull(myRow(uxColumnFormularioModificacionDestinatario.DataPropertyName), String.Empty))
                ' The stored value is the type's full name; the text before its last dot names the
                ' assembly. For example, "A.B.C" gives assembly "A.B" and type "A.B.C".
                Dim iUltimoPunto As Integer = InStrRev(sNombreCompleto, ".")
                Dim sNombreEnsamblado As String = Mid(sNombreCompleto, 1, iUltimoPunto - 1)
                Dim sNombreObjeto As String = Mid(sNombreCompleto, iUltimoPunto + 1, sNombreCompleto.Length - iUltimoPunto)
                Dim myObjectHandle As System.Runtime.Remoting.ObjectHandle
                myObjectHandle = Activator.CreateInstance(sNombreEnsamblado, sNombreCompleto)
                Dim myForm As ControlUX.GalvaraFormModi
                ' The created object must derive from GalvaraFormModi. Otherwise the cast throws
                ' and the error is only logged.
                myForm = CType(myObjectHandle.Unwrap, ControlUX.GalvaraFormModi)
                myForm.Id = myRow.Item(uxColumnIdDestinatario.DataPropertyName)
                ' The recipient's record opens read-only and modal, keyed by the recipient id, not
                ' the notification record id.
                myForm.ModoVer = True ' Se indica al formulario que se invocará que el modo es "Ver".
                myForm.ShowDialog()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub ArchivosAdjuntos(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim myForm As Object = Nothing
        Dim myType As System.Type = Nothing
        Try
            Dim myRow As DataRow
            myRow = ControlUX.CogeRegistroActual(uxgrd)
            If myRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Atención")
            ElseIf CInt(myRow.Item(uxColumnIdTipoEnvio.DataPropertyName)) <> 4 Then
                MsgBox("El registro seleccionado tiene un tipo de envío que no admite archivos adjuntos.", MsgBoxStyle.Information, "Atención")
            Else
                ' ArchivosForm comes from General.dll by reflection, so each property set below is
                ' bound by name at run time.
                ControlUX.InstanciarObjetoSinReferencia(myForm, myType, GLOBAL_Ruta & "\General.dll", "ArchivosForm")
                ' The attachments belong to this log record: the owner type comes from
                ' IdTipoPropietarioArchivosAdjuntos and the owner id is the record id.
                myType.GetProperty("IdTipoPropietario").SetValue(myForm, iIdTipoPropietarioArchivosAdjuntos, Nothing)
                myType.GetProperty("IdPropietario").SetValue(myForm, CInt(myRow.Item(NombreIdRegistro)), Nothing)
                ' No space is inserted before the suffix. A notification named "X" shows as
                ' "X(reg.)".
                myType.GetProperty("NombrePropietario").SetValue(myForm, CStr(myRow.Item(uxColumnNombreAviso.DataPropertyName)) & "(reg.)", Nothing)
                myType.GetProperty("ModoGuardado").SetValue(myForm, iModoGuardado, Nothing)
                myType.GetProperty("AsignarPropietariosVisible").SetValue(myForm, False, Nothing)
                myType.GetProperty("MostrarNoAsignados").SetValue(myForm, False, Nothing)
                ' The form is shown non-modal as an MDI child of the main form. New, modify and
                ' delete are hidden, so only viewing is allowed from here.
                myType.GetProperty("MdiParent").SetValue(myForm, GLOBAL_FormularioPrincipalInstancia, Nothing)
                myType.GetProperty("OcultarBotonNuevo").SetValue(myForm, True, Nothing)
                myType.GetProperty("OcultarBotonModificar").SetValue(myForm, True, Nothing)
                myType.GetProperty("OcultarBotonEliminar").SetValue(myForm, True, Nothing)
                myType.GetProperty("CargarDatosAlIniciar").SetValue(myForm, True, Nothing)
                CType(myForm, ControlUX.GalvaraForm).Show()
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
End Class
