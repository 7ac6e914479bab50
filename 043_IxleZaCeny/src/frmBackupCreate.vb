''' <summary>
''' Dialog that saves a policy backup with the note typed into it. OK and Cancel set DialogResult
''' and close the form. The closing handler acts only on OK: it validates, then calls
''' SavePolicyBackup with the note, and cancels the close when that returns False so the dialog
''' stays open.
''' </summary>
Public Class frmBackupCreate

    Private Sub IFormButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK

        Close()
    End Sub

    Private Sub IFormButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Function Validateform() As Boolean
        Return True
    End Function
    Private Sub frmCopyConfiguration_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


        ' Cancel and the window's close button skip saving entirely.
        If Not DialogResult = Windows.Forms.DialogResult.OK Then
            Return
        End If

        If Not Validateform() Then
            e.Cancel = True
            Return
        End If

        If Not Core.NETCore.Ceny.Tools.SavePolicyBackup(txtPoznamka.Text) Then
            e.Cancel = True
        End If


    End Sub

End Class
