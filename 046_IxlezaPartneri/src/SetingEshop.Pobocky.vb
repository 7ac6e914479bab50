' Handles the e-shop settings form's events. Selecting a branch in the list saves the current
' branch and then loads the chosen one by updating iIDProvozovna. The print button later uses that
' same iIDProvozovna, so printing always targets the branch selected last. Unlocking the info
' panel re-enables the controls.
Imports Infragistics.Win.UltraWinListView

Partial Public Class SetingEshop
    Inherits Ixleza.Controls.IForm

    Private Sub lstBranch_ItemSelectionChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lstBranch.ItemSelectionChanged
        ' Selection events are ignored until Loaded is True.
        If Loaded = False Then Exit Sub
        Try
            ' The list stays disabled during the save and load so a second selection cannot
            ' interleave; Finally re-enables it even after an error.
            lstBranch.Enabled = False
            If e.SelectedItems.Count > 0 Then
                ' Ulozit runs before iIDProvozovna changes, so it works on the previous branch,
                ' while Nacist then uses the new one.
                Ulozit()
                ' Val reads the leading number of the key, so "12abc" gives 12 and a non-numeric
                ' key gives 0.
                iIDProvozovna = CInt(Val(e.SelectedItems(0).Key))
                Nacist()
            End If
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
        Finally
            lstBranch.Enabled = True
        End Try
    End Sub

    Private Sub IxlezaInfoPanel1_OnUnlockClick() Handles IxlezaInfoPanel1.OnUnlockClick
        EnableControls()
    End Sub

    Private Sub TxtEshop_Jmeno_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtEshop_Jmeno.ValueChanged
    End Sub

    Private Sub SetingEshop_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim tmp As Core.NETCore.Hardware.FiscalRegister.FiskalInfo = Core.NETCore.Hardware.FiscalRegister.LoadFiskalSettings
        If tmp.PouzivatFiskalniModul Then
            ' The fiscal print dialog is used only when the fiscal module is on and its type is
            ' EETSimple; every other case gets the plain dialog with the same arguments.
            Select Case tmp.FiskalType
                Case Core.NETCore.Hardware.FiscalRegister.FiskalType.EETSimple
                    Core.Printing.UI.PrintDialogFiscalPrint(2001, CStr(iIDProvozovna), "Eshop - přihlášení", Me, iIDKontakt, True)
                Case Else
                    Core.Printing.UI.PrintDialog(2001, CStr(iIDProvozovna), "Eshop - přihlášení", Me, iIDKontakt)
            End Select
        Else
            Core.Printing.UI.PrintDialog(2001, CStr(iIDProvozovna), "Eshop - přihlášení", Me, iIDKontakt)
        End If
    End Sub

    Private Sub SetingEshop_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub lstBranch_ItemActivated(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemActivatedEventArgs) Handles lstBranch.ItemActivated

    End Sub

    Private Sub btnGenerateLogin_Click(sender As System.Object, e As System.EventArgs) Handles btnGenerateLogin.Click
        ' The generated value, requested with 8, replaces the login name text.
        TxtEshop_Jmeno.Text = Core.Utils.UtilsString.GeneratePassword(8)
    End Sub

    Private Sub chkChildRegistration_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkChildRegistration.CheckedChanged

    End Sub
End Class
