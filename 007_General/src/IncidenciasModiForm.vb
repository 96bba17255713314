' Edit form for an incident record. It links the incident to three owners (associated, creator and
' resolver) and shows up to two panels of configurable specific fields. For each owner, the user
' first picks an owner type in a combo and then a record in a finder control. Picking a type reads
' the type's row from up_nc_IncidenciasTiposPropietarios_Select and sets up the matching finder's
' label, select procedure, key and display columns, filter parameter and search form. When the
' caller presets a type and an owner id, CargarControles selects both and locks the controls. The
' LoadTerminado handler builds the specific-field panels and only then sets bCargado, so later
' changes of associated type rebuild the type-dependent panel. ValidarDatos checks the dates,
' owners and fields, GuardarDatos adds date-time and identity parameters, and GuardarOtrosDatos
' inserts the owner links and saves the specific fields, each logging its own exceptions.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports General.ComunGeneral.Otros
Imports System.Data
Imports System.Windows.Forms

Public Class IncidenciasModiForm
    Inherits Comun.ControlUX.GalvaraFormModi20
    ''' <summary>
    ''' Full dotted type name of the search form each finder's button opens, taken from the
    ''' Formulario column of the owner-type row. It is emptied when the type has no row, and an
    ''' empty value makes the button do nothing.
    ''' </summary>
    Private sFormulario_Realizador As String
    Private sFormulario_Asociado As String
    Private sFormulario_Resolucion As String
    ''' <summary>
    ''' Controls created for the incident panel and for the type-dependent panel. They are kept so
    ''' validation and saving work on the same controls that were loaded.
    ''' </summary>
    Private myListCampos_Incidencia As New List(Of CamposEspecificos)
    Private myListCampos_TipoIncidencia As New List(Of CamposEspecificos)
    ''' <summary>
    ''' Passed unchanged to every specific-field helper call. Nothing in this form assigns it after
    ''' its declaration.
    ''' </summary>
    Private sContraseña As String = String.Empty
    ''' <summary>
    ''' Becomes True only at the end of the LoadTerminado handler. Before that, a change of
    ''' associated type leaves the type panel alone, because LoadTerminado builds it.
    ''' </summary>
    Private bCargado As Boolean = False

    ''' <summary>
    ''' Preset owner types and owner ids supplied by the caller. A type above zero fixes that role's
    ''' combo. If the owner id is also above zero, the finder is fixed as well.
    ''' </summary>
    Public Property IdTipoPropietario_Asociado As Integer
    Public Property IdTipoPropietario_Realizador As Integer
    Public Property IdTipoPropietario_Resolucion As Integer
    Public Property IdPropietario_Asociado As Integer
    Public Property IdPropietario_Realizador As Integer
    Public Property IdPropietario_Resolucion As Integer
    Public Property IdSociedad As Integer = 0
    ''' <summary>
    ''' These ids select which specific-field sets are shown. An incident id of 0 collapses the
    ''' split container's first panel, and a type id of 0 collapses the second. When both are 0, the
    ''' whole group box is hidden.
    ''' </summary>
    Public Property IdCampoEspecificoTipoPropietario_Incidencia As Integer
    Public Property IdCampoEspecificoTipoPropietario_TipoIncidencia As Integer

    ''' <summary>
    ''' Applies the caller's preset owners before the user works with the form, repeating the same
    ''' steps for each of the three owner roles.
    ''' </summary>
    Public Overrides Sub CargarControles()
        Try

            If IdSociedad <> 0 Then
                Me.uxfndPropietario_Realizador.ParametrosSelect.Parametros.Add("@IdSociedad", IdSociedad)
                Me.uxfndPropietario_Asociado.ParametrosSelect.Parametros.Add("@IdSociedad", IdSociedad)
                Me.uxfndPropietario_Resolucion.ParametrosSelect.Parametros.Add("@IdSociedad", IdSociedad)
            End If
            ' Each finder starts with its type combo's current text as its label. The type handler
            ' replaces it once a type is applied.
            Me.uxfndPropietario_Asociado.Texto = Me.uxcmbTipoPropietario_Asociado.ComboBox.Text
            Me.uxfndPropietario_Realizador.Texto = Me.uxcmbTipoPropietario_Realizador.ComboBox.Text
            Me.uxfndPropietario_Resolucion.Texto = Me.uxcmbTipoPropietario_Resolucion.ComboBox.Text

            ' Clears the selection before Valor is set below, so the type is applied from an empty
            ' selection. Its change handler can then set up the finder and load the preset owner
            ' before the row lookup that follows.
            If Me.IdTipoPropietario_Asociado > 0 AndAlso Me.IdPropietario_Asociado > 0 Then
                Me.uxcmbTipoPropietario_Asociado.ComboBox.SelectedIndex = -1
            End If

            If Me.IdTipoPropietario_Realizador > 0 AndAlso Me.IdPropietario_Realizador > 0 Then
                Me.uxcmbTipoPropietario_Realizador.ComboBox.SelectedIndex = -1
            End If

            If Me.IdTipoPropietario_Resolucion > 0 AndAlso Me.IdPropietario_Resolucion > 0 Then
                Me.uxcmbTipoPropietario_Resolucion.ComboBox.SelectedIndex = -1
            End If

            Dim drAso, drRel, drRes As DataRow

            ' Trace: with IdTipoPropietario_Asociado = 3 and IdPropietario_Asociado = 12, type 3
            ' is selected and the combo is locked. If the finder has a loaded DataTable, Valor
            ' becomes 12. The row whose MiembroValor column equals 12 supplies the text from its
            ' MiembroMostrar column, and the finder is locked. With an owner id of 0, only the
            ' type is fixed and the user still picks the owner.
            If Me.IdTipoPropietario_Asociado > 0 Then
                Me.uxcmbTipoPropietario_Asociado.Valor = Me.IdTipoPropietario_Asociado
                Me.uxcmbTipoPropietario_Asociado.Enabled = False

                If Me.IdPropietario_Asociado > 0 _
                    AndAlso Me.uxfndPropietario_Asociado.DataTable IsNot Nothing Then
                    Me.uxfndPropietario_Asociado.Valor = Me.IdPropietario_Asociado

                    If Me.uxfndPropietario_Asociado.DataTable IsNot Nothing Then
                        ' If the lookup gives no row, the text box keeps its previous text and
                        ' only Valor holds the id.
                        drAso = Datos.CompruebaValorRegistro(Me.uxfndPropietario_Asociado.DataTable, _
                                                             Me.uxfndPropietario_Asociado.MiembroValor, Me.IdPropietario_Asociado)

                        If drAso IsNot Nothing Then
                            Me.uxfndPropietario_Asociado.TextoTextBox = drAso.Item(Me.uxfndPropietario_Asociado.MiembroMostrar)
                        End If
                    End If

                    Me.uxfndPropietario_Asociado.Enabled = False
                End If
            End If

            ' Same steps as above, for the creator role.
            If Me.IdTipoPropietario_Realizador > 0 Then
                Me.uxcmbTipoPropietario_Realizador.Valor = Me.IdTipoPropietario_Realizador
                Me.uxcmbTipoPropietario_Realizador.Enabled = False

                If Me.IdPropietario_Realizador > 0 _
                    AndAlso Me.uxfndPropietario_Realizador.DataTable IsNot Nothing Then
                    Me.uxfndPropietario_Realizador.Valor = Me.IdPropietario_Realizador

                    If Me.uxfndPropietario_Realizador.DataTable IsNot Nothing Then
                        drRel = Datos.CompruebaValorRegistro(Me.uxfndPropietario_Realizador.DataTable, _
                                                             Me.uxfndPropietario_Realizador.MiembroValor, Me.IdPropietario_Realizador)

                        If drRel IsNot Nothing Then
                            Me.uxfndPropietario_Realizador.TextoTextBox = drRel.Item(Me.uxfndPropietario_Realizador.MiembroMostrar)
                        End If
                    End If

                    Me.uxfndPropietario_Realizador.Enabled = False
                End If
            End If

            ' Same steps as above, for the resolver role.
            If Me.IdTipoPropietario_Resolucion > 0 Then
                Me.uxcmbTipoPropietario_Resolucion.Valor = Me.IdTipoPropietario_Resolucion
                Me.uxcmbTipoPropietario_Resolucion.Enabled = False

                If Me.IdPropietario_Resolucion > 0 _
                    AndAlso Me.uxfndPropietario_Resolucion.DataTable IsNot Nothing Then
                    Me.uxfndPropietario_Resolucion.Valor = Me.IdPropietario_Resolucion

                    If Me.uxfndPropietario_Resolucion.DataTable IsNot Nothing Then
                        drRes = Datos.CompruebaValorRegistro(Me.uxfndPropietario_Resolucion.DataTable, _
                                                             Me.uxfndPropietario_Resolucion.MiembroValor, Me.IdPropietario_Resolucion)

                        If drRes IsNot Nothing Then
                            Me.uxfndPropietario_Resolucion.TextoTextBox = drRes.Item(Me.uxfndPropietario_Resolucion.MiembroMostrar)
                        End If
                    End If

                    Me.uxfndPropietario_Resolucion.Enabled = False
                End If
            End If

            ' An existing incident (Id above zero) keeps its creator. The creator type and finder
            ' are locked even when the caller preset nothing for them.
            If Me.Id > 0 Then
                Me.uxcmbTipoPropietario_Realizador.Enabled = False
                Me.uxfndPropietario_Realizador.Enabled = False
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[CargarControles]")
        End Try
    End Sub

    ''' <summary>
    ''' The time pickers are switched to up-down spinners instead of a drop-down calendar, for new
    ''' and existing records alike.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Try
            Me.uxpckHoraCreacion.DateTimePicker.ShowUpDown = True
            Me.uxpckHora.DateTimePicker.ShowUpDown = True

            ' Only a new record (Id 0) gets the current date and time as defaults, so the stored
            ' times of an existing record are left untouched.
            If Me.Id = 0 Then
                ControlUX.PonerValor(Now, Me.uxpckHoraCreacion)
                ControlUX.PonerValor(Now, Me.uxpckHora)
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PostInicializacion]")
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the base form finishes loading. It builds two panels: one for the incident itself,
    ''' with owner key 0, and one keyed by the selected associated owner type.
    ''' </summary>
    Public Sub IncidenciasModiForm_LoadTerminado(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LoadTerminado
        Try
            If Me.IdCampoEspecificoTipoPropietario_Incidencia > 0 Then
                ' The list returned by CargarCampos is the one CargarDatos then receives for this
                ' Id, so the two calls must stay in this order.
                Me.myListCampos_Incidencia = CamposEspecificosCargarCampos(Me, Me.uxTableLayoutPanel_Incidencia, _
                                                         Me.IdCampoEspecificoTipoPropietario_Incidencia, 0, _
                                                         Me.Id, Me.sContraseña)
                CamposEspecificosCargarDatos(Me, Me.myListCampos_Incidencia, Me.uxTableLayoutPanel_Incidencia, _
                                             Me.IdCampoEspecificoTipoPropietario_Incidencia, 0, Me.Id, Me.sContraseña)
            Else
                Me.uxSplitContainer.Panel1Collapsed = True
            End If

            ' The type panel needs both a numeric associated type and a configured field set.
            ' Without either, its half of the split container is collapsed.
            If IsNumeric(Me.uxcmbTipoPropietario_Asociado.Valor) AndAlso Me.IdCampoEspecificoTipoPropietario_TipoIncidencia > 0 Then
                Me.myListCampos_TipoIncidencia = CamposEspecificosCargarCampos(Me, Me.uxTableLayoutPanel_TipoIncidencia, _
                                                         Me.IdCampoEspecificoTipoPropietario_TipoIncidencia, _
                                                         Me.uxcmbTipoPropietario_Asociado.Valor, Me.Id, Me.sContraseña)
                CamposEspecificosCargarDatos(Me, Me.myListCampos_TipoIncidencia, Me.uxTableLayoutPanel_TipoIncidencia, _
                                             Me.IdCampoEspecificoTipoPropietario_TipoIncidencia, _
                                             Me.uxcmbTipoPropietario_Asociado.Valor, Me.Id, Me.sContraseña)
            Else
                Me.uxSplitContainer.Panel2Collapsed = True
            End If

            ' With neither field set configured, the group box is hidden and its height is given
            ' to the text boxes. For a box 120 pixels high, uxtxtIncidencia grows by 120 and the
            ' two boxes below it move down by 120.
            If (Me.IdCampoEspecificoTipoPropietario_Incidencia + Me.IdCampoEspecificoTipoPropietario_TipoIncidencia) = 0 Then
                Me.uxgbxCamposEspecificos.Visible = False
                Me.uxtxtAccionesAcordadas.Top += Me.uxgbxCamposEspecificos.Height
                Me.uxtxtResolucion.Top += Me.uxgbxCamposEspecificos.Height
                Me.uxtxtIncidencia.Height += Me.uxgbxCamposEspecificos.Height
            End If

            ' From this point on, a change of associated type rebuilds the type panel.
            Me.bCargado = True
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[IncidenciasModiForm_LoadTerminado]")
        End Try
    End Sub

    ''' <summary>
    ''' Sets up the associated finder for the chosen owner type. It also runs when CargarControles
    ''' sets a preset type.
    ''' </summary>
    Private Sub uxcmbTipoPropietario_Asociado_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) _
     Handles uxcmbTipoPropietario_Asociado.SelectedValueChanged
        Try
            ' The previous owner is cleared first, since an id picked under the old type does not
            ' belong to the new one.
            Me.uxfndPropietario_Asociado.TextoTextBox = ""
            Me.uxfndPropietario_Asociado.Valor = 0

            ' The type row provides the finder's label, filter parameter name, key and display
            ' columns, select procedure and search form. With no row, the finder has no procedure
            ' and its button stays idle.
            Dim drAso As DataRow = Comun.Datos.SelectRegistro("up_nc_IncidenciasTiposPropietarios_Select", _
                                                              "@IdTipoPropietario", Me.uxcmbTipoPropietario_Asociado.Valor)
            If drAso IsNot Nothing Then
                Me.uxfndPropietario_Asociado.Texto = drAso.Item("Nombre")

                Me.uxfndPropietario_Asociado.NombreParametroFiltrado = Comun.Datos.IsNullOrNothing(drAso.Item("ParametroBuscar"), "")
                Me.uxfndPropietario_Asociado.MiembroValor = Comun.Datos.IsNullOrNothing(drAso.Item("RegistroId"), "")
                Me.uxfndPropietario_Asociado.MiembroMostrar = Comun.Datos.IsNullOrNothing(drAso.Item("RegistroMostrar"), "")
                Me.uxfndPropietario_Asociado.ProcSelect = Comun.Datos.IsNullOrNothing(drAso.Item("ProcedimientoSelect"), "")

                ' For a preset owner, the finder's parameters are replaced by a single one named
                ' after the key column and holding that owner id, and data is loaded at once so
                ' CargarControles can find the row. This Clear also removes the @IdSociedad
                ' parameter added earlier in CargarControles.
                If Me.IdPropietario_Asociado <> 0 Then
                    Me.uxfndPropietario_Asociado.ParametrosSelect.Parametros.Clear()
                    Me.uxfndPropietario_Asociado.ParametrosSelect.Parametros.Add(drAso.Item("RegistroId"), Me.IdPropietario_Asociado)
                    Me.uxfndPropietario_Asociado.CargaDatos()
                End If
                Me.sFormulario_Asociado = Comun.Datos.IsNullOrNothing(drAso.Item("Formulario"), "")
            Else
                Me.uxfndPropietario_Asociado.ProcSelect = String.Empty
                Me.sFormulario_Asociado = String.Empty
            End If

            ' Skipped while loading. After loading, each type change either rebuilds the type
            ' panel for the new type or collapses it.
            If Me.bCargado Then
                If IsNumeric(Me.uxcmbTipoPropietario_Asociado.Valor) AndAlso Me.IdCampoEspecificoTipoPropietario_TipoIncidencia > 0 Then
                    Me.uxSplitContainer.Panel2Collapsed = False
                    Me.myListCampos_TipoIncidencia = CamposEspecificosCargarCampos(Me, Me.uxTableLayoutPanel_TipoIncidencia, _
                                                             Me.IdCampoEspecificoTipoPropietario_TipoIncidencia, _
                                                             Me.uxcmbTipoPropietario_Asociado.Valor, Me.Id, Me.sContraseña)
                    CamposEspecificosCargarDatos(Me, Me.myListCampos_TipoIncidencia, Me.uxTableLayoutPanel_TipoIncidencia, _
                                                 Me.IdCampoEspecificoTipoPropietario_TipoIncidencia, _
                                                 Me.uxcmbTipoPropietario_Asociado.Valor, Me.Id, Me.sContraseña)
                Else
                    Me.uxSplitContainer.Panel2Collapsed = True
                End If
            End If

            ' For a new incident only, the classification combo and the typification finder are
            ' reloaded with @Activo 1 and the chosen type. Their parameters are cleared first so
            ' values from a previous type are not kept.
            If Me.Id = 0 Then
                If Me.uxcmbTipoPropietario_Asociado.ValorNullableOfInteger > 0 Then
                    Me.uxcmbClasificado.ParametrosSelect.Parametros.Clear()
                    Me.uxfndTipificacion.ParametrosSelect.Parametros.Clear()

                    Me.uxcmbClasificado.ParametrosSelect.Parametros.Add("@Activo", 1)
                    Me.uxfndTipificacion.ParametrosSelect.Parametros.Add("@Activo", 1)

                    Me.uxcmbClasificado.ParametrosSelect.Parametros.Add("@IdTipoPropietario", Me.uxcmbTipoPropietario_Asociado.Valor)
                    Me.uxfndTipificacion.ParametrosSelect.Parametros.Add("@IdTipoPropietario", Me.uxcmbTipoPropietario_Asociado.Valor)

                    Me.uxcmbClasificado.CargaDatosAhora()
                    Me.uxfndTipificacion.CargaDatosAhora()
                End If
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxcmbTipoPropietario_Asociado_SelectedValueChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' Same setup as the associated handler, applied to the creator finder. It does not reload the
    ''' specific-field panel or the classification lists.
    ''' </summary>
    Private Sub uxcmbTipoPropietario_Realizador_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) _
     Handles uxcmbTipoPropietario_Realizador.SelectedValueChanged
        Try
            Me.uxfndPropietario_Realizador.TextoTextBox = ""
            Me.uxfndPropietario_Realizador.Valor = 0

            Dim dr As DataRow = Comun.Datos.SelectRegistro("up_nc_IncidenciasTiposPropietarios_Select", _
                                                            "@IdTipoPropietario", Me.uxcmbTipoPropietario_Realizador.Valor)
            If dr IsNot Nothing Then
                Me.uxfndPropietario_Realizador.Texto = dr.Item("Nombre")

                Me.uxfndPropietario_Realizador.NombreParametroFiltrado = Comun.Datos.IsNullOrNothing(dr.Item("ParametroBuscar"), "")
                Me.uxfndPropietario_Realizador.MiembroValor = Comun.Datos.IsNullOrNothing(dr.Item("RegistroId"), "")
                Me.uxfndPropietario_Realizador.MiembroMostrar = Comun.Datos.IsNullOrNothing(dr.Item("RegistroMostrar"), "")
                Me.uxfndPropietario_Realizador.ProcSelect = Comun.Datos.IsNullOrNothing(dr.Item("ProcedimientoSelect"), "")

                If Me.IdPropietario_Realizador <> 0 Then
                    Me.uxfndPropietario_Realizador.ParametrosSelect.Parametros.Clear()
                    Me.uxfndPropietario_Realizador.ParametrosSelect.Parametros.Add(dr.Item("RegistroId"), Me.IdPropietario_Realizador)
                    Me.uxfndPropietario_Realizador.CargaDatos()
                End If
                Me.sFormulario_Realizador = Comun.Datos.IsNullOrNothing(dr.Item("Formulario"), "")
            Else
                Me.uxfndPropietario_Realizador.ProcSelect = String.Empty
                Me.sFormulario_Realizador = String.Empty
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxcmbTipoPropietario_Realizador_SelectedValueChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' Same setup again for the resolver finder, written as a With block.
    ''' </summary>
    Private Sub uxcmbTipoPropietario_Resolucion_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) _
     Handles uxcmbTipoPropietario_Resolucion.SelectedValueChanged
        Try
            With Me.uxfndPropietario_Resolucion
                .TextoTextBox = ""
                .Valor = 0

                Dim dr As DataRow = Comun.Datos.SelectRegistro("up_nc_IncidenciasTiposPropietarios_Select", _
                                                                "@IdTipoPropietario", Me.uxcmbTipoPropietario_Resolucion.Valor)
                If dr IsNot Nothing Then
                    .Texto = dr.Item("Nombre")

                    .NombreParametroFiltrado = Comun.Datos.IsNullOrNothing(dr.Item("ParametroBuscar"), "")
                    .MiembroValor = Comun.Datos.IsNullOrNothing(dr.Item("RegistroId"), "")
                    .MiembroMostrar = Comun.Datos.IsNullOrNothing(dr.Item("RegistroMostrar"), "")
                    .ProcSelect = Comun.Datos.IsNullOrNothing(dr.Item("ProcedimientoSelect"), "")

                    If Me.IdPropietario_Resolucion <> 0 Then
                        .ParametrosSelect.Parametros.Clear()
                        .ParametrosSelect.Parametros.Add(dr.Item("RegistroId"), Me.IdPropietario_Resolucion)
                        .CargaDatos()
                    End If
                    Me.sFormulario_Resolucion = Comun.Datos.IsNullOrNothing(dr.Item("Formulario"), "")
                Else
                    .ProcSelect = String.Empty
                    Me.sFormulario_Resolucion = String.Empty
                End If
            End With
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxcmbTipoPropietario_Resolucion_SelectedValueChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the search form named for the associated type in selection mode, then copies the
    ''' chosen name and id into the finder.
    ''' </summary>
    Private Sub uxfndPropietario_Asociado_ClickBoton(ByVal sender As Object, ByVal e As EventArgs) Handles uxfndPropietario_Asociado.ClickBoton
        If Comun.Datos.IsNullOrNothing(Me.sFormulario_Asociado, "") <> "" Then
            Dim oHandle As Runtime.Remoting.ObjectHandle = Nothing
            Dim oFormBusq20 As ControlUX.GalvaraFormBusqueda20 = Nothing
            Dim oFormBusq As ControlUX.GalvaraFormBusqueda = Nothing

            Try
                ' The name is split at its last dot. For Module.Forms.OwnersSearch, isep is 13,
                ' the assembly is Module.Forms and the class is OwnersSearch. CreateInstance
                ' receives the assembly and the whole dotted name as the type.
                Dim isep As Integer = InStrRev(Me.sFormulario_Asociado, ".")
                Dim sAssembly As String = Mid(Me.sFormulario_Asociado, 1, isep - 1)
                Dim sClass As String = Mid(Me.sFormulario_Asociado, isep + 1, Me.sFormulario_Asociado.Length - isep)

                oHandle = Activator.CreateInstance(sAssembly, Me.sFormulario_Asociado)
                ' The created object is cast to both search-form base types. The first branch
                ' handles the newer base type and the Else branch the other one.
                oFormBusq20 = TryCast(oHandle.Unwrap(), ControlUX.GalvaraFormBusqueda20)
                oFormBusq = TryCast(oHandle.Unwrap(), ControlUX.GalvaraFormBusqueda)


                ' ShowDialog blocks until the user closes the search form. Only then is the
                ' selection read and the form disposed.
                If oFormBusq20 IsNot Nothing Then
                    oFormBusq20.ModoSeleccion = True
                    oFormBusq20.ShowDialog()
                    Me.uxfndPropietario_Asociado.TextoTextBox = oFormBusq20.NombreRegistroSeleccionado
                    Me.uxfndPropietario_Asociado.Valor = oFormBusq20.IdRegistroSeleccionado
                    oFormBusq20.Dispose()
                Else
                    oFormBusq.ModoSeleccion = True
                    oFormBusq.ShowDialog()
                    Me.uxfndPropietario_Asociado.TextoTextBox = oFormBusq.NombreRegistroSeleccionado
                    Me.uxfndPropietario_Asociado.Valor = oFormBusq.IdRegistroSeleccionado
                    oFormBusq.Dispose()
                End If
            Catch ex As Exception
                ControlErrores.Log(ex, Me, True, "[uxfndPropietario_Asociado_ClickBoton]")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same as the associated version, for the creator finder and its search form.
    ''' </summary>
    Private Sub uxfndPropietario_Realizador_ClickBoton(ByVal sender As Object, ByVal e As EventArgs) Handles uxfndPropietario_Realizador.ClickBoton
        If Comun.Datos.IsNullOrNothing(Me.sFormulario_Realizador, "") <> "" Then
            Dim oHandle As Runtime.Remoting.ObjectHandle = Nothing
            Dim oFormBusq20 As ControlUX.GalvaraFormBusqueda20 = Nothing
            Dim oFormBusq As ControlUX.GalvaraFormBusqueda = Nothing

            Try
                Dim isep As Integer = InStrRev(Me.sFormulario_Realizador, ".")
                Dim sAssembly As String = Mid(Me.sFormulario_Realizador, 1, isep - 1)
                Dim sClass As String = Mid(Me.sFormulario_Realizador, isep + 1, Me.sFormulario_Realizador.Length - isep)

                oHandle = Activator.CreateInstance(sAssembly, Me.sFormulario_Realizador)
                oFormBusq20 = TryCast(oHandle.Unwrap(), ControlUX.GalvaraFormBusqueda20)
                oFormBusq = TryCast(oHandle.Unwrap(), ControlUX.GalvaraFormBusqueda)


                If oFormBusq20 IsNot Nothing Then
                    oFormBusq20.ModoSeleccion = True
                    oFormBusq20.ShowDialog()
                    Me.uxfndPropietario_Realizador.TextoTextBox = oFormBusq20.NombreRegistroSeleccionado
                    Me.uxfndPropietario_Realizador.Valor = oFormBusq20.IdRegistroSeleccionado
                    oFormBusq20.Dispose()
                Else
                    oFormBusq.ModoSeleccion = True
                    oFormBusq.ShowDialog()
                    Me.uxfndPropietario_Realizador.TextoTextBox = oFormBusq.NombreRegistroSeleccionado
                    Me.uxfndPropietario_Realizador.Valor = oFormBusq.IdRegistroSeleccionado
                    oFormBusq.Dispose()
                End If
            Catch ex As Exception
                ControlErrores.Log(ex, Me, True, "[uxfndPropietario_Realizador_ClickBoton]")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same as the associated version, for the resolver finder and its search form.
    ''' </summary>
    Private Sub uxfndPropietario_Resolucion_ClickBoton(ByVal sender As Object, ByVal e As EventArgs) Handles uxfndPropietario_Resolucion.ClickBoton
        If Comun.Datos.IsNullOrNothing(Me.sFormulario_Resolucion, "") <> "" Then
            Dim oHandle As Runtime.Remoting.ObjectHandle = Nothing
            Dim oFormBusq20 As ControlUX.GalvaraFormBusqueda20 = Nothing
            Dim oFormBusq As ControlUX.GalvaraFormBusqueda = Nothing

            Try
                Dim isep As Integer = InStrRev(Me.sFormulario_Resolucion, ".")
                Dim sAssembly As String = Mid(Me.sFormulario_Resolucion, 1, isep - 1)
                Dim sClass As String = Mid(Me.sFormulario_Resolucion, isep + 1, Me.sFormulario_Resolucion.Length - isep)

                oHandle = Activator.CreateInstance(sAssembly, Me.sFormulario_Resolucion)
                oFormBusq20 = TryCast(oHandle.Unwrap(), ControlUX.GalvaraFormBusqueda20)
                oFormBusq = TryCast(oHandle.Unwrap(), ControlUX.GalvaraFormBusqueda)


                If oFormBusq20 IsNot Nothing Then
                    oFormBusq20.ModoSeleccion = True
                    oFormBusq20.ShowDialog()
                    Me.uxfndPropietario_Resolucion.TextoTextBox = oFormBusq20.NombreRegistroSeleccionado
                    Me.uxfndPropietario_Resolucion.Valor = oFormBusq20.IdRegistroSeleccionado
                    oFormBusq20.Dispose()
                Else
                    oFormBusq.ModoSeleccion = True
                    oFormBusq.ShowDialog()
                    Me.uxfndPropietario_Resolucion.TextoTextBox = oFormBusq.NombreRegistroSeleccionado
                    Me.uxfndPropietario_Resolucion.Valor = oFormBusq.IdRegistroSeleccionado
                    oFormBusq.Dispose()
                End If
            Catch ex As Exception
                ControlErrores.Log(ex, Me, True, "[uxfndPropietario_Resolucion_ClickBoton]")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Each finder raises DatosNecesitados when it needs its list. The finder then loads it through
    ''' CargaDatos, using the procedure and parameters set by the type handlers.
    ''' </summary>
    Private Sub uxfndPropietario_Asociado_DatosNecesitados(ByVal sender As Object, ByVal e As EventArgs) Handles uxfndPropietario_Asociado.DatosNecesitados
        Try
            Me.uxfndPropietario_Asociado.CargaDatos()
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxfndPropietario_Asociado_DatosNecesitados]")
        End Try
    End Sub

    Private Sub uxfndPropietario_Realizador_DatosNecesitados(ByVal sender As Object, ByVal e As EventArgs) Handles uxfndPropietario_Realizador.DatosNecesitados
        Try
            Me.uxfndPropietario_Realizador.CargaDatos()
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxfndPropietario_Realizador_DatosNecesitados]")
        End Try
    End Sub

    Private Sub uxfndPropietario_Resolucion_DatosNecesitados(ByVal sender As Object, ByVal e As EventArgs) Handles uxfndPropietario_Resolucion.DatosNecesitados
        Try
            Me.uxfndPropietario_Resolucion.CargaDatos()
        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxfndPropietario_Resolucion_DatosNecesitados]")
        End Try
    End Sub

    ''' <summary>
    ''' Every check runs, rather than stopping at the first failure, and each one sets or clears its
    ''' control's error-provider message so all problems show together. Returns False if any check
    ''' fails or an exception is caught.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            ValidarDatos = True

            'Seleccionamos la fecha
            If String.IsNullOrEmpty(Me.uxpckFechaCreacion.Valor) Then
                Me.uxErrorProvider.SetError(Me.uxpckFechaCreacion, "Por favor, introduzca una fecha.")
                ValidarDatos = False
            Else
                Me.uxErrorProvider.SetError(Me.uxpckFechaCreacion, String.Empty)
            End If
            If String.IsNullOrEmpty(Me.uxpckFecha.Valor) Then
                Me.uxErrorProvider.SetError(Me.uxpckFecha, "Por favor, introduzca una fecha.")
                ValidarDatos = False
            Else
                Me.uxErrorProvider.SetError(Me.uxpckFecha, String.Empty)
            End If
            ' Both the typed text and the selected id are checked, so text with no matching
            ' record does not pass this test.
            If String.IsNullOrEmpty(Me.uxfndPropietario_Realizador.TextBox.Text) _
                OrElse Me.uxfndPropietario_Realizador.ValorNullableOfInteger.GetValueOrDefault() <= 0 Then
                Me.uxErrorProvider.SetError(Me.uxfndPropietario_Realizador, "Por favor, seleccione el registro que crea la incidencia.")
                ValidarDatos = False
            Else
                Me.uxErrorProvider.SetError(Me.uxfndPropietario_Realizador, String.Empty)
            End If
            If String.IsNullOrEmpty(Me.uxfndPropietario_Asociado.TextBox.Text) _
                OrElse Me.uxfndPropietario_Asociado.ValorNullableOfInteger.GetValueOrDefault() <= 0 Then
                Me.uxErrorProvider.SetError(Me.uxfndPropietario_Asociado, "Por favor, seleccione el registro al que se asocia la incidencia.")
                ValidarDatos = False
            Else
                Me.uxErrorProvider.SetError(Me.uxfndPropietario_Asociado, String.Empty)
            End If

            If Me.IdCampoEspecificoTipoPropietario_Incidencia > 0 Then
                ' A plain And (not AndAlso) with the helper call first means the field check runs
                ' and marks its errors even after an earlier failure. The result stays False once
                ' any check has failed.
                ValidarDatos = ComunGeneral.Otros.CamposEspecificosValidarDatos(Me.myListCampos_Incidencia, _
                                                                                Me.IdCampoEspecificoTipoPropietario_Incidencia, _
                                                                                0, Me.Id, Me.uxErrorProvider, Me.sContraseña) And ValidarDatos
            End If

            ' Uses the same condition that built the type panel, so only fields that were actually
            ' loaded are validated.
            If IsNumeric(Me.uxcmbTipoPropietario_Asociado.Valor) AndAlso Me.IdCampoEspecificoTipoPropietario_TipoIncidencia > 0 Then
                ValidarDatos = ComunGeneral.Otros.CamposEspecificosValidarDatos(Me.myListCampos_TipoIncidencia, _
                                                                                Me.IdCampoEspecificoTipoPropietario_TipoIncidencia, _
                                                                                Me.uxcmbTipoPropietario_Asociado.Valor, Me.Id, Me.uxErrorProvider, Me.sContraseña) And ValidarDatos
            End If

        Catch ex As Exception
            ValidarDatos = False
            ControlErrores.Log(ex, Me, True, "[ValidarDatos]")
        End Try
    End Function

    ''' <summary>
    ''' Adds two date-time parameters and the identity to the base save. Each date-time joins the
    ''' date part of one picker with the time part of another into a string, which CDate then
    ''' converts.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)
        Try
            'Fecha apertura
            enlaces.ParametrosExtra.Add("@FechaCreacion", _
                                        CDate(DateValue(Me.uxpckFechaCreacion.Valor) & " " & TimeValue(Me.uxpckHoraCreacion.Valor)))
            enlaces.ParametrosExtra.Add("@Fecha", _
                                        CDate(DateValue(Me.uxpckFecha.Valor) & " " & TimeValue(Me.uxpckHora.Valor)))

            ' The identity parameter comes from the global Declaraciones value, not from any
            ' control on the form.
            enlaces.ParametrosExtra.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)


        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[GuardarDatos]")
        End Try
    End Sub

    ''' <summary>
    ''' Uses Me.Id as the incident id both for the owner links and for the specific fields.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        Try
            ' Owner links are inserted only for a normal opening with autosave on. The specific
            ' fields below are saved in every case.
            If Me.TipoApertura = TipoAperturaFormularioModificacion.Normal And Me.AutoGuardar Then
                'Propietario Asociado
                Dim gParams As Datos.GestorParametros = New Datos.GestorParametros()
                ' One parameter set serves all three inserts, with only the owner and type values
                ' changed between calls. Each Execute receives gParams.Clonar rather than gParams
                ' itself.
                gParams.Add("@IdIncidenciaPropietario", 0, ParameterDirection.Output)
                gParams.Add("@IdIncidencia", Me.Id)
                ' An empty owner or type is passed as an empty nullable value. The resolver can be
                ' empty here because ValidarDatos requires only the creator and the associated
                ' owner.
                gParams.Add("@IdPropietario", Me.uxfndPropietario_Asociado.ValorNullableOfInteger)
                gParams.Add("@IdTipoPropietario", Me.uxcmbTipoPropietario_Asociado.ValorNullableOfInteger)
                Datos.Execute("up_nc_Incidencias_Propietarios_Insert", gParams.Clonar)

                'Propietario Realizador
                gParams("@IdPropietario").Value = Me.uxfndPropietario_Realizador.ValorNullableOfInteger
                gParams("@IdTipoPropietario").Value = Me.uxcmbTipoPropietario_Realizador.ValorNullableOfInteger
                Datos.Execute("up_nc_Incidencias_Propietarios_Insert", gParams.Clonar)

                'Propietario Resolutor
                gParams("@IdPropietario").Value = Me.uxfndPropietario_Resolucion.ValorNullableOfInteger
                gParams("@IdTipoPropietario").Value = Me.uxcmbTipoPropietario_Resolucion.ValorNullableOfInteger
                Datos.Execute("up_nc_Incidencias_Propietarios_Insert", gParams.Clonar)

                gParams = Nothing
            End If

            ' Uses the same conditions as LoadTerminado and ValidarDatos, so only panels that were
            ' built get saved.
            If Me.IdCampoEspecificoTipoPropietario_Incidencia > 0 Then
                ComunGeneral.Otros.CamposEspecificosGuardarDatos(Me.myListCampos_Incidencia, _
                                                           Me.IdCampoEspecificoTipoPropietario_Incidencia, _
                                                           0, Me.Id, Me.uxErrorProvider, Me.sContraseña, "")
            End If

            If IsNumeric(Me.uxcmbTipoPropietario_Asociado.Valor) AndAlso Me.IdCampoEspecificoTipoPropietario_TipoIncidencia > 0 Then
                ComunGeneral.Otros.CamposEspecificosGuardarDatos(Me.myListCampos_TipoIncidencia, _
                                                           Me.IdCampoEspecificoTipoPropietario_TipoIncidencia, _
                                                           Me.uxcmbTipoPropietario_Asociado.Valor, Me.Id, Me.uxErrorProvider, Me.sContraseña, "")
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[GuardarOtrosDatos]")
        End Try
    End Sub
End Class
