' Drives the dialog for one returned-goods item: option and checkbox handlers refresh the buttons,
' and closing either validates and saves or removes an unsaved new row. Two stock actions post the
' item to a warehouse. The return path creates an issue slip priced from the linked sales document
' line, or from a price dialog when none is linked. The buy-back path creates, stocks and locks a
' received invoice at the buy-back price. Both store the new document ID on the item and call
' LoadStockState, which locks editing once either ID exists. Handlers check iLoaded, so changes
' made while the form is loading do not call Set_Tlacitka.
Imports System.IO
Imports System.ComponentModel
Imports IxleZa.Windows
Imports IxleZa.Windows.Forms
Imports IxleZa.Windows.Ciselniky
Imports System.Math
Imports Core
Imports Core.CoreOld
Imports Core.CoreOld.enums
Imports System.Data.SqlTypes
Imports Core.dbUtils
Imports Core.CoreOld.structures
Imports Core.STextensions
Imports Ixleza.Controls.UI

Partial Public Class Add_Polozka
    Inherits Ixleza.Controls.IForm

    Private Sub opt_RES_Odkup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt_RES_Odkup.CheckedChanged
        ' Handlers that check iLoaded skip Set_Tlacitka while the form is being filled, so setting
        ' saved values during load does not trigger it.
        If iLoaded = False Then Exit Sub
        Set_Tlacitka()
    End Sub

    Private Sub Opt_Res_Zaslzpet_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_RES_Zaslzpet.CheckedChanged
        If iLoaded = False Then Exit Sub
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, which shows a message, sometimes
    ''' focuses the offending control, and returns False. A zero quantity is rejected, but a
    ''' negative one passes this check.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If Trim(Me.CboDuvodVraceni.Text) = "" Then MsgboxTranslated(Translator.LocalizedString(535), MsgBoxStyle.Information, Nothing, "") : Return False
        ' Both fault options unchecked means no fault decision was made. VB And evaluates both
        ' operands; this has no side effects here.
        If OptVina_Nase.Checked = False And OptVina_Zakaznik.Checked = False Then MsgboxTranslated(Translator.LocalizedString(536), MsgBoxStyle.Information, Nothing, "") : Me.OptVina_Nase.Focus() : Return False
        ' An item marked as assessed must have a verdict other than undecided.
        If ChkPosouzeno.Checked = True And Opt_Hod_Nerozhodnuto.Checked Then
            MsgboxTranslated(Translator.LocalizedString(537), MsgBoxStyle.Information, Nothing, "")
            ChkPosouzeno.Focus()
            Return False
        End If
        If ChkPosouzeno.Checked = True And Core.DateTime.mdDateTime.IsDateTime(DT_Posouzeni.Value) = False Then
            MsgboxTranslated(Translator.LocalizedString(538), MsgBoxStyle.Information, Nothing, "")
            DT_Posouzeni.Focus()
            Return False
        End If
        If Me.nm_Mnozstvi.Value = 0 Then
            MsgboxTranslated("Množství nesmí býr rovno 0.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Deletes the VRACENKY_Polozky row whose ID is iID. It is used when a new item is dismissed,
    ''' so that row does not remain. Errors go to the shared handler, and the command is closed in
    ''' Finally whether or not the delete succeeded.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Dim objCmd As New SqlClient.SqlCommand
        Try
            objCmd.CommandText = "DELETE VRACENKY_Polozky WHERE ID=@ID"
            objCmd.Parameters.AddWithValue("@ID", iID)
            objCmd.Connection = NETCore.Database.Connection
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            NETCore.Database.Close(objCmd)
        End Try
    End Sub

    ''' <summary>
    ''' Only sets the result and closes; validation and saving happen in the FormClosing handler.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' A close marked OK saves only when ValidateForm passes. Otherwise the close is cancelled and
    ''' DialogResult is reset to None, so the dialog stays open and is not reported as OK. Any other
    ''' close deletes the row, but only in add-new mode.
    ''' </summary>
    Private Sub Add_Polozka_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.FormClosing
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            If Me.ValidateForm = True Then
                Ulozit()
            Else
                e.Cancel = True
                Me.DialogResult = System.Windows.Forms.DialogResult.None
            End If
        Else
            If Me.AddNewMode = True Then
                Call DeleteOnCancelNew()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the code list editor on the current selection. A returned cn_ID of -1 means nothing
    ''' was picked, so the combo is left alone. Otherwise the list is refilled with the picked entry
    ''' selected and a blank first entry.
    ''' </summary>
    Private Sub BtnCisDuvodVraceni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCisDuvodVraceni.Click
        Dim oC As structure_CntrResponse
        oC = Core.Ciselniky.Ciselnik.GetCiselnik(510, Val(CboDuvodVraceni.SelectedItem.DataValue), Nothing, "")
        If oC.cn_ID = -1 Then Exit Sub
        NETCore.Ciselniky.Ciselnik.FillList(510, CboDuvodVraceni, 1, oC.cn_ID, True, " ", enums_CntrSortType.NotSet, enums_CntrSortOrder.Ascending)
    End Sub

    ''' <summary>
    ''' Same pattern as the return-reason button, working on the non-acceptance reason combo.
    ''' </summary>
    Private Sub BtnCisDuvodNeuznani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCisDuvodNeuznani.Click
        Dim oC As structure_CntrResponse
        oC = Core.Ciselniky.Ciselnik.GetCiselnik(38, Val(CboDuvodNeuznani.SelectedItem.DataValue), Nothing, "")
        If oC.cn_ID = -1 Then
            Exit Sub
        End If
        NETCore.Ciselniky.Ciselnik.FillList(38, CboDuvodNeuznani, 1, oC.cn_ID, True, " ", enums_CntrSortType.NotSet, enums_CntrSortOrder.Ascending)
    End Sub

    ''' <summary>
    ''' Same pattern, working on the goodwill reason combo with the same code list number as the
    ''' non-acceptance button.
    ''' </summary>
    Private Sub BtnCisDuvodKulance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCisDuvodKulance.Click
        Dim oC As structure_CntrResponse
        oC = Core.Ciselniky.Ciselnik.GetCiselnik(38, Val(CboDuvodKulanc.SelectedItem.DataValue), Nothing, "")
        If oC.cn_ID = -1 Then Exit Sub
        NETCore.Ciselniky.Ciselnik.FillList(38, Me.CboDuvodKulanc, 1, oC.cn_ID, True, " ", enums_CntrSortType.NotSet, enums_CntrSortOrder.Ascending)
    End Sub
    Private Sub RefreshInfo()
    End Sub

    Private Sub OptVina_Nase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptVina_Nase.CheckedChanged
        If iLoaded = False Then Exit Sub
        Set_Tlacitka()
    End Sub

    Private Sub OptVina_Zakaznik_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptVina_Zakaznik.CheckedChanged
        If iLoaded = False Then Exit Sub
        Set_Tlacitka()
    End Sub

    Private Sub Opt_Hod_Nerozhodnuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_Hod_Nerozhodnuto.CheckedChanged
        If iLoaded = False Then Exit Sub
        Set_Tlacitka()
    End Sub

    Private Sub Opt_RES_Storno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_RES_Storno.CheckedChanged
        If iLoaded = False Then Exit Sub
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Sets IsOnStock and the enabled state and labels of the controls from whether the item
    ''' already has an issue slip, a receipt, or both. Either one locks the product, document,
    ''' quantity and assessment controls. Errors are passed to the shared handler rather than
    ''' thrown.
    ''' </summary>
    Private Sub LoadStockState()
        Try
            Dim lIDVydejka As Integer = NETCore.ZpetneListy.Polozka.IDVydejka(Me.iID)
            Dim lIDPrijemka As Integer = NETCore.ZpetneListy.Polozka.IDPrijemka(Me.iID)

            If lIDVydejka > 0 Or lIDPrijemka > 0 Then
                IsOnStock = True
                ChkPosouzeno.Enabled = False
                CtlProductGroup1.isReadOnly = True
                AX_Doklad1.IsReadOnly = True
                nm_Mnozstvi.Enabled = False
                BtnVybrat.Enabled = False
                btnVratka.Enabled = False
                pnReseni.Enabled = False
                pnPosouzeni.Enabled = False

                'zápis vrácené položky  
                If lIDVydejka > 0 Then
                    btnVratka.LabelText = String.Concat("Přijmuto na sklad: ", NETCore.Warehouse.Sklady.Name(NETCore.Warehouse.Vydejka.IDSklad(lIDVydejka), True), " ", vbCrLf, "Výdejka: ", NETCore.Warehouse.Vydejka.Cislo(lIDVydejka), ", dne ", CStr(NETCore.Warehouse.Vydejka.Datum(lIDVydejka)))
                    btnVratka.ColorScheme = DescButtonHorizontal.ColorSchemes.lightGreen
                End If
                'zápis odkupovaného zboží
                If lIDPrijemka > 0 Then
                    ' The buy-back button is disabled only when a receipt exists. With only an
                    ' issue slip it keeps its previous state.
                    btnOdkup.Enabled = False
                    btnOdkup.LabelText = String.Concat("Přijmuto na sklad: ", NETCore.Warehouse.Sklady.Name(NETCore.Warehouse.Prijemka.IDSklad(lIDPrijemka), True), " ", vbCrLf, "Příjemka: ", NETCore.Warehouse.Prijemka.Cislo(lIDPrijemka), ", dne ", CStr(NETCore.Warehouse.Prijemka.Datum(lIDPrijemka)))
                    btnOdkup.ColorScheme = DescButtonHorizontal.ColorSchemes.lightGreen
                End If



                btnAutoSolution.Enabled = False
                DTDoruceno.Enabled = False
                btnDnes.Enabled = False
            Else
                ' Neither document exists, so editing is unlocked and both buttons show the
                ' not-yet-received state in light red.
                IsOnStock = False
                CtlProductGroup1.isReadOnly = False
                AX_Doklad1.IsReadOnly = False
                BtnVybrat.Enabled = True
                btnVratka.Enabled = True
                btnVratka.LabelText = "Zatím nepřijmuto na sklad"
                btnVratka.ColorScheme = DescButtonHorizontal.ColorSchemes.lightRed

                btnOdkup.Enabled = True
                btnOdkup.LabelText = "Zatím nepřijmuto na sklad"
                btnOdkup.ColorScheme = DescButtonHorizontal.ColorSchemes.lightRed

                btnAutoSolution.Enabled = True
                DTDoruceno.Enabled = True
                btnDnes.Enabled = True
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' In add-new mode the item must be saved first; declining aborts. Each guard exits with a
    ''' message. The warehouse check uses the returned-goods warehouse of the session's cost centre,
    ''' even though PrijmoutNaSkladVratka may post to the session warehouse instead.
    ''' </summary>
    Private Sub btnVratka_OnButtonclick() Handles btnVratka.OnButtonclick
        If Me.AddNewMode = True Then
            If MsgboxTranslated("Položka zatím není uložena. Přejete si položku uložit?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                Ulozit()
            Else
                Exit Sub
            End If
        End If

        If CtlProductGroup1.IDPodprodukt < 1 Then
            MsgboxTranslated("Není nastavena karta vrácené položky. Nejdříve vyhledejte položku k vrácení.", MsgBoxStyle.Information, Nothing, "")
            CtlProductGroup1.Focus()
            Exit Sub
        End If
        ' Refuses a second issue slip for the same item.
        If NETCore.ZpetneListy.Polozka.IDVydejka(Me.iID) > 0 Then
            MsgboxTranslated("Položka je již zapsána na skladu vráceného zboží. Položku nelze zapsat podruhé.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        Dim lIDSklad = NETCore.Strediska.Stredisko.IDSkladVraceneZbozi(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
        If lIDSklad < 1 Then
            MsgboxTranslated("Není nastaven sklad pro vrácené zboží. Nejdříve nastavte sklad pro vrácené zboží.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        PrijmoutNaSkladVratka()
    End Sub

    ''' <summary>
    ''' Same save prompt as the return button. Buy-back also needs a product group and a positive
    ''' buy-back price, and must not already have a receipt.
    ''' </summary>
    Private Sub btnOdkup_OnButtonclick() Handles btnOdkup.OnButtonclick
        If Me.AddNewMode = True Then
            If MsgboxTranslated("Položka zatím není uložena. Přejete si položku uložit?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                Ulozit()
            Else
                Exit Sub
            End If
        End If

        If CtlProductGroup1.IDSkupina < 1 Then
            MsgboxTranslated("Není nastavena karta vrácené položky. Nejdříve vyhledejte položku k vrácení.", MsgBoxStyle.Information, Nothing, "")
            CtlProductGroup1.Focus()
            Exit Sub
        End If
        If nmCenaOdkup.Value <= 0 Then
            MsgboxTranslated("Položka nemá nastavenu cenu pro odkup. Nejdříve je potřeba stanovit cenu odkupu.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        If NETCore.ZpetneListy.Polozka.IDPrijemka(Me.iID) > 0 Then
            MsgboxTranslated("Položka je již zapsána na skladu pro odkup zboží. Položku nelze zapsat podruhé.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        Dim lIDSklad = NETCore.Strediska.Stredisko.IDSkladOdkup(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
        If lIDSklad < 1 Then
            MsgboxTranslated("Není nastaven sklad pro odkup zboží. Nejdříve nastavte sklad pro odkup zboží.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        PrijmoutNaSkladOdkup()
    End Sub


    ''' <summary>
    ''' Saves first, so the item row holds current values before stock documents reference iID. Then
    ''' it creates one issue slip with one line for this item and links it back. If the price dialog
    ''' is cancelled, the method exits after the save with nothing posted.
    ''' </summary>
    Private Sub PrijmoutNaSkladVratka()
        Ulozit()
        Dim lIDSklad, lIDSkladovaKarta, lIDVydejka, lIDProdukt As Integer
        ' With return to supplier checked, the goods go to the cost centre's returned-goods
        ' warehouse; otherwise to the session's current warehouse.
        If chkVratitDodavateli.Checked = True Then
            lIDSklad = NETCore.Strediska.Stredisko.IDSkladVraceneZbozi(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
        Else
            lIDSklad = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad
        End If
        lIDProdukt = CtlProductGroup1.IDPodprodukt
        If lIDProdukt < 1 Then
            MsgboxTranslated("Není nastavena karta reklamované položky. Nejdříve vyhledejte reklamovanou položku.", MsgBoxStyle.Information, Nothing, "")
            CtlProductGroup1.Focus()
            Exit Sub
        End If
        lIDSkladovaKarta = NETCore.Warehouse.SkladoveKarty.Karta.GetID(lIDProdukt, lIDSklad, True)
        'seteni ceny
        Dim lIDMenaCizi As Integer = -1
        Dim lCasti As NETCore.Warehouse.Polozka.CastkyPolozky
        Dim lSleva As Double = 0
        Dim lSleva_PoZvyseni As Double = 0
        ' The discount starts from the linked sales line. A positive complicity percent raises it
        ' by the remaining share divided by that percent. Example: discount 10 and complicity 50
        ' give 10 + 90 / 50 = 11.8.
        lSleva = NETCore.Doklady.Vydane.Polozka.SlevaProcenta(Me.iIDPolozkaDoklad)
        If NETCore.ZpetneListy.Polozka.ComplicityPercent(Me.iID) > 0 Then
            Try
                lSleva_PoZvyseni = lSleva + (100 - lSleva) / NETCore.ZpetneListy.Polozka.ComplicityPercent(Me.iID)
            Catch ex As Exception
                lSleva_PoZvyseni = lSleva
            End Try
        Else
            lSleva_PoZvyseni = lSleva
        End If


        ' With a linked sales line, its amounts are reused. The discounted unit prices are
        ' recomputed only when both the price and the raised discount are positive. Example: price
        ' 200 with 11.8 gives 200 / 100 * 88.2 = 176.4.
        If Me.iIDPolozkaDoklad > 0 Then
            'cena se nastaví když je možné převzít cenu z výdejky nebo faktury vydané
            lCasti = NETCore.Warehouse.Polozka.Castka(Me.iIDPolozkaDoklad)
            If lCasti.Castka_ProdejMJ > 0 And lSleva_PoZvyseni > 0 Then
                Try
                    lCasti.Castka_ProdejMJ_PoSleve = lCasti.Castka_ProdejMJ / 100 * (100 - lSleva_PoZvyseni)
                Catch ex As Exception
                End Try
            End If
            If lCasti.Castka_ProdejMJCizi > 0 And lSleva_PoZvyseni > 0 Then
                Try
                    lCasti.Castka_ProdejMJ_PoSleveCizi = lCasti.Castka_ProdejMJCizi / 100 * (100 - lSleva_PoZvyseni)
                Catch ex As Exception
                End Try
            End If
            ' The currency comes from the sales document. If that returns -1, it falls back to the
            ' warehouse issue slip the line belongs to.
            lIDMenaCizi = NETCore.Doklady.Vydane.Doklad.IDMenaCizi(NETCore.Doklady.Vydane.Polozka.IDDoklad(Me.iIDPolozkaDoklad))
            If lIDMenaCizi = -1 Then lIDMenaCizi = NETCore.Warehouse.Vydejka.IDMenaCizi(NETCore.Warehouse.Polozka.IDSkladovyDoklad(Me.iIDPolozkaDoklad))
        Else
            ' Without a linked line, the user enters prices in Reklamace_CenaPrijmu. The stock
            ' price is prefilled with the level-one reference price when that is positive. The
            ' customer price is used unchanged for both the discounted and the foreign amounts, in
            ' the default currency.
            Dim c_RCPravidla As Double
            c_RCPravidla = NETCore.Ceny.Nakupni.Skupinove.GetRCPrice(lIDProdukt, lIDSklad, Core.[Shared].NETCore.Ceny.Enums.RefferencePriceLevel.Level1)
            lCasti = New NETCore.Warehouse.Polozka.CastkyPolozky()
            Dim frm As New Reklamace_CenaPrijmu
            If c_RCPravidla > 0 Then
                frm.nmCenaSkladova.Value = c_RCPravidla
            End If

            If frm.ShowDialog <> System.Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            lCasti.Castka_NakupMJ = frm.nmCenaSkladova.Value
            lCasti.Castka_ProdejMJ = frm.nmCenaZakaznika.Value
            lCasti.Castka_ProdejMJCizi = lCasti.Castka_ProdejMJ
            lCasti.Castka_ProdejMJ_PoSleve = frm.nmCenaZakaznika.Value
            lCasti.Castka_ProdejMJ_PoSleveCizi = lCasti.Castka_ProdejMJ_PoSleve
            lIDMenaCizi = NETCore.WorldRegions.Currency.Currency.ID
        End If
        ' The session is built for the chosen warehouse, so the slip and its line are created
        ' against it rather than the login warehouse.
        Dim lSession = New Core.CurrentConnection.CurrentSessionInfo(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, lIDSklad)
        lIDVydejka = NETCore.Warehouse.Vydejka.Create(lSession, Me.iIDKontakt, Me.iIDPrijemce, NETCore.Warehouse.Enums.DruhVydeje.ZapisReklamovaneVeci, lIDSklad, False, -1, New NETCore.Warehouse.Vydejka.CreateOptions())
        ' The line is written and the slip ID stored on the item only when the slip was created.
        ' LoadStockState then refreshes the locks either way.
        If lIDVydejka > 0 Then
            NETCore.Warehouse.Vydejka.CreateItem(lSession, lIDVydejka, CtlProductGroup1.IDPodprodukt, lIDSkladovaKarta, -1, nm_Mnozstvi.Value, "Zpětný list (automaticky)", lCasti.Castka_NakupMJ, lCasti.Castka_ProdejMJ_PoSleveCizi, lCasti.Castka_ProdejMJCizi, lIDMenaCizi, lSleva_PoZvyseni, False, -1, True, -1, -1, -1, -1, -1, True, -1, Me.iIDPolozkaDoklad, Me.iIDVratka, Me.iID, -1, -1)
            NETCore.ZpetneListy.Polozka.IDVydejka(Me.iID) = lIDVydejka
        End If
        LoadStockState()
    End Sub



    ''' <summary>
    ''' Saves, then records the buy-back as a received invoice in the cost centre's buy-back
    ''' warehouse. All prices come from nmCenaOdkup. The product is looked up from the selected
    ''' group and the contact.
    ''' </summary>
    Private Sub PrijmoutNaSkladOdkup()
        Ulozit()
        Dim lIDSklad, lIDSkladovaKarta, lIDprijemka, lIDProdukt, lIDPolozka As Integer
        lIDSklad = NETCore.Strediska.Stredisko.IDSkladOdkup(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
        lIDProdukt = NETCore.Produkty.Produkt.GetID(CtlProductGroup1.IDSkupina, Me.iIDKontakt, True)
        If lIDProdukt < 1 Then
            MsgboxTranslated("Není nastavena karta vrácené položky. Nejdříve vyhledejte vrácenou položku.", MsgBoxStyle.Information, Nothing, "")
            CtlProductGroup1.Focus()
            Exit Sub
        End If
        lIDSkladovaKarta = NETCore.Warehouse.SkladoveKarty.Karta.GetID(lIDProdukt, lIDSklad, True)
        'cena odkupu se řeší v samostatném poli v reklamacích
        Dim lCasti = New Core.NETCore.Warehouse.Polozka.CastkyPolozky()
        lCasti.Castka_NakupMJ = nmCenaOdkup.Value
        lCasti.Castka_ProdejMJ = nmCenaOdkup.Value
        lCasti.Castka_ProdejMJ_PoSleve = nmCenaOdkup.Value
        Dim lSession = New Core.CurrentConnection.CurrentSessionInfo(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, lIDSklad)

        ' The document number is ODKUP_ followed by day, month and two-digit year. The document,
        ' tax and accounting dates are all the current time, with an exchange rate of 1.
        lIDprijemka = NETCore.Doklady.Prijate.Doklad.Create(lSession, Core.NETCore.Doklady.Vydane.Enums.Druhy.Prijata_faktura, iIDKontakt, iIDKontakt, lSession.IDStredisko, "ODKUP_" & Format(Now, "dd_MM_yy"), Now, Now, Now, Now, False, False, False, Now.Year, Now.Month, NETCore.WorldRegions.Currency.Currency.ID, 1, 1)
        If lIDprijemka > 0 Then
            ' The line total is unit price times quantity. Example: 150 with quantity 2 gives 300.
            lIDPolozka = NETCore.Doklady.Prijate.Doklad.CreateItem(lSession, lIDprijemka, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.PolozkaSkladova, False, 1, nm_Mnozstvi.Value, CtlProductGroup1.IDSkupina, "", "", "", lCasti.Castka_ProdejMJ, CDbl(lCasti.Castka_ProdejMJ * nm_Mnozstvi.Value), 0, lCasti.Castka_ProdejMJ, lCasti.Castka_ProdejMJ * nm_Mnozstvi.Value, "", False)
            ' Stocking the invoice into the buy-back warehouse produces the receipt. Its ID is
            ' read through the new line and stored on the item, which is the value the buy-back
            ' guards and LoadStockState check.
            NETCore.Doklady.Prijate.Doklad.NaskladnitDoklad(lSession, lIDprijemka, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.PolozkaSkladova, lIDSklad, lSession.IDStredisko, True, NETCore.EDI.EDIAutomaterErrBehavior.None, False, False)
            NETCore.ZpetneListy.Polozka.IDPrijemka(Me.iID) = NETCore.Doklady.Prijate.Polozka.IDPrijemka(lIDPolozka)
        End If
        ' After stocking, the totals are recalculated, the content values are assigned back to
        ' themselves, and the document is fully locked.
        NETCore.Doklady.Prijate.Doklad.PrepocetCastek(lIDprijemka)
        NETCore.Doklady.UniversalController.Obsah(lIDprijemka, True) = NETCore.Doklady.UniversalController.Obsah(lIDprijemka, True)
        NETCore.Doklady.UniversalController.StavObsahu(lIDprijemka, True) = NETCore.Doklady.UniversalController.StavObsahu(lIDprijemka, True)
        NETCore.Doklady.Prijate.Doklad.FullDocumentLock(lIDprijemka)

        LoadStockState()

    End Sub

    ''' <summary>
    ''' After load, a positive new ID sets the buy-back price from the configured reference price
    ''' rule for the group and the session warehouse. The link to a sales line and its document is
    ''' then cleared, even when the ID is not positive. Set_Tlacitka runs even during load.
    ''' </summary>
    Private Sub CtlProductGroup1_onIDCahnge(ByVal NewID As Integer) Handles CtlProductGroup1.OnIDCahnge
        If iLoaded Then
            If NewID > 0 Then
                ' cena odkupu
                nmCenaOdkup.Value = NETCore.Ceny.Nakupni.Skupinove.GetRCPrice(CtlProductGroup1.IDSkupina, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, Core.Setting.SettingForReklamaceZpetneListy.RCPravidloProOdkup, True, Core.[Shared].NETCore.Ceny.Enums.RefferencePriceLevel.Level1)
            End If
            Me.iIDPolozkaDoklad = -1
            Me.AX_Doklad1.IDDoklad = -1
        End If
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Lets the user pick a sales line for the contact and the product group. A positive pick links
    ''' the line and its document and sets the product to the one on that line. Set_Tlacitka runs
    ''' whether or not anything was picked.
    ''' </summary>
    Private Sub BtnVybrat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnVybrat.Click
        Dim c_ID As Integer
        c_ID = NETCore.Doklady.Vydane.Doklad.GetNew.ShowUIGetSelltem(Me.iIDKontakt, CtlProductGroup1.IDSkupina, True)
        If c_ID > 0 Then
            Me.iIDPolozkaDoklad = c_ID
            Me.AX_Doklad1.IDDoklad = NETCore.Doklady.Vydane.Polozka.IDDoklad(c_ID)
            CtlProductGroup1.IDPodprodukt = NETCore.Doklady.Vydane.Polozka.IDProdukt(c_ID)
        End If
        Set_Tlacitka()

    End Sub

    ''' <summary>
    ''' Needs a product, and asks for confirmation if the item was already assessed. It then fills
    ''' the assessment from GetAutoSolution for the linked sales line.
    ''' </summary>
    Private Sub btnAutoSolution_Click(sender As Object, e As EventArgs) Handles btnAutoSolution.Click
        If CtlProductGroup1.IDPodprodukt < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není nastavena položka ka vrácení. Nejprve zadejte položku.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        If ChkPosouzeno.Checked = True Then
            If Ixleza.Controls.UI.MsgboxTranslated("Položka již byla posuzována. Přejete si pokračovat?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Nothing, "") <> MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If

        Dim OSR As NETCore.ZpetneListy.ZpetnyList.AutoSolutionResponse = NETCore.ZpetneListy.ZpetnyList.GetAutoSolution(Me.iIDPolozkaDoklad)

        'posouzení
        Me.ChkPosouzeno.Checked = True
        Me.DT_Posouzeni.Value = Now

        Select Case OSR.Fault
            ' Setting Checked raises the CheckedChanged handlers above, which call Set_Tlacitka
            ' because the form is loaded.
            Case NETCore.ZpetneListy.Enums.FaultDecision.ZaVina_Zakaznika
                Me.OptVina_Zakaznik.Checked = True
            Case NETCore.ZpetneListy.Enums.FaultDecision.ZaVina_Prodejce
                Me.OptVina_Nase.Checked = True
        End Select

        'hodnocení
        Select Case OSR.Assessment
            Case NETCore.ZpetneListy.Enums.Assessment.UznanaKulance
                Me.Opt_Hod_Uznananakulanc.Checked = True
            Case NETCore.ZpetneListy.Enums.Assessment.Uznana
                Me.Opt_Hod_Uznana.Checked = True
            Case NETCore.ZpetneListy.Enums.Assessment.Neuznana
                Me.Opt_Hod_Neuznana.Checked = True
        End Select

        'vyřešení
        Select Case OSR.Solution
            Case NETCore.ZpetneListy.Enums.Solution.Odkup
                Me.opt_RES_Odkup.Checked = True
            Case NETCore.ZpetneListy.Enums.Solution.Zaslani
                Me.Opt_RES_Zaslzpet.Checked = True
            Case NETCore.ZpetneListy.Enums.Solution.Storno
                Me.Opt_RES_Storno.Checked = True
            Case NETCore.ZpetneListy.Enums.Solution.Dobropis
                Me.opt_RES_Dobropis.Checked = True
        End Select
        'vratit dodavateli
        Me.chkVratitDodavateli.Checked = OSR.VratitDodavateli

        'důvody
        'důvody vrácení
        NETCore.Ciselniky.Ciselnik.FillList(510, CboDuvodVraceni, 1, OSR.IDDuvodVraceni, True, " ", enums_CntrSortType.NotSet, enums_CntrSortOrder.Ascending)

    End Sub

    ''' <summary>
    ''' Set_Tlacitka runs even before load. Only after load is the dispatch date stamped with the
    ''' current time when checked, and cleared when unchecked.
    ''' </summary>
    Private Sub chkDOD_OdeslaniSoupisu_CheckedChanged(sender As Object, e As EventArgs) Handles chkDOD_OdeslaniSoupisu.CheckedChanged
        Set_Tlacitka()
        If iLoaded = True And Me.chkDOD_OdeslaniSoupisu.Checked = True Then
            Me.dtDOD_OdeslaniSoupisu.Value = Now
        ElseIf iLoaded = True And Me.chkDOD_OdeslaniSoupisu.Checked = False Then
            Me.dtDOD_OdeslaniSoupisu.Value = Nothing
        End If
    End Sub

End Class
