''' <summary>
''' Opening the form navigates wb to "odkazy" in the bank-statement directory setting; storno closes
''' it.
''' </summary>
Public Class FrmZprava
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub
    Private Sub FrmZprava_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' No separator is added, so the setting must end with one; errors are swallowed.
            wb.Navigate(Core.Setting.SettingForBankaPokladnaUhrady.AdresarProBankovniVypisy & "odkazy")
        Catch ex As Exception

        End Try
    End Sub
End Class
