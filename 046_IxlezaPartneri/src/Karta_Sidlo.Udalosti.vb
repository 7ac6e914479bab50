' Event handlers for a partner headquarters card, keyed to the partner row Me.ID. Toolbar tools
' and buttons open related settings and overview forms for that partner, most of them first
' checking a numbered access right. Several toolbar tools also compare the partner's approval
' level with the current user's. The save handler writes the edited fields to SYSTEM_Kontakty in
' one UPDATE and then stores the remaining attributes through indexed Partner properties and the
' folder control. The validation handler reports the first failed rule and clears the ByRef Valid
' flag.
Imports Ixleza.Controls.UI

Imports Ixleza.Controls.Enums
Imports Core
Imports Core.Printing
Imports Core.NETCore.Banka
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Core.Ciselniky
Imports Core.NETCore.WorldRegions
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Users
Imports Core.NETCore.UserInterface
Imports Ixleza.Controls

Partial Public Class Karta_Sidlo
    Inherits NForm

    ''' <summary>
    ''' Dispatches on the tool key. Every tool that does something, except DodSlevy, runs two gates:
    ''' the numbered access right, then an approval check. The approval check blocks with message
    ''' 740 when the partner's Approving value is greater than the user's IDApproving. For example,
    ''' a partner at 3 and a user at 2 is blocked, while equal values pass.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Karta" 'Současné
            Case "Stat_Obrat" 'Obrat
                If Not AccessRightManager.OveritOpravneni(82) Then Exit Sub

                If NETCore.Partneri.Partner.Approving(Me.ID) > CurrentConnection.mdCurrent.User.IDApproving Then
                    MsgboxTranslated(Translator.LocalizedString(740), MsgBoxStyle.Information)
                    Exit Sub
                End If

                ' The turnover trend is skipped when ID is -1, so no query runs for a card without
                ' a real partner row.
                If Me.ID <> -1 Then
                    NETCore.Partneri.UI.ShowUI_TurnoverTrend(Me.ID)
                End If
            Case "DodSlevy" 'Dodavatelské slevy
                If Not AccessRightManager.OveritOpravneni(476) Then Exit Sub
                ' This is the only tool here without the approval comparison, so any user holding
                ' right 476 gets the discount overview.
                Dim frmDodSlevy As New frmPrehledSlev(Me.ID)
                frmDodSlevy.Show()
            Case "Zavazky" 'Závazky
                If Not AccessRightManager.OveritOpravneni(477) Then Exit Sub

                If NETCore.Partneri.Partner.Approving(Me.ID) > CurrentConnection.mdCurrent.User.IDApproving Then
                    MsgboxTranslated(Translator.LocalizedString(740), MsgBoxStyle.Information)
                    Exit Sub
                End If

                NETCore.Banka.BankovniDoklad.GetInterface.Show_ZavazkyPohledavky(Me.ID)
            Case "CenAkce_Odber"
                If Not AccessRightManager.OveritOpravneni(229) Then Exit Sub

                If NETCore.Partneri.Partner.Approving(Me.ID) > CurrentConnection.mdCurrent.User.IDApproving Then
                    MsgboxTranslated(Translator.LocalizedString(740), MsgBoxStyle.Information)
                    Exit Sub
                End If
                Dim frm As New FrmCenoveAkce_Odberatel(Me.ID)
                frm.ShowDialog()
            Case "CenAkce_Dodav"
                If Not AccessRightManager.OveritOpravneni(230) Then Exit Sub

                If NETCore.Partneri.Partner.Approving(Me.ID) > CurrentConnection.mdCurrent.User.IDApproving Then
                    MsgboxTranslated(Translator.LocalizedString(740), MsgBoxStyle.Information)
                    Exit Sub
                End If

                ' The Using block disposes the modal form once it closes.
                Using frmCenoveAkce_Dodavatel As New FrmCenoveAkce_Dodavatel(Me.ID)
                    frmCenoveAkce_Dodavatel.ShowDialog()
                End Using

            Case "SetDodavatel"

                If Not AccessRightManager.OveritOpravneni(78) Then Exit Sub


                If NETCore.Partneri.Partner.Approving(Me.ID) > CurrentConnection.mdCurrent.User.IDApproving Then
                    MsgboxTranslated(Translator.LocalizedString(740), MsgBoxStyle.Information)
                    Exit Sub
                End If

                Dim Frm As FrmNastaveniDodavatele = New FrmNastaveniDodavatele(Me.ID)
                ' This form is added to the main window through AddForm rather than shown as a
                ' dialog, so the tool click returns immediately.
                MainForm.GetNew.AddForm(Frm)
            Case "SetEshop"
                If Not AccessRightManager.OveritOpravneni(84) Then Exit Sub


                If NETCore.Partneri.Partner.Approving(Me.ID) > CurrentConnection.mdCurrent.User.IDApproving Then
                    MsgboxTranslated(Translator.LocalizedString(740), MsgBoxStyle.Information)
                    Exit Sub
                End If

                ' The partner ID is passed as both constructor arguments here, whereas the btnShop
                ' handler passes -1 as the second.
                Dim Frm As SetingEshop = New SetingEshop(Me.ID, Me.ID)
                Frm.ShowDialog()

            Case "SetOdberatel"
                If Not AccessRightManager.OveritOpravneni(7800) Then Exit Sub

                If NETCore.Partneri.Partner.Approving(Me.ID) > CurrentConnection.mdCurrent.User.IDApproving Then
                    MsgboxTranslated(Translator.LocalizedString(740), MsgBoxStyle.Information)
                    Exit Sub
                End If

                Dim Frm As Frm_Obchodni_Odberatel = New Frm_Obchodni_Odberatel(Me.ID)
                Frm.Show()
            Case "Minicross"
                If Not AccessRightManager.OveritOpravneni(78) Then Exit Sub


                If NETCore.Partneri.Partner.Approving(Me.ID) > CurrentConnection.mdCurrent.User.IDApproving Then
                    MsgboxTranslated(Translator.LocalizedString(740), MsgBoxStyle.Information)
                    Exit Sub
                End If
                ' This opens the same supplier settings form as SetDodavatel and uses the same
                ' right 78, but it opens the price-portal section.
                Dim Frm As FrmNastaveniDodavatele = New FrmNastaveniDodavatele(Me.ID, NETCore.Partneri.UI.SupllierSection.NastaveniProCenovePortaly)
                MainForm.GetNew.AddForm(Frm)
        End Select

    End Sub

    Private Sub btnSync_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSync.Click
        If Not AccessRightManager.OveritOpravneni(68) Then Exit Sub

        Dim frmKonfiguraceSynchronizace As New frmSyncConfig(Me.ID)
        ' The form is opened through ChildManager.
        Me.ChildManager.ShowForm(frmKonfiguraceSynchronizace)
    End Sub

    Private Sub btnVlastnil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVlastnil.Click
        If Not AccessRightManager.OveritOpravneni(140) Then Exit Sub

        Dim FrmInformace As New FrmInformace(Me.ID)

        Me.ChildManager.ShowForm(FrmInformace)
    End Sub

    Private Sub btnBonus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBonus.Click
        If Not AccessRightManager.OveritOpravneni(486) Then Exit Sub

        Dim Frm As New frmBonusInfo(ID)
        Me.ChildManager.ShowForm(Frm)
    End Sub

    Private Sub btnShop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInternetAccess.Click
        If Not AccessRightManager.OveritOpravneni(84) Then Exit Sub

        Dim FrmEshop As New SetingEshop(Me.ID, -1)
        Me.ChildManager.ShowForm(FrmEshop)
    End Sub

    Private Sub btnTiskEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTiskEmail.Click
        If Not AccessRightManager.OveritOpravneni(63) Then Exit Sub

        Dim FrmTiskEmail As New SetPrintAndEmailing(Me.ID)
        Me.ChildManager.ShowForm(FrmTiskEmail)
    End Sub

    Private Sub btnCeny_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCeny.Click

        If Not AccessRightManager.OveritOpravneni(466) Then Exit Sub

        Dim FrmSlevy As New frmSlevy(Me.ID)
        Me.ChildManager.ShowForm(FrmSlevy)
    End Sub

    Private Sub btnDoprava_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDoprava.Click
        If Not AccessRightManager.OveritOpravneni(7800) Then Exit Sub

        Dim FrmDoprava As New Frm_Obchodni_Odberatel(Me.ID)
        Me.ChildManager.ShowForm(FrmDoprava)
    End Sub

    Private Sub btnNastDodavatel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNastDodavatel.Click
        If Not AccessRightManager.OveritOpravneni(78) Then Exit Sub

        Dim FrmDodavatel As New FrmNastaveniDodavatele(Me.ID)
        ' The supplier settings are shown through Partner.ShowSetting_Supplier for this ID.
        NETCore.Partneri.Partner.GetNew.ShowSetting_Supplier(Me.ID)
    End Sub

    Private Sub btnKonkurence_Click(sender As System.Object, e As System.EventArgs) Handles btnKonkurence.Click
        Dim Frm As New frmConcurencyPriceList(Me.ID)
        ' Unlike most buttons, this one checks no access right and opens through FormManager with
        ' this form as owner.
        FormManager.Show(Frm, Me)
    End Sub

    Private Sub btnExportCen_Click(sender As System.Object, e As System.EventArgs) Handles btnExportCen.Click
        If Not AccessRightManager.OveritOpravneni(560) Then Exit Sub

        Dim frmExportCenik As New frmExportCenik(Me.ID)
        Me.ChildManager.ShowForm(frmExportCenik)
    End Sub

    ''' <summary>
    ''' This runs on every activation, not only the first, so focus returns to the same field
    ''' whenever the window is reactivated. New documents start on the name box, and existing ones
    ''' on the ZaraditJako box.
    ''' </summary>
    Private Sub Karta_Sidlo_Activated(sender As System.Object, e As System.EventArgs) Handles Me.Activated
        Select Case Me.OpenMode
            Case OpenModeList.NewDoc
                txtNazev.Focus()
            Case Else
                TxtZaraditJako.Focus()
        End Select
    End Sub

    Private Sub Karta_Sidlo_OnApproveClick() Handles Me.OnApproveClick
        If Not AccessRightManager.OveritOpravneni(83) Then Exit Sub

        Dim FrmApprove As New FrmProvereni(Me.ID)
        Me.ChildManager.ShowForm(FrmApprove)
    End Sub
    Private Sub Karta_Sidlo_OnArchivClick() Handles Me.OnArchivClick
        If Not AccessRightManager.OveritOpravneni(393) Then Exit Sub

        Dim FrmArchiv As New FrmArchivace(Me.ID)
        ' A dialog result of 0 (DialogResult.None) returns without reloading. Any other result
        ' reloads the card through Nacist, so archive changes become visible.
        If FrmArchiv.ShowDialog = 0 Then Exit Sub
        Me.Nacist()


    End Sub
    Private Sub Karta_Sidlo_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
        ' The save only ever UPDATEs an existing row by ID, so a new card already has a row.
        ' Cancelling the new card therefore has to remove that row.
        NETCore.Partneri.Partner.Delete(Me.ID, True) 'Smaze uplne tohoto partnera
    End Sub

    Private Sub Karta_Sidlo_OnPrintForm() Handles Me.OnPrintForm
        ' Print report 101 receives the partner ID both as a string key and as a number.
        Core.Printing.UI.PrintDialog(101, CStr(Me.ID), "Karta partnera - sídlo", Me, Me.ID)
    End Sub
    Private Sub Karta_Sidlo_OnSaveForm() Handles Me.OnSaveForm
        Dim oCmd As SqlClient.SqlCommand
        Dim PlatceDPH As Integer


        Try

            ' PlatceDPH stays at the Integer default of 0 if neither option is checked. If both
            ' were checked, the second line would win with 0.
            If OptPlatceDPH_Je.Checked Then PlatceDPH = 1
            If OptPlatceDPH_Neni.Checked Then PlatceDPH = 0


            ' This single UPDATE rewrites the whole row. Each text field is passed through
            ' CorrectSQLString with its column limit, such as 30 for ZaraditJako and 250 for
            ' NazevFirmy. Personal-name fields are blanked, TypKontaktu and Je_Provozovna are
            ' forced to 0, and ID_Centraly is set to the row's own ID. Stat comes from Val of
            ' TxtStat.Tag, so an empty tag gives 0. CheckState casts give 0 for unchecked, 1 for
            ' checked and 2 for indeterminate. JeDodavatel and JeDodavatel_Zbozi both take the
            ' same checkbox. If no currency is selected, SelectedItem.DataValue throws before
            ' execution and control jumps to the Catch.
            oCmd = New SqlClient.SqlCommand("UPDATE SYSTEM_Kontakty " & _
            "SET " & _
            "ZaraditJako='" & Database.CorrectSQLString(TxtZaraditJako.Text, 30) & "', " & _
            "NazevFirmy='" & Database.CorrectSQLString(txtNazev.Text, 250) & "', " & _
            "TitulPredJmenem='" & "" & "', " & _
            "KrestniJmeno='" & "" & "', " & _
            "Prijmeni='" & "" & "', " & _
            "TitulZaJmenem='" & "" & "', " & _
            "Pridomek='" & "" & "', " & _
            "Fyzicka_Pomlcka='', " & _
            "TypKontaktu=" & 0 & ", " & _
            "Ulice='" & Database.CorrectSQLString(TxtUlice.Text, 100) & "', " & _
            "Mesto='" & Database.CorrectSQLString(TxtMesto.Text, 80) & "', " & _
            "PSC='" & Database.CorrectSQLString(TxtPsc.Text, 15) & "', " & _
            "Kraj='" & Database.CorrectSQLString(TxtKraj.Text, 30) & "', " & _
            "Okres='" & Database.CorrectSQLString(txtOkres.Text, 30) & "', " & _
            "Stat=" & Val(TxtStat.Tag & "") & ", " &
            "SpisovaZnackaText='" & Database.CorrectSQLString(txtSpisovaZnacka.Text, 200) & "', " & _
            "ICO='" & Database.CorrectSQLString(TxtIco.Text, 20) & "', " & _
            "DIC='" & Database.CorrectSQLString(TxtDIC_1.Text, 20) & "', " & _
            "DIC_2='" & Database.CorrectSQLString(txtDic_2.Text, 15) & "', " & _
            "PlatceDPH=" & PlatceDPH & ", " & _
            "JeOdberatel=" & CType(ChkJeOdberatel.CheckState, Integer) & ", " & _
            "JeDodavatel=" & CType(ChkJeDodavatel.CheckState, Integer) & ", " & _
            "JeKonkurence=" & CInt(chkJeKonkurence.CheckState) & ", " & _
            "Orders_StoreBO=" & IIf(chkSaveBackORder.Checked, 1, 0) & ", " & _
            "JeDodavatel_Zbozi=" & ChkJeDodavatel.CheckState & ", " & _
            "JeDodavatel_IndivObjednavky=" & ChkIndivOrders.CheckState & ", " & _
            "JeDodavatel_Zkratka='" & Database.CorrectSQLString(TxtDodZkratka.Text, 10) & "', " &
            "Poznamka_1='" & Database.CorrectSQLString(TxtPoznamky1.Text, 500) & "', " &
            "Poznamka_2='" & Database.CorrectSQLString(TxtPoznamky2.Text, 500) & "', " &
            "Price_GlobalPricing=" & IIf(chkGlobalniCeny.Checked, 1, 0) & ", " &
            "Objednavky_Skupina='" & Database.CorrectSQLString(cboSkupinaObjednavek.Text, 10) & "', " & _
                        "ID_Centraly=" & Me.ID & ", " &
                         "ID_Mena=" & cboMena.SelectedItem.DataValue & ", " &
                        "Je_Provozovna=0 " & _
                    "WHERE ID = " & Me.ID, Database.Connection)
            ' The command is executed and closed before the Partner property writes below, which
            ' run as separate operations. If one of them throws, the row update stays saved.
            oCmd.ExecuteNonQuery()
            Database.Close(oCmd)

            'Externi ID
            NETCore.Partneri.Partner.ExtID(Me.ID) = txtExtID.Text
            ' The external ID text and its use flag are stored as two separate indexed properties
            ' for this partner.
            NETCore.Partneri.Partner.ExtIDUse(Me.ID) = Me.chkUseExtID.Checked

            'Predkontace
            NETCore.Partneri.Partner.PredkontaceByPartner(Me.ID) = txtPredkontace.Text
            ' The pre-posting text and its use flag are stored the same way as the external ID
            ' pair.
            NETCore.Partneri.Partner.PredkontaceUse(Me.ID) = Me.chkUsePredkontace.Checked

            NETCore.Partneri.Partner.Osloveni(Me.ID) = txtOsloveni.Text

            'Doplníme kontaktům Email a BCC
            NETCore.Partneri.Email.UpdatePartnerEmailContacts(Me.ID)

            ' The folder tree nodes are saved last, so an exception in any earlier step leaves
            ' them unsaved.
            Synaptic_Kontakty_Slozky1.SaveNodes()

        Catch ex As Exception
            ' Every exception from the save steps ends here. The handler does not rethrow, so the
            ' event returns normally after the error is reported.
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try


    End Sub


    ''' <summary>
    ''' The rules are checked in order: non-blank name, positive country ID, a VAT number for VAT
    ''' payers, and a duplicate ICO check. The first failure shows a message, sets Valid to False
    ''' and exits. On success Valid is left unchanged.
    ''' </summary>
    Private Sub Karta_Sidlo_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        Dim oCmd As SqlClient.SqlCommand
        Dim oReader As SqlClient.SqlDataReader

        If Trim(Me.txtNazev.Text) = "" Then

            MsgboxTranslated(Translator.LocalizedString(727), MsgBoxStyle.Information)
            Valid = False
            Exit Sub
        End If

        ' The country ID is kept in the Tag of TxtStat. A missing tag gives Val("") = 0, which is
        ' rejected the same as any value below 1.
        If Val(Me.TxtStat.Tag & "") < 1 Then
            MsgboxTranslated(Translator.LocalizedString(728), MsgBoxStyle.Information)
            Valid = False
            Exit Sub
        End If


        ' The VAT number is required only when the payer option is checked. Whitespace alone
        ' counts as empty.
        If Me.OptPlatceDPH_Je.Checked And Trim(Me.TxtDIC_1.Text) = "" Then
            MsgboxTranslated("Pokud je tento partner plátcem DPH je potřeba zadat DIČ.", MsgBoxStyle.Information)
            Valid = False
            Exit Sub
        End If
        'Kontrola ICO
        oCmd = New SqlClient.SqlCommand("SELECT * FROM	SYSTEM_Kontakty " & _
                                        "WHERE	ICO like @ICO AND " & _
                                        "        ID<>" & Me.ID, Database.Connection)
        ' The ICO text is bound as a parameter to a LIKE comparison, and the query excludes this
        ' partner's own ID. Because the text is not escaped, any % or _ it contains acts as a
        ' wildcard.
        oCmd.Parameters.AddWithValue("@ICO", Me.TxtIco.Text)
        oReader = oCmd.ExecuteReader

        ' A match alone does not reject the record. It must also be a Czech Republic partner with
        ' a non-blank ICO. For example, an empty ICO may match other partners with empty ICO, but
        ' the Trim check lets it pass. A duplicate ICO on a partner from another region also
        ' passes.
        If oReader.Read Then ' Neprazdne pole
            If WorldRegions.Region.Region(Val(Me.TxtStat.Tag & "")).IDRegion = WorldRegions.Region.Regions.ČESKÁREPUBLIKA _
            AndAlso Trim(TxtIco.Text) <> "" Then

                MsgboxTranslated(Translator.LocalizedString(730), MsgBoxStyle.Information)

                ' The command is closed before the early exit, because the normal-path Close below
                ' is never reached on this path.
                Database.Close(oCmd)
                Valid = False
                Exit Sub
            End If
        End If
        ' This closes the command when no duplicate is found or the duplicate is allowed.
        Database.Close(oCmd)
    End Sub

    Private Sub btnFakturace_Click(sender As System.Object, e As System.EventArgs) Handles btnFakturace.Click
        If Not AccessRightManager.OveritOpravneni(474) Then Exit Sub

        Dim frmFakturace As New frmSetFakturace(Me.ID)
        Me.ChildManager.ShowForm(frmFakturace)
    End Sub

    Private Sub btnObjednavky_Click(sender As System.Object, e As System.EventArgs) Handles btnObjednavky.Click
        If Not AccessRightManager.OveritOpravneni(7691) Then Exit Sub

        Dim frmObjednavky As New frmNastaveniObjednavek(Me.ID)
        ' The dialog is modal, and it is disposed explicitly once it closes.
        frmObjednavky.ShowDialog()
        frmObjednavky.Dispose()
    End Sub

    Private Sub btnPrevzitIco_Click(sender As System.Object, e As System.EventArgs) Handles btnPrevzitIco.Click
        ' The partner data is read from the stored record using the partner's current currency,
        ' not from the fields on this form.
        Dim Data As NETCore.Partneri.Partner.PartnerData = NETCore.Partneri.Partner.PartnerInfo(Me.ID, NETCore.Partneri.Partner.IDCurrency(Me.ID))

        ' The stored ICO is copied only into the external ID box. It reaches the database on the
        ' next save.
        Me.txtExtID.Text = Data.nums_ICO
    End Sub

    Private Sub btnMapa_Click(sender As System.Object, e As System.EventArgs) Handles btnMapa.Click
        ' The map is built from the address text currently on the form, including unsaved edits.
        ' It is shown modeless with this card as owner.
        Dim MapoveOkno As New frmGoogleMap(Me.TxtMesto.Text, Me.TxtStat.Text, Me.TxtUlice.Text, Me.TxtPsc.Text)
        MapoveOkno.Show(Me)
    End Sub


    Private Sub btnEDI_Click(sender As System.Object, e As System.EventArgs) Handles btnEDI.Click
        ' The EDI settings are opened without any access-right check.
        NETCore.Partneri.Partner.GetNew.ShowSetting_EDI(Me.ID)
    End Sub

    Private Sub btnSPZ_Click(sender As System.Object, e As System.EventArgs) Handles btnSPZEvidence.Click
        If Not AccessRightManager.OveritOpravneni(79) Then Exit Sub

        ' The vehicle list opens for this partner with False as its second argument, through
        ' FormManager.
        Dim Frm As New frmVozidla(Me.ID, False)
        FormManager.Show(Frm, Me)

    End Sub


    Private Sub Panel4_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub btnLicence_Click(sender As System.Object, e As System.EventArgs) Handles btnLicenceManager.Click
        If Not AccessRightManager.OveritOpravneni(239) Then Exit Sub

        Dim Frm As frmLicenceList = New frmLicenceList(Me.ID)
        ' Modal dialog, disposed explicitly after it closes, as with the orders settings.
        Frm.ShowDialog()
        Frm.Dispose()
    End Sub

    Private Sub btnSpecConfig_Click(sender As System.Object, e As System.EventArgs) Handles btnSpecConfig.Click
        ' This button is gated by access right 81001.
        If Not AccessRightManager.OveritOpravneni(81001) Then Exit Sub

        Dim Frm As frmSpecConfiguration = New frmSpecConfiguration(Me.ID)
        Frm.ShowDialog()
        Frm.Dispose()
    End Sub

    Private Sub btnHonoceni_Click(sender As System.Object, e As System.EventArgs) Handles btnHonoceni.Click
        ' The supplier info view opens for this partner with True as its flag and without an
        ' access check.
        BI.IUI.IFC.ShowUISupplierInfo(Me.ID, True)
    End Sub

    Private Sub btnExportXmlFeed_Click(sender As System.Object, e As System.EventArgs) Handles btnExportXmlFeed.Click

        ' The XML feed export uses the same access right 560 as the price-list export button.
        If Not AccessRightManager.OveritOpravneni(560) Then Exit Sub

        Dim Frm As New frmExportEshopCenik(Me.ID)
        FormManager.Show(Frm, Me)
    End Sub

    Private Sub btnCopyVS_Click(sender As System.Object, e As System.EventArgs) Handles btnCopyVS.Click
        ' Passing False to SetDataObject means the copied text is not kept on the clipboard after
        ' the application exits.
        Clipboard.SetDataObject(Me.lblVS.Text, False)
    End Sub


    Private Sub Karta_Sidlo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Karta_Sidlo_TsranslateStart() Handles Me.TranslateStart

    End Sub
    Private Sub TxtKraj_ValueChanged(sender As System.Object, e As System.EventArgs) Handles TxtKraj.ValueChanged

    End Sub

    Private Sub txtOkres_EditorButtonClick(sender As System.Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtOkres.EditorButtonClick
        If e.Button.Key = "Get" Then
            ' This runs only for the editor button keyed "Get". Code list 23301 is searched with
            ' the current district text. A returned cn_ID of -1 means nothing was chosen, and
            ' TxtKraj is then left unchanged. Otherwise TxtKraj gets the first value of the chosen
            ' entry, and the district text itself is not changed here.
            Dim KR As CoreOld.structure_CntrResponse = Ciselnik.GetCiselnik(23301, 1, Me, Me.txtOkres.Text)
            If KR.cn_ID <> -1 Then
                Me.TxtKraj.Text = KR.cn_Value_1
            End If

        End If
    End Sub

End Class
