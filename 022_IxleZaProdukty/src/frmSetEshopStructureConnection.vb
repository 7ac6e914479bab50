''' <summary>
''' Dialog that passes a list of integer IDs to its embedded structure control for editing, and has
''' that control save only when the dialog closes with an OK result, passing the rewrite-all
''' checkbox state. Any other closing result discards the edits.
''' </summary>
Public Class frmSetEshopStructureConnection
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' The OK result must be set before Close, because the FormClosing handler checks it to
        ' decide whether to save.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub New(ByVal IDs As Generic.List(Of Integer))
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        CtlEshopStructure1.Init(IDs)
    End Sub

    Private Sub frmSetEshopStructureConnection_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If DialogResult = Windows.Forms.DialogResult.OK Then
            CtlEshopStructure1.Save(chkRewriteAll.Checked)
        End If
    End Sub
End Class
