' Edits the link between a training action and an e-learning platform instance, together with the
' list of contents (code, name, order) attached to it. The form works in one of two modes chosen
' in uxcmbAsistido. In mode "1" (assisted), campuses and courses are read from the remote platform
' through ModuloPlataformasElearning. In mode "0" (manual), the user types the campus and content
' data. Contents live in myDataTableContenidos: CargarControles loads it, the add and delete
' buttons edit it in memory, and GuardarOtrosDatos writes it back with its own procedures.
' Choosing a platform instance builds moduloPlataf, which the campus combo handler then uses.
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.Datos

Public Class PlataformasElearningInstanciasAccionesModiForm

    ''' <summary>
    ''' Set in the constructor and used only as extra save parameters in GuardarDatos.
    ''' </summary>
    Private IdAccionFormativa As Integer
    Private TipoPropietario As General.PlataformasElearning.TiposPropietarios
    ''' <summary>
    ''' Shared by the grid, the add button and GuardarOtrosDatos, so edits made through the grid are
    ''' what gets saved.
    ''' </summary>
    Private myDataTableContenidos As DataTable
    ''' <summary>
    ''' Created only when a platform instance is chosen in assisted mode;
    ''' uxcmbCampusEmpresa_SelectedValueChanged calls into it.
    ''' </summary>
    Private moduloPlataf As ModuloPlataformasElearning
    Private instanciaPlataf As InstanciaPlataformaEleraning

    ''' <summary>
    ''' Returns a new, empty table without querying anything.
    ''' </summary>
    Public Overrides Function CargarDatos() As DataTable
        Return New DataTable
    End Function

    ' Evento que se produce tras el CargarDatos. Se puede acceder al DataTable
    ' del formulario a través de la propiedad "MyDataTable" (disponible)
    Public Overrides Sub CargarControles()

        ' Contents are fetched by the current record's Id and bound to uxgrdContenidos.
        myDataTableContenidos = [Select]("up_pe_PlataformasElearningInstanciasAccionesFormativasContenidos_Select", _
                                       "@IdPlataformaElearningInstanciaAccionFormativa", Id)

        CargaGrid(myDataTableContenidos, uxgrdContenidos)

    End Sub

    ''' <summary>
    ''' An existing record (Id not 0) locks the instance, campus and mode controls and skips the
    ''' default. A new record starts in mode 1.
    ''' </summary>
    Public Overrides Sub PostInicializacion()
        ' Añadimos algunos valores por defecto

        If Not Id = 0 Then
            uxfndPlataformaInstancias.Enabled = False
            uxcmbCampusEmpresa.Enabled = False
            uxcmbAsistido.Enabled = False
            Exit Sub
        End If

        PonerValor(1, uxcmbAsistido)
    End Sub

    ''' <summary>
    ''' Stores the two values needed later by GuardarDatos.
    ''' </summary>
    Public Sub New(ByVal IdAccionFormativa As Integer, ByVal TipoPropietario As General.PlataformasElearning.TiposPropietarios)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ' Parámetros varios
        Me.TipoPropietario = TipoPropietario
        Me.IdAccionFormativa = IdAccionFormativa

    End Sub

    ''' <summary>
    ''' Only the platform instance is required; a Valor of 0 means none was chosen. The error mark
    ''' is cleared once the instance is valid, and any exception is logged and counts as invalid.
    ''' </summary>
    Public Overrides Function ValidarDatos() As Boolean
        Try
            ValidarDatos = True

            If uxfndPlataformaInstancias.Valor = 0 Then
                uxErrorProvider.SetError(uxfndPlataformaInstancias, "Por favor, introduzca una instancia de plataforma.")
                Return False
            Else
                uxErrorProvider.SetError(uxfndPlataformaInstancias, String.Empty)
            End If
        Catch ex As Exception
            ValidarDatos = False
            Log(ex, Me)
        End Try
    End Function

    Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)

        enlaces.ParametrosExtra.Add("@IdAccionFormativa", IdAccionFormativa)
        enlaces.ParametrosExtra.Add("@IdTipoPropietario", TipoPropietario)

        ' The parameter names are the same in both branches. In mode "0" the campus id and name
        ' come from the text boxes; otherwise they come from the combo's selected value and
        ' displayed text.
        If uxcmbAsistido.Valor.ToString.Equals("0") Then 'MANUAL
            enlaces.ParametrosExtra.Add("@IdEmpresaCampus", uxtxtIdCampus.TextBox.Text)
            enlaces.ParametrosExtra.Add("@NombreCampus", uxtxtNombreCampus.TextBox.Text)
        Else 'ASISTIDO
            enlaces.ParametrosExtra.Add("@IdEmpresaCampus", uxcmbCampusEmpresa.Valor)
            enlaces.ParametrosExtra.Add("@NombreCampus", uxcmbCampusEmpresa.ComboBox.Text)
        End If

    End Sub

    ''' <summary>
    ''' Builds a GestorEnlaces over the contents table with the delete, insert and update
    ''' procedures, binds columns to parameters, then calls Actualiza.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()

        Dim myEnlacesContacto As New GestorEnlaces(myDataTableContenidos)
        myEnlacesContacto.ProcedimientoDelete = "up_pe_PlataformasElearningInstanciasAccionesFormativasContenidos_Delete"
        myEnlacesContacto.ProcedimientoInsert = "up_pe_PlataformasElearningInstanciasAccionesFormativasContenidos_Insert"
        myEnlacesContacto.ProcedimientoUpdate = "up_pe_PlataformasElearningInstanciasAccionesFormativasContenidos_Update"

        ' Deleted rows are skipped because reading or writing a field of a deleted DataRow throws.
        ' Every other row is stamped with the current Id, so rows added before the record had one
        ' are linked to it.
        For Each row As DataRow In myDataTableContenidos.Rows
            If row.RowState = DataRowState.Deleted Then Continue For
            row("IdPlataformaElearningInstanciaAccionFormativa") = Id
        Next

        myEnlacesContacto.Add("IdPlataformaElearningInstanciaAccionFormativaContenido", "@IdPlataformaElearningInstanciaAccionFormativaContenido", True)
        myEnlacesContacto.Add("CodContenido", "@CodContenido")
        myEnlacesContacto.Add("NombreContenido", "@NombreContenido")
        myEnlacesContacto.Add("Orden", "@Orden")
        myEnlacesContacto.Add("IdPlataformaElearningInstanciaAccionFormativa", "@IdPlataformaElearningInstanciaAccionFormativa")

        myEnlacesContacto.Actualiza()

    End Sub

    ''' <summary>
    ''' Assigns a new instances form to the finder each time its button is clicked.
    ''' </summary>
    Private Sub uxfndPlataformaInstancias_ClickBoton(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPlataformaInstancias.ClickBoton
        uxfndPlataformaInstancias.ControlEnlazado = New PlataformasElearningInstanciasForm
    End Sub

    Private Sub uxbtnAddContenido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnAddContenido.Click

        Dim rowsTemp As DataRow()

        ' In mode "1", the code and name come from the course combo's value and text. Otherwise,
        ' both manual text boxes must be filled.
        If uxcmbAsistido.Valor.ToString.Equals("1") Then

            If Not String.IsNullOrEmpty(uxcmbCodContenido.ComboBox.Text) Then 'AGREGAR EL CODIGO DE CONTENIDO
                ' Duplicates are detected by CodContenido through a filter expression, with single
                ' quotes doubled. For example, code A'1 becomes CodContenido = 'A''1'. Select with
                ' only a filter skips deleted rows, so a removed code can be added again.
                rowsTemp = myDataTableContenidos.Select("CodContenido = '" & uxcmbCodContenido.Valor.ToString.Replace("'", "''") & "'")

                If rowsTemp.Length = 0 Then
                    Dim row As DataRow = myDataTableContenidos.NewRow
                    row("IdPlataformaElearningInstanciaAccionFormativa") = Id
                    row("CodContenido") = uxcmbCodContenido.Valor
                    row("NombreContenido") = uxcmbCodContenido.ComboBox.Text
                    ' New contents start with Orden 0.
                    row("Orden") = 0
                    myDataTableContenidos.Rows.Add(row)
                Else
                    Windows.Forms.MessageBox.Show("Ese código ya está en la lista", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                uxErrorProvider.SetError(uxcmbCodContenido.ComboBox, "Por favor introduzca un código")
            End If
        Else
            If Not String.IsNullOrEmpty(uxtxtCodContenido.TextBox.Text) And Not String.IsNullOrEmpty(uxtxtNombreContenido.TextBox.Text) Then
                ' The filter uses the control's Valor, but the row stores the TextBox text.
                rowsTemp = myDataTableContenidos.Select("CodContenido = '" & uxtxtCodContenido.Valor.ToString.Replace("'", "''") & "'")

                If rowsTemp.Length = 0 Then
                    Dim row As DataRow = myDataTableContenidos.NewRow
                    row("IdPlataformaElearningInstanciaAccionFormativa") = Id
                    row("CodContenido") = uxtxtCodContenido.TextBox.Text
                    row("NombreContenido") = uxtxtNombreContenido.TextBox.Text
                    row("Orden") = 0
                    myDataTableContenidos.Rows.Add(row)
                    uxErrorProvider.SetError(uxtxtCodContenido.TextBox, "")
                Else
                    Windows.Forms.MessageBox.Show("Ese código ya está en la lista", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Else
                uxErrorProvider.SetError(uxtxtCodContenido.TextBox, "Por favor indique un codigo y un nombre de contenido")
            End If
        End If

        ' Runs after every click, even one that added nothing, so the mode can no longer change
        ' once contents may mix in.
        uxcmbAsistido.Enabled = False
    End Sub

    Private Sub uxbtnDeleteContenido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnDeleteContenido.Click
        EliminarRegistro(uxgrdContenidos)
    End Sub

    Private Sub uxfndPlataformaInstancias_IdSeleccionadoCambiado(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxfndPlataformaInstancias.IdSeleccionadoCambiado
        Dim myDT As DataTable 'Recoge informacion sobre la plataforma.
        Dim myDTCampus As DataTable 'Recoge informacion sobre los campus
        Dim myDescryptor As TripleDESGenerator 'Para desencriptar el password que esta almacenado.
        Dim IdTipo As Integer
        Dim myTipoPlataforma As ProveedorPlataforma

        ' Remote data is loaded only in mode "1" with an instance chosen. The instance's type id
        ' is mapped to a ProveedorPlataforma member before the platform objects are built.
        If uxcmbAsistido.Valor.ToString.Equals("1") Then 'DEBE DE CARGAR EL COMBO DE CAMPUS
            If Not uxfndPlataformaInstancias.Valor = 0 Then
                myDescryptor = New TripleDESGenerator("ModuloPlatafElearning")
                myDT = [Select]("up_pe_PlataformasElearningInstancias_Select", "@IdPlataformaElearningInstancia", uxfndPlataformaInstancias.Valor)

                'Recogemos el tipo de plataforma
                IdTipo = CInt(myDT.Rows(0).Item("idtipoplataforma").ToString)

                Select Case IdTipo
                    Case 115
                        myTipoPlataforma = ProveedorPlataforma.Self
                    Case 116
                        myTipoPlataforma = ProveedorPlataforma.Moodle_2_7
                End Select

                ' The stored password is decrypted with the TripleDESGenerator before being passed
                ' to the instance object.
                instanciaPlataf = New InstanciaPlataformaEleraning(myTipoPlataforma, myDT.Rows(0).Item("UrlSW").ToString, myDT.Rows(0).Item("UsuarioSW").ToString, myDescryptor.Decrypt(myDT.Rows(0).Item("ContraseñaSW").ToString))
                moduloPlataf = New ModuloPlataformasElearning(instanciaPlataf)

                ' Replacing the campus list also raises the combo's value change, which reloads
                ' the course combo.
                myDTCampus = moduloPlataf.CargarCampus()
                CargaCombo(uxcmbCampusEmpresa.ComboBox, myDTCampus, "uxColumnNombre", "uxColumnIdCampus")

                ' When editing, the saved campus is reselected from the form's first data row.
                If Not Id = 0 Then
                    PonerValor(myDataTable.Rows(0).Item("IdEmpresaCampus"), uxcmbCampusEmpresa)
                End If
            End If
        Else

            ' Manual mode makes no remote call; an existing record just shows its saved campus id
            ' and name.
            If Not Id = 0 Then
                PonerValor(myDataTable.Rows(0).Item("IdEmpresaCampus"), uxtxtIdCampus)
                PonerValor(myDataTable.Rows(0).Item("NombreCampus"), uxtxtNombreCampus)
            End If
        End If

    End Sub

    Private Sub uxcmbCampusEmpresa_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbCampusEmpresa.SelectedValueChanged
        Dim myDT As DataTable

        ' Courses of the selected campus fill the content combo: the value is the course id and
        ' the text combines code and name.
        If uxcmbAsistido.Valor.ToString.Equals("1") Then
            myDT = moduloPlataf.CargarCursosPorCampus(CInt(uxcmbCampusEmpresa.Valor))
            CargaCombo(uxcmbCodContenido.ComboBox, myDT, "uxColumnCodigoYNombre", "uxColumnIdCurso")
        End If

    End Sub

    Private Sub uxcmbAsistido_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbAsistido.SelectedValueChanged

        ' Value "1" shows the assisted panel and "0" the manual one; any other value hides both.
        uxpnlAsistido.Visible = Convert.ToString(uxcmbAsistido.Valor).Equals("1")
        uxpnlManual.Visible = Convert.ToString(uxcmbAsistido.Valor).Equals("0")

    End Sub


End Class
