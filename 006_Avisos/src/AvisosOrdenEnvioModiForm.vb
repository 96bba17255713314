' Lets the user reorder the send order of notices and save it. On load, the rows come from the
' up_av_Avisos_Select_OrdenEnvio procedure into myDataTable, which is shown in the grid. The up
' and down buttons pass the grid and the OrdenEnvio column to shared helpers. Save sends the same
' table to up_av_Avisos_Update_OrdenEnvio. Each handler logs its own errors.
Option Strict On
Option Explicit On

Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos
Imports Recursos.Declaraciones

''' <summary>Formulario para actualizar el orden de envío de los Avisos.</summary>
Public Class AvisosOrdenEnvioModiForm
    Inherits GalvaraForm

    ''' <summary>
    ''' Set once on load and reused as the data source on save. If loading failed, it is still
    ''' Nothing when save runs.
    ''' </summary>
    Private myDataTable As DataTable

    Private Sub AvisosOrdenModiForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            CargaIconos(Me)

            uxbtnSubir.ImageAlign = ContentAlignment.MiddleCenter
            uxbtnBajar.ImageAlign = ContentAlignment.MiddleCenter

            myDataTable = [Select]("up_av_Avisos_Select_OrdenEnvio")

            CargaGrid(myDataTable, uxgrdAvisos)
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnGuardar.Click
        Dim GestorEnlaces As New GestorEnlaces

        Try
            With GestorEnlaces
                .ProcedimientoUpdate = "up_av_Avisos_Update_OrdenEnvio"

                .Add(uxColumnIdAviso.DataPropertyName, "@IdAviso", True)
                .Add(uxColumnOrdenEnvio.DataPropertyName, "@OrdenEnvio")
                .AsignacionParametrosExtra = GestorEnlaces.TipoParametrosExtra.Automatica
                ' Besides the two mapped columns, every update call also gets the current identity
                ' as @IdIdentidad.
                GestorEnlaces.ParametrosExtra.Add("@IdIdentidad", GLOBAL_IdIdentidad)

                .DataSource = myDataTable

                .Actualiza()
            End With

            ' Closes only after Actualiza returns without throwing. On failure, the error is
            ' logged and the form stays open with its changes.
            Me.Close()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnSalir.Click
        Me.Close()
    End Sub

    Private Sub uxbtnSubir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnSubir.Click
        Try
            SubirRegistro(uxgrdAvisos, uxColumnOrdenEnvio.Name, System.ComponentModel.ListSortDirection.Ascending)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxbtnBajar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnBajar.Click
        Try
            ' Same column name and sort direction as the up button, so both buttons work on the
            ' same ordering.
            BajarRegistro(uxgrdAvisos, uxColumnOrdenEnvio.Name, System.ComponentModel.ListSortDirection.Ascending)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

End Class
