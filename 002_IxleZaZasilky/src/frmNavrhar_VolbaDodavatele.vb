' A modal dialog for picking a contact in the embedded AX_Zakaznik1 control. BtnOK and BtnStorno
' set the dialog result and close, and the Closing handler blocks an OK close while IDKontakt is
' still -1, so a caller that gets OK has a contact to read.
Imports System.ComponentModel

Public Class FrmNavrhar_VolbaDodavatele

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmNavrhar_VolbaDodavatele_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        ' Only an OK result is checked, so Storno's Cancel closes without any check.
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If AX_Zakaznik1.IDKontakt <> -1 Then
                    ' A contact is chosen, so the close already under way goes ahead.
                    e.Cancel = False
                Else
                    ' Keeping the form open lets the user still pick a contact or press Storno.
                    e.Cancel = True
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(99), MsgBoxStyle.Information, Nothing, "")
                End If
        End Select
    End Sub

    Private Sub FrmNavrhar_VolbaDodavatele_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Activated repeats this focus call each time the form is activated, and any exception
            ' from Focus is ignored.
            AX_Zakaznik1.TxtHledatFirmu.Focus()
        Catch : End Try
    End Sub

    Private Sub FrmNavrhar_VolbaDodavatele_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            AX_Zakaznik1.TxtHledatFirmu.Focus()
        Catch : End Try
    End Sub

End Class
