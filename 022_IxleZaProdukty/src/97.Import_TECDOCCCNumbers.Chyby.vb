Imports Ixleza.Controls

Public Class Import_TecDocCCNumbersChyby

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'registrace na systemove formy
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
    End Sub

    Private Sub btOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOK.Click
        ' No DialogResult is set, so a modal caller gets Cancel back.
        Me.Close()
    End Sub
End Class
