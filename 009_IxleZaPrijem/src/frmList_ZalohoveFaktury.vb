Public Class frmList_ZalohoveFaktury
    Inherits Ixleza.Controls.IForm

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        ' Add any initialization after the InitializeComponent() call.
        Try
            Seznam_Doklady_Zalohy1.Nacist()
            ' This creates the handle before DoEvents runs.
            Me.CreateControl()
            Application.DoEvents()
        Catch
            ' Any failure in these steps is shown to the user, and the form is still constructed.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

End Class
