''' <summary>
''' Form whose constructor builds its components, then calls Nacist on CtlRoutePlanCustomers1, which
''' InitializeComponent must create first.
''' </summary>
Public Class frmRoutePlan

    Public Sub New()

        InitializeComponent()
        CtlRoutePlanCustomers1.Nacist()

    End Sub


    Private Sub frmRoutePlan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub
End Class
