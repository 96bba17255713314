' Edits the list of possible values for one specific field, all through the grid uxgrdCampos. The
' caller sets IdCampoEspecifico before CargarControles runs, which passes it as the grid's select
' parameter and loads the rows. CargarDatos returns an empty table and GuardarDatos does nothing,
' so saving happens in GuardarOtrosDatos, which sets the identity and field id as save defaults
' and saves the grid. Before a delete, each selected value is checked for dependent data.
Option Explicit On

Imports System.Data.SqlClient
Imports Recursos
Imports Recursos.Comun.Datos
Imports Recursos.Comun.GlobalVar
Imports Recursos.Comun.ControlErrores
Imports Recursos.Validaciones
Imports System.Data.SqlDbType
Imports Recursos.Comun.ControlUX
Imports Recursos.Declaraciones

Public Class CamposEspecificosValoresPosiblesModiForm
    Inherits GalvaraFormModi20

    ''' <summary>
    ''' Field whose values are shown; it filters the grid on load and is a save default, so it must
    ''' be set before the controls load.
    ''' </summary>
    Private iIdCampoEspecifico As Integer
    Public Property IdCampoEspecifico() As Integer
        Get
            Return iIdCampoEspecifico
        End Get
        Set(ByVal Value As Integer)
            iIdCampoEspecifico = Value
        End Set
    End Property

    Public Overrides Function CargarDatos() As System.Data.DataTable
        Dim dtRegistro As New DataTable
        Return dtRegistro
    End Function

    Public Overrides Sub CargarControles()
        Try
            ' The filter must be set before CargaDatos, or the grid would query with whatever id
            ' the parameter held before.
            uxgrdCampos.ParametrosSelect.Parametros("@IdCampoEspecifico").Value = iIdCampoEspecifico

            uxgrdCampos.CargaDatos(Nothing)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub PostInicializacion()

    End Sub

    Public Overrides Function ValidarDatos() As Boolean
        Try
            ValidarDatos = True

            ' The pattern ^.{1,}$ needs at least one character, so a blank Nombre cell makes the
            ' form invalid.
            If ValidacionGrid(uxColumnNombre, True, "^.{1,}$", "Introduzca el nombre") = ResultadoValidacionGrid.Invalido Then
                ValidarDatos = False
            End If

        Catch ex As Exception
            ValidarDatos = False
            Log(ex, Me)
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)

    End Sub

    Public Overrides Sub GuardarOtrosDatos()
        Try
            uxgrdCampos.ParametrosGuardar.Parametros("@IdIdentidad").ValorPorDefecto = GLOBAL_IdIdentidad
            uxgrdCampos.ParametrosGuardar.Parametros("@IdCampoEspecifico").ValorPorDefecto = iIdCampoEspecifico
            uxgrdCampos.GuardaDatos()
        Catch ex As Exception
            Log(ex, Me, False)
            ' Rethrown after logging so the caller learns the save failed.
            Throw
        End Try
    End Sub

    Private Sub uxgrdCampos_AntesDeEliminar(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrdCampos.AntesDeEliminar

        Dim oRegistros As List(Of DataRow)
        Dim oRegistro As DataRow
        Dim oDatosDependientes As DataTable

        Try
            oRegistros = CogeListaRegistrosSeleccionados(uxgrdCampos)

            If oRegistros.Count = 0 Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
            Else
                ' The first value with related rows stops the loop and blocks deleting every
                ' selected row, not just that one.
                For Each oRegistro In oRegistros
                    oDatosDependientes = New DataTable()

                    oDatosDependientes = [Select]("up_CamposEspecificosDatos_Select", "@IdCampoEspecifico", oRegistro("IdCampoEspecifico"), "@Dato", oRegistro("IdCampoEspecificoValorPosible"))
                    If Not (oDatosDependientes Is Nothing) AndAlso oDatosDependientes.Rows.Count > 0 Then
                        MsgBox("No puede eliminar el valor " & oRegistro("Nombre") & " porque tiene registros relacionados.", MsgBoxStyle.Information, "Eliminar")
                        uxgrdCampos.PermitirEliminarRegistrosSeleccionadosActualmente = False
                        Return
                    End If
                Next
            End If

        Catch ex As Exception
            Log(ex, Me)
            ' An error during the check also blocks the delete.
            uxgrdCampos.PermitirEliminarRegistrosSeleccionadosActualmente = False
        End Try

    End Sub
End Class
