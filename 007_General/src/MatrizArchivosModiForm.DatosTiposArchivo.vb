' Edits a file matrix record: it loads the record's checkbox flags and five related tables into
' grids, and keeps every change to those tables in memory until the form saves. Each table is read
' by stored procedure using the record's Id, and the save uses the same key. In the file types
' grid, new rows get temporary ids from nextId, and deleting a file type also deletes the
' not-required link rows that point to it. On save, GuardarDatos adds the flags to the main
' record's parameters, and GuardarOtrosDatos then writes each related table through GestorEnlaces.
' That save runs in a fixed order: it takes the temporary ids before the first save and updates
' them between saves, so each table that references another is written after it. Changing the
' owner type sets up the owner finder again and reloads the file type combo and the related matrix
' combo.
Imports Recursos
Imports Recursos.Declaraciones
Imports ExpTreeLib.ExpressionTree
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports System.Linq
Imports System.Xml.XPath
Imports System.Runtime.InteropServices
Imports Recursos.Comun.Formulario

Partial Public Class MatrizArchivosModiForm
    Inherits GalvaraFormModi20

#Region "Métodos Heredados"

    ''' <summary>
    ''' Id = 0 means a new record. A new record shows and locks any owner type or owner the caller
    ''' passed in; an existing record always locks both.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Try
            ' Cargamos el tipo de propietario y el propietario si nos lo pasan
            If Id = 0 Then
                ' Alta
                ' Cargamos el tipo de propietario si nos lo pasan
                If IdTipoPropietario <> 0 Then
                    ' The owner type is set before the owner. If setting the combo raises
                    ' SelectedValueChanged, that handler empties the owner finder, so an owner set
                    ' earlier would be lost.
                    PonerValor(IdTipoPropietario, uxcmbTipoPropietario)
                    uxcmbTipoPropietario.Enabled = False
                End If

                ' Cargamos el propietario si nos lo pasan
                If IdPropietario <> 0 AndAlso NombrePropietario <> String.Empty Then
                    ' Both the id and the name must be supplied; with only one of them, the finder
                    ' stays empty and editable.
                    PonerValor(IdPropietario, NombrePropietario, uxfndPropietario)
                    uxfndPropietario.Enabled = False

                End If
            Else
                ' Modificación
                uxcmbTipoPropietario.Enabled = False
                uxfndPropietario.Enabled = False
            End If

            ' In a new record with no preset owner, the members' owner type copies whatever the
            ' owner type combo holds at this point, which may be the value preset above.
            If TipoApertura = TipoAperturaFormularioModificacion.Alta AndAlso IdPropietario = 0 Then
                PonerValor(uxcmbTipoPropietario.Valor, uxcmbTipoPropietarioIntegrantes)
            End If

            ' Together with the step above: a new record without an owner ends with this combo
            ' copying the owner type and locked. It can be edited only when the form is not a
            ' modification and an owner id was passed.
            If TipoApertura = TipoAperturaFormularioModificacion.Modificacion OrElse IdPropietario = 0 Then
                uxcmbTipoPropietarioIntegrantes.Enabled = False
            End If

            ' The flags come from the first row of the main record's table; with no row, all three
            ' checkboxes keep their current state.
            If myDataTable.Rows.Count > 0 Then

                ' Null counts as 0. This code only ever checks the box, so any value other than 1
                ' leaves it as it was.
                If CInt(IsNull(myDataTable.Rows(0).Item("ActivarAviso"), 0)) = 1 Then
                    uxchkActivarAviso.Checked = True
                End If

                If CInt(IsNull(myDataTable.Rows(0).Item("ActivarAvisoCrearUsuarioWebIntegrante"), 0)) = 1 Then
                    uxchkActivarAvisoCrearUsuarioWebIntegrante.Checked = True
                End If

                ' Unlike the two flags above, Activo is set both to true and to false, but a null
                ' leaves the box untouched.
                If Not IsDBNull(myDataTable.Rows(0).Item("Activo")) Then
                    uxchkActivo.Checked = CInt(myDataTable.Rows(0).Item("Activo")) = 1
                End If
            End If

            myTableTiposIntegrantesTiposArchivosNoRequeridos = Datos.Select("up_MatrizArchivos_TiposIntegrantes_TiposArchivosNoRequeridos_Select", "@IdMatrizArchivo", Id)


            ' Only the columns defined on the grid are shown. Binding to DefaultView hides deleted
            ' rows, so link rows deleted in uxbtnEliminarTipoArchivo_Click disappear from this
            ' grid at once.
            uxgrdTiposArchivoPorTipo.AutoGenerateColumns = False
            uxgrdTiposArchivoPorTipo.DataSource = myTableTiposIntegrantesTiposArchivosNoRequeridos.DefaultView


            ' Cargar tabla de tipos de archivo
            myTableArchivosTipos = Datos.Select("up_MatrizArchivos_TiposArchivos_Select", "@IdMatrizArchivo", Id)
            ControlUX.CargaGrid(myTableArchivosTipos, uxgrdTiposArchivos)

            ' Cargar tabla de tipos de integrantes
            myTableTiposIntegrantes = Datos.Select("up_MatrizArchivos_TiposIntegrantes_Select", "@IdMatrizArchivo", Id)
            ControlUX.CargaGrid(myTableTiposIntegrantes, uxgrdTipos)

            ' Cargar tabla de tipos de archivos en matriz
            myTableTiposArchivosEnMatriz = Datos.Select("up_MatrizArchivos_TiposArchivosEnMatriz_Select", "@IdMatrizArchivo", Id)
            ControlUX.CargaGrid(myTableTiposArchivosEnMatriz, uxgrdTiposArchivoEnMatriz)

            ' Related matrices are keyed by the origin matrix; GuardarOtrosDatos passes the same
            ' Id as @IdMatrizArchivoOrigen.
            myTableRelacionadas = Datos.Select("up_MatrizArchivos_Relacionadas_Select", "@IdMatrizArchivoOrigen", Id)
            ControlUX.CargaGrid(myTableRelacionadas, uxgrdMatricesRelacionadas)

            CargarComboTipoArchivoEnMatriz()
            ' Adds an unassigned entry, labelled with a single space, to the publish combo.
            ControlUX.AñadeElementoSinAsignar(uxcmbPublicar.ComboBox, " ")


        Catch ex As Exception
            ' Any failure is logged and ends initialization at that step, so the tables after it
            ' stay unloaded.
            Log(ex, Me, True, "[PostInicializacion]")
        End Try
    End Sub

    ''' <summary>
    ''' Only the name is required. An empty name sets the error and returns False, a filled name
    ''' clears an earlier error, and an exception also returns False.
    ''' </summary>
    Public Overloads Overrides Function ValidarDatos() As Boolean
        Try
            ' Valores por defecto
            ValidarDatos = True

            ' Código
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                ValidarDatos = False
                Exit Function
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If

        Catch ex As Exception
            ValidarDatos = False
            Log(ex, Me, True, "[ValidarDatos]")
        End Try
    End Function

    ''' <summary>
    ''' Adds to the main record's save the three checkbox states as 1/0 and the current identity.
    ''' IIf returns Object, so the values are passed boxed.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)
        Try

            ' Añadimos parámetros extra
            enlaces.ParametrosExtra.Add("@ActivarAviso", IIf(uxchkActivarAviso.Checked, 1, 0))
            enlaces.ParametrosExtra.Add("@ActivarAvisoCrearUsuarioWebIntegrante", IIf(uxchkActivarAvisoCrearUsuarioWebIntegrante.Checked, 1, 0))
            enlaces.ParametrosExtra.Add("@Activo", IIf(uxchkActivo.Checked, 1, 0))
            enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

        Catch ex As Exception
            Log(ex, Me, True, "[GuardarDatos]")
        End Try
    End Sub

    ''' <summary>
    ''' Saves the related tables after the main record. Each step depends on the ones before it, and
    ''' an exception stops every table that comes after it.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        Try

            ' Guardar los ids temporales
#Region "Guardar Ids Temporales"
            ' The temporary ids are read before any table is saved. The members' version returns
            ' an array of lists rather than a single list.
            Dim idstemporales_tiposintegrantes() As List(Of Integer) = GuardarIdsTemporales_TiposIntegrantes()
            Dim idstemporales_tiposarchivosenmatriz As List(Of Integer) = GuardarIdsTemporales_TiposArchivosEnMatriz()
#End Region

            ' Tipos de archivos en matriz
            With New GestorEnlaces(myTableTiposArchivosEnMatriz)
                .ProcedimientoDelete = "up_MatrizArchivos_TiposArchivosEnMatriz_Delete"
                .ProcedimientoInsert = "up_MatrizArchivos_TiposArchivosEnMatriz_Insert"
                .ProcedimientoUpdate = "up_MatrizArchivos_TiposArchivosEnMatriz_Update"
                .Add("IdTipoArchivoEnMatriz", "@IdTipoArchivoEnMatriz", True)
                .Add("Nombre", "@Nombre")

                ' Parámetros extra
                .ParametrosExtra.Add("@IdMatrizArchivo", Id)
                .Actualiza()
            End With


            ' This runs after the in-matrix file types are saved and before the file types table,
            ' whose IdTipoArchivoEnMatriz column points to those rows.
            ActualizaIdsTemporales_TiposArchivosEnMatriz(idstemporales_tiposarchivosenmatriz)

            ' Tipos de archivos
            With New GestorEnlaces(myTableArchivosTipos)
                .ProcedimientoDelete = "up_MatrizArchivos_TiposArchivos_Delete"
                .ProcedimientoInsert = "up_MatrizArchivos_TiposArchivos_Insert"
                .ProcedimientoUpdate = "up_MatrizArchivos_TiposArchivos_Update"
                .Add("IdMatrizArchivoTipoArchivo", "@IdMatrizArchivoTipoArchivo", True)
                .Add("IdTipoArchivo", "@IdTipoArchivo")
                .Add("Descripcion", "@Descripcion")
                .Add("Publicar", "@Publicar")
                .Add("ObservacionesWeb", "@ObservacionesWeb")
                ' This column links each file type to a row of the in-matrix table saved above.
                .Add("IdTipoArchivoEnMatriz", "@IdTipoArchivoEnMatriz")

                ' Parámetros extra
                .ParametrosExtra.Add("@IdMatrizArchivo", Id)
                .ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                .Actualiza()
            End With


            ' Tipos de integrantes
            With New GestorEnlaces(myTableTiposIntegrantes)
                .ProcedimientoDelete = "up_MatrizArchivos_TiposIntegrantes_Delete"
                .ProcedimientoInsert = "up_MatrizArchivos_TiposIntegrantes_Insert"
                .ProcedimientoUpdate = "up_MatrizArchivos_TiposIntegrantes_Update"
                .Add("IdMatrizArchivoTipoIntegrante", "@IdMatrizArchivoTipoIntegrante", True)
                .Add("Nombre", "@Nombre")

                ' Parámetros extra
                .ParametrosExtra.Add("@IdMatrizArchivo", Id)
                .Actualiza()
            End With

            ' This runs after the member types are saved and before the not-required links, whose
            ' IdMatrizArchivoTipoIntegrante column points to those rows.
            ActualizaIdsTemporales_TiposIntegrantes(idstemporales_tiposintegrantes)

            ' No @IdMatrizArchivo parameter is added here; each link row is identified by its
            ' member type id and file type id, and both tables were saved earlier in this method.
            With New GestorEnlaces(myTableTiposIntegrantesTiposArchivosNoRequeridos)
                .ProcedimientoDelete = "up_MatrizArchivos_TiposIntegrantes_TiposArchivosNoRequeridos_Delete"
                .ProcedimientoInsert = "up_MatrizArchivos_TiposIntegrantes_TiposArchivosNoRequeridos_Insert"
                .ProcedimientoUpdate = "up_MatrizArchivos_TiposIntegrantes_TiposArchivosNoRequeridos_Update"

                .Add("IdMatrizArchivoTipoIntegrante_TiposArchivosNoRequeridos", "@IdMatrizArchivoTipoIntegrante_TiposArchivosNoRequeridos", True)
                .Add("IdMatrizArchivoTipoIntegrante", "@IdMatrizArchivoTipoIntegrante")
                .Add("IdMatrizArchivoTipoArchivo", "@IdMatrizArchivoTipoArchivo")
                .Actualiza()
            End With

            ' Matrices de archivos relacionadas
            With New GestorEnlaces(myTableRelacionadas)
                .ProcedimientoDelete = "up_MatrizArchivos_Relacionadas_Delete"
                .ProcedimientoInsert = "up_MatrizArchivos_Relacionadas_Insert"
                .ProcedimientoUpdate = "up_MatrizArchivos_Relacionadas_Update"
                .Add("IdMatrizArchivoRelacionadas", "@IdMatrizArchivoRelacionadas", True)
                .Add("IdMatrizArchivoDestino", "@IdMatrizArchivoDestino")

                ' Parámetros extra
                .ParametrosExtra.Add("@IdMatrizArchivoOrigen", Id)
                .Actualiza()
            End With

        Catch ex As Exception
            ' A failure in any With block skips every table after it; the tables saved before it
            ' are not revisited.
            Log(ex, Me, True, "[GuardarOtrosDatos]")
        End Try
    End Sub

#End Region

#Region "Métodos"

    ''' <summary>
    ''' When the owner type changes, the chosen owner is cleared and the finder is set up from that
    ''' type's configuration row: the filter parameter, the value and display columns, the select
    ''' procedure and the search form name stored in sFormulario. With no row, the select procedure
    ''' is emptied so the finder cannot search.
    ''' </summary>
    Private Sub uxcmbTipoPropietario_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbTipoPropietario.SelectedValueChanged
        Try
            ' Vaciar el campo propietario
            uxfndPropietario.TextoTextBox = ""
            uxfndPropietario.Valor = 0

            ' Cargamos la tabla con los datos que nos hacen falta, dependiendo del tipo de propietario que tengamos
            Dim myTable As DataTable = Datos.Select("up_TiposPropietarios_Select", "@IdTipoPropietario", uxcmbTipoPropietario.Valor)

            If myTable.Rows.Count > 0 Then
                uxfndPropietario.NombreParametroFiltrado = IsNull(myTable.Rows(0).Item("ParametroBuscar"), "")
                uxfndPropietario.MiembroValor = IsNull(myTable.Rows(0).Item("RegistroId"), "")
                uxfndPropietario.MiembroMostrar = IsNull(myTable.Rows(0).Item("RegistroMostrar"), "")
                uxfndPropietario.ProcSelect = IsNull(myTable.Rows(0).Item("ProcedimientoSelect"), "")
                sFormulario = CStr(IsNull(myTable.Rows(0).Item("Formulario"), ""))
            Else
                ' Si no hay registros, no querremos usar el boton para buscar
                uxfndPropietario.ProcSelect = String.Empty
            End If

            ' The file type combo's existing parameters are updated in place; if either key is
            ' missing, the Dictionary indexer throws KeyNotFoundException, which is caught and
            ' logged.
            CType(uxcmbTipoArchivo.ParametrosSelect.Parametros, Dictionary(Of String, SqlParameter))("@IdTipoPropietario").Value = uxcmbTipoPropietario.Valor
            CType(uxcmbTipoArchivo.ParametrosSelect.Parametros, Dictionary(Of String, SqlParameter))("@IdIdentidadConAcceso").Value = GLOBAL_IdIdentidad
            uxcmbTipoArchivo.CargaDatosAhora()

            ' Recargar matrices relacionadas
            CType(uxcmbMatrizRelacionada.ParametrosSelect.Parametros, Dictionary(Of String, SqlParameter)).Clear()

            uxcmbMatrizRelacionada.ParametrosSelect.Parametros.Add("@IdTipoPropietario", uxcmbTipoPropietario.Valor)
            uxcmbMatrizRelacionada.CargaDatosAhora()

        Catch ex As Exception
            Log(ex, Me, True, "[uxcmbTipoPropietario_SelectedValueChanged]")
        End Try
    End Sub

    Private Sub uxcmbTipoPropietarioIntegrantes_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbTipoPropietarioIntegrantes.SelectedValueChanged
        Try
            ' The web-user notice checkbox can be enabled only when the members' owner type has an
            ' IdAvisoCrearUsuarioWebIntegrante greater than 0. A missing row, null or empty value
            ' counts as 0, and the box is then unchecked and disabled, so GuardarDatos sends 0.
            Dim myRowTipoPropietarioIntegrantes As DataRow = SelectRegistro("up_MatrizArchivosDatosTiposPropietarios_Select", "@IdTipoPropietario", uxcmbTipoPropietarioIntegrantes.Valor)

            If Not myRowTipoPropietarioIntegrantes Is Nothing _
            AndAlso CInt(IsNullOrNothingOrEmpty(myRowTipoPropietarioIntegrantes.Item("IdAvisoCrearUsuarioWebIntegrante"), 0)) > 0 Then
                uxchkActivarAvisoCrearUsuarioWebIntegrante.Enabled = True
            Else
                uxchkActivarAvisoCrearUsuarioWebIntegrante.Checked = False
                uxchkActivarAvisoCrearUsuarioWebIntegrante.Enabled = False
            End If
        Catch ex As Exception
            Log(ex, Me, True, "[uxcmbTipoPropietarioIntegrantes_SelectedValueChanged]")
        End Try
    End Sub

    Private Sub uxfndPropietario_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPropietario.ClickBoton
        Try
            If CStr(IsNullOrNothing(sFormulario, "")) <> "" Then
                Dim formu As Object = Nothing
                Dim tipoform As Type = Nothing

                ' sFormulario is split at its last dot. For example, "Lib.Sub.FormX" has its last
                ' dot at position 8, giving assembly "Lib.Sub" and form "FormX"; with no dot, the
                ' form is looked up in the entry assembly.
                Dim i As Integer = InStrRev(sFormulario, ".")

                Dim nombreFormulario As String
                Dim ensamblado As Reflection.Assembly
                If i > 0 Then
                    Dim nombreensamblado As String = Mid(sFormulario, 1, i - 1)
                    nombreFormulario = Mid(sFormulario, i + 1, sFormulario.Length - i)
                    ensamblado = Reflection.Assembly.Load(nombreensamblado)
                Else
                    nombreFormulario = sFormulario
                    ensamblado = Reflection.Assembly.GetEntryAssembly()
                End If

                Comun.WindowsAPI.CogerObjetosParaInvocacion(ensamblado, formu, tipoform, nombreFormulario, Nothing)

                ' If the created object is not a GalvaraFormBusqueda20, TryCast returns Nothing
                ' and the next line throws, which is caught and logged.
                Dim myForm As ControlUX.GalvaraFormBusqueda20 = TryCast(formu, ControlUX.GalvaraFormBusqueda20)
                myForm.ModoSeleccion = True
                ' The dialog is modal, so its selected name and id are read only after the user
                ' closes it.
                myForm.ShowDialog()

                uxfndPropietario.TextoTextBox = myForm.NombreRegistroSeleccionado
                uxfndPropietario.Valor = myForm.IdRegistroSeleccionado
                myForm.Dispose()
            End If

        Catch ex As Exception
            Log(ex, Me, True, "[uxfndPropietario_ClickBoton]")
        End Try
    End Sub

    Private Sub uxcmbTipoArchivo_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxcmbTipoArchivo.SelectedValueChanged
        Try
            ' Cargamos la descripción del tipo de archivo seleccionado
            sDescripcionTArchivo = IsNullOrNothing((From myRow As DataRow In Datos.Select("up_ArchivosTipos_Select", "@IdArchivoTipo", uxcmbTipoArchivo.Valor) _
                 Select myRow.Item("Descripcion")).FirstOrDefault(), "").ToString()


        Catch ex As Exception
            sDescripcionTArchivo = String.Empty
            Log(ex, Me, True, "[uxcmbTipoArchivo_SelectedValueChanged]")
        End Try

        ' This runs outside the Try, so the description box is filled (empty) even when the lookup
        ' throws.
        uxtxtDescripcion.Valor = sDescripcionTArchivo
    End Sub


#Region "Tipos de archivos"

    ''' <summary>
    ''' Validates the fields as a new line and appends a row only if they pass.
    ''' </summary>
    Private Sub uxbtnAnadirTipoArchivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAnadirTipoArchivo.Click
        Try
            ' Validar datos
            If Not ValidacionDatosTipoArchivo(eTipoAccionLinea.Nuevo) Then
                Exit Sub
            End If

            ' Guardar datos
            GuardarDatosTipoArchivo(eTipoAccionLinea.Nuevo)

        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnAnadirTipoArchivo_Click]")
        End Try
    End Sub

    Private Sub uxbtnModificarTipoArchivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnModificarTipoArchivo.Click
        Try
            ' A selected row is needed before validating, because both the duplicate check and the
            ' save read the current grid row.
            If ControlUX.CogeRegistroActual(uxgrdTiposArchivos) Is Nothing Then
                MsgBox("Atención. Debe de seleccionar un tipo de archivo para modificar.", MsgBoxStyle.Information, "Modificar tipo de archivo")
                Exit Sub
            End If


            ' Validar datos
            If Not ValidacionDatosTipoArchivo(eTipoAccionLinea.Modificar) Then
                Exit Sub
            End If

            ' Guardar datos
            GuardarDatosTipoArchivo(eTipoAccionLinea.Modificar)

        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnModificarTipoArchivo_Click]")
        End Try
    End Sub

    Private Sub uxbtnEliminarTipoArchivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnEliminarTipoArchivo.Click
        Try
            Dim myRowCur As DataRow = ControlUX.CogeRegistroActual(uxgrdTiposArchivos)
            If myRowCur Is Nothing Then
                MsgBox("Debe selecionar un tipo de archivo", MsgBoxStyle.Information, "Eliminar tipo de archivo")
                Exit Sub
            End If

            ' The filter is built from the row's id; for example, an id of -3 gives
            ' "IdMatrizArchivoTipoArchivo=-3". Every link row that matches is marked deleted, so
            ' the later save removes those links along with the file type.
            Dim lista() As DataRow = myTableTiposIntegrantesTiposArchivosNoRequeridos.Select("IdMatrizArchivoTipoArchivo=" + myRowCur.Item("IdMatrizArchivoTipoArchivo").ToString)

            For i = 0 To lista.Length - 1
                lista(i).Delete()

            Next

            ControlUX.EliminarRegistro(uxgrdTiposArchivos)
        Catch ex As Exception
            Log(ex, Me, True, "[uxbtnEliminarTipoArchivo_Click]")
        End Try
    End Sub

    ''' <summary>
    ''' Only the description and web remarks are cleared; the combos keep their selection for the
    ''' next line.
    ''' </summary>
    Private Sub RestablecerDatosTipoArchivo()
        ' Restablecemos los inputs
        uxtxtDescripcion.BorrarValor()
        uxtxtObservacionesWeb.BorrarValor()
    End Sub

    ''' <summary>
    ''' For a new line, the row takes the current nextId as its key and the counter drops by one, so
    ''' keys added in this session never repeat. For example, n is used now and n-1 next time. For a
    ''' modification, the selected grid row is edited in place.
    ''' </summary>
    Private Sub GuardarDatosTipoArchivo(ByVal myTipoAccionLinea As eTipoAccionLinea)
        Try
            Dim myRow As DataRow

            ' Si es una inserción
            If myTipoAccionLinea = eTipoAccionLinea.Nuevo Then
                myRow = myTableArchivosTipos.NewRow()
                myRow.Item("IdMatrizArchivoTipoArchivo") = nextId
                nextId -= 1
            Else
                ' Si es una modificación
                myRow = ControlUX.CogeRegistroActual(uxgrdTiposArchivos)
            End If

            myRow.Item("IdTipoArchivo") = uxcmbTipoArchivo.Valor
            ' Each combo stores both its id, which is saved, and its text, which the grid shows;
            ' the text columns are not passed to the save procedure.
            myRow.Item("TipoArchivo") = uxcmbTipoArchivo.ComboBox.Text
            myRow.Item("Descripcion") = uxtxtDescripcion.Valor
            myRow.Item("DescripcionTipoArchivo") = sDescripcionTArchivo

            myRow.Item("Publicar") = uxcmbPublicar.Valor
            myRow.Item("PublicarTexto") = uxcmbPublicar.ComboBox.Text

            myRow.Item("ObservacionesWeb") = uxtxtObservacionesWeb.Valor

            myRow.Item("IdTipoArchivoEnMatriz") = uxcmbTipoArchivoEnMatriz.Valor
            myRow.Item("TipoArchivoEnMatriz") = uxcmbTipoArchivoEnMatriz.ComboBox.Text

            ' The row is added only after every field is set, and only for new lines; a modified
            ' row already belongs to the table.
            If myTipoAccionLinea = eTipoAccionLinea.Nuevo Then
                myTableArchivosTipos.Rows.Add(myRow)
            End If

            RestablecerDatosTipoArchivo()

        Catch ex As Exception
            Log(ex, Me, True, "[GuardarDatosTipoArchivo]")
        End Try
    End Sub

    ''' <summary>
    ''' A file type must be chosen and must not already be in the matrix. For Nuevo, any existing
    ''' row with that IdTipoArchivo is a duplicate; for Modificar, a match is a duplicate only when
    ''' it is not the row being edited.
    ''' </summary>
    Private Function ValidacionDatosTipoArchivo(ByVal myTipoAccionLinea As eTipoAccionLinea) As Boolean
        Try
            ValidacionDatosTipoArchivo = True

            ' A null value makes the comparison Nothing, and GetValueOrDefault turns that into
            ' False, so no selection fails the same way as 0.
            If Not (uxcmbTipoArchivo.ValorNullableOfInteger > 0).GetValueOrDefault() Then
                uxErrorProvider.SetError(uxcmbTipoArchivo, "Por favor, seleccione el tipo de archivo.")

                ValidacionDatosTipoArchivo = False
            Else
                uxErrorProvider.SetError(uxcmbTipoArchivo, String.Empty)
            End If


            If ValidacionDatosTipoArchivo Then
                ' DataTable.Select skips deleted rows, so a file type removed earlier in the
                ' session can be added again.
                Dim myRowFind() As DataRow = myTableArchivosTipos.Select("IdTipoArchivo = " & uxcmbTipoArchivo.Valor.ToString)
                If myRowFind.Length > 0 Then
                    Select Case myTipoAccionLinea
                        Case eTipoAccionLinea.Nuevo
                            GoTo ERROR_DUPLICADO
                        Case eTipoAccionLinea.Modificar
                            ' For example, editing a row while keeping its file type finds that
                            ' same row, the keys are equal and validation passes.
                            If myRowFind(0).Item("IdMatrizArchivoTipoArchivo").Equals(ControlUX.CogeRegistroActual(uxgrdTiposArchivos).Item("IdMatrizArchivoTipoArchivo")) = False Then
                                GoTo ERROR_DUPLICADO
                            End If
                    End Select

                    ' This jump skips the error block when no duplicate is found and clears any
                    ' earlier error.
                    GoTo CONTINUA
ERROR_DUPLICADO:
                    uxErrorProvider.SetError(uxcmbTipoArchivo, "Atención, el tipo de archivo ya existe.")
                    ValidacionDatosTipoArchivo = False

                    Exit Function
CONTINUA:
                    uxErrorProvider.SetError(uxcmbTipoArchivo, String.Empty)
                End If
            End If

        Catch ex As Exception
            ' Any exception during validation blocks the add or modify.
            ValidacionDatosTipoArchivo = False
            Log(ex, Me, True, "[ValidacionDatosTipoArchivo]")
        End Try
    End Function

#End Region

#End Region

End Class
