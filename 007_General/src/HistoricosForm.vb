' Lists change-history records in a search grid with the new, modify and delete toolbar buttons
' removed. As the current cell moves, the selected record's XML snapshot is parsed into a DataSet,
' and the table named by its "Tabla" column is shown in uxgrdHistoricoLinea. Ver opens
' HistoricosLineaForm with the selected record's identifiers. Choosing a table filter fills the
' field combo from that table's sample XML. CogeInformacionFiltros turns the chosen field and
' value into the "@Contiene" parameter.
Imports Recursos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun

Public Class HistoricosForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormBusqueda20

    ''' <summary>
    ''' Starts at -1, below any real row index, so the first CellEnter always parses a snapshot.
    ''' </summary>
    Private iRowIndex As Integer = -1
    ''' <summary>
    ''' Compared by reference, so a different DataRow at the same index still triggers a reload.
    ''' </summary>
    Private oUltimoRegistro As DataRow = Nothing
    ''' <summary>
    ''' Read only in PreInicializacion, so changing the property after that does not reach
    ''' uxMenuGrid.
    ''' </summary>
    Private bPermitirConfiguracionMenuGrid As Boolean = True

#Region "Properties"

    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Category("Varios (acceso a datos)")> _
        <System.ComponentModel.Description("Obtiene o establece si permite la configuracion del Menu Grid.")> _
        Public Property PermitirConfiguracionMenuGrid() As Boolean
        Get
            Return bPermitirConfiguracionMenuGrid
        End Get
        Set(ByVal value As Boolean)
            bPermitirConfiguracionMenuGrid = value
        End Set
    End Property

#End Region

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Public Overrides Sub PreInicializacion()
        uxMenuGrid.PermitirConfiguracion = bPermitirConfiguracionMenuGrid

        ' Only Ver, Salir, Filtrar and Buscar remain, which leaves this form read-only.
        Call EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonNuevo)
        Call EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonModificar)
        Call EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonEliminar)
        ' The handler has no Handles clause, so this line is its only wiring.
        AddHandler uxgrd.CellEnter, AddressOf uxgrd_CellEnter
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        MyBase.EstablecerManejadoresAcciones()
        ' Runs after the base setup, so these Tag delegates replace any the base call assigned to
        ' the same buttons.
        Me.uxToolStripButtonVer.Tag = New EventHandler(AddressOf Me.Ver)
        Me.uxToolStripButtonSalir.Tag = New EventHandler(AddressOf Me.Salir)
        Me.uxToolStripButtonFiltrar.Tag = New EventHandler(AddressOf Me.Filtrar)
        Me.uxToolStripButtonBuscar.Tag = New EventHandler(AddressOf Me.Buscar)
    End Sub

    Public Overrides Sub Ver(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim m_HistoricosLineaForm As HistoricosLineaForm = New HistoricosLineaForm()
        Dim m_Dr As DataRow = Nothing

        Try
            m_Dr = CogeRegistroActual(uxgrd)
            If m_Dr Is Nothing Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Ver")
                Exit Sub
            End If

            ' A DBNull or non-numeric value throws here; the catch logs it and the form is never
            ' shown.
            m_HistoricosLineaForm.IdHistoricoModificacionTabla = CType(m_Dr("IdHistoricoModificacionTabla"), Int32)
            m_HistoricosLineaForm.IdRegistro = CType(m_Dr("IdRegistro"), Int32)
            m_HistoricosLineaForm.Tabla = CType(m_Dr("Tabla"), String)
            m_HistoricosLineaForm.NombreTabla = CType(m_Dr("NombreTabla"), String)
            ' Any text other than exactly "No" gives True, including the empty text of a DBNull.
            m_HistoricosLineaForm.Borrado = CType(IIf(m_Dr("Borrado").ToString() = "No", False, True), Boolean)

            ' Opens as a child window of the global main MDI form, not as a dialog.
            m_HistoricosLineaForm.MdiParent = GLOBAL_FormularioPrincipalInstancia
            m_HistoricosLineaForm.Show()
        Catch ex As System.Exception
            Log(ex, Me)
        End Try
    End Sub

    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Recursos.Comun.ControlUX.TipoAccionEstandarFormulario) As GalvaraFormModi20
        ' Returns a new, unconfigured edit form whatever tipoAccion is.
        Dim formDestino As GalvaraFormModi20 = New GalvaraFormModi20

        Return formDestino
    End Function

    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As GestorParametros, ByRef cadenaFiltrado As String)
        If uxfltCampos.Visible AndAlso uxfltCampos.Checked Then
            ' Field "Importe" with value "12" gives "<Importe>%12%</Importe>". cadenaFiltrado is
            ' never changed.
            parametros.Add("@Contiene", "<" & uxfltCampos.ComboBox.Text & ">" & "%" & uxtxtValor.Valor & "%" & "</" & uxfltCampos.ComboBox.Text & ">")
        End If
    End Sub

    ''' <summary>
    ''' Loading returns Nothing, and the delete overrides do nothing apart from always passing their
    ''' check.
    ''' </summary>
    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        Return Nothing
    End Function

    Public Overrides Sub DespuesCargarDatos()

    End Sub

    Public Overrides Function ComprobacionEliminar() As Boolean
        Return True
    End Function

    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
    End Sub


    Public Overridable Sub uxgrd_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim m_Dr As DataRow
        Dim m_MyXMLData As System.Data.DataSet
        Dim I As Integer

        Try
            ' CellEnter fires for every cell, so the snapshot is parsed again only when the row
            ' or the record under it changes.
            m_Dr = CogeRegistroActual(uxgrd)
            If e.RowIndex <> iRowIndex OrElse m_Dr IsNot oUltimoRegistro Then
                If m_Dr IsNot Nothing Then
                    ' The snapshot is read with XmlReadMode.Auto, so the schema is inferred from
                    ' the XML itself.
                    Dim stringReader As New System.IO.StringReader(m_Dr("RegistroXML").ToString)
                    m_MyXMLData = New System.Data.DataSet
                    m_MyXMLData.ReadXml(stringReader, XmlReadMode.Auto)

                    ' Only the first row's FechaModificacion is rewritten, as general date/time
                    ' text ("{0:G}"), before binding.
                    For I = 0 To m_MyXMLData.Tables(CType(m_Dr("Tabla"), String)).Columns.Count - 1
                        If m_MyXMLData.Tables(CType(m_Dr("Tabla"), String)).Columns(I).ColumnName = "FechaModificacion" Then
                            m_MyXMLData.Tables(CType(m_Dr("Tabla"), String)).Rows(0)("FechaModificacion") = String.Format("{0:G}", CType(m_MyXMLData.Tables(CType(m_Dr("Tabla"), String)).Rows(0)("FechaModificacion"), Date))
                        End If
                    Next
                    uxgrdHistoricoLinea.DataSource = m_MyXMLData
                    uxgrdHistoricoLinea.DataMember = CType(m_Dr("Tabla"), String)

                Else
                    ' Clears myDataTable, the same table the table filter fills, so its loaded
                    ' field sample is lost too.
                    myDataTable.Rows.Clear()
                    uxgrdHistoricoLinea.DataSource = myDataTable
                    uxgrdHistoricoLinea.DataMember = String.Empty

                End If

                ' The state is saved only after success; after an exception the next CellEnter
                ' tries again.
                iRowIndex = e.RowIndex
                oUltimoRegistro = m_Dr
            End If

        Catch ex As System.Exception
            ' Errors here go to a message box, unlike Ver, which logs them.
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub uxfltTabla_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltTabla.CheckedChanged
        ' The value box is hidden with the table filter and comes back only if the field filter is
        ' still checked.
        uxfltCampos.Visible = uxfltTabla.Checked

        If Not uxfltTabla.Checked Then
            uxtxtValor.Visible = False
        Else
            If uxfltCampos.Checked Then
                uxtxtValor.Visible = True
            End If
        End If
    End Sub

    Public Overridable Sub uxfltTabla_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltTabla.SelectedValueChanged

        'Cargamos los campos de esa Tabla
        myDataTable = Datos.Select("up_HistoricosModificaciones_Select_CamposXML", "@IdTabla", uxfltTabla.Valor)

        'Añadimos los distintos campos al ComboCampo
        uxfltCampos.CustomTable.Clear()
        If myDataTable.Rows.Count > 0 Then
            ' Only the first returned row's XML is used as the field sample.
            Dim m_stringReader As New System.IO.StringReader(myDataTable.Rows(0)("RegistroXML").ToString)
            Dim m_reader As New Xml.XmlTextReader(m_stringReader)
            ' Setting XmlResolver to Nothing stops external entities from being resolved while
            ' reading.
            m_reader.XmlResolver = Nothing
            Dim i As Integer = 0
            While m_reader.Read
                i += 1
                ' i counts every node, whitespace and end tags included, and i > 1 skips the first
                ' node. For "<T><A>1</A><B>2</B></T>", A gets Valor 2 and B gets Valor 5; nested
                ' elements are listed too.
                If m_reader.NodeType = Xml.XmlNodeType.Element AndAlso i > 1 Then
                    Dim row As New ComboBoxI.CustomTableRow
                    row.Nombre = m_reader.Name
                    row.Valor = i
                    uxfltCampos.CustomTable.Add(row)
                End If
            End While

        End If

        'Cargamos los campos de nuevo
        If uxfltCampos.Checked Then
            ' Reloads so the combo shows the rebuilt CustomTable.
            uxfltCampos.CargaDatos()
        End If
    End Sub

    Private Sub uxfltCampos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfltCampos.CheckedChanged
        If uxfltCampos.Checked Then
            ' Loads the fields before the value box becomes visible.
            uxfltCampos.CargaDatos()
        End If
        uxtxtValor.Visible = uxfltCampos.Checked
    End Sub

End Class
