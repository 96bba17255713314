' Lists companies in a grid and opens related forms for the selected one: warehouses, treasury
' accounts, configuration, accounting accounts, specific fields and files. Inherited form hooks
' set it up: PreInicializacion and PostInicializacion create the contacts, work centre, shipping
' address and calendar modules from the owner-type ids held in the public properties.
' EstablecerManejadoresAcciones stores each toolbar action as an EventHandler in its button's Tag.
' Most handlers defined here start from the selected grid row and pass its id column
' (NombreIdRegistro) to the form they open. In stored-procedure mode, deletion removes the company
' and its specific-field rows in the database, then drops the row from the in-memory table.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX

Public Class SociedadesForm

#Region " Declaraciones "

    ''' <summary>
    ''' Owner type sent as IdTipoPropietario to the files panel search and to the file forms built
    ''' below.
    ''' </summary>
    Public Property TipoPropietario() As Integer
    ''' <summary>
    ''' Passed unchanged to every files form and search built here, together with TipoPropietario.
    ''' </summary>
    Public Property IdCampoEspecificoTipoPropietarioArchivosTipos() As Integer
    ''' <summary>
    ''' Identifies companies as owners of specific fields; used when opening the two specific-field
    ''' forms and when deleting those fields along with a company.
    ''' </summary>
    Public Property IdCampoEspecificoTipoPropietarioSociedadSeleccionada() As Integer

    'Tipos propietario necesarios
    Public Property IdTipoPropietarioContabilidad() As Integer
    ''' <summary>
    ''' The owner-type ids below are read by the initialization overrides, so the caller must set
    ''' them before those hooks run; a zero accounting id hides the accounting toolbar.
    ''' </summary>
    Public Property IdTipoPropietarioPersonasContacto() As Integer
    Public Property IdTipoPropietarioCalendario As Integer
    Public Property IdTipoPropietarioCentrosTrabajo As Integer
    Public Property IdTipoPropietarioDireccionesEnvio As Integer

#End Region

#Region " Propiedades heredadas y redefinidas "

    ''' <summary>
    ''' Builds the contacts, work centre and shipping address modules against this form, each with
    ''' its own owner-type id; the locals are not kept after the constructors run.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        Dim myModuloContactos As ModuloContactos
        Dim myModuloCentrosTrabajo As ModuloCentrosTrabajo
        Dim myModuloDireccionesEnvio As ModuloDireccionesEnvio

        ' Contacts takes two extra zero arguments besides the form and its owner type.
        myModuloContactos = New ModuloContactos(Me, 0, 0, IdTipoPropietarioPersonasContacto)
        myModuloCentrosTrabajo = New ModuloCentrosTrabajo(Me, IdTipoPropietarioCentrosTrabajo)
        myModuloDireccionesEnvio = New ModuloDireccionesEnvio(Me, IdTipoPropietarioDireccionesEnvio)
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        ' The base wiring runs first; the assignments below then set this form's own handlers on
        ' the same buttons.
        MyBase.EstablecerManejadoresAcciones()

        ' Propiedades del formulario
        Me.uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        Me.uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        Me.uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        Me.uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)

        ' Propiedades estandar de tablas
        Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)

        ' Propiedades adicionales 
        Me.uxToolStripButtonAlmacenes.Tag = New EventHandler(AddressOf Almacenes)

        ' Propiedades adicionales 
        Me.uxToolStripButtonCuentasTesoreria.Tag = New EventHandler(AddressOf CuentasTesoreria)

        ' Propiedades adicionales
        Me.uxToolStripButtonConfiguracion.Tag = New EventHandler(AddressOf ConfiguracionSociedad)

        ' Archivos
        Call EliminaBotonBarra(Me.uxToolStripArchivos, Me.uxToolStripButtonVerArchivos)
        Call EliminaBotonBarra(Me.uxToolStripArchivos, Me.uxToolStripButtonVerArchivosMiniaturas)
        Call EliminaBotonBarra(Me.uxToolStripArchivos, Me.uxToolStripButtonAsignarArchivo)
        Call EliminaBarra(Me.uxToolStripArchivos)

        ' Contabilidad 
        If Me.IdTipoPropietarioContabilidad = 0 Then
            Call EliminaBarra(Me.uxToolStripContabilidad)
        Else
            Me.uxToolStripButtonCuentasContablesSeleccionado.Tag = New EventHandler(AddressOf CuentasContablesSeleccionado)
        End If

        ' Campos específicos por sociedad
        Me.uxToolStripButtonCamposEspecificosSociedadSeleccionada.Tag = New EventHandler(AddressOf ConfigurarCamposEspecificosSociedadSeleccionada)

        ' Asignar datos de campos específicos por sociedad
        Me.uxToolStripButtonCamposEspecificosDatosSociedadSeleccionada.Tag = New EventHandler(AddressOf AsignarDatosCamposEspecificosSociedadSeleccionada)
    End Sub

    ''' <summary>
    ''' The calendar module is created before the Try, so a failure there is not caught by the
    ''' logging below.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Dim myModuloCalendario As ModuloCalendario

        myModuloCalendario = New ModuloCalendario(Me, IdTipoPropietarioCalendario)

        Try
            ' Country data is loaded before PonerValor selects the default, and both sit in one
            ' Try so any failure is logged rather than propagated.
            Me.uxfltPais.CargaDatos()

            ' Valores por defecto
            Call PonerValor(1, Me.uxfltPais.ComboBox)

            ' Indicamos el método a llamar
            Me.InformacionArchivos.Delegado = AddressOf Me.myBotonPanelArchivos_Click
        Catch ex As Exception
            Call Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected company after confirmation. SQL errors of class 16 are shown as a
    ''' related-records message; other SQL errors and general errors are logged.
    ''' </summary>
    Public Overloads Overrides Sub Eliminar(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Control de errores
        Try
            ' Reads the current row from myDataGridView, unlike the other handlers here, which
            ' read uxgrd.
            Dim myRow As DataRow = ControlUX.CogeRegistroActual(myDataGridView)

            If myRow Is Nothing Then
                MsgBox("Seleccione un registro.", vbOKOnly + vbInformation, "Eliminar")
                Exit Sub
            ElseIf myRow(Me.NombreIdRegistro) Is DBNull.Value Then
                Exit Sub
            End If

            ' A company that AvisoEnUso reports as being viewed is not deleted.
            If AvisoEnUso("No se puede eliminar el registro seleccionado porque se está visualizando.", myRow) Then
                Exit Sub
            End If

            If MsgBox("¿Confirma la eliminación del registro?", vbQuestion + vbYesNo, "Confirmación") = MsgBoxResult.Yes Then

                ' ComprobacionEliminar is overridden below to always return True, so this check
                ' never blocks.
                If Me.ComprobacionEliminar = True Then
                    ' Borramos
                    Me.Cursor = Cursors.WaitCursor
                    Select Case Me.iTipoAccesoDatos
                        Case TipoAccesoDatosFormulario.StoredProcedure
                            ' The company row is deleted first, then the specific fields owned by
                            ' that company, keyed by the same id and this form's company owner
                            ' type. If the first call throws, the second never runs.
                            Call Datos.Execute(Me.ProcDelete, Me.NombreId, myRow(Me.NombreIdRegistro))
                            Call Datos.Execute("up_CamposEspecificos_Delete_PropietarioCampo", "@IdCampoEspecificoTipoPropietario", Me.IdCampoEspecificoTipoPropietarioSociedadSeleccionada, "@IdPropietarioCampo", myRow(Me.NombreIdRegistro))
                        Case TipoAccesoDatosFormulario.TableAdapter
                            ' Borramos el elemento de la tabla temporal
                            Me.EliminarPersonalizado(myRow(Me.NombreIdRegistro))
                    End Select
                    ' Delete only marks the row; AcceptChanges then removes it from the table, so
                    ' the grid and counter no longer include it.
                    myRow.Delete()
                    ' Aceptamos los cambios del datatable
                    Me.myDataTable.AcceptChanges()
                    ' Actualizamos el contador de registros
                    Me.ActualizaContador()
                    Me.Cursor = Cursors.Default
                End If

            End If

        Catch ex As SqlClient.SqlException
            ' Class is the SQL Server severity level. Any class 16 error from either Execute is
            ' reported as related records, not only constraint violations.
            If ex.Class = 16 Then
                MsgBox("La sociedad no se puede eliminar porque tiene registros relacionados.", vbInformation, "Eliminar")
            Else
                Call Log(ex, Me)
            End If

        Catch ex As Exception
            ' Passes True and a user message to Log, unlike the plain Log calls elsewhere.
            Call Log(ex, Me, True, "No se ha podido borrar la sociedad.")

        Finally
            ' Runs on every exit path, including the early Exit Sub returns and exceptions, so the
            ' wait cursor set above never stays on.
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Opens the specific-field definition form scoped to the selected company; the form is created
    ''' before the row check, so it is built even when nothing is selected.
    ''' </summary>
    Private Sub ConfigurarCamposEspecificosSociedadSeleccionada(ByVal sender As Object, _
                                                                ByVal e As System.EventArgs)
        Dim MyCamposEspecificosModiForm As CamposEspecificosModiForm
        Dim MyRow As DataRow

        MyCamposEspecificosModiForm = New CamposEspecificosModiForm

        Try
            ' Buscamos registro seleccionado
            MyRow = ControlUX.CogeRegistroActual(Me.uxgrd)
            If MyRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Campos específicos")
                Exit Sub
            End If

            ' The company id is the owner, and
            ' IdCampoEspecificoTipoPropietarioSociedadSeleccionada says owners are companies.
            MyCamposEspecificosModiForm.IdPropietario = MyRow(NombreIdRegistro)
            MyCamposEspecificosModiForm.IdCampoEspecificoTipoPropietario = Me.IdCampoEspecificoTipoPropietarioSociedadSeleccionada

            MyCamposEspecificosModiForm.Text = "Configurar campos específicos para la sociedad seleccionada"
            MyCamposEspecificosModiForm.MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
            MyCamposEspecificosModiForm.Show()

        Catch ex As Exception
            Call Log(ex, Me)

        End Try
    End Sub

    ''' <summary>
    ''' Opens the form for entering specific-field values for the selected company.
    ''' </summary>
    Private Sub AsignarDatosCamposEspecificosSociedadSeleccionada(ByVal sender As Object, _
                                                                  ByVal e As System.EventArgs)
        Dim MyCamposEspecificosDatosModiForm As CamposEspecificosDatosModiForm
        Dim MyRow As DataRow

        MyCamposEspecificosDatosModiForm = New CamposEspecificosDatosModiForm

        Try
            ' Buscamos registro seleccionado
            MyRow = ControlUX.CogeRegistroActual(Me.uxgrd)
            If MyRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Campos específicos")
                Exit Sub
            End If

            ' The same company id is both the owner of the field definitions and the owner of the
            ' data, because fields configured per company are filled in for that same company.
            MyCamposEspecificosDatosModiForm.IdPropietarioCampo = MyRow(NombreIdRegistro)
            MyCamposEspecificosDatosModiForm.IdPropietarioDato = MyRow(NombreIdRegistro)
            MyCamposEspecificosDatosModiForm.IdCampoEspecificoTipoPropietario = Me.IdCampoEspecificoTipoPropietarioSociedadSeleccionada

            MyCamposEspecificosDatosModiForm.Text = "Asignar datos específicos para la sociedad seleccionada"
            MyCamposEspecificosDatosModiForm.MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
            MyCamposEspecificosDatosModiForm.Show()

        Catch ex As Exception
            Call Log(ex, Me)

        End Try
    End Sub

    ''' <summary>
    ''' The same SociedadesModiForm is returned for every action type; tipoAccion is ignored.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Comun.ControlUX.TipoAccionEstandarFormulario) As Comun.ControlUX.GalvaraFormModi20
        Return New General.SociedadesModiForm
    End Function

    ''' <summary>
    ''' No filters are added; parametros and cadenaFiltrado are left as received.
    ''' </summary>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    ''' <summary>
    ''' Returns Nothing for any id; this form loads no single record itself.
    ''' </summary>
    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()
    End Sub

    ''' <summary>
    ''' Always allows deletion, so Eliminar relies on the database to refuse companies with related
    ''' records.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean

        Return True
    End Function


    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub

#End Region

#Region "Archivos"

    ''' <summary>
    ''' Opens the warehouses form for the selected company. The child gets this form's own
    ''' MdiParent, not the global main form used elsewhere.
    ''' </summary>
    Private Sub Almacenes(ByVal sender As Object, ByVal e As EventArgs)

        Dim MyRow As DataRow
        Dim MyAlmacenesForm As AlmacenesForm

        Try

            MyRow = Recursos.Comun.ControlUX.CogeRegistroActual(Me.uxgrd)

            ' Comprobamos filas seleccionadas
            If MyRow Is Nothing Then
                MsgBox("Seleccione un registro.", vbOKOnly + vbInformation, "Modificación")
                Exit Sub
            End If

            ' Creamos instancia
            MyAlmacenesForm = New AlmacenesForm()

            ' El lugar donde se va a recoger el parametro esta dentro del modificar
            MyAlmacenesForm.IdSociedad = MyRow(NombreIdRegistro)

            MyAlmacenesForm.MdiParent = MdiParent
            ' Mostramos el formulario
            MyAlmacenesForm.Show()

        Catch ex As Exception

            Call Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as Almacenes, for treasury accounts. The form is created before the row check,
    ''' so it is built even when no row is selected.
    ''' </summary>
    Private Sub CuentasTesoreria(ByVal sender As Object, ByVal e As EventArgs)

        Dim myRow As DataRow

        ' Creamos una instancia del formulario
        Dim MyCuentasTesoreria As New CuentasTesoreriaForm

        Try
            myRow = Recursos.Comun.ControlUX.CogeRegistroActual(Me.uxgrd)

            ' Comprobamos filas seleccionadas
            If myRow Is Nothing Then
                MsgBox("Seleccione un registro.", vbOKOnly + vbInformation, "Modificación")
                Exit Sub
            End If

            ' El lugar donde se va a recoger el parametro esta dentro del modificar
            MyCuentasTesoreria.IdSociedad = myRow(NombreIdRegistro)

            MyCuentasTesoreria.MdiParent = MdiParent
            ' Mostramos el formulario
            MyCuentasTesoreria.Show()

        Catch ex As Exception

            Call Log(ex, Me)

        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as Almacenes, for the company configuration form.
    ''' </summary>
    Private Sub ConfiguracionSociedad(ByVal sender As Object, ByVal e As EventArgs)

        Dim MyRow As DataRow
        Dim MySociedadConfiguracionForm As SociedadConfiguracionForm

        ' Creamos una instancia del formulario
        MySociedadConfiguracionForm = New SociedadConfiguracionForm

        Try
            MyRow = Recursos.Comun.ControlUX.CogeRegistroActual(Me.uxgrd)

            ' Comprobamos filas seleccionadas
            If MyRow Is Nothing Then
                MsgBox("Seleccione un registro.", vbOKOnly + vbInformation, "Modificación")
                Exit Sub
            End If

            ' El lugar donde se va a recoger el parametro esta dentro del modificar
            MySociedadConfiguracionForm.IdSociedad = MyRow(NombreIdRegistro)
            MySociedadConfiguracionForm.MdiParent = MdiParent

            ' Mostramos el formulario
            MySociedadConfiguracionForm.Show()

        Catch ex As Exception

            Call Log(ex, Me)

        End Try

    End Sub

#End Region

#Region "Eventos"

    ''' <summary>
    ''' Clicking a company's fiscal name cell opens it for editing, like the Modificar button.
    ''' </summary>
    Private Sub uxgrd_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrd.CellContentClick

        Try

            ' Comprobamos que la celda del evento sea válida
            If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

            If e.ColumnIndex = Me.uxColumnNombreFiscal.Index Then

                ' Ejecutamos el método modificar
                Me.Modificar(Nothing, Nothing)

            End If

        Catch ex As Exception

            Call Log(ex, Me)

        End Try

    End Sub

#End Region

#Region "Contabilidad"
    ''' <summary>
    ''' Opens accounting accounts for the selected company. The company is both the accounting
    ''' company and the owner, with the owner type from IdTipoPropietarioContabilidad.
    ''' </summary>
    Private Sub CuentasContablesSeleccionado(ByVal sender As Object, ByVal e As EventArgs)

        Dim MyForm As New ContabilidadCuentasContablesPropietariosForm
        Dim MyRow As DataRow

        Try

            MyRow = Recursos.Comun.ControlUX.CogeRegistroActual(Me.uxgrd)

            If MyRow Is Nothing Then
                MsgBox("Por favor, seleccione un registro.", vbInformation, "Atención")
                Exit Sub
            End If

            ' Declaramos el formulario que nos va a recoger la sociedad, el propietario 
            ' y el tipo de propietario
            MyForm.IdSociedad = MyRow(NombreIdRegistro)
            MyForm.IdPropietario = MyRow(NombreIdRegistro)
            MyForm.IdTipoPropietario = Me.IdTipoPropietarioContabilidad
            ' The form searches as soon as it opens and does not preselect the fiscal-year filter.
            MyForm.BuscarAlIniciar = True
            MyForm.MarcarFiltroEjercicio = False

            MyForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            MyForm.Show()

        Catch ex As Exception

            Call Log(ex, Me)

        End Try

    End Sub
#End Region

#Region "Archivos"

    ''' <summary>
    ''' Files panel handler, set as InformacionArchivos.Delegado in PostInicializacion. It builds
    ''' one search entry for the grid selection and then hands over to the base handler.
    ''' </summary>
    Public Overrides Sub myBotonPanelArchivos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim myRow As DataRow = Nothing
        Dim datosBusqueda As ModuloArchivos.PropiedadesDatosBusqueda
        Dim listaDatosBusqueda As List(Of ModuloArchivos.PropiedadesDatosBusqueda)

        Try

            ' Comprobamos si hay fila activa
            If Me.uxgrd.SelectedCells.Count > 0 Then
                myRow = CogeRegistro(Me.uxgrd.Rows(Me.uxgrd.SelectedCells(0).RowIndex))
            End If

            If myRow Is Nothing Then
                MsgBox("Seleccione un registro.", vbOKOnly + vbInformation)
                Exit Sub
            End If

            datosBusqueda = New ModuloArchivos.PropiedadesDatosBusqueda
            With datosBusqueda
                .IdTipoPropietario = Me.TipoPropietario
                ' Ids and commercial names come from uxgrd through CreaListaEnteros with a comma
                ' separator, not only from the row checked above.
                .CadenaIdsPropietario = CreaListaEnteros(Me.uxgrd, Me.NombreIdRegistro, ",", True)
                .CadenaNombresPropietario = CreaListaEnteros(Me.uxgrd, "NombreComercial", ",", True)
                .IdCampoEspecificoTipoPropietarioArchivosTipos = Me.IdCampoEspecificoTipoPropietarioArchivosTipos
            End With

            listaDatosBusqueda = New List(Of ModuloArchivos.PropiedadesDatosBusqueda)
            listaDatosBusqueda.Add(datosBusqueda)

            ' The list is assigned before the base handler is called, so it is already in place
            ' when that handler runs.
            Me.InformacionArchivos.ListaPropiedadesArchivoForm = listaDatosBusqueda

            MyBase.myBotonPanelArchivos_Click(sender, e)

        Catch ex As Exception
            Call Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the files list for the grid's companies in list save mode with assign and unassign
    ''' enabled. Unlike the other handlers, it has no Try, so any exception propagates to the
    ''' caller.
    ''' </summary>
    Private Sub VerArchivos(ByVal sender As Object, ByVal e As EventArgs)

        Dim MyArchivosForm As New ArchivosForm
        Dim MyRow As DataRow

        MyRow = Recursos.Comun.ControlUX.CogeRegistroActual(Me.uxgrd)

        ' Comprobamos filas seleccionadas
        If MyRow Is Nothing Then
            MsgBox("Seleccione un registro.", vbOKOnly + vbInformation, "Modificación")
            Exit Sub
        End If


        With MyArchivosForm
            .IdTipoPropietario = Me.TipoPropietario
            .CadenaIdsPropietario = CreaListaEnteros(Me.uxgrd, Me.NombreIdRegistro, ",", True)
            .CadenaNombresPropietario = CreaListaEnteros(Me.uxgrd, "NombreComercial", ",", True)
            .ModoGuardado = ModuloArchivos.TipoModoGuardado.Lista
            .AsignarDesasignarArchivosVisible = True
            .AsignarPropietariosVisible = True
            .MostrarNoAsignados = False
            .SinFiltros = True
            .ModoVisor = False
            .SeleccionarTodo = True
            .IdCampoEspecificoTipoPropietarioArchivosTipos = IdCampoEspecificoTipoPropietarioArchivosTipos
            .CargarDatosAlIniciar = True
            .MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
            .Show()

        End With

    End Sub

    ''' <summary>
    ''' Same settings as VerArchivos, except that ModoVisor is set to False and then to True, so the
    ''' form opens with ModoVisor True.
    ''' </summary>
    Private Sub VerArchivosMiniatura(ByVal sender As Object, ByVal e As EventArgs)

        Dim MyArchivosForm As New ArchivosForm
        Dim MyRow As DataRow

        MyRow = Recursos.Comun.ControlUX.CogeRegistroActual(Me.uxgrd)

        ' Comprobamos filas seleccionadas
        If MyRow Is Nothing Then
            MsgBox("Seleccione un registro.", vbOKOnly + vbInformation, "Modificación")
            Exit Sub
        End If


        With MyArchivosForm
            .IdTipoPropietario = Me.TipoPropietario
            .CadenaIdsPropietario = CreaListaEnteros(Me.uxgrd, Me.NombreIdRegistro, ",", True)
            .CadenaNombresPropietario = CreaListaEnteros(Me.uxgrd, "NombreComercial", ",", True)
            .ModoGuardado = ModuloArchivos.TipoModoGuardado.Lista
            .AsignarDesasignarArchivosVisible = True
            .AsignarPropietariosVisible = True
            .MostrarNoAsignados = False
            .SinFiltros = True
            .ModoVisor = False
            .SeleccionarTodo = True
            .IdCampoEspecificoTipoPropietarioArchivosTipos = IdCampoEspecificoTipoPropietarioArchivosTipos
            .CargarDatosAlIniciar = True
            .ModoVisor = True
            .MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
            .Show()

        End With

    End Sub

    ''' <summary>
    ''' Opens the new-file form for the grid's companies, copying into the selected company's
    ''' document folder.
    ''' </summary>
    Private Sub NuevoArchivo(ByVal sender As Object, ByVal e As EventArgs)

        Dim MyRow As DataRow
        Dim MyArchivosModiForm As New ArchivosModiForm
        Dim DT As DataTable

        Try

            MyRow = Recursos.Comun.ControlUX.CogeRegistroActual(Me.uxgrd)

            ' Comprobamos filas seleccionadas
            If MyRow Is Nothing Then
                MsgBox("Seleccione un registro.", vbOKOnly + vbInformation)
                Exit Sub
            End If

            ' Buscamos la sociedad para coger la ruta de los documentos
            DT = Datos.Select("up_Sociedades_Select", "@IdSociedad", MyRow.Item("IdSociedad"))

            With MyArchivosModiForm

                .ModoGuardado = ModuloArchivos.TipoModoGuardado.Nuevo
                ' With no row returned or a DBNull RutaDocumentos, RutaDestino falls back to an
                ' empty string.
                .RutaDestino = If(DT.Rows.Count > 0 AndAlso Not IsDBNull(DT.Rows(0).Item("RutaDocumentos")), CStr(DT.Rows(0).Item("RutaDocumentos")), "")
                .AltoMaximo = 0
                .AnchoMaximo = 0
                .AutoReducir = False
                .TamanoMaximo = 0

                .IdTipoPropietario = Me.TipoPropietario
                .CadenaIdsPropietario = CreaListaEnteros(Me.uxgrd, Me.NombreIdRegistro, ",", True)
                ' Commas become line breaks with bullets, for example "A,B" becomes "- A", a line
                ' break, and then "- B".
                .CadenaNombresPropietario = "- " & Replace(CreaListaEnteros(Me.uxgrd, "NombreComercial", ",", True), ",", Chr(13) & Chr(10) & "- ")
                .IdCampoEspecificoTipoPropietarioArchivosTipos = Me.IdCampoEspecificoTipoPropietarioArchivosTipos
                ' Only copy mode is offered; the shortcut and working-folder modes are hidden.
                .VerModoCopiadoArchivo = True
                .VerModoAccesoDirecto = False
                .VerModoCarpetaTrabajo = False

                .MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
                .Show()

            End With

        Catch ex As Exception
            Call Log(ex, Me)
        End Try

    End Sub

#End Region

End Class
