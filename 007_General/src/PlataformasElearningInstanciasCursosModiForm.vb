Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports Recursos.Comun
Imports General.PlataformasElearning

''' <summary>
''' Edits one course instance on an e-learning platform instance, together with its list of
''' contents. The uxcmbAsistido value chooses the mode: "1" (assisted) takes the campus and content
''' codes from the remote platform through ModuloPlataformasElearning, and "0" (manual) takes them
''' from text boxes. Picking a platform instance builds the platform objects and fills the campus
''' combo, and picking a campus then fills the content-code combo. Contents are kept in memory in
''' myDataTableContenidos and shown in uxgrdContenidos. GuardarDatos adds the owner and campus
''' parameters, and GuardarOtrosDatos writes the contents with the record's Id.
''' </summary>
Public Class PlataformasElearningInstanciasCursosModiForm
    Inherits GalvaraFormModi20

    Private IdCurso As Int32
    Private TipoPropietario As TiposPropietarios
    ''' <summary>
    ''' Holds the contents shown in the grid; the add and delete buttons change it, and
    ''' GuardarOtrosDatos writes it back by row state.
    ''' </summary>
    Private myDataTableContenidos As DataTable
    ''' <summary>
    ''' Built when a platform instance is picked in assisted mode; the campus handler reads it, so
    ''' that selection has to happen first.
    ''' </summary>
    Private moduloPlataf As ModuloPlataformasElearning
    Private instanciaPlataf As InstanciaPlataformaEleraning

    ''' <summary>
    ''' Runs no query and returns an empty table.
    ''' </summary>
    Public Overrides Function CargarDatos() As DataTable

        Return New DataTable
    End Function

    Public Overrides Sub CargarControles()
        ' Id is passed as it is, so for a new record the contents query runs with 0.
        myDataTableContenidos = [Select]("up_pe_PlataformasElearningInstanciasCursosContenidos_Select", "@IdPlataformaElearningInstanciaCurso", Id)
        CargaGrid(myDataTableContenidos, uxgrdContenidos)
    End Sub

    Public Overrides Sub PostInicializacion()
        ' On an existing record the platform, campus and mode cannot be changed; a new record
        ' starts in assisted mode (1).
        If Not Id = 0 Then
            uxfndPlataformaInstancias.Enabled = False
            uxcmbCampusEmpresa.Enabled = False
            uxcmbAsistido.Enabled = False
        Else
            PonerValor(1, uxcmbAsistido)
        End If
    End Sub

    Public Sub New(IdCurso As Int32, TipoPropietario As TiposPropietarios)

        ' Llamada necesaria para diseñador.
        InitializeComponent()

        Me.TipoPropietario = TipoPropietario
        Me.IdCurso = IdCurso
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub
    ''' <summary>
    ''' Only the platform instance is required, and a Valor of 0 means none is chosen. The error is
    ''' cleared when a value is present so an old marker goes away. Any exception is logged and
    ''' counts as invalid.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            'Válida los campos necesarios
            Dim result As Boolean = True
            If uxfndPlataformaInstancias.Valor = 0 Then
                uxErrorProvider.SetError(uxfndPlataformaInstancias, "Por favor, introduzca una instancia de plataforma.")
                result = False
            Else
                uxErrorProvider.SetError(uxfndPlataformaInstancias, String.Empty)
            End If
            Return result
        Catch ex As Exception
            Log(ex, Me)
            Return False
        End Try
    End Function
    Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)
        enlaces.ParametrosExtra.Add("@IdCurso", IdCurso)
        enlaces.ParametrosExtra.Add("@IdTipoPropietario", TipoPropietario)
        ' Only "0" uses the text boxes; any other mode value takes the combo's selected value as
        ' the id and its displayed text as the name.
        If uxcmbAsistido.Valor.ToString.Equals("0") Then
            enlaces.ParametrosExtra.Add("@IdEmpresaCampus", uxtxtIdCampus.TextBox.Text)
            enlaces.ParametrosExtra.Add("@NombreCampus", uxtxtNombreCampus.TextBox.Text)
        Else
            enlaces.ParametrosExtra.Add("@IdEmpresaCampus", uxcmbCampusEmpresa.Valor)
            enlaces.ParametrosExtra.Add("@NombreCampus", uxcmbCampusEmpresa.ComboBox.Text)
        End If

    End Sub
    ''' <summary>
    ''' Every row that is not deleted gets the record's Id first, because rows added while the
    ''' record was new carry Id 0. Deleted rows are skipped because ADO.NET throws when their fields
    ''' are read or written.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
        Dim enlaces As New GestorEnlaces(myDataTableContenidos)
        enlaces.ProcedimientoDelete = "up_pe_PlataformasElearningInstanciasCursosContenidos_Delete"
        enlaces.ProcedimientoInsert = "up_pe_PlataformasElearningInstanciasCursosContenidos_Insert"
        enlaces.ProcedimientoUpdate = "up_pe_PlataformasElearningInstanciasCursosContenidos_Update"
        For Each row As DataRow In myDataTableContenidos.Rows
            If Not row.RowState = DataRowState.Deleted Then
                row("IdPlataformaElearningInstanciaCurso") = Id
            End If
        Next

        ' The content id mapping is the only one given the extra True argument.
        enlaces.Add("IdPlataformaElearningInstanciaCursoContenido", "@IdPlataformaElearningInstanciaCursoContenido", True)
        enlaces.Add("CodContenido", "@CodContenido")
        enlaces.Add("NombreContenido", "@NombreContenido")
        enlaces.Add("Orden", "@Orden")
        enlaces.Add("IdPlataformaElearningInstanciaCurso", "@IdPlataformaElearningInstanciaCurso")
        enlaces.Actualiza()

    End Sub

    Private Sub uxfndPlataformaInstancias_ClickBoton(sender As Object, e As System.EventArgs) Handles uxfndPlataformaInstancias.ClickBoton
        uxfndPlataformaInstancias.ControlEnlazado = New PlataformasElearningInstanciasForm

    End Sub

    ''' <summary>
    ''' Adds one content row. Assisted mode takes the code from the combo value and the name from
    ''' the combo text, while manual mode needs both text boxes filled. A code already in the list
    ''' is rejected, and new rows start with Orden 0.
    ''' </summary>
    Private Sub uxbtnAddContenido_Click(sender As Object, e As System.EventArgs) Handles uxbtnAddContenido.Click
        If uxcmbAsistido.Valor.ToString.Equals("1") Then
            If Not String.IsNullOrEmpty(uxcmbCodContenido.ComboBox.Text) Then
                ' Single quotes are doubled for the Select filter, so a code O'A becomes the
                ' filter CodContenido = 'O''A'.
                Dim resultado As DataRow() = myDataTableContenidos.Select("CodContenido = '" & uxcmbCodContenido.Valor.ToString.Replace("'", "''") & "'")

                If resultado.Length = 0 Then
                    Dim nuevoRegistro As DataRow = myDataTableContenidos.NewRow

                    nuevoRegistro("IdPlataformaElearningInstanciaCurso") = Id
                    nuevoRegistro("CodContenido") = uxcmbCodContenido.Valor
                    nuevoRegistro("NombreContenido") = uxcmbCodContenido.ComboBox.Text
                    nuevoRegistro("Orden") = 0

                    myDataTableContenidos.Rows.Add(nuevoRegistro)
                Else
                    MessageBox.Show("Ese código ya está en la lista", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                uxErrorProvider.SetError(uxcmbCodContenido.ComboBox, "Por favor introduzca un código")
            End If
        Else
            If Not String.IsNullOrEmpty(uxtxtCodContenido.TextBox.Text) And Not String.IsNullOrEmpty(uxtxtNombreContenido.TextBox.Text) Then
                Dim resultado As DataRow() = myDataTableContenidos.Select("CodContenido = '" & uxtxtCodContenido.Valor.ToString.Replace("'", "''") & "'")

                If resultado.Length = 0 Then

                    Dim nuevoRegistro As DataRow = myDataTableContenidos.NewRow
                    nuevoRegistro("IdPlataformaElearningInstanciaCurso") = Id
                    nuevoRegistro("CodContenido") = uxtxtCodContenido.TextBox.Text
                    nuevoRegistro("NombreContenido") = uxtxtNombreContenido.TextBox.Text
                    nuevoRegistro("Orden") = 0

                    myDataTableContenidos.Rows.Add(nuevoRegistro)

                    uxErrorProvider.SetError(uxtxtCodContenido.TextBox, "")
                Else
                    MessageBox.Show("Ese código ya está en la lista", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If

            Else
                uxErrorProvider.SetError(uxtxtCodContenido.TextBox, "Por favor indique un codigo y un nombre de contenido")
            End If

        End If
        ' The mode is locked after any click, even a failed one, so one list cannot mix assisted
        ' and manual contents.
        uxcmbAsistido.Enabled = False
    End Sub

    Private Sub uxbtnDeleteContenido_Click(sender As Object, e As System.EventArgs) Handles uxbtnDeleteContenido.Click
        EliminarRegistro(uxgrdContenidos)
    End Sub


    ''' <summary>
    ''' In assisted mode with a chosen instance, the handler reads that instance's row and assumes
    ''' at least one row is returned. The stored password is decrypted with TripleDESGenerator
    ''' before it is passed on. The handler then builds the platform instance and module and loads
    ''' the campus combo. In manual mode it only refills the campus text boxes of an existing
    ''' record.
    ''' </summary>
    Private Sub uxfndPlataformaInstancias_IdSeleccionadoCambiado(sender As Object, e As System.EventArgs) Handles uxfndPlataformaInstancias.IdSeleccionadoCambiado
        If uxcmbAsistido.Valor.ToString.Equals("1") Then
            If Not uxfndPlataformaInstancias.Valor = 0 Then
                Dim dc As New TripleDESGenerator("ModuloPlatafElearning")
                Dim datos As DataTable = [Select]("up_pe_PlataformasElearningInstancias_Select", "@IdPlataformaElearningInstancia", uxfndPlataformaInstancias.Valor)
                Dim proveedorPlatf As Integer = CInt(datos.Rows(0)("idtipoplataforma").ToString)
                Dim proveedorId As ProveedorPlataforma
                ' Type code 115 maps to ProveedorPlataforma.Self and 116 maps to Moodle_2_7.
                Select Case proveedorPlatf
                    Case 115
                        proveedorId = ProveedorPlataforma.Self
                    Case 116
                        proveedorId = ProveedorPlataforma.Moodle_2_7
                End Select
                instanciaPlataf = New InstanciaPlataformaEleraning(proveedorId, datos.Rows(0)("UrlSW").ToString, datos.Rows(0)("UsuarioSW").ToString, dc.Decrypt(datos.Rows(0)("ContraseñaSW").ToString()))
                moduloPlataf = New ModuloPlataformasElearning(Me.instanciaPlataf)
                Dim myDataTableCampus As DataTable = moduloPlataf.CargarCampus
                CargaCombo(uxcmbCampusEmpresa.ComboBox, myDataTableCampus, "uxColumnNombre", "uxColumnIdCampus")
                ' For an existing record, the stored campus is selected again after the combo has
                ' been reloaded.
                If Not Id = 0 Then
                    PonerValor(myDataTable.Rows(0)("IdEmpresaCampus"), uxcmbCampusEmpresa)
                End If
            End If

        Else
            If Not Id = 0 Then
                PonerValor(myDataTable.Rows(0)("IdEmpresaCampus"), uxtxtIdCampus)
                PonerValor(myDataTable.Rows(0)("NombreCampus"), uxtxtNombreCampus)

            End If

        End If
    End Sub

    ''' <summary>
    ''' Depends on moduloPlataf set by the instance handler; the campus id is converted with CInt
    ''' before the courses are loaded.
    ''' </summary>
    Private Sub uxcmbCampusEmpresa_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles uxcmbCampusEmpresa.SelectedValueChanged
        If uxcmbAsistido.Valor.ToString.Equals("1") Then


            Dim myDataTableCursos As DataTable = moduloPlataf.CargarCursosPorCampus(CInt(uxcmbCampusEmpresa.Valor))
            CargaCombo(uxcmbCodContenido.ComboBox, myDataTableCursos, "uxColumnCodigoYNombre", "uxColumnIdCurso")
        End If

    End Sub

    Private Sub uxcmbAsistido_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles uxcmbAsistido.SelectedValueChanged
        ' Convert.ToString turns Nothing into an empty string, so a mode that is neither "0" nor
        ' "1" hides both panels.
        uxpnlAsistido.Visible = Convert.ToString(uxcmbAsistido.Valor).Equals("1")
        uxpnlManual.Visible = Convert.ToString(uxcmbAsistido.Valor).Equals("0")
    End Sub

End Class
