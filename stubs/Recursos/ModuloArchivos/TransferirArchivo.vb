Namespace ModuloArchivos
    ''' <summary>The transfers of the files module: the window that holds their progress.</summary>
    Public Class TransferirArchivo
        Public Shared ReadOnly Property GestorTransferencias2Form As New Form With {.Text = "Transferencias"}
    End Class
End Namespace
