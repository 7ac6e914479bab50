' Dialog for one partner's bonus information, titled with the partner's name. The save button
' closes it with OK, and the closing handler saves the embedded control only in that case. The
' cancel button closes it without saving.
Imports Infragistics.Win.UltraWinGrid

Public Class frmBonusInfo
    Inherits Ixleza.Controls.IForm
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub New(ByVal IDPartner As Integer)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        Me.ICaptionEditForm1.Description = Core.NETCore.Partneri.Partner.Nazev(IDPartner)
        Me.TextDescription = Me.ICaptionEditForm1.Description
        ' The name lookup above runs before this check, so only storing the ID and loading the
        ' bonus control are skipped in design mode.
        If Me.DesignMode = True Then Exit Sub
        Me.ID = IDPartner
        Me.CtlBonusInfo1.init_bonusinfo(ID)
    End Sub

    Private Sub BtnUlozit_Click(sender As System.Object, e As System.EventArgs) Handles BtnUlozit.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub frmBonusInfo_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any close whose result is OK saves the control, whether or not the save button set that
        ' result.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Me.CtlBonusInfo1.SaveControl()
        End If
    End Sub

End Class
