Public Class FrmSeznamPohybuMajetku
    Inherits Ixleza.Controls.IForm

    Private Sub FrmSeznamPohybuMajetku_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Runs on Load, after InitializeComponent has created the list control.
        Me.SeznamTypyPohybuy1.Nacist()
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
End Class
