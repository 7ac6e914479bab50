Imports Ixleza.Controls
Imports Core.NETCore
Public Class frmList_ObjednavkyPrijate
    Inherits Ixleza.Controls.IForm

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        SystemResources.ResourceManager.RegisterForm(Me)
        ' Must follow InitializeComponent, which creates this control; orders load during
        ' construction.
        CtlObjednavkyOdberatele21.Nacist()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
