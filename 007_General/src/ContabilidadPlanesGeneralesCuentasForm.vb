' Lists the accounts of a general accounting chart in a search form and shows the top-level
' accounts in bold. Toolbar setup stores each action's handler in its button's Tag, then removes
' the new, view, modify and delete buttons, leaving exit, filter, search and a templates button
' that opens a chart-template form. When IdPlanGeneral is set above zero before initialisation,
' the chart combo is preselected and locked. The bold styling is applied again after data loads,
' after a sort and on every paint, sharing one lazily created font that is disposed together with
' the form.
Option Explicit On
Option Strict On

Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores

Public Class ContabilidadPlanesGeneralesCuentasForm

    ''' <summary>
    ''' Zero or negative leaves the chart combo free for the user to choose.
    ''' </summary>
    Private iIdPlanGeneral As Integer
    Public Property IdPlanGeneral() As Integer
        Get
            Return iIdPlanGeneral
        End Get
        Set(ByVal value As Integer)
            iIdPlanGeneral = value
        End Set
    End Property

#Region "GalvaraFormBusqueda20"

    Public Overrides Sub PreInicializacion()
    End Sub

    ' Establece los manejadores a las acciones de la ToolBar
    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        ' The handlers are attached before the buttons are removed below, so the removed buttons
        ' still hold a Tag.
        Me.uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Me.Nuevo)
        Me.uxToolStripButtonVer.Tag = New EventHandler(AddressOf Me.Ver)
        Me.uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Me.Modificar)

        Me.uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Me.Eliminar)
        Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Me.Salir)
        Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Me.Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Me.Buscar)

        Me.uxToolStripButtonAsientosPlantillas.Tag = New EventHandler(AddressOf VerAsientosPlantillas)

        EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonNuevo)
        EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonVer)
        EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonModificar)
        EliminaBotonBarra(Me.uxToolStripGeneral, Me.uxToolStripButtonEliminar)
    End Sub

    Public Overrides Sub PostInicializacion()
        MyBase.PostInicializacion()
        Try
            ' Checking the combo before setting its value and then disabling it fixes the search
            ' to this one chart.
            If iIdPlanGeneral > 0 Then
                uxcmbPlanGeneral.Checked = True
                PonerValor(iIdPlanGeneral, uxcmbPlanGeneral.ComboBox)
                uxcmbPlanGeneral.Enabled = False
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ' Intercepta la pintura del formulario para PintarGrid
    Private Sub ContabilidadPlanesGeneralesCuentasForm_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            PintarGrid()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the template form as an MDI child of the main form, filtered to the chart currently in
    ''' the combo and set to search on opening; if the combo value cannot convert to Integer, the
    ''' error is logged and no form is shown.
    ''' </summary>
    Public Sub VerAsientosPlantillas(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim formularioPlantillas As New ContabilidadAsientosPlantillasForm
        Try
            formularioPlantillas.IdPlanGeneral = CInt(uxcmbPlanGeneral.Valor)
            formularioPlantillas.TipoAsientoPlantilla = ContabilidadAsientosPlantillasForm.AsientoPlantillaTipo.PlanGeneral
            formularioPlantillas.BuscarAlIniciar = True
            formularioPlantillas.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia

            formularioPlantillas.Show()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ' Retorna el formulario de modificación
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As ControlUX.GalvaraFormModi20
        ' The same plain form type is returned for every action type.
        Dim form As New ControlUX.GalvaraFormModi20()
        Return form
    End Function

    ' Devuelve la información de filtrado
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Comun.Datos.GestorParametros, ByRef cadenaFiltrado As String)
    End Sub

    ' Devuelve el registro del identificador
    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

        PintarGrid()

    End Sub

    ' Devuelve si la operación de eliminado es correcta
    Public Overrides Function ComprobacionEliminar() As Boolean
        ' Deletion checks always pass here.
        ComprobacionEliminar = True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub

#End Region

#Region "Métodos personalizados"

    Private Sub uxgrd_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrd.Sorted
        PintarGrid()
    End Sub

    ''' <summary>
    ''' Created on first need in PintarGrid and reused for every bold row, so only one font object
    ''' is ever held and released on dispose.
    ''' </summary>
    Private oFuenteNegrita As Font

    Private Sub ContabilidadPlanesGeneralesCuentasForm_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If oFuenteNegrita IsNot Nothing Then
            oFuenteNegrita.Dispose()
            oFuenteNegrita = Nothing
        End If
    End Sub

    Private Sub PintarGrid()
        Try
            ' Binding is suspended while row styles change and resumed after the loop.
            Me.uxgrd.BindingContext(Me.uxgrd.DataSource).SuspendBinding()
            For Each oRow As DataGridViewRow In Me.uxgrd.Rows
                ' Example: a row whose code-length column holds 1 gets the bold font; a row
                ' holding 4 is left as it is.
                If CInt(oRow.Cells(Me.uxColumnLongitudCodigoCuenta.Name).Value) = 1 Then
                    If oFuenteNegrita Is Nothing Then oFuenteNegrita = New Font(DefaultFont, FontStyle.Bold)
                    oRow.DefaultCellStyle.Font = oFuenteNegrita
                End If
            Next
            Me.uxgrd.BindingContext(Me.uxgrd.DataSource).ResumeBinding()
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

End Class
