Imports System.Data.SqlClient

''' <summary>
''' Edit form for a fee or expense settlement on a treasury account. It keeps the linked journal
''' entry in step with the saved record and refuses saves that fall in a locked accounting period.
''' </summary>
Public Class CuentasTesoreriaLiquidacionesModiForm

#Region " Propiedades "


#Region " IdSociedad "

    Private iIdSociedad As Integer

    Public Property IdSociedad() As Integer
        Get
            Return iIdSociedad
        End Get
        Set(ByVal value As Integer)
            iIdSociedad = value
        End Set
    End Property

#End Region

#Region " IdTesoreria "

    Private iIdTesoreria As Integer

    Public Property IdTesoreria() As Integer
        Get
            Return iIdTesoreria
        End Get
        Set(ByVal value As Integer)
            iIdTesoreria = value
        End Set
    End Property

#End Region

#Region " IdTipoPropietarioContabilidad "

    ''' <summary>
    ''' Owner type passed when loading the entry and checking locks. A caller may change it before
    ''' the form loads.
    ''' </summary>
    Private iIdTipoPropietarioContabilidad As Integer = 20
    Public Property IdTipoPropietarioContabilidad() As Integer
        Get
            Return iIdTipoPropietarioContabilidad
        End Get
        Set(ByVal value As Integer)
            iIdTipoPropietarioContabilidad = value
        End Set
    End Property

#End Region

#End Region

#Region " Variables "

    ''' <summary>
    ''' Stays True until PostInicializacion has run, so the change events fired while controls are
    ''' filled do not recalculate the total.
    ''' </summary>
    Private bCargando As Boolean = True
    Private bGuardando As Boolean = False

#Region " Variables Contabilidad "

    Private myContabilidadEjercicio As ComunGeneral.Otros.ContabilidadEjercicio = Nothing
    Private myContabilidadAsiento As ComunGeneral.Otros.ContabilidadAsiento = Nothing

#End Region

#End Region

#Region " Formulario "

#Region " Preinicialización "

    Public Overrides Sub PreInicializacion()

        Try


            ' An existing settlement cannot be moved to another company.
            If Me.Id <> 0 Then
                uxcmbSociedad.Enabled = False
            End If

            ' A company or treasury preset by the caller is fixed and cannot be changed here.
            If iIdSociedad > 0 Then
                uxcmbSociedad.Valor = iIdSociedad
                uxcmbSociedad.Enabled = False
            End If

            If iIdTesoreria > 0 Then
                uxcmbTesoreria.Valor = iIdTesoreria
                uxcmbTesoreria.Enabled = False
            End If

        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

#End Region

#Region " CargarDatos "

    ''' <summary>
    ''' PostInicializacion reads the stored Tipo from myDataTable, not from this table.
    ''' </summary>
    Public Overrides Function CargarDatos() As System.Data.DataTable

        ' Retornamos una tabla vacía para que no ejecute el procedimiento almacenado.
        Return New DataTable

    End Function

#End Region

#Region " CargarControles "

    Public Overrides Sub CargarControles()

        ' Esta función no hará nada ya que no existe ningún Procedimientos
        ' Almacenado que nos devuelva datos.

    End Sub

#End Region

#Region " Postinicialización "

    ''' <summary>
    ''' Sets the type options from the stored record, then loads the fiscal year and lock state. The
    ''' total can only be recalculated after this finishes.
    ''' </summary>
    Public Overrides Sub PostInicializacion()

        Try

            If Me.Id <> 0 Then

                With myDataTable.Rows(0)
                    ' Tipo 1 means income and anything else means expense. This must match the 1/0
                    ' written in GuardarDatos.
                    uxoptIngreso.Checked = (CInt(.Item("Tipo")) = 1)
                    uxoptGasto.Checked = Not uxoptIngreso.Checked
                End With

            End If

            ' Contabilidad
            Call ContabilidadInicializacion()


            ' Permitimos los eventos programados en la carga previa del formulario (Ej. Mensaje de Bloqueo).
            bCargando = False

        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try


    End Sub

#End Region

#Region " ValidarDatos "

    Public Overrides Function ValidarDatos() As Boolean

        Try

            uxErrorProvider.Clear()
            ValidarDatos = True

            If String.IsNullOrEmpty(uxtxtConcepto.Valor) = True Then
                uxErrorProvider.SetError(uxtxtConcepto, "Por favor, introduzca una descripcion.")
                ValidarDatos = False
            Else
                uxErrorProvider.SetError(uxtxtConcepto, String.Empty)
            End If

            If ValidarDatos = True Then
                ' The accounting check runs only when the description is valid, so at most one of
                ' the two errors is shown.
                ValidarDatos = ContabilidadValidarDatos()
            End If

        Catch ex As Exception
            ValidarDatos = False
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Function

#End Region

#Region " GuardarDatos "

#Region " GuardarDatosInterno "

    ''' <summary>
    ''' Wraps the base save with the lock check and overwrite confirmation. bGuardando is True only
    ''' while the base save runs.
    ''' </summary>
    Public Overrides Sub GuardarDatosInterno()
        Dim gestorParametros As New Recursos.Comun.Datos.GestorParametros
        Dim PermitirModificacionRegistroResultado As ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroResultado = Nothing

        Try

            ' Comprobamos si el usuario no ha modificado los datos bajo un periodo bloqueado
            PermitirModificacionRegistroResultado = ContabilidadComprobarPermitirModificacionRegistro()

            ' The locked-period check runs before the entry is loaded or the user is asked
            ' anything.
            If PermitirModificacionRegistroResultado.bPermitirModificacion = False Then
                MsgBox(PermitirModificacionRegistroResultado.sCausa, MsgBoxStyle.Information, "Guardar")
                Exit Sub
            End If

            ' Asignamos el asiento cargado
            myContabilidadAsiento = ComunGeneral.Otros.ContabilidadCargarAsiento(iIdTipoPropietarioContabilidad, Me.Id)

            ' Si manda al usuario advertencia de la sobreescritura del asiento
            If myContabilidadAsiento.iIdAsiento > 0 _
            And myContabilidadAsiento.iContabilidadModoTrabajo = ComunGeneral.Otros.ContabilidadModoTrabajo.GeneracionAutomaticaAsientos Then

                ' An existing entry in automatic mode gets overwritten, so the user must confirm
                ' first. PreguntarAlGuardar is switched off so the base save does not ask a second
                ' time, then restored. Answering No saves nothing.
                If MsgBox("Esta liquidacion ya tiene creado un asiento. Al guardar los datos se modificará ese asiento con los nuevos datos. ¿Desea continuar? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Confirmación") = MsgBoxResult.Yes Then

                    Me.bGuardando = True
                    Me.PreguntarAlGuardar = False
                    MyBase.GuardarDatosInterno()
                    Me.PreguntarAlGuardar = True
                    Me.bGuardando = False

                End If

            Else
                ' Guardamos los datos.
                Me.bGuardando = True
                MyBase.GuardarDatosInterno()
                Me.bGuardando = False

            End If

        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

#End Region

#Region " GuardarDatos "

    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)

        enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
        ' Income is stored as 1 and expense as 0. PostInicializacion reads it back with the same
        ' rule.
        enlaces.ParametrosExtra.Add("@Tipo", IIf(uxoptIngreso.Checked = True, 1, 0))

    End Sub

#End Region

#Region " GuardarOtrosDatos "

    Public Overrides Sub GuardarOtrosDatos()

        Call ContabilidadGuardarAsientos()

    End Sub

#End Region

#End Region

#End Region

#Region " EventosFormulario "

    Private Sub uxoptIngreso_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxoptIngreso.CheckedChanged
        ' Changing the type clears the withholding, except while the form is loading, and withholding
        ' stays editable only for income. An expense therefore ends up with the withholding cleared,
        ' so its total is just the amount.
        If bCargando = False Then
            uxtxtRetencion.BorrarValor()
        End If

        uxtxtRetencion.Enabled = uxoptIngreso.Checked


    End Sub

    Private Sub uxcmbSociedad_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbSociedad.SelectedValueChanged
        ' The treasury list is filtered by company, so it is reloaded whenever the company
        ' changes.
        uxcmbTesoreria.ParametrosSelect.Parametros("@IdSociedad").Value = CInt(uxcmbSociedad.Valor)
        uxcmbTesoreria.CargaDatosAhora()
    End Sub

    Private Sub uxtxtImporte_TextChangedTextBox(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtImporte.TextChangedTextBox
        Call CalcularTotal()
    End Sub

    Private Sub uxtxtRetencion_TextChangedTextBox(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxtxtRetencion.TextChangedTextBox
        Call CalcularTotal()
    End Sub

    Private Sub CalcularTotal()

        ' The amount, and for income the withholding, must be numeric, or the total keeps its
        ' previous value. While loading, nothing is recalculated. Example: amount 1000 and
        ' withholding 150 give a total of 850.00.
        If bCargando = False _
        AndAlso IsNumeric(uxtxtImporte.Valor) = True _
        AndAlso (uxoptIngreso.Checked = False OrElse IsNumeric(uxtxtRetencion.Valor) = True) Then ' Para que no salte la validación al cargar el formulario.
            If uxoptIngreso.Checked = True Then
                uxtxtTotal.Valor = Format(CDec(uxtxtImporte.Valor) - CDec(uxtxtRetencion.Valor), "N")
            Else
                uxtxtTotal.Valor = Format(CDec(uxtxtImporte.Valor), "N")
            End If
        End If

    End Sub

#End Region

#Region " Contabilidad "

    ''' <summary>
    ''' Carga los datos del asiento contable.
    ''' </summary>
    ''' <remarks>El asiento se carga en el evento PostInicializacion</remarks>
    Private Sub ContabilidadInicializacion()

        Dim myPermitirModificacionRegistro As ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroResultado = New ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroResultado

        Try

            ' Cargamos el ejercicio desde la fecha del registro.
            myContabilidadEjercicio = ComunGeneral.Otros.ContabilidadCargarEjercicio(CInt(uxcmbSociedad.Valor), CDate(Recursos.Comun.Datos.IsNullOrNothing(uxpckFecha.ValorNullableOfDate, "01/01/1900")).Year)

            ' Controlamos si el usuario puede modificar el registro.
            myPermitirModificacionRegistro = ContabilidadComprobarPermitirModificacionRegistro()

            ' Si estamos modificando un registro mostramos el icono de error y bloqueamos la operacion
            If Me.ModoVer = False Then
                ' Only outside view mode: Save is disabled when the record is locked, and the
                ' cause appears as an error icon on the button.
                uxbtnGuardar.Enabled = myPermitirModificacionRegistro.bPermitirModificacion
                uxErrorProvider.SetError(uxbtnGuardar, myPermitirModificacionRegistro.sCausa)
            End If


        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Valida los datos del asiento capturado.
    ''' </summary>
    Public Function ContabilidadValidarDatos() As Boolean

        Dim myPermitirModificacionRegistro As ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroResultado = New ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroResultado

        Try

            ' The fiscal year is reloaded from the current date, so ContabilidadGuardarAsientos
            ' uses the work mode of the year the user picked, not the one loaded at startup.
            ContabilidadValidarDatos = True

            ' Cargamos el ejercicio desde la fecha del registro.
            myContabilidadEjercicio = ComunGeneral.Otros.ContabilidadCargarEjercicio(CInt(uxcmbSociedad.Valor), CDate(Recursos.Comun.Datos.IsNullOrNothing(uxpckFecha.ValorNullableOfDate, "01/01/1900")).Year)

            ' Controlamos si el usuario puede modificar el registro.
            myPermitirModificacionRegistro = ContabilidadComprobarPermitirModificacionRegistro()

            If myPermitirModificacionRegistro.bPermitirModificacion = False Then
                ContabilidadValidarDatos = False
                uxErrorProvider.SetError(uxbtnGuardar, myPermitirModificacionRegistro.sCausa)
                ' Leaves with False, keeping the cause shown on the Save button.
                Exit Try
            Else
                uxErrorProvider.SetError(uxbtnGuardar, String.Empty)
            End If

        Catch ex As Exception
            ContabilidadValidarDatos = False
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Function

    ''' <summary>
    ''' Genera / modifica los asientos contables.
    ''' </summary>
    Private Sub ContabilidadGuardarAsientos()

        Dim PermitirModificacionRegistro As ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroResultado = New ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroResultado

        Try

            ' Comprobamos si el usuario no ha modificado los datos bajo un periodo bloqueado
            PermitirModificacionRegistro = ContabilidadComprobarPermitirModificacionRegistro()

            ' Si no está creando datos y puede modificar el registro, modificamos los asientos
            If Me.Id > 0 _
            And PermitirModificacionRegistro.bPermitirModificacion = True _
            And myContabilidadEjercicio.iContabilidadModoTrabajo = ComunGeneral.Otros.ContabilidadModoTrabajo.GeneracionAutomaticaAsientos Then
                ' Runs only for a record with an Id, when modification is allowed and the year
                ' generates entries automatically.
                ComunGeneral.Otros.ContabilidadGenerarModificarAsientos(Me, Me.IdTipoPropietarioContabilidad, CStr(Me.Id), False, True)
            End If

        Catch ex As Exception
            Call Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Indica si el usuario puede modificar el registro en base a los bloqueos de regularización, acumulación y liquidación y el ejercicio contable del registro.
    ''' </summary>
    ''' <remarks>Solo controla el Insert o el Update de los datos. Si se está duplicando estudiamos si puede crear ese registro o no.</remarks>
    Private Function ContabilidadComprobarPermitirModificacionRegistro() As ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroResultado

        Dim source As DataRow = Nothing
        Dim result As ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroResultado = New ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroResultado

        Try

            result.bPermitirModificacion = True

            ' New and duplicated records are checked as an insert, using only the chosen company,
            ' year and date. Existing records are also compared against the stored company and
            ' date, so moving a record into or out of a locked period is caught.
            If Me.Id = 0 _
                Or (Me.Id > 0 And ModoDuplicar = True) Then

                ' An empty date falls back to 01/01/1900, so the check then runs against year
                ' 1900.
                result = ComunGeneral.Otros.ContabilidadPermitirModificacionRegistro(CInt(uxcmbSociedad.Valor), CDate(Recursos.Comun.Datos.IsNullOrNothing(uxpckFecha.ValorNullableOfDate, "01/01/1900")).Year, ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroTipoAccion.Insertar, 0, 0, 0, 0, CDate(Recursos.Comun.Datos.IsNullOrNothing(uxpckFecha.ValorNullableOfDate, "01/01/1900")), Nothing)

            ElseIf Not myDataTable Is Nothing _
            AndAlso myDataTable.Rows.Count > 0 Then

                source = myDataTable.Rows(0)


                result = ComunGeneral.Otros.ContabilidadPermitirModificacionRegistro(CInt(uxcmbSociedad.Valor), CDate(Recursos.Comun.Datos.IsNullOrNothing(uxpckFecha.ValorNullableOfDate, "01/01/1900")).Year, _
                ComunGeneral.Otros.ContabilidadPermitirModificacionRegistroTipoAccion.Modificar, _
                CInt(Recursos.Comun.Datos.IsNullOrNothing(source("IdSociedad"), 0)), CDate(Recursos.Comun.Datos.IsNullOrNothing(source("Fecha"), "01/01/1900")).Year, Me.IdTipoPropietarioContabilidad, _
                Me.Id, CDate(Recursos.Comun.Datos.IsNullOrNothing(uxpckFecha.ValorNullableOfDate, "01/01/1900")), CDate(Recursos.Comun.Datos.IsNullOrNothing(source("Fecha"), "01/01/1900")))

            End If

            ContabilidadComprobarPermitirModificacionRegistro = result

        Catch ex As Exception
            ' Any error while checking makes the result refuse the modification.
            result.bPermitirModificacion = False
            ContabilidadComprobarPermitirModificacionRegistro = result
        End Try

    End Function

#End Region

End Class
