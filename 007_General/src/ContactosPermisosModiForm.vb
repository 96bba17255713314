''' <summary>
''' Edits one contact-permission record: which owner performs it, and whether its permissions apply
''' in general (four combo values) or per associate type (rows in a grid). PostInicializacion fixes
''' a preset owner on new records and loads the per-type rows for Me.Id into myDataTableAsociado. It
''' also chooses the mode and locks it once a main row exists. The owner-type combo handler
''' configures the owner finder and records the search form that ClickBoton later opens through
''' reflection. The line buttons and grid clicks edit only myDataTableAsociado. ValidarDatos and
''' GuardarDatos cover the main record, and GuardarOtrosDatos writes the per-type permissions using
''' Me.Id.
''' </summary>
Public Class ContactosPermisosModiForm

#Region "Declaraciones"

    ''' <summary>
    ''' Holds either "Assembly.FormName" or a bare form name, taken from the owner type's Formulario
    ''' column; empty means the finder's button opens nothing.
    ''' </summary>
    Dim sFormulario_Realizador As String
    ''' <summary>
    ''' Per-associate-type permission rows for Me.Id; bound to uxgrd, edited by the line buttons,
    ''' and in general mode its first row holds the four general values.
    ''' </summary>
    Dim myDataTableAsociado As DataTable
    ''' <summary>
    ''' Preset owner type; above zero on a new record (Id = 0) it fixes and locks the type combo.
    ''' </summary>
    Dim _IdTipoPropietario_Realizador As Integer
    Dim _IdPropietario_Realizador As Integer

    ''' <summary>
    ''' Tells GuardarDatosLinea whether to build a new row or overwrite the grid's current row.
    ''' </summary>
    Private Enum iTipoGuardado
        Añadir
        Modificar
    End Enum

#End Region

#Region "Propiedades"

    ''' <summary>
    ''' Read in PostInicializacion: a value above zero on a new record selects this owner type and
    ''' disables the combo.
    ''' </summary>
    Public Property IdTipoPropietario_Realizador() As Integer
        Get
            Return _IdTipoPropietario_Realizador
        End Get
        Set(ByVal value As Integer)
            _IdTipoPropietario_Realizador = value
        End Set
    End Property

    ''' <summary>
    ''' Used twice: the combo handler filters and loads the finder's data by it, and
    ''' PostInicializacion then looks up its display text in that data.
    ''' </summary>
    Public Property IdPropietario_Realizador() As Integer
        Get
            Return _IdPropietario_Realizador
        End Get
        Set(ByVal value As Integer)
            _IdPropietario_Realizador = value
        End Set
    End Property

#End Region

#Region "Procedimientos Generales"

    ''' <summary>
    ''' Order here matters: owner preset first, then the per-type rows, then the mode choice that
    ''' decides whether the grid is loaded or the general combos are filled.
    ''' </summary>
    Public Overrides Sub PostInicializacion()

        Try

            'Solo se puede editar el Propietario Realizador en nuevos registros.
            If Me.Id = 0 AndAlso Me.IdTipoPropietario_Realizador > 0 Then
                ' The selection is cleared before Valor is assigned, so assigning the preset type
                ' is a change from no selection at all.
                Me.uxcmbTipoPropietario_Realizador.ComboBox.SelectedIndex = -1
                Me.uxcmbTipoPropietario_Realizador.Valor = Me.IdTipoPropietario_Realizador
                ' The owner type can only be chosen freely on records created without a preset
                ' type.
                Me.uxcmbTipoPropietario_Realizador.Enabled = False

                ' The finder's DataTable is only there if data was loaded for it, which the combo
                ' handler does only when IdPropietario_Realizador is above zero.
                If Me.IdPropietario_Realizador > 0 AndAlso (Not Me.uxfndPropietario_Realizador.DataTable Is Nothing) Then
                    Dim myEnlaceRow As DataRow

                    Me.uxfndPropietario_Realizador.Valor = Me.IdPropietario_Realizador

                    If Not uxfndPropietario_Realizador.DataTable Is Nothing Then
                        ' Finds the row whose MiembroValor column equals the preset id; its
                        ' MiembroMostrar column gives the text shown. If no row matches, Valor
                        ' stays set but the text box is left as it was.
                        myEnlaceRow = Recursos.Comun.Datos.CompruebaValorRegistro(uxfndPropietario_Realizador.DataTable, Me.uxfndPropietario_Realizador.MiembroValor, Me.IdPropietario_Realizador)

                        If Not myEnlaceRow Is Nothing Then
                            Me.uxfndPropietario_Realizador.TextoTextBox = myEnlaceRow.Item(Me.uxfndPropietario_Realizador.MiembroMostrar)
                        End If

                    End If

                    ' With both the type and the owner preset, neither can be changed on this
                    ' form.
                    Me.uxfndPropietario_Realizador.Enabled = False

                End If

            End If

            'Cargamos los permisos por asociado.
            Me.myDataTableAsociado = Recursos.Comun.Datos.Select("up_ContactosPermisosTipos_Select", "@IdContactoPermiso", Me.Id)

            'Miramos si se debe cargar el acceso general.
            If Me.myDataTable.Rows.Count > 0 Then
                ' IdTipoAcceso of the main record: 0 is general, 1 is per associate, matching the
                ' values GuardarDatos sends. A null is read as 0.
                Dim iAccesoGeneral As Integer = Recursos.Comun.Datos.IsNullOrNothing(Me.myDataTable.Rows(0).Item("IdTipoAcceso"), 0)

                ' General mode stores its four values as the first per-type row, so the combos are
                ' filled only if such a row exists. With 0 and no rows, neither option is checked
                ' here.
                If iAccesoGeneral = 0 AndAlso Me.myDataTableAsociado.Rows.Count > 0 Then
                    Dim myRow As DataRow
                    Me.uxoptGeneral.Checked = True

                    myRow = Me.myDataTableAsociado.Rows(0)

                    ' Null columns default to 1, e.g. a DBNull AccesoContacto sets the combo's
                    ' Valor to 1.
                    Me.uxcmbAccesoContacto.Valor = CInt(Recursos.Comun.Datos.IsNullOrNothing(myRow.Item("AccesoContacto"), 1))
                    Me.uxcmbDerivarContacto.Valor = CInt(Recursos.Comun.Datos.IsNullOrNothing(myRow.Item("DerivarContacto"), 1))
                    Me.uxcmbAccesoFicha.Valor = CInt(Recursos.Comun.Datos.IsNullOrNothing(myRow.Item("AccesoFicha"), 1))
                    Me.uxcmbAltaContacto.Valor = CInt(Recursos.Comun.Datos.IsNullOrNothing(myRow.Item("AltaContacto"), 1))

                    myRow = Nothing
                ElseIf iAccesoGeneral = 1 Then
                    ' Per-associate mode shows every loaded row in the grid for line editing.
                    Me.uxoptAsociado.Checked = True
                    Recursos.Comun.ControlUX.CargaGrid(Me.myDataTableAsociado, Me.uxgrd)
                End If

                ' Once the main record has a row, the access mode is fixed and both options are
                ' disabled.
                Me.uxoptGeneral.Enabled = False
                Me.uxoptAsociado.Enabled = False

            Else
                ' No main row: the grid gets whatever rows came back, and both options stay
                ' enabled so the user can pick a mode.
                Recursos.Comun.ControlUX.CargaGrid(Me.myDataTableAsociado, Me.uxgrd)
            End If

        Catch ex As Exception
            ' Like every handler here, failures are logged through ControlErrores.Log and not
            ' rethrown, so the form stays open.
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[PostInicializacion]")
        End Try

    End Sub

    ''' <summary>
    ''' Reconfigures the owner finder from the up_ContactosTiposPropietarios_Select row of the
    ''' chosen type.
    ''' </summary>
    Private Sub uxcmbTipoPropietarioRealizador_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoPropietario_Realizador.SelectedValueChanged

        Try
            ' The owner chosen for a previous type is dropped first, so ValidarDatos fails until a
            ' new owner is picked.
            Me.uxfndPropietario_Realizador.TextoTextBox = ""
            Me.uxfndPropietario_Realizador.Valor = 0

            Dim myRowTipoRealizador As DataRow

            myRowTipoRealizador = Recursos.Comun.Datos.SelectRegistro("up_ContactosTiposPropietarios_Select", "@IdTipoPropietario", Me.uxcmbTipoPropietario_Realizador.Valor)

            ' No row for the selected value (for example, a cleared selection) leaves the finder
            ' without a select procedure and with no search form.
            If Not myRowTipoRealizador Is Nothing Then
                Me.uxfndPropietario_Realizador.Texto = myRowTipoRealizador("Nombre")
                ' ParametroBuscar names the filter parameter, RegistroId the key column,
                ' RegistroMostrar the display column and ProcedimientoSelect the query; nulls
                ' become empty strings.
                Me.uxfndPropietario_Realizador.NombreParametroFiltrado = Recursos.Comun.Datos.IsNullOrNothing(myRowTipoRealizador("ParametroBuscar"), "")
                Me.uxfndPropietario_Realizador.MiembroValor = Recursos.Comun.Datos.IsNullOrNothing(myRowTipoRealizador("RegistroId"), "")
                Me.uxfndPropietario_Realizador.MiembroMostrar = Recursos.Comun.Datos.IsNullOrNothing(myRowTipoRealizador("RegistroMostrar"), "")
                Me.uxfndPropietario_Realizador.ProcSelect = Recursos.Comun.Datos.IsNullOrNothing(myRowTipoRealizador("ProcedimientoSelect"), "")

                ' With a preset owner, the select is filtered by that id, using the RegistroId
                ' column name as the parameter name. Loading the data here is what gives
                ' PostInicializacion a DataTable to search.
                If Me.IdPropietario_Realizador > 0 Then
                    Me.uxfndPropietario_Realizador.ParametrosSelect.Parametros.Clear()
                    Me.uxfndPropietario_Realizador.ParametrosSelect.Parametros.Add(myRowTipoRealizador("RegistroId"), Me.IdPropietario_Realizador)
                    Me.uxfndPropietario_Realizador.CargaDatos()
                End If

                ' Kept for uxfndPropietarioRealizador_ClickBoton, which opens this form to pick an
                ' owner.
                Me.sFormulario_Realizador = Recursos.Comun.Datos.IsNullOrNothing(myRowTipoRealizador("Formulario"), "")
            Else
                Me.uxfndPropietario_Realizador.ProcSelect = String.Empty
                Me.sFormulario_Realizador = String.Empty
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxcmbTipoPropietarioRealizador_SelectedValueChanged]")
        End Try

    End Sub

    ''' <summary>
    ''' Opens the owner type's search form in selection mode and copies the chosen name and id into
    ''' the finder.
    ''' </summary>
    Private Sub uxfndPropietarioRealizador_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPropietario_Realizador.ClickBoton

        Try

            If Not String.IsNullOrEmpty(Me.sFormulario_Realizador) Then
                Dim i As Integer
                Dim oAssemblyForm As System.Reflection.Assembly
                Dim oObjetoInvocacion As Object = Nothing
                Dim oTipoInvocacion As Type = Nothing
                Dim sFormulario As String
                Dim GalvaraFormBusqueda As Recursos.Comun.ControlUX.GalvaraFormBusqueda
                Dim GalvaraFormBusqueda20 As Recursos.Comun.ControlUX.GalvaraFormBusqueda20

                ' InStrRev gives the 1-based position of the last dot. For
                ' "Modulo.Clientes.BuscaForm", i = 16, so the assembly is "Modulo.Clientes" (first
                ' 15 characters) and the form is "BuscaForm" (the last 25 - 16 = 9).
                i = InStrRev(Me.sFormulario_Realizador, ".")

                If i > 0 Then
                    Dim sAssembly As String = Mid(Me.sFormulario_Realizador, 1, i - 1)
                    sFormulario = Mid(Me.sFormulario_Realizador, i + 1, Me.sFormulario_Realizador.Length - i)
                    oAssemblyForm = System.Reflection.Assembly.Load(sAssembly)
                Else
                    sFormulario = Me.sFormulario_Realizador
                    ' A name without a dot is looked up in the entry assembly.
                    oAssemblyForm = System.Reflection.Assembly.GetEntryAssembly
                End If

                ' The created form instance comes back through oObjetoInvocacion; the two TryCast
                ' calls below read it.
                Recursos.Comun.WindowsAPI.CogerObjetosParaInvocacion(oAssemblyForm, oObjetoInvocacion, oTipoInvocacion, sFormulario, Nothing)
                ' GalvaraFormBusqueda20 is tried first. If the object is neither type, the Else
                ' branch raises a NullReferenceException, which the Catch logs.
                GalvaraFormBusqueda20 = TryCast(oObjetoInvocacion, Recursos.Comun.ControlUX.GalvaraFormBusqueda20)
                GalvaraFormBusqueda = TryCast(oObjetoInvocacion, Recursos.Comun.ControlUX.GalvaraFormBusqueda)

                If Not GalvaraFormBusqueda20 Is Nothing Then
                    ' ModoSeleccion is set before ShowDialog; after the modal dialog closes, the
                    ' selected name and id are read from it.
                    GalvaraFormBusqueda20.ModoSeleccion = True
                    GalvaraFormBusqueda20.ShowDialog()

                    Me.uxfndPropietario_Realizador.TextoTextBox = GalvaraFormBusqueda20.NombreRegistroSeleccionado
                    Me.uxfndPropietario_Realizador.Valor = GalvaraFormBusqueda20.IdRegistroSeleccionado
                    ' A form shown with ShowDialog is not disposed when it closes, so it is
                    ' disposed here once its results are read.
                    GalvaraFormBusqueda20.Dispose()
                Else
                    GalvaraFormBusqueda.ModoSeleccion = True
                    GalvaraFormBusqueda.ShowDialog()

                    Me.uxfndPropietario_Realizador.TextoTextBox = GalvaraFormBusqueda.NombreRegistroSeleccionado
                    Me.uxfndPropietario_Realizador.Valor = GalvaraFormBusqueda.IdRegistroSeleccionado
                    GalvaraFormBusqueda.Dispose()
                End If

            End If


        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxfndPropietarioRealizador_ClickBoton]")
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the finder with whatever ProcSelect and parameters the combo handler last set.
    ''' </summary>
    Private Sub uxfndPropietario_Realizador_DatosNecesitados(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPropietario_Realizador.DatosNecesitados

        Try
            Me.uxfndPropietario_Realizador.CargaDatos()

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxfndPropietario_Realizador_DatosNecesitados]")
        End Try

    End Sub

    ''' <summary>
    ''' Both the owner type and the owner are required. Every failing field gets its own error
    ''' marker, not just the first.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean

        Try
            Dim bRes As Boolean = True

            Me.uxErrorProvider.Clear()

            If Me.uxcmbTipoPropietario_Realizador.ComboBox.SelectedIndex = -1 Then
                Me.uxErrorProvider.SetError(Me.uxcmbTipoPropietario_Realizador, "Debe seleccionar el tipo de propietario realizador.")
                bRes = False
            End If

            ' Valor 0 means no owner; the combo handler resets it to 0 on every type change.
            If Me.uxfndPropietario_Realizador.Valor = 0 Then
                Me.uxErrorProvider.SetError(Me.uxfndPropietario_Realizador, "Debe seleccionar el propietario realizador.")
                bRes = False
            End If


            ' A summary error is put on the save button, and it is cleared when validation passes.
            If Not bRes Then
                Me.uxErrorProvider.SetError(Me.uxbtnGuardar, "Por favor, compruebe todos los datos introducidos.")
            Else
                Me.uxErrorProvider.SetError(Me.uxbtnGuardar, String.Empty)
            End If

            Return bRes

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[ValidarDatos]")
            Return False
        End Try

    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)

        Try

            'Acceso General o por Asociado.
            If Me.uxoptGeneral.Checked Then
                enlaces.ParametrosExtra.Add("@IdTipoAcceso", 0)
            ElseIf Me.uxoptAsociado.Checked Then
                enlaces.ParametrosExtra.Add("@IdTipoAcceso", 1)
            End If

            ' The text shown in the finder is saved, not its Valor.
            enlaces.ParametrosExtra.Add("@DatoPropietario", Me.uxfndPropietario_Realizador.TextBox.Text)

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[GuardarDatos]")
        End Try

    End Sub

    ''' <summary>
    ''' Per-associate mode saves the whole grid table; general mode writes the four combo values as
    ''' a single per-type row.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()

        Try
            'Permisos por Asociado.
            If Me.uxoptAsociado.Checked Then
                ' GestorEnlaces maps the columns of myDataTableAsociado to the parameters of the
                ' three procedures; Actualiza then runs them for the table's rows.
                Dim enlaces01 = New Recursos.Comun.Datos.GestorEnlaces(Me.myDataTableAsociado)

                enlaces01.ProcedimientoInsert = "up_ContactosPermisosTipos_Insert"
                enlaces01.ProcedimientoUpdate = "up_ContactosPermisosTipos_Update"
                enlaces01.ProcedimientoDelete = "up_ContactosPermisosTipos_Delete"

                ' IdContactoPermisoTipo is the only column added with the True flag; it is the
                ' same key the general branch reads from row 0.
                enlaces01.Add("IdContactoPermisoTipo", "@IdContactoPermisoTipo", True)
                ' Every row is tied to the main record through Me.Id.
                enlaces01.ParametrosExtra.Add("@IdContactoPermiso", Me.Id)

                enlaces01.Add("IdTipoPropietarioAsociado", "@IdTipoPropietarioAsociado")
                enlaces01.Add("AccesoContacto", "@AccesoContacto")
                enlaces01.Add("DerivarContacto", "@DerivarContacto")
                enlaces01.Add("AccesoFicha", "@AccesoFicha")
                enlaces01.Add("AltaContacto", "@AltaContacto")

                enlaces01.Actualiza()
                enlaces01 = Nothing

                'Permisos Generales.
            ElseIf Me.uxoptGeneral.Checked Then
                ' General mode keeps its values in one per-type row, as PostInicializacion expects
                ' when it reads row 0.
                Dim parametros As Recursos.Comun.Datos.GestorParametros = New Recursos.Comun.Datos.GestorParametros

                'Cargamos los parámetros comunes.
                parametros.Add("@IdContactoPermiso", Me.Id)
                parametros.Add("@AccesoContacto", Me.uxcmbAccesoContacto.Valor)
                parametros.Add("@DerivarContacto", Me.uxcmbDerivarContacto.Valor)
                parametros.Add("@AccesoFicha", Me.uxcmbAccesoFicha.Valor)
                parametros.Add("@AltaContacto", Me.uxcmbAltaContacto.Valor)

                ' The first loaded row is updated in place; with no rows, a new one is inserted
                ' with key 0.
                If Me.myDataTableAsociado.Rows.Count > 0 Then
                    parametros.Add("@IdContactoPermisoTipo", Me.myDataTableAsociado.Rows(0).Item("IdContactoPermisoTipo"))
                    Recursos.Comun.Datos.Execute("up_ContactosPermisosTipos_Update", parametros)
                Else
                    parametros.Add("@IdContactoPermisoTipo", 0)
                    Recursos.Comun.Datos.Execute("up_ContactosPermisosTipos_Insert", parametros)
                End If

            End If


        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[GuardarOtrosDatos]")
        End Try

    End Sub

    ''' <summary>
    ''' Enables the general combos and disables the whole line editor and grid. Only the newly
    ''' checked option acts; the other option's handler has its own branch.
    ''' </summary>
    Private Sub uxoptGeneral_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxoptGeneral.CheckedChanged

        Try
            If Me.uxoptGeneral.Checked Then
                Me.uxcmbAccesoContacto.Enabled = True
                Me.uxcmbDerivarContacto.Enabled = True
                Me.uxcmbAccesoFicha.Enabled = True
                Me.uxcmbAltaContacto.Enabled = True

                Me.uxcmbTipoAsociado.Enabled = False
                Me.uxcmbAsociadoAccesoContactos.Enabled = False
                Me.uxcmbAsociadoDerivarContacto.Enabled = False
                Me.uxcmbAsociadoAccesoFichas.Enabled = False
                Me.uxcmbAsociadoAltaContacto.Enabled = False
                Me.uxbtnAñadir.Enabled = False
                Me.uxbtnModificar.Enabled = False
                Me.uxbtnEliminar.Enabled = False
                Me.uxgrd.Enabled = False
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxoptGeneral_CheckedChanged]")
        End Try

    End Sub

    ''' <summary>
    ''' The reverse of uxoptGeneral_CheckedChanged: the line editor and grid are enabled and the
    ''' general combos disabled.
    ''' </summary>
    Private Sub uxoptAsociado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxoptAsociado.CheckedChanged

        Try
            If Me.uxoptAsociado.Checked Then
                Me.uxcmbAccesoContacto.Enabled = False
                Me.uxcmbDerivarContacto.Enabled = False
                Me.uxcmbAccesoFicha.Enabled = False
                Me.uxcmbAltaContacto.Enabled = False

                Me.uxcmbTipoAsociado.Enabled = True
                Me.uxcmbAsociadoAccesoContactos.Enabled = True
                Me.uxcmbAsociadoDerivarContacto.Enabled = True
                Me.uxcmbAsociadoAccesoFichas.Enabled = True
                Me.uxcmbAsociadoAltaContacto.Enabled = True
                Me.uxbtnAñadir.Enabled = True
                Me.uxbtnModificar.Enabled = True
                Me.uxbtnEliminar.Enabled = True
                Me.uxgrd.Enabled = True
            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxoptAsociado_CheckedChanged]")
        End Try

    End Sub

    ''' <summary>
    ''' Adds a new row built from the line editor, once every line combo has a selection.
    ''' </summary>
    Private Sub uxbtnAñadir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnAñadir.Click

        Try

            If Not Me.ValidacionLinea Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Me.GuardarDatosLinea(iTipoGuardado.Añadir)
            Me.BorrarLinea()

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxbtnAñadir_Click]")
        End Try

    End Sub

    ''' <summary>
    ''' Overwrites the grid's current row, usually the one loaded by Grid_CellClick, with the line
    ''' editor's values.
    ''' </summary>
    Private Sub uxbtnModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnModificar.Click

        Try

            If Not Me.ValidacionLinea Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            Me.GuardarDatosLinea(iTipoGuardado.Modificar)
            Me.BorrarLinea()

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxbtnModificar_Click]")
        End Try

    End Sub

    ''' <summary>
    ''' Removes the grid's current row after a Yes/No confirmation. Nothing here calls the database;
    ''' the table is saved in GuardarOtrosDatos.
    ''' </summary>
    Private Sub uxbtnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnEliminar.Click

        Try
            Dim rowEliminar As DataRow

            rowEliminar = Recursos.Comun.ControlUX.CogeRegistroActual(Me.uxgrd)

            If rowEliminar Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
            Else

                If MsgBox("¿Confirma la eliminación del registro seleccionado?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Confirmación") = MsgBoxResult.Yes Then
                    Recursos.Comun.ControlUX.EliminarRegistro(Me.uxgrd)
                End If

            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[uxbtnEliminar_Click]")
        End Try

    End Sub

    ''' <summary>
    ''' Copies the line editor into a DataRow: a new row for Añadir, the grid's current row for
    ''' Modificar. With no current row, nothing changes.
    ''' </summary>
    Private Sub GuardarDatosLinea(ByVal iTipo As iTipoGuardado)

        Try
            Dim myRow As DataRow

            If iTipo = iTipoGuardado.Añadir Then
                myRow = Me.myDataTableAsociado.NewRow
            Else
                myRow = Recursos.Comun.ControlUX.CogeRegistroActual(Me.uxgrd)
            End If

            If myRow Is Nothing Then Exit Sub

            myRow(Me.uxColumnIdTipoPropietarioAsociado.DataPropertyName) = Me.uxcmbTipoAsociado.Valor
            ' The type's combo text goes into the Nombre column so the grid can show a name beside
            ' the id.
            myRow(Me.uxColumnNombre.DataPropertyName) = Me.uxcmbTipoAsociado.ComboBox.Text

            myRow(Me.uxColumnAccesoContacto.DataPropertyName) = Me.uxcmbAsociadoAccesoContactos.Valor
            ' Each flag has a display column: Valor 0 shows "No", any other value "Si", e.g. 1
            ' shows "Si".
            myRow(Me.uxColumnAccesoMostrar.DataPropertyName) = If(CInt(Me.uxcmbAsociadoAccesoContactos.Valor) = 0, "No", "Si")

            myRow(Me.uxColumnDerivarContacto.DataPropertyName) = Me.uxcmbAsociadoDerivarContacto.Valor
            myRow(Me.uxColumnDerivarMostrar.DataPropertyName) = If(CInt(Me.uxcmbAsociadoDerivarContacto.Valor) = 0, "No", "Si")

            myRow(Me.uxColumnAccesoFicha.DataPropertyName) = Me.uxcmbAsociadoAccesoFichas.Valor
            myRow(Me.uxColumnAccesoFichasMostrar.DataPropertyName) = If(CInt(Me.uxcmbAsociadoAccesoFichas.Valor) = 0, "No", "Si")

            myRow(Me.uxColumnAltaContacto.DataPropertyName) = Me.uxcmbAsociadoAltaContacto.Valor
            myRow(Me.uxColumnAltaMostrar.DataPropertyName) = If(CInt(Me.uxcmbAsociadoAltaContacto.Valor) = 0, "No", "Si")

            ' Only new rows are added; a modified row already belongs to the table.
            If iTipo = iTipoGuardado.Añadir Then Me.myDataTableAsociado.Rows.Add(myRow)

            Me.BorrarLinea()

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[GuardarDatosLinea]")
        End Try

    End Sub

    ''' <summary>
    ''' Resets the line editor: no associate type, and each of the four flags set to the item at
    ''' index 1.
    ''' </summary>
    Private Sub BorrarLinea()

        Try
            Me.uxcmbTipoAsociado.ComboBox.SelectedIndex = -1
            Me.uxcmbAsociadoAccesoContactos.ComboBox.SelectedIndex = 1
            Me.uxcmbAsociadoDerivarContacto.ComboBox.SelectedIndex = 1
            Me.uxcmbAsociadoAccesoFichas.ComboBox.SelectedIndex = 1
            Me.uxcmbAsociadoAltaContacto.ComboBox.SelectedIndex = 1

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[BorrarLinea]")
        End Try

    End Sub

    ''' <summary>
    ''' All five line combos must have a selection. The summary error goes on the Añadir button even
    ''' when Modificar called this.
    ''' </summary>
    Private Function ValidacionLinea() As Boolean

        Try
            Dim bRes As Boolean = True

            ' The shared error provider is cleared, which also drops any markers set by
            ' ValidarDatos.
            Me.uxErrorProvider.Clear()

            If Me.uxcmbTipoAsociado.ComboBox.SelectedIndex = -1 Then
                Me.uxErrorProvider.SetError(Me.uxcmbTipoAsociado, "Debe seleccionar el tipo de asociado.")
                bRes = False
            End If

            If Me.uxcmbAsociadoAccesoContactos.ComboBox.SelectedIndex = -1 Then
                Me.uxErrorProvider.SetError(Me.uxcmbAsociadoAccesoContactos, "Debe seleccionar si tiene acceso a todos los contactos.")
                bRes = False
            End If

            If Me.uxcmbAsociadoDerivarContacto.ComboBox.SelectedIndex = -1 Then
                Me.uxErrorProvider.SetError(Me.uxcmbAsociadoDerivarContacto, "Debe seleccionar si puede derivar contactos a compañeros.")
                bRes = False
            End If

            If Me.uxcmbAsociadoAccesoFichas.ComboBox.SelectedIndex = -1 Then
                Me.uxErrorProvider.SetError(Me.uxcmbAsociadoAccesoFichas, "Debe seleccionar si tiene acceso a fichas.")
                bRes = False
            End If

            If Me.uxcmbAsociadoAltaContacto.ComboBox.SelectedIndex = -1 Then
                Me.uxErrorProvider.SetError(Me.uxcmbAsociadoAltaContacto, "Debe seleccionar si puede dar de alta a contactos.")
                bRes = False
            End If

            If Not bRes Then
                Me.uxErrorProvider.SetError(Me.uxbtnAñadir, "Por favor, compruebe todos los datos introducidos.")
            Else
                Me.uxErrorProvider.SetError(Me.uxbtnAñadir, String.Empty)
            End If

            Return bRes

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[ValidacionLinea]")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Loads the clicked row into the line editor so that Modificar can write the edited values
    ''' back into it.
    ''' </summary>
    Private Sub Grid_CellClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrd.CellClick

        Try
            Dim myRow As DataRow

            ' The sender is cast to DataGridView; only the grid's current row is used.
            myRow = Recursos.Comun.ControlUX.CogeRegistroActual(TryCast(sender, DataGridView))

            If myRow Is Nothing Then Exit Sub

            'Cargamos los datos en los controles
            Recursos.Comun.ControlUX.PonerValor(myRow(Me.uxColumnIdTipoPropietarioAsociado.DataPropertyName), Me.uxcmbTipoAsociado)
            Recursos.Comun.ControlUX.PonerValor(myRow(Me.uxColumnAccesoContacto.DataPropertyName), Me.uxcmbAsociadoAccesoContactos)
            Recursos.Comun.ControlUX.PonerValor(myRow(Me.uxColumnDerivarContacto.DataPropertyName), Me.uxcmbAsociadoDerivarContacto)
            Recursos.Comun.ControlUX.PonerValor(myRow(Me.uxColumnAccesoFicha.DataPropertyName), Me.uxcmbAsociadoAccesoFichas)
            Recursos.Comun.ControlUX.PonerValor(myRow(Me.uxColumnAltaContacto.DataPropertyName), Me.uxcmbAsociadoAltaContacto)

        Catch ex As Exception
            ' The log tag is "[Grid_Click]", not the method's own name, so log searches must use
            ' that tag.
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[Grid_Click]")
        End Try

    End Sub

#End Region

End Class
