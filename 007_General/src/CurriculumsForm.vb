' Lists curricula and lets the user export, assign and filter them, with toolbar actions wired to
' handlers through each button's Tag. When the form is opened with IdTipoPropietarioCurriculums
' and CadenaIdsPropietarios already set, PostInicializacion locks the owner-type filter and fills
' the owner-names filter, and the same two values go to the edit form and the search parameters.
' Picking an owner type stores a form name in sFormulario, which the owner picker's button later
' uses to create a selection form. Export reads one five-table DataSet and feeds it into a Word
' template. Assignment opens a modeless child form and searches again when it closes.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports System.Windows.Forms
Imports Recursos.Comun.Office

Public Class CurriculumsForm

#Region "Atributos"
    ''' <summary>
    ''' Dotted name taken from the "Formulario" column of the owner-type row; written by the
    ''' type-change handler, read by the owner picker's button handler, and set to empty when no
    ''' type row is found.
    ''' </summary>
    Private sFormulario As String

#End Region

#Region "Propiedades"

    Private _IdTipoPropietario As Integer
    Public Property IdTipoPropietario() As Integer
        Get
            Return _IdTipoPropietario
        End Get
        Set(ByVal Value As Integer)
            _IdTipoPropietario = Value
        End Set
    End Property

    Private _IdCampoEspecificoTipoPropietarioArchivosTipos As Integer
    Public Property IdCampoEspecificoTipoPropietarioArchivosTipos() As Integer
        Get
            Return _IdCampoEspecificoTipoPropietarioArchivosTipos
        End Get
        Set(ByVal Value As Integer)
            _IdCampoEspecificoTipoPropietarioArchivosTipos = Value
        End Set
    End Property

    ''' <summary>
    ''' When greater than zero, PostInicializacion fixes and disables the type filter, and
    ''' CreaCadenaNombresPropietario uses it to find the owner lookup. It is also copied into every
    ''' edit form.
    ''' </summary>
    Private _IdTipoPropietarioCurriculums As Integer
    Public Property IdTipoPropietarioCurriculums() As Integer
        Get
            Return _IdTipoPropietarioCurriculums
        End Get
        Set(ByVal Value As Integer)
            _IdTipoPropietarioCurriculums = Value
        End Set
    End Property

    Private _CadenaIdsPropietarios As String
    Public Property CadenaIdsPropietarios() As String
        Get
            Return _CadenaIdsPropietarios
        End Get
        Set(ByVal Value As String)
            _CadenaIdsPropietarios = Value
        End Set
    End Property

#End Region

#Region "Métodos sobreescritos de ControlUX.GalvaraFormBusqueda"

    Public Overrides Sub PreInicializacion()

    End Sub

    ''' <summary>
    ''' The base setup runs first, then each action's EventHandler is stored in the button's Tag
    ''' instead of being attached to Click. The export button does not exist in the designer; it is
    ''' created here and added to uxToolStripOtros with that Name and Tag.
    ''' </summary>
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)

        'Métodos propios del formulario
        uxToolStripButtonAsignarPropietario.Tag = New EventHandler(AddressOf AsignarPropietarioCurriculum)
        uxToolStripOtros.Items.Add(New ToolStripButton("Exportar currículum") With {.Name = "uxToolStripButtonExportar", .Tag = New EventHandler(AddressOf ExportarCurriculum)})

    End Sub

    ''' <summary>
    ''' Runs after the properties have been set, so both blocks depend on the values given before
    ''' the form is initialised; any exception is logged and the form stays open.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        Try
            ' Disabling the type filter also marks the locked state that
            ' AsignarPropietarioCurriculum checks before passing the type on.
            If IdTipoPropietarioCurriculums > 0 Then
                uxfltTipoPropietario.Checked = True
                uxfltTipoPropietario.Valor = IdTipoPropietarioCurriculums
                uxfltTipoPropietario.Enabled = False

            End If

            ' With a fixed set of owners, their names are shown in the names filter and the
            ' single-owner picker is hidden.
            If Not String.IsNullOrEmpty(CadenaIdsPropietarios) Then
                uxfltNombrePropietarios.Checked = True
                uxfltNombrePropietarios.Valor = CreaCadenaNombresPropietario()
                uxfltPropietario.Visible = False
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Métodos propios del formulario"

    ''' <summary>
    ''' Opens the assignment form for the grid's current row as a modeless MDI child. The owner type
    ''' is pre-selected only when the type filter was locked by PostInicializacion. With no row
    ''' selected, a message is shown and nothing opens.
    ''' </summary>
    Private Sub AsignarPropietarioCurriculum(ByVal sender As Object, ByVal e As EventArgs)
        Dim form As New CurriculumsAsignaModiForm
        Dim r As DataRow

        Try
            r = CogeRegistroActual(uxgrd)
            If r Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If

            form.Id = r.Item("IdCurriculum")
            form.Text = "Asignar registros al curriculum: '" & r.Item("Nombre").ToString & "'"
            If Not uxfltTipoPropietario.Enabled Then
                form.uxcmbTipoPropietario.Valor = uxfltTipoPropietario.Valor
            End If
            form.MdiParent = GLOBAL_FormularioPrincipalInstancia
            form.Show()

            ' Show returns without waiting, so this handler is attached before the user can close
            ' the form; on closing, the list is searched again.
            AddHandler form.FormClosed, AddressOf CerradoFormularioAsignar
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Re-running the search makes the grid reflect the assignments made in the closed form.
    ''' </summary>
    Private Sub CerradoFormularioAsignar(ByVal sender As Object, ByVal e As EventArgs)
        Busqueda()
    End Sub

    ''' <summary>
    ''' Builds a Word document from the template in GLOBAL_Ruta\Listados for the current row. Table
    ''' 0 of the DataSet gives the single-value fields, and tables 1 to 4 fill the four template
    ''' tables in that order. If table 0 has no rows, no placeholders are registered but the tables
    ''' are still filled. A DataSet with fewer than five tables throws, and the exception is logged.
    ''' </summary>
    Private Sub ExportarCurriculum(ByVal sender As Object, ByVal e As EventArgs)
        Dim w As New GestorWord
        Dim r As DataRow
        Dim dts As DataSet
        Dim t As DataTable
        Try
            r = CogeRegistroActual(uxgrd)
            If r Is Nothing Then
                MsgBox("Seleccione un registro", MsgBoxStyle.Information, "Información")
                Exit Sub
            End If

            w.RutaWord = GLOBAL_Ruta & "\Listados\PlantillaCurriculum.doc"

            ' The selected row's id, read from the column named by NombreIdRegistro, is passed
            ' under the parameter name NombreId.
            dts = SelectDataSet("up_Curriculums_Select_Exportar", NombreId, r.Item(NombreIdRegistro))
            t = dts.Tables(0)
            If t.Rows.Count > 0 Then
                With t.Rows(0)
                    'Recogida de datos
                    w.TextosSustituir.Add(.Item("Nombre"), "xNombrex")
                    w.TextosSustituir.Add(.Item("PrimerApellido"), "xPrimerApellidox")
                    w.TextosSustituir.Add(.Item("SegundoApellido"), "xSegundoApellidox")
                    w.TextosSustituir.Add(.Item("FechaNacimiento"), "xFechaNacimientox")
                    w.TextosSustituir.Add(.Item("TipoSexo"), "xTipoSexox")
                    w.TextosSustituir.Add(.Item("Nuss"), "xNUSSx")
                    w.TextosSustituir.Add(.Item("TipoDocumento"), "xTipoDocumentox")
                    w.TextosSustituir.Add(.Item("Documento"), "xDocumentox")
                    w.TextosSustituir.Add(.Item("Pais"), "xPaisx")
                    w.TextosSustituir.Add(.Item("Provincia"), "xProvinciax")
                    w.TextosSustituir.Add(.Item("Poblacion"), "xPoblacionx")
                    w.TextosSustituir.Add(.Item("Direccion"), "xDireccionx")
                    w.TextosSustituir.Add(.Item("CodigoPostal"), "xCodigoPostalx")
                    w.TextosSustituir.Add(.Item("Nacionalidades"), "xNacionalidadesx")
                    w.TextosSustituir.Add(.Item("TelefonoFijo"), "xTelefonoFijox")
                    w.TextosSustituir.Add(.Item("TelefonoMovil"), "xTelefonoMovilx")
                    w.TextosSustituir.Add(.Item("Fax"), "xFaxx")
                    w.TextosSustituir.Add(.Item("Email"), "xEmailx")
                    w.TextosSustituir.Add(.Item("FormacionExtraAcademica"), "xFormacionExtraAcademicax")
                    w.TextosSustituir.Add(.Item("TipoSituacionLaboral"), "xTipoSituacionLaboralx")
                    w.TextosSustituir.Add(.Item("PermisosConduccion"), "xPermisosConduccionx")
                    w.TextosSustituir.Add(.Item("VehiculoPropioTexto"), "xVehiculoPropiox")
                    w.TextosSustituir.Add(.Item("DisponibilidadViajarTexto"), "xDisponibilidadViajarx")
                    w.TextosSustituir.Add(.Item("ZonasPreferencia"), "xZonasPreferenciax")
                    w.TextosSustituir.Add(.Item("ExperienciaDocenteTexto"), "xExperienciaDocentex")
                    w.TextosSustituir.Add(.Item("CursosCapacitadoImpartir"), "xCursosCapacitadoImpartirx")

                    w.TextosSustituir.Add(.Item("FormacionDidacticoMetodologicaTexto"), "xFormacionDidacticaMetodologicax")
                    w.TextosSustituir.Add(.Item("ImparticionCursosFormacionProfesionalOcupacionalTexto"), "xImparticionCursosFormacionProfesionalOcupacionalx")
                    w.TextosSustituir.Add(.Item("ImparticionCursosFormacionContinuaTexto"), "xImparticionCursosFormacionContinuax")
                    w.TextosSustituir.Add(.Item("ImparticionCursosPostGradoTexto"), "xImparticionCursosPostGradox")
                    w.TextosSustituir.Add(.Item("TipoNivelConocimientosInformatica"), "xTipoNivelConocimientosInformaticax")

                    w.TextosSustituir.Add(.Item("FormacionDidacticaAcreditadaTexto"), "xFormacionDidacticaAcreditadax")
                    w.TextosSustituir.Add(.Item("TipoNivelConocimientosAulasVirtuales"), "xTipoNivelConocimientosAulasVirtualesx")
                    w.TextosSustituir.Add(.Item("TipoNivelExperienciaTutoriasFormacionDistancia"), "xTipoNivelExperienciaTutoriasFormacionDistanciax")
                    w.TextosSustituir.Add(.Item("ConocimientosAulasVirtualesFormacionTexto"), "xConocimientosAulasVirtualesFormacionx")
                    w.TextosSustituir.Add(.Item("TipoNivelExperienciaProfesionalMateria"), "xTipoNivelExperienciaProfesionalMateriax")
                    w.TextosSustituir.Add(.Item("TituladoAreaTexto"), "xTituladoAreax")

                End With
            End If

            ''Tabla Formacion académica
            t = dts.Tables(1)
            ' The second argument runs 1, 2, 3, 4 across the four tables, matching DataSet tables
            ' 1 to 4. RelacionIndiceColumna maps positions 1 to n onto column names of t, so
            ' reordering these entries changes where each value is placed.
            w.Tablas.Add("FormacionAcademica", 1, t, 2, False)
            w.Tablas("FormacionAcademica").RelacionIndiceColumna.Add(1, "TipoEstudios")
            w.Tablas("FormacionAcademica").RelacionIndiceColumna.Add(2, "Titulacion")
            w.Tablas("FormacionAcademica").RelacionIndiceColumna.Add(3, "OtraTitulacion")
            w.Tablas("FormacionAcademica").RelacionIndiceColumna.Add(4, "Centro")
            w.Tablas("FormacionAcademica").RelacionIndiceColumna.Add(5, "FechaInicio")
            w.Tablas("FormacionAcademica").RelacionIndiceColumna.Add(6, "FechaFin")

            ''Tabla Experiencias Profesionales
            t = dts.Tables(2)
            w.Tablas.Add("ExperienciasProfesionales", 2, t, 2, False)
            w.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(1, "Empresa")
            w.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(2, "SectorEmpresa")
            w.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(3, "FechaInicio")
            w.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(4, "FechaFin")
            w.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(5, "Puesto")
            w.Tablas("ExperienciasProfesionales").RelacionIndiceColumna.Add(6, "DescripcionPuesto")

            ''Tabla Idiomas
            t = dts.Tables(3)
            w.Tablas.Add("Idiomas", 3, t, 2, False)
            w.Tablas("Idiomas").RelacionIndiceColumna.Add(1, "Idioma")
            w.Tablas("Idiomas").RelacionIndiceColumna.Add(2, "TipoNivelIdiomaLectura")
            w.Tablas("Idiomas").RelacionIndiceColumna.Add(3, "TipoNivelIdiomaEscritura")
            w.Tablas("Idiomas").RelacionIndiceColumna.Add(4, "TipoNivelIdiomaConversacion")

            ''Tabla Materias
            t = dts.Tables(4)
            w.Tablas.Add("Materias", 4, t, 2, False)
            w.Tablas("Materias").RelacionIndiceColumna.Add(1, "Materia")
            w.Tablas("Materias").RelacionIndiceColumna.Add(2, "TipoNivelMateria")
            w.Tablas("Materias").RelacionIndiceColumna.Add(3, "TitulacionTexto")
            w.Tablas("Materias").RelacionIndiceColumna.Add(4, "ExperienciaProfesionalTexto")
            w.Tablas("Materias").RelacionIndiceColumna.Add(5, "ExperienciaDocenteTexto")
            w.Tablas("Materias").RelacionIndiceColumna.Add(6, "ExperienciaTeleformacionTexto")

            ' Called only after every substitution and table has been registered on w.
            w.MuestraWord()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Toggling the type filter enables the owner picker only while a type is active, and always
    ''' unchecks it so an owner chosen for another type cannot stay applied.
    ''' </summary>
    Private Sub uxfltTipoPropietario_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario.CheckedChanged
        uxfltPropietario.Enabled = uxfltTipoPropietario.Checked
        uxfltPropietario.Checked = False
    End Sub

    ''' <summary>
    ''' Clears any previous owner, then reconfigures the picker from the owner-type row: display
    ''' text, filter parameter name, value and display members, select procedure, selection form and
    ''' grid column header. With no row, the procedure and form name are emptied, so the picker's
    ''' button does nothing.
    ''' </summary>
    Private Sub uxfltTipoPropietario_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltTipoPropietario.SelectedValueChanged
        Try
            uxfltPropietario.TextoTextBox = ""
            uxfltPropietario.Valor = 0

            Dim dr As DataRow = SelectRegistro("up_CurriculumsTiposPropietarios_Select", "@IdTipoPropietario", uxfltTipoPropietario.Valor)

            If Not dr Is Nothing Then
                uxfltPropietario.Texto = dr.Item("Nombre")
                uxfltPropietario.NombreParametroFiltrado = dr.Item("ParametroBuscar")
                uxfltPropietario.MiembroValor = dr.Item("RegistroId")
                uxfltPropietario.MiembroMostrar = dr.Item("RegistroMostrar")
                uxfltPropietario.ProcSelect = dr.Item("ProcedimientoSelect")
                sFormulario = dr.Item("Formulario")
                uxColumnPropietario.HeaderText = dr.Item("Nombre")
            Else
                uxfltPropietario.ProcSelect = String.Empty
                sFormulario = String.Empty
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Splits sFormulario at its last dot. For "Modulo.ClientesForm", lPosicion is 7 and sFormu is
    ''' "Modulo", which is used as the assembly name, while the full string is the type name. A name
    ''' without a dot gives lPosicion 0, Mid raises an exception, and the Catch logs it.
    ''' </summary>
    Private Sub uxfltPropietario_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltPropietario.ClickBoton
        Try
            If IsNullOrNothing(sFormulario, "") <> "" Then
                Dim lPosicion As Integer
                lPosicion = InStrRev(sFormulario, ".")
                Dim sFormu As String = Mid(sFormulario, 1, lPosicion - 1)
                Dim sForm As String = Mid(sFormulario, lPosicion + 1, sFormulario.Length - lPosicion)

                Dim lF As System.Runtime.Remoting.ObjectHandle
                lF = Activator.CreateInstance(sFormu, sFormulario)

                ' The newer base type is tried first, and the older one is the fallback. Either
                ' form is shown modally in selection mode, its chosen name and id are copied into
                ' the picker, and the form is then disposed.
                Dim f20 As Recursos.Comun.ControlUX.GalvaraFormBusqueda20 = TryCast(lF.Unwrap(), Recursos.Comun.ControlUX.GalvaraFormBusqueda20)
                Dim f13 As Recursos.Comun.ControlUX.GalvaraFormBusqueda = TryCast(lF.Unwrap(), Recursos.Comun.ControlUX.GalvaraFormBusqueda)

                If f20 IsNot Nothing Then
                    f20.ModoSeleccion = True
                    f20.ShowDialog()

                    uxfltPropietario.TextoTextBox = f20.NombreRegistroSeleccionado
                    uxfltPropietario.Valor = f20.IdRegistroSeleccionado
                    f20.Dispose()
                Else
                    f13.ModoSeleccion = True
                    f13.ShowDialog()

                    uxfltPropietario.TextoTextBox = f13.NombreRegistroSeleccionado
                    uxfltPropietario.Valor = f13.IdRegistroSeleccionado
                    f13.Dispose()
                End If
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' tipoAccion is ignored: every action gets a CurriculumsModiForm carrying the owner type and
    ''' id list, so records created or edited from here keep this form's context.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        Dim f As New CurriculumsModiForm
        f.IdTipoPropietarioCurriculum = IdTipoPropietarioCurriculums
        f.CadenaIdsPropietarios = CadenaIdsPropietarios

        Return f
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Recursos.Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
        If (Not String.IsNullOrEmpty(CadenaIdsPropietarios)) Then
            parametros.Add("@IdsPropietario", CadenaIdsPropietarios)
        End If
    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub

    ''' <summary>
    ''' Starts as True once running. It becomes False when no row is selected, and the user must
    ''' confirm only when more than one owner row exists; zero or one owner deletes without asking.
    ''' An exception raised after bRet is set to True is logged and True is returned.
    ''' </summary>
    Public Overrides Function ComprobacionEliminar() As Boolean
        Dim bRet As Boolean

        Try
            bRet = True
            Dim r As DataRow = CogeRegistroActual(uxgrd)

            If r Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar registro.")
                bRet = False
                ' Exit Try skips to the Return with bRet already False.
                Exit Try
            End If

            Dim dt As DataTable = [Select]("up_Curriculums_Propietarios_Select", "@IdCurriculum", r.Item(NombreIdRegistro))

            If Not dt Is Nothing Then
                If dt.Rows.Count > 1 Then
                    bRet = (MsgBox("Existe más de un propietario asignado al registro, si elimina se desasignarán, ¿Continuar?.", MsgBoxStyle.YesNo, "Eliminar registro.") = MsgBoxResult.Yes)
                End If
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try

        Return bRet
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub

    ''' <summary>
    ''' Loads every row of the owner type's select procedure, keeps only the given ids through the
    ''' DataView filter, and passes the filtered copy, the display column name and a comma to
    ''' CogeCadenaValores. It returns empty when the type is not positive, the id list is empty, no
    ''' type row exists, or an error occurs.
    ''' </summary>
    Private Function CreaCadenaNombresPropietario() As String
        Dim sRet As String = String.Empty
        Dim dt As DataTable
        Dim drTipo As DataRow

        Try
            If IdTipoPropietarioCurriculums > 0 AndAlso Not String.IsNullOrEmpty(CadenaIdsPropietarios) Then
                drTipo = SelectRegistro("up_CurriculumsTiposPropietarios_Select", "@IdTipoPropietario", IdTipoPropietarioCurriculums)
                If Not drTipo Is Nothing Then
                    dt = [Select](drTipo.Item("ProcedimientoSelect"))
                    ' For RegistroId "IdCliente" and ids "3,7", the filter is "IdCliente IN
                    ' (3,7)".
                    dt.DefaultView.RowFilter = drTipo.Item("RegistroId") & " IN (" & CadenaIdsPropietarios & ")"

                    sRet = CogeCadenaValores(dt.DefaultView.ToTable, drTipo.Item("RegistroMostrar"), ","c)
                End If
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
        Return sRet
    End Function

#End Region

End Class
