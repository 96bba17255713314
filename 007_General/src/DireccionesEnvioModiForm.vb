' Edits a shipping address that belongs to an owner record of a selectable owner type, through
' hooks that override a base form's lifecycle. Choosing an owner type reads a row of settings for
' that type, which reconfigures the owner finder and names the search form its button opens by
' reflection. Leaving the postal code field fills country, province and town from the localities
' table. Saving binds the address fields. On insert, a second procedure also links the address to
' the chosen owner and owner type.
Imports System
Imports System.Data
Imports Recursos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlErrores
Imports Recursos.Declaraciones
Imports Recursos.Comun

Public Class DireccionesEnvioModiForm


#Region " Declaraciones "

    ''' <summary>
    ''' Holds "Assembly.Class" from the owner type's settings row. It is empty when the type has no
    ''' row, and the finder button then does nothing.
    ''' </summary>
    Private sFormulario As String

    ''' <summary>
    ''' When above zero, PostInicializacion selects this type and locks the combo.
    ''' </summary>
    Private _IdTipoPropietario As Integer
    Public Property IdTipoPropietario() As Integer
        Get
            Return Me._IdTipoPropietario
        End Get
        Set(ByVal Value As Integer)
            Me._IdTipoPropietario = Value
        End Set
    End Property

    ''' <summary>
    ''' When above zero, PostInicializacion preloads this owner into the finder and locks it.
    ''' </summary>
    Private _IdPropietario As Integer
    Public Property IdPropietario() As Integer
        Get
            Return Me._IdPropietario
        End Get
        Set(ByVal Value As Integer)
            Me._IdPropietario = Value
        End Set
    End Property

    ''' <summary>
    ''' When set, PreInicializacion copies its owner type into IdTipoPropietario, replacing any
    ''' value set directly.
    ''' </summary>
    Private _Propietario As Propietarios
    Public Property Propietario() As Propietarios
        Get
            Return Me._Propietario
        End Get
        Set(ByVal Value As Propietarios)
            Me._Propietario = Value
        End Set
    End Property

#End Region

#Region " Funciones públicas "


    Public Overrides Sub PreInicializacion()
        If Propietario IsNot Nothing Then
            IdTipoPropietario = Propietario.IdTipoPropietario
        End If
    End Sub

    ''' <summary>
    ''' Adds no search parameters; the form loads its record through the base class alone.
    ''' </summary>
    Public Overrides Sub CogeParametrosBusqueda(ByRef parametros As Datos.GestorParametros)

    End Sub

    ''' <summary>
    ''' Reads only the first row, and these columns match the ones GuardarDatos binds. An empty
    ''' table leaves the controls as they are.
    ''' </summary>
    Public Overrides Sub CargarControles()
        Try
            If Me.myDataTable.Rows.Count > 0 Then
                PonerValor(Me.myDataTable.Rows(0)("Direccion"), Me.uxPanelDireccion.TextBoxDireccion)
                PonerValor(Me.myDataTable.Rows(0)("IdPais"), Me.uxPanelDireccion.ComboBoxPais)
                PonerValor(Me.myDataTable.Rows(0)("CP"), Me.uxPanelDireccion.TextBoxCodigoPostal)
                PonerValor(Me.myDataTable.Rows(0)("IdProvincia"), Me.uxPanelDireccion.ComboBoxProvincia)
                PonerValor(Me.myDataTable.Rows(0)("Poblacion"), Me.uxPanelDireccion.TextBoxPoblacion)
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub PostInicializacion()
        Try

            ' The type is applied before the owner because the type-change handler resets the
            ' finder's text and value.
            If Me.IdTipoPropietario > 0 Then
                PonerValor(IdTipoPropietario, uxcmbTipoPropietario)
                Me.uxcmbTipoPropietario.Enabled = False
            End If

            If Me.IdPropietario > 0 Then
                Me.uxfndPropietario.Valor = Me.IdPropietario
                Me.uxfndPropietario.Enabled = False
                If Me.uxfndPropietario.DataTable IsNot Nothing Then
                    ' Looks up the preset owner in the finder's loaded table by its value column
                    ' to show its display text. With no match, the text stays unchanged.
                    Dim oDataRow As DataRow = Comun.Datos.CompruebaValorRegistro(Me.uxfndPropietario.DataTable, Me.uxfndPropietario.MiembroValor, CStr(Me.IdPropietario))
                    If oDataRow IsNot Nothing Then
                        Me.uxfndPropietario.TextoTextBox = CStr(oDataRow(Me.uxfndPropietario.MiembroMostrar))
                    End If
                End If
            End If

            ' An existing record keeps its owner: both selectors lock, and GuardarOtrosDatos only
            ' writes the owner link on insert.
            If Me.Id > 0 Then
                Me.uxcmbTipoPropietario.Enabled = False
                Me.uxfndPropietario.Enabled = False
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

    Private Sub uxcmbTipoPropietario_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoPropietario.SelectedValueChanged
        Try
            ' Clears the previous type's selection so an id from another owner table cannot
            ' survive a type change.
            Me.uxfndPropietario.TextoTextBox = ""
            Me.uxfndPropietario.Valor = 0

            ' The settings row gives the filter parameter, the id and display columns, the select
            ' procedure, the label and the search form for this owner type.
            Dim dr As DataRow = SelectRegistro("up_DireccionesEnvioTiposPropietarios_Select", "@IdTipoPropietario", Me.uxcmbTipoPropietario.Valor)
            If dr IsNot Nothing Then
                Me.uxfndPropietario.NombreParametroFiltrado = CStr(dr("ParametroBuscar"))
                Me.uxfndPropietario.MiembroValor = CStr(dr("RegistroId"))
                Me.uxfndPropietario.MiembroMostrar = CStr(dr("RegistroMostrar"))
                Me.uxfndPropietario.ProcSelect = CStr(dr("ProcedimientoSelect"))
                Me.uxfndPropietario.Texto = CStr(dr("Nombre"))
                Me.uxfndPropietario.CargaDatos()
                sFormulario = CStr(dr("Formulario"))
            Else
                ' With no settings row, the finder has no procedure and the button has no form to
                ' open.
                Me.uxfndPropietario.ProcSelect = String.Empty
                sFormulario = String.Empty
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxfndPropietario_ClickBoton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfndPropietario.ClickBoton
        Try
            If CStr(IsNullOrNothing(sFormulario, "")) <> "" Then
                ' Splits at the last dot. For "Ensamblado.Clientes", posicion is 11,
                ' NombreEnsamblado is "Ensamblado" and NombreClase is "Clientes". With no dot,
                ' posicion is 0 and Mid gets a length of -1, which throws and is only logged.
                Dim posicion As Integer = InStrRev(sFormulario, ".")

                Dim NombreEnsamblado As String = Mid(sFormulario, 1, posicion - 1)
                Dim NombreClase As String = Mid(sFormulario, posicion + 1, sFormulario.Length - posicion)

                ' Loads the assembly by name and creates the type named by the full string, which
                ' includes the assembly prefix.
                Dim oObject As System.Runtime.Remoting.ObjectHandle = Activator.CreateInstance(NombreEnsamblado, sFormulario)
                ' The created form may derive from either search base class, so both casts are
                ' tried and the first one wins.
                Dim oForm As GalvaraFormBusqueda20 = TryCast(oObject.Unwrap(), Recursos.Comun.ControlUX.GalvaraFormBusqueda20)
                Dim oForm2 As GalvaraFormBusqueda = TryCast(oObject.Unwrap(), Recursos.Comun.ControlUX.GalvaraFormBusqueda)
                If oForm IsNot Nothing Then
                    oForm.ModoSeleccion = True
                    ' Opens the form as a modal dialog in selection mode; its chosen name and id
                    ' are copied into the finder after it closes, and then it is disposed.
                    oForm.ShowDialog()
                    Me.uxfndPropietario.TextoTextBox = oForm.NombreRegistroSeleccionado
                    Me.uxfndPropietario.Valor = oForm.IdRegistroSeleccionado
                    oForm.Dispose()
                Else
                    oForm2.ModoSeleccion = True
                    oForm2.ShowDialog()
                    Me.uxfndPropietario.TextoTextBox = oForm2.NombreRegistroSeleccionado
                    Me.uxfndPropietario.Valor = oForm2.IdRegistroSeleccionado
                    oForm2.Dispose()
                End If
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxPanelDireccion_LostFocusTextBoxCodigoPostal(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxPanelDireccion.LostFocusTextBoxCodigoPostal
        Try
            ' Runs the lookup only when a postal code has been typed.
            If Len(Me.uxPanelDireccion.TextBoxCodigoPostal.Text) > 0 Then
                Dim dt As DataTable = Comun.Datos.Select("up_Localidades_Select", "@CodigoPostal", Me.uxPanelDireccion.TextBoxCodigoPostal.Text)
                ' Takes the first matching locality. With no match, only the town is cleared;
                ' country and province keep their values.
                If dt.Rows.Count > 0 Then
                    PonerValor(dt.Rows(0)("IdPais"), Me.uxPanelDireccion.ComboBoxPais)
                    PonerValor(dt.Rows(0)("IdProvincia"), Me.uxPanelDireccion.ComboBoxProvincia)
                    PonerValor(dt.Rows(0)("Nombre"), Me.uxPanelDireccion.TextBoxPoblacion)
                Else
                    Me.uxPanelDireccion.TextBoxPoblacion.Text = ""
                End If
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            ValidarDatos = True

            ' Both checks always run, so every missing field is flagged in one pass, and fields
            ' that pass have their earlier error cleared.
            If Not Me.uxfndPropietario.ValorNullableOfInteger.HasValue Then
                Me.uxErrorProvider.SetError(Me.uxfndPropietario, "Por favor, seleccione el registro al que se asocia.")
                ValidarDatos = False
            Else
                Me.uxErrorProvider.SetError(Me.uxfndPropietario, String.Empty)
            End If

            If String.IsNullOrEmpty(Me.uxtxtNombre.Valor) Then
                Me.uxErrorProvider.SetError(Me.uxtxtNombre, "Por favor, introduzca un nombre.")
                ValidarDatos = False
            Else
                Me.uxErrorProvider.SetError(Me.uxtxtNombre, String.Empty)
            End If
        Catch ex As Exception
            ' An exception while validating counts as invalid data, so nothing is saved.
            ValidarDatos = False
            Log(ex, Me)
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)
        Try
            ' Sends the identity as an extra parameter that is bound to no column.
            enlaces.ParametrosExtra.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)

            enlaces.Add("Direccion", "@Direccion").Valor = Me.uxPanelDireccion.TextBoxDireccion.Text
            enlaces.Add("IdPais", "@IdPais").Valor = Me.uxPanelDireccion.ComboBoxPais.SelectedValue
            enlaces.Add("CP", "@CP").Valor = Me.uxPanelDireccion.TextBoxCodigoPostal.Text
            enlaces.Add("IdProvincia", "@IdProvincia").Valor = Me.uxPanelDireccion.ComboBoxProvincia.SelectedValue
            enlaces.Add("Poblacion", "@Poblacion").Valor = Me.uxPanelDireccion.TextBoxPoblacion.Text

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        Try
            ' Only a new record gets its owner link. Edits never change it, which matches the
            ' locked selectors.
            If Me.TipoApertura = TipoAperturaFormularioModificacion.Alta Then
                Dim parametros As New Datos.GestorParametros
                ' The link's own id is returned through this output parameter, which starts at 0.
                parametros.Add("@IdDireccionEnvioPropietario", 0, ParameterDirection.Output)
                ' Passes the form's record id under the parameter name the base class provides.
                parametros.Add(Me.NombreId, Me.Id)
                parametros.Add("@IdPropietario", Me.uxfndPropietario.ValorNullableOfInteger)
                parametros.Add("@IdTipoPropietario", Me.uxcmbTipoPropietario.ValorNullableOfInteger)
                parametros.Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
                Comun.Datos.Execute("up_DireccionesEnvio_Propietarios_Insert", parametros)
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

End Class
