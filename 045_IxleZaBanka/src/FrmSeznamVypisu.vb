Public Class FrmSeznamVypisu
    Private Sub FrmSeznamVypisu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any exception from loading is shown to the user, and the form still opens.
        Try
            Synaptic_Banka_Vypisy1.Nacist()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
