' Asks for an original and a new mark in two text boxes. OK and Storno set the dialog result and
' close the form. The closing handler checks the fields only when the result is OK and keeps the
' form open while either field is empty.
Imports Ixleza.Controls

Public Class dr_NahraditZnacku

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dr_NahraditZnacku_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing with Cancel or the window's close button skips validation.
        If DialogResult = Windows.Forms.DialogResult.OK Then
            If TxtNajit.Text.Length = 0 Then
                UI.MsgboxTranslated("Není zadána původní značka.", MsgBoxStyle.Exclamation, Nothing, "")
                ' Resetting the result to None keeps the form open for another try.
                DialogResult = Windows.Forms.DialogResult.None
                e.Cancel = True
            ElseIf TxtNahradit.Text.Length = 0 Then
                UI.MsgboxTranslated("Není zadána nová značka.", MsgBoxStyle.Exclamation, Nothing, "")
                DialogResult = Windows.Forms.DialogResult.None
                e.Cancel = True
            End If
        End If
    End Sub

End Class
