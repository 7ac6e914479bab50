' Modal dialog whose OK and Storno buttons set the matching DialogResult and close the form, so
' the caller reads the choice from ShowDialog. Focus goes to TxtHodnota on activation.
Imports Core.NETCore.UI

Public Class Add_Polozka

#Region " Good Manners "

    Private Sub Add_Polozka_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception
            Me.TxtHodnota.Focus()
        End Try
    End Sub

    Private Sub Add_Polozka_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            ' Activated fires every time the form regains activation, so focus returns to
            ' TxtHodnota after switching windows, not only on first show.
            Me.TxtHodnota.Focus()
        Catch ex As Exception
        End Try
    End Sub

#End Region

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
