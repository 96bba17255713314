' Backs a search form for entity records. On load it wires each toolbar button twice, once to its
' Click event and once as an EventHandler in its Tag. It then trims the toolbar and filters
' according to TipoEntidad and TipoDefinicion. Busqueda turns each checked filter into a parameter
' for the shared myThreadConsulta. When that thread raises FinBusqueda, the form takes its
' DataTable and colours grid rows by EntidadExisteEnGlobe. ActualizaGrid reloads or appends a
' single record by id after an edit, so the grid stays in step without a full search.
Imports Recursos.Comun.ControlUX

Partial Public Class EntidadesForm
   Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

   Private Sub PlantillaForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Try
         ' The query thread is given the form, the select procedure and the form's DataTable. It
         ' also gets the grid, button, progress bar and status label it drives while a search
         ' runs.
         myThreadConsulta = New Recursos.Comun.Threads.ThreadConsulta(Me, ProcSelect, myDataTable)
         With myThreadConsulta
            .DataGridView = uxgrdEntidades
            .Button = uxbtnBuscar
            .ToolStripProgressBar = uxToolStripProgressBar
            .ToolStripStatusLabel = uxToolStripStatusLabelRegistros
            .FormatearColumnas = True
         End With

         AddHandler uxToolStripButtonNuevo.Click, AddressOf Nuevo
         AddHandler uxToolStripButtonVer.Click, AddressOf Ver
         AddHandler uxToolStripButtonModificar.Click, AddressOf Modificar
         AddHandler uxToolStripButtonEliminar.Click, AddressOf Eliminar
         AddHandler uxToolStripButtonSalir.Click, AddressOf Salir
         AddHandler uxToolStripButtonFiltrar.Click, AddressOf Filtrar
         AddHandler uxToolStripButtonBuscar.Click, AddressOf Buscar
         ' The toolbar Buscar button and uxbtnBuscar both run the same Buscar handler.
         AddHandler uxbtnBuscar.Click, AddressOf Buscar

         AddHandler uxToolStripButtonVerContactosComerciales.Click, AddressOf VerContactosComerciales
         AddHandler uxToolStripButtonTarifasProveedor.Click, AddressOf TarifasProveedor
         AddHandler uxToolStripButtonAbrirSeguridad.Click, AddressOf AbrirSeguridadUnificada
         AddHandler uxToolStripButtonInformes.Click, AddressOf Informes
         AddHandler uxToolStripButtonCambiarConsultor.Click, AddressOf CambioMasivoConsultor
         AddHandler uxToolStripButtonConfiguracionesExportaciones.Click, AddressOf ConfiguracionesExportaciones

         ' Each Tag holds a separate EventHandler delegate for the same method as the Click
         ' subscription above. uxbtnBuscar is the only wired control that gets no Tag.
         uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
         uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
         uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
         uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
         uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
         uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
         uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)

         uxToolStripButtonVerContactosComerciales.Tag = New EventHandler(AddressOf VerContactosComerciales)
         uxToolStripButtonTarifasProveedor.Tag = New EventHandler(AddressOf TarifasProveedor)
         uxToolStripButtonAbrirSeguridad.Tag = New EventHandler(AddressOf AbrirSeguridadUnificada)
         uxToolStripButtonInformes.Tag = New EventHandler(AddressOf Informes)
         uxToolStripButtonCambiarConsultor.Tag = New EventHandler(AddressOf CambioMasivoConsultor)
         uxToolStripButtonConfiguracionesExportaciones.Tag = New EventHandler(AddressOf ConfiguracionesExportaciones)

         ' The exportable filter starts hidden and is shown again only in the Proveedor case
         ' below.
         uxfltExportable.Visible = False
         ' For these two entity types the type filter is forced on with that value and then
         ' disabled. Every search therefore sends @IdTipoEntidad equal to TipoEntidad, and the
         ' user cannot clear it.
         If TipoEntidad = RecursosCF.ComunCF.Datos.TipoEntidad.SociedadParticipada Or TipoEntidad = RecursosCF.ComunCF.Datos.TipoEntidad.EntidadOrigen Then
            uxchkTipoEntidad.Checked = True
            uxcmbTipoEntidad.SelectedValue = CInt(TipoEntidad)
            uxchkTipoEntidad.Enabled = False
            uxcmbTipoEntidad.Enabled = False
         End If

         ' Proveedor drops the commercial contacts button and shows the exportable filter. Persona
         ' shows the assigned-provinces filter and builds the contacts module. EntidadOrigen
         ' removes five buttons across four toolbars. Any other definition keeps the full toolbar.
         Select Case TipoDefinicion
            Case RecursosCF.ComunCF.Datos.TipoDefinicion.Proveedor
               EliminaBotonBarra(uxToolStripContactos, uxToolStripButtonVerContactosComerciales)
               uxfltExportable.Visible = True
            Case RecursosCF.ComunCF.Datos.TipoDefinicion.Persona
               uxchkProvinciasAsignadas.Visible = True
               ConfigurarModuloContactos()
            Case RecursosCF.ComunCF.Datos.TipoDefinicion.EntidadOrigen

               EliminaBotonBarra(uxToolStripFacturacion, uxToolStripButtonTarifasProveedor)
               EliminaBotonBarra(uxToolStripContactos, uxToolStripButtonVerContactosComerciales)
               EliminaBotonBarra(uxToolStripExportacionGlobe, uxToolStripButtonInformes)
               EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonCambiarConsultor)
               EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonAbrirSeguridad)
         End Select

         InicializaFormulario(Me, 0)

      Catch ex As Exception
         ' Errors are logged, not rethrown, so the form can still open with only part of this
         ' setup done.
         Recursos.Comun.ControlErrores.Log(ex, Me)
      End Try
   End Sub

   ''' <summary>
   ''' Each checked filter adds one parameter and also appends its caption and value to the status
   ''' label text. That text is opened by InicializaCadenaFiltro and closed by FinalizaCadenaFiltro.
   ''' </summary>
   Private Sub Busqueda()
      ' Solo se ejecuta si el thread está inactivo.  
      Dim myParametros As New Recursos.Comun.Datos.GestorParametros
      Try
         If myThreadConsulta.Estado = Recursos.Comun.Threads.ThreadConsulta.EstadoThread.Inactivo Then
            myParametros = New Recursos.Comun.Datos.GestorParametros
            ' The progress bar is put at 10 before the parameters are built.
            uxToolStripProgressBar.Value = 10

            'Filtros
            InicializaCadenaFiltro(uxToolStripStatusLabelFiltro.Text)
            ' This parameter is sent on every search. With only the name filter checked, the set
            ' is @IdTipoDefinicionEntidad plus @NombreComercial.
            myParametros.Add("@IdTipoDefinicionEntidad", Me.TipoDefinicionEntidad)
            If uxchkNombre.Checked Then
               myParametros.Add("@NombreComercial", uxtxtNombre.Text)
               ' Text-box filters pass a trailing 0 to CreaCadenaFiltro, while combo and list
               ' filters omit it.
               CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxchkNombre, uxtxtNombre, 0)
            End If
            If uxfltRazonSocial.Checked Then
               myParametros.Add(uxfltRazonSocial.NombreParametro, uxfltRazonSocial.Valor)
               CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltRazonSocial.CheckBox, uxfltRazonSocial.TextBox, 0)
            End If
            If uxchkDocumentoIdentificacion.Checked Then
               myParametros.Add("@DocumentoIdentificacion", uxtxtDocumentoIdentificacion.Text)
               CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxchkDocumentoIdentificacion, uxtxtDocumentoIdentificacion, 0)
            End If
            If uxchkProvincia.Checked Then
               myParametros.Add("@IdProvincia", uxcmbProvincia.SelectedValue)
               CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxchkProvincia, uxcmbProvincia)
            End If
            If uxchkPais.Checked Then
               myParametros.Add("@IdPais", uxcmbPais.SelectedValue)
               CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxchkPais, uxcmbPais)
            End If
            If uxchkObservaciones.Checked Then
               myParametros.Add("@Observaciones", uxtxtObservaciones.Text)
               CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxchkObservaciones, uxtxtObservaciones, 0)
            End If
            If uxchkTipoEntidad.Checked Then
               myParametros.Add("@IdTipoEntidad", uxcmbTipoEntidad.SelectedValue)
               CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxchkTipoEntidad, uxcmbTipoEntidad)
            End If
            If uxchkIdEntidadEmpresaColaboradora.Checked Then
               myParametros.Add("@IdEntidadEmpresaColaboradora", uxcmbIdEntidadEmpresaColaboradora.SelectedValue)
               CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxchkIdEntidadEmpresaColaboradora, uxcmbIdEntidadEmpresaColaboradora)
            End If

            If uxchkMarcoColaboracion.Checked Then
               myParametros.Add("@MarcoColaboracion", uxcmbMarcoColaboracion.SelectedValue)
               CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxchkMarcoColaboracion, uxcmbMarcoColaboracion)
            End If
            If uxchkUsuarioEnviado.Checked Then
               myParametros.Add("@UsuarioEnviado", uxcmbUsuarioEnviado.SelectedValue)
               CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxchkUsuarioEnviado, uxcmbUsuarioEnviado)
            End If
            If uxchkProvinciasAsignadas.Checked Then
               ' These two parameters are named without the leading @ used elsewhere. Their value
               ' is a comma-separated string built by CreaListaEnteros from the list's selection.
               myParametros.Add("sIdsProvinciasAsignadas", CreaListaEnteros(uxlstProvinciasAsignadas, ",", True, False))
               CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxchkProvinciasAsignadas, uxlstProvinciasAsignadas)
            End If
            If uxchkEstadoExportacion.Checked Then
               myParametros.Add("EntidadExisteEnGlobe", CreaListaEnteros(uxlstEstadoExportacion, ",", True, False))
               CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxchkEstadoExportacion, uxlstEstadoExportacion)
            End If
            If uxfltExportable.Checked Then
               myParametros.Add("@Exportable", uxfltExportable.ComboBox.SelectedValue)
               CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltExportable.CheckBox, uxfltExportable.ComboBox)
            End If
            If uxfltConsultor.Checked Then
               myParametros.Add("@IdConsultor", uxfltConsultor.ComboBox.SelectedValue)
               CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltConsultor.CheckBox, uxfltConsultor.ComboBox)
            End If
            If uxfltPrescriptor.Checked Then
               myParametros.Add("@IdPrescriptor", uxfltPrescriptor.ComboBox.SelectedValue)
               CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltPrescriptor.CheckBox, uxfltPrescriptor.ComboBox)
            End If
            If uxfltEmail.Checked Then
               myParametros.Add("@Email", uxfltEmail.Valor)
               CreaCadenaFiltro(uxToolStripStatusLabelFiltro.Text, uxfltEmail.CheckBox, uxfltEmail.TextBox, 0)
            End If
            ' New parameters reach the thread only when it is Inactivo.
            myThreadConsulta.GestorParametros = myParametros

            FinalizaCadenaFiltro(uxToolStripStatusLabelFiltro.Text)
         End If

         ' Ejecuta sits outside the Inactivo check, so it is called on every search request. What
         ' happens while a query is already running is left to ThreadConsulta.
         myThreadConsulta.Ejecuta()
      Catch ex As Exception
         Recursos.Comun.ControlErrores.Log(ex, Me)
      End Try
   End Sub


   ''' <summary>
   ''' Actualiza con los valores originales
   ''' </summary>
   ''' <remarks></remarks>
   Public Overrides Sub ActualizaGrid(ByRef id As Integer)

      ' Looks in the loaded table for a row whose NombreIdRegistro column equals id. A missing row
      ' means a new record to append, and a found row means an existing one to refresh in place.
      Dim oRegistro As DataRow = Recursos.Comun.Datos.CompruebaValorRegistro(Me.myDataTable, NombreIdRegistro, id)
      Dim myDataTable As DataTable
      If oRegistro Is Nothing Then
         Me.Cursor = Cursors.WaitCursor
         myDataTable = Recursos.Comun.Datos.Select(ProcSelect, NombreID, id)
         FormateaDataTable(myDataTable, uxgrdEntidades)
         ' When the table is empty, the freshly selected table replaces it entirely. Otherwise
         ' only its first row is imported. Either way the select must return at least one row.
         If Me.myDataTable.Rows.Count = 0 Then
            Me.myDataTable = myDataTable
         Else
            Me.myDataTable.ImportRow(myDataTable.Rows(0))
         End If
         ' Only the append branch changes the row count, so only it refreshes the counter.
         ActualizaContador()
         Me.Cursor = Cursors.Default
      Else
         Me.Cursor = Cursors.WaitCursor
         ' The row's own stored key is used for the reselect. Its values then overwrite the
         ' existing DataRow's ItemArray, so the row object stays the same.
         myDataTable = Recursos.Comun.Datos.Select(ProcSelect, NombreID, oRegistro.Item(NombreIdRegistro))
         FormateaDataTable(myDataTable, uxgrdEntidades)
         oRegistro.ItemArray = myDataTable.Rows(0).ItemArray
         Me.Cursor = Cursors.Default
      End If
   End Sub

   Public Overrides Sub ActualizaContador()
      ' For example, 25 loaded rows give "Mostrando 25 registro(s)".
      uxToolStripStatusLabelRegistros.Text = "Mostrando " & Me.myDataTable.Rows.Count & " registro(s)"
   End Sub

   Public Overrides Sub ThreadConsulta_FinBusqueda(ByVal sender As Object, ByVal e As System.EventArgs) Handles myThreadConsulta.FinBusqueda
      ' The thread's result replaces the form's table before colouring, so later ActualizaGrid and
      ' ActualizaContador calls work on the new rows.
      Me.myDataTable = myThreadConsulta.DataTable
      PintarGrid()
   End Sub

   ''' <summary>
   ''' Maps each grid row back to its DataRow. A value of 1 paints every cell with
   ''' uxLabelNoExisteGlobe's back colour, and 2 paints with uxLabelExisteGlobeDiferencias's. Any
   ''' other value leaves the row's style unchanged, so changing those labels' colours changes the
   ''' grid colours too.
   ''' </summary>
   Private Sub PintarGrid()
      Dim oRegistro As DataRow
      For Each uxrowRow As DataGridViewRow In uxgrdEntidades.Rows
         oRegistro = CogeRegistro(uxrowRow)

         Select Case CInt(oRegistro("EntidadExisteEnGlobe"))
            Case 1
               For Each uxcelCell As DataGridViewCell In uxrowRow.Cells
                  uxcelCell.Style.BackColor = uxLabelNoExisteGlobe.BackColor
               Next
            Case 2
               For Each uxcelCell As DataGridViewCell In uxrowRow.Cells
                  uxcelCell.Style.BackColor = uxLabelExisteGlobeDiferencias.BackColor
               Next
         End Select
      Next
   End Sub

   ''' <summary>
   ''' Copies this form's entity type, definition and Tag to the edit form. The edit form's title is
   ''' built from this form's text, so "Proveedores" becomes "Añadir / modificar proveedores".
   ''' </summary>
   Private Sub EstableceTipoEntidadModiForm()
      Try
         With myModiForm
            .Tipo = TipoEntidad
            .TipoDefinicion = TipoDefinicion
            .Text = "Añadir / modificar " & Me.Text.ToLower
            .Tag = Me.Tag
         End With
      Catch ex As Exception
         Recursos.Comun.ControlErrores.Log(ex, Me)
      End Try
   End Sub

   Private Sub ConfigurarModuloContactos()
      Try
         ' The module is built for the Cliente definition and keyed on IdCliente, which is the
         ' column ComprobarIdCliente checks on the selected row.
         Dim myModuloContactos As New General.ModuloContactos(Me, RecursosCF.ComunCF.Datos.TipoDefinicion.Cliente, 1, 0)

         myModuloContactos.NombreIdRegistro = "IdCliente"

         'Punto de enganche para el Contacto Realizador
         Dim rowPersonal As DataRow = Recursos.Comun.Datos.SelectRegistro("up_cf_Personal_Select", "@IdPersonal", Recursos.Declaraciones.GLOBAL_IdUsuario)
         If Not (rowPersonal Is Nothing) Then
            ' With no Personal row for the current user, or a null IdPersonalTelrivel, the
            ' realizador owner is left unset.
            If Not IsDBNull(rowPersonal.Item("IdPersonalTelrivel")) Then
               myModuloContactos.IdPropietario_Realizador = CInt(rowPersonal.Item("IdPersonalTelrivel"))
            End If
         End If

         myModuloContactos.AgregaBarraModulo()

         ' Both module buttons also run ComprobarIdCliente. It only shows a warning and does not
         ' stop any other Click handler on those buttons.
         AddHandler myModuloContactos.myBotonContactos.Click, AddressOf ComprobarIdCliente
         AddHandler myModuloContactos.myBotonNuevoContacto.Click, AddressOf ComprobarIdCliente

         ' The same commercial contacts button that Proveedor removes in Load is removed here for
         ' Persona.
         EliminaBotonBarra(uxToolStripContactos, uxToolStripButtonVerContactosComerciales)

      Catch ex As Exception
         ' Unlike the other handlers, this log call passes True and a bracketed label naming the
         ' method.
         Recursos.Comun.ControlErrores.Log(ex, Me, True, "[ConfigurarContactos]")
      End Try
   End Sub

   ''' <summary>
   ''' Used as a Click handler without parameters, which Visual Basic allows through relaxed
   ''' delegate conversion. With no selected row nothing happens. A selected row whose IdCliente is
   ''' DBNull gets a message box.
   ''' </summary>
   Private Sub ComprobarIdCliente()
      Try
         Dim rowEntidad As DataRow = CogeRegistroActual(uxgrdEntidades)

         If Not (rowEntidad Is Nothing) AndAlso IsDBNull(rowEntidad("IdCliente")) Then
            MsgBox("El registro seleccionado no tiene un cliente telrivel asociado.")
         End If
      Catch ex As Exception
         Recursos.Comun.ControlErrores.Log(ex, Me, True, "[ComprobarIdCliente]")
      End Try
   End Sub

End Class
