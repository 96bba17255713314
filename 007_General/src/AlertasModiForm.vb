' Drives an edit form for an alert that may be linked to a course, a course-student or a
' course-teacher record, and that can be marked resolved with a date, staff member and medium.
' PostInicializacion reads the three link ids from the first loaded row into fields, shows the
' linked record's identifier and name when Id is zero, and sets which resolution controls are
' enabled. ValidarDatos and GuardarDatos both branch on the Resuelta checkbox, and GuardarDatos
' passes the stored link ids on as extra parameters. uxchkResuelta_CheckedChanged keeps the
' resolution controls in step with the checkbox.
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos
Imports Recursos.Declaraciones

Public Class AlertasModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    ''' <summary>
    ''' Zero means no link of that kind. When myDataTable has a row, PostInicializacion overwrites
    ''' any value set through the properties below.
    ''' </summary>
    Private iIdCurso As Integer
    Private iIdCursoAlumno As Integer
    Private iIdCursoDocente As Integer

    Public Property IdCurso() As Integer
        Get
            Return iIdCurso
        End Get
        Set(ByVal value As Integer)
            iIdCurso = value
        End Set
    End Property

    Public Property IdCursoAlumno() As Integer
        Get
            Return iIdCursoAlumno
        End Get
        Set(ByVal value As Integer)
            iIdCursoAlumno = value
        End Set
    End Property

    Public Property IdCursoDocente() As Integer
        Get
            Return iIdCursoDocente
        End Get
        Set(ByVal value As Integer)
            iIdCursoDocente = value
        End Set
    End Property

    ''' <summary>
    ''' Preselects the current user in the staff combo only when GLOBAL_IdTipoUsuario is 1; the
    ''' inherited DataTable is returned unchanged.
    ''' </summary>
    Public Overrides Function CargarDatos() As System.Data.DataTable

        If GLOBAL_IdTipoUsuario = 1 Then
            PonerValor(GLOBAL_IdUsuario, uxcmbPersonal)
        End If

        Return DataTable
    End Function

    Public Overrides Sub CargarControles()

        Try

            ' Only the first row is read; an empty table leaves the controls untouched.
            If myDataTable.Rows.Count > 0 Then

                PonerValor(myDataTable.Rows(0)("Resuelta"), uxchkResuelta)
                ' Checking the box raised uxchkResuelta_CheckedChanged, which cleared the stored channel.
                PonerValor(myDataTable.Rows(0)("IdTipoMedio"), uxcmbTipoMedio)
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    Public Overrides Sub PostInicializacion()

        Try

            Dim dtLigadoA As DataTable
            If myDataTable.Rows.Count > 0 Then
                With myDataTable.Rows(0)

                    ' IsNullOrNothing falls back to 0, so a null column is treated as no link.
                    iIdCurso = IsNullOrNothing(.Item("IdCurso"), 0)
                    iIdCursoAlumno = IsNullOrNothing(.Item("IdCursoAlumno"), 0)
                    iIdCursoDocente = IsNullOrNothing(.Item("IdCursoDocente"), 0)

                End With

            End If

            If Id = 0 Then

                uxcmbTipoAlerta.ComboBox.SelectedIndex = -1

                ' The lookups run in this order and each one that finds a row overwrites the boxes
                ' it sets. With IdCursoAlumno and IdCurso both set, the course identifier replaces
                ' the one from the student lookup, and a teacher lookup then overrides both boxes.
                ' A lookup returning no rows leaves the boxes as they were.
                If iIdCursoAlumno <> 0 Then
                    dtLigadoA = Recursos.Comun.Datos.Select("up_fe_CursosAlumnos_Select", "@IdCursoAlumno", iIdCursoAlumno)

                    If dtLigadoA.Rows.Count > 0 Then
                        PonerValor(dtLigadoA.Rows(0)("IdentificadorCurso"), uxtxtIdentificadorCurso)
                        PonerValor(dtLigadoA.Rows(0)("NombreCompletoAlumno"), uxtxtLigadoA)
                    End If
                End If

                If iIdCurso <> 0 Then
                    dtLigadoA = Recursos.Comun.Datos.Select("up_fe_Cursos_Select", "@IdCurso", iIdCurso)

                    If dtLigadoA.Rows.Count > 0 Then
                        PonerValor(dtLigadoA.Rows(0)("Identificador"), uxtxtIdentificadorCurso)
                    End If
                End If

                If iIdCursoDocente <> 0 Then
                    dtLigadoA = Recursos.Comun.Datos.Select("up_fe_CursosDocentes_Select", "@IdCursoDocente", iIdCursoDocente)

                    If dtLigadoA.Rows.Count > 0 Then
                        PonerValor(dtLigadoA.Rows(0)("NombreCompleto"), uxtxtLigadoA)
                        PonerValor(dtLigadoA.Rows(0)("IdentificadorCurso"), uxtxtIdentificadorCurso)
                    End If
                End If

            End If

            ' Applies the same enable rule as uxchkResuelta_CheckedChanged, so the controls match
            ' the checkbox even when no change event fired during loading.
            If uxchkResuelta.Checked = False Then
                uxpckFechaResolucion.Enabled = False
                uxcmbPersonal.Enabled = False
                uxcmbTipoMedio.Enabled = False
            Else
                uxpckFechaResolucion.Enabled = True
                uxcmbPersonal.Enabled = True
                uxcmbTipoMedio.Enabled = True
                ' Unlike the handler, this clears the medium only when Id is zero, so a medium
                ' loaded for a non-zero Id is kept.
                If Id = 0 Then uxcmbTipoMedio.ComboBox.SelectedIndex = -1
            End If


        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Every rule is checked before returning, so each failing control gets its error at once, and
    ''' String.Empty removes an earlier error. Medium and staff are required only when Resuelta is
    ''' checked. An exception is logged and returns False.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            Dim bValidado As Boolean = True

            If uxcmbTipoAlerta.ComboBox.SelectedIndex = -1 Then
                uxErrorProvider.SetError(uxcmbTipoAlerta, "Por favor, introduzca un tipo de alerta.")
                bValidado = False
            Else
                uxErrorProvider.SetError(uxcmbTipoAlerta, String.Empty)
            End If

            If uxchkResuelta.Checked Then
                If uxcmbTipoMedio.ComboBox.SelectedIndex = -1 Then
                    uxErrorProvider.SetError(uxcmbTipoMedio, "Por favor, introduzca un tipo de medio.")
                    bValidado = False
                Else
                    uxErrorProvider.SetError(uxcmbTipoMedio, String.Empty)
                End If

                If uxcmbPersonal.ComboBox.SelectedIndex = -1 Then
                    uxErrorProvider.SetError(uxcmbPersonal, "Por favor, introduzca el personal.")
                    bValidado = False
                Else
                    uxErrorProvider.SetError(uxcmbPersonal, String.Empty)
                End If
            End If

            Return bValidado
        Catch ex As Exception
            Log(ex, Me)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' When Id is non-zero, IdTipoRelacion is copied from the loaded row. Each non-zero link id is
    ''' sent as an extra parameter. An exception is logged, and enlaces may then be only partly
    ''' filled.
    ''' </summary>
    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)

        Try

            If Id <> 0 Then
                enlaces.Add("IdTipoRelacion", "@IdTipoRelacion").Valor = myDataTable.Rows(0)("IdTipoRelacion")
            End If

            If iIdCurso <> 0 Then
                enlaces.ParametrosExtra.Add("@IdCurso", iIdCurso)
            End If

            If iIdCursoAlumno <> 0 Then
                enlaces.ParametrosExtra.Add("@IdCursoAlumno", iIdCursoAlumno)
            End If


            If iIdCursoDocente <> 0 Then
                enlaces.ParametrosExtra.Add("@IdCursoDocente", iIdCursoDocente)
            End If


            ' An unchecked alert sends no resolution values; each control supplies its own field
            ' and parameter names.
            If uxchkResuelta.Checked Then
                With uxcmbTipoMedio
                    enlaces.Add(.NombreCampo, .NombreParametro).Valor = uxcmbTipoMedio.Valor
                End With
                With uxpckFechaResolucion
                    enlaces.Add(.NombreCampo, .NombreParametro).Valor = uxpckFechaResolucion.Valor
                End With
                With uxcmbPersonal
                    enlaces.Add(.NombreCampo, .NombreParametro).Valor = uxcmbPersonal.Valor
                End With
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' No extra save work beyond the parameters built in GuardarDatos.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()

    End Sub

    ''' <summary>
    ''' No delete work is done here.
    ''' </summary>
    Public Overrides Sub BorrarDatos()

    End Sub


    ''' <summary>
    ''' Checking the box also clears the medium, so the user has to pick it again, and ValidarDatos
    ''' then requires it.
    ''' </summary>
    Private Sub uxchkResuelta_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxchkResuelta.CheckedChanged
        Try

            If uxchkResuelta.Checked = False Then
                uxpckFechaResolucion.Enabled = False
                uxcmbPersonal.Enabled = False
                uxcmbTipoMedio.Enabled = False
            Else
                uxpckFechaResolucion.Enabled = True
                uxcmbPersonal.Enabled = True
                uxcmbTipoMedio.Enabled = True
                uxcmbTipoMedio.ComboBox.SelectedIndex = -1
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub
End Class
