''' <summary>
''' Acts as a confirm-or-cancel dialog: btnOK sets DialogResult to OK and BtnStorno sets it to
''' Cancel, then each closes the form.
''' </summary>
Public Class frmChangeItem

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
