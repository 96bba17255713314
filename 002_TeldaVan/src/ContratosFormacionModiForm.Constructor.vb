' Holds the state of a modification form derived from GalvaraFormModi: the current entity,
' advisory, occupation and client identifiers, two data tables and a tooltip. The constructor
' builds the designer components, and Dispose releases them before the base form.
Partial Public Class ContratosFormacionModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi

    'Requerido por el Diseñador de Windows Forms

    Dim iIdPaisPorDefecto As Integer = RecursosCF.ComunCF.Datos.CargaValorConfiguracion("PaisPorDefecto")
    Dim iIdEntidadActual As Integer = 0
    Dim iIdAsesoriaActual As Integer = 0
    Dim iIdOcupacionActual As Integer = 0
    Dim iIdEntidadCentroFormacionActual As Integer = 0
    Dim iConsultorCliente As Integer = 0
    Dim iIdClienteSeleccionado As Integer = 0

    Dim myDataTableEntidadCliente As New DataTable
    Dim myDataTableAlumno As New DataTable

    Dim myToolTipFechas As New ToolTip ' cuando cambiamos de zona se muestra un tooltip con las fechas

    ''' <summary>
    ''' Starts True, so the form is flagged as loading from construction onward.
    ''' </summary>
    Dim bCargando As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if releasing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
