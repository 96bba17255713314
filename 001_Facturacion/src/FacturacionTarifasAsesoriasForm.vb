' Shows advisory-firm tariffs filtered by year, general tariff and advisory firm. The two public
' properties must be set before PostInicializacion runs. When either is set, the matching filter
' is filled and locked, and a search runs straight away. CogeFormularioAccion passes the same two
' values on to each edit form it creates. Each toolbar button keeps its handler in its Tag, and
' the firm filter's button opens a firm search form loaded by reflection.
Option Explicit On
Option Strict On

Imports Recursos.Comun.ControlUX
Imports Recursos.Comun
Imports RecursosCF.ComunCF
Imports Recursos

Public Class FacturacionTarifasAsesoriasForm

#Region " Declaraciones "

    ''' <summary>
    ''' When True, the general-tariff filter is forced on and locked. The flag is also copied to
    ''' every edit form.
    ''' </summary>
    Private _EsTarifaGeneral As Boolean

    ''' <summary>
    ''' A value of zero or less means no fixed firm. A positive id locks the firm filter to that
    ''' entity.
    ''' </summary>
    Private _IdEntidadAsesoria As Integer


#End Region

#Region " Propiedades "

    Public Property EsTarifaGeneral() As Boolean
        Get
            Return _EsTarifaGeneral
        End Get
        Set(ByVal Value As Boolean)
            _EsTarifaGeneral = Value
        End Set
    End Property

    Public Property IdEntidadAsesoria() As Integer
        Get
            Return _IdEntidadAsesoria
        End Get
        Set(ByVal Value As Integer)
            _IdEntidadAsesoria = Value
        End Set
    End Property


#End Region

#Region " Metodos "

    ''' <summary>
    ''' Any failure here is logged and the form stays open with whatever filters were set so far.
    ''' This includes a firm lookup that returns no row.
    ''' </summary>
    Public Overrides Sub PostInicializacion()

        Try

            'Establece el año actual.
            PonerValor(Today.Year(), uxfltAño.NumericUpDown)

            If EsTarifaGeneral Then
                uxfltTarifaGeneral.Checked = True
                uxfltTarifaGeneral.Enabled = False
                PonerValor(1, uxfltTarifaGeneral.ComboBox)
            End If

            If IdEntidadAsesoria > 0 Then
                uxfltAsesorias.Checked = True
                uxfltAsesorias.Enabled = False

                Dim dr As DataRow
                ' The row is read only to show the firm's trade name. The filter's value stays the
                ' id itself.
                dr = SelectRegistro("up_cf_Entidades_Select", "@IdEntidad", IdEntidadAsesoria)
                uxfltAsesorias.TextoTextBox = dr("NombreComercial").ToString
                uxfltAsesorias.Valor = IdEntidadAsesoria
            End If

            ' The search runs automatically only when a filter was preset. Otherwise the user
            ' starts it.
            If EsTarifaGeneral OrElse IdEntidadAsesoria > 0 Then
                Buscar(Nothing, Nothing)
            End If

        Catch ex As Exception

            Log(ex, Me)

        End Try

    End Sub

    Public Overloads Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        ' The base call comes first, so these Tag assignments are the last ones made to the
        ' buttons.
        uxToolStripButtonNuevo.Tag = New System.EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New System.EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New System.EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New System.EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New System.EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New System.EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New System.EventHandler(AddressOf Buscar)

    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20

        ' A new edit form is made on each call. It carries this form's presets so its records keep
        ' the same fixed flag and firm.
        Dim formulario = New FacturacionTarifasAsesoriasModiForm

        formulario.EsTarifaGeneral = EsTarifaGeneral
        formulario.IdEntidadAsesoria = IdEntidadAsesoria

        Return formulario

    End Function

#Region "TeldaVan.EntidadesForm"


    Private Sub uxfltAsesorias_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfltAsesorias.ClickBoton

        Try

            Dim formulario As Object = Nothing
            Dim tipoFormulario As System.Type = Nothing
            ' The firms form is loaded by name from TeldaVan through reflection. If the names
            ' "Tipo" and "TipoDefinicion" are renamed, this fails at run time and is only logged.
            CogerObjetosParaInvocacion(System.Reflection.Assembly.Load("TeldaVan"), formulario, tipoFormulario, "EntidadesForm", Nothing)
            ' If the loaded form is not a GalvaraFormBusqueda, TryCast gives Nothing. The member
            ' access inside the With then throws and only reaches the log.
            With TryCast(formulario, Recursos.Comun.ControlUX.GalvaraFormBusqueda)
                .MdiParent = GLOBAL_FormularioPrincipalInstancia
                tipoFormulario.GetProperty("Tipo").SetValue(formulario, RecursosCF.ComunCF.Datos.TipoEntidad.Asesoria, Nothing)
                tipoFormulario.GetProperty("TipoDefinicion").SetValue(formulario, RecursosCF.ComunCF.Datos.TipoDefinicion.Asesorias, Nothing)
                ' The opened search form becomes the filter's linked control.
                uxfltAsesorias.ControlEnlazado = DirectCast(formulario, Recursos.Comun.ControlUX.IRegistroSeleccionable)
            End With

        Catch ex As Exception

            Log(ex, Me, True, "[uxfltAsesorias_ClickBoton]")

        End Try

    End Sub

#End Region

#End Region

#Region " Eventos "

#End Region

End Class
