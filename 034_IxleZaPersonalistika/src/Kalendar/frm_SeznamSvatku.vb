' Form that initializes its embedded AX_SeznamSvatku1 control when constructed.
Namespace Kalendar
Public Class frm_SeznamSvatku
    Inherits Ixleza.Controls.IForm
    Public Sub New()
        InitializeComponent()
        Init()
    End Sub

    Public Sub Init()
        AX_SeznamSvatku1.Init()
    End Sub

End Class
End Namespace
