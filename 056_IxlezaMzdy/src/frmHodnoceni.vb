Public Class frmHodnoceni

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Must follow InitializeComponent, which creates the panel; before that it is Nothing.
        Me.CtlNavrhMezd_Hodnoceni1.Nacist()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
