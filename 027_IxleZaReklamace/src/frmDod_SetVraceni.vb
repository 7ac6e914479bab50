Public Class frmDod_SetVraceni

    'Datum vrácení reklamace dodavatelem
    Private Sub chkDOD_VraceniZbozi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDOD_VraceniZbozi.CheckedChanged
        Set_Tlacitka()

        If chkDOD_VraceniZbozi.Checked = True Then
            ' Now also carries the time of day, though the combo displays only dd.MM.yyyy.
            dtDOD_VraceniZbozi.Value = Now
        ElseIf chkDOD_VraceniZbozi.Checked = False Then
            ' An empty value makes the combo show its "(není)" label.
            dtDOD_VraceniZbozi.Value = Nothing
        End If
    End Sub

    Private Sub Set_Tlacitka()

    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Set_Tlacitka()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    'Uložit a Zavřít formulář
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' The caller takes an OK result from ShowDialog as the signal to store the date.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    'Zavřít formulář bez uložení
    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' Esc also runs this, because the button is the form's CancelButton.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
