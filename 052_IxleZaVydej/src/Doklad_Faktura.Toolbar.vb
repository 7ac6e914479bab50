' Handles the toolbar commands and assorted control events of a document form that belongs to a
' partial class. ToolClick dispatches on the tool key to close the form, reimport supplier
' details, cancel the document, or create a new document from it through Doklad.Copy using the
' current session and the form's ID. The other handlers keep the items control in step with
' currency changes from the VAT breakdown, relabel the deleted-items tab with its count, unlock
' the form for editing, open the Intrastat and change-log views, and enable branch selection only
' for Zasilkovna carriers.
Imports Ixleza.Custom
Imports Ixleza.Controls
Imports Ixleza.Messages
Imports Core.Controls.Control.Utils
Imports IxleZa.Pokladna
Imports Infragistics.Win.UltraWinToolbars
Imports IxleZa.Synaptic.Common
Imports Infragistics.Win.UltraWinGrid.ClipboardOperationHandler
Imports Infragistics.Win
Imports Ixleza.Controls.Utils
Imports Ixleza.WinformsTools
Imports Synaptic.Logging

Imports IxleZa.Synaptic.Common.Prefs

Imports IxleZa.Synaptic.Common.Enums
Imports IxleZa.Synaptic.Common.Dialogs.ContentHandlers
Imports IxleZa.Synaptic.Common.Dialogs
Imports IxleZa.Synaptic.ContentHandlers
Imports Core.NETCore.UserInterface
Imports Core.Login

Imports IxleZa.PredPricing
Imports Core.NETCore.ChangeLog
Imports Core.NETCore.ChangeLog.Enums

Imports Core.NETCore.Doklady
Imports Core.NETCore.Doklady.Vydane
Imports Core.NETCore.Doklady.Vydane.Enums
Imports Core.NETCore.Doklady.Commands
Imports Core.NETCore.Doklady.UniversalController

Imports Core.NETCore.Pokladna
Imports Core.NETCore.Dopravy
Imports Core.NETCore.Intrastat

Partial Public Class Doklad_Faktura
    Inherits Ixleza.Controls.IForm

#Region "promenne"
#End Region
#Region "Command & Toolbar"
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Keys are matched as exact strings, so a tool whose key is spelled differently falls
        ' through and nothing happens.
        Select Case e.Tool.Key
            Case "Close"
                BtnStorno_Click(sender, New EventArgs)
            Case "RefreshInfo"
                ' Reimports supplier details for this document, passing the foreign currency ID
                ' read from Castka(ID); the message box then reports completion.
                Doklad.ImportInfoDodavatel(CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID, Castka(ID).IDMenaCizi)

                MsgBox("Hotovo")
            Case "Stornovat"
                ' InitForm reloads the form only when Storno returns True; on False the form keeps
                ' its current state.
                If Doklad.GetNew.Storno(ID) Then
                    InitForm()

                End If

            Case "Dobropis"
                ' The three copy commands differ only in the target kind and the fourth and fifth
                ' flags: Dobropis uses Druhy.Dobropisni_Faktura with True, False; StornoDoklad
                ' keeps the current kind with True, True; CopyDoklad keeps it with False, False. A
                ' result above zero is taken as the new document's ID.
                Dim iNewID As Integer = Doklad.Copy(CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID, Druhy.Dobropisni_Faktura, True, False, True, True, True)
                If iNewID > 0 Then

                End If

            Case "StornoDoklad"
                Dim iNewID As Integer = Doklad.Copy(CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID, Druh(ID), True, True, True, True, True)
                If iNewID > 0 Then
                End If
            Case "CopyDoklad"
                Dim iNewID As Integer = Doklad.Copy(CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID, Druh(ID), False, False, True, True, True)
                If iNewID > 0 Then
                End If
        End Select
    End Sub
#End Region
#Region "DocumentGeneral"

    Private Sub Rozpis_DPH1_OnCurrencyChange(ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, Kurz As Double) Handles Rozpis_DPH1.OnCurrencyChange
        ' All three values are passed on so the items control uses the same currency pair and rate
        ' as the VAT breakdown.
        Synaptic_Vydej_Polozky1.IDMena = IDMena
        Synaptic_Vydej_Polozky1.IDMenaCizi = IDMenaCizi
        Synaptic_Vydej_Polozky1.Kurz = Kurz


    End Sub


    Private Sub Rozpis_DPH1_Load(sender As Object, e As EventArgs) Handles Rozpis_DPH1.Load

    End Sub

    Private Sub Synaptic_Vydej_Polozky1_event_OnEdit(ByVal ItemsCount As Integer)


    End Sub

    Private Sub CtlPolozkyDokladuSmazane1_event_OnCountChange(count As Integer) Handles CtlPolozkyDokladuSmazane1.event_OnCountChange
        Dim sText As String = "Odstraněné položky"
        ' Example: a count of 3 gives "Odstraněné položky (položky: 3)", while zero or a negative
        ' count gives "Odstraněné položky (žádné)".
        If count > 0 Then

            tbItems.Tabs("OP").Text = ""
            tbItems.Tabs("OP").Text = sText & " (" & "položky: " & count & ")"

        Else
            tbItems.Tabs("OP").Text = sText & " (žádné)"
        End If

    End Sub

    Private Sub InfoLabel1_InfoClick_1(ByVal Key As String)
        Select Case Key
            Case "Storno_Detail"
                ' Opens the storno detail for this document, with this form as the owner.
                Dim _form As New Doklad_Storno(ID, False)
                FormManager.Show(_form, Me)
        End Select
    End Sub

    Private Sub IxlezaInfoPanel1_OnUnlockClick() Handles IxlezaInfoPanel1.OnUnlockClick
        ' The panel closes and IsReadOnly is cleared before SetControls runs, so SetControls
        ' applies the unlocked state.
        IxlezaInfoPanel1.CloseInfoPanel()
        IsReadOnly = False
        SetControls()

    End Sub
#End Region

    Private Sub IxlezaInfoPanel1_Load(sender As Object, e As EventArgs) Handles IxlezaInfoPanel1.Load

    End Sub


    Private Sub btnIntrastat_Click(sender As Object, e As EventArgs) Handles btnIntrastat.Click
        NETCore.Intrastat.UI.UIShowInvoiceOptions(ID)
    End Sub

    Private Sub btnZmeny_Click(sender As Object, e As EventArgs) Handles btnZmeny.Click
        NETCore.ChangeLog.UI.ShowChangeLog(RecordTypes.DokladyVydane, ID, Me)
    End Sub

    Private Sub CboDoprava_ValueChanged(sender As Object, e As EventArgs) Handles CboDoprava.ValueChanged
        ' SelectedItem is checked first so CInt never runs without a selection; the selected
        ' DataValue is mapped to its transport service before the Zasilkovna test.
        If CboDoprava.SelectedItem IsNot Nothing AndAlso Doprava.IsZasilkovna(Doprava.DopravniSluzbakDoprave(CInt(CboDoprava.SelectedItem.DataValue))) Then

            ' Fills the branch combo, passing the stored sub-carrier ID, and enables it.
            Doprava.ListOfZasilkovnaBranches(cboDopravaPoddoprava, iIDDopravaPoddoprava)
            cboDopravaPoddoprava.Enabled = True
        Else
            ' For any other carrier, the stored ID is reset to -1 and the combo holds a single
            ' disabled "---" entry with value -1.
            iIDDopravaPoddoprava = -1
            cboDopravaPoddoprava.Items.Clear()
            cboDopravaPoddoprava.Items.Add(-1, "---")
            cboDopravaPoddoprava.SelectedIndex = 0
            cboDopravaPoddoprava.Enabled = False
        End If
    End Sub

    Private Sub chkBonusFaktura_CheckedChanged(sender As Object, e As EventArgs) Handles chkBonusFaktura.CheckedChanged
        ' Each toggle writes the flag straight to the document, and the items are then reloaded so
        ' they reflect it.
        Doklad.IsInvoiceBonus(ID) = chkBonusFaktura.Checked
        Synaptic_Vydej_Polozky1.Nacist()
    End Sub
End Class
