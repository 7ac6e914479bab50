''' <summary>
''' Closes the form when the OK or Storno button is clicked, setting the matching DialogResult so
''' the caller can read the choice from ShowDialog.
''' </summary>
Public Class FrmGetType

#Region "P R I V A T E "

  Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
    ' DialogResult is set before Close so the caller sees OK once the dialog closes.
    Me.DialogResult = Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub

  Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
    ' Storno reports Cancel, the same result a caller gets when the user closes the dialog from
    ' its title bar.
    Me.DialogResult = Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub

#End Region

End Class
