' A dialog that applies one bonus-point setting to every partner ID passed to the constructor. On
' opening, it loads the profile list and defaults to the "not counted" option. The radio buttons
' decide whether the profile combo is enabled. OK sets DialogResult before closing, and the
' FormClosing handler then writes the settings for each ID.
Imports Core.NETCore.Partneri
Imports Core.NETCore.BonusSystem

Public Class frmSetBonus
    Sub New(ByVal IDs As List(Of Integer))
        MyBase.New()
        InitializeComponent()
        Me.IDs = IDs
        ' Runs after InitializeComponent because it uses the designer-created controls.
        init_bonusinfo()
    End Sub

    Public Sub init_bonusinfo()
        Me.optNepocitat.Checked = True
        BonusPoints.LoadList_Profiles(Me.cboProfilBonusBodu, -1)
        SetLayout()

    End Sub

    Public Sub SaveControl()
        Dim kn As Integer
        For Each kn In Me.IDs

            If Me.optNepocitat.Checked = True Then
                Partner.BonusPointsType(kn) = Partner.BunusPointsTypes.ppNONE
            ElseIf Me.optPocitatZakladni.Checked = True Then
                Partner.BonusPointsType(kn) = Partner.BunusPointsTypes.ppSYSTEM
            ElseIf Me.optPocitatProfil.Checked = True Then
                Partner.BonusPointsType(kn) = Partner.BunusPointsTypes.ppPROFILE
            End If
            ' The profile is written for every ID whichever option is checked, even while the
            ' combo is disabled, and assumes an item is selected.
            Partner.BonusPointsProfil(kn) = CInt(Me.cboProfilBonusBodu.SelectedItem.DataValue)

        Next
    End Sub

    Private IDs As List(Of Integer)

    Private Sub SetLayout()
        ' The combo is editable only while the profile option is checked.
        Me.cboProfilBonusBodu.Enabled = Me.optPocitatProfil.Checked
    End Sub

    Private Sub optNepocitat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optNepocitat.CheckedChanged
        SetLayout()
    End Sub

    Private Sub optPocitatZakladni_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPocitatZakladni.CheckedChanged
        SetLayout()
    End Sub

    Private Sub optPocitatProfil_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPocitatProfil.CheckedChanged
        SetLayout()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmSetBonus_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any close without OK skips saving, so nothing is written.
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then SaveControl()
    End Sub
End Class
