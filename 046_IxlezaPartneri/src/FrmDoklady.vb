Public Class FrmDoklady
    Public Sub New()
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Public Sub New(ByVal IDKontakt As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        ' Assign the partner before Nacist; InitializeComponent leaves IDKontakt at -1 until then.
        Seznam_Doklady1.IDKontakt = IDKontakt
        Seznam_Doklady1.Nacist()
        ' Add any initialization after the InitializeComponent() call.

    End Sub


End Class
