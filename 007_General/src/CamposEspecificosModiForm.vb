Imports System.Data.SqlClient
Imports Recursos
Imports Recursos.Comun
Imports General.ComunGeneral
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports Recursos.Comun.Datos.Encriptacion
Imports Avisos

''' <summary>
''' Edits the list of custom fields defined for one owner and owner type, in an editable grid backed
''' by stored procedures. The caller must set IdPropietario and IdCampoEspecificoTipoPropietario
''' before loading, because CargarControles passes both to the grid's select, GuardarOtrosDatos
''' passes them as save defaults, and CargarDatosPropietario uses them to read the owner's encrypted
''' email and password row. Grid event handlers stop changes to a field's type or Encriptar flag,
''' and block deleting it, once stored data or possible values depend on it. They also keep the
''' values column icon in step with the field type. Tree and multi-tree fields open a values editor
''' on double-click, which needs the row saved first, and a button emails the owner's decrypted
''' credentials.
''' </summary>
Public Class CamposEspecificosModiForm

#Region "Propiedades"

    ''' <summary>
    ''' Owner key used in the grid select, as a save default, in the owner data lookup and, padded
    ''' to eight characters, as the decryption key for the owner's email and password.
    ''' </summary>
    Private _IdPropietario As Integer
    Public Property IdPropietario() As Integer
        Get
            Return _IdPropietario
        End Get
        Set(ByVal value As Integer)
            _IdPropietario = value
        End Set
    End Property

    ''' <summary>
    ''' Owner type key, sent with IdPropietario in every select and save so fields are scoped to the
    ''' pair, and passed on to the change-password form.
    ''' </summary>
    Private _IdCampoEspecificoTipoPropietario As Integer
    Public Property IdCampoEspecificoTipoPropietario() As Integer
        Get
            Return _IdCampoEspecificoTipoPropietario
        End Get
        Set(ByVal value As Integer)
            _IdCampoEspecificoTipoPropietario = value
        End Set
    End Property

#End Region

#Region "Métodos"

    ''' ---------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Método para cargar los datos de los componentes del formulario.
    ''' </summary>
    ''' ---------------------------------------------------------------------------------------------
    Public Overrides Sub CargarControles()
        ' Holds the types table and the fields table so a relation can be defined between them.
        Dim oDataSet As New DataSet
        Try
            ' The select parameters must be set before CargaDatos, which reads them to fetch only
            ' this owner's fields.
            uxgrdCampos.ParametrosSelect.Parametros("@IdPropietario").Value = IdPropietario
            uxgrdCampos.ParametrosSelect.Parametros("@IdCampoEspecificoTipoPropietario").Value = IdCampoEspecificoTipoPropietario
            uxgrdCampos.CargaDatos()
            Dim odtEspecifico As DataTable = uxgrdCampos.DataSource
            Dim odtTipos As DataTable

            ' Loads the closed list of field types that feeds the type combo column.
            odtTipos = Comun.Datos.Select("up_TiposCerrados_Select", "@IdTipoDefinicion", General.ComunGeneral.Datos.TiposCerradosDefinicion.TiposCamposEspecificos)
            odtTipos.TableName = "TiposCampos"
            odtEspecifico.TableName = "CamposEspecificos"
            oDataSet.Tables.Add(odtTipos)
            oDataSet.Tables.Add(odtEspecifico)
            ' With ADO.NET's default constraints, this relation requires every
            ' IdTipoCampoEspecifico in the fields table to exist as an IdTipo in the types table;
            ' otherwise it throws and the catch below logs it.
            oDataSet.Relations.Add("TiposCampos", odtTipos.Columns("IdTipo"), odtEspecifico.Columns("IdTipoCampoEspecifico"))
            uxColumnTipoCampoEspecifico.DataSource = odtTipos
            uxColumnTipoCampoEspecifico.ValueMember = "IdTipo"
            uxColumnTipoCampoEspecifico.DisplayMember = "Nombre"
            ' With a null NullValue, cells with no value show no image instead of the grid's
            ' default placeholder.
            uxColumnValores.DefaultCellStyle.NullValue = Nothing
            ' The values column uses a custom image cell; its icon per row is set later by
            ' DataBindingComplete and CellValueChanged.
            uxColumnValores.CellTemplate = New Recursos.MultiDataGridView.CustomDataGridViewImageCell
            uxColumnValores.Image = CType(GLOBAL_ResourceManager.GetObject("LibroOk16"), Bitmap)
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnEnviarMail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnEnviarMail.Click
        Dim odrPropietario As DataRow
        Dim oGestorParametros As New GestorParametros
        Dim sVector As String
        Dim oEnvioAvisoPorEvento As EnvioAvisosPorEvento

        Try
            odrPropietario = CargarDatosPropietario()
            ' A missing owner row or an empty email is treated as no credentials assigned and
            ' leads to the message in the Else branch.
            If Not odrPropietario Is Nothing AndAlso CStr(Comun.Datos.IsNullOrNothing(odrPropietario("Email"), "")).Trim.Length > 0 Then
                ' Builds the eight-character decryption key from the owner id: 42 becomes "42"
                ' followed by six spaces, and an id longer than eight digits keeps only its first
                ' eight characters.
                sVector = CStr(IdPropietario) & "        "
                sVector = sVector.Substring(0, 8)

                ' When the application id is not 2, only the event-notice object and its stored
                ' procedure parameters are filled; otherwise the mail is prepared through the mail
                ' sending form.
                If GLOBAL_IdAplicacion <> 2 Then

                    oEnvioAvisoPorEvento = New EnvioAvisosPorEvento
                    oEnvioAvisoPorEvento.CadenaIdsTipoAvisoPorEvento = DatosAvisos.TiposAvisoPorEvento.EnvioContraseñaCamposEspecificos
                    ' The decrypted email and password are passed as parameters next to the owner
                    ' data row's id.
                    oEnvioAvisoPorEvento.ParametrosProcedimientoSql.Add("@IdCampoEspecificoPropietarioDato", CStr(odrPropietario("IdCampoEspecificoPropietarioDato")))
                    oEnvioAvisoPorEvento.ParametrosProcedimientoSql.Add("@Email", DecryptData(CStr(odrPropietario("Email")), sVector))
                    oEnvioAvisoPorEvento.ParametrosProcedimientoSql.Add("@Contraseña", DecryptData(CStr(odrPropietario("Contraseña")), sVector))
                Else
                    ' Looks up the current identity's default mail account; if none is found, the
                    ' button does nothing further.
                    Dim odrCuenta As DataRow = Comun.Datos.SelectRegistro("up_SeguridadUnificada_Identidad_Correos_Select", "@IdIdentidad", GLOBAL_IdIdentidad, "@Predeterminado", 1)

                    If Not odrCuenta Is Nothing Then
                        ' One-row table in the column layout that GenerarCorreosEnviosForm reads
                        ' as its list of mails to send.
                        Dim dt As New DataTable
                        dt.Columns.Add("Email", GetType(String))
                        dt.Columns.Add("Asunto", GetType(String))
                        dt.Columns.Add("Mensaje", GetType(String))
                        dt.Columns.Add("Adjunto", GetType(String))
                        dt.Columns.Add("CC", GetType(String))
                        dt.Columns.Add("CCO", GetType(String))
                        dt.Columns.Add("Fecha", GetType(DateTime))
                        dt.Columns.Add("Remitente", GetType(String))
                        dt.Columns.Add("RemitenteVisualizar", GetType(String))
                        dt.Columns.Add("ConfirmacionEntrega", GetType(Boolean))
                        dt.Columns.Add("ConAdjunto", GetType(String))
                        dt.Columns.Add("Id", GetType(Integer))
                        dt.Columns.Add("IdOrigenImpresion", GetType(Integer))
                        dt.Columns.Add("FormularioPadre", GetType(String))
                        dt.Columns.Add("Descripcion", GetType(String))


                        Dim dr As DataRow = dt.NewRow
                        dr("Email") = DecryptData(CStr(odrPropietario("Email")), sVector)
                        dr("Asunto") = "Datos indentificación campos específicos."
                        ' The body carries the decrypted email and password, each on its own line.
                        dr("Mensaje") = "Email: " & DecryptData(CStr(odrPropietario("Email")), sVector) & vbNewLine & "Contraseña: " & DecryptData(CStr(odrPropietario("Contraseña")), sVector)
                        dr("Adjunto") = ""
                        dr("ConAdjunto") = "No"
                        dr("CC") = ""
                        dr("CCO") = ""
                        dr("Fecha") = Now()
                        ' The sender is packed as user;password;SMTP server;SSL, joined by
                        ' semicolons, all taken from the account row.
                        dr("Remitente") = odrCuenta("Usuario").ToString() & ";" & odrCuenta("Contraseña").ToString() & ";" & odrCuenta("ServidorSMTP").ToString() & ";" & odrCuenta("SSL").ToString()
                        dr("RemitenteVisualizar") = CStr(odrCuenta("Cuenta"))
                        dr("ConfirmacionEntrega") = False
                        dr("Id") = IdPropietario
                        ' IdOrigenImpresion is set to zero and FormularioPadre records this form's
                        ' name next to the owner id.
                        dr("IdOrigenImpresion") = 0
                        dr("FormularioPadre") = "CamposEspecificosModiForm"
                        dr("Descripcion") = ""
                        dt.Rows.Add(dr)

                        Dim formulario As Form
                        Dim oFormularioCorreos As GenerarCorreosEnviosForm = Nothing
                        ' Reuses a mail sending form already open as an MDI child so a second
                        ' instance is not created.
                        For Each formulario In GLOBAL_FormularioPrincipalInstancia.MdiChildren
                            If TypeOf formulario Is GenerarCorreosEnviosForm Then
                                oFormularioCorreos = DirectCast(formulario, GenerarCorreosEnviosForm)
                                Exit For
                            End If
                        Next

                        If oFormularioCorreos Is Nothing Then
                            oFormularioCorreos = New GenerarCorreosEnviosForm
                            oFormularioCorreos.MdiParent = GLOBAL_FormularioPrincipalInstancia
                        End If

                        ' IniciarAlAbrir and DataTable are set before Show so the form receives
                        ' the row when it opens.
                        oFormularioCorreos.IniciarAlAbrir = True
                        oFormularioCorreos.DataTable = dt
                        oFormularioCorreos.Show()


                    End If

                End If
            Else
                MsgBox("Debe asignar una contraseña y un email para realizar el envío.", MsgBoxStyle.Information, "Enviar contraseña por email")
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnCambiarContraseña_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnCambiarContraseña.Click
        ' The change-password dialog receives the same owner and owner type, so it edits the row
        ' CargarDatosPropietario reads.
        Dim oFormulario As New CamposEspecificosCambiarContraseñaModiForm
        Try
            oFormulario.IdPropietario = Me.IdPropietario
            oFormulario.IdCampoEspecificoTipoPropietario = Me.IdCampoEspecificoTipoPropietario
            oFormulario.ShowDialog()
            ' Reloads after the dialog closes whatever its result, so the owner data row and grid
            ' reflect any change; Finally disposes the modal form.
            CargarDatos()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        Finally
            oFormulario.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the owner's stored data row, with the encrypted Email and Contraseña columns, for
    ''' the current owner and owner type, or Nothing when the lookup fails (the error is logged).
    ''' Callers treat Nothing as no password having been set yet.
    ''' </summary>
    Private Function CargarDatosPropietario() As DataRow
        Dim oGestorParametros As New GestorParametros
        Try
            oGestorParametros.Add("@IdPropietario", IdPropietario)
            oGestorParametros.Add("@IdCampoEspecificoTipoPropietario", IdCampoEspecificoTipoPropietario)
            Return Comun.Datos.SelectRegistro("up_CamposEspecificosPropietariosDatos_Select", oGestorParametros)
        Catch ex As Exception
            CargarDatosPropietario = Nothing
            ControlErrores.Log(ex, Me)
        End Try
    End Function

    ''' ---------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Método para validar (a nivel de controles).
    ''' </summary>
    ''' <returns> 
    ''' Devuelve true cuando los datos introducidos son correctos
    ''' false en caso contrario. 
    ''' </returns>
    ''' ---------------------------------------------------------------------------------------------
    Public Overrides Function ValidarDatos() As Boolean
        Dim bResultado As Boolean
        Dim odrPropietario As DataRow
        Dim bEsNecesarioMensajePedirContraseña As Boolean
        Try
            bResultado = True
            ' Each row needs a numeric type id; a failure here still lets the name check run so
            ' both errors are flagged.
            If ValidacionGrid(uxColumnTipoCampoEspecifico, True, "^\d+$", "Seleccione el tipo de campo") = ResultadoValidacionGrid.Incorrecto Then
                bResultado = False
            End If
            ' Exit Function returns the function's default False right away, skipping the password
            ' check below.
            If ValidacionGrid(uxColumnNombre, True, "^.{1,}$", "Introduzca el nombre") = ResultadoValidacionGrid.Incorrecto Then
                bResultado = False
                Exit Function
            End If

            odrPropietario = CargarDatosPropietario()
            ' True when at least one row has the Encriptar column checked; encrypted fields need
            ' the owner's password row to exist.
            bEsNecesarioMensajePedirContraseña = Not CogeListaRegistrosMarcados(uxgrdCampos, uxColumnEncriptar.Name) Is Nothing AndAlso CInt(Comun.Datos.IsNullOrNothing(CogeListaRegistrosMarcados(uxgrdCampos, uxColumnEncriptar.Name).Count, 0)) > 0
            ' Flags the change-password button when encryption is requested but no owner data row
            ' exists, and clears that error otherwise.
            If bEsNecesarioMensajePedirContraseña And odrPropietario Is Nothing Then
                uxErrorProvider.SetError(uxbtnCambiarContraseña, "Por favor, introduzca la contraseña para poder desencriptar los datos.")
                bResultado = False
            Else
                uxErrorProvider.SetError(uxbtnCambiarContraseña, String.Empty)
            End If
        Catch ex As Exception
            bResultado = False
            ControlErrores.Log(ex, Me)
        End Try

        Return bResultado
    End Function

    ''' ---------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Gestiona el guardado de los datos de otras tablas relacionadas.
    ''' </summary>
    ''' ---------------------------------------------------------------------------------------------
    Public Overrides Sub GuardarOtrosDatos()
        Try
            ' Identity, owner and owner type are given as string default values for the grid's
            ' save parameters before GuardaDatos runs.
            uxgrdCampos.ParametrosGuardar.Parametros("@IdIdentidad").ValorPorDefecto = CStr(GLOBAL_IdIdentidad)
            uxgrdCampos.ParametrosGuardar.Parametros("@IdPropietario").ValorPorDefecto = CStr(IdPropietario)
            uxgrdCampos.ParametrosGuardar.Parametros("@IdCampoEspecificoTipoPropietario").ValorPorDefecto = CStr(IdCampoEspecificoTipoPropietario)
            uxgrdCampos.GuardaDatos()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' ---------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Control para no poder eliminar un registro que tenga alguna dependencia de datos.
    ''' </summary>
    ''' ---------------------------------------------------------------------------------------------
    Private Sub uxgrdCampos_AntesDeEliminar(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrdCampos.AntesDeEliminar
        Dim odt As DataTable
        Try
            ' Runs before the grid deletes the selected rows; setting
            ' PermitirEliminarRegistrosSeleccionadosActualmente to False cancels the whole
            ' deletion.
            Dim ColRegistros As List(Of DataRow) = CogeListaRegistrosSeleccionados(uxgrdCampos)
            If ColRegistros.Count = 0 Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
            Else
                For Each row As DataRow In ColRegistros

                    ' Rows never saved have a null IdCampoEspecifico and can be deleted with no
                    ' checks.
                    If Not row("IdCampoEspecifico") Is DBNull.Value Then
                        odt = New DataTable
                        ' Any stored data row for the field blocks deletion; the loop stops at the
                        ' first blocked field, so one message is shown.
                        odt = Comun.Datos.Select("up_CamposEspecificosDatos_Select", "@IdCampoEspecifico", row("IdCampoEspecifico"))

                        If Not odt Is Nothing AndAlso odt.Rows.Count > 0 Then
                            MsgBox("No puede eliminar el campo " & CStr(row("Nombre")) & " porque tiene registros relacionados.", MsgBoxStyle.Information, "Eliminar")
                            uxgrdCampos.PermitirEliminarRegistrosSeleccionadosActualmente = False
                            Exit Sub
                        Else

                            ' Tree and multi-tree fields are also blocked while they still have
                            ' possible values defined.
                            If CInt(row("IdTipoCampoEspecifico")) = TiposCerradosTipoCampo.Arbol Or CInt(row("IdTipoCampoEspecifico")) = TiposCerradosTipoCampo.Multarbol Then
                                odt = New DataTable
                                odt = Comun.Datos.Select("up_CamposEspecificosValoresPosibles_Select", "@IdCampoEspecifico", row("IdCampoEspecifico"))

                                If Not odt Is Nothing AndAlso odt.Rows.Count > 0 Then
                                    MsgBox("No puede eliminar el campo " & CStr(row("Nombre")) & " porque tiene valores asignados.", MsgBoxStyle.Information, "Eliminar")
                                    uxgrdCampos.PermitirEliminarRegistrosSeleccionadosActualmente = False
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxgrdCampos_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdCampos.CellDoubleClick
        Dim bCumpleCondiciones As Boolean
        Dim odr As DataRow
        Dim bMostrarAdjuntos As Boolean
        Try
            bCumpleCondiciones = False
            ' Only a double-click on the values column acts; all other columns leave
            ' bCumpleCondiciones False.
            Select Case e.ColumnIndex
                Case uxColumnValores.Index

                    odr = CogeRegistroActual(uxgrdCampos)
                    If Not odr Is Nothing Then
                        ' Name and type must be filled first, since the values editor is keyed by
                        ' a saved field of a known type.
                        If odr("Nombre") Is DBNull.Value OrElse CStr(odr("Nombre")).Length = 0 Then
                            MsgBox("Debe indicar el nombre del campo para poder continuar.", MsgBoxStyle.Information, "Campos específicos")
                        ElseIf odr("IdTipoCampoEspecifico") Is DBNull.Value Then
                            MsgBox("Debe indicar el tipo de campo para poder continuar.", MsgBoxStyle.Information, "Campos específicos")
                        ElseIf CInt(odr("IdTipoCampoEspecifico")) = TiposCerradosTipoCampo.Arbol OrElse CInt(odr("IdTipoCampoEspecifico")) = TiposCerradosTipoCampo.Multarbol Then
                            ' Multi-tree fields open the tree values form; plain tree fields open
                            ' the list values form below.
                            bMostrarAdjuntos = (CInt(odr("IdTipoCampoEspecifico")) = TiposCerradosTipoCampo.Multarbol)
                            ' A modified or never-saved row (id 0) has no stable IdCampoEspecifico
                            ' yet, so the user is asked to save first.
                            If Not odr.RowState = DataRowState.Unchanged Or CInt(Comun.Datos.IsNullOrNothing(odr("IdCampoEspecifico"), 0)) = 0 Then
                                bCumpleCondiciones = False
                                If MsgBox("Debe guardar los cambios realizados para poder asignar los valores. ¿Desea guardar los cambios?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Asignar valores") = MsgBoxResult.Yes Then
                                    ' Both flags are turned off so the save neither asks for
                                    ' confirmation nor closes this form, and are restored to True
                                    ' afterwards.
                                    CerrarFormularioAlGuardar = False
                                    PreguntarAlGuardar = False
                                    GuardarDatosInterno()
                                    CargarDatos()
                                    CerrarFormularioAlGuardar = True
                                    PreguntarAlGuardar = True
                                    ' The editor opens only when the save passed validation.
                                    If bResultadoValidacion Then
                                        bCumpleCondiciones = True
                                    End If
                                End If
                            Else
                                bCumpleCondiciones = True
                            End If

                        End If

                    End If
                Case Else
                    odr = Nothing
            End Select

            ' Each values form is shown modally and disposed once closed.
            If bCumpleCondiciones Then
                If bMostrarAdjuntos Then
                    Dim oFormulario As New CamposEspecificosValoresPosiblesArbolModiForm With {.IdCampoEspecifico = CInt(odr("IdCampoEspecifico"))}
                    oFormulario.ShowDialog()
                    oFormulario.Dispose()
                Else
                    Dim oFormulario As New CamposEspecificosValoresPosiblesModiForm With {.IdCampoEspecifico = CInt(odr("IdCampoEspecifico"))}
                    oFormulario.ShowDialog()
                    oFormulario.Dispose()
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxgrdCampos_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles uxgrdCampos.DataBindingComplete
        Try
            ' After binding, tree and multi-tree rows show the "LibroOk16" icon with an "Asignar
            ' valores" tooltip; all other rows show "LibroCancel16". A null type counts as 0 and
            ' gets the latter.
            For Each ofila As DataGridViewRow In uxgrdCampos.Rows
                If CInt(Comun.Datos.IsNullOrNothing(ofila.Cells(uxColumnTipoCampoEspecifico.Index).Value, 0)) = TiposCerradosTipoCampo.Arbol OrElse CInt(Comun.Datos.IsNullOrNothing(ofila.Cells(uxColumnTipoCampoEspecifico.Index).Value, 0)) = TiposCerradosTipoCampo.Multarbol Then
                    ofila.Cells(uxColumnValores.Index).Value = CType(GLOBAL_ResourceManager.GetObject("LibroOk16"), Bitmap)
                    ofila.Cells(uxColumnValores.Index).ToolTipText = "Asignar valores"
                Else
                    ofila.Cells(uxColumnValores.Index).Value = CType(GLOBAL_ResourceManager.GetObject("LibroCancel16"), Bitmap)
                End If
            Next
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxgrdCampos_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdCampos.CellValueChanged
        Dim ofila As DataGridViewRow
        Try
            ' Row index -1 is the header row, which has no cells to update.
            If e.RowIndex <> -1 Then
                Select Case e.ColumnIndex
                    Case uxColumnTipoCampoEspecifico.Index
                        ofila = uxgrdCampos.Rows(e.RowIndex)
                        ' Same icon rule as in DataBindingComplete, applied when the type of one
                        ' row changes; the tooltip is also cleared for other types.
                        If CInt(Comun.Datos.IsNullOrNothing(ofila.Cells(uxColumnTipoCampoEspecifico.Index).Value, 0)) = TiposCerradosTipoCampo.Arbol OrElse CInt(Comun.Datos.IsNullOrNothing(ofila.Cells(uxColumnTipoCampoEspecifico.Index).Value, 0)) = TiposCerradosTipoCampo.Multarbol Then
                            ofila.Cells(uxColumnValores.Index).Value = CType(GLOBAL_ResourceManager.GetObject("LibroOk16"), Bitmap)
                            ofila.Cells(uxColumnValores.Index).ToolTipText = "Asignar valores"
                        Else
                            ofila.Cells(uxColumnValores.Index).Value = CType(GLOBAL_ResourceManager.GetObject("LibroCancel16"), Bitmap)
                            ofila.Cells(uxColumnValores.Index).ToolTipText = String.Empty
                        End If

                End Select
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub uxgrdCampos_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles uxgrdCampos.CellBeginEdit
        Dim dr As DataRow
        Dim odt As DataTable
        Try
            dr = CogeRegistroActual(uxgrdCampos)
            ' Only fields already saved are checked; new rows can be edited freely.
            If Not dr("IdCampoEspecifico") Is DBNull.Value Then
                Select Case e.ColumnIndex
                    Case uxColumnTipoCampoEspecifico.Index
                        odt = New DataTable
                        ' A field's type is locked once stored data exists for it.
                        odt = Comun.Datos.Select("up_CamposEspecificosDatos_Select", "@IdCampoEspecifico", dr("IdCampoEspecifico"))

                        If Not odt Is Nothing AndAlso odt.Rows.Count > 0 Then
                            e.Cancel = True
                            MsgBox("No puede modificar el tipo de campo porque tiene registros relacionados.", MsgBoxStyle.Information, "Modificar")
                        Else
                            ' A field that is currently tree or multi-tree is also locked while it
                            ' has possible values, which would not fit another type.
                            If CInt(Comun.Datos.IsNullOrNothing(dr(uxColumnTipoCampoEspecifico.DataPropertyName), 0)) = TiposCerradosTipoCampo.Arbol OrElse CInt(Comun.Datos.IsNullOrNothing(dr(uxColumnTipoCampoEspecifico.DataPropertyName), 0)) = TiposCerradosTipoCampo.Multarbol Then
                                odt = New DataTable
                                odt = Comun.Datos.Select("up_CamposEspecificosValoresPosibles_Select", "@IdCampoEspecifico", dr("IdCampoEspecifico"))
                                If odt.Rows.Count > 0 Then
                                    e.Cancel = True
                                    MsgBox("No puede modificar el tipo de campo porque tiene valores asignados.", MsgBoxStyle.Information, "Modificar")
                                End If
                            End If
                        End If

                    ' The Encriptar flag is locked once stored data exists, since that data was
                    ' saved under the current setting.
                    Case uxColumnEncriptar.Index
                        odt = New DataTable
                        odt = Comun.Datos.Select("up_CamposEspecificosDatos_Select", "@IdCampoEspecifico", dr("IdCampoEspecifico"))
                        If Not odt Is Nothing AndAlso odt.Rows.Count > 0 Then
                            e.Cancel = True
                            MsgBox("No puede modificar el valor de 'Encriptar' porque tiene registros relacionados.", MsgBoxStyle.Information, "Modificar")

                        End If

                End Select
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region


End Class
