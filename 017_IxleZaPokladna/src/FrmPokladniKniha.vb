Public Class FrmPokladniKniha
    Public Sub New()

        ' This call is required by the Windows Form Designer.

        InitializeComponent()
        ' Loads the current user's book during construction, before the window shows.
        Pokladni_Kniha1.Nacist(Core.CurrentConnection.mdCurrent.User.ID)
    End Sub

    Private Sub FrmPokladniKniha_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
