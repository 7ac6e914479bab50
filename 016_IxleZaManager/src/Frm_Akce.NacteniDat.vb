' Loads one SKLAD_Kosik row, chosen by iID, into the form: it fills the quantities, the prices in
' the row's currency or the system currency, the discounts, the status option, the reservation
' time, and the product and supplier labels, and shows the purchase price according to the user's
' price view. It sets fields such as IDMenaPolozky, KurzPolozky, KurzSystemovy, iIDProdukt,
' Zpracovano, iDPHSazba and ZakladniCena for the rest of the partial class. It then calls
' VypocetMarze and VypocetDPH and loads the vehicle control. iIDPartner and iIDPrijemce are read
' but not set here, so they must already hold values.
Imports IxleZa.Sklad
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinGrid

Imports Infragistics.Win.UltraWinEditors
Imports IxleZa.Doprava
Imports IxleZa.Objednavky
Imports IxleZa.Vydej


Imports IxleZa.Vydej.Akce.Polozky

Partial Public Class Frm_Akce
    Inherits Ixleza.Controls.IForm

#Region "Atributy"
#Region "Položka"

    'Zakaznik

#Region "Dph"
#End Region
#Region "Měna záznamu"
#End Region
#Region "Ceník"

#End Region
#End Region
#Region "Uživatel"
#End Region
#Region "GUI"
#End Region
#End Region

#Region "Ovládací prvky"
#End Region

#Region "Načtení dat"
    ''' <summary>
    ''' Only the first row is read. If no row matches, the controls stay as they were, but the
    ''' Finally block still runs.
    ''' </summary>
    Private Sub Nacist()
        'Načtení jednotlivých položek
        Dim CMD As New SqlClient.SqlCommand
        ' Uses the application's shared connection. Core.NETCore.Database.Close in Finally
        ' releases the reader and the command whether or not reading succeeds.
        CMD.Connection = Core.NETCore.Database.Connection

        Dim DRD As SqlClient.SqlDataReader = Nothing

        Try
            CMD.CommandText = "SELECT * FROM SKLAD_Kosik with (nolock) where ID=@ID"
            CMD.Parameters.AddWithValue("@ID", iID)
            DRD = CMD.ExecuteReader

            If DRD.Read Then
                ' Only a Zauctovat value of 1 leaves the box unchecked. Any other value checks it,
                ' and so does a null, because Val of an empty string gives 0.
                ChkNeuctovat.Checked = IIf(Val(DRD("Zauctovat") & "") = 1, False, True)

                'Měna záznamu
                IDMenaPolozky = Val(DRD("ID_Mena") & "")
                ' Rates are looked up only for a foreign currency. For the system currency,
                ' KurzPolozky and KurzSystemovy keep their earlier values.
                If IDMenaPolozky <> Core.NETCore.WorldRegions.Currency.Currency.ID Then
                    KurzPolozky = Core.NETCore.Database.cSysnum(DRD("Kurz") & "")
                    KurzSystemovy = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.ERM_ManualOrFP, IDMenaPolozky, -1).exRate
                End If
                ' A zero rate becomes 1, so the divisions by KurzSystemovy below never divide by
                ' zero.
                If KurzPolozky = 0 Then KurzPolozky = 1
                If KurzSystemovy = 0 Then KurzSystemovy = 1
                Dim SkladInfo As Core.NETCore.Warehouse.SkladoveKarty.ZustatekSkladoveKarty = Core.NETCore.Warehouse.SkladoveKarty.Karta.MJZustatek(Val(DRD("ID_Produkt") & ""), Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)

                ' A saved row whose state is not 2 adds its requested quantity to the available
                ' stock. For example, 3 available and 2 requested shows 5.
                If Val(DRD("Saved") & "") = 1 And Val(DRD("ID_Stav") & "") <> 2 Then SkladInfo.MJDispozice += Core.NETCore.Database.cSysnum(DRD("Mnozstvi_Pozadavek") & "")
                ' Negative availability is shown as 0.
                nm_Skladem.Value = IIf(SkladInfo.MJDispozice > 0, SkladInfo.MJDispozice, 0)
                nmVydat.Value = Core.NETCore.Database.cSysnum(DRD("Mnozstvi_Pozadavek") & "")
                nm_Objednat.Value = Core.NETCore.Database.cSysnum(DRD("Mnozstvi_Objednavka") & "")
                ' The total requirement is the quantity to issue plus the quantity to order, e.g.
                ' 4 + 6 = 10. This total multiplies the counter unit price on both branches below.
                nmPozadavek.Value = nmVydat.Value + nm_Objednat.Value

                chkNeobjednavat.Checked = IIf(Val(DRD("Neobjednavat") & "") = 0, False, True)
                chkNerezervovat.Checked = IIf(Val(DRD("Nerezervovat") & "") = 0, False, True)

                ' A positive currency ID reads the foreign-currency columns and the row's currency
                ' code. Zero or a null uses the base columns and the system currency.
                If (IDMenaPolozky > 0) Then
                    nmeCenaMJ_Pult.Value = Core.NETCore.Database.cSysnum(DRD("Cena_MJ_Pult_Cizi") & "")
                    nmeCenaCelkem_Pult.Value = nmeCenaMJ_Pult.Value * nmPozadavek.Value

                    nmeSlevaProc.Value = Core.NETCore.Database.cSysnum(DRD("Rabat_Zakladni") & "")
                    nm_SlevaProcenta_Dalsi.Value = Core.NETCore.Database.cSysnum(DRD("Rabat_Dodatecny") & "")


                    nmeCenaPoSleve_ZaMJ.Value = Core.NETCore.Database.cSysnum(DRD("Cena_MJ_Cizi") & "")
                    nmeCenaPoSleve_Celkem.Value = Core.NETCore.Database.cSysnum(DRD("Cena_Celkem_Cizi") & "")

                    lblMena_1.Text = Core.NETCore.WorldRegions.Currency.Currency(DRD("ID_Mena")).Zkratka
                Else
                    nmeCenaMJ_Pult.Value = Core.NETCore.Database.cSysnum(DRD("Cena_MJ_Pult") & "")
                    nmeCenaCelkem_Pult.Value = nmeCenaMJ_Pult.Value * nmPozadavek.Value

                    nmeSlevaProc.Value = Core.NETCore.Database.cSysnum(DRD("Rabat_Zakladni") & "")
                    nm_SlevaProcenta_Dalsi.Value = Core.NETCore.Database.cSysnum(DRD("Rabat_Dodatecny") & "")

                    nmeCenaPoSleve_ZaMJ.Value = Core.NETCore.Database.cSysnum(DRD("Cena_MJ") & "")
                    nmeCenaPoSleve_Celkem.Value = Core.NETCore.Database.cSysnum(DRD("Cena_Celkem") & "")
                    lblMena_1.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
                End If

                ' Every currency label shows the same code as lblMena_1.
                lblMena_0.Text = lblMena_1.Text
                lblMena_2.Text = lblMena_1.Text
                lblMena_3.Text = lblMena_1.Text
                lblMena_4.Text = lblMena_1.Text
                lblMena_5.Text = lblMena_1.Text
                ' Each OzveSe code checks one option button. Any other code leaves the options
                ' unchanged.
                Select Case Val(DRD("OzveSe") & "")
                    Case 0
                        optZpracovat.Checked = True
                    Case 1
                        optOzveSe.Checked = True
                    Case 10
                        optNB_VysokaCenab.Checked = True
                    Case 11
                        optNB_NeniSklademb.Checked = True
                    Case 15
                        OptRezervace.Checked = True
                    Case 16
                        OptRezervaceUkoncena.Checked = True
                End Select

                ' With no stored reservation date, the default is the same time tomorrow with the
                ' minutes set to 0. For example, 14:37 now gives tomorrow, hour 14, minute 0.
                Dim dtRzr As DateTime = Now
                dtRzr = dtRzr.AddDays(1)
                If Not IsDBNull(DRD("Datum_Rezervace")) Then
                    dtRzr = DRD("Datum_Rezervace")
                    dtRezervace.Value = dtRzr
                    nmRezervaceHodiny.Value = dtRzr.Hour
                    nmRezervaceMinuty.Value = dtRzr.Minute
                Else
                    dtRezervace.Value = dtRzr
                    nmRezervaceHodiny.Value = dtRzr.Hour
                    nmRezervaceMinuty.Value = 0
                End If

                txtPoznamka.Text = Trim(DRD("Poznamka") & "")
                iIDProdukt = Val(DRD("ID_Produkt") & "")
                LblMJ_4.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Val(DRD("Mnozstvi_Pozadavek_MJID") & ""), Core.NETCore.Ciselniky.Ciselnik.enumCiselnikItems.ciMJ)

                ' Zpracovano is true only for state 2, the same state that skips the stock
                ' add-back above.
                If Val(DRD("ID_Stav") & "") = 2 Then
                    Zpracovano = True
                Else
                    Zpracovano = False
                End If

                Dim iIDProd As Integer = Val(DRD("ID_Produkt") & "")
                Dim iIDSkupina As Integer = Core.NETCore.Produkty.Produkt.IDSkupina(iIDProd)
                Dim iIDDodav As Integer = Core.NETCore.Produkty.Produkt.IDDodavatel(iIDProd)

                Dim REDILoginData As Core.NETCore.Partneri.Dodavatel.Dodavatel.EDILoginData = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIGetLoginData(iIDDodav, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

                ' The full EDI button shows only when the supplier's EDI login data for the
                ' current centre has FullEdi set.
                If REDILoginData.FullEdi Then
                    btnFullEdi.Visible = True
                Else
                    btnFullEdi.Visible = False
                End If

                lblDodavatel.Text = Core.NETCore.Partneri.Partner.ZkratkaDodavatele(iIDDodav) & " - " & Core.NETCore.Partneri.Partner.Nazev(iIDDodav)
                ' The VAT rate depends on both the product group and iIDPartner, which must be set
                ' before this call.
                iDPHSazba = Core.NETCore.Produkty.Skupina.DPHSazba(iIDSkupina, iIDPartner).Sazba
                lblPolozka.Text = Core.NETCore.Produkty.Skupina.KodSkupiny(iIDSkupina) & " | " & Core.NETCore.Produkty.Skupina.Znacka(iIDSkupina) & " (" & Core.NETCore.Produkty.Produkt.KodProduktu(iIDProd) & ")"
                lblNazev.Text = Core.NETCore.Produkty.Skupina.Nazev(iIDSkupina, False, True)
                lblMenaCenik.Text = Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.Partneri.Partner.IDCurrencyPriceList(iIDDodav)).Zkratka

                ' Purchase prices are divided by the system rate unless ExRateDivide is set, in
                ' which case they are multiplied. For example, 250 at rate 25 gives 10 when
                ' divided, or 6250 when multiplied.
                Dim Direct As Double = 0
                Dim Reference As Double = 0
                'Nákupní ceník
                If Not ExRateDivide Then
                    Reference = Core.NETCore.Ceny.Nakupni.Skupinove.ReferencePrice1(iIDSkupina) / KurzSystemovy
                    Direct = Core.NETCore.Ceny.Nakupni.Produktove.NakupniCena(iIDProd) / KurzSystemovy
                Else
                    Reference = Core.NETCore.Ceny.Nakupni.Skupinove.ReferencePrice1(iIDSkupina) * KurzSystemovy
                    Direct = Core.NETCore.Ceny.Nakupni.Produktove.NakupniCena(iIDProd) * KurzSystemovy
                End If
                ' The view type picks either the product's direct price or the group's reference
                ' price, optionally raised by PercentAdd. For example, Direct 10 with PercentAdd
                ' 20 gives 12. Any other type leaves nmNakupniCena unchanged.
                Select Case PriceViewConfig.ViewType
                    Case Core.NETCore.Users.User.RolePriceOption.Direct
                        nmNakupniCena.Value = Direct
                    Case Core.NETCore.Users.User.RolePriceOption.Reference
                        nmNakupniCena.Value = Reference
                    Case Core.NETCore.Users.User.RolePriceOption.DirectAddition
                        nmNakupniCena.Value = Direct * (1 + PriceViewConfig.PercentAdd / 100)
                    Case Core.NETCore.Users.User.RolePriceOption.ReferenceAdditon
                        nmNakupniCena.Value = Reference * (1 + PriceViewConfig.PercentAdd / 100)
                End Select
                ' The purchase price label shows the row's currency, while lblMenaCenik shows the
                ' currency of the supplier's price list.
                lblMena.Text = lblMena_1.Text

                'Ceník
                ZakladniCena = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Cena(Val(DRD("ID_Zakaznik") & ""), iIDPrijemce, iIDProd, False)
                ' ZakladniCena comes from the customer, the recipient and the product, and it
                ' supplies both minimum margins shown.
                lblMarzeMinimalni.Text = ZakladniCena.MinimalniMarzeProduktu
                lblMarzeReferencni.Text = ZakladniCena.MinimalniMarzeReferencni

                ' Margin and VAT are computed last, after the prices, iDPHSazba and ZakladniCena
                ' have all been set.
                VypocetMarze()
                VypocetDPH()
                CtlVozidlo1.Nacist(Val(DRD("ID_Vozidlo") & ""), iIDPartner, True)
            End If

        Catch ex As Exception
            ' Errors go to the handler and are not rethrown, so the form may be left partly
            ' filled.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(DRD, CMD)
            ' The buttons are refreshed after every load, including when no row is found or an
            ' error occurs.
            Set_Tlacitka()
        End Try


    End Sub

#End Region

End Class
