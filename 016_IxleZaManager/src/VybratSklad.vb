' A modal IForm whose OK and Storno buttons set DialogResult to OK or Cancel and close it, so the
' caller of ShowDialog can read which button was pressed.
Imports Ixleza.Controls
Public Class VybratSklad
    Inherits IxleZa.Controls.IForm

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
