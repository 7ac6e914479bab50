' Form whose constructor builds its components, then registers itself with the resource manager,
' and which forwards list initialization to its embedded control.
Imports IxleZa.Objednavky.ctlOrderRequests
Imports Ixleza.Controls
Public Class frmOrderRequests
    Inherits IForm
    Public Sub InitListAsync()
        CtlOrderRequests1.InitListAsyncExternal()
    End Sub
    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent, so the form's controls already exist when it is
        ' registered.
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
    End Sub
End Class
