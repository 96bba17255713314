' Lists type definitions in a searchable grid and opens a maintenance form for the types of the
' selected definition. PreInicializacion strips the new, view, modify and delete buttons, and
' EstablecerManejadoresAcciones stores an EventHandler in the Tag of each remaining toolbar
' button. VerTipos reads the current grid row and copies the edit flag and the four procedure
' properties into a new TiposForm. Set these properties before the user clicks the button, because
' their values are read only when the form opens. The data-loading and deletion overrides do
' nothing of their own.
Imports Recursos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Logica
Public Class TiposDefinicionesForm
    Inherits GalvaraFormBusqueda20
#Region "Propiedades"
    ''' <summary>
    ''' Defaults to False, so each TiposForm that VerTipos opens is read-only unless the caller sets
    ''' PermitirModificarTipos to True.
    ''' </summary>
    Private bPermitirModificarTipos As Boolean
    Public Property PermitirModificarTipos() As Boolean
        Get
            Return (bPermitirModificarTipos)
        End Get
        Set(ByVal value As Boolean)
            bPermitirModificarTipos = value
        End Set
    End Property
    ''' <summary>
    ''' Passed unchanged as ProcSelect to the TiposForm opened by VerTipos; the insert, update and
    ''' delete names below follow the same pattern.
    ''' </summary>
    Private sProcedimientoSelectTipos As String
    Public Property ProcedimientoSelectTipos() As String
        Get
            Return (sProcedimientoSelectTipos)
        End Get
        Set(ByVal value As String)
            sProcedimientoSelectTipos = value
        End Set
    End Property
    Private sProcedimientoInsertTipos As String
    Public Property ProcedimientoInsertTipos() As String
        Get
            Return (sProcedimientoInsertTipos)
        End Get
        Set(ByVal value As String)
            sProcedimientoInsertTipos = value
        End Set
    End Property
    Private sProcedimientoUpdateTipos As String
    Public Property ProcedimientoUpdateTipos() As String
        Get
            Return (sProcedimientoUpdateTipos)
        End Get
        Set(ByVal value As String)
            sProcedimientoUpdateTipos = value
        End Set
    End Property
    Private sProcedimientoDeleteTipos As String
    Public Property ProcedimientoDeleteTipos() As String
        Get
            Return (sProcedimientoDeleteTipos)
        End Get
        Set(ByVal value As String)
            sProcedimientoDeleteTipos = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' These four buttons are removed before initialisation, so they get no handlers and no
    ''' record-editing actions remain on this form.
    ''' </summary>
    Public Overrides Sub PreInicializacion()
        EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonNuevo)
        EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonVer)
        EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonModificar)
        EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonEliminar)
    End Sub
    Public Overrides Sub EstablecerManejadoresAcciones()
        ' The base handlers are set first so the four Tag assignments below replace any values the
        ' base gave these buttons.
        MyBase.EstablecerManejadoresAcciones()

        Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
        Me.uxToolStripButtonVerTipos.Tag = New EventHandler(AddressOf VerTipos)
    End Sub
    Public Overrides Sub PostInicializacion()
    End Sub
    Private Sub VerTipos(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim drRegistro As DataRow


        drRegistro = CogeRegistroActual(Me.uxgrd)
        ' With no current row the user only sees a message and no form is created.
        If drRegistro Is Nothing Then
            MsgBox("Por favor, seleccione un registro.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Atención")
        Else
            Dim frmMantenimientoTipos As New TiposForm
            'Montar el formulario 
            frmMantenimientoTipos.IdTipoDefinicion = drRegistro("IdTipoDefinicion")
            ' Negates the edit flag: with PermitirModificarTipos True, SoloLectura is False.
            frmMantenimientoTipos.SoloLectura = Not Me.bPermitirModificarTipos
            frmMantenimientoTipos.BuscarAlCargar = True
            frmMantenimientoTipos.ProcSelect = Me.sProcedimientoSelectTipos
            frmMantenimientoTipos.ProcInsert = Me.sProcedimientoInsertTipos
            frmMantenimientoTipos.ProcUpdate = Me.sProcedimientoUpdateTipos
            frmMantenimientoTipos.ProcDelete = Me.sProcedimientoDeleteTipos
            ' For a row whose Nombre is "Color", the title becomes "Tipos (Color)".
            frmMantenimientoTipos.Text = "Tipos (" & drRegistro("Nombre") & ")"
            frmMantenimientoTipos.Tag = Me.Tag
            ' The form opens as an MDI child of the global main form. Show does not block, so
            ' every click opens another instance.
            frmMantenimientoTipos.MdiParent = Declaraciones.GLOBAL_FormularioPrincipalInstancia
            frmMantenimientoTipos.Show()

        End If

    End Sub
    ''' <summary>
    ''' Returns a new blank GalvaraFormModi20 whatever tipoAccion is.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As TipoAccionEstandarFormulario) As GalvaraFormModi20


        Dim frmDetalle As New GalvaraFormModi20
        Return (frmDetalle)

    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub


    ''' <summary>
    ''' Returns Nothing for any id.
    ''' </summary>
    Public Overrides Function CargarDatos(ByVal id As Object) As Object

        Return (Nothing)
    End Function

    Public Overrides Sub DespuesCargarDatos()
    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        ' Always True, so this form adds no check that blocks a delete.
        Return (True)
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub
End Class
