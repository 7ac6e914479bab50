''' <summary>
''' Editor formatovaneho textu: obsah se cte a zapisuje jako RTF.
''' </summary>
Public Class ctlRTFEditor
    Inherits UserControl

    Private WithEvents iText As New RichTextBox With {.Dock = DockStyle.Fill}

    Public Sub New()
        Controls.Add(iText)
    End Sub

    ''' <summary>Obsah editoru v RTF.</summary>
    Public Property RTF As String
        Get
            Return iText.Rtf
        End Get
        Set(ByVal value As String)
            If String.IsNullOrEmpty(value) OrElse Not value.StartsWith("{\rtf") Then
                iText.Text = If(value, "")
            Else
                iText.Rtf = value
            End If
        End Set
    End Property
End Class
