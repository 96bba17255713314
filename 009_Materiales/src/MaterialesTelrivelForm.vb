''' <summary>
''' List of the manuals (up_fx_Manuales_Select), the picker of the material finders of the order and
''' manual-shipment screens.
''' </summary>
Public Class MaterialesTelrivelForm

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()

        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub

End Class
