' Shows several file search forms at once, each docked in its own group box on a row of
' uxTableLayoutPanel. The caller sets ListaArchivosForm, the parallel
' ListaPropiedadesDatosArchivosForm and optionally AltoGrids before showing, since Load reads
' them. Load pairs the lists by index, configures each form for multiple display and titles its
' box from the owner type. Layout is suspended in Load and resumed in Shown after scrolling to the
' top, and closing this form closes the embedded forms.
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos

Public Class Archivos2MultipleForm

#Region " Variables privadas "

    ''' <summary>
    ''' Entries are cast to Archivos2Form and GalvaraForm when loading, so any other type fails
    ''' there.
    ''' </summary>
    Private myListaArchivosForm As List(Of Object)
    ''' <summary>
    ''' Index i holds the data properties for form i; a Nothing entry becomes a new
    ''' PropiedadesDatosBusqueda, and the list needs at least as many entries as there are forms.
    ''' </summary>
    Private myListaPropiedadesDatosArchivosForm As List(Of Object)
    ''' <summary>
    ''' Zero means default sizes, 360 per row and 350 per box; otherwise a row is the value plus 10,
    ''' so 200 gives rows of 210 and boxes of 200.
    ''' </summary>
    Private iAltoGrids As Integer = 0

#End Region

#Region " Propiedades públicas "

    Public Property ListaArchivosForm() As List(Of Object)
        Get
            Return myListaArchivosForm
        End Get
        Set(ByVal value As List(Of Object))
            myListaArchivosForm = value
        End Set
    End Property

    Public Property ListaPropiedadesDatosArchivosForm() As List(Of Object)
        Get
            Return myListaPropiedadesDatosArchivosForm
        End Get
        Set(ByVal value As List(Of Object))
            myListaPropiedadesDatosArchivosForm = value
        End Set
    End Property

    Public Property AltoGrids() As Integer
        Get
            Return iAltoGrids
        End Get
        Set(ByVal value As Integer)
            iAltoGrids = value
        End Set
    End Property

#End Region

#Region " Eventos "

    Private Sub ArchivosMultipleForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Only group boxes placed directly in the panel are searched, which is where Load puts the
        ' embedded forms.
        For Each UXgroupBox As Control In Me.uxTableLayoutPanel.Controls
            If TypeOf UXgroupBox Is GroupBox Then
                For Each UXcontrol As Control In UXgroupBox.Controls
                    If TypeOf UXcontrol Is Archivos2Form Then
                        DirectCast(UXcontrol, Archivos2Form).Close()
                    End If
                Next
            End If
        Next
    End Sub

    Private Sub ArchivosMultipleForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.SuspendLayout()

        CargaIconos(Me, True)

        ' Row 0 already exists in the panel, so it is only resized here, and the loop adds a style
        ' for each later row.
        Me.uxTableLayoutPanel.RowStyles(0).Height = IIf(Me.iAltoGrids = 0, 360, Me.iAltoGrids + 10)

        'Solo se muestran archivos
        For lRow As Integer = 0 To Me.myListaArchivosForm.Count - 1
            Dim style As RowStyle
            If lRow > 0 Then
                style = New RowStyle()
                style.Height = IIf(Me.iAltoGrids = 0, 360, Me.iAltoGrids + 10)
                style.SizeType = SizeType.Absolute
                Me.uxTableLayoutPanel.RowStyles.Add(style)
            End If

            Dim uxGroupBox As New System.Windows.Forms.GroupBox()
            With uxGroupBox
                .Width = Me.uxTableLayoutPanel.Width - 2
                .Height = IIf(Me.iAltoGrids = 0, 350, Me.iAltoGrids)
                .Name = "uxgbxArchivos"
                ' Only the last box is anchored to the bottom, so it stretches with the form while
                ' the earlier boxes keep their fixed height.
                If lRow = Me.myListaArchivosForm.Count - 1 Then
                    .Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Right
                Else
                    .Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
                End If
                .Margin = New System.Windows.Forms.Padding(6, 3, 6, 3)
            End With

            With DirectCast(Me.myListaArchivosForm(lRow), Archivos2Form)
                .PropiedadesDatos = IsNullOrNothing(Me.myListaPropiedadesDatosArchivosForm(lRow), New Recursos.ModuloArchivos.PropiedadesDatosBusqueda)

                Dim oCsV As New Recursos.ModuloArchivos.PropiedadesVisualesBusqueda
                ' Each embedded form loads its data on start and gets the hide-button and
                ' multiple-display flags.
                oCsV.CargarDatosAlIniciar = True
                oCsV.OcultarBotonAsignarPropietariosVisible = True
                oCsV.OcultarBotonAsignarDesasignarArchivosVisible = True
                oCsV.MostrandoMultiples = True
                .PropiedadesVisuales = oCsV

                ' The box is titled only for a nonzero owner type found by
                ' up_TiposPropietarios_Select, using the first row's Nombre followed by
                ' NombrePropietario, or by CadenaNombresPropietario when that name is empty.
                If CInt(IsNullOrNothing(.PropiedadesDatos.IdTipoPropietario, 0)) <> 0 Then
                    Dim oTable As DataTable = Recursos.Comun.Datos.Select("up_TiposPropietarios_Select", "@IdTipoPropietario", .PropiedadesDatos.IdTipoPropietario)
                    If oTable.Rows.Count > 0 Then
                        uxGroupBox.Text = "Archivos de " & CStr(oTable.Rows(0).Item("Nombre")) & ": "
                        uxGroupBox.Text &= CStr(IIf(CStr(IsNullOrNothing(.PropiedadesDatos.NombrePropietario, String.Empty)) <> String.Empty, .PropiedadesDatos.NombrePropietario, .PropiedadesDatos.CadenaNombresPropietario))
                    End If
                End If
            End With

            ' dentro de un grouBox
            AcoplarFormularioAControl(uxGroupBox, DirectCast(Me.myListaArchivosForm(lRow), GalvaraForm))
            Me.uxTableLayoutPanel.Controls.Add(uxGroupBox)
        Next
    End Sub

    Private Sub ArchivosMultipleForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Pairs with SuspendLayout in Load, so the rows are laid out once the form is visible,
        ' starting from the top.
        Me.uxTableLayoutPanel.VerticalScroll.Value = 0
        Me.ResumeLayout()
    End Sub

#End Region

End Class
