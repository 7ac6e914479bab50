' Form whose only behaviour is to call Nacist on its Synaptic_Smlouvy1 control when it loads.
Imports Core.Login
Imports Ixleza.Controls

Public Class FrmSeznamSmluv

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub FrmSeznamSmluv_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Synaptic_Smlouvy1.Nacist()
    End Sub
End Class
