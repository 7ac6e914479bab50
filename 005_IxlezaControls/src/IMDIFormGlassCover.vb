''' <summary>
''' Form that hides itself, instead of closing, when double-clicked; its Load handler does nothing.
''' </summary>
Public Class IMDIFormGlassCover

    Private Sub IMDIFormGlassCover_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        Me.Hide()
    End Sub

    Private Sub IMDIFormGlassCover_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
