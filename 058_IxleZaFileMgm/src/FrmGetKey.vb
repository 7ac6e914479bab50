''' <summary>
''' Shows a modal prompt for a key and hands it back through Tag. OK or Cancel sets DialogResult and
''' closes, and the Closing handler then checks the result. OK with non-blank text stores that text
''' in Tag. Blank text shows a translated notice and keeps the form open, and any other result
''' leaves Tag empty.
''' </summary>
Public Class FrmGetKey
    Private Sub FrmGetKey_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            TxtKlic.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Focus is set again on each activation, so typing goes to the key box whenever the window
    ''' returns.
    ''' </summary>
    Private Sub FrmGetKey_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            TxtKlic.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmGetKey_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                ' Whitespace-only input counts as blank, but non-blank text is stored untrimmed.
                If Trim(TxtKlic.Text) <> "" Then
                    Me.Tag = TxtKlic.Text
                Else
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(118), MsgBoxStyle.Information, Nothing, "")
                    Me.Tag = ""
                    ' Resetting the result to None together with e.Cancel stops the close, so the
                    ' user can retry.
                    Me.DialogResult = Windows.Forms.DialogResult.None
                    e.Cancel = True
                End If
            Case Else
                Me.Tag = ""
        End Select
    End Sub
End Class
