' Lists files attached to owners in a search grid and lets the user copy, open, download, print or
' email them. Each action builds an ArchivosModiForm from the owner, storage and FTP settings held
' in this form's fields. DuplicarRegistro copies a file row through a stored procedure and, for a
' file held on disk, copies the physical file into a folder named after the new id. The owner-type
' filter loads, from the database, the settings and the name of the search form that the owner
' filter's button opens. After each data binding, the grid gets file-type icons and tooltips, and
' viewer mode keeps an image panel in step with the checked rows.
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlErrores

Partial Public Class ArchivosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

#Region "Declaraciones"
    'Parametros del formularo
#End Region

#Region "Eventos"
    ''' <summary>
    ''' Runs when the copy-to-another-owner form finishes saving: reloads the grid around the saved
    ''' id, selects that row by its IdArchivo column, and then opens it for editing through
    ''' Modificar.
    ''' </summary>
    Private Sub myArchivoCopiarOtroPropietarioModiForm_FinGuardado(ByVal sender As Object, ByVal e As System.EventArgs) Handles myArchivoCopiarOtroPropietarioModiForm.FinGuardado
        Dim frm As ArchivoCopiarOtroPropietarioModiForm = CType(sender, ArchivoCopiarOtroPropietarioModiForm)
        ActualizaGrid(frm.Id)
        SeleccionaRegistro(uxgrd, "uxColumnIdArchivo", frm.Id)
        Modificar(Me, System.EventArgs.Empty)
    End Sub
#End Region

#Region "Procedimientos"
    ''' <summary>
    ''' Builds a new edit form on every call, copying this form's storage, size, owner, mode and FTP
    ''' settings onto it. It is kept in myModiForm so the base class works with the same instance
    ''' that is returned.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        myArchivosModiForm = New ArchivosModiForm
        With myArchivosModiForm
            .ModoGuardado = tModoGuardado
            .ModoGuardadoEnabled = bModoGuardadoEnabled
            .RutaDestino = sRutaDestino
            .NombreArchivo = sNombreArchivo
            .FiltroOpendialog = sFiltroOpenDialog
            .AltoMaximo = iAnchoMaximo
            .AnchoMaximo = iAltoMaximo
            .AutoReducir = bAutoReducir
            .TamanoMaximo = dTamanoMaximo
            .IdTipoPropietario = iIdTipoPropietario
            .IdPropietario = iIdPropietario
            .NombrePropietario = sNombrePropietario
            .CadenaIdsPropietario = sCadenaIdsPropietario
            .CadenaNombresPropietario = sCadenaNombresPropietario
            .IdCampoEspecificoTipoPropietarioArchivosTipos = iIdCampoEspecificoTipoPropietarioArchivosTipos
            .VerModoCopiadoArchivo = bVerModoCopiadoArchivo
            .VerModoAccesoDirecto = bVerModoAccesoDirecto
            .VerModoCarpetaTrabajo = bVerModoCarpetaTrabajo
            .DireccionWeb = sDireccionWeb
            .ServidorFtp = sServidorFtp
            .UsuarioFtp = sUsuarioFtp
            .ContrasenaFtp = sContrasenaFtp
        End With
        myModiForm = myArchivosModiForm
        Return myModiForm
    End Function
    ''' <summary>
    ''' Toggles the filter group box and gives its height back to, or takes it from, the split
    ''' container. For example, with a 500-pixel container and an 80-pixel filter box, showing the
    ''' filters shrinks the container to 420 and moves its top to just below the box.
    ''' </summary>
    Public Overrides Sub Filtrar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        uxgbxFiltros.Visible = Not uxgbxFiltros.Visible
        If uxgbxFiltros.Visible Then
            uxSplitContainer.Height = uxSplitContainer.Height - uxgbxFiltros.Height
            uxSplitContainer.Top = uxgbxFiltros.Top + uxgbxFiltros.Height
        Else
            uxSplitContainer.Height = uxSplitContainer.Height + uxgbxFiltros.Height
            uxSplitContainer.Top = uxgbxFiltros.Top
        End If
    End Sub
    ''' <summary>
    ''' Copies the selected file row and returns the new IdArchivo. It returns 0 when no row is
    ''' selected, when the row is a shortcut or a work folder, or when any step throws, because the
    ''' function's Integer result is never set in those cases.
    ''' </summary>
    Private Function DuplicarRegistro(ByVal nuevaVersionPrincipal As Integer, ByVal nuevaVersionSecundaria As Integer, ByVal copiamosArchivo As Integer, ByVal nuevoNombre As String, ByVal nuevoDocumento As String, ByVal preguntarSiModificarNuevoArchivo As Boolean) As Integer

        Dim drActual As DataRow
        Dim gestorParametros As New Recursos.Comun.Datos.GestorParametros
        Dim strRutaDestinoNuevoArchivo As String
        Dim myArchivoModiForm As ArchivosModiForm

        Try

            'Comprobacion
            'Si solo tiene seleccionado un registro, se puede modificar el archivo

            drActual = CogeRegistroActual(uxgrd)
            If drActual Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Copiar archivo")
                Exit Function
            End If
            ' A null ModoTrabajo counts as a plain file, so such rows can be copied.
            Select Case CInt(IsNullOrNothing(drActual("ModoTrabajo"), Recursos.ModuloArchivos.TipoModoTrabajo.Archivo))
                Case Recursos.ModuloArchivos.TipoModoTrabajo.AccesoDirecto
                    MsgBox("Los accesos directos no se pueden copiar.", MsgBoxStyle.Information, "Copiar archivo")
                    Exit Function
                Case Recursos.ModuloArchivos.TipoModoTrabajo.CarpetaTrabajo
                    MsgBox("Las carpetas de trabajo no se pueden copiar.", MsgBoxStyle.Information, "Copiar archivo")
                    Exit Function
                Case Recursos.ModuloArchivos.TipoModoTrabajo.Archivo
                    'Creacion del nuevo archivo
                    gestorParametros.Add("@IdArchivo", drActual("IdArchivo"), ParameterDirection.InputOutput)
                    gestorParametros.Add("@NuevaVersionPrincipal", nuevaVersionPrincipal)
                    gestorParametros.Add("@NuevaVersionSecundaria", nuevaVersionSecundaria)
                    gestorParametros.Add("@CopiamosArchivo", copiamosArchivo)
                    gestorParametros.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
                    ' Name and document are sent only when given, so an empty string leaves the
                    ' procedure to work without them.
                    If Not String.IsNullOrEmpty(nuevoNombre) Then gestorParametros.Add("@NuevoNombre", nuevoNombre)
                    If Not String.IsNullOrEmpty(nuevoDocumento) Then gestorParametros.Add("@NuevoDocumento", nuevoDocumento)
                    Recursos.Comun.Datos.Execute("up_Archivos_Insert_Duplicado", gestorParametros)

                    ActualizaGrid(CInt(gestorParametros("@IdArchivo").Value))

                    'Lo guardamos en el otro propietario
                    If copiamosArchivo = 1 And Not drActual("RutaDestino") Is DBNull.Value Then

                        ' The copy gets its own folder named after the new id. For example, with
                        ' sRutaDestino "C:\Docs\" and new id 57, the file goes to "C:\Docs\57\"
                        ' under the same document name, overwriting any file with that name.
                        strRutaDestinoNuevoArchivo = sRutaDestino & CStr(gestorParametros("@IdArchivo").Value) & "\"
                        If Not My.Computer.FileSystem.DirectoryExists(strRutaDestinoNuevoArchivo) Then
                            My.Computer.FileSystem.CreateDirectory(strRutaDestinoNuevoArchivo)
                        End If
                        System.IO.File.Copy(CStr(drActual("RutaDestino")) & CStr(drActual("Documento")), strRutaDestinoNuevoArchivo & CStr(drActual("Documento")), True)

                        ' The new row is pointed at its own folder rather than the source's.
                        Recursos.Comun.Datos.Execute("up_Archivos_Update_RutaDestino", "@IdArchivo", gestorParametros("@IdArchivo").Value, "@RutaDestino", strRutaDestinoNuevoArchivo)

                    End If

                    'Desea modificar el nuevo  archivo
                    If preguntarSiModificarNuevoArchivo Then

                        ' Only Yes opens the copy; No and Cancel leave it saved but unopened.
                        If MsgBox("El archivo se ha copiado correctamente,¿desea modificarlo?", MsgBoxStyle.YesNoCancel, "Copiar archivo") = MsgBoxResult.Yes Then

                            myArchivoModiForm = New ArchivosModiForm
                            With myArchivoModiForm
                                .Id = CInt(gestorParametros("@IdArchivo").Value)
                                .ModoGuardado = tModoGuardado
                                .RutaDestino = sRutaDestino
                                .NombreArchivo = sNombreArchivo
                                .FiltroOpendialog = sFiltroOpenDialog
                                .AltoMaximo = iAnchoMaximo
                                .AnchoMaximo = iAltoMaximo
                                .AutoReducir = bAutoReducir
                                .TamanoMaximo = dTamanoMaximo
                                .MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
                                .IdTipoPropietario = iIdTipoPropietario
                                .IdPropietario = iIdPropietario
                                .CadenaIdsPropietario = sCadenaIdsPropietario
                                .CadenaNombresPropietario = sCadenaNombresPropietario
                                .IdCampoEspecificoTipoPropietarioArchivosTipos = iIdCampoEspecificoTipoPropietarioArchivosTipos

                                ' Show is modeless, so the grid refresh below runs at once, not
                                ' after the user finishes editing.
                                .Show()
                            End With
                            ActualizaGrid(CInt(gestorParametros("@IdArchivo").Value))
                        End If

                    End If
            End Select

            Return CInt(gestorParametros("@IdArchivo").Value)

        Catch ex As Exception
            Log(ex, Me)
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Adds the search parameters to the caller's collection; cadenaFiltrado is not changed here.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
        Try

            ' In unassigned mode, three parameters together ask for rows without an owner,
            ' qualified by the unassigned owner id and type.
            If bMostrarNoAsignados = True Then
                parametros.Add("@RegistrosNoAsignados", 1)
                parametros.Add("@IdPropietarioNoAsignado", iIdPropietarioNoAsignado)
                parametros.Add("@IdTipoPropietarioNoAsignado", iIdTipoPropietarioNoAsignado)
            End If
            If uxchkMostrarUltimaVersion.Checked Then parametros.Add("@UltimaVersion", 1)
            ' A value of "0" in the owner id string sends no owner filter.
            If CStr(IsNullOrNothing(sCadenaIdsPropietario, String.Empty)) <> "0" Then parametros.Add("@CadenaIdsPropietario", sCadenaIdsPropietario)
            ' The current identity is sent on every call that gets this far, so results can be
            ' limited to rows that identity may access.
            parametros.Add("@IdIdentidadConAcceso", Recursos.Declaraciones.GLOBAL_IdIdentidad)


        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' Returns Nothing; this grid loads nothing per record here.
    ''' </summary>
    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function
    Public Overrides Sub DespuesCargarDatos()

        Dim dgvrFila As System.Windows.Forms.DataGridViewRow

        ' In viewer mode with select-all on, every loaded row is checked and its image is added to
        ' the panel.
        If bModoVisor = True AndAlso bSeleccionarTodo = True Then

            For Each dgvrFila In uxgrd.Rows
                dgvrFila.Cells("uxColumnCheckBox").Value = True
                AnadirImagenEnPanel(dgvrFila)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Returns False, blocking deletion, when the row has a destination path that cannot be
    ''' reached. Any exception, such as when no row is selected, is logged and also gives False,
    ''' because the function's Boolean result is never set.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean

        Dim dr As DataRow

        Try

            dr = CogeRegistroActual(uxgrd)
            If CStr(IsNullOrNothing(dr("RutaDestino"), String.Empty)) <> String.Empty Then
                If Not System.IO.Directory.Exists(CStr(dr("RutaDestino"))) Then
                    MsgBox("No puede eliminar el archivo porque no tiene acceso a la ruta destino", MsgBoxStyle.Information, "Eliminación")
                    Return False
                End If
            End If

            Return True


        Catch ex As Exception

            Log(ex, Me)

        End Try

    End Function
    Private Sub uxfltTipoPropietario_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario.CheckedChanged
        'Se le cambian las propiedades del control, en funcion del tipo de información que necesitemos 
        'seleccionar.
        uxfltPropietario.Enabled = uxfltTipoPropietario.Checked
        ' Unchecking the owner filter whenever the type filter changes keeps it from applying an
        ' owner value from an earlier type.
        uxfltPropietario.Checked = False
    End Sub

    ''' <summary>
    ''' Reads the first row of up_TiposPropietarios_Select for the chosen type to set how the owner
    ''' filter searches and shows values, and which form its button opens.
    ''' </summary>
    Private Sub uxfltTipoPropietario_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario.SelectedValueChanged

        Dim dtParametrosBusqueda As DataTable

        Try

            'Vaciamos los controles y cogemos todos los datos que nos hacen falta para configurar el control del siguiente
            'nivel de la estructura.
            uxfltPropietario.TextoTextBox = ""
            uxfltPropietario.Valor = 0

            dtParametrosBusqueda = Recursos.Comun.Datos.Select("up_TiposPropietarios_Select", "@IdTipoPropietario", uxfltTipoPropietario.Valor)
            If dtParametrosBusqueda.Rows.Count > 0 Then
                uxfltPropietario.NombreParametroFiltrado = CStr(dtParametrosBusqueda.Rows(0)("ParametroBuscar"))
                uxfltPropietario.MiembroValor = CStr(dtParametrosBusqueda.Rows(0)("RegistroId"))
                uxfltPropietario.MiembroMostrar = CStr(dtParametrosBusqueda.Rows(0)("RegistroMostrar"))
                uxfltPropietario.ProcSelect = CStr(dtParametrosBusqueda.Rows(0)("ProcedimientoSelect"))
                sFormulario = CStr(dtParametrosBusqueda.Rows(0)("Formulario"))
            Else
                ' With no configuration row, only ProcSelect is cleared; the other owner filter
                ' settings and sFormulario stay as they were.
                uxfltPropietario.ProcSelect = String.Empty
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub
    Private Sub uxfltPropietario_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltPropietario.ClickBoton
        Dim frmBusqueda As Recursos.Comun.ControlUX.GalvaraFormBusqueda20
        Dim objeto As System.Runtime.Remoting.ObjectHandle
        Dim separador As Integer
        Dim sNombreFamilia As String
        Dim sNombreFormulario As String

        ' With no form name loaded from the owner type, the button does nothing.
        If CStr(IsNullOrNothing(sFormulario, "")) = "" Then Exit Sub
        Try
            ' sFormulario is split at its last dot. Everything before the dot is the assembly
            ' name, and the whole string is the type name. For example, "Ventas.ClientesForm"
            ' loads type "Ventas.ClientesForm" from assembly "Ventas". A value with no dot makes
            ' Mid throw, and the Catch logs it like any other failure.
            separador = InStrRev(sFormulario, ".")

            sNombreFamilia = Mid(sFormulario, 1, separador - 1)
            sNombreFormulario = Mid(sFormulario, separador + 1, sFormulario.Length - separador)

            'Create an instance of the object
            objeto = Activator.CreateInstance(sNombreFamilia, sFormulario)

            'Get object from Object Handle
            frmBusqueda = CType(objeto.Unwrap, Recursos.Comun.ControlUX.GalvaraFormBusqueda20)

            ' The search form runs modally in selection mode; its chosen name and id are read
            ' before it is disposed, because they are needed after it closes.
            With frmBusqueda
                .ModoSeleccion = True
                .ShowDialog()
                uxfltPropietario.TextoTextBox = .NombreRegistroSeleccionado
                uxfltPropietario.Valor = .IdRegistroSeleccionado
                .Dispose()
            End With
        Catch ex As Exception
            'Se produce en los siguientes casos:
            '* en la creacion de una instancia, no hay ningun formulario con ese nombre ,
            '* se ha definido el formulario pero no se ha incluido en el Merge di spli
            '* el template no esta en la database
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the byte array to the path, creating the file or replacing an existing one. A
    ''' failure, such as a null array or a bad path, is logged.
    ''' </summary>
    Private Sub DescargarArchivo(ByVal ruta As String, ByVal binario As Byte())
        Try

            Dim strArchivo As New System.IO.FileStream(ruta, System.IO.FileMode.Create)
            strArchivo.Write(binario, 0, binario.Length)
            strArchivo.Close()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' In viewer mode, removes the images of checked rows from the panel before the base search
    ''' reloads the grid.
    ''' </summary>
    Public Overrides Sub Busqueda()

        Dim dgvrFila As System.Windows.Forms.DataGridViewRow

        If ModoVisor = True Then

            For Each dgvrFila In uxgrd.Rows

                If CBool(dgvrFila.Cells("uxColumnCheckBox").Value) Then

                    EliminarImagenEnPanel(dgvrFila)

                End If

            Next

        End If

        MyBase.Busqueda()
    End Sub
    ''' <summary>
    ''' Returns the text after the last dot, or an empty string when there is no dot. For example,
    ''' "informe.final.pdf" has length 17 and its last dot at 14, so the last 17 - 14 = 3 characters
    ''' give "pdf".
    ''' </summary>
    Private Function ExtraerExtension(ByVal Path As String) As String
        Dim strExtension As String
        Try

            strExtension = ""

            If InStr(Path, ".") = 0 Then
                Return strExtension
            End If

            strExtension = Microsoft.VisualBasic.Right(Path, Microsoft.VisualBasic.Len(Path) - InStrRev(Path, "."))
            Return strExtension

        Catch ex As System.Exception
            Log(ex, Me, True, String.Empty)
            Return String.Empty
        End Try


    End Function

    Private Sub uxgrd_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellClick

        Try

            ' Dispatches by the clicked column. Printing and emailing need a Yes answer; other
            ' columns do nothing.
            Select Case e.ColumnIndex
                Case uxColumnAbrir.Index
                    AbrirArchivo(sender, e)
                Case uxColumnDescargar.Index
                    DescargarArchivo(sender, e)
                Case uxColumnImprimir.Index
                    If MsgBox("¿Desea imprimir el archivo?", MsgBoxStyle.YesNoCancel, "Imprimir") = MsgBoxResult.Yes Then
                        Imprimir(sender, e)
                    End If
                Case uxColumnEnviarCorreo.Index
                    If MsgBox("¿Desea enviar el archivo por correo?", MsgBoxStyle.YesNoCancel, "Enviar correo") = MsgBoxResult.Yes Then
                        EnviarCorreo(sender, e)
                    End If

            End Select

        Catch ex As Exception
            Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' After each binding, sets the icon of every row and the tooltips of its action cells.
    ''' </summary>
    Private Sub uxgrd_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles uxgrd.DataBindingComplete

        Dim uxRow As DataGridViewRow
        Dim strExtension As String
        Dim uxRowAux As DataGridViewRow

        Try

            'Ponemos un icono representativo del tipo de archivo:
            If uxgrd.Rows.Count < 200 Then
                ' Icons are worked out only for grids under 200 rows, since each row may check the
                ' file system; larger grids hide the icon column.
                uxColumnIcono.Visible = True

                For Each uxRow In uxgrd.Rows

                    ' Order matters. A work folder gets the folder icon first. A file stored on
                    ' disk that exists at RutaDestino plus Documento gets an icon by its
                    ' extension. Every other row, including missing files, gets Ayuda16.
                    If CInt(IsNullOrNothing(uxRow.Cells(uxColumnModoTrabajo.Index).Value, Recursos.ModuloArchivos.TipoModoTrabajo.Archivo)) = Recursos.ModuloArchivos.TipoModoTrabajo.CarpetaTrabajo Then
                        uxRow.Cells(uxColumnIcono.Index).Value = CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("CarpetaAmarilla16", String.Empty))), Bitmap)
                    ElseIf CInt(uxRow.Cells(uxColumnModoGuardado.Index).Value) = CType(Recursos.ModuloArchivos.TipoModoGuardado.Archivo, Integer) AndAlso My.Computer.FileSystem.FileExists(CStr(IsNullOrNothing(uxRow.Cells(uxColumnRutaDestino.Index).Value, "")) & CStr(IsNullOrNothing(uxRow.Cells(uxColumnDocumento.Index).Value, ""))) Then
                        strExtension = ExtraerExtension(CStr(IsNullOrNothing(uxRow.Cells(uxColumnDocumento.Index).Value, "")))
                        Select Case strExtension
                            Case "pdf"
                                uxRow.Cells(uxColumnIcono.Index).Value = CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("PDF16", String.Empty))), Bitmap)
                            Case "doc", "rtf"
                                uxRow.Cells(uxColumnIcono.Index).Value = CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("Word16", String.Empty))), Bitmap)
                            Case "xls"
                                uxRow.Cells(uxColumnIcono.Index).Value = CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("Excel16", String.Empty))), Bitmap)
                            Case "msg"
                                uxRow.Cells(uxColumnIcono.Index).Value = CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("Outlook16", String.Empty))), Bitmap)
                            Case Else
                                ' For other extensions, the icon comes from the file itself
                                ' through the Windows API helper.
                                uxRow.Cells(uxColumnIcono.Index).Value = Recursos.Comun.WindowsAPI.ObtenerIconoArchivo(CStr(IsNullOrNothing(uxRow.Cells(uxColumnRutaDestino.Index).Value, "")) & CStr(IsNullOrNothing(uxRow.Cells(uxColumnDocumento.Index).Value, "")), 1)
                        End Select
                    Else
                        uxRow.Cells(uxColumnIcono.Index).Value = CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject(CStr(IsNullOrNothing("Ayuda16", String.Empty))), Bitmap)
                    End If

                Next

            Else
                uxColumnIcono.Visible = False

            End If

            'Ponemos tooltips a cada uno de los tipos de columnas
            For Each uxRowAux In uxgrd.Rows
                'Fila:
                uxRowAux.Cells(uxColumnIcono.Index).ToolTipText = "Icono"
                uxRowAux.Cells(uxColumnAbrir.Index).ToolTipText = "Abrir"
                uxRowAux.Cells(uxColumnDescargar.Index).ToolTipText = "Descargar"
                uxRowAux.Cells(uxColumnImprimir.Index).ToolTipText = "Imprimir"
            Next


        Catch ex As Exception
            LogModulo(ex, Me, True, String.Empty)

        End Try
    End Sub

#End Region

End Class
