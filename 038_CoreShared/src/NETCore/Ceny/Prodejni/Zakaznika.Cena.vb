' Computes customer selling prices for a list of product IDs, and stores per-supplier pricing
' options in the SYSTEM_Kontakty table. Cena loads the customer and recipient configuration once
' and fixes the exchange rates. It then builds one CatalogItemPrice per ID in a single result
' collection and passes that same collection through a fixed sequence of GetPriceList_* stages. A
' final loop settles each product's price from the customer's price mode, margin floors and caps,
' action and individual prices, and any parent-customer rules. DenniSleva_Eshop supplies a weekday
' discount from web settings, read once per Cena call when the caller asks for it. The shared
' properties each run one SELECT or UPDATE against SYSTEM_Kontakty keyed by the supplier ID,
' translating between stored 0/1 values and Boolean or enum values.
Imports System.Data.SqlClient
Imports Core.[Shared].WorldRegions

Namespace NETCore.Ceny.Prodejni
    Partial Public Class Zakaznika
#Region " Ceny "
        ''' <summary>
        ''' Returns one priced entry per item of ProductIDs for customer IDZakaznik and recipient
        ''' IDPrijemce. Each item must convert to Integer. UseEshopDiscount controls whether the
        ''' weekday discount and the product's eshop discount are added to the additional discount.
        ''' </summary>
        Public Shared Function Cena(IDZakaznik As Integer, IDPrijemce As Integer, ProductIDs As Collection, UseEshopDiscount As Boolean) As InterfaceDefinition.RALMETEC.CatalogItemPriceResult
            Dim iProduct As InterfaceDefinition.RALMETEC.CatalogItemPrice
            Dim ProductList As New Collection

            ' An empty input returns at once, before any settings or rates are loaded, and the
            ' result is built with 0 instead of the configured CurrencyDigits.
            If ProductIDs.Count = 0 Then
                Return New InterfaceDefinition.RALMETEC.CatalogItemPriceResult(0)
            End If

            'kofigurance z karty zakaznika
            Dim setting As New PartnerPriceConfiguration(IDZakaznik, IDPrijemce)

            ' Read once and copied unchanged onto every product as ExRateDivide.
            Dim divideNumber As Boolean = Core.[Shared].Setting.SettingForMenaKurz.RateDivide


            ' Both rates start as default instances, and at most one of them is replaced below. If
            ' the partner currency equals the default currency and no alternative currency is set,
            ' both keep their default values.
            Dim exRatePartnerToCzk As New Core.[Shared].WorldRegions.ExchangeRates.ExchnageRate()
            Dim exRateCzkToPartner As New Core.[Shared].WorldRegions.ExchangeRates.ExchnageRate()

            ' A partner currency different from the default takes precedence. The alternative
            ' currency is looked up only when the partner already pays in the default currency.
            If setting.IDCurrencyDefault <> setting.IDCurrencyPartner Then
                exRatePartnerToCzk = ExchangeRates.GetExchnageRate2(ExchangeRates.UsingTypes.SellPriceCalculation, setting.IDCurrencyPartner, setting.IDPartner)
            ElseIf setting.IDCurrencyAlternative > 0 Then
                ' The alternative-currency rate is requested with -1 as partner ID, unlike the
                ' partner rate above, which passes setting.IDPartner.
                exRateCzkToPartner = ExchangeRates.GetExchnageRate2(ExchangeRates.UsingTypes.SellPriceCalculation, setting.IDCurrencyAlternative, -1)
            End If


            ' Unlike the early return above, the filled result is created with the configured
            ' currency digit count.
            Dim results = New InterfaceDefinition.RALMETEC.CatalogItemPriceResult(Core.[Shared].Setting.SettingForMenaKurz.CurrencyDigits)

            For Each ID As Integer In ProductIDs
                iProduct = New InterfaceDefinition.RALMETEC.CatalogItemPrice(ID)

                iProduct.IDCurrencyDefault = setting.IDCurrencyDefault
                iProduct.IDCurrencyPayment = setting.IDCurrencyPartner

                ' Every product gets the partner rate, even when it stayed default-constructed
                ' because the currencies match. The price mode branch further down tests ExRate =
                ' 1 to choose between the domestic and foreign price fields.
                iProduct.ExRate = exRatePartnerToCzk.exRateSell

                iProduct.ExRateDivide = divideNumber

                ' At this point each entry carries only its ID, currencies and rate. The
                ' GetPriceList_* stages called next all receive this same collection in this
                ' order, and the final loop reads the fields on each CatalogItemPrice after all of
                ' them have run.
                results.Add(iProduct)
            Next


            'na zacatek pricelistu vlozim produkty o zadanym masterID
            GetMasterProductList(results, setting.IDCurrencyPartner)


            'zkuci jestli se produkt uz nachazi v PriceListu
            GetPriceList_Zarazeni(results)


            'pokud neni, nastavim zakladni hodnoty pro vypocet koncove ceny
            GetPriceList_EndPrice(results, setting.IDPriceArea, setting.IDCurrencyPrice, setting.IDCurrencyAlternative, exRateCzkToPartner)


            'zda ma priceList produkt, pokud ne, vytvori se
            GetPriceList_IndividualPrice(results, setting.IDPartner)

            'ziskam plovouci minimalni marzi
            GetPriceList_MinimalniMarze(results, setting.IDPriceLevel, setting.IDPriceArea)

            'ziskam z cenového pásma základní slevu
            GetPriceList_DiscountDefault(results, setting.IDPriceLevel, setting.IDPriceArea, setting.IDCurrencyPrice, setting.IDCurrencyAlternative, exRateCzkToPartner)

            ''ziskam dodatecnou slevu z karty firmy, nebo pobocky
            If Not setting.BranchCustomPrices Then
                ' BranchCustomPrices switches the additional-discount lookup, and the action-price
                ' lookup below, from the partner ID to the branch ID. All other stages always use
                ' the partner-level settings.
                GetPriceList_DiscountAdditional(results, setting.IDPartner, setting.IDPriceLevel)
            Else
                GetPriceList_DiscountAdditional(results, setting.IDPartnerBranch, setting.IDPriceLevel)
            End If

            'dedenní sleva eshop je zvlást

            'ziskam podrizene slevy
            If setting.IDPartnerParent <> -1 Then
                ' Subordinate discounts are loaded only when the customer has a parent. They are
                ' requested for IDPartnerSubordinate with 0 as the last argument.
                GetPriceList_DiscountAdditional2(results, setting.IDPartnerSubordinate, 0)
            End If

            'ziskam akcni ceny
            If Not setting.BranchCustomPrices Then
                GetPriceList_ActionPrice(results, setting.IDPartner, setting.IDCurrencyPartner)
            Else
                GetPriceList_ActionPrice(results, setting.IDPartnerBranch, setting.IDCurrencyPartner)
            End If

            'ziskam standartni prirazky pro sekce z priceListu
            GetPriceList_PriplatkySeznam(results, setting.IDPriceLevel, setting.IDPriceArea, exRatePartnerToCzk.exRateSell, setting.IDPartnerCountry)


            ' The weekday discount is read once per call, so every product in one call shares the
            ' same value, taken at the moment of this line.
            Dim DenniSleva_EshopValue As Double = 0
            If UseEshopDiscount Then
                DenniSleva_EshopValue = DenniSleva_Eshop()
            End If

            Dim marza As Double
            ' Walks the results by index from 1 to Count, and each product is settled
            ' independently of the others.
            For i As Integer = 1 To results.Count
                iProduct = results.Item(i)


                ' marza is the base cost that all margin rules below measure against. It is reset
                ' per product so a value from the previous item never leaks.
                marza = 0
                ' Any RCLevel not listed leaves marza at 0. Every margin floor, cap and ratio
                ' check below requires marza > 0, so such products skip all of them.
                Select Case setting.RCLevel
                    Case NETCore.Ceny.Enums.RefferencePriceLevel.SystemDefault
                        ' Under global pricing, the first reference price replaces the purchase
                        ' price only when UseRC is set and that reference price is positive.
                        If iProduct.GlobalniCenovaPolitika Then
                            If iProduct.UseRC Then
                                If iProduct.RefferencePrice1 > 0 Then
                                    marza = iProduct.RefferencePrice1
                                Else
                                    marza = iProduct.CenaNakupni_Produktu
                                End If
                            Else
                                marza = iProduct.CenaNakupni_Produktu
                            End If
                        Else
                            'uz se pouzije' CenaNakupni_Produktu
                            marza = iProduct.CenaNakupni_Produktu
                            ' Without global pricing the purchase price is used, and it falls back
                            ' to the first reference price only when the purchase price is exactly
                            ' 0. For example, a purchase price of 0 and a reference price of 50
                            ' give marza 50.
                            If marza = 0 And iProduct.RefferencePrice1 > 0 Then
                                marza = iProduct.RefferencePrice1
                            End If
                        End If
                    Case NETCore.Ceny.Enums.RefferencePriceLevel.BaseLevel
                        marza = iProduct.RefferencePrice1
                    Case NETCore.Ceny.Enums.RefferencePriceLevel.Price2
                        marza = iProduct.RefferencePrice2
                End Select

                ' Keeps the chosen base on the product so the margin percentages stored later can
                ' be traced back to it.
                iProduct.CenaNakupni = marza


                ' Products of this card type skip the customer's price mode entirely. The special,
                ' quantity and additional discounts are zeroed before the price is taken from
                ' RabatCelkem.
                If iProduct.TypSkupiny = InterfaceDefinition.Produkty.Enums.TypKarty.Produkt_Zbozi_Netiskne Then
                    iProduct.RabatDodatecny = IIf(UseEshopDiscount = False, iProduct.RabatDodatecny, iProduct.RabatDodatecny + DenniSleva_EshopValue + iProduct.RabatEshop)

                    iProduct.RabatDodatecny = 0
                    iProduct.RabatMnozstevni = 0
                    iProduct.RabatSpecialni = 0


                    ' Price is the list price less RabatCelkem percent. For example, CenaPultova
                    ' 200 with RabatCelkem 10 gives 200 - 2 * 10 = 180.
                    iProduct.CenaProdejni = iProduct.CenaPultova - ((iProduct.CenaPultova / 100) * iProduct.RabatCelkem)

                    'provizni dodavatel
                ElseIf setting.PriceType = Core.[Shared].Partneri.Partner.CenovyRezimZakaznika.Rabat_z_MOC Then
                    'ceny
                    If iProduct.TypSlevy = InterfaceDefinition.Enums.TypSlevy._PomerMOCMarze And marza > 0 And iProduct.CenaPultova > marza And setting.IDPriceLevel > 0 Then
                        ' Applies only with a positive base below the list price and a price level
                        ' set. Here the discounts are treated as the share of the margin charged
                        ' to the customer, not as a cut from the list price. With marza 100 and
                        ' CenaPultova 150, the total margin is (100 / 100) * 50 = 50 percent.
                        Dim CelkovaMarze As Double = (100 / marza) * (iProduct.CenaPultova - marza)
                        Dim PodilMarze As Double = iProduct.RabatZakladni + iProduct.RabatDodatecny + iProduct.RabatMnozstevni + iProduct.RabatSpecialni

                        ' Continuing the example, discounts summing to 40 give 100 + (50 / 100) *
                        ' 40 = 120.
                        iProduct.CenaProdejni = marza + (((iProduct.CenaPultova - marza) / 100) * PodilMarze)

                        ' Re-expresses the whole reduction as one percentage of the list price:
                        ' (100 / 150) * 30 = 20. The other discount fields are then zeroed so only
                        ' this one carries it.
                        iProduct.RabatSpecialni = (100 / iProduct.CenaPultova) * (iProduct.CenaPultova - iProduct.CenaProdejni)

                        iProduct.RabatZakladni = 0
                        iProduct.RabatDodatecny = 0
                        iProduct.RabatMnozstevni = 0

                        iProduct.PodilMarze = PodilMarze
                        iProduct.CelkovaMarzeProcenta = CelkovaMarze
                        iProduct.CelkovaMarzeCastka = iProduct.CenaPultova - marza
                    ElseIf iProduct.ExRate = 1 Then
                        iProduct.RabatDodatecny = IIf(UseEshopDiscount = False, iProduct.RabatDodatecny, iProduct.RabatDodatecny + DenniSleva_EshopValue + iProduct.RabatEshop)

                        ' The price is recomputed from RabatCelkem only if one of these holds:
                        ' there is an additional discount, the current price is still the list
                        ' price or zero, or an end-price charge exists. Otherwise a price already
                        ' set by the earlier stages is kept.
                        If iProduct.RabatDodatecny > 0 Or iProduct.CenaProdejni = iProduct.CenaPultova Or iProduct.CenaProdejni = 0 Or iProduct.EndPriceCharge <> 0 Then
                            iProduct.CenaProdejni = iProduct.CenaPultova - ((iProduct.CenaPultova / 100) * iProduct.RabatCelkem)
                        End If
                    Else
                        iProduct.RabatDodatecny = IIf(UseEshopDiscount = False, iProduct.RabatDodatecny, iProduct.RabatDodatecny + DenniSleva_EshopValue + iProduct.RabatEshop)

                        ' Mirrors the domestic rule on the foreign-currency fields. CenaProdejni
                        ' itself is left untouched here.
                        If iProduct.RabatDodatecny > 0 Or iProduct.CenaProdejniCizi = iProduct.CenaPultovaCizi Or iProduct.CenaProdejniCizi = 0 Or iProduct.EndPriceCharge <> 0 Then
                            iProduct.CenaProdejniCizi = iProduct.CenaPultovaCizi - ((iProduct.CenaPultovaCizi / 100) * iProduct.RabatCelkem)
                        End If
                    End If

                    'minimalní marze zakaznika
                    '----------------------------------------------------------------------------------------------------
                    'provedu kontrolu, jestli obsahuji CenaPultova nebo CenaProdejniCizi (PP=CizíMena) hodnotu, která je nastavena v ceníku
                    'pokud ano, zrusim CenaProdejni a vse vynuluji
                    'pokud je CenaPultova nebo CenaProdejniCizi (PP=CizíMena) (bez marze) vetsi než CenaProdejni + marze pak se spocte nova hodnota
                    'tento krok je nutný, protože pokud zachrani kalkulace cenu pridáním procenta k nákupní, spatne se spocita procento marze, ktere se pak pricita k nabidkove cene
                    If (iProduct.CenaPultova < marza Or iProduct.CenaPultovaCizi < iProduct.CenaProdejniCizi) And iProduct.RabatCelkem >= 0 Then
                        ' Only the first floor that is set is used, in the order customer, price
                        ' level, product. The new price is marza plus that percentage, and the
                        ' list price is raised to match it. For example, marza 100 with a floor of
                        ' 15 gives 115 for both prices.
                        If marza > 0 And iProduct.MinimalniMarzeZakaznikNastaveno Then
                            iProduct.CenaProdejni = marza + ((marza / 100) * iProduct.MinimalniMarzeZakaznik)
                            iProduct.CenaPultova = iProduct.CenaProdejni

                            ' CenaPultova was just made equal to CenaProdejni, so this evaluates
                            ' to 0.
                            iProduct.RabatSpecialni = (100 / iProduct.CenaPultova) * (iProduct.CenaPultova - iProduct.CenaProdejni)

                            iProduct.RabatZakladni = 0
                            iProduct.RabatDodatecny = 0
                            iProduct.RabatMnozstevni = 0

                            iProduct.MinimalniMarzeZakaznikPouzito = True
                        ElseIf marza > 0 And iProduct.MinimalniMarzeHladinaNastaveno Then
                            iProduct.CenaProdejni = marza + ((marza / 100) * iProduct.MinimalniMarzeHladina)
                            iProduct.CenaPultova = iProduct.CenaProdejni

                            iProduct.RabatSpecialni = (100 / iProduct.CenaPultova) * (iProduct.CenaPultova - iProduct.CenaProdejni)

                            iProduct.RabatZakladni = 0
                            iProduct.RabatDodatecny = 0
                            iProduct.RabatMnozstevni = 0

                            iProduct.MinimalniMarzeHladinaPouzito = True
                        ElseIf marza > 0 And iProduct.MinimalniMarzeNastaveno Then
                            iProduct.CenaProdejni = marza + ((marza / 100) * iProduct.MinimalniMarze)
                            iProduct.CenaPultova = iProduct.CenaProdejni

                            iProduct.RabatClear()

                            iProduct.RabatSpecialni = (100 / iProduct.CenaPultova) * (iProduct.CenaPultova - iProduct.CenaProdejni)

                            iProduct.MinimalniMarzePouzito = True
                        End If
                    End If

                    Dim CenaPultovaPP As Double = iProduct.CenaPultova

                    Dim MinMarzeZakaznik As Boolean = iProduct.MinimalniMarzeZakaznikNastaveno
                    Dim MinMarzeHladina As Boolean = iProduct.MinimalniMarzeHladinaNastaveno
                    Dim MinMarzeProdukt As Boolean = iProduct.MinimalniMarzeNastaveno

                    'nekdy se nepodari vypocitat akceptovatelnou hodnotu s prvni ocistenou minMarzi zakaznika do cenikove ceny (napr. 75%), proto se posune na 3x (30%+marzeRefCeny)
                    If marza > 0 And iProduct.CenaPultova > 0 And iProduct.MinimalniMarzeZakaznikNastaveno Then
                        'Kontrola minimalni marze
                        If ((100 / marza) * iProduct.CenaProdejni) - 100 < iProduct.MinimalniMarzeZakaznik Then
                            'Pokud marze klesne pod nastavenou spodni mez marze, tak se ji zase prepocte slevou (podle minimální marže (naposledy nastavená mez)
                            iProduct.CenaProdejni = marza + ((marza / 100) * iProduct.MinimalniMarzeZakaznik)

                            ' This check runs whether or not the reset above fired. The markup is
                            ' ((100 / marza) * price) - 100, so marza 80 and price 88 give 10
                            ' percent. A customer floor of 15 lifts the price to 80 + 0.8 * 15 =
                            ' 92, and with a list price of 100 RabatSpecialni becomes 8.
                            iProduct.RabatSpecialni = (100 / iProduct.CenaPultova) * (iProduct.CenaPultova - iProduct.CenaProdejni)

                            iProduct.RabatZakladni = 0
                            iProduct.RabatDodatecny = 0
                            iProduct.RabatMnozstevni = 0

                            iProduct.MinimalniMarzeZakaznikPouzito = True
                        End If
                    ElseIf marza > 0 And iProduct.CenaPultova > 0 And iProduct.MinimalniMarzeHladinaNastaveno Then
                        ' Same markup test with the price-level floor. It is reached only when no
                        ' customer floor is set, so at most one floor is enforced per product.
                        If ((100 / marza) * iProduct.CenaProdejni) - 100 < iProduct.MinimalniMarzeHladina Then
                            'Pokud marze klesne pod nastavenou spodni mez marze, tak se ji zase prepocte slevou (podle minimální marže (naposledy nastavená mez)
                            iProduct.CenaProdejni = marza + ((marza / 100) * iProduct.MinimalniMarzeHladina)

                            iProduct.RabatSpecialni = (100 / iProduct.CenaPultova) * (iProduct.CenaPultova - iProduct.CenaProdejni)

                            iProduct.RabatZakladni = 0
                            iProduct.RabatDodatecny = 0
                            iProduct.RabatMnozstevni = 0

                            iProduct.MinimalniMarzeHladinaPouzito = True
                        End If
                    ElseIf marza > 0 And iProduct.CenaPultova > 0 And iProduct.MinimalniMarzeNastaveno Then
                        ' Product floor, used only when neither the customer nor the price-level
                        ' floor is set.
                        If ((100 / marza) * iProduct.CenaProdejni) - 100 < iProduct.MinimalniMarze Then
                            'Pokud marze klesne pod nastavenou spodni mez marze, tak se ji zase prepocte slevou (podle minimální marže (naposledy nastavená mez)
                            iProduct.CenaProdejni = marza + ((marza / 100) * iProduct.MinimalniMarze)

                            iProduct.RabatSpecialni = (100 / iProduct.CenaPultova) * (iProduct.CenaPultova - iProduct.CenaProdejni)

                            iProduct.RabatZakladni = 0
                            iProduct.RabatDodatecny = 0
                            iProduct.RabatMnozstevni = 0

                            iProduct.MinimalniMarzePouzito = True
                        End If
                    End If

                    'provede kontrolu, zda CenaPultova obsahuje jinou hodnotu, než má být
                    'v pripade ze obsahuje, opravi ji
                    If iProduct.CenaProdejni > iProduct.CenaPultova Then
                        ' A floor can push the price above the list price. In that case the list
                        ' price is raised to it and every discount is zeroed, so no negative
                        ' discount remains.
                        iProduct.CenaPultova = iProduct.CenaProdejni
                        iProduct.RabatSpecialni = 0
                        iProduct.RabatZakladni = 0
                        iProduct.RabatDodatecny = 0
                        iProduct.RabatMnozstevni = 0
                    End If

                    'maximalni marze zakaznika
                    If marza > 0 And iProduct.CenaPultova > 0 And iProduct.MaximalniMarzeNastaveno Then
                        ' Maximum margin is checked after the floors, so a cap below a floor wins.
                        ' For example, marza 100, price 180 and a cap of 50 give a markup of 80,
                        ' and the price drops to 150.
                        If ((100 / marza) * iProduct.CenaProdejni) - 100 > iProduct.MaximalniMarze Then
                            iProduct.CenaProdejni = marza + ((marza / 100) * iProduct.MaximalniMarze)

                            iProduct.RabatSpecialni = (100 / iProduct.CenaPultova) * (iProduct.CenaPultova - iProduct.CenaProdejni)

                            iProduct.RabatZakladni = 0
                            iProduct.RabatDodatecny = 0
                            iProduct.RabatMnozstevni = 0

                            iProduct.MaximalniMarzePouzito = True
                        End If
                    End If

                    ' The minimum customer discount is checked last in this mode. It needs a
                    ' positive list price, and it does not depend on marza.
                    If iProduct.CenaPultova > 0 And iProduct.MinimalniRabatZakaznikNastaveno Then
                        ' When RabatCelkem falls short, the other discounts are zeroed and the
                        ' minimum is placed in RabatSpecialni. The price is then recomputed from
                        ' RabatCelkem, so it can undo a margin floor applied above.
                        If iProduct.RabatCelkem < iProduct.MinimalniRabatZakaznik Then
                            iProduct.RabatZakladni = 0
                            iProduct.RabatDodatecny = 0
                            iProduct.RabatMnozstevni = 0
                            iProduct.RabatSpecialni = iProduct.MinimalniRabatZakaznik

                            iProduct.CenaProdejni = iProduct.CenaPultova - ((iProduct.CenaPultova / 100) * iProduct.RabatCelkem)

                            iProduct.MinimalniRabatZakaznikPouzito = True
                        End If
                    End If

                    'marze k nake. cene
                ElseIf setting.PriceType = Core.[Shared].Partneri.Partner.CenovyRezimZakaznika.Marze_k_NC Then
                    'ceny
                    If marza > 0 And iProduct.MarzeProVypocet_zNC > 0 Then

                        ' Cost-plus mode: marza 100 with MarzeProVypocet_zNC 25 gives 125. Nothing
                        ' changes when either value is 0 or negative, and price modes other than
                        ' the three handled here skip directly to the action price.
                        iProduct.CenaProdejni = marza + ((marza / 100) * iProduct.MarzeProVypocet_zNC)

                        ' Without a list price, the computed price becomes the list price with no
                        ' discount. Otherwise the difference is expressed as RabatSpecialni, which
                        ' is negative when the cost-plus price exceeds the list price.
                        If iProduct.CenaPultova = 0 Then
                            iProduct.CenaPultova = iProduct.CenaProdejni
                            iProduct.RabatSpecialni = 0
                            iProduct.RabatZakladni = 0
                            iProduct.RabatDodatecny = 0
                            iProduct.RabatMnozstevni = 0
                        Else
                            iProduct.RabatSpecialni = (100 / iProduct.CenaPultova) * (iProduct.CenaPultova - iProduct.CenaProdejni)
                            iProduct.RabatZakladni = 0
                            iProduct.RabatDodatecny = 0
                            iProduct.RabatMnozstevni = 0
                        End If

                        iProduct.RabatZakladni = 0
                        iProduct.RabatDodatecny = 0
                        iProduct.RabatMnozstevni = 0
                    End If
                End If

                'operace pro vsechny obch. podm.

                'AKCE
                '------------------------------------------------------------------------------------------------------------------------------
                If iProduct.CenaAkcniNastavena AndAlso iProduct.CenaAkcni > 0 And (iProduct.CenaAkcni < iProduct.CenaProdejni Or iProduct.CenaProdejni = 0 Or iProduct.CenaAkcniVzdyPouzit) Then
                    iProduct.CenaPultova = iProduct.CenaPultova
                    ' The action price wins when it is set and positive and is cheaper than the
                    ' current price. It also wins when the current price is 0 or
                    ' CenaAkcniVzdyPouzit forces it. It applies after, and overrides, every
                    ' price-mode result above.
                    iProduct.CenaProdejni = iProduct.CenaAkcni

                    iProduct.RabatZakladni = 0
                    iProduct.RabatDodatecny = 0
                    iProduct.RabatMnozstevni = 0
                    ' With CenaPultova 0, this Double division yields infinity or NaN instead of
                    ' raising an error.
                    iProduct.RabatSpecialni = (100 / iProduct.CenaPultova) * (iProduct.CenaPultova - iProduct.CenaProdejni)

                    ' Disabling margin protection clears every floor flag and value on the
                    ' product. Otherwise only the product floor is rechecked against the action
                    ' price, and the customer and price-level floors are not rechecked.
                    If iProduct.CenaAkcniVypnoutOchranuMarze Then
                        iProduct.MinimalniMarzeHladinaNastaveno = False
                        iProduct.MinimalniMarzeNastaveno = False
                        iProduct.MinimalniMarzeZakaznikNastaveno = False
                        iProduct.MinimalniMarze = 0
                        iProduct.MinimalniMarzeHladina = 0
                        iProduct.MinimalniMarzeReferencni = 0
                        iProduct.MinimalniMarzeZakaznik = 0
                    ElseIf marza > 0 And iProduct.CenaPultova > 0 And iProduct.MinimalniMarzeNastaveno Then
                        If ((100 / marza) * iProduct.CenaProdejni) - 100 < iProduct.MinimalniMarze Then
                            iProduct.CenaProdejni = marza + ((marza / 100) * iProduct.MinimalniMarze)

                            iProduct.RabatSpecialni = (100 / iProduct.CenaPultova) * (iProduct.CenaPultova - iProduct.CenaProdejni)

                            iProduct.RabatZakladni = 0
                            iProduct.RabatDodatecny = 0
                            iProduct.RabatMnozstevni = 0

                            iProduct.MinimalniMarzePouzito = True
                        End If
                    End If
                    ' The product's rate switches to the action-price rate only when the action
                    ' price was actually applied.
                    iProduct.ExRate = iProduct.ExRateActionPrice
                End If

                'INDIVIDUAL PRICE
                '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
                If iProduct.CenaIndividualniNastavena Then
                    ' When an action price is also set, the individual price replaces it if it is
                    ' cheaper and CenaAkcniVzdyPouzit is not set. The action is then marked unset.
                    ' No margin floor is checked on this path.
                    If iProduct.CenaAkcniNastavena Then
                        ' Applies only when the action price is higher than the individual price.
                        If iProduct.CenaAkcni > iProduct.CenaIndividualni And Not iProduct.CenaAkcniVzdyPouzit Then
                            iProduct.CenaAkcniNastavena = False
                            iProduct.CenaProdejni = iProduct.CenaIndividualni

                            iProduct.RabatZakladni = 0
                            iProduct.RabatDodatecny = 0
                            iProduct.RabatMnozstevni = 0
                            iProduct.RabatSpecialni = (100 / iProduct.CenaPultova) * (iProduct.CenaPultova - iProduct.CenaProdejni)
                        End If
                    Else
                        ' Without an action price, the individual price is applied
                        ' unconditionally, even when it is higher than the price computed so far.
                        iProduct.CenaProdejni = iProduct.CenaIndividualni

                        iProduct.RabatZakladni = 0
                        iProduct.RabatDodatecny = 0
                        iProduct.RabatMnozstevni = 0
                        iProduct.RabatSpecialni = (100 / iProduct.CenaPultova) * (iProduct.CenaPultova - iProduct.CenaProdejni)

                        ' Unless disabled, the same floor precedence as above (customer, price
                        ' level, product) is enforced on the individual price.
                        If Not iProduct.CenaIndividualniVypnoutMinMarzi Then
                            If marza > 0 And iProduct.CenaPultova > 0 And iProduct.MinimalniMarzeZakaznikNastaveno Then
                                ' Example: marza 50, individual price 52 and a customer floor of
                                ' 10 give a markup of 4. That is below 10, so the price is raised
                                ' to 55.
                                If ((100 / marza) * iProduct.CenaProdejni) - 100 < iProduct.MinimalniMarzeZakaznik Then
                                    iProduct.CenaProdejni = marza + ((marza / 100) * iProduct.MinimalniMarzeZakaznik)

                                    iProduct.RabatSpecialni = (100 / iProduct.CenaPultova) * (iProduct.CenaPultova - iProduct.CenaProdejni)

                                    iProduct.RabatZakladni = 0
                                    iProduct.RabatDodatecny = 0
                                    iProduct.RabatMnozstevni = 0

                                    iProduct.MinimalniMarzeZakaznikPouzito = True
                                End If
                            ElseIf marza > 0 And iProduct.CenaPultova > 0 And iProduct.MinimalniMarzeHladinaNastaveno Then
                                If ((100 / marza) * iProduct.CenaProdejni) - 100 < iProduct.MinimalniMarzeHladina Then
                                    iProduct.CenaProdejni = marza + ((marza / 100) * iProduct.MinimalniMarzeHladina)

                                    iProduct.RabatSpecialni = (100 / iProduct.CenaPultova) * (iProduct.CenaPultova - iProduct.CenaProdejni)

                                    iProduct.RabatZakladni = 0
                                    iProduct.RabatDodatecny = 0
                                    iProduct.RabatMnozstevni = 0

                                    iProduct.MinimalniMarzeHladinaPouzito = True
                                End If
                            ElseIf marza > 0 And iProduct.CenaPultova > 0 And iProduct.MinimalniMarzeNastaveno Then
                                If ((100 / marza) * iProduct.CenaProdejni) - 100 < iProduct.MinimalniMarze Then
                                    iProduct.CenaProdejni = marza + ((marza / 100) * iProduct.MinimalniMarze)

                                    iProduct.RabatSpecialni = (100 / iProduct.CenaPultova) * (iProduct.CenaPultova - iProduct.CenaProdejni)

                                    iProduct.RabatZakladni = 0
                                    iProduct.RabatDodatecny = 0
                                    iProduct.RabatMnozstevni = 0

                                    iProduct.MinimalniMarzePouzito = True
                                End If
                            End If
                        End If
                    End If
                End If

                'ochrana proti opacnemu rabatu
                If Math.Abs(iProduct.RabatCelkem) > 9999 Then
                    ' Clamps discounts whose magnitude exceeds 9999 percent, which can arise from
                    ' dividing by a very small list price. The whole value is placed in
                    ' RabatSpecialni.
                    iProduct.RabatSpecialni = 9999
                    iProduct.RabatZakladni = 0
                    iProduct.RabatMnozstevni = 0
                    iProduct.RabatDodatecny = 0
                End If

                'vypnuto sleve - nastavuje se ve Vzorovych zakaznicich
                '----------------------------------------------------------------------------------------------------
                If iProduct.ZakazatSlevy Then
                    ' Runs after the action price, the individual price and the clamp, so disabled
                    ' discounts always leave the product at its list price.
                    iProduct.CenaProdejni = iProduct.CenaPultova
                    iProduct.RabatSpecialni = 0
                    iProduct.RabatZakladni = 0
                    iProduct.RabatDodatecny = 0
                    iProduct.RabatMnozstevni = 0
                End If


                'zjistuju, jestli jsem ja sam prirazen jako podrizeny nejakemu majoritnimu zakaznikovi,' 
                'cena getNakupniProduktu + marze je zadane v majoritnim zakaznikovi '
                '------------------------------------------------------------------------------------------------------

                If setting.IDPartnerParent <> -1 Then
                    ' For a customer with a parent, a second price pair is computed. CenaProdejni
                    ' itself is not changed here.
                    iProduct.JePodrizeny = True

                    'vypnuti akcni a individualni ceny
                    iProduct.CenaAkcniNastavena = False
                    ' The flags are turned off after the action and individual prices have already
                    ' been applied, so CenaProdejni keeps any price they set.
                    iProduct.CenaIndividualniNastavena = False

                    'uchovani puvodni ceny pultove
                    iProduct.CenaPultova2 = iProduct.CenaPultova

                    'vypocet ceny prodejni
                    iProduct.CenaProdejni2 = iProduct.CenaPultova - (iProduct.CenaPultova * (iProduct.RabatPodrizeny / 100))

                    ' The subordinate price may not fall below the customer's own price plus
                    ' MarzeMinPodrizeny percent. For example, CenaProdejni 120 with 25 gives a
                    ' floor of 150.
                    Dim CenaProdejniMin As Double = iProduct.CenaProdejni + (iProduct.CenaProdejni * (iProduct.MarzeMinPodrizeny / 100))

                    ' Continuing the example, a list price of 200 with RabatPodrizeny 30 gives
                    ' 140. That is raised to the floor of 150.
                    If iProduct.CenaProdejni2 < CenaProdejniMin Then iProduct.CenaProdejni2 = CenaProdejniMin

                    ' The cap is applied after the floor, so the list price wins when the floor
                    ' exceeds it.
                    If iProduct.CenaProdejni2 > iProduct.CenaPultova Then iProduct.CenaProdejni2 = iProduct.CenaPultova
                End If

                ' Clears only the local reference. The entry itself stays in results.
                iProduct = Nothing
            Next

            ' Products are modified in place in the collection built above, so this is the same
            ' object the pipeline stages filled.
            Return results
        End Function
#End Region



        ''' <summary>
        ''' Vrací slevu pro všechny zákazníky pokud mají nastavený den v týdnu. Pokud není nastaven den v týdnu, tak 0
        ''' </summary>
        Public Shared Function DenniSleva_Eshop() As Double
            'zjistuju denni slevu'
            'se slevou je pocitano pri konfiguraci produktu, zde se siti tudiz nezohlednuje - pokud se zde zohlednit, pak se musi priplatky a slevyAkce kalkulovat az nakonec'
            Select Case Now.DayOfWeek
                ' Uses Now, so the weekday follows the server's local clock. A weekday whose flag
                ' is off falls through to the all-days setting below.
                Case DayOfWeek.Monday
                    If Core.[Shared].Setting.SettingForIxlezaWeb.Sleva_Den1 Then
                        Return Core.[Shared].Setting.SettingForIxlezaWeb.Sleva_Den1_Hodnota
                    End If
                Case DayOfWeek.Tuesday
                    If Core.[Shared].Setting.SettingForIxlezaWeb.Sleva_Den2 Then
                        Return Core.[Shared].Setting.SettingForIxlezaWeb.Sleva_Den2_Hodnota
                    End If
                Case DayOfWeek.Wednesday
                    If Core.[Shared].Setting.SettingForIxlezaWeb.Sleva_Den3 Then
                        Return Core.[Shared].Setting.SettingForIxlezaWeb.Sleva_Den3_Hodnota
                    End If
                Case DayOfWeek.Thursday
                    If Core.[Shared].Setting.SettingForIxlezaWeb.Sleva_Den4 Then
                        Return Core.[Shared].Setting.SettingForIxlezaWeb.Sleva_Den4_Hodnota
                    End If
                Case DayOfWeek.Friday
                    If Core.[Shared].Setting.SettingForIxlezaWeb.Sleva_Den5 Then
                        Return Core.[Shared].Setting.SettingForIxlezaWeb.Sleva_Den5_Hodnota
                    End If
                Case DayOfWeek.Saturday
                    If Core.[Shared].Setting.SettingForIxlezaWeb.Sleva_Den6 Then
                        Return Core.[Shared].Setting.SettingForIxlezaWeb.Sleva_Den6_Hodnota
                    End If
                Case DayOfWeek.Sunday
                    If Core.[Shared].Setting.SettingForIxlezaWeb.Sleva_Den7 Then
                        Return Core.[Shared].Setting.SettingForIxlezaWeb.Sleva_Den7_Hodnota
                    End If
            End Select
            ' A weekday value takes precedence over the all-days value because it returns first.
            ' If neither is enabled, the function ends without a Return and yields the Double
            ' default 0.
            If Core.[Shared].Setting.SettingForIxlezaWeb.Sleva_VsechnyDny Then
                Return Core.[Shared].Setting.SettingForIxlezaWeb.Sleva_VsechnyDny_Hodnota
            End If

        End Function
        ''' <summary>
        ''' Metodou se načítá a nastavuje informace o tom, zda zakázník (Provizní dodavatel) přebírá opce nastavení základní slevy od dodavatele výchozího produktu 
        ''' </summary>
        ''' <returns></returns>
        Public Shared Property PrevzitSlevyRidicihoDodavatele_Zakladni(ByVal IDDodavatel As Integer) As StanoveniZakladniSlevy
            Get
                'pokud je 0 => slevy a ceny dědí od prodávaného produktu (výchozího) (původní logika NES - "PRODÁVANÉHO PRODUKTU")
                'pokud je 1 => slevy a ceny dědí od ridicího dodavatele (ma přednost výchozí produkt, pak klíčový produkt (provizního dodavatela), pak podskupina, pak hlavní skupina
                Dim SQL As New SqlCommand("SELECT TvorbaCen_DeditSlevy_Zakladni FROM SYSTEM_Kontakty with (nolock) WHERE ID=" & IDDodavatel, Database.Connection)
                ' A missing row or an empty result concatenates to an empty string, which Val
                ' turns into 0, so it reads as SlevaProdavanehoProduktu. Only a stored 1 selects
                ' the controlling product.
                Dim Value As Double = Val(SQL.ExecuteScalar & "")
                Dim result As StanoveniZakladniSlevy
                If Value = 1 Then
                    result = StanoveniZakladniSlevy.SlevaRidicihoProduktu
                Else
                    result = StanoveniZakladniSlevy.SlevaProdavanehoProduktu
                End If
                Database.Close(SQL)
                Return result
            End Get
            Set(ByVal value As StanoveniZakladniSlevy)
                ' Writes 0 or 1, mirroring the getter. A value outside the two listed enum members
                ' writes nothing, and errors go to ErrorHandler instead of the caller.
                Try
                    Select Case value
                        Case StanoveniZakladniSlevy.SlevaProdavanehoProduktu
                            Dim SQL As New SqlCommand("UPDATE SYSTEM_Kontakty SET TvorbaCen_DeditSlevy_Zakladni=0 WHERE ID=" & IDDodavatel, Database.Connection)
                            SQL.ExecuteNonQuery()
                            Database.Close(SQL)
                        Case StanoveniZakladniSlevy.SlevaRidicihoProduktu
                            Dim SQL As New SqlCommand("UPDATE SYSTEM_Kontakty SET TvorbaCen_DeditSlevy_Zakladni=1 WHERE ID=" & IDDodavatel, Database.Connection)
                            SQL.ExecuteNonQuery()
                            Database.Close(SQL)
                    End Select
                Catch ex As Exception
                    ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
                End Try
            End Set
        End Property

        ''' <summary>
        ''' Pokud je true, platí nastavení cenové politiky z Ridiciho dodavatele, která je v centrních nastaveních (tusim podle opce Prodavane produkty). Pokud false, tak se pouzivaji nastaveni individualne v dokladech od jednotlivych vstupu (Podle dodavatele)
        ''' </summary>
        ''' <returns></returns>
        Public Shared Property GlobalniCenovaPolitika(ByVal IDDodavatel As Integer) As Boolean
            Get
                ' Only a stored value of 1 reads as True. A missing row, a null or any other
                ' number reads as False.
                Dim SQL As New SqlCommand("SELECT Price_GlobalPricing FROM SYSTEM_Kontakty with (nolock) WHERE ID=" & IDDodavatel, Database.Connection)
                Dim Value As Double = Val(SQL.ExecuteScalar & "")
                Dim result As Boolean = IIf(Value = 1, True, False)
                Database.Close(SQL)
                Return result
            End Get
            Set(ByVal value As Boolean)
                Try
                    ' True is stored as 1 and False as 0, matching the getter.
                    Dim SQL As New SqlCommand("UPDATE SYSTEM_Kontakty SET Price_GlobalPricing=" & IIf(value, 1, 0) & " WHERE ID=" & IDDodavatel, Database.Connection)
                    SQL.ExecuteNonQuery()
                    Database.Close(SQL)
                Catch ex As Exception
                    ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
                End Try
            End Set
        End Property
        ''' <summary>
        ''' Both directions use an inverted encoding: a stored 0 means True and any other value
        ''' means False. A null column becomes 1 via isnull, so it reads as False.
        ''' </summary>
        Public Shared Property PrevzitCenyRidicihoDodavatele(ByVal IDDodavatel As Integer) As Boolean
            Get
                Dim SQL As New SqlCommand("SELECT isnull(TvorbaCen_Podle,1) FROM SYSTEM_Kontakty with (nolock) WHERE ID=" & IDDodavatel, Database.Connection)
                Dim Value As Double = Val(SQL.ExecuteScalar & "")
                ' A missing row yields an empty scalar, which Val turns into 0, so it reads as
                ' True, unlike a null column in an existing row.
                Dim result As Boolean = IIf(Value = 0, True, False)
                Database.Close(SQL)
                Return result
            End Get
            Set(ByVal value As Boolean)
                ' True stores 0 and False stores 1. This setter has no Try block, so exceptions
                ' from the update reach the caller, unlike the other setters here.
                Dim SQL As New SqlCommand("UPDATE SYSTEM_Kontakty SET TvorbaCen_Podle=" & IIf(value, 0, 1) & " WHERE ID=" & IDDodavatel, Database.Connection)
                SQL.ExecuteNonQuery()
                Database.Close(SQL)
            End Set
        End Property
        ''' <summary>
        ''' A stored 0, a null or a missing row all read as -1, the value used throughout this file
        ''' to mean no ID.
        ''' </summary>
        Public Shared Property IDRidiciDodavatel(ByVal IDDodavatel As Integer) As Integer
            Get
                Dim SQL As New SqlCommand("SELECT ID_RidiciDodavatel FROM SYSTEM_Kontakty with (nolock) WHERE ID=" & IDDodavatel, Database.Connection)
                Dim result As Integer = CInt(Val(SQL.ExecuteScalar & ""))
                ' Maps 0 to -1 after conversion, so callers can test for -1 alone.
                If result = 0 Then result = -1
                Database.Close(SQL)
                Return result
            End Get
            Set(ByVal value As Integer)
                Try
                    ' The value is written as given. Writing -1 stores -1 and not 0, and both read
                    ' back as -1 only if the stored value is -1 or 0.
                    Dim SQL As New SqlCommand("UPDATE SYSTEM_Kontakty SET ID_RidiciDodavatel=" & value & " WHERE ID=" & IDDodavatel, Database.Connection)
                    SQL.ExecuteNonQuery()
                    Database.Close(SQL)
                Catch ex As Exception
                    ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
                End Try
            End Set
        End Property

        ''' <summary>
        ''' Same 0/1 convention as the basic-discount option, but backed by the TvorbaCen_DeditSlevy
        ''' column. Only a stored 1 selects SlevaRidicihoProduktu.
        ''' </summary>
        Public Shared Property PrevzitSlevyRidicihoDodavatele_Dodatecne(ByVal IDDodavatel As Integer) As StanoveniDodatecneSlevy
            Get
                'pokud je 0 => slevy a ceny dědí od prodávaného produktu (původní logika NES)
                'pokud je 1 => slevy a ceny dědí od ridicího dodavatele (ma přednost výchozí produkt, pak klíčový produkt (provizního dodavatela), pak podskupina, pak hlavní skupina
                Dim SQL As New SqlCommand("SELECT TvorbaCen_DeditSlevy FROM SYSTEM_Kontakty with (nolock) WHERE ID=" & IDDodavatel, Database.Connection)
                Dim Value As Double = Val(SQL.ExecuteScalar & "")
                Dim result As StanoveniDodatecneSlevy
                If Value = 1 Then
                    result = StanoveniDodatecneSlevy.SlevaRidicihoProduktu
                Else
                    result = StanoveniDodatecneSlevy.SlevaProdavanehoProduktu
                End If
                Database.Close(SQL)
                Return result
            End Get
                    Set(ByVal value As StanoveniDodatecneSlevy)
                        ' Writes 0 or 1 to mirror the getter. Any other enum value writes nothing,
                        ' and failures are handed to ErrorHandler.
                        Try
                            Select Case value
                                Case StanoveniDodatecneSlevy.SlevaProdavanehoProduktu
                                    Dim com As New SqlClient.SqlCommand("UPDATE SYSTEM_Kontakty SET TvorbaCen_DeditSlevy=0 WHERE ID=" & IDDodavatel, Database.Connection)
                                    com.ExecuteNonQuery()
                                    Database.Close(com)
                                Case StanoveniDodatecneSlevy.SlevaRidicihoProduktu
                                    Dim com As New SqlClient.SqlCommand("UPDATE SYSTEM_Kontakty SET TvorbaCen_DeditSlevy=1 WHERE ID=" & IDDodavatel, Database.Connection)
                                    com.ExecuteNonQuery()
                                    Database.Close(com)
                            End Select
                        Catch ex As Exception
                            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
                        End Try
                    End Set
        End Property

    End Class
End Namespace
