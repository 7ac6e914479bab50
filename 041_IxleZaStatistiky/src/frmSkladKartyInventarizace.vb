''' <summary>
''' Only declares an empty Load handler, so loading runs no code here.
''' </summary>
Public Class frmSkladKartyInventarizace

    Private Sub frmSkladKartyInventarizace_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

    End Sub
End Class
