' Holds the file-list form's drag-and-drop linking of files to owners, printing of a file through
' a viewer form, and docking of a secondary viewer beside the form or its parent. A dropped
' DataRow is linked to the configured owner or owners, either as the same file or as a fresh copy,
' with stored procedures that take a GestorParametros, and the grid is then refreshed on the
' affected file. The two subclasses at the end are presets that fill the base form's property
' groups at construction: a fixed-size reduced form and a viewer-mode form.
Imports Recursos.ModuloArchivos
Imports Recursos.Comun
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos
Imports Recursos.Declaraciones
Imports System.Windows.Forms.Form

Partial Public Class Archivos2Form
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    ''' <summary>
    ''' Together with uxoptCrearArchivo, picks what a drop does: link the dropped file itself to the
    ''' owners, or link a duplicate of it.
    ''' </summary>
    Friend WithEvents uxoptAsignarANuevoPropietario As System.Windows.Forms.RadioButton
    Friend WithEvents uxoptCrearArchivo As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Grid column holding each row's IdArchivo; ExisteIdArchivo finds it by its Name.
    ''' </summary>
    Friend WithEvents uxColumnIdArchivo As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Drops carry the row in the "System.Data.DataRow" format. A row that is the very same object
    ''' as one already in myDataTable is ignored, so rows dragged from this form's own list do
    ''' nothing.
    ''' </summary>
    Private Sub uxgrd_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles uxgrd.DragDrop
        Try

            Dim IdArchivo As Integer = 0
            Dim DataRowArchivo As DataRow = e.Data.GetData("System.Data.DataRow")
            Dim Parametros As GestorParametros
            For Each DR As DataRow In myDataTable.Rows
                If DR Is DataRowArchivo Then
                    Exit Sub
                End If
            Next

            ' When docked in another control that supplies its own option button, that button's
            ' state is copied onto the local radios so the external choice decides the mode.
            If AcopladoAControl And OptionButtonCrearArchivo IsNot Nothing Then
                If OptionButtonCrearArchivo.Checked Then
                    uxoptCrearArchivo.Checked = True
                    uxoptAsignarANuevoPropietario.Checked = False
                Else
                    uxoptAsignarANuevoPropietario.Checked = True
                    uxoptCrearArchivo.Checked = False
                End If
            End If

            If DataRowArchivo Is Nothing Then Exit Sub

            ' Linking the same file twice is avoided: if its IdArchivo is already shown in the
            ' grid, nothing is inserted.
            If uxoptAsignarANuevoPropietario.Checked AndAlso ExisteIdArchivo(DataRowArchivo("IdArchivo")) Then Exit Sub

            ' An IdPropietario of 0 means no single owner, so the comma-separated
            ' CadenaIdsPropietario is used instead. For example, "3,7" produces two link inserts,
            ' with owners 3 and 7.
            If myPropiedadesDatos.IdPropietario = 0 Then
                If CStr(IsNullOrNothing(myPropiedadesDatos.CadenaIdsPropietario, String.Empty)) = String.Empty Then
                    MsgBox("No existen registros a los que asignar el archivo.")
                    Exit Sub
                End If
                If uxoptAsignarANuevoPropietario.Checked Then
                    For Each ValorStr As String In Split(myPropiedadesDatos.CadenaIdsPropietario, ",")
                        Parametros = New GestorParametros
                        Parametros.Add("@IdArchivoPropietario", 0, ParameterDirection.Output)
                        Parametros.Add("@IdArchivo", CInt(DataRowArchivo("IdArchivo")))
                        Parametros.Add("@IdTipoPropietario", myPropiedadesDatos.IdTipoPropietario)
                        Parametros.Add("@IdPropietario", CInt(ValorStr))
                        Parametros.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                        Datos.Execute("up_Archivos_Propietarios_Insert", Parametros)
                    Next
                ElseIf uxoptCrearArchivo.Checked Then
                    ' The dropped row is duplicated and the returned IdArchivo is the new
                    ' record's. Its existing owner links are deleted so that only the links added
                    ' below remain. A result of 0 is treated as no copy, and no links are added.
                    IdArchivo = DuplicarRegistro(0, 0, 1, Nothing, Nothing, False, DataRowArchivo, 0)
                    Datos.Execute("up_Archivos_Propietarios_Delete_PorIdArchivo", "@IdArchivo", IdArchivo)
                    If IdArchivo <> 0 Then
                        For Each ValorStr As String In Split(myPropiedadesDatos.CadenaIdsPropietario, ",")
                            Parametros = New GestorParametros
                            Parametros.Add("@IdArchivoPropietario", 0, ParameterDirection.Output)
                            Parametros.Add("@IdArchivo", IdArchivo)
                            Parametros.Add("@IdTipoPropietario", myPropiedadesDatos.IdTipoPropietario)
                            Parametros.Add("@IdPropietario", CInt(ValorStr))
                            Parametros.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                            Datos.Execute("up_Archivos_Propietarios_Insert", Parametros)
                        Next
                    End If
                End If
            ElseIf uxoptAsignarANuevoPropietario.Checked Then
                Parametros = New GestorParametros
                Parametros.Add("@IdArchivoPropietario", 0, ParameterDirection.Output)
                Parametros.Add("@IdArchivo", CInt(DataRowArchivo("IdArchivo")))
                Parametros.Add("@IdTipoPropietario", myPropiedadesDatos.IdTipoPropietario)
                Parametros.Add("@IdPropietario", myPropiedadesDatos.IdPropietario)
                Parametros.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                Execute("up_Archivos_Propietarios_Insert", Parametros)
            ElseIf uxoptCrearArchivo.Checked Then
                IdArchivo = DuplicarRegistro(0, 0, 1, Nothing, Nothing, False, DataRowArchivo, 0)
                Datos.Execute("up_Archivos_Propietarios_Delete_PorIdArchivo", "@IdArchivo", IdArchivo)
                If IdArchivo <> 0 Then
                    Parametros = New GestorParametros
                    Parametros.Add("@IdArchivoPropietario", 0, ParameterDirection.Output)
                    Parametros.Add("@IdArchivo", IdArchivo)
                    Parametros.Add("@IdTipoPropietario", myPropiedadesDatos.IdTipoPropietario)
                    Parametros.Add("@IdPropietario", myPropiedadesDatos.IdPropietario)
                    Parametros.Add("@IdIdentidad", GLOBAL_IdIdentidad)
                    Execute("up_Archivos_Propietarios_Insert", Parametros)
                End If
            End If
            ' A 0 here means no copy was made (assign mode), so the grid is refreshed on the
            ' dropped file. Otherwise it is refreshed on the new copy.
            If IdArchivo = 0 Then
                ActualizaGrid(DataRowArchivo("IdArchivo"))
            Else
                ActualizaGrid(Idarchivo)
            End If
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Scans the grid rows linearly and stops at the first match. A null cell counts as 0, and any
    ''' exception is logged and reported as False.
    ''' </summary>
    Public Function ExisteIdArchivo(ByVal IdArchivo As Integer) As Boolean
        Try
            ExisteIdArchivo = False
            For Each R As DataGridViewRow In uxgrd.Rows
                If CInt(IsNullOrNothing(R.Cells(uxColumnIdArchivo.Name).Value, 0)) = IdArchivo Then
                    ExisteIdArchivo = True
                    Exit For
                End If
            Next
        Catch ex As Exception
            Log(ex, Me)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Resolves a local path for the row's file and opens the viewer in print mode. The viewer is
    ''' disposed in Finally on every path, including the early exits.
    ''' </summary>
    Private Sub ImprimirArchivo(ByVal Datarow As Data.DataRow)
        Dim FormularioVisualizador As New Recursos.VisualizadorForm
        Try
            ' Work folders cannot be printed, and unknown modes exit silently. Only shortcut and
            ' copied-file rows go on, and only if a document name is set.
            Select Case CType(Datarow("ModoTrabajo"), TipoModoTrabajo)
                Case TipoModoTrabajo.CarpetaTrabajo
                    MsgBox("Las carpetas de trabajo no se pueden copiar.", MsgBoxStyle.Information, "Copiar archivo")
                    Exit Sub
                Case TipoModoTrabajo.AccesoDirecto, TipoModoTrabajo.CopiarArchivo
                    If CStr(IsNullOrNothing(Datarow("Documento"), "")) = "" Then
                        MsgBox("Este registro no tiene todavía ningún archivo asignado.", MsgBoxStyle.Information, "Abrir")
                        Exit Sub
                    End If
                    ' A null ModoGuardado is treated as 0. RutaDestino mode prints straight from
                    ' RutaDestino & Documento when that file exists. Every other mode downloads
                    ' the file into the temporary folder first.
                    Select Case CType(IsNullOrNothing(Datarow("ModoGuardado"), 0), TipoModoGuardado)
                        Case TipoModoGuardado.RutaDestino
                            If Not My.Computer.FileSystem.FileExists(Datarow("RutaDestino") & Datarow("Documento")) Then
                                MsgBox("No tiene acceso a la ruta donde se encuentra el archivo.", MsgBoxStyle.Information, "Imprimir")
                                Exit Sub
                            Else
                                FormularioVisualizador.Ruta = Datarow("RutaDestino") & Datarow("Documento")
                            End If
                        Case Else
                            ' The temp folder gets a trailing backslash if missing, and the
                            ' downloaded name is prefixed with IdArchivo. For example, "C:\Temp",
                            ' id 15 and "plano.pdf" give "C:\Temp\15plano.pdf".
                            If Not System.IO.Directory.Exists(sCarpetaTemporalArchivos & IIf(sCarpetaTemporalArchivos.EndsWith("\"), "", "\")) Then
                                System.IO.Directory.CreateDirectory(sCarpetaTemporalArchivos & IIf(sCarpetaTemporalArchivos.EndsWith("\"), "", "\"))
                            End If
                            ' A failed download ends the method without opening the viewer.
                            If BajarArchivo(CType(Datarow("IdArchivo"), Integer), sCarpetaTemporalArchivos & IIf(sCarpetaTemporalArchivos.EndsWith("\"), "", "\") & Datarow("IdArchivo") & Datarow("Documento"), False, False) Then
                                FormularioVisualizador.Ruta = sCarpetaTemporalArchivos & IIf(sCarpetaTemporalArchivos.EndsWith("\"), "", "\") & Datarow("IdArchivo") & Datarow("Documento")
                            Else
                                Exit Sub
                            End If
                    End Select
                Case Else
                    Exit Sub
            End Select
            FormularioVisualizador.CargarProceso = False
            FormularioVisualizador.Imprimir = True
            FormularioVisualizador.ShowDialog()
        Catch ex As Exception
            Log(ex, Me)
        Finally
            FormularioVisualizador.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The detail grid is hidden on any grid resize, since its placement would no longer match.
    ''' </summary>
    Private Sub uxgrd_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxgrd.Resize
        uxgrdDetalles.Visible = False
    End Sub

    ''' <summary>
    ''' Hides the detail grid and unbinds its data so that no stale rows remain.
    ''' </summary>
    Private Sub LimpiaGridDetallesSiPierdeElFoco(ByVal sender As Object, ByVal e As System.EventArgs)
        uxgrdDetalles.Visible = False
        uxgrdDetalles.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Fits the form to small primary screens. Below 721 pixels of height it becomes 575 high, and
    ''' below 769 it becomes 623 high; in both cases the width is capped at 990. Taller screens
    ''' leave the size unchanged.
    ''' </summary>
    Private Sub ControlarResolucion()
        If Screen.PrimaryScreen.Bounds.Height < 721 Then
            Me.Height = 575
            If Me.Width > 990 Then Me.Width = 990
        ElseIf Screen.PrimaryScreen.Bounds.Height < 769 Then
            Me.Height = 623
            If Me.Width > 990 Then Me.Width = 990
        End If
    End Sub

    ''' <summary>
    ''' Secondary viewer kept docked to the right of the parent form, or of this form if there is no
    ''' parent. The parent's Resize, Move and FormClosed events are handled through the field.
    ''' </summary>
    Private WithEvents myVisualizadorGrandeForm As Recursos.VisualizadorForm
    Private WithEvents myFormularioPadre As System.Windows.Forms.Form



    Private Sub ArchivosForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize, myFormularioPadre.Resize
        RecolocarVisualizadorForm()
    End Sub

    Private Sub ArchivosForm_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move, myFormularioPadre.Move
        RecolocarVisualizadorForm()
    End Sub

    ''' <summary>
    ''' Calling Close on the viewer raises its FormClosing handler below, which hides it; the field
    ''' is then cleared so a later viewer starts fresh.
    ''' </summary>
    Private Sub ArchivosForm_Close(ByVal seneder As Object, ByVal e As EventArgs) Handles Me.FormClosed, myFormularioPadre.FormClosed
        If myVisualizadorGrandeForm IsNot Nothing Then
            myVisualizadorGrandeForm.Close()
            myVisualizadorGrandeForm = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The viewer's left edge is placed at the host's right edge, with matching Top and Height. For
    ''' example, a parent at Left 100 with Width 800 puts the viewer at Left 900.
    ''' </summary>
    Private Sub RecolocarVisualizadorForm()
        If myVisualizadorGrandeForm Is Nothing Then Exit Sub
        With myVisualizadorGrandeForm
            If myFormularioPadre IsNot Nothing Then
                .Left = myFormularioPadre.Left + myFormularioPadre.Width
                .Top = myFormularioPadre.Top
                .Height = myFormularioPadre.Height
            Else
                .Left = Left + Width
                .Top = Top
                .Height = Height
            End If
        End With
    End Sub

    ''' <summary>
    ''' Closing is cancelled and the viewer only hidden, so the same instance can be shown again
    ''' without being rebuilt.
    ''' </summary>
    Private Sub myVisualizadorGrandeForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles myVisualizadorGrandeForm.FormClosing
        myVisualizadorGrandeForm.Visible = False
        e.Cancel = True
    End Sub

End Class

''' <summary>
''' Preset used as a fixed 1000x550 list with filters hidden and all three work modes visible. It
''' starts with no owner: IdPropietario is 0 and the owner list is "0".
''' </summary>
Public Class Archivos2ReducidoForm
    Inherits Archivos2Form

    Public Sub New()
        MyBase.new()
        Width = 1000
        Height = 550

        ' Loads data on open, keeps all buttons available, and shows the form as an editable list
        ' rather than a viewer.
        With PropiedadesVisuales
            .CargarDatosAlIniciar = True
            .ModoGuardadoDeshabilitado = True
            .ModoVisor = False
            .OcultarBotonAsignarDesasignarArchivosVisible = False
            .OcultarBotonAsignarPropietariosVisible = False
            .OcultarBotonEliminar = False
            .OcultarBotonModificar = False
            .OcultarBotonNuevo = False
            .OcultarFiltros = True
            .SeleccionarTodo = False
        End With

        With PropiedadesImagenes
            .AltoMaximo = 0
            .AltoMaximo = 0
            .AutoReducir = False
        End With

        With PropiedadesModosTrabajoVisibles
            .VerModoAccesoDirecto = True
            .VerModoCarpetaTrabajo = True
            .VerModoCopiadoArchivo = True
        End With

        With PropiedadesVarias
            .FiltroOpenDialog = ""
            .MostrarArchivosNoAsignadosPropietario = False
            .NombreAplicacionFirmaElectronica = ""
            .RolFirmaElectronica = ""
            .TamanoMaximoArchivoBytes = 0
            .HabilitarReconocerTextoArchivo = False
        End With

        ' With IdPropietario 0, a drop goes through the owner-list branch of uxgrd_DragDrop, where
        ' "0" yields a single owner id of 0.
        With PropiedadesDatos
            .IdTipoPropietario = 0
            .IdPropietario = 0
            .IdCampoEspecificoTipoPropietarioArchivosTipos = 0
            .NombreArchivo = ""
            .NombrePropietario = ""
            .CadenaIdsArchivosInsertados = ""
            .CadenaIdsPropietario = "0"
            .CadenaNombresPropietario = ""
        End With

    End Sub

End Class

''' <summary>
''' Same property values as the reduced preset except that ModoVisor is True, and the form size is
''' left as the base form sets it.
''' </summary>
Public Class Archivos2ModoVisorForm
    Inherits Archivos2Form

    Public Sub New()
        MyBase.new()

        With PropiedadesVisuales
            .CargarDatosAlIniciar = True
            .ModoGuardadoDeshabilitado = True
            ' The only setting that differs from Archivos2ReducidoForm; it turns on the base
            ' form's viewer mode.
            .ModoVisor = True
            .OcultarBotonAsignarDesasignarArchivosVisible = False
            .OcultarBotonAsignarPropietariosVisible = False
            .OcultarBotonEliminar = False
            .OcultarBotonModificar = False
            .OcultarBotonNuevo = False
            .OcultarFiltros = True
            .SeleccionarTodo = False
        End With

        With PropiedadesImagenes
            .AltoMaximo = 0
            .AltoMaximo = 0
            .AutoReducir = False
        End With

        With PropiedadesModosTrabajoVisibles
            .VerModoAccesoDirecto = True
            .VerModoCarpetaTrabajo = True
            .VerModoCopiadoArchivo = True
        End With

        With PropiedadesVarias
            .FiltroOpenDialog = ""
            .MostrarArchivosNoAsignadosPropietario = False
            .NombreAplicacionFirmaElectronica = ""
            .RolFirmaElectronica = ""
            .TamanoMaximoArchivoBytes = 0
            .HabilitarReconocerTextoArchivo = False
        End With

        With PropiedadesDatos
            .IdTipoPropietario = 0
            .IdPropietario = 0
            .IdCampoEspecificoTipoPropietarioArchivosTipos = 0
            .NombreArchivo = ""
            .NombrePropietario = ""
            .CadenaIdsArchivosInsertados = ""
            ' As in the reduced preset, the owner list defaults to "0" while no IdPropietario is
            ' assigned.
            .CadenaIdsPropietario = "0"
            .CadenaNombresPropietario = ""
        End With

    End Sub

End Class
