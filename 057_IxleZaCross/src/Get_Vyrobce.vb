''' <summary>
''' A selection dialog that returns a row's ID from the AX_Cross_Vyrobci1 grid through Tag. Both
''' buttons only set DialogResult and close, so FormClosing decides the outcome. OK with a row
''' stores its ID, while any other close stores -1.
''' </summary>
Public Class Get_Vyrobce
    Private Sub Get_Nazev_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.AX_Cross_Vyrobci1.TxtFind.Focus()
    End Sub

    Private Sub Get_Vyrobce_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If Me.AX_Cross_Vyrobci1.Grd.Selected.Rows.Count > 0 Then
                ' Only the first selected row counts; Val gives 0 if the ID cell is not numeric.
                Me.Tag = Val(Me.AX_Cross_Vyrobci1.Grd.Selected.Rows(0).Cells("ID").Value)
            Else
                ' Stops the OK close when no row is selected.
                e.Cancel = True
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Ixleza.Controls.UI.MsgboxTranslated("Není vybrána žádná položka.", MsgBoxStyle.Information, Nothing, "")
            End If
        Else
            ' Callers read -1 in Tag as no selection.
            Me.Tag = -1
        End If
    End Sub

    Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(sender As System.Object, e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
