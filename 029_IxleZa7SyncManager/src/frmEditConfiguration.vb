' Edits a configuration's name and description: the constructor fills the text boxes from the
' passed object, and the edited texts are written back to that same object only if the form closes
' with OK.
Imports Core
Public Class frmEditConfiguration
    Private ic As IxlezaSyncManagerConfiguration

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Sub New(ByRef c As IxlezaSyncManagerConfiguration)
        InitializeComponent()
        ic = c
        TxtNazev.Text = ic.Name
        txtPopis.Text = ic.Description
    End Sub

    Private Sub frmEditConfiguration_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Any other result, such as Cancel, leaves the configuration unchanged.
        If DialogResult = Windows.Forms.DialogResult.OK Then
            ic.Name = TxtNazev.Text
            ic.Description = txtPopis.Text

        End If
    End Sub
End Class
