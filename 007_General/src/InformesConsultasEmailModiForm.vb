' Compares the email queries stored locally for one print origin with the ones the GalvaraInformes
' service returns as XML, and lets the user bring the local table into line and choose which
' queries are selected. The caller must set IdOrigenImpresion before the form loads. CargarDatos
' merges both sources into myDataTableLocal, marking each row for update, deletion or insertion,
' and binds it to the grid. Actualizar writes those pending changes through stored procedures and
' reloads. Guardar only persists the selection flags once nothing is pending.
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores

Public Class InformesConsultasEmailModiForm

    ''' <summary>
    ''' Print origin whose queries are shown; it is used both as the stored procedure parameter and
    ''' as the service argument.
    ''' </summary>
    Private iIdOrigenImpresion As Integer
    ''' <summary>
    ''' Rows from the local stored procedure plus the four merge columns added in CargarDatos; this
    ''' is the table bound to the grid and read by every button handler.
    ''' </summary>
    Private myDataTableLocal As DataTable
    ''' <summary>
    ''' First table parsed from the service XML, kept only for matching against the local rows.
    ''' </summary>
    Private myDataTableSolvaza As DataTable

    Public Property IdOrigenImpresion() As Integer
        Get
            Return iIdOrigenImpresion
        End Get
        Set(ByVal Value As Integer)
            iIdOrigenImpresion = Value
        End Set
    End Property

    Private Sub InformesConsultasEmailModiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' For an Integer, Nothing is 0, so an unset or zero origin id closes the form before
            ' any data is requested.
            If iIdOrigenImpresion = Nothing Then
                MsgBox("No se ha introducido el ID del origen de impresión.", MsgBoxStyle.Exclamation, "Error")
                Me.Close()
                Exit Sub
            End If

            Recursos.Comun.ControlUX.CargaIconos(Me)
            CargarDatos()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub CargarDatos()
        Dim oServicioSolvaza As New GalvaraInformes.GalvaraInformesSrv
        Try
            ' The merge below also writes to Nombre, Consulta, IdOrigenImpresion, Version,
            ' VersionTexto, Seleccionado and SeleccionadoTexto, so this result set must supply
            ' those columns. Reassigning the field on every call gives a fresh table, which is why
            ' the Columns.Add calls do not fail when CargarDatos runs again after Actualizar.
            myDataTableLocal = [Select]("up_in_OrigenesImpresionConsultasEmail_Select", "@IdOrigenImpresion", iIdOrigenImpresion)

            Dim txtXML As String = oServicioSolvaza.ObtenerConsultasEmailPorIdOrigenImpresion(iIdOrigenImpresion)

            Dim trXMLReader As New IO.StringReader(txtXML)
            Dim xmlDataSet As New DataSet
            xmlDataSet.ReadXml(trXMLReader)

            ' If the XML yields no table, this indexer throws and the exception is logged, leaving
            ' the grid unloaded.
            myDataTableSolvaza = xmlDataSet.Tables(0)

            'Recorremos la tabla local y completamos los datos disponibles de Solvaza
            myDataTableLocal.Columns.Add("NombreDisponible", GetType(String))
            myDataTableLocal.Columns.Add("ConsultaDisponible", GetType(String))
            myDataTableLocal.Columns.Add("VersionDisponible", GetType(String))
            myDataTableLocal.Columns.Add("ActualizarTexto", GetType(String))

            Dim bEncontrado As Boolean
            ' Rows are matched by IdOrigenImpresionConsultaEmail with a nested scan. For example,
            ' a local row at Version 2 whose service row has Version 3 gets ActualizarTexto "Sí",
            ' while an equal or lower service version gives "No". The Disponible columns are
            ' strings, so CInt converts them back to numbers before comparing.
            For Each rwLocal As DataRow In myDataTableLocal.Rows
                bEncontrado = False

                For Each rwSolvaza As DataRow In myDataTableSolvaza.Rows
                    If CInt(rwSolvaza("IdOrigenImpresionConsultaEmail")) = CInt(rwLocal("IdOrigenImpresionConsultaEmail")) Then
                        rwLocal("NombreDisponible") = rwSolvaza("Nombre")
                        rwLocal("ConsultaDisponible") = rwSolvaza("Consulta")
                        rwLocal("VersionDisponible") = rwSolvaza("Version")

                        'Si en nueva versión, la versión disponible es mayor...
                        If CInt(rwLocal("VersionDisponible")) > CInt(rwLocal("Version")) Then
                            rwLocal("ActualizarTexto") = "Sí"
                        Else
                            'En otro caso, no tiene que actualizarlo.
                            rwLocal("ActualizarTexto") = "No"
                        End If

                        bEncontrado = True
                        Exit For
                    End If
                Next

                'Si no lo ha encontrado, no está disponible.
                If bEncontrado = False Then
                    rwLocal("VersionDisponible") = "Eliminado"
                    rwLocal("ActualizarTexto") = "Sí"
                End If
            Next

            'Revisamos el resto de solvaza por si hay algún campo nuevo
            Dim bEncontradoSolvaza As Boolean
            ' Service rows with no local match are appended. Because the appended rows join
            ' myDataTableLocal, a later service row repeating the same id matches the row just
            ' added and is not appended twice.
            For Each rwSolvaza As DataRow In myDataTableSolvaza.Rows
                bEncontradoSolvaza = False

                For Each rwLocal As DataRow In myDataTableLocal.Rows
                    If CInt(rwSolvaza("IdOrigenImpresionConsultaEmail")) = CInt(rwLocal("IdOrigenImpresionConsultaEmail")) Then
                        bEncontradoSolvaza = True
                        Exit For
                    End If
                Next

                'Si no lo ha encontrado, está disponible.
                If bEncontradoSolvaza = False Then
                    ' Rows.Add() with no arguments appends an empty row, which the following lines
                    ' fill through the last index.
                    myDataTableLocal.Rows.Add()

                    myDataTableLocal.Rows(myDataTableLocal.Rows.Count - 1)("IdOrigenImpresionConsultaEmail") = rwSolvaza("IdOrigenImpresionConsultaEmail")
                    myDataTableLocal.Rows(myDataTableLocal.Rows.Count - 1)("IdOrigenImpresion") = rwSolvaza("IdOrigenImpresion")
                    myDataTableLocal.Rows(myDataTableLocal.Rows.Count - 1)("Nombre") = rwSolvaza("Nombre")
                    myDataTableLocal.Rows(myDataTableLocal.Rows.Count - 1)("Consulta") = rwSolvaza("Consulta")

                    myDataTableLocal.Rows(myDataTableLocal.Rows.Count - 1)("NombreDisponible") = rwSolvaza("Nombre")
                    myDataTableLocal.Rows(myDataTableLocal.Rows.Count - 1)("ConsultaDisponible") = rwSolvaza("Consulta")

                    ' The VersionTexto "No existe" marker is what makes uxbtnActualizar_Click
                    ' insert this row rather than update it. New rows also start selected.
                    myDataTableLocal.Rows(myDataTableLocal.Rows.Count - 1)("VersionTexto") = "No existe"
                    myDataTableLocal.Rows(myDataTableLocal.Rows.Count - 1)("VersionDisponible") = rwSolvaza("Version")
                    myDataTableLocal.Rows(myDataTableLocal.Rows.Count - 1)("Seleccionado") = 1
                    myDataTableLocal.Rows(myDataTableLocal.Rows.Count - 1)("SeleccionadoTexto") = "Sí"
                    myDataTableLocal.Rows(myDataTableLocal.Rows.Count - 1)("ActualizarTexto") = "Sí"
                End If
            Next

            Recursos.Comun.ControlUX.CargaGrid(myDataTableLocal, uxgrdInformes)
            Recursos.Comun.ControlUX.FormatoRapidoGrid(uxgrdInformes, DataGridViewAutoSizeColumnsMode.AllCells)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Selecting or deselecting only changes the in-memory row; nothing reaches the database until
    ''' Guardar or Actualizar. An empty grid is ignored.
    ''' </summary>
    Private Sub Seleccionar()
        Try
            If uxgrdInformes.Rows.Count > 0 Then
                Dim rwFila As DataRow
                rwFila = Recursos.Comun.ControlUX.CogeRegistroActual(uxgrdInformes)

                rwFila("Seleccionado") = 1
                rwFila("SeleccionadoTexto") = "Sí"
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub Deseleccionar()
        Try
            If uxgrdInformes.Rows.Count > 0 Then
                Dim rwFila As DataRow
                rwFila = Recursos.Comun.ControlUX.CogeRegistroActual(uxgrdInformes)

                rwFila("Seleccionado") = 0
                rwFila("SeleccionadoTexto") = "No"
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Private Sub uxgrdInformes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrdInformes.DoubleClick
        Seleccionar()
    End Sub

    Private Sub uxbtnSeleccionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnSeleccionar.Click
        Seleccionar()
    End Sub

    Private Sub uxbtnDeseleccionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnDeseleccionar.Click
        Deseleccionar()
    End Sub

    ''' <summary>
    ''' Only rows flagged "Sí" are written. VersionTexto is tested first because a new row carries a
    ''' numeric VersionDisponible and would otherwise fall through to the update branch. Inserts and
    ''' updates take the service values from the Disponible columns.
    ''' </summary>
    Private Sub uxbtnActualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnActualizar.Click
        Try
            For Each rwLocal As DataRow In myDataTableLocal.Rows
                If CStr(rwLocal("ActualizarTexto")) = "Sí" Then
                    If CStr(rwLocal("VersionTexto")) = "No existe" Then
                        Dim oParametros As New GestorParametros

                        oParametros.Add("@IdOrigenImpresionConsultaEmail", rwLocal("IdOrigenImpresionConsultaEmail"))
                        oParametros.Add("@IdOrigenImpresion", rwLocal("IdOrigenImpresion"))
                        oParametros.Add("@Nombre", rwLocal("NombreDisponible"))
                        oParametros.Add("@Consulta", rwLocal("ConsultaDisponible"))
                        oParametros.Add("@Version", rwLocal("VersionDisponible"))
                        oParametros.Add("@Seleccionado", rwLocal("Seleccionado"))

                        Execute("up_in_OrigenesImpresionConsultasEmail_Insert", oParametros)

                    ElseIf CStr(rwLocal("VersionDisponible")) = "Eliminado" Then
                        Execute("up_in_OrigenesImpresionConsultasEmail_Delete", "@IdOrigenImpresionConsultaEmail", rwLocal("IdOrigenImpresionConsultaEmail"))

                    Else
                        Dim oParametros As New GestorParametros

                        oParametros.Add("@IdOrigenImpresionConsultaEmail", rwLocal("IdOrigenImpresionConsultaEmail"))
                        oParametros.Add("@IdOrigenImpresion", rwLocal("IdOrigenImpresion"))
                        oParametros.Add("@Nombre", rwLocal("NombreDisponible"))
                        oParametros.Add("@Consulta", rwLocal("ConsultaDisponible"))
                        oParametros.Add("@Version", rwLocal("VersionDisponible"))
                        oParametros.Add("@Seleccionado", rwLocal("Seleccionado"))

                        Execute("up_in_OrigenesImpresionConsultasEmail_Update", oParametros)
                    End If
                End If
            Next

            MsgBox("Datos actualizados.", MsgBoxStyle.Information, "Información")
            ' Reloading rebuilds both tables, so rows that were just written are compared again
            ' and normally come back flagged "No".
            CargarDatos()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Saving is blocked while any row is still pending, because this update writes every row and
    ''' would otherwise overwrite unapplied service changes.
    ''' </summary>
    Private Sub uxbtnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnGuardar.Click
        Try
            For Each rwLocal As DataRow In myDataTableLocal.Rows
                If CStr(rwLocal("ActualizarTexto")) = "Sí" Then
                    MsgBox("Debe actualizar los datos antes de realizar cambios.", MsgBoxStyle.Information, "Información")
                    Exit Sub
                End If
            Next

            ' Each row is rewritten with its local Nombre and Consulta, the service version and
            ' the current Seleccionado flag, which is how the user's selection choices are
            ' persisted.
            For Each rwLocal As DataRow In myDataTableLocal.Rows
                Dim oParametros As New GestorParametros

                oParametros.Add("@IdOrigenImpresionConsultaEmail", rwLocal("IdOrigenImpresionConsultaEmail"))
                oParametros.Add("@IdOrigenImpresion", rwLocal("IdOrigenImpresion"))
                oParametros.Add("@Nombre", rwLocal("Nombre"))
                oParametros.Add("@Consulta", rwLocal("Consulta"))
                oParametros.Add("@Version", rwLocal("VersionDisponible"))
                oParametros.Add("@Seleccionado", rwLocal("Seleccionado"))

                Execute("up_in_OrigenesImpresionConsultasEmail_Update", oParametros)
            Next

            Me.Close()

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Closes without writing, so any selection changes not yet saved are discarded.
    ''' </summary>
    Private Sub uxbtnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnSalir.Click
        Me.Close()
    End Sub

End Class
