''' <summary>
''' Edits a supplier invoice number and a date, which the caller sets and reads back through the
''' properties backed by the two input controls. Guardar becomes True only when the save button
''' closes the form, so the caller checks it after closing to decide whether to apply the values.
''' </summary>
Public Class ModificarFacturacionRealForm
#Region "Propiedades"
    Public Property NumeroFacturaProveedor As String
        Get
            Return uxtxtNumeroFacturaProveedor.Valor
        End Get
        Set(value As String)
            uxtxtNumeroFacturaProveedor.Valor = value
        End Set
    End Property

    Public Property Fecha As Date
        Get
            Return uxpckFecha.Valor
        End Get
        Set(value As Date)
            uxpckFecha.Valor = value
        End Set
    End Property

    Public Property Guardar As Boolean
        Get
            Return bGuardar
        End Get
        Set(value As Boolean)
            bGuardar = value
        End Set
    End Property
    Private bGuardar As Boolean
#End Region

    Private Sub ModificarFacturacionRealForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Recursos.Comun.ControlUX.CargaIconos(Me)
    End Sub

    Private Sub uxbtnGuardar_Click(sender As Object, e As EventArgs) Handles uxbtnGuardar.Click
        ' The flag is set before Close so it is already True when the caller regains control.
        Me.bGuardar = True
        Me.Close()
    End Sub

    Private Sub uxbtnSalir_Click(sender As Object, e As EventArgs) Handles uxbtnSalir.Click
        ' Closing here leaves bGuardar untouched, so it stays False unless set elsewhere.
        Me.Close()
    End Sub

End Class
