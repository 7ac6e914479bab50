' Dialog showing commit-release data on two tabs, by supplier and by customer. Picking a navigator
' item selects the tab with the same key, and each tab selection calls Nacist on that tab's user
' control, so data loads when its tab is shown. The constructor ends by selecting the supplier
' tab.
Imports Core.NETCore
Imports Infragistics.Win.UltraWinTabControl
Public Class frmCommitRelease
    Inherits Ixleza.Controls.IForm

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        SystemResources.ResourceManager.RegisterForm(Me)

        Nacist()
    End Sub

    Private Sub Nacist()
        Me.ITabControl1.Tabs("BySupplier").Selected = True
    End Sub

    Private Sub IFormNavigator1_ActiveItemChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles IFormNavigator1.ActiveItemChanged
        ' Each navigator item key must equal a tab key in ITabControl1.
        Me.ITabControl1.Tabs(e.Item.Key).Selected = True
    End Sub

    Private Sub ITabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles ITabControl1.SelectedTabChanged
        ' Any other tab key loads nothing.
        Select Case e.Tab.Key
            Case "BySupplier"
                Me.CtlCommitReleaseBySupplier1.Nacist()
            Case "ByCustomer"
                Me.CtlCommitReleaseByCustomer1.Nacist()
        End Select
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
