Public Class FrmZavazkyPohledavky

    Public Sub New(ByVal IDKontakt As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        Seznam_Doklady1.IDKontakt = IDKontakt
        ' Nacist must follow the IDKontakt assignment, otherwise it sees the designer default -1.
        Seznam_Doklady1.Nacist()
        ' Add any initialization after the InitializeComponent() call.

    End Sub


End Class
