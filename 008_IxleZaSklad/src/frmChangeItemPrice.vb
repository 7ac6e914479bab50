''' <summary>
''' Acts as a confirm-or-cancel dialog whose handlers check no input: btnOK closes it with
''' DialogResult OK and BtnStorno with Cancel, which ShowDialog returns.
''' </summary>
Public Class frmChangeItemPrice

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
