Public Class FrmPrehledPlneniDPH
    Inherits Ixleza.Controls.IForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Must follow InitializeComponent, which creates DenikDPH1.
        DenikDPH1.Nacist(Now.Year, Now.Month)

        'Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal UCTMesic As Integer, ByVal UCTRok As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Parameters come month first, but Nacist takes the year first.
        DenikDPH1.Nacist(UCTRok, UCTMesic)

        'Add any initialization after the InitializeComponent() call.

    End Sub

End Class
