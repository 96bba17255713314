' Edits a contact template: a list of owner entries (owner type plus owner) shown in uxgrd, and a
' weekly schedule grid with one column per weekday holding morning and afternoon start and end
' times, total hours and a call count. PostInicializacion builds the schedule grid's seven rows
' and seven day columns, then fills them from the stored per-day schedules and ticks each day's
' checkbox. Edits made through the time picker or the Delete key set the column's Tag and
' recompute that day's total; toggling a day checkbox blanks that column and sets its Tag too.
' ValidarDatos checks every day's times before saving. GuardarOtrosDatos stores the owner list,
' inserts or updates each day column whose Tag is set, then deletes the schedule ids queued when
' surplus columns were removed.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX

Public Class ContactosPlantillasModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' Base date for time arithmetic: each cell time is rebuilt as dtFecha plus its hour and
    ''' minute, so times from different cells compare and subtract by time of day alone.
    ''' </summary>
    Private dtFecha As DateTime
    ''' <summary>
    ''' Search form to open for the chosen owner type, as "Assembly.FormName" or just "FormName";
    ''' set by the type combo handler and read by the finder button handler, which does nothing
    ''' while it is empty.
    ''' </summary>
    Private sFormulario_Realizador As String
    ''' <summary>
    ''' Scratch holder for an accent-free weekday name, used to build column names of the form
    ''' "uxColumn" &amp; Dia.
    ''' </summary>
    Private Dia As String
    Private IdContactoPlantillaHorario As Integer
    Private IdHorario As Integer
    ''' <summary>
    ''' Comma-terminated list of schedule ids, such as "12,15,", gathered when surplus day columns
    ''' are dropped; GuardarOtrosDatos passes it to the delete procedure and then empties it.
    ''' </summary>
    Private sCadenaIdsContactoPlantillaHorarioEliminados As String
    Private bCambiosRealizados As Boolean
    ''' <summary>
    ''' While True, the seven day-checkbox handlers return at once, so that ticking boxes during
    ''' loading does not blank the schedule just read into the grid.
    ''' </summary>
    Private bInicializando As Boolean
    ''' <summary>
    ''' myDataTableTipos backs the owner grid uxgrd; GuardarDatosLinea adds rows to it,
    ''' GuardarDatosLinea reads it for its duplicate check, and GuardarOtrosDatos writes it back to
    ''' the database.
    ''' </summary>
    Private myDataTableTipos, myDataTableFechas, myDataTableDias As DataTable

#Region "Declaraciones"
    ''' <summary>
    ''' Row indexes of uxgrdFechas; the values 0 to 6 match the seven rows PostInicializacion adds,
    ''' so row 0 is the hidden id row and row 6 is the call count.
    ''' </summary>
    Private Enum iFilasGrid
        IdContactoPlantillaHorario = 0
        HoraMañanaInicio
        HoraMañanaFin
        HoraTardeInicio
        HoraTardeFin
        HorasTotales
        Llamadas
    End Enum
#End Region

#Region "Llamadas a formularios"
#End Region

#Region "Propiedades"
    'Guardamos el id que menciona el declarador de esta propiedad
    'y en el campo que diga el nombre Id se guardará este id
    Public Property IdTipoPropietario_Realizador() As Integer
        Get
            Return _IdTipoPropietario_Realizador
        End Get
        Set(value As Integer)
            _IdTipoPropietario_Realizador = value
        End Set
    End Property

    Private _IdTipoPropietario_Realizador As Integer

    'Guardamos el id que menciona el declarador de esta propiedad
    'y en el campo que diga el nombre Id se guardará este id
    Public Property IdPropietario_Realizador() As Integer
        Get
            Return _IdPropietario_Realizador
        End Get
        Set(value As Integer)
            _IdPropietario_Realizador = value
        End Set
    End Property

    ''' <summary>
    ''' Read by the owner-type combo handler: when above zero, the finder is preloaded with this
    ''' owner's record.
    ''' </summary>
    Private _IdPropietario_Realizador As Integer

#End Region

#Region "Metodos Heredados"


    ''' <summary>
    ''' Clears the loading flag so that user clicks on the day checkboxes take effect.
    ''' </summary>
    Public Overrides Sub CargarControles()
        bInicializando = False
    End Sub


    ''' <summary>
    ''' Loads the form's data. The owner grid is filled first, then the schedule grid gets its rows
    ''' and its day columns, and only after that are stored values written into cells looked up by
    ''' column name. Any exception is logged and the rest of the loading is skipped.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Try
            ' Index 0 is Monday and index 6 is Sunday, so day number n maps to arrChkDiasSemana(n
            ' - 1).
            Dim arrChkDiasSemana As New List(Of CheckBox)
            Dim nDia As Integer = 0

            arrChkDiasSemana.Add(uxchkLunes)
            arrChkDiasSemana.Add(uxchkMartes)
            arrChkDiasSemana.Add(uxchkMiercoles)
            arrChkDiasSemana.Add(uxchkJueves)
            arrChkDiasSemana.Add(uxchkViernes)
            arrChkDiasSemana.Add(uxchkSabado)
            arrChkDiasSemana.Add(uxchkDomingo)

            ' One row per owner entry of this template; the table is kept in a field because
            ' GuardarOtrosDatos writes it back through GestorEnlaces.
            myDataTableTipos = Datos.Select("up_ContactosPlantillasTipos_Select", "@IdContactoPlantilla", Me.Id)
            ControlUX.CargaGrid(myDataTableTipos, uxgrd)

            ' Seven rows, indexes 0 to 6, one for each value of iFilasGrid.
            For iFila As Integer = 0 To 6
                uxgrdFechas.Rows.Add()
            Next

            'Ocultamos la fila del identificador
            uxgrdFechas.Rows(0).Visible = False
            ' The hidden row 0 stores each day's IdContactoPlantillaHorario; an empty cell there
            ' makes GuardarOtrosDatos insert that day instead of updating it.
            uxgrdFechas.Rows(0).Cells(0).Value = "IdContactoPlantillaHorario"
            uxgrdFechas.Rows(iFilasGrid.HoraMañanaInicio).Cells(0).Value = "Hora de inicio de mañana"
            uxgrdFechas.Rows(iFilasGrid.HoraMañanaFin).Cells(0).Value = "Hora de fin de mañana"
            uxgrdFechas.Rows(iFilasGrid.HoraTardeInicio).Cells(0).Value = "Hora de inicio de tarde"
            uxgrdFechas.Rows(iFilasGrid.HoraTardeFin).Cells(0).Value = "Hora de fin de tarde"
            uxgrdFechas.Rows(iFilasGrid.HorasTotales).Cells(0).Value = "Horas totales"
            uxgrdFechas.Rows(iFilasGrid.Llamadas).Cells(0).Value = "Llamadas"

            ' The day columns must exist before the loop below addresses cells by the names
            ' "uxColumn" & NombreDia.
            RecargarGridDias()

            ' When Id is 0 no per-day schedules are read and the grid keeps its blank cells.
            If Id <> 0 Then
                For nDia = 1 To 7
                    ' One query per day number, 1 to 7; a day with no stored row leaves its column
                    ' and its checkbox untouched.
                    Dim rwHorario As DataRow = Datos.SelectRegistro("up_ContactosPlantillasHorarios_Select", "@IdContactoPlantilla", Me.Id, "@Dia", nDia)

                    If Not (rwHorario Is Nothing) Then
                        ' The target column comes from the stored NombreDia and not from nDia, so
                        ' the stored day name must match the accent-free names built in
                        ' RecargarGridDias.
                        uxgrdFechas.Rows(0).Cells("uxColumn" & CStr(rwHorario.Item("NombreDia"))).Value = rwHorario.Item("IdContactoPlantillaHorario")
                        uxgrdFechas.Rows(iFilasGrid.HoraMañanaInicio).Cells("uxColumn" & CStr(rwHorario.Item("NombreDia"))).Value = rwHorario.Item("InicioMañana")
                        uxgrdFechas.Rows(iFilasGrid.HoraMañanaFin).Cells("uxColumn" & CStr(rwHorario.Item("NombreDia"))).Value = rwHorario.Item("FinMañana")
                        uxgrdFechas.Rows(iFilasGrid.HoraTardeInicio).Cells("uxColumn" & CStr(rwHorario.Item("NombreDia"))).Value = rwHorario.Item("InicioTarde")
                        uxgrdFechas.Rows(iFilasGrid.HoraTardeFin).Cells("uxColumn" & CStr(rwHorario.Item("NombreDia"))).Value = rwHorario.Item("FinTarde")
                        uxgrdFechas.Rows(iFilasGrid.HorasTotales).Cells("uxColumn" & CStr(rwHorario.Item("NombreDia"))).Value = rwHorario.Item("HorasTotales")

                        ' A day is ticked only when the stored Dia equals the loop's day and
                        ' CInt(HorasTotales) is above zero. CInt rounds half to even, so a stored
                        ' total of 0.5 becomes 0 and leaves the day unticked, while 7.5 becomes 8.
                        If CInt(Datos.IsNullOrNothing(rwHorario.Item("Dia"), 0)) = nDia AndAlso CInt(Datos.IsNullOrNothing(rwHorario.Item("HorasTotales"), 0)) > 0 Then
                            ' The flag is raised around each Checked change so the CheckedChanged
                            ' handler does not blank the cells filled just above.
                            bInicializando = True
                            arrChkDiasSemana(nDia - 1).Checked = True
                            bInicializando = False
                        Else
                            bInicializando = True
                            arrChkDiasSemana(nDia - 1).Checked = False
                            bInicializando = False
                        End If
                    End If
                Next
            End If

            ' Interval in minutes between calls; a null column is read as 0.
            Dim rw As DataRow = Datos.SelectRegistro("up_ContactosPlantillas_Select", "@IdContactoPlantilla", Me.Id)

            If Not rw Is Nothing Then
                uxnudIntervalo.Valor = CInt(Datos.IsNullOrNothing(rw.Item("Intervalo"), 0))
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[PostInicializacion]")
        End Try
    End Sub
#End Region

#Region "Metodos Locales"
    ''' <summary>
    ''' Reconfigures the owner finder for the newly selected owner type, using that type's stored
    ''' settings: its label, the filter parameter, the value and display columns, the select
    ''' procedure, and the search form to open.
    ''' </summary>
    Private Sub uxcmbTipoPropietarioRealizador_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoPropietario_Realizador.SelectedValueChanged
        'Para cambiar los parámetros del buscador según el tipo de cliente
        Dim rwTiposPropietario As DataRow

        Try
            ' The previous owner is cleared first, so an owner from another type never stays
            ' selected.
            uxfndPropietario_Realizador.TextoTextBox = ""
            uxfndPropietario_Realizador.Valor = 0

            rwTiposPropietario = Datos.SelectRegistro("up_ContactosTiposPropietarios_Select", "@IdTipoPropietario", uxcmbTipoPropietario_Realizador.Valor)

            If Not rwTiposPropietario Is Nothing Then
                uxfndPropietario_Realizador.Texto = rwTiposPropietario.Item("Nombre")
                uxfndPropietario_Realizador.NombreParametroFiltrado = Datos.IsNullOrNothing(rwTiposPropietario.Item("ParametroBuscar"), "")
                uxfndPropietario_Realizador.MiembroValor = Datos.IsNullOrNothing(rwTiposPropietario.Item("RegistroId"), "")
                uxfndPropietario_Realizador.MiembroMostrar = Datos.IsNullOrNothing(rwTiposPropietario.Item("RegistroMostrar"), "")
                uxfndPropietario_Realizador.ProcSelect = Datos.IsNullOrNothing(rwTiposPropietario.Item("ProcedimientoSelect"), "")
                ' When the form was given an owner id, the finder's parameters are replaced by a
                ' single one, named after the type's RegistroId column, and the data is loaded so
                ' that owner shows at once.
                If IdPropietario_Realizador > 0 Then
                    uxfndPropietario_Realizador.ParametrosSelect.Parametros.Clear()
                    uxfndPropietario_Realizador.ParametrosSelect.Parametros.Add(CStr(rwTiposPropietario.Item("RegistroId")), IdPropietario_Realizador)
                    uxfndPropietario_Realizador.CargaDatos()
                End If

                sFormulario_Realizador = Datos.IsNullOrNothing(rwTiposPropietario.Item("Formulario"), "")

            Else
                ' Unknown type: with no select procedure and no search form, the finder button
                ' handler returns at once.
                uxfndPropietario_Realizador.ProcSelect = String.Empty
                sFormulario_Realizador = String.Empty
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxcmbTipoPropietarioRealizador_SelectedValueChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the owner type's search form by reflection in selection mode and copies the chosen
    ''' record's name and id into the finder.
    ''' </summary>
    Private Sub uxfndPropietarioRealizador_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPropietario_Realizador.ClickBoton
        ' No search form is configured for the current owner type, so there is nothing to open.
        If Datos.IsNullOrNothing(sFormulario_Realizador, "") = "" Then Return

        Try

            Dim rutaEnsamblado As String
            Dim nombreFormulario As String
            Dim ensamblado As Reflection.Assembly
            Dim iPos As Integer
            Dim formulario As Object = Nothing
            Dim tipoFormulario As Type = Nothing
            Dim form20 As GalvaraFormBusqueda20
            Dim form As GalvaraFormBusqueda

            'Para mostrar el formulario de busqueda
            iPos = InStrRev(sFormulario_Realizador, ".", -1, CompareMethod.Binary)
            ' The text is split at its last dot, so "Ventas.ClientesBusquedaForm" loads assembly
            ' "Ventas" and form "ClientesBusquedaForm", while a dotted assembly name such as
            ' "A.B.Form" gives assembly "A.B".
            If iPos > 0 Then
                rutaEnsamblado = Mid(sFormulario_Realizador, 1, iPos - 1)
                nombreFormulario = Mid(sFormulario_Realizador, iPos + 1, sFormulario_Realizador.Length - iPos)
                ensamblado = Reflection.Assembly.Load(rutaEnsamblado)
            Else
                nombreFormulario = sFormulario_Realizador
                ' With no dot, the form is looked up in the application's entry assembly.
                ensamblado = Reflection.Assembly.GetEntryAssembly()
            End If

            ' The created instance is read back from formulario after this call.
            WindowsAPI.CogerObjetosParaInvocacion(ensamblado, formulario, tipoFormulario, nombreFormulario, Nothing)

            ' GalvaraFormBusqueda20 is tried first. The other branch is used for
            ' GalvaraFormBusqueda.
            form20 = TryCast(formulario, GalvaraFormBusqueda20)
            ' Both casts are taken at once; at most one result is used, with GalvaraFormBusqueda20
            ' taking precedence when it succeeds.
            form = TryCast(formulario, GalvaraFormBusqueda)

            If Not form20 Is Nothing Then
                form20.ModoSeleccion = True
                form20.ShowDialog()

                ' ShowDialog blocks until the search form closes, so the selection is read only
                ' after the user has picked a record or closed the form.
                uxfndPropietario_Realizador.TextoTextBox = form20.NombreRegistroSeleccionado
                uxfndPropietario_Realizador.Valor = form20.IdRegistroSeleccionado
                form20.Dispose()
            Else
                form.ModoSeleccion = True
                form.ShowDialog()

                uxfndPropietario_Realizador.TextoTextBox = form.NombreRegistroSeleccionado
                uxfndPropietario_Realizador.Valor = form.IdRegistroSeleccionado
                form.Dispose()
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxfndPropietarioRealizador_ClickBoton]")
        End Try
    End Sub

    ''' <summary>
    ''' The finder raises DatosNecesitados when it needs its data; reloading uses the procedure and
    ''' parameters set by the owner-type combo handler.
    ''' </summary>
    Private Sub uxfndPropietario_Realizador_DatosNecesitados(sender As Object, e As System.EventArgs) Handles uxfndPropietario_Realizador.DatosNecesitados
        Try
            uxfndPropietario_Realizador.CargaDatos()

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxfndPropietario_Realizador_DatosNecesitados]")
        End Try
    End Sub
#End Region

#Region "Datos"
    ''' <summary>
    ''' Returns False when the name is empty or any day's times are inconsistent. Bad cells are
    ''' painted LightSalmon and an error is attached to the name box or the grid; a day that passes
    ''' gets its four time cells reset to the grid's default colour. An exception is logged and
    ''' gives False.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim bDatosCorrecto As Boolean = True

            ' The error text is set or cleared on each call, so a corrected name loses its mark
            ' the next time validation runs.
            If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                uxErrorProvider.SetError(uxtxtNombre, "Por favor, introduzca un nombre.")
                bDatosCorrecto = False
            Else
                uxErrorProvider.SetError(uxtxtNombre, String.Empty)
            End If

            Dim cBackColor As Color = Color.LightSalmon
            Dim bDia As Boolean = True

            ' Column 0 holds the row labels, so the day columns run from 1 to ColumnCount - 1.
            For i As Integer = 1 To uxgrdFechas.ColumnCount - 1   'i=0 es la cabecera de fila
                Dim bHoraDifIni = True, bHoraDifFin = True, bTotalesCorrecto = True

                'Hay datos incorrectos => resaltamos las horas incorrectas
                Dim sFechaInicioMañana As String = Datos.IsNullOrNothing(uxgrdFechas.Rows(iFilasGrid.HoraMañanaInicio).Cells(i).Value, String.Empty)
                Dim sFechaFinMañana As String = Datos.IsNullOrNothing(uxgrdFechas.Rows(iFilasGrid.HoraMañanaFin).Cells(i).Value, String.Empty)
                Dim sFechaInicioTarde As String = Datos.IsNullOrNothing(uxgrdFechas.Rows(iFilasGrid.HoraTardeInicio).Cells(i).Value, String.Empty)
                Dim sFechaFinTarde As String = Datos.IsNullOrNothing(uxgrdFechas.Rows(iFilasGrid.HoraTardeFin).Cells(i).Value, String.Empty)

                If Not String.IsNullOrEmpty(sFechaInicioMañana) Then
                    ' Only the hour and minute of the cell are kept, moved onto dtFecha; "09:30"
                    ' becomes dtFecha plus 9 h 30 min, and any date part in the cell is dropped
                    ' before comparing.
                    sFechaInicioMañana = dtFecha.AddHours(CType(sFechaInicioMañana, DateTime).Hour).AddMinutes(CType(sFechaInicioMañana, DateTime).Minute)
                End If

                If Not String.IsNullOrEmpty(sFechaFinMañana) Then
                    sFechaFinMañana = dtFecha.AddHours(CType(sFechaFinMañana, DateTime).Hour).AddMinutes(CType(sFechaFinMañana, DateTime).Minute)
                End If

                If Not String.IsNullOrEmpty(sFechaInicioTarde) Then
                    sFechaInicioTarde = dtFecha.AddHours(CType(sFechaInicioTarde, DateTime).Hour).AddMinutes(CType(sFechaInicioTarde, DateTime).Minute)
                End If

                If Not String.IsNullOrEmpty(sFechaFinTarde) Then
                    sFechaFinTarde = dtFecha.AddHours(CType(sFechaFinTarde, DateTime).Hour).AddMinutes(CType(sFechaFinTarde, DateTime).Minute)
                End If

                'Validar hora de inicio y fin de mataña
                If Not String.IsNullOrEmpty(sFechaInicioMañana) AndAlso Not String.IsNullOrEmpty(sFechaFinMañana) Then
                    ' Start must be strictly before end: 09:00 to 09:00 fails, as does 14:00 to
                    ' 09:00, and both morning cells are painted.
                    If CDate(sFechaInicioMañana) >= CDate(sFechaFinMañana) Then
                        uxgrdFechas.Rows(iFilasGrid.HoraMañanaInicio).Cells(i).Style.BackColor = cBackColor
                        uxgrdFechas.Rows(iFilasGrid.HoraMañanaFin).Cells(i).Style.BackColor = cBackColor
                        bHoraDifIni = False
                    End If
                ElseIf Not String.IsNullOrEmpty(sFechaInicioMañana) AndAlso String.IsNullOrEmpty(sFechaFinMañana) Then 'Una hora de inicio de mañana y no ocurre lo mismo con la hora fin de mañana.
                    uxgrdFechas.Rows(iFilasGrid.HoraMañanaFin).Cells(i).Style.BackColor = cBackColor
                    ' A morning start without an end, or an end without a start, marks only the
                    ' empty cell and fails the day.
                    bHoraDifIni = False
                ElseIf String.IsNullOrEmpty(sFechaInicioMañana) AndAlso Not String.IsNullOrEmpty(sFechaFinMañana) Then 'Una hora de fin de mañana y no ocurre lo mismo con la hora inicio de mañana.
                    uxgrdFechas.Rows(iFilasGrid.HoraMañanaInicio).Cells(i).Style.BackColor = cBackColor
                    bHoraDifIni = False
                End If

                'Validar hora inicio y fin de tarde
                If Not String.IsNullOrEmpty(sFechaInicioTarde) And Not String.IsNullOrEmpty(sFechaFinTarde) Then
                    If CDate(sFechaInicioTarde) >= CDate(sFechaFinTarde) Then
                        uxgrdFechas.Rows(iFilasGrid.HoraTardeInicio).Cells(i).Style.BackColor = cBackColor
                        uxgrdFechas.Rows(iFilasGrid.HoraTardeFin).Cells(i).Style.BackColor = cBackColor
                        ' The afternoon pair follows the same rules as the morning pair, under its
                        ' own flag.
                        bHoraDifFin = False
                    End If
                ElseIf Not String.IsNullOrEmpty(sFechaInicioTarde) AndAlso String.IsNullOrEmpty(sFechaFinTarde) Then
                    uxgrdFechas.Rows(iFilasGrid.HoraTardeFin).Cells(i).Style.BackColor = cBackColor
                    bHoraDifFin = False
                ElseIf String.IsNullOrEmpty(sFechaInicioTarde) AndAlso Not String.IsNullOrEmpty(sFechaFinTarde) Then
                    uxgrdFechas.Rows(iFilasGrid.HoraTardeInicio).Cells(i).Style.BackColor = cBackColor
                    bHoraDifFin = False
                End If

                'Hora fin de mañana anterior a la de inicio de tarde o igual
                If Not String.IsNullOrEmpty(sFechaFinMañana) AndAlso Not String.IsNullOrEmpty(sFechaInicioTarde) Then
                    ' The morning must end before the afternoon starts: a morning to 14:00 with an
                    ' afternoon from 13:30, or from 14:00, fails and paints both cells.
                    If CDate(sFechaFinMañana) >= CDate(sFechaInicioTarde) Then
                        uxgrdFechas.Rows(iFilasGrid.HoraMañanaFin).Cells(i).Style.BackColor = cBackColor
                        uxgrdFechas.Rows(iFilasGrid.HoraTardeInicio).Cells(i).Style.BackColor = cBackColor
                        bTotalesCorrecto = False
                    End If
                End If

                ' Colours are reset only when all three checks pass, so a corrected day loses its
                ' highlight on the next validation.
                If bHoraDifIni And bTotalesCorrecto And bHoraDifFin Then 'Todo es correcto.
                    uxgrdFechas.Rows(iFilasGrid.HoraMañanaInicio).Cells(i).Style.BackColor = uxgrdFechas.DefaultCellStyle.BackColor
                    uxgrdFechas.Rows(iFilasGrid.HoraMañanaFin).Cells(i).Style.BackColor = uxgrdFechas.DefaultCellStyle.BackColor
                    uxgrdFechas.Rows(iFilasGrid.HoraTardeInicio).Cells(i).Style.BackColor = uxgrdFechas.DefaultCellStyle.BackColor
                    uxgrdFechas.Rows(iFilasGrid.HoraTardeFin).Cells(i).Style.BackColor = uxgrdFechas.DefaultCellStyle.BackColor
                Else
                    'Ha habido algún fallo en los datos del horario.
                    bDia = False
                End If
            Next

            ' One error for the whole grid, no matter how many days failed.
            If Not bDia Then
                uxErrorProvider.SetError(uxgrdFechas, "Hay datos incorrectos en el horario. Por favor, corríjalos antes de guardar.")
                bDatosCorrecto = False
            End If

            Return bDatosCorrecto

        Catch ex As Exception
            ' Assigning the function name sets the value returned after the logged exception.
            ValidarDatos = False
            ControlErrores.Log(ex, Me, True, "[ValidarDatos]")
        End Try
    End Function

    ''' <summary>
    ''' Persists everything outside the main record: first the owner list through GestorEnlaces,
    ''' then each day column whose Tag is set, then the queued schedule deletions. An exception
    ''' stops the remaining steps and is logged.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        Dim myGestor As Datos.GestorParametros
        Dim gestor As Datos.GestorEnlaces

        Try
            ' GestorEnlaces works from myDataTableTipos and runs the insert, update and delete
            ' procedures set below, with the parameter mappings declared next.
            gestor = New Datos.GestorEnlaces(myDataTableTipos)

            gestor.ProcedimientoInsert = "up_ContactosPlantillasTipos_Insert"
            gestor.ProcedimientoUpdate = "up_ContactosPlantillasTipos_Update"
            gestor.ProcedimientoDelete = "up_ContactosPlantillasTipos_Delete"

            ' The third argument True marks IdContactoPlantillaTipo as the row key, mapped to
            ' @IdContactoPlantillaTipo.
            gestor.Add("IdContactoPlantillaTipo", "@IdContactoPlantillaTipo", True)
            ' Every owner row is saved under this template's Id, which is passed as an extra
            ' parameter and not read from the table.
            gestor.ParametrosExtra.Add("@IdContactoPlantilla", Datos.IsNullOrNothing(Me.Id, 0))
            gestor.Add("IdTipoPropietarioRealizador", "@IdTipoPropietarioRealizador")
            gestor.Add("IdPropietarioRealizador", "@IdPropietarioRealizador")
            gestor.Add("NombrePropietarioRealizador", "@NombrePropietarioRealizador")

            gestor.Actualiza()
            gestor = Nothing

            'Leemos las columnas que debemos de actualizar ó insertar
            For Each colDataGridView As DataGridViewColumn In uxgrdFechas.Columns
                ' Only columns whose Tag is set are written; the label column is skipped this way,
                ' and so is any day left unchanged since the last save.
                If Datos.IsNullOrNothing(colDataGridView.Tag) Then Continue For

                myGestor = New Datos.GestorParametros()
                ' CInt turns the hidden id cell into the parameter value; whether the day is
                ' inserted or updated is decided further down from that same cell.
                myGestor.Add("@IdContactoPlantillaHorario", CInt(uxgrdFechas.Rows(iFilasGrid.IdContactoPlantillaHorario).Cells(colDataGridView.Name).Value))
                myGestor.Add("@IdContactoPlantilla", Me.Id)
                ' The day number is the column's display position, so with the label column first,
                ' Monday is 1 and Sunday is 7, the same numbers PostInicializacion queries by.
                myGestor.Add("@Dia", colDataGridView.DisplayIndex)

                ' An empty time cell leaves its parameter out altogether, so the stored
                ' procedure's own handling of a missing parameter applies.
                If Not Datos.IsNullOrNothingOrEmpty(uxgrdFechas.Rows(iFilasGrid.HoraMañanaInicio).Cells(colDataGridView.Name).Value) Then
                    myGestor.Add("@InicioMañana", uxgrdFechas.Rows(iFilasGrid.HoraMañanaInicio).Cells(colDataGridView.Name).Value)
                End If

                If Not Datos.IsNullOrNothingOrEmpty(uxgrdFechas.Rows(iFilasGrid.HoraMañanaFin).Cells(colDataGridView.Name).Value) Then
                    myGestor.Add("@FinMañana", Datos.IsNullOrNothing(uxgrdFechas.Rows(iFilasGrid.HoraMañanaFin).Cells(colDataGridView.Name).Value, DBNull.Value))
                End If

                If Not Datos.IsNullOrNothingOrEmpty(uxgrdFechas.Rows(iFilasGrid.HoraTardeInicio).Cells(colDataGridView.Name).Value) Then
                    myGestor.Add("@InicioTarde", uxgrdFechas.Rows(iFilasGrid.HoraTardeInicio).Cells(colDataGridView.Name).Value)
                End If

                If Not Datos.IsNullOrNothingOrEmpty(uxgrdFechas.Rows(iFilasGrid.HoraTardeFin).Cells(colDataGridView.Name).Value) Then
                    myGestor.Add("@FinTarde", uxgrdFechas.Rows(iFilasGrid.HoraTardeFin).Cells(colDataGridView.Name).Value)
                End If

                ' No stored id yet: the id parameter becomes InputOutput so the insert procedure
                ' can return the new key.
                If Datos.IsNullOrNothingOrEmpty(uxgrdFechas.Rows(iFilasGrid.IdContactoPlantillaHorario).Cells(colDataGridView.Name).Value) Then
                    myGestor("@IdContactoPlantillaHorario").Direction = ParameterDirection.InputOutput

                    Datos.Execute("up_ContactosPlantillasHorarios_Insert", myGestor)

                    ' The new id is written back to the hidden row, so the next save of this day
                    ' runs the update procedure and not a second insert.
                    uxgrdFechas.Rows(iFilasGrid.IdContactoPlantillaHorario).Cells(colDataGridView.Name).Value = myGestor("@IdContactoPlantillaHorario").Value
                Else
                    Datos.Execute("up_ContactosPlantillasHorarios_Update", myGestor)
                End If

                ' Clearing the Tag marks the column as saved; a later edit sets it again.
                colDataGridView.Tag = Nothing
            Next

            ' All ids queued by RecargarGridDias go out in one call, as one comma-separated
            ' string, and the queue is emptied afterwards.
            If sCadenaIdsContactoPlantillaHorarioEliminados <> String.Empty Then
                Datos.Execute("up_ContactosPlantillasHorarios_Delete", "@CadenaIdsContactoPlantillaHorario", sCadenaIdsContactoPlantillaHorarioEliminados)

                sCadenaIdsContactoPlantillaHorarioEliminados = String.Empty
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[GuardarOtrosDatos]")
        End Try
    End Sub

#End Region

#Region "Eventos Formaulario"

#End Region

#Region "GRID"
    ''' <summary>
    ''' Adds the owner picked in the combo and finder to the owner grid, after ValidacionLinea has
    ''' passed.
    ''' </summary>
    Private Sub uxbtnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAñadir.Click
        Try
            ' When validation fails, nothing is added and the error marks set by ValidacionLinea
            ' stay visible.
            If Not ValidacionLinea() Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' GuardarDatosLinea also clears the finder itself, so calling BorrarLinea again here
            ' only resets it a second time.
            GuardarDatosLinea()
            BorrarLinea()

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnAñadir_Click]")
        End Try
    End Sub

    ''' <summary>
    ''' Removes the selected owner row from the grid after the user confirms.
    ''' </summary>
    Private Sub uxbtnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnEliminar.Click
        Try
            Dim rwGrid As DataRow = ControlUX.CogeRegistroActual(uxgrd)
            If rwGrid Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            End If

            ' Only an explicit Yes deletes; the removal is left to ControlUX.EliminarRegistro.
            If MsgBox("¿Confirma la eliminación del registro seleccionado?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "Confirmación") = MsgBoxResult.Yes Then
                ControlUX.EliminarRegistro(uxgrd)
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxbtnEliminar_Click]")
        End Try
    End Sub

    ''' <summary>
    ''' Adds one owner row built from the combo and the finder to myDataTableTipos, unless that
    ''' owner is already in the list.
    ''' </summary>
    Private Sub GuardarDatosLinea()
        Dim rwNew, rw As DataRow

        Try
            ' Duplicates are judged by owner id alone: with owner 25 already listed, adding owner
            ' 25 again is refused even under another owner type. A null id counts as 0.
            For Each rw In myDataTableTipos.Rows
                If CInt(Datos.IsNullOrNothing(rw.Item("IdPropietarioRealizador"), 0)) = uxfndPropietario_Realizador.Valor Then
                    MsgBox("No se puede repetir el propietario realizador")
                    Exit Sub
                End If
            Next

            rwNew = myDataTableTipos.NewRow

            ' The key is set to 0 and the row's template is the current Id.
            rwNew(uxColumnIdContactoPlantillaTipo.DataPropertyName) = 0
            rwNew(uxColumnIdContactoPlantilla.DataPropertyName) = Id
            rwNew(uxColumnIdTipoPropietarioRealizador.DataPropertyName) = uxcmbTipoPropietario_Realizador.Valor
            rwNew(uxColumnIdPropietarioRealizador.DataPropertyName) = uxfndPropietario_Realizador.Valor
            ' The type and owner names are copied as display text, so the grid shows them without
            ' another lookup.
            rwNew(uxColumnTipoRealizador.DataPropertyName) = uxcmbTipoPropietario_Realizador.ComboBox.Text
            rwNew(uxColumnNombrePropietarioRealizador.DataPropertyName) = uxfndPropietario_Realizador.TextBox.Text

            myDataTableTipos.Rows.Add(rwNew)

            BorrarLinea()

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[GuardarDatosLinea]")
        End Try
    End Sub

    Private Sub BorrarLinea()
        Try
            uxfndPropietario_Realizador.Valor = 0

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[BorrarLinea]")
        End Try
    End Sub

    ''' <summary>
    ''' Checks that an owner type and an owner are chosen and marks the missing ones. The Añadir
    ''' button also gets a general message when either is missing, or has its mark cleared when both
    ''' are set. An exception is logged and gives False.
    ''' </summary>
    Private Function ValidacionLinea() As Boolean
        Try
            Dim bDatoCorrecto As Boolean = True

            ' Clear removes every mark on the form's error provider, including the ones
            ' ValidarDatos set on the name box and the schedule grid.
            uxErrorProvider.Clear()

            ' SelectedIndex -1 means no owner type is selected.
            If uxcmbTipoPropietario_Realizador.ComboBox.SelectedIndex = -1 Then
                uxErrorProvider.SetError(uxcmbTipoPropietario_Realizador, "Debe seleccionar el tipo de propietario realizador.")
                bDatoCorrecto = False
            End If

            If uxfndPropietario_Realizador.Valor = 0 Then
                uxErrorProvider.SetError(uxfndPropietario_Realizador, "Debe seleccionar el propietario realizador.")
                bDatoCorrecto = False
            End If

            If Not bDatoCorrecto Then
                uxErrorProvider.SetError(uxbtnAñadir, "Por favor, compruebe todos los datos introducidos.")
                Return False
            Else
                uxErrorProvider.SetError(uxbtnAñadir, String.Empty)
            End If

            Return bDatoCorrecto

        Catch ex As Exception
            ValidacionLinea = False
            ControlErrores.Log(ex, Me, True, "[ValidacionLinea]")
        End Try
    End Function
#End Region

#Region "Grid fechas"
    ''' <summary>
    ''' Delete on a time cell blanks that cell and its partner in the same start/end pair, marks the
    ''' column for saving and recomputes the day's total; other keys and other rows are ignored.
    ''' </summary>
    Private Sub uxgrdFechas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uxgrdFechas.KeyDown
        Dim nFilaHorario As Integer

        Try
            If e.KeyCode = Keys.Delete Then
                ' Each time row maps to its partner, so deleting the morning end also clears the
                ' morning start, and the day never keeps half a pair.
                Select Case uxgrdFechas.SelectedCells(0).RowIndex
                    Case iFilasGrid.HoraMañanaInicio
                        nFilaHorario = iFilasGrid.HoraMañanaFin
                    Case iFilasGrid.HoraMañanaFin
                        nFilaHorario = iFilasGrid.HoraMañanaInicio
                    Case iFilasGrid.HoraTardeInicio
                        nFilaHorario = iFilasGrid.HoraTardeFin
                    Case iFilasGrid.HoraTardeFin
                        nFilaHorario = iFilasGrid.HoraTardeInicio
                End Select

                ' nFilaHorario keeps 0 when the selected row is not one of the four time rows;
                ' since row 0 is the hidden id row, 0 can mean "no partner".
                If nFilaHorario <> 0 Then
                    uxgrdFechas.SelectedCells(0).Value = String.Empty
                    uxgrdFechas.Rows(nFilaHorario).Cells(uxgrdFechas.SelectedCells(0).ColumnIndex).Value = String.Empty
                    ' The Tag makes GuardarOtrosDatos write this day's blanked times on the next
                    ' save.
                    uxgrdFechas.CurrentCell.OwningColumn.Tag = True

                    bCambiosRealizados = True
                    CalcularHorasTotales(uxgrdFechas.SelectedCells(0).ColumnIndex)
                End If
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxgrdFechas_KeyDown]")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the time picker over a double-clicked time cell of a ticked day. The picker starts at
    ''' the cell's time, or at a default when the cell is empty, and an empty partner cell gets its
    ''' own default so the pair is complete.
    ''' </summary>
    Private Sub uxgrdFechas_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdFechas.CellDoubleClick
        Dim ptPosition As System.Drawing.Point

        Try
            ' Column 0 holds the labels, and negative row indexes are excluded.
            If e.ColumnIndex >= 1 And e.RowIndex >= 0 Then
                ' An unticked day cannot be edited through the picker.
                If Not DiaActivado(e.ColumnIndex) Then
                    Exit Sub
                End If

                ' The cell rectangle is relative to the grid, so the grid's own location is added
                ' to place the picker exactly over the cell.
                ptPosition = uxgrdFechas.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True).Location
                Select Case e.RowIndex
                    Case iFilasGrid.HoraMañanaInicio
                        uxpckHora.Location = New Point(ptPosition.X + uxgrdFechas.Location.X, ptPosition.Y + uxgrdFechas.Location.Y)
                        uxpckHora.Size = uxgrdFechas.Rows(e.RowIndex).Cells(e.ColumnIndex).Size
                        uxpckHora.Visible = True

                        Dim sFecha As Object = uxgrdFechas.Rows(iFilasGrid.HoraMañanaInicio).Cells(e.ColumnIndex).Value
                        If Datos.IsNullOrNothingOrEmpty(sFecha) Then
                            ' Empty morning start: the picker opens at 09:00, and the morning end
                            ' defaults to 14:00 below.
                            PonerValor(dtFecha.AddHours(9), uxpckHora)
                        Else
                            PonerValor(dtFecha.AddHours(CType(sFecha, DateTime).Hour).AddMinutes(CType(sFecha, DateTime).Minute), uxpckHora)
                        End If

                        sFecha = uxgrdFechas.Rows(iFilasGrid.HoraMañanaFin).Cells(e.ColumnIndex).Value
                        If Datos.IsNullOrNothingOrEmpty(sFecha) Then
                            ' The default partner is written straight into the grid; the picker
                            ' only edits the clicked cell.
                            uxgrdFechas.Rows(iFilasGrid.HoraMañanaFin).Cells(e.ColumnIndex).Value = "14:00"
                        End If

                        uxpckHora.Focus()

                    ' Afternoon start: the picker defaults to 16:00 and an empty afternoon end
                    ' becomes 19:00.
                    Case iFilasGrid.HoraTardeInicio
                        uxpckHora.Location = New Point(ptPosition.X + uxgrdFechas.Location.X, ptPosition.Y + uxgrdFechas.Location.Y)
                        uxpckHora.Size = uxgrdFechas.Rows(e.RowIndex).Cells(e.ColumnIndex).Size
                        uxpckHora.Visible = True

                        Dim sFecha As Object = uxgrdFechas.Rows(iFilasGrid.HoraTardeInicio).Cells(e.ColumnIndex).Value
                        If Datos.IsNullOrNothingOrEmpty(sFecha) Then
                            PonerValor(dtFecha.AddHours(16), uxpckHora)
                        Else
                            PonerValor(dtFecha.AddHours(CType(sFecha, DateTime).Hour).AddMinutes(CType(sFecha, DateTime).Minute), uxpckHora)
                        End If

                        sFecha = uxgrdFechas.Rows(iFilasGrid.HoraTardeFin).Cells(e.ColumnIndex).Value
                        If Datos.IsNullOrNothingOrEmpty(sFecha) Then
                            uxgrdFechas.Rows(iFilasGrid.HoraTardeFin).Cells(e.ColumnIndex).Value = "19:00"
                        End If

                        uxpckHora.Focus()

                    ' Afternoon end: the picker defaults to 19:00 and an empty afternoon start
                    ' becomes 16:00.
                    Case iFilasGrid.HoraTardeFin
                        uxpckHora.Location = New Point(ptPosition.X + uxgrdFechas.Location.X, ptPosition.Y + uxgrdFechas.Location.Y)
                        uxpckHora.Size = uxgrdFechas.Rows(e.RowIndex).Cells(e.ColumnIndex).Size
                        uxpckHora.Visible = True

                        Dim sFecha As Object = uxgrdFechas.Rows(iFilasGrid.HoraTardeFin).Cells(e.ColumnIndex).Value
                        If Datos.IsNullOrNothingOrEmpty(sFecha) Then
                            PonerValor(dtFecha.AddHours(19), uxpckHora)
                        Else
                            PonerValor(dtFecha.AddHours(CType(sFecha, DateTime).Hour).AddMinutes(CType(sFecha, DateTime).Minute), uxpckHora)
                        End If

                        sFecha = uxgrdFechas.Rows(iFilasGrid.HoraTardeInicio).Cells(e.ColumnIndex).Value
                        If Datos.IsNullOrNothingOrEmpty(sFecha) Then
                            uxgrdFechas.Rows(iFilasGrid.HoraTardeInicio).Cells(e.ColumnIndex).Value = "16:00"
                        End If

                        uxpckHora.Focus()

                    ' Morning end: the picker defaults to 14:00 and an empty morning start becomes
                    ' 09:00; the total and call rows have no case and open nothing.
                    Case iFilasGrid.HoraMañanaFin
                        uxpckHora.Location = New Point(ptPosition.X + uxgrdFechas.Location.X, ptPosition.Y + uxgrdFechas.Location.Y)
                        uxpckHora.Size = uxgrdFechas.Rows(e.RowIndex).Cells(e.ColumnIndex).Size
                        uxpckHora.Visible = True

                        Dim sFecha As Object = uxgrdFechas.Rows(iFilasGrid.HoraMañanaFin).Cells(e.ColumnIndex).Value
                        If Datos.IsNullOrNothingOrEmpty(sFecha) Then
                            PonerValor(dtFecha.AddHours(14), uxpckHora)
                        Else
                            PonerValor(dtFecha.AddHours(CType(sFecha, DateTime).Hour).AddMinutes(CType(sFecha, DateTime).Minute), uxpckHora)
                        End If

                        sFecha = uxgrdFechas.Rows(iFilasGrid.HoraMañanaInicio).Cells(e.ColumnIndex).Value
                        If Datos.IsNullOrNothingOrEmpty(sFecha) Then
                            uxgrdFechas.Rows(iFilasGrid.HoraMañanaInicio).Cells(e.ColumnIndex).Value = "09:00"
                        End If

                        uxpckHora.Focus()
                End Select
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxgrdFechas_CellDoubleClick]")
        End Try
    End Sub

    ''' <summary>
    ''' Enter commits the picker's time at once by running the same code as losing focus.
    ''' </summary>
    Private Sub uxpckHora_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles uxpckHora.KeyPress
        Try
            If e.KeyChar = ChrW(Keys.Enter) Then
                uxpckHora_LostFocus(sender, New System.EventArgs)
            End If

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxpckHora_KeyPress]")
        End Try
    End Sub

    ''' <summary>
    ''' Hides the picker, writes its time into the grid's current cell, marks that column for saving
    ''' and recomputes the day's total.
    ''' </summary>
    Private Sub uxpckHora_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxpckHora.LostFocus
        Try
            uxpckHora.Visible = False
            ' Stored as 24-hour text, for example "09:30" or "16:00", which the validation and
            ' total code later read back as times.
            uxgrdFechas.CurrentCell.Value = uxpckHora.Value.ToString("HH:mm")
            uxgrdFechas.Columns(uxgrdFechas.CurrentCell.ColumnIndex).Tag = True

            bCambiosRealizados = True

            ' The total is recomputed for the column of the first selected cell.
            CalcularHorasTotales(uxgrdFechas.SelectedCells(0).ColumnIndex)

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Makes the schedule grid have exactly seven day columns after the label column. Missing
    ''' columns are created Monday first, and extra ones are removed from the right, with their
    ''' stored schedule ids queued for deletion.
    ''' </summary>
    Private Sub RecargarGridDias()
        Try
            Dim index As Integer = 0
            Dim columna As New DataGridViewColumn

            ' Starting from only the label column, index runs 1 to 7 and creates Monday to Sunday
            ' in that order.
            While uxgrdFechas.ColumnCount - 1 < 7   'La primera columna es la de cabeceras
                index += 1
                ' With Monday as the first day, index 1 gives Monday's name in the current
                ' culture.
                Dia = WeekdayName(index, False, FirstDayOfWeek.Monday)
                columna = New DataGridViewTextBoxColumn
                columna.HeaderText = Dia

                ' Only these two accented forms are changed, so the column for "miércoles" is
                ' named "uxColumnmiercoles"; the stored NombreDia values must use the same
                ' spelling.
                If Dia = "miércoles" Then
                    Dia = "miercoles"
                ElseIf Dia = "sábado" Then
                    Dia = "sabado"
                End If

                columna.Name = "uxColumn" & Dia
                columna.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                columna.Width = 55
                columna.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                ' The "t" format shows time values in the short time pattern.
                columna.DefaultCellStyle.Format = "t"
                ' A new column starts with its Tag set, so GuardarOtrosDatos writes it on the next
                ' save.
                columna.Tag = True
                uxgrdFechas.Columns.Add(columna)
                ' Totals and call counts show one decimal, for example 7.5.
                uxgrdFechas.Rows(iFilasGrid.HorasTotales).Cells(columna.Name).Style.Format = "N1"
                uxgrdFechas.Rows(iFilasGrid.Llamadas).Cells(columna.Name).Style.Format = "N1"

                bCambiosRealizados = True
            End While

            'Borramos lo que haya en el grid de más de 7 días:
            While uxgrdFechas.ColumnCount - 1 > 7
                ' Before a surplus column is removed, its stored id from the hidden row is queued
                ' so that GuardarOtrosDatos deletes that schedule.
                If Not Datos.IsNullOrNothingOrEmpty(uxgrdFechas.Rows(0).Cells(uxgrdFechas.ColumnCount - 1).Value) Then
                    sCadenaIdsContactoPlantillaHorarioEliminados &= CStr(uxgrdFechas.Rows(0).Cells(uxgrdFechas.ColumnCount - 1).Value) & ","
                End If

                uxgrdFechas.Columns.RemoveAt(uxgrdFechas.ColumnCount - 1)

                bCambiosRealizados = True
            End While

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[RecargarGridDias]")
        End Try
    End Sub

    ''' <summary>
    ''' Sets a day's total hours to the morning span plus the afternoon span. A half that has only
    ''' one of its two times adds nothing, and a day with no complete pair gets 0.
    ''' </summary>
    Private Sub CalcularHorasTotales(ByVal columna As Integer)
        Try
            Dim HoraInicio As DateTime, HoraFin As DateTime
            Dim dblTotal As Double
            Dim sValor As String

            sValor = Datos.IsNullOrNothing(uxgrdFechas.Rows(iFilasGrid.HoraMañanaInicio).Cells(columna).Value, String.Empty)
            Dim sValorAux As String = Datos.IsNullOrNothing(uxgrdFechas.Rows(iFilasGrid.HoraMañanaFin).Cells(columna).Value, String.Empty)

            If Not String.IsNullOrEmpty(sValor) AndAlso Not String.IsNullOrEmpty(sValorAux) Then
                HoraInicio = dtFecha.AddHours(CType(sValor, DateTime).Hour).AddMinutes(CType(sValor, DateTime).Minute)
                HoraFin = dtFecha.AddHours(CType(sValorAux, DateTime).Hour).AddMinutes(CType(sValorAux, DateTime).Minute)
                ' Example: 09:00 to 14:00 gives 5 hours; adding 16:00 to 19:00 below gives a total
                ' of 8. Minutes are kept, so 09:30 to 14:00 gives 4.5.
                dblTotal = CType(HoraFin.Subtract(HoraInicio).TotalHours, Double)
            End If

            sValor = Datos.IsNullOrNothing(uxgrdFechas.Rows(iFilasGrid.HoraTardeInicio).Cells(columna).Value, String.Empty)
            sValorAux = Datos.IsNullOrNothing(uxgrdFechas.Rows(iFilasGrid.HoraTardeFin).Cells(columna).Value, String.Empty)

            If Not String.IsNullOrEmpty(sValor) AndAlso Not String.IsNullOrEmpty(sValorAux) Then
                HoraInicio = dtFecha.AddHours(CType(sValor, DateTime).Hour).AddMinutes(CType(sValor, DateTime).Minute)
                HoraFin = dtFecha.AddHours(CType(sValorAux, DateTime).Hour).AddMinutes(CType(sValorAux, DateTime).Minute)
                dblTotal += CType(HoraFin.Subtract(HoraInicio).TotalHours, Double)
            End If

            ' The total is written as a number, shown in the row's N1 format.
            uxgrdFechas.Rows(iFilasGrid.HorasTotales).Cells(columna).Value = dblTotal

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[CalcularHorasTotales]")
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the call count of every ticked day from its total hours and the interval in
    ''' minutes.
    ''' </summary>
    Private Sub uxnudIntervalo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxnudIntervalo.ValueChanged
        Try
            Dim nFila As Integer
            Dim arrChkDiasSemana As New List(Of CheckBox)

            arrChkDiasSemana.Add(uxchkLunes)
            arrChkDiasSemana.Add(uxchkMartes)
            arrChkDiasSemana.Add(uxchkMiercoles)
            arrChkDiasSemana.Add(uxchkJueves)
            arrChkDiasSemana.Add(uxchkViernes)
            arrChkDiasSemana.Add(uxchkSabado)
            arrChkDiasSemana.Add(uxchkDomingo)

            ' Rebuilds each day's column name the same way RecargarGridDias does, so the cells can
            ' be looked up by name.
            For nFila = 1 To 7 '7 dias de la semana. no queremos tener en cuentas el name de la primera columna
                Dia = WeekdayName(nFila, False, FirstDayOfWeek.Monday)
                If Dia = "miércoles" Then
                    Dia = "miercoles"
                ElseIf Dia = "sábado" Then
                    Dia = "sabado"
                End If

                ' Unticked days keep whatever is already in their call row.
                If arrChkDiasSemana(nFila - 1).Checked = True Then
                    ' Calls = CInt(total hours) × 60 / interval, as a floating-point division. For
                    ' example, 8 hours with a 15-minute interval gives 8 × 60 / 15 = 32; a total
                    ' of 7.5 is first rounded to 8.
                    uxgrdFechas.Rows(iFilasGrid.Llamadas).Cells("uxColumn" & Dia).Value = Datos.IsNullOrNothing(CInt(Datos.IsNullOrNothing(uxgrdFechas.Rows(iFilasGrid.HorasTotales).Cells("uxColumn" & Dia).Value, 0)) * 60 / Convert.ToInt32(uxnudIntervalo.Valor), 0) 'Calculamos el numero de llamadas que tenemos que hacer.
                End If

            Next

        Catch ex As Exception
            ControlErrores.Log(ex, Me, True, "[uxnudIntervalo_ValueChanged]")
        End Try
    End Sub

    ''' <summary>
    ''' Tells whether the day checkbox for a grid column is ticked; columns 1 to 7 map to Monday to
    ''' Sunday, and any other column, such as the labels, gives False.
    ''' </summary>
    Private Function DiaActivado(ByVal iIndexColumn As Integer) As Boolean
        Try
            DiaActivado = False
            Dim oDataGridViewColumn As DataGridViewColumn = uxgrdFechas.Columns(iIndexColumn)

            ' The switch uses the column's Index, so it follows the grid's column order and not
            ' the display order.
            Select Case oDataGridViewColumn.Index
                Case Is = 1
                    If uxchkLunes.Checked Then
                        Return True
                    End If
                Case Is = 2
                    If uxchkMartes.Checked Then
                        Return True
                    End If
                Case Is = 3
                    If uxchkMiercoles.Checked Then
                        Return True
                    End If
                Case Is = 4
                    If uxchkJueves.Checked Then
                        Return True
                    End If
                Case Is = 5
                    If uxchkViernes.Checked Then
                        Return True
                    End If
                Case Is = 6
                    If uxchkSabado.Checked Then
                        Return True
                    End If
                Case Is = 7
                    If uxchkDomingo.Checked Then
                        Return True
                    End If
            End Select

        Catch oEx As Exception
            ' An exception, for example an out-of-range column index, is logged and treated as a
            ' disabled day.
            ControlErrores.Log(oEx, Me)
            Return False
        End Try
    End Function

    'Cuando se dehabilita/habilita los checkbox de los días

    Private Sub uxchkLunes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkLunes.CheckedChanged
        ' Whichever way Monday is toggled, its four times are blanked, its total and calls set to
        ' 0 and its column marked for saving, so unticking a day stores an empty schedule. Skipped
        ' while bInicializando is set.
        If bInicializando Then Exit Sub

        uxgrdFechas.Rows(iFilasGrid.HoraMañanaInicio).Cells(1).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HoraMañanaFin).Cells(1).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HoraTardeInicio).Cells(1).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HoraTardeFin).Cells(1).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HorasTotales).Cells(1).Value = 0
        uxgrdFechas.Rows(iFilasGrid.Llamadas).Cells(1).Value = 0
        ' The Tag makes GuardarOtrosDatos write the blanked Monday on the next save.
        uxgrdFechas.Columns(1).Tag = True
    End Sub

    ''' <summary>
    ''' Same reset as Monday, for column 2 (Tuesday).
    ''' </summary>
    Private Sub uxchkMartes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkMartes.CheckedChanged
        If bInicializando Then Exit Sub

        uxgrdFechas.Rows(iFilasGrid.HoraMañanaInicio).Cells(2).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HoraMañanaFin).Cells(2).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HoraTardeInicio).Cells(2).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HoraTardeFin).Cells(2).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HorasTotales).Cells(2).Value = 0
        uxgrdFechas.Rows(iFilasGrid.Llamadas).Cells(2).Value = 0
        uxgrdFechas.Columns(2).Tag = True
    End Sub

    ''' <summary>
    ''' Same reset as Monday, for column 3 (Wednesday).
    ''' </summary>
    Private Sub uxchkMiercoles_CheckeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkMiercoles.CheckedChanged
        If bInicializando Then Exit Sub

        uxgrdFechas.Rows(iFilasGrid.HoraMañanaInicio).Cells(3).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HoraMañanaFin).Cells(3).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HoraTardeInicio).Cells(3).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HoraTardeFin).Cells(3).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HorasTotales).Cells(3).Value = 0
        uxgrdFechas.Rows(iFilasGrid.Llamadas).Cells(3).Value = 0
        uxgrdFechas.Columns(3).Tag = True
    End Sub

    ''' <summary>
    ''' Same reset as Monday, for column 4 (Thursday).
    ''' </summary>
    Private Sub uxchkJueves_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkJueves.CheckedChanged
        If bInicializando Then Exit Sub

        uxgrdFechas.Rows(iFilasGrid.HoraMañanaInicio).Cells(4).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HoraMañanaFin).Cells(4).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HoraTardeInicio).Cells(4).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HoraTardeFin).Cells(4).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HorasTotales).Cells(4).Value = 0
        uxgrdFechas.Rows(iFilasGrid.Llamadas).Cells(4).Value = 0
        uxgrdFechas.Columns(4).Tag = True
    End Sub

    ''' <summary>
    ''' Same reset as Monday, for column 5 (Friday).
    ''' </summary>
    Private Sub uxchkViernes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkViernes.CheckedChanged
        If bInicializando Then Exit Sub

        uxgrdFechas.Rows(iFilasGrid.HoraMañanaInicio).Cells(5).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HoraMañanaFin).Cells(5).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HoraTardeInicio).Cells(5).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HoraTardeFin).Cells(5).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HorasTotales).Cells(5).Value = 0
        uxgrdFechas.Rows(iFilasGrid.Llamadas).Cells(5).Value = 0
        uxgrdFechas.Columns(5).Tag = True
    End Sub

    ''' <summary>
    ''' Same reset as Monday, for column 6 (Saturday).
    ''' </summary>
    Private Sub uxchkSabado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkSabado.CheckedChanged
        If bInicializando Then Exit Sub

        uxgrdFechas.Rows(iFilasGrid.HoraMañanaInicio).Cells(6).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HoraMañanaFin).Cells(6).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HoraTardeInicio).Cells(6).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HoraTardeFin).Cells(6).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HorasTotales).Cells(6).Value = 0
        uxgrdFechas.Rows(iFilasGrid.Llamadas).Cells(6).Value = 0
        uxgrdFechas.Columns(6).Tag = True
    End Sub

    ''' <summary>
    ''' Same reset as Monday, for column 7 (Sunday).
    ''' </summary>
    Private Sub uxchkDomingo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkDomingo.CheckedChanged
        If bInicializando Then Exit Sub

        uxgrdFechas.Rows(iFilasGrid.HoraMañanaInicio).Cells(7).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HoraMañanaFin).Cells(7).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HoraTardeInicio).Cells(7).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HoraTardeFin).Cells(7).Value = ""
        uxgrdFechas.Rows(iFilasGrid.HorasTotales).Cells(7).Value = 0
        uxgrdFechas.Rows(iFilasGrid.Llamadas).Cells(7).Value = 0
        uxgrdFechas.Columns(7).Tag = True
    End Sub
#End Region

End Class
