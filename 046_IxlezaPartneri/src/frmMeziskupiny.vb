Public Class frmMeziskupiny

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' Save runs first, so a failing save never closes the dialog with OK.
        Me.CtlMeziskupinySpojeni1.Save()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The partner loads only after InitializeComponent has created the control.
    ''' </summary>
    Public Sub New(ByVal IDPartner As Integer)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.CtlMeziskupinySpojeni1.NacistPartner(IDPartner)
    End Sub
End Class
