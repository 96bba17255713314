' Search form for accounting entry templates that runs in one of two modes, by chart of accounts
' (PlanGeneral) or by fiscal year (Ejercicio). The caller sets the id properties,
' TipoAsientoPlantilla and BuscarAlIniciar, which the base-class overrides below then read.
' EstablecerManejadoresAcciones binds the toolbar buttons and drops the copy button in PlanGeneral
' mode. PostInicializacion fills and locks the filters from those ids, then switches visible
' filters, columns and the account lookup procedure for the mode. It can also start a search at
' once. Changing the company reloads the fiscal-year list, and the new and edit actions open
' ContabilidadAsientosPlantillasModiForm seeded from the current filters.
Imports Recursos
Imports Recursos.Declaraciones
Imports Recursos.Comun

Public Class ContabilidadAsientosPlantillasForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

#Region " Propiedades "
#Region " Publicas "

    ' Id del campo de la tabla a utilizar en el filtrado
    '-------------------------------------------------------------------------------
    Public Property IdSociedad() As Integer
        Get
            Return iIdSociedad
        End Get
        Set(ByVal value As Integer)
            iIdSociedad = value
        End Set
    End Property

    ' Id del campo de la tabla a utilizar en el filtrado
    '-------------------------------------------------------------------------------
    Public Property IdEjercicio() As Integer
        Get
            Return iIdEjercicio
        End Get
        Set(ByVal value As Integer)
            iIdEjercicio = value
        End Set
    End Property

    ' Id del campo de la tabla a utilizar en el filtrado
    '-------------------------------------------------------------------------------
    Public Property IdCuentaContable() As Integer
        Get
            ' Read only in Ejercicio mode, where PostInicializacion looks up this account to fill
            ' and lock the account filter; PlanGeneral mode ignores it.
            Return iIdCuentaContable
        End Get
        Set(ByVal value As Integer)
            iIdCuentaContable = value
        End Set
    End Property

    ' Id del campo de la tabla a utilizar en el filtrado
    '-------------------------------------------------------------------------------
    Public Property IdPlanGeneralCuenta() As Integer
        Get
            ' Read only in PlanGeneral mode, as the counterpart of IdCuentaContable for
            ' chart-of-accounts entries.
            Return iIdPlanGeneralCuenta
        End Get
        Set(ByVal value As Integer)
            iIdPlanGeneralCuenta = value
        End Set
    End Property

    ' Id del campo de la tabla a utilizar en el filtrado
    '-------------------------------------------------------------------------------
    Public Property IdPlanGeneral() As Integer
        Get
            Return iIdPlanGeneral
        End Get
        Set(ByVal value As Integer)
            iIdPlanGeneral = value
        End Set
    End Property

    '-------------------------------------------------------------------------------
    Enum AsientoPlantillaTipo As Integer
        ''' <summary>
        ''' PlanGeneral has value 0, so a form whose TipoAsientoPlantilla is never set runs in
        ''' PlanGeneral mode.
        ''' </summary>
        PlanGeneral
        Ejercicio
    End Enum

    '-------------------------------------------------------------------------------
    Public Property TipoAsientoPlantilla() As ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo
        Get
            Return myAsientoPlantillaTipo
        End Get
        Set(ByVal value As ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo)
            myAsientoPlantillaTipo = value
        End Set
    End Property

    '-------------------------------------------------------------------------------
    Public Property BuscarAlIniciar() As Boolean
        Get
            ' When True, PostInicializacion ends by calling Busqueda once all filters have been
            ' fixed.
            Return bBuscarAlIniciar
        End Get
        Set(ByVal value As Boolean)
            bBuscarAlIniciar = value
        End Set
    End Property
#End Region

#Region " Protegidas "

#End Region

#Region " Privadas "
    ''' <summary>
    ''' Backing fields for the properties above. A value of 0, the Integer default, means no id was
    ''' given, since PostInicializacion only applies ids greater than 0.
    ''' </summary>
    Dim iIdSociedad As Integer
    '-------------------------------------------------------------------------------

    Dim iIdEjercicio As Integer
    '-------------------------------------------------------------------------------

    Dim iIdCuentaContable As Integer
    '-------------------------------------------------------------------------------

    Dim iIdPlanGeneralCuenta As Integer
    '-------------------------------------------------------------------------------

    Dim iIdPlanGeneral As Integer
    '-------------------------------------------------------------------------------

    Dim myAsientoPlantillaTipo As ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo
    '-------------------------------------------------------------------------------

    Dim bBuscarAlIniciar As Boolean
#End Region
#End Region

#Region "Metodos del sistema, que se deben reescribir."

#Region "Proteccion de formularios"
    Public Overrides Sub PreInicializacion()
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        ' The base handlers are set first, then each toolbar button's Tag is given the
        ' EventHandler for its action.
        MyBase.EstablecerManejadoresAcciones()
        uxToolStripButtonNuevo.Tag = New System.EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New System.EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New System.EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New System.EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New System.EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New System.EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New System.EventHandler(AddressOf Buscar)

        uxToolStripButtonCopiarPlantillasAsientos.Tag = New System.EventHandler(AddressOf ButtonCopiarPlantillasAsientos)

        ' The copy-templates action only exists for fiscal-year templates, so in PlanGeneral mode
        ' the button and then its whole Otros toolbar are removed.
        If myAsientoPlantillaTipo = ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo.PlanGeneral Then
            EliminaBotonBarra(uxToolStripOtros, uxToolStripButtonCopiarPlantillasAsientos)
            EliminaBarra(uxToolStripOtros)
        End If

    End Sub

    Public Overrides Sub PostInicializacion()
        Try
            MyBase.PostInicializacion()

            ' Each id above 0 checks its filter, selects the value and disables the filter, so the
            ' user cannot leave the context. For example, IdSociedad = 3 leaves the company filter
            ' locked on 3, while IdSociedad = 0 leaves it free.
            If iIdSociedad > 0 Then
                uxfltSociedad.Checked = True
                PonerValor(iIdSociedad, uxfltSociedad.ComboBox)
                uxfltSociedad.Enabled = False
            End If

            If iIdEjercicio > 0 Then
                uxfltEjercicio.Checked = True
                PonerValor(iIdEjercicio, uxfltEjercicio.ComboBox)
                uxfltEjercicio.Enabled = False
            End If

            If iIdPlanGeneral > 0 Then
                uxfltPlanGeneral.Checked = True
                PonerValor(iIdPlanGeneral, uxfltPlanGeneral.ComboBox)
                uxfltPlanGeneral.Enabled = False
            End If

            ' Only the filter for the active mode is shown and keeps GenerarCadenaFiltrado and
            ' GenerarParametros set. The hidden one has both cleared, and the grid columns switch
            ' the same way.
            If myAsientoPlantillaTipo = ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo.Ejercicio Then
                uxfltPlanGeneral.Visible = False
                uxfltPlanGeneral.GenerarCadenaFiltrado = False
                uxfltPlanGeneral.GenerarParametros = False

                uxfltEjercicio.Visible = True
                uxfltEjercicio.GenerarCadenaFiltrado = True
                uxfltEjercicio.GenerarParametros = True

                uxColumnPlanGeneral.Visible = False
                uxColumnEjercicio.Visible = True

                ' In Ejercicio mode the account filter reads real ledger accounts keyed by
                ' IdCuentaContable, instead of chart-of-accounts entries.
                uxfltCuentaContable.ProcSelect = "up_cb_CuentasContables_Select"
                uxfltCuentaContable.MiembroMostrar = "CodigoCuentaNombre"
                uxfltCuentaContable.MiembroValor = "IdCuentaContable"
                uxfltCuentaContable.NombreParametroFiltrado = "@CodigoCuentaInicio"
                uxfltCuentaContable.NombreParametro = "@IdCuentaContable"


                If iIdCuentaContable > 0 Then
                    ' The row is fetched only to get the display text for the filter's text box.
                    ' If no row comes back, the account filter stays unchecked and editable.
                    Dim rCuentaContable As DataRow = SelectRegistro(uxfltCuentaContable.ProcSelect, uxfltCuentaContable.NombreParametro, iIdCuentaContable)

                    If rCuentaContable IsNot Nothing Then
                        uxfltCuentaContable.Checked = True
                        uxfltCuentaContable.TextoTextBox = rCuentaContable(uxfltCuentaContable.MiembroMostrar)
                        uxfltCuentaContable.Valor = iIdCuentaContable

                        uxfltCuentaContable.Enabled = False
                    End If
                End If


            ElseIf myAsientoPlantillaTipo = ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo.PlanGeneral Then

                uxfltPlanGeneral.Visible = True
                uxfltPlanGeneral.GenerarCadenaFiltrado = True
                uxfltPlanGeneral.GenerarParametros = True

                uxfltEjercicio.Visible = False
                uxfltEjercicio.GenerarCadenaFiltrado = False
                uxfltEjercicio.GenerarParametros = False

                uxColumnPlanGeneral.Visible = True
                uxColumnEjercicio.Visible = False


                ' In PlanGeneral mode the account filter reads chart-of-accounts entries keyed by
                ' IdPlanGeneralCuenta. Both modes share the same @CodigoCuentaInicio filtering
                ' parameter.
                uxfltCuentaContable.ProcSelect = "up_cb_PlanesGeneralesCuentas_Select"
                uxfltCuentaContable.MiembroMostrar = "CodigoNombreCuenta"
                uxfltCuentaContable.MiembroValor = "IdPlanGeneralCuenta"
                uxfltCuentaContable.NombreParametroFiltrado = "@CodigoCuentaInicio"
                uxfltCuentaContable.NombreParametro = "@IdPlanGeneralCuenta"

                If iIdPlanGeneralCuenta > 0 Then
                    Dim rCuentaContable As DataRow = SelectRegistro(uxfltCuentaContable.ProcSelect, uxfltCuentaContable.NombreParametro, iIdPlanGeneralCuenta)

                    If rCuentaContable IsNot Nothing Then
                        uxfltCuentaContable.Checked = True
                        uxfltCuentaContable.TextoTextBox = rCuentaContable(uxfltCuentaContable.MiembroMostrar)
                        uxfltCuentaContable.Valor = iIdPlanGeneralCuenta

                        uxfltCuentaContable.Enabled = False
                    End If
                End If

                ' Only PlanGeneral mode changes the caption; Ejercicio mode keeps the designer's
                ' title.
                Me.Text = "Plantillas de plan contable"
            End If


            ' The search runs last, so it uses the filters as locked and switched above.
            If bBuscarAlIniciar = True Then
                Busqueda()
            End If


        Catch ex As Exception
            ' Errors are logged, not rethrown. An exception partway through leaves the remaining
            ' setup and the initial search undone.
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    '-------------------------------------------------------------------------------
    Public Sub ButtonCopiarPlantillasAsientos(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This is only reachable in Ejercicio mode, because the button is removed otherwise. The
        ' copy form opens non-modal as an MDI child of the main window and takes the current
        ' company and fiscal-year filter values as its source.
        Dim frm As ContabilidadAsientosPlantillasCopiarForm
        frm = New ContabilidadAsientosPlantillasCopiarForm

        Try
            frm.IdSociedadOrigen = uxfltSociedad.Valor
            frm.IdEjercicioOrigen = uxfltEjercicio.Valor


            frm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            frm.Show()

        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

#Region "Metodos a utilizar en despliegues de formularios estandar"


    '-------------------------------------------------------------------------------
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20

        ' The same edit form is built for every action type. It takes the mode and the current
        ' filter values, each passed through IsNullOrNothing with 0 as the fallback, so an empty
        ' filter arrives as 0.
        Dim frmModi As ContabilidadAsientosPlantillasModiForm = New ContabilidadAsientosPlantillasModiForm()

        frmModi.IdSociedad = IsNullOrNothing(uxfltSociedad.Valor, 0)
        frmModi.IdEjercicio = IsNullOrNothing(uxfltEjercicio.Valor, 0)
        frmModi.IdPlanGeneral = IsNullOrNothing(uxfltPlanGeneral.Valor, 0)

        frmModi.TipoAsientoPlantilla = myAsientoPlantillaTipo

        Return frmModi

    End Function

    '-------------------------------------------------------------------------------
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)
    End Sub

    '-------------------------------------------------------------------------------
    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        ' Returns Nothing; this search form loads no record of its own.
        Return Nothing
    End Function

    '-------------------------------------------------------------------------------
    Public Overrides Sub DespuesCargarDatos()
    End Sub

    '-------------------------------------------------------------------------------
    Public Overrides Function ComprobacionEliminar() As Boolean
        ' Always True, so this form adds no check of its own before deletion.
        Return True
    End Function

    '-------------------------------------------------------------------------------
    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
    End Sub
#End Region

#Region "Metodos programa"
    Private Sub uxcmbSociedad_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltSociedad.SelectedValueChanged
        Try
            ' Parameters are cleared first so repeated company changes do not stack duplicate
            ' @IdSociedad entries. The fiscal-year list is then reloaded for the selected company.
            uxfltEjercicio.ParametrosSelect.Parametros.Clear()
            uxfltEjercicio.ParametrosSelect.Parametros.Add("@IdSociedad", uxfltSociedad.Valor)

            uxfltEjercicio.CargaDatosAhora()
        Catch ex As Exception
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region
#End Region


End Class
