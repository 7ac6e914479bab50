Public Class frmList_Prijemky
    Inherits Ixleza.Controls.IForm

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Reloads the goods receipts on demand with the same call the Load handler uses.
    ''' </summary>
    Sub sRefresh()
        AX_Seznam_Prijemky1.Nacist()
    End Sub

    ''' <summary>
    ''' Load runs before the form is first displayed.
    ''' </summary>
    Private Sub Seznam_Prijemky_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AX_Seznam_Prijemky1.Nacist()
    End Sub
End Class
