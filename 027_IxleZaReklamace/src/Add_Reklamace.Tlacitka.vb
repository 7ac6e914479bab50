' Keeps the enabled, checked and displayed state of a complaint form's assessment, resolution and
' supplier controls consistent, refreshes code-list combos after they are edited, and opens the
' resolution dialogs. Set_Tlacitka is the central routine: each assessment or resolution option
' handler and the item picker call it, and it recomputes every affected control from the current
' check states plus the form's IsOnStock and iPrevedeno fields. Its blocks run in a fixed order,
' and later blocks override what earlier ones enabled. Setting Checked inside it raises
' CheckedChanged on the handled option buttons, which call it again in nested fashion. The dialogs
' and picker read or update the shared complaint, document, item and stock-card IDs held on the
' form.
Imports Infragistics.Win.UltraWinSchedule
Partial Public Class Add_Reklamace
    Inherits Ixleza.Controls.IForm

#Region " Definice proměných "


#End Region

#Region "Zobrazit copy zboží e-shop"
#End Region
#Region " Pomocné funkce "
    ''' <summary>
    ''' Order matters throughout: the first block opens or closes the assessment section as a whole,
    ''' and the blocks after it narrow which reason combos, resolution options and buttons stay
    ''' usable, based on whichever option is checked.
    ''' </summary>
    Private Sub Set_Tlacitka()

        ' Once the complaint is assessed, the product group and document are locked and a
        ' different sold item can no longer be picked.
        If ChkPosouzeno.Checked = True Then
            Opt_Hod_Neuznana.Enabled = True
            Opt_Hod_Uznana.Enabled = True
            Opt_Hod_Uznananakulanc.Enabled = True
            Opt_Hod_PockatNaDodavatele.Enabled = True
            CboDuvodKulanc.Enabled = True
            CboDuvodNeuznani.Enabled = True
            DT_Posouzeni.Enabled = True
            nm_Spoluucast.Enabled = True
            CtlProductGroup1.isReadOnly = True
            AX_Doklad1.IsReadOnly = True
            BtnVybrat.Enabled = False
        Else
            Opt_Hod_Neuznana.Enabled = False
            Opt_Hod_Uznana.Enabled = False
            Opt_Hod_Uznananakulanc.Enabled = False
            Opt_Hod_PockatNaDodavatele.Enabled = False
            CboDuvodKulanc.Enabled = False
            CboDuvodNeuznani.Enabled = False
            DT_Posouzeni.Enabled = False
            nm_Spoluucast.Enabled = False
            ' Only these three assessment options are cleared here; PockatNaDodavatele keeps its
            ' check, so its branch below can still run while the section is disabled.
            Opt_Hod_Neuznana.Checked = False
            Opt_Hod_Uznana.Checked = False
            Opt_Hod_Uznananakulanc.Checked = False
            ' Unlocking after un-assessing happens only when IsOnStock is False; otherwise these
            ' three controls keep whatever state they already had.
            If IsOnStock = False Then CtlProductGroup1.isReadOnly = False
            If IsOnStock = False Then AX_Doklad1.IsReadOnly = False
            If IsOnStock = False Then BtnVybrat.Enabled = True
        End If

        ' Only the first checked option in this order is applied; if none is checked, the BtnCis
        ' buttons keep their previous Enabled value, since the first block never touches them.
        ' Example: assessed with Uznananakulanc checked, the first block enables everything, then
        ' this one disables CboDuvodNeuznani and its button and leaves CboDuvodKulanc and
        ' nm_Spoluucast enabled.
        If Opt_Hod_Uznana.Checked = True Then
            CboDuvodKulanc.Enabled = False
            CboDuvodNeuznani.Enabled = False
            nm_Spoluucast.Enabled = False
            BtnCisDuvodKulance.Enabled = False
            BtnCisDuvodNeuznani.Enabled = False
        ElseIf Opt_Hod_Neuznana.Checked = True Then
            CboDuvodKulanc.Enabled = False
            CboDuvodNeuznani.Enabled = True
            nm_Spoluucast.Enabled = False
            BtnCisDuvodKulance.Enabled = False
            BtnCisDuvodNeuznani.Enabled = True
        ElseIf Opt_Hod_Uznananakulanc.Checked = True Then
            CboDuvodKulanc.Enabled = True
            CboDuvodNeuznani.Enabled = False
            nm_Spoluucast.Enabled = True
            BtnCisDuvodKulance.Enabled = True
            BtnCisDuvodNeuznani.Enabled = False
        ElseIf Opt_Hod_PockatNaDodavatele.Checked = True Then
            CboDuvodKulanc.Enabled = False
            CboDuvodNeuznani.Enabled = False
            nm_Spoluucast.Enabled = False
            BtnCisDuvodKulance.Enabled = False
            BtnCisDuvodNeuznani.Enabled = False
        End If

        ' A rejected complaint allows only the return resolution: the other resolution options are
        ' unchecked and disabled. Any other assessment state does the reverse and clears the
        ' return option.
        If Opt_Hod_Neuznana.Checked = True Then
            Opt_Res_Dobropis.Enabled = False
            Opt_Res_Oprava.Enabled = False
            Opt_Res_Vymena.Enabled = False
            Opt_Res_Dobropis.Checked = False
            Opt_Res_Oprava.Checked = False
            Opt_Res_Vymena.Checked = False
            ctlDobropisZakaznik.Enabled = False
            Btn_Res_Oprava.Enabled = False
            Btn_Res_Vymena.Enabled = False
            Btn_Res_Vymena_Prevod.Enabled = False
            Opt_Res_Zaslzpet.Enabled = True
            Btn_Res_Zaslzpet.Enabled = True
        Else
            Opt_Res_Dobropis.Enabled = True
            Opt_Res_Oprava.Enabled = True
            Opt_Res_Vymena.Enabled = True
            ctlDobropisZakaznik.Enabled = True
            Btn_Res_Oprava.Enabled = True
            Btn_Res_Vymena.Enabled = True
            Btn_Res_Vymena_Prevod.Enabled = True
            Opt_Res_Zaslzpet.Enabled = False
            Opt_Res_Zaslzpet.Checked = False
            Btn_Res_Zaslzpet.Enabled = False
        End If

        ' Runs after the assessment-based block, so it narrows that block's result to the single
        ' button matching the chosen resolution; if no resolution option is checked, the previous
        ' block's values remain. Storno and Neni leave every resolution button disabled.
        If Opt_Res_Dobropis.Checked = True Then
            ctlDobropisZakaznik.Enabled = True
            Btn_Res_Oprava.Enabled = False
            Btn_Res_Vymena.Enabled = False
            Btn_Res_Vymena_Prevod.Enabled = False
            Btn_Res_Zaslzpet.Enabled = False
        ElseIf Opt_Res_Oprava.Checked = True Then
            ctlDobropisZakaznik.Enabled = False
            Btn_Res_Oprava.Enabled = True
            Btn_Res_Vymena.Enabled = False
            Btn_Res_Vymena_Prevod.Enabled = False
            Btn_Res_Zaslzpet.Enabled = False
        ElseIf Opt_Res_Vymena.Checked = True Then
            ctlDobropisZakaznik.Enabled = False
            Btn_Res_Oprava.Enabled = False
            Btn_Res_Vymena.Enabled = True
            Btn_Res_Zaslzpet.Enabled = False
            ' The exchange-transfer button stays disabled while iPrevedeno is True and is
            ' available only otherwise.
            If iPrevedeno = True Then Btn_Res_Vymena_Prevod.Enabled = False Else Btn_Res_Vymena_Prevod.Enabled = True
        ElseIf Opt_Res_Zaslzpet.Checked = True Then
            ctlDobropisZakaznik.Enabled = False
            Btn_Res_Oprava.Enabled = False
            Btn_Res_Vymena.Enabled = False
            Btn_Res_Vymena_Prevod.Enabled = False
            Btn_Res_Zaslzpet.Enabled = True
        ElseIf Opt_Res_Storno.Checked = True Then
            ctlDobropisZakaznik.Enabled = False
            Btn_Res_Oprava.Enabled = False
            Btn_Res_Vymena.Enabled = False
            Btn_Res_Vymena_Prevod.Enabled = False
            Btn_Res_Zaslzpet.Enabled = False
        ElseIf Opt_Res_Neni.Checked = True Then
            ctlDobropisZakaznik.Enabled = False
            Btn_Res_Oprava.Enabled = False
            Btn_Res_Vymena.Enabled = False
            Btn_Res_Vymena_Prevod.Enabled = False
            Btn_Res_Zaslzpet.Enabled = False
        End If


        ' Each resolution date field is enabled and marked with the check image only while its
        ' matching checkbox is checked; unchecking removes the image.
        If chkVyresenoZakaznik.Checked = True Then
            dtVyresenoZakaznik.Appearance.Image = My.Resources.Security_Check
            dtVyresenoZakaznik.Enabled = True
        Else
            dtVyresenoZakaznik.Appearance.Image = Nothing
            dtVyresenoZakaznik.Enabled = False

        End If


        If chkVyresenoDodavatel.Checked = True Then
            dtVyresenoDodavatel.Appearance.Image = My.Resources.Security_Check
            dtVyresenoDodavatel.Enabled = True
        Else
            dtVyresenoDodavatel.Appearance.Image = Nothing
            dtVyresenoDodavatel.Enabled = False
        End If

        ' Supplier dispatch controls simply follow their checkboxes.
        cboDOD_IDOdeslaniZbozi.Enabled = chkDOD_OdeslaniZbozi.Checked
        cboDOD_IDOdeslaniSoupis.Enabled = chkDOD_OdeslaniSoupisu.Checked

        dtDOD_OdeslaniZbozi.Enabled = chkDOD_OdeslaniZbozi.Checked
        dtDOD_OdeslaniSoupisu.Enabled = chkDOD_OdeslaniSoupisu.Checked

        cboDOD_IDDuvodNeuznani.Enabled = optDOD_Neuznano.Checked

        dtDOD_Posouzeni.Enabled = chkDOD_Posouzeni.Checked
        optDOD_Neuznano.Enabled = chkDOD_Posouzeni.Checked
        optDOD_Uznano.Enabled = chkDOD_Posouzeni.Checked
        ' This is the final value for the supplier rejection-reason combo: it needs both the
        ' supplier assessment checkbox and the rejected option, so a rejection still selected
        ' after the assessment is unchecked leaves the combo disabled.
        cboDOD_IDDuvodNeuznani.Enabled = chkDOD_Posouzeni.Checked AndAlso optDOD_Neuznano.Checked

        dtDOD_Likvidace.Enabled = chkDOD_Likvidace.Checked

        ' The summary label shows the supplier assessment date formatted as dd.MM.yyyy with the
        ' verdict; if the assessment is checked but neither verdict is chosen, it reads the same
        ' as when not assessed.
        If chkDOD_Posouzeni.Checked = True Then
            If optDOD_Uznano.Checked Then
                lblPosouzeniDodavatele.Text = "Posouzeno " & Format(dtDOD_Posouzeni.Value, "dd.MM.yyyy") & ", posouzení: UZNÁNO"
            ElseIf optDOD_Neuznano.Checked Then
                lblPosouzeniDodavatele.Text = "Posouzeno " & Format(dtDOD_Posouzeni.Value, "dd.MM.yyyy") & ", posouzení: NEUZNÁNO"
            Else
                lblPosouzeniDodavatele.Text = "Zatím neposouzeno dodavatelem."
            End If
        Else
            lblPosouzeniDodavatele.Text = "Zatím neposouzeno dodavatelem."
        End If

    End Sub

    ''' <summary>
    ''' Shows who assessed the complaint and when, formatted with minutes, using the user name
    ''' looked up for IDOsoba.
    ''' </summary>
    Private Sub ShowPersonalInfo_Posouzeni(ByVal IDOsoba As Integer, ByVal Datum As Date)
        lblPosoudil.Text = Core.NETCore.Users.User.JmenoUzivatele(IDOsoba, "") & " (" & Format(Datum, "dd.MM.yyyy HH:mm") & ")"
    End Sub
#End Region
#Region "Kontrola POhledávky"
#End Region
#Region " Nastavení tlačítek "

    ''' <summary>
    ''' Set_Tlacitka runs first so the assessment controls are enabled before defaults are filled
    ''' in. Stamping the date and current user happens only when iLoaded is True and the box becomes
    ''' checked, so setting the box while iLoaded is False leaves existing values untouched.
    ''' </summary>
    Private Sub ChkPosouzeno_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkPosouzeno.CheckedChanged
        Set_Tlacitka()
        If iLoaded And ChkPosouzeno.Checked = True Then
            DT_Posouzeni.Value = Now
            ShowPersonalInfo_Posouzeni(Core.CurrentConnection.mdCurrent.User.ID, Now)
            ' If no assessment option is chosen yet, waiting for the supplier is selected; this is
            ' set after Set_Tlacitka has already run in this handler.
            If Opt_Hod_Neuznana.Checked = False And Opt_Hod_Uznana.Checked = False And Opt_Hod_Uznananakulanc.Checked = False And Opt_Hod_PockatNaDodavatele.Checked = False Then Opt_Hod_PockatNaDodavatele.Checked = True
        End If
    End Sub

    Private Sub Opt_Hod_Uznana_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_Hod_Uznana.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub Opt_Hod_Neuznana_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_Hod_Neuznana.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub Opt_Hod_Uznananakulanc_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_Hod_Uznananakulanc.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub Opt_Res_Dobropis_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_Res_Dobropis.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub Opt_Res_Oprava_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_Res_Oprava.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub Opt_Res_Vymena_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_Res_Vymena.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub Opt_Res_Zaslzpet_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_Res_Zaslzpet.CheckedChanged
        Set_Tlacitka()
    End Sub

#End Region
#Region " Nastavení číselníku "

    ''' <summary>
    ''' Passes the selected entry's ID, or -1 when none is selected, to the code-list editor for
    ''' list 25; the combo is refilled with the returned cn_ID only when the response is not -1.
    ''' </summary>
    Private Sub BtnCisPopisZavady_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCisPopisZavady.Click
        Dim iCntrID As Integer = -1

        If Not CboPopisZavady.SelectedItem.DataValue Is Nothing Then iCntrID = CInt(CboPopisZavady.SelectedItem.DataValue)

        Dim rd As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(25, iCntrID, Nothing, "")

        If Not rd.cn_ID = -1 Then Core.NETCore.Ciselniky.Ciselnik.FillList(25, CboPopisZavady, 1, rd.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
    End Sub

    ''' <summary>
    ''' Shared by three buttons. Only the customer reason's current ID is passed to the editor, but
    ''' both the customer and supplier reason combos are refilled from list 24 with the returned ID.
    ''' </summary>
    Private Sub BtnCisDuvodNeuznani_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCisDuvodNeuznani.Click, BtnCisDuvodNeuznaniDodavatel.Click, BtnCisPopisZavadyDodavatel.Click
        Dim iCntrID As Integer = -1

        If Not CboDuvodNeuznani.SelectedItem.DataValue Is Nothing Then iCntrID = CInt(CboDuvodNeuznani.SelectedItem.DataValue)

        Dim iCntrID_Dodavatele As Integer = -1

        If Not cboDOD_IDDuvodNeuznani.SelectedItem.DataValue Is Nothing Then iCntrID_Dodavatele = CInt(cboDOD_IDDuvodNeuznani.SelectedItem.DataValue)



        Dim rd As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(24, iCntrID, Nothing, "")

        If Not rd.cn_ID = -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(24, CboDuvodNeuznani, 1, rd.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
            Core.NETCore.Ciselniky.Ciselnik.FillList(24, cboDOD_IDDuvodNeuznani, 1, rd.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If

    End Sub

    ''' <summary>
    ''' Uses list 24, the same list number as the rejection-reason combos, with the same -1
    ''' convention for no selection or no result.
    ''' </summary>
    Private Sub BtnCisDuvodKulance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCisDuvodKulance.Click
        Dim iCntrID As Integer = -1

        If Not CboDuvodKulanc.SelectedItem.DataValue Is Nothing Then iCntrID = CInt(CboDuvodKulanc.SelectedItem.DataValue)

        Dim rd As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(24, iCntrID, Nothing, "")

        If Not rd.cn_ID = -1 Then Core.NETCore.Ciselniky.Ciselnik.FillList(24, CboDuvodKulanc, 1, rd.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
    End Sub

    ''' <summary>
    ''' Shared by both dispatch buttons; the dispatch-list selection is passed to the editor for
    ''' list 10, and both dispatch combos are refilled with the returned ID.
    ''' </summary>
    Private Sub btnDODZpusobOdeslani1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDODZpusobOdeslani1.Click, btnDODZpusobOdeslani2.Click
        Dim iCntrID As Integer = -1

        If Not cboDOD_IDOdeslaniSoupis.SelectedItem.DataValue Is Nothing Then iCntrID = CInt(cboDOD_IDOdeslaniSoupis.SelectedItem.DataValue)

        Dim iCntrID_zbozi As Integer = -1

        If Not cboDOD_IDOdeslaniZbozi.SelectedItem.DataValue Is Nothing Then iCntrID_zbozi = CInt(cboDOD_IDOdeslaniZbozi.SelectedItem.DataValue)


        Dim rd As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(10, iCntrID, Nothing, "")

        If Not rd.cn_ID = -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(10, cboDOD_IDOdeslaniSoupis, 1, rd.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
            Core.NETCore.Ciselniky.Ciselnik.FillList(10, cboDOD_IDOdeslaniZbozi, 1, rd.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If
    End Sub

#End Region
#Region " Ukládání "


    ''' <summary>
    ''' The complaint ID travels via Tag and the customer contact via i_ID_Kontakt, and both are set
    ''' before Nacist is called; the dialog result is not acted on, and Using disposes the form.
    ''' </summary>
    Private Sub Btn_Res_Dobropis_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Using frm As New Res_Dobropis
            frm.Tag = iIDReklamace
            frm.i_ID_Kontakt = AX_Zakaznik1.IDKontakt
            frm.Nacist()
            If frm.ShowDialog() = DialogResult.OK Then
            End If
        End Using
    End Sub


    ''' <summary>
    ''' The complaint ID goes through the constructor; the form is disposed when the dialog closes,
    ''' whatever the result.
    ''' </summary>
    Private Sub Btn_Res_Oprava_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Res_Oprava.Click
        Using frm As New Res_Oprava(iIDReklamace)
            If frm.ShowDialog() = DialogResult.OK Then
            End If
        End Using
    End Sub

    Private Sub Btn_Res_Vymena_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Res_Vymena.Click
        Using frm As New Res_Vymena(iIDReklamace)
            If frm.ShowDialog() = DialogResult.OK Then
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Opens the return dialog for the current complaint; like the other resolution dialogs, its
    ''' result leaves this form unchanged.
    ''' </summary>
    Private Sub Btn_Res_Zaslzpet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Res_Zaslzpet.Click
        Using frm As New Res_Vraceni(iIDReklamace)
            If frm.ShowDialog() = DialogResult.OK Then
            End If
        End Using
    End Sub

    Private Sub Btn_Res_Vymena_Prevod_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Res_Vymena_Prevod.Click


        ' Continues only if the user answers Yes to the localized confirmation text 518.
        If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(518), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

        If iIDSkladovaKarta > 0 Then
        End If
    End Sub

    Private Sub BtnVybrat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnVybrat.Click
        ' The picker is limited to the current customer contact and product group; a result of
        ' zero or below leaves all item fields untouched.
        Dim vybrano As Integer = Core.NETCore.Doklady.Vydane.Doklad.GetNew.ShowUIGetSelltem(AX_Zakaznik1.IDKontakt, CtlProductGroup1.IDSkupina, True)

        If vybrano > 0 Then
            iIDPolozka = vybrano
            ' A positive pick sets the item, its document, stock card and product together, so
            ' these fields always describe the same sold item.
            iIDDoklad = Core.NETCore.Doklady.Vydane.Polozka.IDDoklad(vybrano)
            AX_Doklad1.IDDoklad = iIDDoklad
            iIDSkladovaKarta = Core.NETCore.Doklady.Vydane.Polozka.IDSkladKarta(vybrano)
            CtlProductGroup1.IDPodprodukt = Core.NETCore.Doklady.Vydane.Polozka.IDProdukt(vybrano)
        End If

        ' Runs even when nothing was picked, so the form state is recomputed either way.
        Set_Tlacitka()
    End Sub

    Private Sub BtnTest_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Saves before updating the status, so UpdateStav receives the complaint ID as it stands
        ' after Ulozit.
        Ulozit()
        UpdateStav(iIDReklamace)
    End Sub

    Public Sub UpdateStav(ByVal ID As Integer)

    End Sub

    ''' <summary>
    ''' Within this class, this private IsDate shadows the Visual Basic runtime function of the same
    ''' name. It returns False whenever CDate throws, e.g. for the string "abc".
    ''' </summary>
    Private Function IsDate(ByVal rd As Object) As Boolean
        Try
            Dim x As Date = CDate(rd)
            Return True
        Catch
            Return False
        End Try
    End Function

#End Region

End Class
