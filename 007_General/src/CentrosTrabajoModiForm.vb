' Edits a work centre record: its address, its contact fields and the owner it belongs to.
' PreInicializacion copies the owner type from an owner object, CargarControles fills the address
' panel from the loaded row, and PostInicializacion presets and locks the owner selectors and can
' rearrange the layout. Choosing an owner type reconfigures the uxfndPropietario finder and stores
' a search form name in sFormulario, which the finder's button later uses to open a selection
' dialog. So a type must be chosen before that button does anything. On save, GuardarDatos binds
' the address fields, and GuardarOtrosDatos inserts the centre–owner link, but only for new
' records.
Imports System.Runtime.Remoting
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX

Public Class CentrosTrabajoModiForm

    ''' <summary>
    ''' Holds the search form's type name as "assembly.class" for the current owner type. It is set
    ''' only by the owner-type change handler and is emptied when no configuration row is found;
    ''' while it is empty the finder button does nothing.
    ''' </summary>
    Private sFormulario As String

    Private _IdTipoPropietario As Integer
    Public Property IdTipoPropietario() As Integer
        Get
            Return _IdTipoPropietario
        End Get
        Set(ByVal value As Integer)
            _IdTipoPropietario = value
        End Set
    End Property

    ''' <summary>
    ''' Set by the caller. Any value above zero makes PostInicializacion preselect this owner and
    ''' lock the finder.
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

    Private _Propietario As Propietarios
    Public Property Propietario() As Propietarios
        Get
            Return _Propietario
        End Get
        Set(ByVal value As Propietarios)
            _Propietario = value
        End Set
    End Property

    ''' <summary>
    ''' When True, PostInicializacion hides the owner-type combo and moves the controls below it up
    ''' to close the gap.
    ''' </summary>
    Private _OcultarTipoPropietario As Boolean = False
    Public Property OcultarTipoPropietario() As Boolean
        Get
            Return _OcultarTipoPropietario
        End Get
        Set(ByVal value As Boolean)
            _OcultarTipoPropietario = value
        End Set
    End Property

    ''' <summary>
    ''' Runs before the other initialisation steps, so an owner object's type replaces any
    ''' IdTipoPropietario set directly. With Propietario Nothing, the property keeps whatever value
    ''' it already had.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        If Not Propietario Is Nothing Then
            Me.IdTipoPropietario = Propietario.IdTipoPropietario
        End If
    End Sub

    ''' <summary>
    ''' Only the five address fields are set here, and only from the first row. With an empty table
    ''' the panel is left as it is. Errors are logged and not rethrown, so the form still opens.
    ''' </summary>
    Public Overrides Sub CargarControles()
        'Cargamos los controles con los valores
        Dim oEx As Exception

        Try

            If myDataTable.Rows.Count > 0 Then

                ControlUX.PonerValor(myDataTable.Rows(0).Item("Direccion"), Me.uxPanelDireccion.TextBoxDireccion)
                ControlUX.PonerValor(myDataTable.Rows(0).Item("IdPais"), Me.uxPanelDireccion.ComboBoxPais)
                ControlUX.PonerValor(myDataTable.Rows(0).Item("CP"), Me.uxPanelDireccion.TextBoxCodigoPostal)
                ControlUX.PonerValor(myDataTable.Rows(0).Item("IdProvincia"), Me.uxPanelDireccion.ComboBoxProvincia)
                ControlUX.PonerValor(myDataTable.Rows(0).Item("Poblacion"), Me.uxPanelDireccion.TextBoxPoblacion)

            End If

        Catch ex As Exception
            oEx = ex
            Comun.ControlErrores.Log(oEx, Me)

        End Try
    End Sub

    Public Overrides Sub PostInicializacion()
        Dim oEx As Exception

        Try

            If Me.IdTipoPropietario > 0 Then
                ControlUX.PonerValor(Me.IdTipoPropietario, Me.uxcmbTipoPropietario)
                Me.uxcmbTipoPropietario.Enabled = False
            End If

            If Me.IdPropietario > 0 Then
                Me.uxfndPropietario.Valor = Me.IdPropietario
                Me.uxfndPropietario.Enabled = False
                ' The display name is looked up only if the finder already holds its data.
                ' Otherwise the finder keeps the id but shows no name.
                If Not Me.uxfndPropietario.DataTable Is Nothing Then
                    Dim oRow As DataRow = Datos.CompruebaValorRegistro(Me.uxfndPropietario.DataTable, Me.uxfndPropietario.MiembroValor, Me.IdPropietario)
                    If Not oRow Is Nothing Then Me.uxfndPropietario.TextoTextBox = oRow(Me.uxfndPropietario.MiembroMostrar)
                End If
            End If

            ' Each Top is read before it is overwritten, so controls shift up one slot. For
            ' example, uxtxtEmail takes uxtxtTelefono's old position, then uxtxtTelefono and
            ' uxtxtFax move up 24 pixels. uxtxtObservaciones gains those 24 pixels in height.
            If Me.OcultarTipoPropietario Then
                Me.uxcmbTipoPropietario.Visible = False
                Me.uxtxtObservaciones.Height += 24
                Me.uxtxtObservaciones.Top = Me.uxtxtPersonaContacto.Top
                Me.uxtxtPersonaContacto.Top = Me.uxtxtEmail.Top
                Me.uxtxtEmail.Top = Me.uxtxtTelefono.Top
                Me.uxtxtFax.Top -= 24
                Me.uxtxtTelefono.Top -= 24

                Me.GroupBox1.Top = Me.uxtxtNombre.Top
                Me.uxtxtNombre.Top = Me.uxfndPropietario.Top
                Me.uxfndPropietario.Top = Me.uxcmbTipoPropietario.Top
            End If

            ' A saved record (Id > 0) keeps its owner: both selectors are locked whatever the
            ' presets say.
            If Me.Id > 0 Then
                Me.uxcmbTipoPropietario.Enabled = False
                Me.uxfndPropietario.Enabled = False
            End If

        Catch ex As Exception
            oEx = ex
            Comun.ControlErrores.Log(oEx, Me)

        End Try

    End Sub

    Private Sub uxcmbTipoPropietario_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoPropietario.SelectedValueChanged
        ' The old selection is cleared first so that an owner picked under the previous type
        ' cannot stay attached. The row read next supplies, for the chosen type, the filter
        ' parameter, the value and display columns, the select procedure, the label and the search
        ' form.
        Try
            'Limpiamos la información del objeto de búsqueda
            uxfndPropietario.TextoTextBox = ""
            uxfndPropietario.Valor = 0

            'Consultamos la información del tipo de propietario seleccionado
            Dim oRow As DataRow = Datos.SelectRegistro("up_CentrosTrabajoTiposPropietarios_Select", "@IdTipoPropietario", uxcmbTipoPropietario.Valor)

            If Not oRow Is Nothing Then
                'Actualizamos la configuración del objeto de búsqueda de acuerdo a la información del tipo de propietario
                uxfndPropietario.NombreParametroFiltrado = oRow("ParametroBuscar")
                uxfndPropietario.MiembroValor = oRow("RegistroId")
                uxfndPropietario.MiembroMostrar = oRow("RegistroMostrar")
                uxfndPropietario.ProcSelect = oRow("ProcedimientoSelect")
                uxfndPropietario.Texto = oRow("Nombre")
                uxfndPropietario.CargaDatos()

                sFormulario = oRow("Formulario")
            Else
                ' With no configuration row, the finder loses its select procedure and sFormulario
                ' is cleared, which leaves the button inert.
                uxfndPropietario.ProcSelect = String.Empty
                sFormulario = String.Empty
            End If

        Catch ex As Exception
            Dim oEx As Exception
            oEx = ex
            Comun.ControlErrores.Log(oEx, Me)

        End Try
    End Sub

    Private Sub uxfndPropietario_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPropietario.ClickBoton
        Try
            If Comun.Datos.IsNullOrNothing(sFormulario, "") <> "" Then
                ' Example: for "Ensamblado.Clase", InStrRev returns 11, so the assembly name is
                ' "Ensamblado" and the class part is "Clase". CreateInstance is given the whole
                ' string as the type name.
                Dim iNombreClaseInicio As Integer = InStrRev(sFormulario, ".")
                Dim sNombreEnsamblado As String = Mid(sFormulario, 1, iNombreClaseInicio - 1)
                Dim sNombreClase As String = Mid(sFormulario, iNombreClaseInicio + 1, sFormulario.Length - iNombreClaseInicio)
                Dim oHandle As ObjectHandle = Activator.CreateInstance(sNombreEnsamblado, sFormulario)
                ' The newer GalvaraFormBusqueda20 is tried first; the older GalvaraFormBusqueda
                ' is used only when that cast fails.
                Dim oNewForm20 As ControlUX.GalvaraFormBusqueda20 = TryCast(oHandle.Unwrap, ControlUX.GalvaraFormBusqueda20)
                Dim oNewForm As ControlUX.GalvaraFormBusqueda = TryCast(oHandle.Unwrap, ControlUX.GalvaraFormBusqueda)

                ' The dialog runs modally in selection mode. After it closes, the id and name it
                ' reports are copied into the finder, and then the dialog is disposed.
                If Not oNewForm20 Is Nothing Then
                    oNewForm20.ModoSeleccion = True
                    oNewForm20.ShowDialog()
                    uxfndPropietario.TextoTextBox = oNewForm20.NombreRegistroSeleccionado
                    uxfndPropietario.Valor = oNewForm20.IdRegistroSeleccionado
                    oNewForm20.Dispose()
                Else
                    oNewForm.ModoSeleccion = True
                    oNewForm.ShowDialog()
                    uxfndPropietario.TextoTextBox = oNewForm.NombreRegistroSeleccionado
                    uxfndPropietario.Valor = oNewForm.IdRegistroSeleccionado
                    oNewForm.Dispose()

                End If

            End If


        Catch ex As Exception
            Dim oEx As Exception
            oEx = ex
            Comun.ControlErrores.Log(oEx, Me)

        End Try
    End Sub

    ''' <summary>
    ''' Only a non-empty postal code triggers the lookup. The first matching locality sets country,
    ''' province and town. With no match only the town is cleared, and country and province keep
    ''' their values.
    ''' </summary>
    Private Sub uxPanelDireccion_LostFocusTextBoxCodigoPostal(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxPanelDireccion.LostFocusTextBoxCodigoPostal
        Dim dtDatos As DataTable
        Dim oEx As Exception
        Try

            If Len(uxPanelDireccion.TextBoxCodigoPostal.Text) > 0 Then
                dtDatos = Comun.Datos.Select("up_Localidades_Select", "@CodigoPostal", uxPanelDireccion.TextBoxCodigoPostal.Text)
                If dtDatos.Rows.Count > 0 Then
                    ControlUX.PonerValor(dtDatos.Rows(0).Item("IdPais"), Me.uxPanelDireccion.ComboBoxPais)
                    ControlUX.PonerValor(dtDatos.Rows(0).Item("IdProvincia"), uxPanelDireccion.ComboBoxProvincia)
                    ControlUX.PonerValor(dtDatos.Rows(0).Item("Nombre"), uxPanelDireccion.TextBoxPoblacion)
                Else
                    uxPanelDireccion.TextBoxPoblacion.Text = ""
                End If

            End If

        Catch ex As Exception
            oEx = ex
            Comun.ControlErrores.Log(oEx, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The owner check does not exit early, so both error marks can show together. An empty message
    ''' removes a mark left by an earlier attempt. Any exception makes the result False.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            ValidarDatos = True

            ' The check tests only whether the finder reports a value. It does not test whether
            ' that owner exists.
            If Not Me.uxfndPropietario.ValorNullableOfInteger.HasValue Then
                Me.uxErrorProvider.SetError(Me.uxfndPropietario, "Por favor, seleccione el registro al que se asocia.")
                ValidarDatos = False
            Else
                Me.uxErrorProvider.SetError(Me.uxfndPropietario, String.Empty)
            End If

            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                ValidarDatos = False
                Exit Function
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If

        Catch ex As Exception
            ValidarDatos = False
            Dim oEx As Exception
            oEx = ex
            Comun.ControlErrores.Log(oEx, Me)

        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef Enlaces As Recursos.Comun.Datos.GestorEnlaces)

        Try

            ' Each Add pairs a data column with a stored procedure parameter. Only the address
            ' fields are added here; @IdIdentidad travels as an extra parameter taken from the
            ' global identity.
            Enlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

            Enlaces.Add("Direccion", "@Direccion").Valor = Me.uxPanelDireccion.TextBoxDireccion.Text
            Enlaces.Add("IdPais", "@IdPais").Valor = Me.uxPanelDireccion.ComboBoxPais.SelectedValue
            Enlaces.Add("CP", "@CP").Valor = Me.uxPanelDireccion.TextBoxCodigoPostal.Text
            Enlaces.Add("IdProvincia", "@IdProvincia").Valor = Me.uxPanelDireccion.ComboBoxProvincia.SelectedValue
            Enlaces.Add("Poblacion", "@Poblacion").Valor = Me.uxPanelDireccion.TextBoxPoblacion.Text

        Catch ex As Exception
            Dim oEx As Exception
            oEx = ex
            Comun.ControlErrores.Log(oEx, Me)

        End Try
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        Try

            ' The link row is inserted only when the form was opened for insertion. Editing never
            ' changes it, which matches the selectors being locked when Id > 0. The centre's id
            ' goes under the parameter name given by NombreId, and the value of the output
            ' parameter is not read here.
            If Me.TipoApertura = TipoAperturaFormularioModificacion.Inserccion Then
                ''Insertamos la relacion entre el centro de trabajo y el propietario
                Dim oParams As New Recursos.Comun.Datos.GestorParametros
                oParams.Add("@IdCentroTrabajoPropietario", 0, ParameterDirection.Output)
                oParams.Add(Me.NombreId, Me.Id)
                oParams.Add("@IdPropietario", uxfndPropietario.Valor)
                oParams.Add("@IdTipoPropietario", Me.uxcmbTipoPropietario.Valor)
                oParams.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                Recursos.Comun.Datos.Execute("up_CentrosTrabajo_Propietarios_Insert", oParams)
            End If

        Catch ex As Exception
            Dim oEx As Exception
            oEx = ex
            ' Unlike the other handlers, this one rethrows instead of logging, so its caller sees
            ' a failed link insert.
            Throw

        End Try
    End Sub
End Class
