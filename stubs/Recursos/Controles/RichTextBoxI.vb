''' <summary>Formatted text box: its value is the text in RTF; ValorHtml gives the text for an HTML message.</summary>
Public Class RichTextBoxI
    Inherits UserControl

    Private ReadOnly myRichTextBox As New RichTextBox With {.Dock = DockStyle.Fill}

    Public Sub New()
        Controls.Add(myRichTextBox)
    End Sub

    Public ReadOnly Property RichTextBox As RichTextBox
        Get
            Return myRichTextBox
        End Get
    End Property

    ''' <summary>The text in RTF; a value that is not RTF is taken as plain text.</summary>
    Public Property Valor As String
        Get
            Return myRichTextBox.Rtf
        End Get
        Set(ByVal value As String)
            If value IsNot Nothing AndAlso value.StartsWith("{\rtf") Then
                myRichTextBox.Rtf = value
            Else
                myRichTextBox.Text = If(value, String.Empty)
            End If
        End Set
    End Property

    ''' <summary>The text with HTML's special characters escaped, one line a CR LF.</summary>
    Public ReadOnly Property ValorHtml As String
        Get
            Return System.Net.WebUtility.HtmlEncode(myRichTextBox.Text.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf))
        End Get
    End Property
End Class
