' Sets up a report filter form whose toolbar drops the New, Modify, Delete and View buttons. When
' a positive print-origin id has been set beforehand, the form preselects that origin filter and
' runs a search straight away.
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Public Class InformesFiltrosForm

    ''' <summary>
    ''' Zero or a negative value leaves the origin filter untouched, and the value must be set
    ''' before PostInicializacion runs for the preselection to happen.
    ''' </summary>
    Private _IdOrigenImpresion As Integer
    Public Property IdOrigenImpresion() As Integer
        Get
            Return _IdOrigenImpresion
        End Get
        Set(ByVal value As Integer)
            _IdOrigenImpresion = value
        End Set
    End Property
    Public Overrides Sub PreInicializacion()
        ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonNuevo)
        ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonModificar)
        ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonEliminar)
        ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonVer)

    End Sub
    Public Overrides Sub PostInicializacion()
        Try
            ' For example, an id of 3 ticks the origin filter, selects 3 in its combo box and
            ' searches, while 0 skips all of this.
            If IdOrigenImpresion > 0 Then
                uxfltOrigenImpresion.CheckBox.Checked = True
                ControlUX.PonerValor(IdOrigenImpresion, uxfltOrigenImpresion.ComboBox)
                Buscar(Nothing, Nothing)
            End If
        Catch ex As Exception
            ' Any failure is logged against this form rather than propagated.
            ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        ' Each toolbar button carries its handler in Tag, and these are assigned after the base
        ' call.
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)
    End Sub

End Class
