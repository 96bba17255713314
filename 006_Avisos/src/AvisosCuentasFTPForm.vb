''' <summary>Lista de las cuentas FTP de los avisos (up_av_CuentasFTP_*).</summary>
Public Class AvisosCuentasFTPForm
    Inherits AvisosListaForm

    Public Sub New()
        MyBase.New("Cuentas FTP", "CuentasFTP", {"IdCuentaFTP", "", "Direccion", "Dirección", "Descripcion", "Descripción", "Usuario", "Usuario", "Directorio", "Directorio", "Puerto", "Puerto"}, Function() New AvisosCuentasFTPModiForm)
    End Sub
End Class
