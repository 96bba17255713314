' Routes clicks in the contracts grid to the matching viewer or edit action, opens the
' interruptions form for the current contract, and sets up the contacts toolbar for the logged-in
' user. For the orders, shipments and interruptions count columns, a viewer opens only when the
' clicked cell's count is above zero. Exceptions in the interruptions viewer and the contacts
' setup are logged rather than rethrown.
Option Strict Off

Imports General
Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.ControlUX
Imports system.windows.forms

Partial Public Class ContratosFormacionForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda

#Region "VER INTERRUPICONES"
    ''' <summary>
    ''' Evento link de los contratos para ver las interrupciones.
    ''' </summary>
    Private Sub uxgrdContratos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uxgrdContratos.CellContentClick

        ' Row index -1 is the header row, so header clicks are ignored.
        If (e.RowIndex >= 0) Then

            Select Case e.ColumnIndex

                'Ver Ordenes Envio
                Case uxColumnNumeroOrdenes.Index

                    ' A cell value of 3 opens the orders viewer, while 0 does nothing.
                    If CInt(uxgrdContratos.Rows(e.RowIndex).Cells(uxColumnNumeroOrdenes.Name).Value) > 0 Then
                        VerOrdenEnvio(Nothing, Nothing)
                    End If

                    'Ver Envios
                Case uxColumnNumeroEnvio.Index

                    If CInt(uxgrdContratos.Rows(e.RowIndex).Cells(uxColumnNumeroEnvio.Name).Value) > 0 Then
                        VerEnvios(Nothing, Nothing)
                    End If

                Case uxColumnNumInterrupciones.Index 'Ver interrupciones.

                    If CInt(uxgrdContratos.Rows(e.RowIndex).Cells(uxColumnNumInterrupciones.Name).Value) > 0 Then
                        VerInterrupciones()
                    End If

                ' The student NIF column always opens the edit action, whatever the cell holds.
                Case uxColumnNifAlumno.Index
                    Modificar(Nothing, Nothing)
            End Select

        End If

    End Sub

    Private Sub VerInterrupciones()
        Dim dr As DataRow

        Try

            ' The record comes from the grid's current row, not from a clicked row index.
            dr = CogeRegistroActual(Me.uxgrdContratos)

            If dr Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Ver envíos")
            Else

                Dim interrupcionescontrato As New InterrupcionesContratosForm
                ' If the id column is null, 0 is passed as the fallback.
                interrupcionescontrato.IdContrato = IsNullOrNothing(dr("IdContratoFormacion"), 0)
                ' Opens as an MDI child of the main application form.
                interrupcionescontrato.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia

                interrupcionescontrato.Show()

            End If

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

    End Sub

#End Region

#Region "Configuraciones"

    Private Sub ConfigurarModuloContactos()

        Dim dr As DataRow

        Try

            Dim Modulo_Contactos As ModuloContactos = New ModuloContactos(Me, 25, 1, 0)
            dr = Datos.SelectRegistro("up_cf_Personal_Select", "@IdPersonal", Recursos.Declaraciones.GLOBAL_IdUsuario)

            ' The realizer is set only when a personnel row exists and its IdPersonalTelrivel is
            ' not DBNull.
            If dr IsNot Nothing AndAlso Not IsDBNull(dr("IdPersonalTelrivel")) Then
                Modulo_Contactos.IdPropietario_Realizador = dr("IdPersonalTelrivel")
            End If

            Modulo_Contactos.AgregaBarraModulo()
            Modulo_Contactos = Nothing
            ' Removes the commercial contacts button from the contacts toolbar once the module bar
            ' has been added.
            EliminaBotonBarra(Me.uxToolStripContactos, Me.uxToolStripButtonVerContactosComerciales)

        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me, True, "[ConfigurarContactos]")
        End Try

    End Sub


    ''' <summary>
    ''' Lists the screens this form can be opened from.
    ''' </summary>
    Public Enum EnumOrigenLlamada
        ContratosFormacion
        ComunicacionesBajaFin
        ComunicacionesAlumnosEnTrimestre
    End Enum

#End Region

End Class
