Public Class FrmPrijateDoklady
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Seznam_Doklady1 exists only after InitializeComponent, so the load must follow it.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Seznam_Doklady1.Nacist()

    End Sub

End Class
