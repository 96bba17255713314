' Exposes the values a caller sets on this form (society and fiscal-year ids, a description, a
' date, a lines table and owner type and id) as read/write properties, each a plain pass-through
' to its backing field with no validation. It also holds a templates form declared WithEvents, and
' overrides CargarDatos to return an empty table.
Imports Recursos
Imports Recursos.Comun.ControlUX

Partial Public Class ContabilidadAsientosModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' WithEvents lets Handles clauses receive this form's events whenever the field is assigned;
    ''' while it is Nothing, no events arrive.
    ''' </summary>
    Private WithEvents myContabilidadAsientosPlantillasForm As General.ContabilidadAsientosPlantillasForm

    Public Property IdSociedad() As Integer
        Get
            Return iIdSociedad
        End Get
        Set(ByVal value As Integer)
            iIdSociedad = value
        End Set
    End Property

    Public Property IdEjercicio() As Integer
        Get
            Return iIdEjercicio
        End Get
        Set(ByVal value As Integer)
            iIdEjercicio = value
        End Set
    End Property

    Public Property Descripcion() As String
        Get
            Return sDescripcion
        End Get
        Set(ByVal value As String)
            sDescripcion = value
        End Set
    End Property

    ''' <summary>
    ''' Kept as a String, so no date format is checked on assignment.
    ''' </summary>
    Public Property Fecha() As String
        Get
            Return sFecha
        End Get
        Set(ByVal value As String)
            sFecha = value
        End Set
    End Property

    ''' <summary>
    ''' Only the reference is stored, so later changes the caller makes to that table are visible
    ''' here.
    ''' </summary>
    Public Property DataTableLineasAsiento() As DataTable
        Get
            Return myDataTableLineasAsiento
        End Get
        Set(ByVal value As DataTable)
            myDataTableLineasAsiento = value
        End Set
    End Property

    Public Property IdTipoPropietario() As Integer
        Get
            Return iIdTipoPropietario
        End Get
        Set(ByVal value As Integer)
            iIdTipoPropietario = value
        End Set
    End Property

    Public Property IdPropietario() As Integer
        Get
            Return iIdPropietario
        End Get
        Set(ByVal value As Integer)
            iIdPropietario = value
        End Set
    End Property

    Public Overrides Function CargarDatos() As DataTable
        ' Each call yields a new table with no columns or rows, whatever the properties hold.
        Return New DataTable
    End Function

End Class
