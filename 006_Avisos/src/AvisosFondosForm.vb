Imports Recursos.Comun

Public Class AvisosFondosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

#Region " Inicialización "

    Public Overrides Sub PreInicializacion()


    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        uxToolStripButtonNuevo.Tag = New EventHandler(AddressOf Nuevo)
        uxToolStripButtonVer.Tag = New EventHandler(AddressOf Ver)
        uxToolStripButtonModificar.Tag = New EventHandler(AddressOf Modificar)
        uxToolStripButtonEliminar.Tag = New EventHandler(AddressOf Eliminar)
        uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Salir)
        uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Filtrar)
        uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Buscar)

        uxToolStripButtonPrevisualizar.Tag = New EventHandler(AddressOf Previsualizar)

    End Sub

    Public Overrides Sub PostInicializacion()
        Try
            ' Outside the debugger the delete button is removed, so deleting is only reachable
            ' while debugging.
            If Not Debugger.IsAttached Then
                Recursos.Comun.ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonEliminar)
            End If


            ' In selection mode the grid is filled at once, so there is a row to pick without
            ' pressing Buscar.
            If Me.ModoSeleccion Then
                Busqueda()
            End If
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

    ' Ficheros temporales de las previsualizaciones: se borran al cerrar el formulario, pues el
    ' navegador los lee cuando quiere y el proceso lanzado no dice cuándo.
    Private myFicherosTemporales As New List(Of String)

    Private Sub Previsualizar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim row As DataRow = ControlUX.CogeRegistroActual(uxgrd)

            If row Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Atención")
                Exit Sub
            End If

            Dim ficheroPreview As String = WindowsAPI.CogerCarpetaTemporalGalvara() + "\" + Datos.GenerarTimeStamp() + ".html"
            ' Convert.ToString turns a DBNull header or footer into an empty string.
            Dim sb As String = Convert.ToString(row.Item(uxColumnCabecera.DataPropertyName)) + "<br/><br/><br/>Aquí irá el texto del aviso.<br/><br/><br/>" + Convert.ToString(row.Item(uxColumnPie.DataPropertyName))

            ' FormKC folds compatibility characters, e.g. "ﬁ" becomes "fi". Encoding.Unicode
            ' writes a UTF-16 byte order mark, which lets the viewer detect the encoding.
            IO.File.WriteAllText(ficheroPreview, sb.Normalize(System.Text.NormalizationForm.FormKC), System.Text.Encoding.Unicode)
            myFicherosTemporales.Add(ficheroPreview)

            Dim myProcess As New Process()

            myProcess.StartInfo.FileName = ficheroPreview
            ' Must be set before Start, or Exited never fires and the process is never released.
            ' The temporary preview file is deleted when the form closes.
            myProcess.EnableRaisingEvents = True
            ' Exited is raised on a thread-pool thread, so this handler must not touch the form's
            ' controls.
            AddHandler myProcess.Exited, AddressOf myProcess_Exited
            myProcess.Start()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' The same edit form serves every action; tipoAccion is not used.
    ''' </summary>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As Recursos.Comun.ControlUX.GalvaraFormModi20
        Dim formularioModi As New AvisosFondosModiForm()

        Return formularioModi
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As Datos.GestorParametros, ByRef cadenaFiltrado As String)

    End Sub

    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overloads Overrides Sub Eliminar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Debugger.IsAttached Then
                MsgBox("Recuerde que el remitente seleccionado podría estar en uso," + vbNewLine _
                       + "dado que el procedimiento almacenado del aviso puede devolver el IdRemitente a usar." + vbNewLine _
                       + "¿Ha revisado bien los procedimientos?", MsgBoxStyle.Information, "Atención")
            End If

            MyBase.Eliminar(sender, e)
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)

    End Sub

#Region "PREVIEW"
    'Controlador del evento Exited del proceso myProcess, 
    'que ocurre cuando el proceso finaliza, 
    'libera el proceso. El proceso puede haber pasado el fichero a un navegador ya abierto,
    'así que el fichero se guarda hasta que se cierra el formulario.
    Private Sub myProcess_Exited(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' sender is the process started in Previsualizar.
            Dim editProccess = DirectCast(sender, Process)
            editProccess.Dispose()
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

    Private Sub AvisosFondosForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Borrar los ficheros temporales de las previsualizaciones. If one is still in use,
            ' Delete throws and the error is only logged.
            For Each sFichero As String In myFicherosTemporales
                System.IO.File.Delete(sFichero)
            Next
        Catch ex As Exception
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub

#End Region

End Class
