' Edit form for a transfer between two treasury accounts of one company that also keeps the
' record's accounting entry in step with it. The company and the date pick an accounting year,
' held in myContabilidadEjercicio. That year is loaded at start-up and again during validation,
' and is read when entries are generated. Every save path first asks
' ContabilidadComprobarPermitirModificacionRegistro whether the record may change. That check runs
' at start-up, in validation, before the base save and before entry generation, and a denial stops
' the step it guards.
Imports System.Data.SqlClient
Imports Recursos.Comun
Imports General.ComunGeneral.Otros
Public Class CuentasTesoreriaTraspasosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20
#Region "Declaraciones globales"
    Dim bCargando As Boolean = True

    ''' <summary>
    ''' Set to True only while the base save runs, in both branches of GuardarDatosInterno.
    ''' </summary>
    Dim bGuardando As Boolean = False
    ''' <summary>
    ''' Loaded from the selected company and the year of the chosen date.
    ''' ContabilidadGuardarAsientos reads its working mode, so a save that reaches entry generation
    ''' without a loaded year fails there and is only logged.
    ''' </summary>
    Dim myContabilidadEjercicio As ContabilidadEjercicio = Nothing
    ''' <summary>
    ''' Filled in GuardarDatosInterno by looking up the entry for TipoPropietarioContabilidad and
    ''' the record Id.
    ''' </summary>
    Dim myContabilidadAsiento As ContabilidadAsiento = Nothing


    ''' <summary>
    ''' Preset by the caller. It is applied only to a new record (Id = 0) and only when it is
    ''' greater than zero, and then the company combo is locked.
    ''' </summary>
    Public Property IdSociedad As Integer
    ''' <summary>
    ''' Same rule as IdSociedad, applied to the origin treasury combo.
    ''' </summary>
    Public Property IdTesoreria As Integer
    '***** Definición de propiedades
    Private _TipoPropietarioContabilidad As Int32 = 14
    Public Property TipoPropietarioContabilidad() As Int32
        Get
            Return Me._TipoPropietarioContabilidad
        End Get
        Set(ByVal value As Int32)
            Me._TipoPropietarioContabilidad = value
        End Set
    End Property
#End Region

#Region "Procedimientos generales"
    Public Overrides Sub PreInicializacion()
        Try
            ' Id = 0 means a new record. For existing records only the company is locked and the
            ' treasury combos stay editable.
            If Me.Id = 0 Then
                If Me.IdSociedad > 0 Then
                    Me.uxcmbSociedad.Valor = Me.IdSociedad
                    Me.uxcmbSociedad.Enabled = False
                End If
                If Me.IdTesoreria > 0 Then
                    Me.uxcmbTesoreriaOrigen.Valor = Idtesoreria
                    Me.uxcmbTesoreriaOrigen.Enabled = False
                End If
            Else
                Me.uxcmbSociedad.Enabled = False
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
    Public Overrides Sub PostInicializacion()
        'Conta
        ContabilidadInicializacion()
    End Sub
    ''' <summary>
    ''' Each field check sets or clears its own error, so every failing field is marked at once. The
    ''' accounting permission is consulted only when the field checks pass.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Dim blnResultado As Boolean
        Try

            blnResultado = True
            If String.IsNullOrEmpty(uxtxtConcepto.Valor) Then
                uxErrorProvider.SetError(uxtxtConcepto, "Por favor, introduzca un concepto.")
                blnResultado = False
            Else
                uxErrorProvider.SetError(uxtxtConcepto, String.Empty)
            End If
            ' Compares the selected ids as integers. For example, origin 5 and destination 5 fail,
            ' while 5 and 7 pass.
            If CInt(uxcmbTesoreriaOrigen.Valor) = CInt(uxcmbTesoreriaDestino.Valor) Then
                uxErrorProvider.SetError(uxcmbTesoreriaDestino, "La Tesorería de destino no puede ser igual a la de origen.")
                blnResultado = False
            Else
                uxErrorProvider.SetError(uxcmbTesoreriaDestino, String.Empty)
            End If
            If blnResultado Then
                'Conta
                blnResultado = ContabilidadValidarDatos()
            End If
        Catch ex As Exception
            blnResultado = False
            ControlErrores.Log(ex, Me)

        End Try
        Return blnResultado
    End Function

    ''' <summary>
    ''' Checks the accounting permission first, then decides whether to ask before calling the base
    ''' save. Any exception is logged and the save is abandoned without rethrowing.
    ''' </summary>
    Public Overrides Sub GuardarDatosInterno()
        Dim miContabilidadPermitirModificacionRegistroResultado As ContabilidadPermitirModificacionRegistroResultado = Nothing
        Dim gestorp As New Datos.GestorParametros

        Try


            'Conta
            miContabilidadPermitirModificacionRegistroResultado = ContabilidadComprobarPermitirModificacionRegistro()
            ' A denial shows its cause and nothing is saved.
            If Not miContabilidadPermitirModificacionRegistroResultado.bPermitirModificacion Then
                MsgBox(miContabilidadPermitirModificacionRegistroResultado.sCausa, vbInformation, "Guardar")
                Exit Sub
            End If

            myContabilidadAsiento = ContabilidadCargarAsiento(TipoPropietarioContabilidad, Me.Id)


            ' The user is asked to confirm only when an entry already exists and the mode
            ' generates entries automatically. Otherwise the save goes ahead without asking.
            ' Answering No saves nothing.
            If myContabilidadAsiento.iIdAsiento > 0 And myContabilidadAsiento.iContabilidadModoTrabajo = ContabilidadModoTrabajo.GeneracionAutomaticaAsientos Then
                If MsgBox("Este registro ya tiene creado un asiento. Al guardar los datos se modificará ese asiento con los nuevos datos. ¿Desea continuar? ", vbQuestion + vbYesNo, "Confirmación") = MsgBoxResult.Yes Then
                    bGuardando = True
                    ' The base prompt is switched off for this call because the user has just
                    ' answered here. It is restored afterwards.
                    PreguntarAlGuardar = False
                    'Guardar los datos
                    MyBase.GuardarDatosInterno()
                    PreguntarAlGuardar = True
                    bGuardando = False
                End If
            Else 'SI NO TIENE ASIENTO CREADO, NO LE PREGUNTAMOS
                'Guardar los datos
                bGuardando = True
                mybase.GuardarDatosInterno()
                bGuardando = False
            End If
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)
        ' Extra parameters sent with the save: the global identity id and the company currently
        ' chosen in the combo.
        enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)
        enlaces.ParametrosExtra.Add("@IdSociedad", CInt(uxcmbSociedad.Valor))
    End Sub
    Public Overrides Sub GuardarOtrosDatos()
        ContabilidadGuardarAsientos()
    End Sub
    Private Sub uxcmbSociedad_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles uxcmbSociedad.SelectedValueChanged
        Try
            'Cambio la propiedad para que carguen las tesorerías de la sociedad elegida.
            uxcmbTesoreriaOrigen.ParametrosSelect.Parametros("@IdSociedad").Value = CInt(uxcmbSociedad.Valor)
            uxcmbTesoreriaOrigen.CargaDatosAhora()
            'Cambio la propiedad para que carguen las tesorerías de la sociedad elegida.
            uxcmbTesoreriaDestino.ParametrosSelect.Parametros("@IdSociedad").Value = CInt(uxcmbSociedad.Valor)
            uxcmbTesoreriaDestino.CargaDatosAhora()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub
#End Region

#Region "Procedimientos relacionados con la contabilidad"

#Region "Procedimientos privados relacionados con la contabilidad"
    Private Sub ContabilidadInicializacion()
        Dim ModificacionRegistroResultado As ContabilidadPermitirModificacionRegistroResultado = Nothing
        Try
            ' A missing date becomes 01/01/1900, so its year 1900 is used to find the accounting
            ' year.
            myContabilidadEjercicio = ContabilidadCargarEjercicio(CInt(Me.uxcmbSociedad.Valor), CDate(Datos.IsNullOrNothing(Me.uxpckFecha.ValorNullableOfDate, "01/01/1900")).Year)
            ModificacionRegistroResultado = ContabilidadComprobarPermitirModificacionRegistro()
            ' In view mode the save button is left untouched. Otherwise it is enabled only when
            ' the change is allowed, and the error provider shows the cause on it.
            If Not Me.ModoVer Then
                Me.uxbtnGuardar.Enabled = ModificacionRegistroResultado.bPermitirModificacion
                Me.uxErrorProvider.SetError(Me.uxbtnGuardar, ModificacionRegistroResultado.sCausa)
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Function ContabilidadValidarDatos() As Boolean
        Dim blnResultado As Boolean
        Dim miContabilidadPermitirModificacionRegistroResultado As ContabilidadPermitirModificacionRegistroResultado = Nothing

        Try
            blnResultado = True
            'Cargar el ejercicio de la fecha elegida para ver si se halla generada contablilidad
            myContabilidadEjercicio = ContabilidadCargarEjercicio(CInt(Me.uxcmbSociedad.Valor), CDate(Datos.IsNullOrNothing(Me.uxpckFecha.ValorNullableOfDate, "01/01/1900")).Year)
            miContabilidadPermitirModificacionRegistroResultado = ContabilidadComprobarPermitirModificacionRegistro()
            If Not miContabilidadPermitirModificacionRegistroResultado.bPermitirModificacion Then
                blnResultado = miContabilidadPermitirModificacionRegistroResultado.bPermitirModificacion
                Me.uxErrorProvider.SetError(Me.uxbtnGuardar, miContabilidadPermitirModificacionRegistroResultado.sCausa)
                ' Leaving early skips the clearing below, so the denial cause stays shown on the
                ' save button.
                Exit Try
            End If

            Me.uxErrorProvider.SetError(Me.uxbtnGuardar, String.Empty)
        Catch ex As Exception
            blnResultado = False
            ControlErrores.Log(ex, Me)
        End Try
        Return blnResultado
    End Function

    Private Sub ContabilidadGuardarAsientos()
        Dim myModificacionRegistroResultado As ContabilidadPermitirModificacionRegistroResultado = Nothing
        Dim reca As Recursos.Comun.ControlUX.GalvaraForm
        Try
            myModificacionRegistroResultado = ContabilidadComprobarPermitirModificacionRegistro()
            ' Entries are generated only for a stored record (Id > 0), when the change is allowed,
            ' and when the loaded year works in automatic generation mode.
            If Me.Id > 0 And myModificacionRegistroResultado.bPermitirModificacion And myContabilidadEjercicio.iContabilidadModoTrabajo = ContabilidadModoTrabajo.GeneracionAutomaticaAsientos Then
                reca = Me
                ' The form is passed as its GalvaraForm base. The last two flags are fixed for
                ' this record type.
                ContabilidadGenerarModificarAsientos(reca, TipoPropietarioContabilidad, Me.id, False, True)
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try

    End Sub

    Private Function ContabilidadComprobarPermitirModificacionRegistro() As ContabilidadPermitirModificacionRegistroResultado
        Dim miContabilidadPermitirModificacionRegistroResultado As New ContabilidadPermitirModificacionRegistroResultado
        Dim miDataRow As DataRow
        Try
            miContabilidadPermitirModificacionRegistroResultado.bPermitirModificacion = True
            ' And binds tighter than Or, so this reads as Id = 0 Or (Id > 0 And ModoDuplicar).
            ' Both a new record and a duplicate are checked as insertions.
            If Me.Id = 0 Or Me.Id > 0 And Me.ModoDuplicar Then 'Estamos en una inserción
                ' An insertion has no stored original, so zeros are passed for the original
                ' company, year, owner type and id, and Date.MinValue for the original date.
                miContabilidadPermitirModificacionRegistroResultado = ContabilidadPermitirModificacionRegistro(Me.uxcmbSociedad.Valor, CDate(Datos.IsNullOrNothing(Me.uxpckFecha.ValorNullableOfDate, "01/01/1900")).Year, ContabilidadPermitirModificacionRegistroTipoAccion.Insertar, 0, 0, 0, 0, Datos.IsNullOrNothing(Me.uxpckFecha.ValorNullableOfDate, "01/01/1900"), Date.MinValue)
            Else 'Estamos en una modificación
                ' A modification compares the new company and date with those of the loaded row.
                ' If there is no data table or it has no rows, the default result, which allows
                ' the change, is returned.
                If myDataTable IsNot Nothing Then
                    If myDataTable.Rows.Count > 0 Then
                        miDataRow = myDataTable.Rows(0)
                        miContabilidadPermitirModificacionRegistroResultado = ContabilidadPermitirModificacionRegistro(Me.uxcmbSociedad.Valor, CDate(Datos.IsNullOrNothing(Me.uxpckFecha.ValorNullableOfDate, "01/01/1900")).Year, ContabilidadPermitirModificacionRegistroTipoAccion.Modificar, Datos.IsNullOrNothing(miDataRow("IdSociedad"), 0), CDate(Datos.IsNullOrNothing(miDataRow("Fecha"), "01/01/1900")).Year, Me.TipoPropietarioContabilidad, Me.Id, Datos.IsNullOrNothing(Me.uxpckFecha.ValorNullableOfDate, "01/01/1900"), Datos.IsNullOrNothing(miDataRow("Fecha"), "01/01/1900"))
                    End If
                End If
            End If

            Return miContabilidadPermitirModificacionRegistroResultado

        Catch ex As Exception
            ' Any failure while checking counts as a denial, so callers refuse to save.
            miContabilidadPermitirModificacionRegistroResultado.bPermitirModificacion = False
            Return miContabilidadPermitirModificacionRegistroResultado

        End Try

    End Function
#End Region
#End Region

End Class
