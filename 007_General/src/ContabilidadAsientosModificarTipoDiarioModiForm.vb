' Lets the user change the diary type of a set of chosen accounting entries. The caller must set
' DataTableSeleccionados before initialization. PostInicializacion keeps only rows that have a
' NumeroAsiento and shows their entry numbers. GuardarOtrosDatos sends those rows' IdAsiento
' values and the chosen diary type to a stored procedure. CargarDatos returns an empty table, and
' CargarControles and GuardarDatos have no body.
#Region " Option Define Type "

Option Explicit On
Option Strict On

#End Region

#Region " Imports  "

Imports Recursos
Imports Recursos.Comun
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Drawing

#End Region

Public Class ContabilidadAsientosModificarTipoDiarioModiForm

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Must be assigned before PostInicializacion runs, because that method uses it without a null
    ''' check.
    ''' </summary>
    Private _DataTableSeleccionados As System.Data.DataTable
    Public Property DataTableSeleccionados() As System.Data.DataTable
        Get
            Return _DataTableSeleccionados
        End Get
        Set(ByVal value As System.Data.DataTable)
            _DataTableSeleccionados = value
        End Set
    End Property

#Region " Cargar datos "

    Public Overrides Function CargarDatos() As DataTable
        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()

    End Sub

    Public Overrides Sub PostInicializacion()
        ' ToTable replaces the property with a new table holding only the filtered rows, so later
        ' code sees just those rows.
        DataTableSeleccionados.DefaultView.RowFilter = " NumeroAsiento IS NOT NULL "
        DataTableSeleccionados = DataTableSeleccionados.DefaultView.ToTable
        uxtxtLibroDiarios.Valor = Datos.CogeCadenaValores(DataTableSeleccionados, "NumeroAsiento", ","c)
    End Sub

    Public Overrides Function ValidarDatos() As Boolean

        Try
            ' Este método verificará los datos introducidos por el usuario
            ' utilizando los métodos Requerir

            ' Inicia a true 
            ValidarDatos = True

            ' Returns False with an error on the text box when it is empty; otherwise it clears
            ' any earlier error.
            If (String.IsNullOrEmpty(uxtxtLibroDiarios.Valor)) Then uxErrorProvider.SetError(uxtxtLibroDiarios, "Por favor, introduzca un nombre.") : Return False Else uxErrorProvider.SetError(uxtxtLibroDiarios, String.Empty)

        Catch ex As Exception
            ValidarDatos = False
            Call ControlErrores.Log(ex, Me)
        End Try
    End Function

#End Region

#Region " Guardar datos "


    Public Overrides Sub GuardarDatos(ByRef enlaces As Datos.GestorEnlaces)

    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        Dim gp As New Datos.GestorParametros
        With gp
            ' Filters again so the IDs sent come from the same rows whose numbers were shown,
            ' built with ',' as separator.
            DataTableSeleccionados.DefaultView.RowFilter = " NumeroAsiento IS NOT NULL "
            DataTableSeleccionados = DataTableSeleccionados.DefaultView.ToTable
            .Add("@CadenaIdsAsiento", Datos.CogeCadenaValores(DataTableSeleccionados, "IdAsiento", ","c))
            .Add("@IdTipoDiario", uxcmbTipoDiario.Valor)
        End With
        Datos.Execute("up_cb_Asientos_Update_TipoDiario", gp)
    End Sub

#End Region

End Class
