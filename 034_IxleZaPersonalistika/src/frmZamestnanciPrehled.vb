Partial Public Class frmZamestnanciPrehled

    ''' <summary>
    ''' Loads the overview once the hosted control has been created.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CtlZamestnanciPrehled1.Nacist()
    End Sub
End Class
