Namespace Comun
    Partial Public Module ControlUX
        ''' <summary>Base of the older edit screens, which load and save by themselves: the record's Id and
        ''' procedures, the view mode, Salir, and the FinGuardado event that the list screens wait for.</summary>
        Public Class GalvaraFormModi
            Inherits GalvaraForm

            Public Event FinGuardado As EventHandler

            Private WithEvents myBotonSalir As Button

            Public Property Id As Integer
            Public Property NombreId As String
            Public Property NombreIdRegistro As String
            Public Property ProcSelect As String
            Public Property ProcInsert As String
            Public Property ProcUpdate As String
            Public Property ProcDelete As String
            Public Property ModoVer As Boolean

            Public Property BotonSalir As Button
                Get
                    Return myBotonSalir
                End Get
                Set(ByVal value As Button)
                    myBotonSalir = value
                End Set
            End Property

            Private Sub myBotonSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles myBotonSalir.Click
                Close()
            End Sub

            ''' <summary>Tells the screens waiting on this one that the record was saved.</summary>
            Public Sub OnFinGuardado()
                RaiseEvent FinGuardado(Me, EventArgs.Empty)
            End Sub
        End Class
    End Module
End Namespace
