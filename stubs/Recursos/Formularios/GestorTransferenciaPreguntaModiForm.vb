''' <summary>Asks how to upload a file that is already stored: overwrite it, or upload it as a new
''' main version or as a new secondary version. OpcionSeleccionada is 0 when the user cancels.</summary>
Public Class GestorTransferenciaPreguntaModiForm
    Inherits Form

    Public Enum GestorResultadoModuloArchivos
        Ninguno = 0
        SubirSobrescribir = 1
        SubirnuevaVersionCabecera = 2
        SubirNuevaVersionLateral = 3
    End Enum

    Public Property OpcionSeleccionada As GestorResultadoModuloArchivos

    Public Sub New()
        Dim panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .Padding = New Padding(10)}
        panel.Controls.Add(New Label With {.Text = "El archivo ya existe. ¿Qué desea hacer?", .AutoSize = True})
        For Each opcion As KeyValuePair(Of GestorResultadoModuloArchivos, String) In {
                New KeyValuePair(Of GestorResultadoModuloArchivos, String)(GestorResultadoModuloArchivos.SubirSobrescribir, "Sobrescribir el archivo"),
                New KeyValuePair(Of GestorResultadoModuloArchivos, String)(GestorResultadoModuloArchivos.SubirnuevaVersionCabecera, "Subir como nueva versión principal"),
                New KeyValuePair(Of GestorResultadoModuloArchivos, String)(GestorResultadoModuloArchivos.SubirNuevaVersionLateral, "Subir como nueva versión secundaria")}
            Dim valor As GestorResultadoModuloArchivos = opcion.Key
            Dim boton As New Button With {.Text = opcion.Value, .Width = 260, .DialogResult = DialogResult.OK}
            AddHandler boton.Click, Sub() OpcionSeleccionada = valor
            panel.Controls.Add(boton)
        Next
        Dim cancelar As New Button With {.Text = "Cancelar", .Width = 260, .DialogResult = DialogResult.Cancel}
        panel.Controls.Add(cancelar)
        Controls.Add(panel)
        CancelButton = cancelar
        Text = "Subir archivo"
        Size = New Size(300, 220)
        StartPosition = FormStartPosition.CenterParent
        ShowInTaskbar = False
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        ' Under tests no box waits for the user: nothing is chosen.
        If GLOBAL_SinMensajes AndAlso Modal Then DialogResult = DialogResult.Cancel
    End Sub
End Class
