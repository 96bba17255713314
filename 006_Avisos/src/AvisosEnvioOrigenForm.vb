' Shows a dialog that sends notices (avisos) for one sending origin. It lists the notices linked
' to the origin and the origin's elements side by side, each row with a Sí/No "Enviar" mark, and
' leaves the sending itself to the EnvioAvisosOrigen object the caller supplies. The caller must
' set EnvioAvisosOrigen before the form loads and may also set DataGridViewOrigenes and
' ListaColumnasOcultar. Load then initialises that object, gives it the progress controls, fills
' both grids and wires the buttons. Notice maintenance writes to the database through stored
' procedures, asks the shared object to update its table, and then rebinds and repaints the grid.
' Preview, test send and real send all lend the extra attachments table and temporary flags to the
' object, call Enviar, and clear those settings again on both success and failure.
Imports Recursos
Imports Recursos.Comun
Imports System.ComponentModel

''' <summary>
''' Holds no data of its own beyond the fields below; notice and element rows live in the tables of
''' the EnvioAvisosOrigen object, which the caller owns and passes in.
''' </summary>
Public Class AvisosEnvioOrigenForm
    Inherits Recursos.Comun.ControlUX.GalvaraForm

#Region "Declaraciones"

    'Datos
    Private WithEvents myEnvioAvisosOrigen As ComunAvisos.EnvioAvisosOrigen


    'Objetos
    Private myListColumnasOcultar As List(Of String)
    ''' <summary>
    ''' Caller's grid whose plain text columns are copied as the layout of uxgrdElementosOrigen.
    ''' When it is Nothing, the Enviar column is the only column built before binding.
    ''' </summary>
    Private myDataGridViewOrigenes As DataGridView


    'Tablas
    Private myDataTableArchivosAdjuntosAdicionales As New DataTable


#End Region

#Region "Propiedades"

    ''' <summary>
    ''' Must be set before the form is shown. Load uses it without a null check, so a missing object
    ''' makes the first access throw, and the rest of Load is skipped after logging.
    ''' </summary>
    Public Property EnvioAvisosOrigen() As ComunAvisos.EnvioAvisosOrigen
        Get
            Return myEnvioAvisosOrigen
        End Get
        Set(ByVal value As ComunAvisos.EnvioAvisosOrigen)
            myEnvioAvisosOrigen = value
        End Set
    End Property
    ''' <summary>
    ''' Read only once, by CargarElementosOrigen during Load, so setting it after the form has
    ''' loaded does not change the element grid's layout.
    ''' </summary>
    Public Property DataGridViewOrigenes() As DataGridView
        Get
            Return myDataGridViewOrigenes
        End Get
        Set(ByVal value As DataGridView)
            myDataGridViewOrigenes = value
        End Set
    End Property
    ''' <summary>
    ''' Read only during Load. A name that is not a column of the element grid makes the hiding loop
    ''' throw.
    ''' </summary>
    Public Property ListaColumnasOcultar() As List(Of String)
        Get
            Return myListColumnasOcultar
        End Get
        Set(ByVal value As List(Of String))
            myListColumnasOcultar = value
        End Set
    End Property

#End Region

#Region "Constructores"


#End Region

#Region "Métodos"

    ''' <summary>
    ''' Order matters here: the shared object is initialised and given the progress controls, the
    ''' attachments table is shaped, both grids are filled, and only then are the button handlers
    ''' attached.
    ''' </summary>
    Private Sub AvisosEnvioOrigenForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            'Cargamos los iconos
            Recursos.Comun.ControlUX.CargaIconos(Me)

            'Limpiamos el área de información de progreso
            Me.uxlblInformacionEnvios.Text = String.Empty

            'Antes de nada, verificaremos que el formulario padre ha especificado el campo que será la clave del origen de envío
            'Si no, se emitirá un mensaje de advertencia
            If String.IsNullOrEmpty(myEnvioAvisosOrigen.CampoValorId) Then
                ' Only a warning: loading goes on with an empty key column name, which
                ' CargarElementosOrigen may later try to hide.
                MsgBox("No se ha introducido el nombre de la columna que contiene el campo clave.", MsgBoxStyle.Exclamation, "Atención")
            End If

            'Hay que inicializar el objeto EnvioAvisosOrigen
            myEnvioAvisosOrigen.Inicializar()
            ' The object gets this form's own progress bar and label to report on during Enviar;
            ' the send handlers only switch their visibility.
            myEnvioAvisosOrigen.BarraProgreso = Me.uxBarraProgreso
            myEnvioAvisosOrigen.LabelInformacion = Me.uxlblInformacionEnvios

            'Definimos los nombres de los campos de la tabla que contiene los archivos adjuntos adicionales
            With myEnvioAvisosOrigen
                ' These three field names must match the columns added to
                ' myDataTableArchivosAdjuntosAdicionales just below and the Campo values given to
                ' AvisosArchivosAdjuntosForm on double-click, because all three describe the same
                ' table.
                .CampoBinarioTablaAdjuntos = "Binario"
                .CampoNombreTablaAdjuntos = "NombreArchivo"
                .CampoRutaTablaAdjuntos = "Ruta"
            End With

            'Añadimos las columnas al DataTable myDataTableArchivosAdjuntosAdicionales
            With myDataTableArchivosAdjuntosAdicionales
                ' IdAviso is typed Int32, so the double-click filter "IdAviso = 12" compares
                ' numbers. Binario is kept as a string column.
                .Columns.Add("IdAviso", Type.GetType("System.Int32"))
                .Columns.Add("Ruta", Type.GetType("System.String"))
                .Columns.Add("NombreArchivo", Type.GetType("System.String"))
                .Columns.Add("Binario", Type.GetType("System.String"))
            End With

            'Cargamos los datagrids
            CargarAvisos()
            ' The notices grid binds straight away. The elements grid first builds its columns
            ' from DataGridViewOrigenes and only then binds.
            CargarElementosOrigen()

            'Controlamos los eventos
            AddHandler Me.uxbtnSalir.Click, AddressOf Salir

            'Avisos
            AddHandler Me.uxbtnAvisosSi.Click, AddressOf MarcarSiAvisos
            AddHandler Me.uxbtnAvisosTodosSi.Click, AddressOf MarcarTodosSiAvisos
            AddHandler Me.uxbtnAvisosNo.Click, AddressOf MarcarNoAvisos
            AddHandler Me.uxbtnAvisosTodosNo.Click, AddressOf MarcarTodosNoAvisos

            'Orígenes
            AddHandler Me.uxbtnSiOrigenes.Click, AddressOf MarcarSiOrigenes
            ' Same meaning as the notice buttons, but they act on the element grid and its literal
            ' Enviar column.
            AddHandler Me.uxbtnTodosSiOrigenes.Click, AddressOf MarcarTodosSiOrigenes
            AddHandler Me.uxbtnNoOrigenes.Click, AddressOf MarcarNoOrigenes
            AddHandler Me.uxbtnTodosNoOrigenes.Click, AddressOf MarcarTodosNoOrigenes

            'Predeterminado
            AddHandler Me.uxbtnPredeterminado.Click, AddressOf PredeterminadoSi
            ' These write to the database immediately. The same handlers also run from a
            ' double-click on the default column.
            AddHandler Me.uxbtnPredeterminadoNo.Click, AddressOf PredeterminadoNo

            'Mantenimiento de avisos

            'Nuevo
            AddHandler Me.uxbtnNuevoAviso.Click, AddressOf NuevoAviso
            'Modificar
            AddHandler Me.uxbtnModificarAviso.Click, AddressOf ModificarAviso
            'Eliminar
            AddHandler Me.uxbtnEliminarAviso.Click, AddressOf EliminarAviso

            'Prueba
            AddHandler Me.uxbtnEnviarPrueba.Click, AddressOf EnviarPrueba
            'Vista previa
            AddHandler Me.uxbtnPrevisualizar.Click, AddressOf Previsualizar
            'Enviar
            AddHandler Me.uxbtnEnviar.Click, AddressOf Enviar

            ' Applied after everything else is loaded, so the size limits for small screens are
            ' the last size change made during Load.
            ControlarResolucion()

        Catch ex As Exception
            ' A failure at any step aborts the steps after it, so a throw before the AddHandler
            ' lines leaves the buttons unwired.
            Call ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the object's current notices table to uxgrdAvisos. It runs at load and again after
    ''' each new, modified or deleted notice, once the shared object has updated that table.
    ''' </summary>
    Private Sub CargarAvisos()

        Dim myGestorParametros As New Datos.GestorParametros

        Try

            Call ControlUX.CargaGrid(myEnvioAvisosOrigen.DataTableAvisos, Me.uxgrdAvisos)

        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try

    End Sub
    ''' <summary>
    ''' Builds the element grid's columns before binding: first the Enviar mark column, then copies
    ''' of the caller's text columns. After binding it hides the key column and any listed columns.
    ''' </summary>
    Private Sub CargarElementosOrigen()

        ' Stays False unless a source grid was supplied. When it is False, the column named by
        ' CampoValorId is hidden after binding.
        Dim myOcultarColumnaValorId As Boolean

        Try


            'Añadimos la columna de selección
            uxgrdElementosOrigen.Columns.Add("Enviar", "Enviar")
            ' Bound by property name, so the Sí/No values come from the Enviar field of
            ' DataTableElementosOrigen. The origin handlers and PintarGridOrigenes all read this
            ' column by the literal name Enviar.
            uxgrdElementosOrigen.Columns("Enviar").DataPropertyName = "Enviar"

            'Recorreremos el Datagrid que contiene el origen de envío y obtendremos sus columnas, para añadirlas al datagrid de origen de envío
            If Not Me.myDataGridViewOrigenes Is Nothing Then

                ' With a source grid, the key column keeps whatever visibility was copied from
                ' that grid.
                myOcultarColumnaValorId = True
                Dim columnObject As System.Windows.Forms.DataGridViewColumn

                For Each columnObject In Me.myDataGridViewOrigenes.Columns

                    ' Exact type comparison: only plain DataGridViewTextBoxColumn columns are
                    ' copied, and checkbox, image, button or derived column types are skipped.
                    If columnObject.GetType Is GetType(DataGridViewTextBoxColumn) Then

                        uxgrdElementosOrigen.Columns.Add(columnObject.Name, columnObject.HeaderText)

                        uxgrdElementosOrigen.Columns(columnObject.Name).DefaultCellStyle = columnObject.DefaultCellStyle
                        uxgrdElementosOrigen.Columns(columnObject.Name).HeaderText = columnObject.HeaderText
                        uxgrdElementosOrigen.Columns(columnObject.Name).ToolTipText = columnObject.ToolTipText
                        uxgrdElementosOrigen.Columns(columnObject.Name).Visible = columnObject.Visible
                        uxgrdElementosOrigen.Columns(columnObject.Name).ContextMenuStrip = columnObject.ContextMenuStrip
                        uxgrdElementosOrigen.Columns(columnObject.Name).ReadOnly = columnObject.ReadOnly
                        uxgrdElementosOrigen.Columns(columnObject.Name).SortMode = columnObject.SortMode
                        ' Copying DataPropertyName is what ties each new column to the same field
                        ' of DataTableElementosOrigen when the grid binds below.
                        uxgrdElementosOrigen.Columns(columnObject.Name).DataPropertyName = columnObject.DataPropertyName
                        uxgrdElementosOrigen.Columns(columnObject.Name).Frozen = columnObject.Frozen

                    End If
                Next
            End If

            ' Binding comes after the columns exist, so the rows fill the copied columns through
            ' their DataPropertyName.
            Call ControlUX.CargaGrid(myEnvioAvisosOrigen.DataTableElementosOrigen, Me.uxgrdElementosOrigen, False, ControlUX.MetodoFormato.Manual)

            If Not myOcultarColumnaValorId Then
                ' Runs only when no source grid was given. If CampoValorId names no column, the
                ' lookup returns no column and this assignment throws; the catch logs it, and the
                ' hidden-column list and grid formatting are skipped.
                uxgrdElementosOrigen.Columns(myEnvioAvisosOrigen.CampoValorId).Visible = False
            End If

            'Si el usuario ha introducido un listado de campos a ocultar, se ocultan
            If Not myListColumnasOcultar Is Nothing Then

                For Each _ColumnaOcultar As String In myListColumnasOcultar
                    ' A name that is not a column of the grid throws here, so the remaining names
                    ' and the final formatting are skipped after logging.
                    uxgrdElementosOrigen.Columns(_ColumnaOcultar).Visible = False
                Next

            End If

            'Formato del grid
            ControlUX.FormatoRapidoGrid(Me.uxgrdElementosOrigen, DataGridViewAutoSizeColumnsMode.AllCells)


        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try

    End Sub
    Private Sub Salir(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The selected rows are read only to refuse an empty selection; a second call on the same grid
    ''' writes Sí. Using uxColumnEnviar.DataPropertyName keeps the write on the field the grid
    ''' shows.
    ''' </summary>
    Private Sub MarcarSiAvisos(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim myListaRegistros As List(Of DataRow)

        Try

            myListaRegistros = Recursos.Comun.ControlUX.CogeListaRegistrosSeleccionados(Me.uxgrdAvisos)

            ' Null and an empty list both count as no selection.
            If myListaRegistros Is Nothing OrElse myListaRegistros.Count = 0 Then
                MsgBox("Seleccione al menos un registro.", MsgBoxStyle.Information, "Información")
                Exit Sub
            End If

            Recursos.Comun.ControlUX.ActualizaValorRegistrosSeleccionados(Me.uxgrdAvisos, Me.uxColumnEnviar.DataPropertyName, "Sí")

        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try

    End Sub
    ''' <summary>
    ''' No selection is needed: every row of DataTableAvisos gets Sí, not only the rows visible in
    ''' the grid.
    ''' </summary>
    Private Sub MarcarTodosSiAvisos(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            Recursos.Comun.Datos.ActualizaValorRegistro(myEnvioAvisosOrigen.DataTableAvisos, Me.uxColumnEnviar.DataPropertyName, "Sí")
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try

    End Sub
    ''' <summary>
    ''' Mirror of MarcarSiAvisos that writes No into the selected rows.
    ''' </summary>
    Private Sub MarcarNoAvisos(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim myListaRegistros As List(Of DataRow)

        Try

            myListaRegistros = Recursos.Comun.ControlUX.CogeListaRegistrosSeleccionados(Me.uxgrdAvisos)

            If myListaRegistros Is Nothing OrElse myListaRegistros.Count = 0 Then
                MsgBox("Seleccione por lo menos un registro.", MsgBoxStyle.Information, "Información")
                Exit Sub
            End If

            Recursos.Comun.ControlUX.ActualizaValorRegistrosSeleccionados(Me.uxgrdAvisos, Me.uxColumnEnviar.DataPropertyName, "No")

        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try

    End Sub
    ''' <summary>
    ''' Writes No into every row of the notices table, with no selection check.
    ''' </summary>
    Private Sub MarcarTodosNoAvisos(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Recursos.Comun.Datos.ActualizaValorRegistro(myEnvioAvisosOrigen.DataTableAvisos, Me.uxColumnEnviar.DataPropertyName, "No")
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the notice version, but on the element grid, where the mark column is the literal
    ''' Enviar added in CargarElementosOrigen.
    ''' </summary>
    Private Sub MarcarSiOrigenes(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim myListaRegistros As List(Of DataRow)

        Try

            myListaRegistros = Recursos.Comun.ControlUX.CogeListaRegistrosSeleccionados(Me.uxgrdElementosOrigen)

            If myListaRegistros Is Nothing OrElse myListaRegistros.Count = 0 Then
                MsgBox("Seleccione al menos un registro.", MsgBoxStyle.Information, "Información")
                Exit Sub
            End If

            Recursos.Comun.ControlUX.ActualizaValorRegistrosSeleccionados(Me.uxgrdElementosOrigen, "Enviar", "Sí")

        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try

    End Sub
    ''' <summary>
    ''' Marks every element of the origin table as Sí.
    ''' </summary>
    Private Sub MarcarTodosSiOrigenes(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            Recursos.Comun.Datos.ActualizaValorRegistro(myEnvioAvisosOrigen.DataTableElementosOrigen, "Enviar", "Sí")
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try

    End Sub
    ''' <summary>
    ''' Writes No into the selected element rows after checking that some are selected.
    ''' </summary>
    Private Sub MarcarNoOrigenes(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim myListaRegistros As List(Of DataRow)

        Try

            myListaRegistros = Recursos.Comun.ControlUX.CogeListaRegistrosSeleccionados(Me.uxgrdElementosOrigen)

            If myListaRegistros Is Nothing OrElse myListaRegistros.Count = 0 Then
                MsgBox("Seleccione por lo menos un registro.", MsgBoxStyle.Information, "Información")
                Exit Sub
            End If

            Recursos.Comun.ControlUX.ActualizaValorRegistrosSeleccionados(Me.uxgrdElementosOrigen, "Enviar", "No")

        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try

    End Sub
    ''' <summary>
    ''' Marks every element of the origin table as No.
    ''' </summary>
    Private Sub MarcarTodosNoOrigenes(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Recursos.Comun.Datos.ActualizaValorRegistro(myEnvioAvisosOrigen.DataTableElementosOrigen, "Enviar", "No")
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Turns on the default flag for each selected notice link with one stored-procedure call per
    ''' row, keyed by that row's IdAvisoOrigenEnvio. Each call stands alone, so if one fails, the
    ''' earlier rows are already saved while the grid values below stay unchanged.
    ''' </summary>
    Private Sub PredeterminadoSi(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim myTablaRegistros As DataTable
        Dim myGestorParametros As Datos.GestorParametros

        Try

            ' Works on a table of the selected rows, so a double-click on the default cell acts on
            ' the whole selection, not only on the clicked row.
            myTablaRegistros = ControlUX.CogeDataTableRegistrosSeleccionados(Me.uxgrdAvisos)

            If myTablaRegistros Is Nothing OrElse myTablaRegistros.Rows.Count = 0 Then
                MsgBox("Seleccione al menos un registro.", MsgBoxStyle.Information, "Información")
                Exit Sub
            End If

            'Recorremos todos los registros seleccionados y les ponemos el predeterminado a Sí
            For Each _RegistroOrigen As DataRow In myTablaRegistros.Rows
                'Preparamos los parámetros
                myGestorParametros = New Datos.GestorParametros
                ' A fresh parameter set is built for each row, so parameters never build up from
                ' one iteration to the next.
                myGestorParametros.Add("@Predeterminado", 1)
                myGestorParametros.Add("@IdAvisoOrigenEnvio", _RegistroOrigen(Me.uxColumnIdAvisoOrigenEnvio.DataPropertyName))
                'Ejecutamos el traspaso de datos
                Datos.Execute("up_av_AvisosOrigenesEnvio_Update_Predeterminado", myGestorParametros)
            Next

            'Ponemos el valor PredeterminadoTexto como Sí. Con esto se refrescará el datagrid
            Call ControlUX.ActualizaValorRegistrosSeleccionados(Me.uxgrdAvisos, "PredeterminadoTexto", "Sí")

            'Ponemos el valor Predeterminado como 1.
            Call ControlUX.ActualizaValorRegistrosSeleccionados(Me.uxgrdAvisos, "Predeterminado", "1")

            ' Both the text and the numeric field are written: the text is displayed, and the
            ' number decides the direction of the double-click toggle. Sorting descending on the
            ' text puts Sí rows above No rows, because S sorts after N; the Sorted handler then
            ' repaints.
            Me.uxgrdAvisos.Sort(uxColumnPredeterminadoTexto, System.ComponentModel.ListSortDirection.Descending)

        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try

    End Sub
    ''' <summary>
    ''' Mirror of PredeterminadoSi with 0 and No. The final sort uses the same direction, so any
    ''' defaults still set stay at the top.
    ''' </summary>
    Private Sub PredeterminadoNo(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim myTablaRegistros As DataTable
        Dim myGestorParametros As Datos.GestorParametros

        Try

            myTablaRegistros = ControlUX.CogeDataTableRegistrosSeleccionados(Me.uxgrdAvisos)

            If myTablaRegistros Is Nothing OrElse myTablaRegistros.Rows.Count = 0 Then
                MsgBox("Seleccione al menos un registro.", MsgBoxStyle.Information, "Información")
                Exit Sub
            End If

            'Recorremos todos los registros seleccionados y les ponemos el predeterminado a No
            For Each _RegistroOrigen As DataRow In myTablaRegistros.Rows
                'Preparamos los parámetros
                myGestorParametros = New Datos.GestorParametros
                myGestorParametros.Add("@Predeterminado", 0)
                myGestorParametros.Add("@IdAvisoOrigenEnvio", _RegistroOrigen(Me.uxColumnIdAvisoOrigenEnvio.DataPropertyName))
                'Ejecutamos el traspaso de datos
                Datos.Execute("up_av_AvisosOrigenesEnvio_Update_Predeterminado", myGestorParametros)
            Next

            'Ponemos el valor PredeterminadoTexto como No. Con esto se refrescará el datagrid
            Call ControlUX.ActualizaValorRegistrosSeleccionados(Me.uxgrdAvisos, "PredeterminadoTexto", "No")

            'Ponemos el valor Predeterminado como 0.
            Call ControlUX.ActualizaValorRegistrosSeleccionados(Me.uxgrdAvisos, "Predeterminado", "0")

            Me.uxgrdAvisos.Sort(uxColumnPredeterminadoTexto, System.ComponentModel.ListSortDirection.Descending)

        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' AvisosModiForm is shown modally. A non-zero Id afterwards is taken as a saved notice; zero
    ''' means there is nothing to link or refresh.
    ''' </summary>
    Private Sub NuevoAviso(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim myAvisosModiForm As AvisosModiForm
        Dim myDataRowOrigen As DataRow

        Try

            myAvisosModiForm = New AvisosModiForm()
            myAvisosModiForm.ShowDialog()

            If myAvisosModiForm.Id <> 0 Then

                'Necesitaremos el identificador del origen de envío
                myDataRowOrigen = Comun.Datos.SelectRegistro("up_av_OrigenesEnvio_Select", "@Nombre", myEnvioAvisosOrigen.NombreOrigenEnvio)
                ' The origin is looked up by NombreOrigenEnvio. If no row or a null IdOrigenEnvio
                ' comes back, the notice stays unlinked and the grid is not refreshed.
                If Not myDataRowOrigen Is Nothing AndAlso Not myDataRowOrigen.Item("IdOrigenEnvio") Is DBNull.Value Then


                    'Ahora lo ligamos al origen de envío
                    Dim myGestorParametros As New Comun.Datos.GestorParametros
                    ' The link row is inserted with id 0 and starts as non-default;
                    ' GLOBAL_IdIdentidad is passed as @IdIdentidad.
                    myGestorParametros.Add("@IdAvisoOrigenEnvio", 0)
                    myGestorParametros.Add("@IdAviso", myAvisosModiForm.Id)
                    myGestorParametros.Add("@IdOrigenEnvio", CInt(myDataRowOrigen("IdOrigenEnvio")))
                    myGestorParametros.Add("@Predeterminado", 0)
                    myGestorParametros.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
                    Comun.Datos.Execute("up_av_AvisosOrigenesEnvio_Insert", myGestorParametros)

                    'Refrescamos
                    Call myEnvioAvisosOrigen.ActualizarAviso(myAvisosModiForm.Id)

                    ' The shared object updates its table first, and then the grid is rebound and
                    ' repainted, so the new notice appears with its icons and colours.
                    Call CargarAvisos()

                    Me.PintarGridAvisos()

                End If

            End If


        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try

    End Sub
    ''' <summary>
    ''' Edits the notice in the current row. The refresh after the dialog runs however the dialog
    ''' was closed.
    ''' </summary>
    Private Sub ModificarAviso(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim myAvisosModiForm As AvisosModiForm
        Dim myDataRow As DataRow

        Try

            myDataRow = ControlUX.CogeRegistroActual(Me.uxgrdAvisos)

            If myDataRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Atención")
                Exit Sub
            End If

            'Comprobamos si el aviso seleccionado es de sólo lectura
            myAvisosModiForm = New AvisosModiForm()

            ' Blocked notices open in view mode, except when a debugger is attached, where they
            ' stay editable. The access field is read as an integer and compared with the
            ' TiposAccesoAviso enum.
            If Not Diagnostics.Debugger.IsAttached AndAlso CInt(myDataRow(Me.uxColumnIdTipoAccesoAviso.DataPropertyName)) = Avisos.ComunAvisos.DatosAvisos.TiposAccesoAviso.Bloqueado Then
                MsgBox("El aviso seleccionado es de sólo lectura. Se abrirá el formulario en modo ""Ver"".", MsgBoxStyle.Information, "Atención")
                myAvisosModiForm.ModoVer = True
            End If

            'Identificamos el aviso que queremos mostrar
            myAvisosModiForm.Id = myDataRow(Me.uxColumnIdAviso.DataPropertyName)

            'Mostramos el formulario de modificación
            myAvisosModiForm.ShowDialog()

            'Refrescamos
            Call myEnvioAvisosOrigen.ActualizarAviso(myAvisosModiForm.Id)

            ' Rebinds after the shared object has updated the edited notice, then repaints the
            ' rows.
            Call CargarAvisos()

            Me.PintarGridAvisos()

        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try

    End Sub
    ''' <summary>
    ''' Deletes the current notice only after confirmation. The database row goes first, then its
    ''' attachment files, then the entry in the shared table.
    ''' </summary>
    Private Sub EliminarAviso(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim myDataRow As DataRow
        Dim myIdAviso As Integer
        Dim myDataTableArchivosAdjuntos As DataTable
        Dim myType As Type

        Try

            myDataRow = ControlUX.CogeRegistroActual(Me.uxgrdAvisos)

            If myDataRow Is Nothing Then
                MsgBox("Seleccione al menos un registro.", MsgBoxStyle.Information, "Atención")
                Exit Sub
            End If

            ' Answering No leaves everything untouched; a null id read below becomes 0.
            If MsgBox("¿Confirma que desea eliminar el aviso seleccionado?", MsgBoxStyle.YesNo, "Pregunta") = MsgBoxResult.Yes Then

                'Obtenemos el identificador del aviso
                myIdAviso = Comun.Datos.IsNullOrNothing(myDataRow.Item(uxColumnIdAviso.DataPropertyName), 0)

                'Eliminamos el aviso
                Comun.Datos.Execute("up_av_Avisos_Delete", "@IdAviso", myIdAviso)

                'Ahora eliminaremos los archivos adjuntos
                myType = Nothing
                Dim myObjetoGestorArchivosSubida As Object = Nothing
                ' The file manager is created by reflection from RecursosGalvara.dll in
                ' GLOBAL_Ruta. This call is expected to fill both myObjetoGestorArchivosSubida and
                ' myType, which are Nothing before it.
                Call ControlUX.InstanciarObjetoSinReferencia(myObjetoGestorArchivosSubida, myType, GLOBAL_Ruta & "\RecursosGalvara.dll", "GestorArchivos2")

                'Obtenemos la tabla con los archivos adjuntos asociados a este objeto
                Dim myGestorParametros As New Comun.Datos.GestorParametros
                ' Attachments are found by owner type, using the notices owner type, and owner id,
                ' using the id of the notice just deleted.
                myGestorParametros.Add("@IdTipoPropietario", GLOBAL_IdTipoPropietarioAvisos)
                myGestorParametros.Add("@IdPropietario", myIdAviso)

                ' ObtenerArchivos is called late-bound, and its result is cast to DataTable. Each
                ' returned row's IdArchivo is then passed to EliminarArchivo with Nothing as the
                ' second argument. The notice is already deleted here, so a failure leaves its
                ' files and skips the local refresh.
                myDataTableArchivosAdjuntos = (DirectCast(myType.InvokeMember("ObtenerArchivos", Reflection.BindingFlags.InvokeMethod, Nothing, myObjetoGestorArchivosSubida, New Object() {myGestorParametros}), DataTable))

                'Eliminamos todos los archivos
                For Each _DataRowArchivo As DataRow In myDataTableArchivosAdjuntos.Rows

                    'Eliminamos el archivo
                    myType.GetMethod("EliminarArchivo").Invoke(myObjetoGestorArchivosSubida, New Object() {CInt(_DataRowArchivo("IdArchivo")), Nothing})
                Next

                'Refrescamos
                Call myEnvioAvisosOrigen.EliminarAviso(myIdAviso)

                ' Removes the notice from the shared table before the grid is rebound and
                ' repainted.
                Call CargarAvisos()

                Me.PintarGridAvisos()
            End If

        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Runs the send in test mode with the extra attachments but without setting
    ''' DestinatarioPruebaEnvio, which is what separates a preview from EnviarPrueba. It needs at
    ''' least one notice marked Sí.
    ''' </summary>
    Private Sub Previsualizar(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            'Obtenemos la tabla de avisos y miramos si hay al menos un aviso marcado como "Enviar"
            Dim myTablaAvisos As DataTable = myEnvioAvisosOrigen.DataTableAvisos.Copy
            ' The filter is applied to a copy, so the shared table's own DefaultView is left
            ' untouched; the check only needs to know whether any row is marked Sí.
            myTablaAvisos.DefaultView.RowFilter = "Enviar = 'Sí'"

            ' ToTable builds the filtered rows. Zero rows covers both an empty table and a table
            ' where every row is marked No.
            If myTablaAvisos.DefaultView.ToTable.Rows.Count = 0 Then
                MsgBox("No hay ningún aviso o todos se han marcado como ""Enviar = No"". Por favor, marque como ""Enviar = Sí"" aquellos que desee previsualizar.", MsgBoxStyle.Information, "Atención")
                Exit Sub
            End If

            'Cambiamos el cursor
            Me.Cursor = Cursors.WaitCursor

            'Añadimos los archivos adjuntos adicionales al objeto EnviarAvisosOrigen
            myEnvioAvisosOrigen.ArchivosAdjuntosAdicionales = Me.myDataTableArchivosAdjuntosAdicionales

            'Establecemos que es una prueba, ya que hará que sólo se envíe el primer aviso de la tabla
            myEnvioAvisosOrigen.Prueba = True

            'Mostramos la barra de progreso y el estado de los envíos
            Me.uxBarraProgreso.Visible = True
            ' The controls stay visible only while Enviar runs; the object writes its progress
            ' into them.
            Me.uxlblInformacionEnvios.Visible = True

            'Automatizamos el envío de avisos
            myEnvioAvisosOrigen.Enviar()

            'Ocultamos la barra de progreso y el estado de los envíos
            Me.uxBarraProgreso.Visible = False
            Me.uxlblInformacionEnvios.Visible = False

            'Eliminamos de nuevo los archivos adjuntos adicionales
            myEnvioAvisosOrigen.ArchivosAdjuntosAdicionales = Nothing

            'Quitamos el Prueba
            myEnvioAvisosOrigen.Prueba = False

            'Cambiamos el cursor
            Me.Cursor = Cursors.Default

        Catch ex As Exception

            Call ControlErrores.Log(ex, Me)

            ' The catch undoes every temporary setting, so a failed preview does not leave the
            ' shared object in test mode or holding the attachments for the next real send.
            myEnvioAvisosOrigen.Prueba = False
            myEnvioAvisosOrigen.ArchivosAdjuntosAdicionales = Nothing
            Me.uxBarraProgreso.Visible = False
            Me.uxlblInformacionEnvios.Visible = False
            Me.Cursor = Cursors.Default

            Me.ResumeLayout()

        End Try

    End Sub
    ''' <summary>
    ''' Sends the notices marked Sí in test mode to the recipient typed in
    ''' uxtxtDestinatarioPruebaEnvio, after the same marked-row check as the other send paths and a
    ''' confirmation.
    ''' </summary>
    Private Sub EnviarPrueba(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            'Obtenemos la tabla de avisos y miramos si hay al menos un aviso marcado como "Enviar"
            Dim myTablaAvisos As DataTable = myEnvioAvisosOrigen.DataTableAvisos.Copy
            myTablaAvisos.DefaultView.RowFilter = "Enviar = 'Sí'"

            If myTablaAvisos.DefaultView.ToTable.Rows.Count = 0 Then
                MsgBox("No hay ningún aviso o todos se han marcado como ""Enviar = No"". No puede realizarse ningún envío.", MsgBoxStyle.Information, "Atención")
                Exit Sub
            End If

            'Comprobamos si hay al menos un destinatario de prueba antes de automatizar el envío
            If String.IsNullOrEmpty(Me.uxtxtDestinatarioPruebaEnvio.Valor) Then
                MsgBox("No hay ningún destinatario de prueba al que enviar los avisos marcados. Por favor, introduzca un destinatario.", MsgBoxStyle.Information, "Atención")
                ' The error icon is shown on the test-send button and is cleared on the next
                ' attempt that has a recipient.
                Me.uxErrorProvider.SetError(uxbtnEnviarPrueba, "No hay ningún destinatario de prueba al que enviar los avisos marcados. Por favor, introduzca un destinatario.")
                Exit Sub
            Else
                'Quitamos cualquier mensaje de error que hubiera
                Me.uxErrorProvider.SetError(uxbtnEnviarPrueba, String.Empty)
            End If

            ' The cursor is restored after this If, so both answers end with the default cursor.
            If MsgBox("Se van a enviar los avisos seleccionados al destinatario de prueba indicado. ¿Desea continuar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Atención") = MsgBoxResult.Yes Then

                'Cambiamos el cursor
                Me.Cursor = Cursors.WaitCursor

                'Añadimos los archivos adjuntos adicionales al objeto EnviarAvisosOrigen
                myEnvioAvisosOrigen.ArchivosAdjuntosAdicionales = Me.myDataTableArchivosAdjuntosAdicionales

                'Establecemos que es una prueba, ya que hará que sólo se envíe el primer aviso de la tabla
                myEnvioAvisosOrigen.Prueba = True

                'Indicamos el destinatario de prueba
                myEnvioAvisosOrigen.DestinatarioPruebaEnvio = Me.uxtxtDestinatarioPruebaEnvio.Valor

                'Mostramos la barra de progreso y el estado de los envíos
                Me.uxBarraProgreso.Visible = True
                ' Progress controls are shown only while the test send runs.
                Me.uxlblInformacionEnvios.Visible = True

                'Automatizamos el envío de avisos
                myEnvioAvisosOrigen.Enviar()

                'Ocultamos la barra de progreso y el estado de los envíos
                Me.uxBarraProgreso.Visible = False
                Me.uxlblInformacionEnvios.Visible = False

                'Eliminamos de nuevo los archivos adjuntos adicionales
                myEnvioAvisosOrigen.ArchivosAdjuntosAdicionales = Nothing

                'Quitamos el Prueba
                myEnvioAvisosOrigen.Prueba = False

                'Eliminamos también el destinatario de prueba
                myEnvioAvisosOrigen.DestinatarioPruebaEnvio = String.Empty

            End If

            'Cambiamos el cursor
            Me.Cursor = Cursors.Default

        Catch ex As Exception

            Call ControlErrores.Log(ex, Me)

            ' The catch resets test mode, attachments, progress controls and cursor but leaves
            ' DestinatarioPruebaEnvio as it was; Enviar clears it before every real send.
            myEnvioAvisosOrigen.Prueba = False
            myEnvioAvisosOrigen.ArchivosAdjuntosAdicionales = Nothing
            Me.uxBarraProgreso.Visible = False
            Me.uxlblInformacionEnvios.Visible = False
            Me.Cursor = Cursors.Default

            Me.ResumeLayout()

        End Try

    End Sub
    ''' <summary>
    ''' Real send of the notices marked Sí, after confirmation. Test mode is not set here, and the
    ''' test recipient is cleared beforehand.
    ''' </summary>
    Private Sub Enviar(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            'Obtenemos la tabla de avisos y miramos si hay al menos un aviso marcado como "Enviar"
            Dim myTablaAvisos As DataTable = myEnvioAvisosOrigen.DataTableAvisos.Copy
            myTablaAvisos.DefaultView.RowFilter = "Enviar = 'Sí'"

            If myTablaAvisos.DefaultView.ToTable.Rows.Count = 0 Then
                MsgBox("No hay ningún aviso o todos se han marcado como ""Enviar = No"". No puede realizarse ningún envío.", MsgBoxStyle.Information, "Atención")
                Exit Sub
            End If

            ' Answering No skips the send but still restores the cursor below.
            If MsgBox("Se van a enviar los avisos seleccionados. ¿Desea continuar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Atención") = MsgBoxResult.Yes Then

                'Cambiamos el cursor
                Me.Cursor = Cursors.WaitCursor

                'Añadimos los archivos adjuntos adicionales al objeto EnviarAvisosOrigen
                myEnvioAvisosOrigen.ArchivosAdjuntosAdicionales = myDataTableArchivosAdjuntosAdicionales

                'Eliminamos el destinatario de prueba antes de enviar
                myEnvioAvisosOrigen.DestinatarioPruebaEnvio = String.Empty

                'Mostramos la barra de progreso y el estado de los envíos
                Me.uxBarraProgreso.Visible = True
                ' Progress controls are shown only while Enviar runs.
                Me.uxlblInformacionEnvios.Visible = True

                'Automatizamos el envío de avisos
                myEnvioAvisosOrigen.Enviar()

                'Ocultamos la barra de progreso y el estado de los envíos
                Me.uxBarraProgreso.Visible = False
                Me.uxlblInformacionEnvios.Visible = False

                'Eliminamos de nuevo los archivos adjuntos adicionales
                myEnvioAvisosOrigen.ArchivosAdjuntosAdicionales = Nothing

            End If

            'Cambiamos el cursor
            Me.Cursor = Cursors.Default

        Catch ex As Exception

            Call ControlErrores.Log(ex, Me)

            ' Frees the lent attachments table and restores the progress controls and cursor after
            ' a failed send.
            myEnvioAvisosOrigen.ArchivosAdjuntosAdicionales = Nothing
            Me.uxBarraProgreso.Visible = False
            Me.uxlblInformacionEnvios.Visible = False
            Me.Cursor = Cursors.Default

            Me.ResumeLayout()

        End Try

    End Sub

    ''' <summary>
    ''' Shrinks the form for small primary screens; larger screens keep the size from the designer.
    ''' </summary>
    Public Sub ControlarResolucion()

        Try
            ' Example: a 1024x768 screen fails the first test, because 768 is not below 721, and
            ' passes the second, so the form becomes 623 high; a 1366x720 screen takes the first
            ' branch and gets 575. Width is only ever reduced, to 990, and screens 769 or more
            ' high are left alone.
            If Screen.PrimaryScreen.Bounds.Height < 721 Then
                Me.Height = 575
                If Me.Width > 990 Then Me.Width = 990
            ElseIf Screen.PrimaryScreen.Bounds.Height < 769 Then
                Me.Height = 623
                If Me.Width > 990 Then Me.Width = 990
            End If
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Double-click actions on the notices grid, chosen by the clicked column: default flag, send
    ''' mark, background template, or extra attachments.
    ''' </summary>
    Private Sub uxgrdAvisos_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdAvisos.CellDoubleClick

        Dim myDataRow As DataRow
        Dim myAvisosArchivosAdjuntosForm As AvisosArchivosAdjuntosForm
        Dim myAvisosFondosForm As AvisosFondosForm

        Try

            ' A grid with no rows does nothing. The row acted on is the grid's current row, and
            ' e.ColumnIndex picks the action; the row header gives index -1, which matches no
            ' case.
            If Me.uxgrdAvisos.Rows.Count > 0 Then

                'Cogemos el registro en el que hemos hecho clic
                myDataRow = ControlUX.CogeRegistroActual(Me.uxgrdAvisos)

                Select Case e.ColumnIndex

                    'Predeterminado
                    Case Me.uxColumnPredeterminadoTexto.Index
                        ' The numeric Predeterminado field decides the direction: 0 switches it on
                        ' and anything else switches it off. Both handlers then act on the
                        ' selected rows and save to the database.
                        If CInt(myDataRow(Me.uxColumnPredeterminado.DataPropertyName)) = 0 Then
                            PredeterminadoSi(sender, e)
                        Else
                            PredeterminadoNo(sender, e)
                        End If

                    Case Me.uxColumnEnviar.Index

                        ' Only the DataRow changes, and nothing is saved. Any value other than Sí
                        ' becomes Sí.
                        If CStr(myDataRow(Me.uxColumnEnviar.DataPropertyName)) = "Sí" Then
                            myDataRow(Me.uxColumnEnviar.DataPropertyName) = "No"
                        Else
                            myDataRow(Me.uxColumnEnviar.DataPropertyName) = "Sí"
                        End If

                    Case Me.uxColumnFondo.Index

                        ' A null IdFondoPersonalizado means the default template. The double-click
                        ' then opens the template picker; otherwise it offers to go back to the
                        ' default by setting the field to null.
                        If IsDBNull(myDataRow(Me.uxColumnIdFondoPersonalizado.DataPropertyName)) Then

                            'Seleccionar la plantilla
                            myAvisosFondosForm = New AvisosFondosForm
                            ' ModoSeleccion makes the template list act as a picker; the value in
                            ' IdRegistroSeleccionado after the dialog closes is stored in the row.
                            myAvisosFondosForm.ModoSeleccion = True
                            myAvisosFondosForm.AbrirFormulariosModificacionComoModales = True
                            myAvisosFondosForm.ShowDialog()

                            'Seleccionamos el valor indicado
                            myDataRow(Me.uxColumnIdFondoPersonalizado.DataPropertyName) = myAvisosFondosForm.IdRegistroSeleccionado

                        Else

                            If MsgBox("¿Desea restablecer la plantilla predeterminada para el aviso seleccionado?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atención") = MsgBoxResult.Yes Then
                                'Devolvemos la predeterminada
                                myDataRow(Me.uxColumnIdFondoPersonalizado.DataPropertyName) = DBNull.Value
                            End If

                        End If

                    Case Me.uxColumnArchivosAdjuntosAdicionales.Index

                        'Mostramos el formulario de archivos adjuntos
                        myAvisosArchivosAdjuntosForm = New AvisosArchivosAdjuntosForm

                        'Especificamos los parámetros
                        myAvisosArchivosAdjuntosForm.IdAviso = CInt(myDataRow.Item(uxColumnIdAviso.DataPropertyName))
                        ' The form gets the shared attachments table and the three field names,
                        ' which must match the columns added in Load.
                        myAvisosArchivosAdjuntosForm.ArchivosAdjuntos = Me.myDataTableArchivosAdjuntosAdicionales
                        myAvisosArchivosAdjuntosForm.CampoBinario = "Binario"
                        myAvisosArchivosAdjuntosForm.CampoNombre = "NombreArchivo"
                        myAvisosArchivosAdjuntosForm.CampoRuta = "Ruta"

                        'Lo mostramos
                        myAvisosArchivosAdjuntosForm.ShowDialog()

                        'Recuperamos los documentos adjuntos
                        Me.myDataTableArchivosAdjuntosAdicionales = myAvisosArchivosAdjuntosForm.ArchivosAdjuntos

                        'Indicamos si tiene o no archivos adjuntos en la fila actual
                        Me.myDataTableArchivosAdjuntosAdicionales.DefaultView.RowFilter = uxColumnIdAviso.DataPropertyName & " = " & CStr(myDataRow.Item(uxColumnIdAviso.DataPropertyName))
                        ' Example: for notice 12 the filter is "IdAviso = 12", and if any
                        ' attachment row has that id, the row's flag becomes 1, otherwise 0. This
                        ' relies on uxColumnIdAviso's property name matching the IdAviso column.
                        ' Clearing the filter afterwards makes the default view show every
                        ' notice's attachments again.
                        If Me.myDataTableArchivosAdjuntosAdicionales.DefaultView.ToTable.Rows.Count > 0 Then

                            'Si hay, ponemos "1" en la columna de archivos adjuntos adicionales
                            myDataRow(Me.uxColumnTieneArchivosAdjuntosAdicionales.DataPropertyName) = 1

                        Else

                            'Si no hay, ponemos "0" en la columna de archivos adjuntos adicionales
                            myDataRow(Me.uxColumnTieneArchivosAdjuntosAdicionales.DataPropertyName) = 0

                        End If

                        'Quitamos el filtro
                        Me.myDataTableArchivosAdjuntosAdicionales.DefaultView.RowFilter = String.Empty

                End Select

            End If

        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' A double-click on any cell of an element row toggles that row's Enviar mark, whatever the
    ''' column; any value other than Sí becomes Sí.
    ''' </summary>
    Private Sub uxgrdOrigenes_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdElementosOrigen.CellDoubleClick

        Dim myDataRow As DataRow

        Try

            If Me.uxgrdElementosOrigen.Rows.Count > 0 Then

                'Cogemos el registro en el que hemos hecho clic
                myDataRow = ControlUX.CogeRegistroActual(Me.uxgrdElementosOrigen)

                If CStr(myDataRow("Enviar")) = "Sí" Then
                    myDataRow("Enviar") = "No"
                Else
                    myDataRow("Enviar") = "Sí"
                End If

            End If

        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Runs after each binding of the notices grid. Icons are not part of the data, so they are
    ''' worked out again for every row here.
    ''' </summary>
    Private Sub uxgrdAvisos_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles uxgrdAvisos.DataBindingComplete

        Try

            'Recorremos las filas del Grid de Avisos y cambiamos los iconos y los colores
            Dim _GridRow As DataGridViewRow
            For Each _GridRow In Me.uxgrdAvisos.Rows

                'Tipo de envío
                Select Case CInt(_GridRow.Cells(Me.uxColumnIdTipoEnvio.Name).Value)

                    Case Avisos.ComunAvisos.DatosAvisos.TipoEnvio.Email
                        _GridRow.Cells(Me.uxColumnIcono.Name).Value = Me.uxlblAvisoPorMailImagen.Image

                    Case Avisos.ComunAvisos.DatosAvisos.TipoEnvio.SMS
                        _GridRow.Cells(Me.uxColumnIcono.Name).Value = Me.uxlblAvisoPorSmsImagen.Image

                    Case Avisos.ComunAvisos.DatosAvisos.TipoEnvio.Fax
                        _GridRow.Cells(Me.uxColumnIcono.Name).Value = CType(Declaraciones.GLOBAL_ResourceManager.GetObject("Fax16"), System.Drawing.Image)


                    Case Avisos.ComunAvisos.DatosAvisos.TipoEnvio.BandejaDeSalida
                        _GridRow.Cells(Me.uxColumnIcono.Name).Value = CType(Declaraciones.GLOBAL_ResourceManager.GetObject("PortapapelesModificar16"), System.Drawing.Image)

                    Case Avisos.ComunAvisos.DatosAvisos.TipoEnvio.HistoricoDeEnvios
                        _GridRow.Cells(Me.uxColumnIcono.Name).Value = CType(Declaraciones.GLOBAL_ResourceManager.GetObject("AtencionVerde16"), System.Drawing.Image)

                End Select

                'Fondo personalizado
                If _GridRow.Cells(Me.uxColumnIdFondoPersonalizado.Name).Value IsNot DBNull.Value Then
                    _GridRow.Cells(Me.uxColumnFondo.Name).Value = Me.uxlblPlantillaPersonalizadaImagen.Image
                Else
                    _GridRow.Cells(Me.uxColumnFondo.Name).Value = Me.uxlblPlantillaPredeterminadaImagen.Image
                End If

                'Archivos adjuntos adicionales
                If CInt(Comun.Datos.IsNullOrNothing(_GridRow.Cells(Me.uxColumnTieneArchivosAdjuntosAdicionales.Name).Value, 0)) = 0 Then
                    _GridRow.Cells(Me.uxColumnArchivosAdjuntosAdicionales.Name).Value = Me.uxlblAdjuntosAdicionalesNoImagen.Image
                Else
                    _GridRow.Cells(Me.uxColumnArchivosAdjuntosAdicionales.Name).Value = Me.uxlblAdjuntosAdicionalesSiImagen.Image
                End If

            Next

            ' Colours are applied after the icons, through the same painter the sort handler uses.
            Me.PintarGridAvisos()

        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
        End Try

    End Sub
    ''' <summary>
    ''' Only colours are applied to the element grid; it has no icon columns.
    ''' </summary>
    Private Sub uxgrdOrigenes_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles uxgrdElementosOrigen.DataBindingComplete

        Me.PintarGridOrigenes()

    End Sub

    ''' <summary>
    ''' Repaints after each sort, including the sort done in code by PredeterminadoSi and
    ''' PredeterminadoNo.
    ''' </summary>
    Private Sub uxgrdAvisos_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrdAvisos.Sorted

        Me.PintarGridAvisos()

    End Sub
    Private Sub uxgrdOrigenes_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrdElementosOrigen.Sorted

        Me.PintarGridOrigenes()

    End Sub

    ''' <summary>
    ''' Paints each row by its Enviar value. Sí rows take the BackColor of uxlblEnviarColor and No
    ''' rows that of uxlblNoEnviarColor, so the palette is set through those two labels. Any other
    ''' value leaves the row unpainted.
    ''' </summary>
    Private Sub PintarGridAvisos()

        Try

            ' Layout is suspended for the loop and resumed on both normal exit and failure.
            Me.uxgrdAvisos.SuspendLayout()

            For Each _GridRow As DataGridViewRow In Me.uxgrdAvisos.Rows

                Dim myColorEnvio As String = _GridRow.Cells(Me.uxColumnEnviar.Name).Value

                Select Case myColorEnvio

                        'Color enviar
                    Case "Sí"
                        Call ControlUX.PintarFilaGrid(_GridRow, Me.uxlblEnviarColor.BackColor, CType(1, ControlUX.TipoColor))

                        'No enviar
                    Case "No"
                        Call ControlUX.PintarFilaGrid(_GridRow, Me.uxlblNoEnviarColor.BackColor, CType(1, ControlUX.TipoColor))

                End Select

            Next

            Me.uxgrdAvisos.ResumeLayout()
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
            Me.uxgrdAvisos.ResumeLayout()
        End Try

    End Sub
    ''' <summary>
    ''' Same rule as PintarGridAvisos, but it reads the literal Enviar column of the element grid.
    ''' </summary>
    Private Sub PintarGridOrigenes()

        Try

            ' Layout is suspended for the loop and resumed on both normal exit and failure, as in
            ' PintarGridAvisos.
            Me.uxgrdElementosOrigen.SuspendLayout()

            For Each _GridRow As DataGridViewRow In Me.uxgrdElementosOrigen.Rows

                Dim myColorEnvio As String = _GridRow.Cells("Enviar").Value

                Select Case myColorEnvio

                        'Color enviar
                    Case "Sí"
                        Call ControlUX.PintarFilaGrid(_GridRow, Me.uxlblEnviarColor.BackColor, CType(1, ControlUX.TipoColor))

                        'No enviar
                    Case "No"
                        Call ControlUX.PintarFilaGrid(_GridRow, Me.uxlblNoEnviarColor.BackColor, CType(1, ControlUX.TipoColor))

                End Select

            Next

            Me.uxgrdElementosOrigen.ResumeLayout()
        Catch ex As Exception
            Call ControlErrores.Log(ex, Me)
            Me.uxgrdElementosOrigen.ResumeLayout()
        End Try

    End Sub

#End Region

End Class
