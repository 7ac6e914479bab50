Partial Class MainForm
    Inherits Ixleza.Controls.IMDIForm
    Implements Core.NETCore.UserInterface.IMainForm

End Class
