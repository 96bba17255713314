' Prepares a file search form built on GalvaraFormBusqueda20 and handles some of its grid and
' toolbar actions. PreInicializacion resizes the grid for touch mode, sets up viewer mode, loads
' the file-type filter and fixes the column order. EstablecerManejadoresAcciones removes unneeded
' toolbar buttons and stores each action's EventHandler in its button's Tag. PostInicializacion
' sets the action-column images, locks the owner filters and may run the first search. The
' myPropiedadesVisuales, myPropiedadesDatos and myPropiedadesVarias objects drive every choice.
' Assigning owners and downloading a file both start from the selected grid row.
Imports Recursos


Imports System.IO
Imports Recursos.Comun.ControlDocumentos
Imports Recursos.Comun

Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX

Partial Public Class Archivos2Form
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

#Region "Iconos de archivos para el modo tactil"
#End Region

#Region "Parametros extras del formulario"
#End Region


#Region "Preparación de la creación del formulario"
    ''' <summary>
    ''' Builds the starting layout. Every step is inside one Try, so an exception skips the
    ''' remaining steps and is logged instead of stopping the form from opening.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        Try
            ' Layout is suspended so the many size, font and column changes are applied together
            ' when ResumeLayout runs at the end of the Try.
            SuspendLayout()

            '----------------------------------------------------------------------------------------------
            'HACER SITUACIONES PARTICULARES DE VISUALIZACIÓN / INICIALIZACIÓN
            '----------------------------------------------------------------------------------------------

            uxgrd.RowHeadersWidth = 15
            ' My.Computer.FileSystem.CreateDirectory does not fail when the folder already exists,
            ' so the temporary files folder is simply ensured on each opening.
            My.Computer.FileSystem.CreateDirectory(Declaraciones.sCarpetaTemporalArchivos)

            'Situación 1: Modo tractil
            If Me.ModoTactil Then
                ' Touch mode doubles the row height of both grids and raises their font by one
                ' point. A 22 px row becomes 44 px. The action columns below are also doubled, so
                ' their icons stay easy to tap.
                Me.uxgrd.RowTemplate.Height = Me.uxgrd.RowTemplate.Height * 2
                Me.uxgrd.Font = New Font(Me.uxgrd.Font.FontFamily, Me.uxgrd.Font.Size + 1)
                uxgrdDetalles.RowTemplate.Height = uxgrdDetalles.RowTemplate.Height * 2
                uxgrdDetalles.Font = New Font(uxgrdDetalles.Font.FontFamily, uxgrdDetalles.Font.Size + 1)
                uxColumnIcono.Width *= 2
                uxColumnDescargar.Width *= 2
                uxColumnAbrir.Width *= 2
                uxColumnImprimir.Width *= 2
                uxColumnEnviarCorreo.Width *= 2
                uxColumnVerVersiones.Width *= 2
                uxColumnDibujoCarpeta.Width *= 2

                ' Touch mode hides the top toolbar panel, which leaves more room for the larger
                ' rows.
                Me.myToolStripContainer.TopToolStripPanelVisible = False
            End If

            'Situación 2: Modo visor
            Me.uxSplitContainerRaiz.Panel2Collapsed = True 'Todo modo visor, oculta la parte detalle
            ' The detail panel of the root splitter is always collapsed before this point. Viewer
            ' mode then clears the image group boxes, shows the checkbox column for picking rows,
            ' and opens the second split panel with a minimum of 650 px and a movable splitter.
            If myPropiedadesVisuales.ModoVisor Then
                myListGroupBoxImagenes.Clear()
                Me.uxTableLayoutPanel.RowStyles(0).Height = 380
                Me.uxgrd.Columns(uxColumnCheckBox.Name).Visible = True
                Me.uxgrd.Columns(uxColumnIdArchivo.Name).Visible = True
                Me.uxSplitContainer.Panel2Collapsed = False
                Me.uxSplitContainer.Panel2MinSize = 650
                Me.uxSplitContainer.IsSplitterFixed = False
                uxgrd.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Else
                ' Outside viewer mode the checkbox column and the second split panel are hidden.
                ' The IdArchivo column is visible in both branches.
                Me.uxgrd.Columns(uxColumnCheckBox.Name).Visible = False
                Me.uxgrd.Columns(uxColumnIdArchivo.Name).Visible = True
                Me.uxSplitContainer.Panel2Collapsed = True
            End If


            'Modo que se utiliza para obtener los archivos que estén relacionados con un propietario desconocido 
            'que se conoce por su nombre (p.ej: área conocimiento)
            If myPropiedadesDatos.CadenaNombresPropietario <> String.Empty AndAlso myPropiedadesDatos.CadenaIdsPropietario <> String.Empty Then 'Cadena de registros por los que filtrar
                'Creamos el filtro del nombre texto del propietario
                Me.uxfltNombrePropietarios.Checked = True
                ' The name filter is used only when both the names string and the ids string are
                ' non-empty. The normal owner filter is then hidden, so only the name filter is
                ' left for the user.
                Me.uxfltNombrePropietarios.Valor = myPropiedadesDatos.CadenaNombresPropietario

                'Ocultamos el filtro original
                uxfltPropietario.Visible = False
            End If


            'Situación 3: Carga de datos en control del tipo de archivoss
            Me.uxfltTipoArchivo.AutoCargarDatos = True
            ' The identity parameter must be set before CargaDatos, so the list of file types is
            ' loaded for the current global identity.
            Me.uxfltTipoArchivo.ParametrosSelect.Parametros("@IdIdentidadConAcceso").Value = Recursos.Declaraciones.GLOBAL_IdIdentidad
            Me.uxfltTipoArchivo.CargaDatos()


            'Situación 4: Cambio de Texto
            Me.Text = "Archivos de " & TextoFormularioProcedencia

            '----------------------------------------------------------------------------------------------
            'Situación particular: Agrupar por tipo de archivo X
            Dim DesplazamientosOtrasColumnas As Integer = 0
            ' Grouping needs both AgruparPorTipoArchivo and application id 2. The expand/collapse
            ' column and the folder picture column then take display positions 0 and 1, and an
            ' offset of 2 moves every other column right. For example, the checkbox column goes
            ' from 0 to 2 and VerVersiones from 1 to 3.
            If Me.AgruparPorTipoArchivo AndAlso Recursos.Declaraciones.GLOBAL_IdAplicacion = 2 Then
                Me.uxgrd.Columns(uxColumnMostrarOcultar.Name).Visible = True
                Me.uxgrd.Columns(uxColumnDibujoCarpeta.Name).Visible = True

                Me.uxgrd.Columns(uxColumnMostrarOcultar.Name).DisplayIndex = 0
                Me.uxgrd.Columns(uxColumnDibujoCarpeta.Name).DisplayIndex = 1

                DesplazamientosOtrasColumnas = 2
            Else
                Me.uxgrd.Columns(uxColumnMostrarOcultar.Name).Visible = False
                Me.uxgrd.Columns(uxColumnDibujoCarpeta.Name).Visible = False
            End If


            '----------------------------------------------------------------------------------------------
            'DEFINIR EL ORDEN DE LAS COLUMNAS
            '----------------------------------------------------------------------------------------------

            uxgrd.Columns(uxColumnCheckBox.Name).DisplayIndex = 0 + DesplazamientosOtrasColumnas 'Se pone primero ya que la columna es fijas
            ' These positions follow the listed order plus the offset. Carpeta, Tamano and
            ' RutaDestino take 19 to 21 plus the offset.
            uxgrd.Columns(uxColumnVerVersiones.Name).DisplayIndex = 1 + DesplazamientosOtrasColumnas
            uxgrd.Columns(uxColumnVersionTotal.Name).DisplayIndex = 2 + DesplazamientosOtrasColumnas
            uxgrd.Columns(uxColumnIcono.Name).DisplayIndex = 3 + DesplazamientosOtrasColumnas
            uxgrd.Columns(uxColumnAbrir.Name).DisplayIndex = 4 + DesplazamientosOtrasColumnas
            uxgrd.Columns(uxColumnDescargar.Name).DisplayIndex = 5 + DesplazamientosOtrasColumnas
            uxgrd.Columns(uxColumnImprimir.Name).DisplayIndex = 6 + DesplazamientosOtrasColumnas
            uxgrd.Columns(uxColumnEnviarCorreo.Name).DisplayIndex = 7 + DesplazamientosOtrasColumnas
            uxgrd.Columns(uxColumnArchivoTipo.Name).DisplayIndex = 8 + DesplazamientosOtrasColumnas
            uxgrd.Columns(uxColumnNombre.Name).DisplayIndex = 9 + DesplazamientosOtrasColumnas
            uxgrd.Columns(uxColumnDocumento.Name).DisplayIndex = 10 + DesplazamientosOtrasColumnas
            uxgrd.Columns(uxColumnIdArchivo.Name).DisplayIndex = 11 + DesplazamientosOtrasColumnas
            uxgrd.Columns(uxColumnUsuarioMod.Name).DisplayIndex = 12 + DesplazamientosOtrasColumnas
            uxgrd.Columns(uxColumnTipoUsuarioMod.Name).DisplayIndex = 13 + DesplazamientosOtrasColumnas
            uxgrd.Columns(uxColumnFechaCreacionArchivo.Name).DisplayIndex = 14 + DesplazamientosOtrasColumnas
            uxgrd.Columns(uxColumnFechaModificacionArchivo.Name).DisplayIndex = 15 + DesplazamientosOtrasColumnas
            uxgrd.Columns(uxColumnFechaCreacionRegistro.Name).DisplayIndex = 16 + DesplazamientosOtrasColumnas
            uxgrd.Columns(uxColumnFechaModificacionRegistro.Name).DisplayIndex = 17 + DesplazamientosOtrasColumnas
            uxgrd.Columns(uxColumnCarpeta.Name).DisplayIndex = 19 + DesplazamientosOtrasColumnas
            uxgrd.Columns(uxColumnTamano.Name).DisplayIndex = 20 + DesplazamientosOtrasColumnas
            uxgrd.Columns(uxColumnRutaDestino.Name).DisplayIndex = 21 + DesplazamientosOtrasColumnas

            'Ajuste de columnas en visibilidad y ancho
            If ModoTactil Then
                ' Documento fills the width left over after the icon, open, print, show/hide and
                ' folder columns and the row header, using the widths already doubled above.
                ' Example: grid 800, icon 60, open 60, print 60, show/hide 40, folder 40, header
                ' 15 gives 525. Download, email and versions are not subtracted because
                ' PostInicializacion hides them in touch mode.
                uxColumnDocumento.Width = uxgrd.Width - uxColumnIcono.Width - uxColumnAbrir.Width - uxColumnImprimir.Width - uxColumnMostrarOcultar.Width - uxColumnDibujoCarpeta.Width - uxgrd.RowHeadersWidth
                uxgrd.Columns(uxColumnVersionTotal.Name).Visible = False
                uxgrd.Columns(uxColumnArchivoTipo.Name).Visible = False
                uxgrd.Columns(uxColumnNombre.Name).Visible = False
                Me.uxgrd.Columns(uxColumnUsuarioMod.Name).Visible = False
                Me.uxgrd.Columns(uxColumnTipoUsuarioMod.Name).Visible = False
                Me.uxgrd.Columns(uxColumnFechaCreacionArchivo.Name).Visible = False
                Me.uxgrd.Columns(uxColumnFechaModificacionArchivo.Name).Visible = False
                Me.uxgrd.Columns(uxColumnFechaCreacionRegistro.Name).Visible = False
                Me.uxgrd.Columns(uxColumnFechaModificacionRegistro.Name).Visible = False
                uxgrd.Columns(uxColumnIdArchivo.Name).Visible = False
                uxgrd.Columns(uxColumnCarpeta.Name).Visible = False
                uxgrd.Columns(uxColumnTamano.Name).Visible = False
                uxgrd.Columns(uxColumnRutaDestino.Name).Visible = False
            End If

            ' ResumeLayout is reached only when no step above threw an exception.
            Me.ResumeLayout()

        Catch ex As Exception
            ' The error is logged with this form and not rethrown.
            Log(ex, Me)
        End Try
    End Sub
#End Region

#Region " Establecer manjeadores de acciones "
    ''' <summary>
    ''' Buttons whose Ocultar flags are set are removed from their strips. Each remaining action
    ''' gets its handler as an EventHandler stored in the button's Tag, and the base implementation
    ''' runs only after all Tags are assigned.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()

        'Eliminamos botones que no procedan
        If myPropiedadesVisuales.OcultarBotonNuevo Then
            EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonNuevo)
        End If
        If myPropiedadesVisuales.OcultarBotonModificar Then
            EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonModificar)
        End If
        If myPropiedadesVisuales.OcultarBotonEliminar Then
            EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonEliminar)
        End If
        ' A True value of OcultarBotonAsignarDesasignarArchivosVisible keeps both buttons visible
        ' and gives them handlers. A False value hides them and removes them from
        ' uxToolStripOtros.
        Me.uxToolStripButtonAsignarArchivos.Visible = myPropiedadesVisuales.OcultarBotonAsignarDesasignarArchivosVisible
        Me.uxToolStripButtonDeasignarArchivos.Visible = myPropiedadesVisuales.OcultarBotonAsignarDesasignarArchivosVisible
        If Not myPropiedadesVisuales.OcultarBotonAsignarDesasignarArchivosVisible Then
            EliminaBotonBarra(Me.uxToolStripOtros, Me.uxToolStripButtonDeasignarArchivos)
            EliminaBotonBarra(Me.uxToolStripOtros, Me.uxToolStripButtonAsignarArchivos)
        Else
            Me.uxToolStripButtonAsignarArchivos.Tag = New System.EventHandler(AddressOf Me.AsignarArchivo)
            Me.uxToolStripButtonDeasignarArchivos.Tag = New System.EventHandler(AddressOf Me.DesasignarArchivo)
        End If
        ' The owner button follows the same rule, using OcultarBotonAsignarPropietariosVisible.
        Me.uxToolStripButtonAsignarPropietario.Visible = myPropiedadesVisuales.OcultarBotonAsignarPropietariosVisible
        If Not myPropiedadesVisuales.OcultarBotonAsignarPropietariosVisible Then
            EliminaBotonBarra(Me.uxToolStripOtros, Me.uxToolStripButtonAsignarPropietario)
        Else
            Me.uxToolStripButtonAsignarPropietario.Tag = New System.EventHandler(AddressOf Me.AsignarPropietario)
        End If

        'myToolStrip
        Me.uxToolStripButtonNuevo.Tag = New System.EventHandler(AddressOf Me.Nuevo)
        ' These Tags are set whether or not the Nuevo, Modificar or Eliminar buttons were removed
        ' above.
        Me.uxToolStripButtonVer.Tag = New System.EventHandler(AddressOf Me.Ver)
        Me.uxToolStripButtonModificar.Tag = New System.EventHandler(AddressOf Me.Modificar)
        Me.uxToolStripButtonEliminar.Tag = New System.EventHandler(AddressOf Me.Eliminar)
        Me.uxToolStripButtonSalir.Tag = New System.EventHandler(AddressOf Me.Salir)
        Me.uxToolStripButtonFiltrar.Tag = New System.EventHandler(AddressOf Me.Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New System.EventHandler(AddressOf Me.Buscar)


        'myPersonalizadoToolStrip
        Me.uxToolStripButtonEnviarCorreo.Tag = New System.EventHandler(AddressOf Me.EnviarCorreo)
        Me.uxToolStripButtonCopiarPropietario.Tag = New System.EventHandler(AddressOf Me.CopiarArchivoPropietario)
        ' Duplicate, download and PDF merge reuse their click routines as Tag handlers.
        Me.uxToolStripButtonDuplicar.Tag = New System.EventHandler(AddressOf Me.DuplicarToolStripMenuItem_Click)
        Me.uxToolStripButtonFirmarArchivo.Tag = New System.EventHandler(AddressOf Me.FirmarArchivo)
        Me.uxToolStripButtonCambiarModo.Tag = New System.EventHandler(AddressOf Me.CambiarModo)
        Me.uxToolStripButtonDescargar.Tag = New System.EventHandler(AddressOf Me.uxToolStripButtonDescargar_Click)
        Me.uxToolStripButtonCombinarPdf.Tag = New System.EventHandler(AddressOf Me.uxToolStripButtonCombinarPdf_Click)
        Me.uxToolStripButtonImprimirVarios.Tag = New System.EventHandler(AddressOf Me.ImprimirVariosArchivos)

        ' Versions and subversions have separate handlers depending on whether a file is supplied
        ' with them.
        Me.uxToolStripButtonNuevaVersionConArchivo.Tag = New System.EventHandler(AddressOf Me.NuevaVersionConArchivo)
        Me.uxToolStripButtonNuevaSubversionConArchivo.Tag = New System.EventHandler(AddressOf Me.NuevaSubversionConArchivo)

        Me.uxToolStripButtonNuevaVersionSinArchivo.Tag = New System.EventHandler(AddressOf Me.NuevaVersionSinArchivo)
        Me.uxToolStripButtonNuevaSubversionSinArchivo.Tag = New System.EventHandler(AddressOf Me.NuevaSubversionSinArchivo)

        ' Runs last, after every Tag handler set here is in place.
        MyBase.EstablecerManejadoresAcciones()
    End Sub
#End Region

#Region "Implementación de funciones abstractas"


    ''' <summary>
    ''' Finishes setup after the layout is built: it sets the icons, locks the owner filters from
    ''' the data properties and may run the first search before the base PostInicializacion.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Try

            'Situación 5: Cambiar imágenes por las de modo tactil

            Dim MostrarIconosTexto As Boolean = False

            ' Touch mode uses the full-size resource images. Because MostrarIconosTexto is False,
            ' it hides the download, email (in both grids) and versions columns.
            If ModoTactil Then
                uxColumnDescargar.Image = Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("GuardarComo")
                uxColumnAbrir.Image = Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Abrir")
                uxColumnImprimir.Image = Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Imprimir")
                uxColumnEnviarCorreo.Image = Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Correo")
                uxColumnVerVersiones.Image = Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Lupa")

                Me.uxColumnDescargar.Visible = MostrarIconosTexto
                Me.uxColumnEnviarCorreo.Visible = MostrarIconosTexto
                Me.uxColumnEnviarCorreo2.Visible = MostrarIconosTexto
                Me.uxColumnVerVersiones.Visible = MostrarIconosTexto
            Else
                ' Outside touch mode both grids use the resources with the 16 suffix, and the
                ' second set of columns in the detail grid gets the same images.
                uxColumnDescargar.Image = Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("GuardarComo16")
                uxColumnAbrir.Image = Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Abrir16")
                uxColumnImprimir.Image = Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Imprimir16")
                uxColumnEnviarCorreo.Image = Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Correo16")
                uxColumnVerVersiones.Image = Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Lupa16")

                uxColumnDescargar2.Image = Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("GuardarComo16")
                uxColumnAbrir2.Image = Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Abrir16")
                uxColumnImprimir2.Image = Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Imprimir16")
                uxColumnEnviarCorreo2.Image = Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Correo16")
            End If

            ' The folder picture column starts with the "blank" resource image in both modes.
            uxColumnDibujoCarpeta.Image = Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("blanco")

            'Establecer propiedades del
            If Not myPropiedadesVarias.MostrarArchivosNoAsignadosPropietario AndAlso myPropiedadesDatos.IdTipoPropietario <> 0 Then
                ' When unassigned files are not being shown and an owner type is given, the type
                ' filter is checked, set to that type and disabled, so the user cannot widen the
                ' search.
                uxfltTipoPropietario.Checked = True
                Comun.ControlUX.PonerValor(myPropiedadesDatos.IdTipoPropietario, uxfltTipoPropietario.ComboBox)
                uxfltTipoPropietario.Enabled = False
            End If

            ' The owner filter is locked the same way, but it needs both a non-zero id and a
            ' non-empty name. Its text shows the name and its Valor holds the id.
            If Not myPropiedadesVarias.MostrarArchivosNoAsignadosPropietario AndAlso myPropiedadesDatos.IdPropietario <> 0 AndAlso myPropiedadesDatos.NombrePropietario <> String.Empty Then
                uxfltPropietario.Checked = True
                uxfltPropietario.TextBox.Text = myPropiedadesDatos.NombrePropietario
                uxfltPropietario.Valor = myPropiedadesDatos.IdPropietario
                uxfltPropietario.Enabled = False
            End If

            ' AndAlso binds tighter than OrElse, so CargarDatosAlIniciar alone always triggers a
            ' search. Otherwise type, id and name must all be set and unassigned files must not be
            ' shown. Example: False, type 5, id 12, name "X", not showing unassigned gives a
            ' search.
            If myPropiedadesVisuales.CargarDatosAlIniciar OrElse (myPropiedadesDatos.IdTipoPropietario <> 0 AndAlso myPropiedadesDatos.IdPropietario <> 0 AndAlso myPropiedadesDatos.NombrePropietario <> String.Empty) _
                AndAlso Not myPropiedadesVarias.MostrarArchivosNoAsignadosPropietario Then
                Me.Busqueda()
            End If


            If myPropiedadesVarias.HabilitarReconocerTextoArchivo Then
                ' The detail grid is cleared on focus loss only when text recognition of files is
                ' enabled.
                AddHandler uxgrdDetalles.LostFocus, AddressOf LimpiaGridDetallesSiPierdeElFoco
            End If

            ' The base runs after the filters are set and after any first search.
            MyBase.PostInicializacion()

            ' When the form is docked into a control, its parent form is kept. If a create-file
            ' option button exists, the drag-and-drop explanation panel is hidden.
            If MyBase.AcopladoAControl Then
                Me.myFormularioPadre = Me.ParentForm
                If Me.OptionButtonCrearArchivo IsNot Nothing Then
                    uxPanelExplicacionDragDrop.Visible = False
                End If
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
#End Region

#Region "Implementación de funciones ya implementadas"


    ''' <summary>
    ''' After the form is shown, hidden filters are handled by calling Filtrar with no sender, with
    ''' the dimming effect turned off first. The drag-and-drop panel then takes the application's
    ''' top toolbar colour.
    ''' </summary>
    Private Sub Me_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try

            If myPropiedadesVisuales.OcultarFiltros And uxgbxFiltros.Visible Then
                Me.RealizarEfectoAtenuacion = False
                Filtrar(Nothing, Nothing)
            End If

            'Cambiar el color de fondo
            uxPanelExplicacionDragDrop.BackColor = EstiloPersonalizadoAplicacion.ColorFondoTopToolStripPanel

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Asignar archivos/propietario"
    ''' <summary>
    ''' Opens the assignment form for the selected file as a non-modal MDI child of the main form.
    ''' It needs a current row with a non-null IdArchivo. If the owner type filter was locked in
    ''' PostInicializacion, its value is passed into the new form's type combo.
    ''' </summary>
    Private Sub AsignarPropietario(sender As System.Object, e As System.EventArgs)
        Dim fm As New ArchivosAsignaModiForm

        Try
            Dim sRow As DataRow = ControlUX.CogeRegistroActual(uxgrd)

            If sRow Is Nothing OrElse Datos.IsNullOrNothing(sRow("IdArchivo")) Then
                MsgBox("Seleccione un registro válido.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If

            fm.Id = sRow("IdArchivo")
            fm.Text = "Asignar registros al archivo: " & "'" & sRow("Nombre").ToString & "'"
            If Not uxfltTipoPropietario.Enabled Then
                fm.uxcmbTipoPropietario.Valor = uxfltTipoPropietario.Valor
            End If
            fm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            fm.Show()

            ' The handler is attached after Show. The form is non-modal, so it cannot close before
            ' the handler exists, and closing it reruns the search.
            AddHandler fm.FormClosed, AddressOf CerradoFormularioAsignar

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid so the assignments made in the closed form appear.
    ''' </summary>
    Private Sub CerradoFormularioAsignar(sender As System.Object, e As System.EventArgs)
        Me.Busqueda()
    End Sub


#End Region

    ''' <summary>
    ''' The sender must be a DataGridView. Its name decides whether the row comes from the main grid
    ''' or the detail grid. Any other sender fails the cast, and the exception is logged.
    ''' </summary>
    Private Sub DescargarArchivo(sender As System.Object, e As System.EventArgs)
        Try
            Dim sRow As DataRow
            If CType(sender, DataGridView).Name = uxgrd.Name Then
                sRow = ControlUX.CogeRegistroActual(uxgrd)
            Else
                sRow = ControlUX.CogeRegistroActual(uxgrdDetalles)
            End If

            If sRow Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If

            ' A row with no id exits without a message, unlike the empty-selection case above.
            If sRow(Me.NombreIdRegistro) Is DBNull.Value Then Exit Sub

            ' ModoTrabajo 3 marks work folders, which the message says cannot be downloaded.
            If CInt(sRow("ModoTrabajo")) = 3 Then
                MsgBox("Las carpetas de trabajo no se pueden descargar.", MsgBoxStyle.Information)
                Exit Sub
            End If


            ' A missing or empty Documento means there is no file to download yet.
            If CStr(Datos.IsNullOrNothing(sRow("Documento"), "")) = "" Then
                MsgBox("Este registro no tiene todavía ningún archivo asignado.", MsgBoxStyle.Information, "Descargar")
                Exit Sub
            End If

            ' The save dialog suggests the stored document name as the file name.
            uxSaveFileDialog.FileName = CStr(Datos.IsNullOrNothing(sRow("Documento"), String.Empty))

            If uxSaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Only a confirmed dialog downloads the file. BajarArchivo receives the row's
                ' IdArchivo and the chosen path, and cancelling just returns.
                BajarArchivo(CInt(sRow("IdArchivo")), uxSaveFileDialog.FileName, True, True)
            Else
                Exit Sub
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub


End Class
