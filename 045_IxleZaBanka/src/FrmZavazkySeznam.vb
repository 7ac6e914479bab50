''' <summary>
''' Form whose load handler makes Zavazky1 load the ZavazkykUhrade list.
''' </summary>
Public Class FrmZavazkySeznam

    Private Sub FrmZavazkySeznam_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs on each Load, before the form is first displayed.
        Zavazky1.Nacist(Banka.Zavazky.TypSeznamu.ZavazkykUhrade)

    End Sub
End Class
