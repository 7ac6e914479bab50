' Event handlers for one received document's form, all keyed by the document id held in Me.iID.
' Buttons, explorer-bar items and lock controls either open modal dialogs or call document
' routines with that id. After a dialog or change that can alter stored data, the handler reloads
' the affected part of the form: the amounts, the item grid or the whole form. Access checks and
' lock states are tested before an edit is allowed.
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinTabControl
Imports Ixleza
Imports Ixleza.Controls
Imports Ixleza.Cis
Imports Ixleza.Data
Imports System.Windows.Forms
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Strings
Imports Ixleza.Win32.API
Imports Ixleza.Financovani
Imports Ixleza.Partneri
Imports Ixleza.Shipping
Imports Ixleza.Shipping.BE
Imports Ixleza.Cis.Libs
Imports IxleZa.Nastaveni
Imports IxleZa.Vydej
Imports Ixleza.Libs.Controls
Imports IxleZa.EDI

Imports Core.NETCore
Imports Core.NETCore.Doklady.Prijate
Imports Core.NETCore.Objednavky
Imports Core.NETCore.Pokladna
Imports Core.NETCore.Cis
Imports Core.NETCore.Financni
Imports Core.NETCore.LockBasic
Imports Core.NETCore.Partneri
Imports Core.NETCore.Users
Imports Core.NETCore.Doklady



Partial Public Class DodaciList
    Inherits Ixleza.Controls.IForm

    'Identifikace

    'Pothced



    Private Sub CtlLevelLock1_OnUnlock(ByVal Level As LevelLock.LevelLockLevels, ByRef Cancel As Boolean) Handles CtlLevelLock21.OnUnlock
        ' Unlocking goes ahead only if the current user holds access right 206. Otherwise Cancel
        ' is set, so the lock control stays locked.
        If Not AccessRightManager.OveritOpravneni(206) Then
            Cancel = True
        End If
    End Sub

    Private Sub btnPrintPrijemka_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrintPrijemka.Click

        ' The print preview opens only when at least one receipt is linked to this document. With
        ' none, a localized information message is shown instead.
        If Prijate.DodaciList.GetListPrijemky(Me.iID).Count > 0 Then
            Dim Rep As New Tisk_Prijemka(IxleZa.Prijem.Tisk_Prijemka.TypID.DodaciList, Me.iID)
            Rep.Nacist()
            Rep.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' explicitly.
            Rep.Dispose()
        Else
            MsgboxTranslated(Translator.LocalizedString(907), MsgBoxStyle.Information, Nothing, "")
        End If

    End Sub



    Private Sub btnPriceDetail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPriceDetail.Click

        ' The price dialog works on the received items of this document. Afterwards NacistCastky
        ' reloads the amounts, so any changes made in the dialog appear on this form.
        Dim frm As New IxleZa.Prijem.frmPriceInfo(iID, Doklady.Prijate.Enums.TypZobrazeniPolozek.Prijmuto)
        frm.ShowDialog()
        frm.Dispose()

        'Znovunačtení
        Me.NacistCastky()
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            ' Each item key picks an action. A key not matched by the cases below is used as a tab
            ' key of TbcMain, so such an item must share its key with a tab, or the Catch reports
            ' the failure.
            Select Case e.Item.Key
                Case "kontrola"
                    PCLDoklady.ShowComparator(AX_Zakaznik1.IDKontakt, iID, -1)

                Case "vydejka"
                    ' The "vydejka" and "faktura" cases differ only in the third argument, False
                    ' here and True in the next case. Both copy the received items into an
                    ' internal issue document.
                    Doklady.Prijate.Doklad.CopyToOutcomming(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iID, False, Doklady.Vydane.Enums.Druhy.VydejkaInterni, True, True, Doklady.Prijate.Enums.TypZobrazeniPolozek.Prijmuto)

                Case "faktura"
                    Doklady.Prijate.Doklad.CopyToOutcomming(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iID, True, Doklady.Vydane.Enums.Druhy.VydejkaInterni, True, True, Doklady.Prijate.Enums.TypZobrazeniPolozek.Prijmuto)

                Case "Prevod"
                    AX_Prijem_Polozky1.PrevodChybvDodavkach()

                Case "Overeni"
                    Dim frm As New IxleZa.Prijem.frmValidacePolozek(iID, Doklady.Prijate.Enums.TypZobrazeniPolozek.Prijmuto)
                    ' The item grid is reloaded only when validation returns OK. The reload reuses
                    ' the form's current rate, currencies, partner and VAT flags.
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        AX_Prijem_Polozky1.Nacist(iID, iKurz, iID_Mena, iID_Mena_Cizi, AX_Zakaznik1.IDKontakt, iJeZahranicni, iJeBezDPH, iJeDobropis, Doklady.Prijate.Enums.TypZobrazeniPolozek.Prijmuto, False, False)
                    End If

                Case "CRM"
                    Core.NETCore.Partneri.Partner.GetNew.ShowCRM(AX_Zakaznik1.IDKontakt, Me.iID)

                Case "Files"
                    Core.NETCore.DMS.UI.ShowFiles(Me.iID, Core.IO.Files.Enums.AttachDocType.FakturaPrijata)

                Case "pozice"
                    Dim frmReg As New IxleZa.Prijem.frmPrirazeniPozic(iID, Doklady.Prijate.Enums.TypZobrazeniPolozek.Prijmuto)
                    If frmReg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    End If


                Case Else
                    TbcMain.Tabs.Item(e.Item.Key.ToString()).Selected = True

            End Select

        Catch ex As Exception
            ' Any exception from the actions above is shown to the user with the method name and
            ' message, rather than being passed on.
            MsgboxTranslated("Chyba v: " & System.Reflection.MethodBase.GetCurrentMethod.ToString & vbCrLf & ex.Message.ToString, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub CtlLevelLock21_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles CtlLevelLock21.Load

    End Sub

    Private Sub btnZkopirovatInterniCislo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnZkopirovatInterniCislo.Click
        ' The internal number is copied into the document number only while that field is
        ' editable.
        If Me.TxtCisloDokladu.ReadOnly Then

        Else
            Me.TxtCisloDokladu.Text = Me.LblIntCislo.Text
        End If
    End Sub

    Private Sub IxlezaInfoPanel1_OnUnlockClick() Handles IxlezaInfoPanel1.OnUnlockClick
        ' Clicking unlock on the info panel re-enables the form's editing controls.
        Me.EnableControls()
    End Sub

    Private Sub DT_Dodano_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles DT_Dodano.AfterCloseUp
    End Sub

Private Sub btnZmenitStredisko_Click(sender As Object, e As EventArgs) Handles btnZmenitStredisko.Click

        ' Once the document has reached the PrijatoNaSklad lock level, its cost centre can no
        ' longer be changed.
        If LevelLock.LockState(Me.iID, LevelLock.LevelLockLevels.PrijatoNaSklad) Then
            MsgboxTranslated("Doklad je přijmut na sklad. Středisko nelze změnit.", MsgBoxStyle.Information, Nothing, "")
        Else
            Dim iID_Stredisko As Integer = Doklady.Prijate.Doklad.IDStredisko(Me.iID)
            ' The picker opens with the current centre preselected. A result above 0 is saved; 0
            ' or less leaves the stored centre unchanged.
            iID_Stredisko = Strediska.UI.GetList(iID_Stredisko)
            If iID_Stredisko > 0 Then
                Doklady.Prijate.Doklad.IDStredisko(Me.iID) = iID_Stredisko
                ' After the new centre is saved, the whole form is reloaded from the document.
                Me.Nacist()
            End If
        End If

    End Sub

End Class
