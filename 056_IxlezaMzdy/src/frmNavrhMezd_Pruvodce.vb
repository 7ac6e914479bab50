' A wizard for choosing a pay period and proposing salaries for it. Next and Prev move between
' tbWizard tabs. Next first lets ValidateStep list a message for the step being left, and each
' move ends with SetTlacitka setting the buttons by tab position. OK passes the chosen year and
' month to Salary.NavrhnoutVyplatu.
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinEditors
Imports Ixleza.Controls
Imports Core
Imports Core.Ciselniky
Imports Core.Periody

Public Class frmNavrhMezd_Pruvodce
    Inherits Ixleza.Controls.IForm


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Core.Periody.UI.SeznamRoku(Me.cboRok, Now.Date.AddMonths(-1).Year, False)
        ' Preselects the previous month; in January, that is 12 of the previous year.
        Core.Periody.UI.SeznamMesicu(Me.cboMesic, Now.Date.AddMonths(-1).Month, False, True)

        SetTlacitka()

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' Both values go through CInt on SelectedItem, so a year and a month must be selected
        ' before OK is pressed.
        Core.NETCore.Salaries.Salary.NavrhnoutVyplatu(CInt(cboRok.SelectedItem.DataValue), CInt(cboMesic.SelectedItem.DataValue))
        Me.Close()
    End Sub

    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNext.Click
        ' ValidateStep always returns True, so Next always advances. Ixleza disabled on the last
        ' tab, which keeps Index + 1 in range.
        If ValidateStep(Me.tbWizard.SelectedTab.Index) Then Me.tbWizard.Tabs(Me.tbWizard.SelectedTab.Index + 1).Selected = True
        SetTlacitka()
    End Sub

    Private Sub BtnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrev.Click
        ' SetTlacitka disables Prev on the first tab, which keeps Index - 1 from going negative.
        Me.tbWizard.Tabs(Me.tbWizard.SelectedTab.Index - 1).Selected = True
        SetTlacitka()
    End Sub

#Region " Validate "

    Private Function ValidateStep(ByVal IDStep As Integer) As Boolean
        Dim it As UltraListViewItem

        ' The list is rebuilt on every call. Steps other than 0 and 1 leave it empty, and the
        ' result is True whatever message was added.
        Me.lstValidate.Items.Clear()

        Select Case IDStep
            Case 0
                it = Me.lstValidate.Items.Add("_OK", "Validace proběhla v pořádku.")
                it.Appearance.Image = My.Resources.Spell_16
            Case 1
                it = Me.lstValidate.Items.Add("_ERR", "Návrh pro toto období je již vytvořen a uzamčen.")
                it.Appearance.Image = My.Resources.Warning_16
        End Select
        Return True
    End Function

    Private Sub SetTlacitka()
        Try
            If tbWizard.SelectedTab.Index = 0 Then
                BtnPrev.Enabled = False
                BtnNext.Enabled = True

                BtnOK.Enabled = False
            ElseIf tbWizard.SelectedTab.Index = tbWizard.Tabs.Count - 1 Then
                BtnPrev.Enabled = True
                BtnNext.Enabled = False

                BtnOK.Enabled = True
            ElseIf (tbWizard.SelectedTab.Index > 0) And (tbWizard.SelectedTab.Index < tbWizard.Tabs.Count - 1) Then
                BtnPrev.Enabled = True
                BtnNext.Enabled = True
            End If
        Catch ex As Exception

        End Try

    End Sub

#End Region

End Class
