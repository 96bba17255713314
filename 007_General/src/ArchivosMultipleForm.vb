' Shows several ArchivosForm instances stacked in one scrolling window, one per row of
' uxTableLayoutPanel, each placed inside its own captioned GroupBox. ListaPropiedadesArchivosForm
' must be filled before the form loads, because Load reads its Count to build the rows. FormClosed
' then walks those GroupBoxes and closes each ArchivosForm it finds in them.
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos

Public Class ArchivosMultipleForm
    Inherits Recursos.Comun.ControlUX.GalvaraForm

    ''' <summary>
    ''' The order of this list sets the top-to-bottom order of the rows.
    ''' </summary>
    Private myListPropiedadesArchivosForm As List(Of ArchivosForm)
    Public Property ListaPropiedadesArchivosForm() As List(Of ArchivosForm)
        Get
            Return myListPropiedadesArchivosForm
        End Get
        Set(ByVal value As List(Of ArchivosForm))
            myListPropiedadesArchivosForm = value
        End Set
    End Property

    Private Sub ArchivosMultipleForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Only ArchivosForm controls that are direct children of a GroupBox in the panel are
        ' closed; all other controls are skipped.
        For Each GB As Control In uxTableLayoutPanel.Controls
            If TypeOf (GB) Is GroupBox Then
                For Each Archivo As Control In GB.Controls
                    If TypeOf (Archivo) Is ArchivosForm Then
                        CType(Archivo, ArchivosForm).Close()
                    End If
                Next
            End If
        Next
    End Sub

    Private Sub ArchivosMultipleForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        CargaIconos(Me, True)

        ' The designer's first row holds item 0, so only later items add rows. Each row is 360
        ' high, which fits a 350-high GroupBox plus its 3 top and 3 bottom margin (356).
        uxTableLayoutPanel.RowStyles(0).Height = 360

        For i As Integer = 0 To myListPropiedadesArchivosForm.Count - 1

            If (i > 0) Then
                Dim Fila As New System.Windows.Forms.RowStyle
                Fila.Height = 360
                Fila.SizeType = System.Windows.Forms.SizeType.Absolute
                uxTableLayoutPanel.RowStyles.Add(Fila)
            End If

            Dim GroupBox As New GroupBox
            With GroupBox
                .Width = uxTableLayoutPanel.Width - 2
                .Height = 350
                .Name = "uxgbxArchivos"
                ' Only the last GroupBox is also anchored to the bottom, so it alone stretches
                ' with the panel. For example, with 3 items only index 2 gets all four anchors.
                If (i = (myListPropiedadesArchivosForm.Count - 1)) Then
                    .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
                Else
                    .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                End If
                .Margin = New System.Windows.Forms.Padding(6, 3, 6, 3)
            End With

            With myListPropiedadesArchivosForm(i)

                .CargarDatosAlIniciar = True
                ' A null owner type counts as 0. The caption is set only for a non-zero type whose
                ' lookup returns a row; otherwise the GroupBox has no text.
                If (CInt(IsNullOrNothing(.IdTipoPropietario, 0)) <> 0) Then


                    Dim dtTipoPropietario As DataTable = Recursos.Comun.Datos.Select("up_TiposPropietarios_Select", "@IdTipoPropietario", .IdTipoPropietario)

                    If (dtTipoPropietario.Rows.Count > 0) Then

                        GroupBox.Text = "Archivos de " & CStr(dtTipoPropietario.Rows(0)("Nombre")) & ": "
                        ' The single owner name is used when non-empty; an empty or null name
                        ' falls back to CadenaNombresPropietario.
                        GroupBox.Text &= CStr(IIf(CStr(IsNullOrNothing(.NombrePropietario, String.Empty)) <> String.Empty, .NombrePropietario, .CadenaNombresPropietario))
                    End If
                End If
            End With

            AcoplarFormularioAControl(GroupBox, myListPropiedadesArchivosForm(i))
            uxTableLayoutPanel.Controls.Add(GroupBox)

        Next

    End Sub

    Private Sub ArchivosMultipleForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Resets the scroll to the first row once the form is visible.
        uxTableLayoutPanel.VerticalScroll.Value = 0
    End Sub


End Class
