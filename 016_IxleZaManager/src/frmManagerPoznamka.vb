''' <summary>
''' Modal note dialog: OK and Cancel set the matching DialogResult before closing, so the caller can
''' read it. Each activation moves focus to txtPoznamka so typing goes straight into the note.
''' </summary>
Public Class frmManagerPoznamka

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmManagerPoznamka_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtPoznamka.Focus()
    End Sub
End Class
