' Fills in base discounts and selling prices for a list of catalog items at one price level, area
' and currency, changing the items in place. Each item's IDs go into a T-SQL table variable, and
' one batched query left-joins regional product prices, optional foreign and alternative-currency
' prices, and supplier discounts by classification, collapsing them into one discount per row. The
' reader loop finds each item by product ID. Depending on discount type, requested currency and
' the level's price option, it either takes that discount or sets a fixed price and derives the
' discount from it, then marks the item valid.
Imports InterfaceDefinition
Imports InterfaceDefinition.RALMETEC
Imports System.Data.SqlClient
Imports Core.Shared.Produkty

Namespace NETCore.Ceny.Prodejni
Partial Public Class Zakaznika
    ''' <summary>
    ''' Nacteni rabatu a cen pro seznam produktu
    ''' </summary>
    ''' <remarks>
    ''' Vysledky Listu jsou vzdy prochazeny od nejnizsi ropzracovane slevy(Global) a cena resp. rabat se zde prepisuje
    ''' </remarks>
    Public Shared Sub GetPriceList_DiscountDefault(ByRef ListOfProducts As InterfaceDefinition.RALMETEC.CatalogItemPriceResult, ByVal IDHladina As Integer, ByVal IDArea As Integer, ByVal IDMena As Integer, ByVal IDMenaAlternativni As Integer, ByVal ExRateAlternative As WorldRegions.ExchangeRates.ExchnageRate)
        ' The whole lookup is one text batch: a table-variable declaration, one insert per item,
        ' then a single SELECT, so the list costs one round trip.
        Dim sSQL As Text.StringBuilder = New Text.StringBuilder

        ' IDProduktRidici and IDDodavatel hold the product and supplier whose prices and discounts
        ' apply. They are not always the item's own IDs.
        sSQL.AppendLine("declare @ids table (IDProdukt int, IDProduktRidici int, IDDodavatel int, IDSkupina int, IDPodskupina int, IDSortiment int, IDNazev int)")
        ' Items are read as Item(1) through Item(Count). With an empty list only the declaration
        ' is written, and the SELECT returns no rows.
        For i As Integer = 1 To ListOfProducts.Count
            'Pri prvnim vstupu naplnime SQL pozadavek pomoci tabulkove promenne pro idecka
            Dim IDProduktRidici As Integer = -1
            ' If StanoveniZakladniSlevy is neither listed mode, both IDs stay -1. The price joins
            ' then look for ID_Produkt -1, and the discount joins look for ID_Kontakt -1.
            Dim IDDodavatelRidici As Integer = -1
            If ListOfProducts.Item(i).StanoveniZakladniSlevy = CatalogItemPrice.ZpusobyStanoveniZakladniSlevy.SlevaProdavanehoProduktu Then
                IDProduktRidici = ListOfProducts.Item(i).IDProdukt
                IDDodavatelRidici = ListOfProducts.Item(i).IDDodavatel
            ElseIf ListOfProducts.Item(i).StanoveniZakladniSlevy = CatalogItemPrice.ZpusobyStanoveniZakladniSlevy.SlevaRidicihoProduktu Then
                IDProduktRidici = ListOfProducts.Item(i).IDProduktRidici
                IDDodavatelRidici = ListOfProducts.Item(i).IDDodavatelRidici
            End If
            ' Values are concatenated as literals in column order of the declared table. Swapping
            ' arguments here silently swaps classification levels.
            sSQL.AppendLine("insert into @ids values (		" & ListOfProducts.Item(i).IDProdukt & ", 		" & IDProduktRidici & ", 		" & IDDodavatelRidici & ", 		" & ListOfProducts.Item(i).ZarazeniIDSkupina & ", 		" & ListOfProducts.Item(i).ZarazeniIDPodskupina & ", 		" & ListOfProducts.Item(i).ZarazeniIDSortiment & ", 		" & ListOfProducts.Item(i).ZarazeniIDNazev & " 		)")
        Next
        ' IDProdukt is the key used afterwards to find the item again in ListOfProducts.
        sSQL.AppendLine("SELECT         ListOfProducts.IDProdukt, ")
        sSQL.AppendLine("               ListOfProducts.IDProduktRidici, ")
        ' PriceLevelOption selects how the reader loop treats a non-standard discount. A missing
        ' price level gives 0, which means discount only.
        sSQL.AppendLine("               isnull((SELECT PriceLevelOption FROM GLOBAL_CenoveHladiny with (nolock) WHERE ID=" & IDHladina & ")," & 0 & ") as PriceLevelOption , ")
        ' CurrencySupported is 1 only if GLOBAL_PriceCurrency has a row for IDMena. When it is 0,
        ' the loop falls back to the home-currency columns even if a currency was requested.
        sSQL.AppendLine("               CASE WHEN (SELECT ID FROM GLOBAL_PriceCurrency with (nolock) WHERE ID_Mena=" & IDMena & ") is not null THEN 1 ELSE 0 END as CurrencySupported , ")
        sSQL.AppendLine("               SlevyRegionalni.Cena_Prodejni as CenaReg, ")
        ' The foreign-currency columns and joins exist only when IDMena is not -1. The loop reads
        ' CenaRegCizi and Rabat_Procenta_Cizi only on a path where that holds.
        If IDMena <> -1 Then
            sSQL.AppendLine("               SlevyRegionalniCizi.Cena_Prodejni as CenaRegCizi, ")
        End If
        ' The alternative price is wrapped in isnull to 0.00. The later "> 0" test therefore never
        ' compares against DBNull when no row matched.
        If IDMenaAlternativni > 0 Then
            sSQL.AppendLine("               isnull(SlevyRegionalniCiziAlternativa.Cena_Prodejni,0.00) as CenaRegCiziAlternativa, ")
        End If

        ' Discount resolution takes the first non-null value from a fixed order. That order is the
        ' product's regional discount, then supplier discounts by name, sortiment, subgroup, group
        ' and global, then the level's own default, else 0. Example: no product row and no name
        ' row but a sortiment discount of 12 gives 12.
        sSQL.AppendLine("               isnull(SlevyRegionalni.Rabat_Procenta, " & _
                                       "					isnull(Rabat_Nazev.Rabat, " & _
                                       "						isnull(Rabat_Sortiment.Rabat, " & _
                                       "							isnull(Rabat_Podskupina.Rabat, " & _
                                       "								isnull(Rabat_Skupina.Rabat, " & _
                                       "									isnull(Rabat_Global.Rabat, " & _
                                       "										isnull((SELECT  Rabat_Procenta FROM GLOBAL_CenoveHladiny with (nolock) WHERE ID=" & IDHladina & "), " & _
                                       "						0.0))))))) as  Rabat_Procenta ")
        ' Same fallback chain as the home discount, except the first choice is the product's
        ' regional discount in the requested foreign currency.
        If IDMena <> -1 Then
            sSQL.AppendLine("             ,isnull(SlevyRegionalniCizi.Rabat_Procenta ," & _
                                            "						isnull(Rabat_Nazev.Rabat, " & _
                                            "							isnull(Rabat_Sortiment.Rabat, " & _
                                            "								isnull(Rabat_Podskupina.Rabat, " & _
                                            "									isnull(Rabat_Skupina.Rabat, " & _
                                            "										isnull(Rabat_Global.Rabat, " & _
                                            "											isnull((SELECT  Rabat_Procenta FROM GLOBAL_CenoveHladiny with (nolock) WHERE ID=" & IDHladina & "), " & _
                                            "							0.0))))))) as  Rabat_Procenta_Cizi ")
        End If

        sSQL.AppendLine("FROM           ")
        ' Every join is a LEFT JOIN on this table, so each inserted item yields at least one row
        ' even with no price data. If a joined set matches several rows, the item repeats and the
        ' last row read wins.
        sSQL.AppendLine("			@ids ListOfProducts")
        sSQL.AppendLine("               LEFT JOIN ")
        ' isnull(ID_Area,-1) lets rows with no area match when IDArea is -1, so -1 selects the
        ' area-independent prices.
        sSQL.AppendLine("               (SELECT Rabat_Procenta,Cena_Prodejni, ID_Produkt FROM SKLAD_Produkty_Ceny with (nolock) WHERE ID_Hladina=" & IDHladina & " AND isnull(ID_Area,-1)=" & IDArea & ") SlevyRegionalni ")
        sSQL.AppendLine("               ON SlevyRegionalni.ID_Produkt=ListOfProducts.IDProduktRidici ")
        sSQL.AppendLine("               LEFT JOIN ")
        sSQL.AppendLine("               (SELECT Rabat_Procenta,Cena_Prodejni, ID_Produkt FROM SKLAD_Produkty_Ceny with (nolock) WHERE ID_Hladina=" & IDHladina & " AND isnull(ID_Area,-1)=-1) SlevyZakladni ")
        sSQL.AppendLine("               ON SlevyZakladni.ID_Produkt=ListOfProducts.IDProduktRidici ")
        If IDMena <> -1 Then
            sSQL.AppendLine("               LEFT JOIN ")
            ' Regional foreign-currency row for the same level, area and currency, supplying
            ' CenaRegCizi and the first choice of Rabat_Procenta_Cizi.
            sSQL.AppendLine("               (SELECT Rabat_Procenta,Cena_Prodejni, ID_Produkt FROM SKLAD_Produkty_Ceny_Cizi with (nolock) WHERE ID_Hladina=" & IDHladina & " AND isnull(ID_Area,-1)=" & IDArea & " AND ID_Mena=" & IDMena & ") SlevyRegionalniCizi ")
            sSQL.AppendLine("               ON SlevyRegionalniCizi.ID_Produkt=ListOfProducts.IDProduktRidici ")
            sSQL.AppendLine("               LEFT JOIN ")
            sSQL.AppendLine("               (SELECT Rabat_Procenta,Cena_Prodejni, ID_Produkt FROM SKLAD_Produkty_Ceny_Cizi with (nolock) WHERE ID_Hladina=" & IDHladina & " AND isnull(ID_Area,-1)=-1 AND ID_Mena=" & IDMena & ") SlevyZakladniCizi ")
            sSQL.AppendLine("               ON SlevyZakladniCizi.ID_Produkt=ListOfProducts.IDProduktRidici ")
        End If
        If IDMenaAlternativni > 0 Then
            sSQL.AppendLine("               LEFT JOIN ")
            ' The alternative-currency price is looked up without area (area -1) and only by level
            ' and IDMenaAlternativni.
            sSQL.AppendLine("               (SELECT Rabat_Procenta,Cena_Prodejni, ID_Produkt FROM SKLAD_Produkty_Ceny_Cizi with (nolock) WHERE ID_Hladina=" & IDHladina & " AND isnull(ID_Area,-1)=-1 AND ID_Mena=" & IDMenaAlternativni & ") SlevyRegionalniCiziAlternativa ")
            sSQL.AppendLine("               ON SlevyRegionalniCiziAlternativa.ID_Produkt=ListOfProducts.IDProduktRidici ")
        End If
        sSQL.AppendLine("               LEFT JOIN ")
        ' Supplier discounts are matched on both the classification ID and the supplier in
        ' IDDodavatel. ID_Skupina_Typ picks the level: 4 name, 3 sortiment, 2 subgroup, 1 group.
        sSQL.AppendLine("               (SELECT ID, ID_Kontakt, ID_Skupina, Rabat_Procenta as Rabat FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDHladina & "  AND ID_Skupina_Typ=4 AND isnull(ID_Area,-1)=" & IDArea & ") Rabat_Nazev ")
        sSQL.AppendLine("               ON ListOfProducts.IDNazev = Rabat_Nazev.ID_Skupina AND ListOfProducts.IDDodavatel = Rabat_Nazev.ID_Kontakt ")
        sSQL.AppendLine("               LEFT JOIN ")
        sSQL.AppendLine("               (SELECT ID, ID_Kontakt, ID_Skupina, Rabat_Procenta as Rabat FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDHladina & "  AND ID_Skupina_Typ=3 AND isnull(ID_Area,-1)=" & IDArea & ") Rabat_Sortiment ")
        sSQL.AppendLine("               ON ListOfProducts.IDSortiment = Rabat_Sortiment.ID_Skupina AND ListOfProducts.IDDodavatel = Rabat_Sortiment.ID_Kontakt ")
        sSQL.AppendLine("               LEFT JOIN ")
        sSQL.AppendLine("               (SELECT ID, ID_Kontakt, ID_Skupina, Rabat_Procenta as Rabat FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDHladina & "  AND ID_Skupina_Typ=2 AND isnull(ID_Area,-1)=" & IDArea & ") Rabat_Podskupina ")
        sSQL.AppendLine("               ON ListOfProducts.IDPodskupina = Rabat_Podskupina.ID_Skupina AND ListOfProducts.IDDodavatel = Rabat_Podskupina.ID_Kontakt ")
        sSQL.AppendLine("               LEFT JOIN ")
        sSQL.AppendLine("               (SELECT ID, ID_Kontakt, ID_Skupina, Rabat_Procenta  as Rabat FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDHladina & "  AND ID_Skupina_Typ=1 AND isnull(ID_Area,-1)=" & IDArea & ") Rabat_Skupina ")
        sSQL.AppendLine("               ON ListOfProducts.IDSkupina = Rabat_Skupina.ID_Skupina AND ListOfProducts.IDDodavatel = Rabat_Skupina.ID_Kontakt ")
        sSQL.AppendLine("               LEFT JOIN ")
        ' The global supplier discount is the row with ID_Skupina_Typ -1 and ID_Skupina -1, joined
        ' on supplier alone.
        sSQL.AppendLine("               (SELECT ID, ID_Kontakt, ID_Skupina, Rabat_Procenta as Rabat FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDHladina & "  AND ID_Skupina_Typ=-1 AND ID_Skupina=-1 AND isnull(ID_Area,-1)=" & IDArea & ") Rabat_Global ")
        sSQL.AppendLine("               ON ListOfProducts.IDDodavatel = Rabat_Global.ID_Kontakt ")

        sSQL.AppendLine("               LEFT JOIN ")
        sSQL.AppendLine("               (SELECT ID, ID_Kontakt, ID_Skupina, Rabat_Procenta as Rabat FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDHladina & "  AND ID_Skupina_Typ=4 AND isnull(ID_Area,-1)=-1) BaseRabat_Nazev ")
        sSQL.AppendLine("               ON ListOfProducts.IDNazev = BaseRabat_Nazev.ID_Skupina AND ListOfProducts.IDDodavatel = BaseRabat_Nazev.ID_Kontakt ")
        sSQL.AppendLine("               LEFT JOIN ")
        sSQL.AppendLine("               (SELECT ID, ID_Kontakt, ID_Skupina, Rabat_Procenta as Rabat FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDHladina & "  AND ID_Skupina_Typ=3 AND isnull(ID_Area,-1)=-1) BaseRabat_Sortiment ")
        sSQL.AppendLine("               ON ListOfProducts.IDSortiment = BaseRabat_Sortiment.ID_Skupina AND ListOfProducts.IDDodavatel = BaseRabat_Sortiment.ID_Kontakt ")
        sSQL.AppendLine("               LEFT JOIN ")
        sSQL.AppendLine("               (SELECT ID, ID_Kontakt, ID_Skupina, Rabat_Procenta as Rabat FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDHladina & "  AND ID_Skupina_Typ=2 AND isnull(ID_Area,-1)=-1) BaseRabat_Podskupina ")
        sSQL.AppendLine("               ON ListOfProducts.IDPodskupina = BaseRabat_Podskupina.ID_Skupina AND ListOfProducts.IDDodavatel = BaseRabat_Podskupina.ID_Kontakt ")
        sSQL.AppendLine("               LEFT JOIN ")
        sSQL.AppendLine("               (SELECT ID, ID_Kontakt, ID_Skupina, Rabat_Procenta  as Rabat FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDHladina & "  AND ID_Skupina_Typ=1 AND isnull(ID_Area,-1)=-1) BaseRabat_Skupina ")
        sSQL.AppendLine("               ON ListOfProducts.IDSkupina = BaseRabat_Skupina.ID_Skupina AND ListOfProducts.IDDodavatel = BaseRabat_Skupina.ID_Kontakt ")
        sSQL.AppendLine("               LEFT JOIN ")
        sSQL.AppendLine("               (SELECT ID, ID_Kontakt, ID_Skupina, Rabat_Procenta as Rabat FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDHladina & "  AND ID_Skupina_Typ=-1 AND ID_Skupina=-1 AND isnull(ID_Area,-1)=-1) BaseRabat_Global ")
        sSQL.AppendLine("               ON ListOfProducts.IDDodavatel = BaseRabat_Global.ID_Kontakt ")

        Dim cmd As SqlCommand = New SqlCommand(sSQL.ToString, Database.Connection)
        ' The command uses the shared Database.Connection, which must already be open before this
        ' method is called.
        Dim drData As SqlDataReader = cmd.ExecuteReader
        Try
        Do While drData.Read
            ' The row is mapped back by IDProdukt, and the changes land on the object held in
            ' ListOfProducts.
            Dim tPrice As CatalogItemPrice = ListOfProducts.ItemByIDProdukt(drData.Item("IDProdukt"))
            ' Standard discounts always take the coalesced home discount and ignore fixed prices
            ' and currency.
            If tPrice.TypSlevy = Enums.TypSlevy._Standardni Then
                tPrice.RabatZakladni = drData.Item("Rabat_Procenta")
                ' If the selling price already exceeds a positive counter price, the counter price
                ' is raised to it and the discount is zeroed. This keeps the discount from going
                ' negative.
                If tPrice.CenaPultova < tPrice.CenaProdejni And tPrice.CenaProdejni > 0 Then
                    tPrice.CenaPultova = tPrice.CenaProdejni
                    tPrice.RabatZakladni = 0
                End If
            Else
                ' Home-currency path, used when no currency was requested or the requested one is
                ' not supported.
                If IDMena = -1 Or drData.Item("CurrencySupported") = 0 Then
                    'Volime mozny zpusob zobrazeni
                    '----------------------------------------------------
                    Select Case CInt(drData.Item("PriceLevelOption"))
                        ' Option 0 uses only the coalesced discount. Option 1 prefers a fixed
                        ' regional price. Any other option leaves price and discount as they were.
                        Case 0
                            tPrice.RabatZakladni = drData.Item("Rabat_Procenta")
                        Case 1

                            'Vyhledani prodejni ceny v cizi mene pro Produkt+Mena+Area+Alternativni menu
                            '------------------------------------------------------------------------
                            If IDMenaAlternativni > 0 Then
                                ' The alternative-currency price is used only when there is no
                                ' regional home price and the alternative price is positive. An
                                ' existing CenaReg always wins.
                                If IsDBNull(drData.Item("CenaReg")) And drData.Item("CenaRegCiziAlternativa") > 0 Then
                                    With ExRateAlternative
                                        ' Divide chooses how exRate converts the alternative
                                        ' price. Example: 100 with exRate 25 gives 4 when dividing
                                        ' and 2500 when multiplying.
                                        If .Divide Then
                                            tPrice.CenaProdejni = drData.Item("CenaRegCiziAlternativa") / .exRate
                                            ' The discount is the percentage the selling price
                                            ' lies below the counter price. Example: counter 200,
                                            ' selling 150 gives 100 / 200 * 50 = 25.
                                            tPrice.RabatZakladni = 100 / tPrice.CenaPultova * (tPrice.CenaPultova - tPrice.CenaProdejni)
                                        Else
                                            tPrice.CenaProdejni = drData.Item("CenaRegCiziAlternativa") * .exRate
                                            tPrice.RabatZakladni = 100 / tPrice.CenaPultova * (tPrice.CenaPultova - tPrice.CenaProdejni)
                                        End If
                                    End With
                                Else
                                    If Not IsDBNull(drData.Item("CenaReg")) Then
                                        tPrice.CenaProdejni = drData.Item("CenaReg")
                                        tPrice.RabatZakladni = 100 / tPrice.CenaPultova * (tPrice.CenaPultova - tPrice.CenaProdejni)
                                    Else
                                        ' With no fixed regional price, option 1 falls back to the
                                        ' same coalesced discount as option 0.
                                        tPrice.RabatZakladni = drData.Item("Rabat_Procenta")
                                    End If
                                End If
                            Else
                                If Not IsDBNull(drData.Item("CenaReg")) Then
                                    tPrice.CenaProdejni = drData.Item("CenaReg")
                                    tPrice.RabatZakladni = 100 / tPrice.CenaPultova * (tPrice.CenaPultova - tPrice.CenaProdejni)
                                Else
                                    tPrice.RabatZakladni = drData.Item("Rabat_Procenta")
                                End If
                            End If

                    End Select

                    ' Same counter-price clamp as for standard discounts, applied after either
                    ' option has set the selling price.
                    If tPrice.CenaPultova < tPrice.CenaProdejni And tPrice.CenaProdejni > 0 Then
                        tPrice.CenaPultova = tPrice.CenaProdejni
                        tPrice.RabatZakladni = 0
                    End If

                Else

                    ' Foreign-currency path: the same option logic, but on the foreign selling and
                    ' counter prices and the foreign discount chain. It has no
                    ' alternative-currency step.
                    Select Case CInt(drData.Item("PriceLevelOption"))
                        Case 0
                            tPrice.RabatZakladni = drData.Item("Rabat_Procenta_Cizi")
                        Case 1
                            If Not (IsDBNull(drData.Item("CenaRegCizi"))) Then
                                tPrice.CenaProdejniCizi = drData.Item("CenaRegCizi")
                                ' Same percentage formula as in the home path, computed from
                                ' CenaPultovaCizi and CenaProdejniCizi.
                                tPrice.RabatZakladni = 100 / tPrice.CenaPultovaCizi * (tPrice.CenaPultovaCizi - tPrice.CenaProdejniCizi)
                            Else
                                tPrice.RabatZakladni = drData.Item("Rabat_Procenta_Cizi")
                            End If
                    End Select
                    ' The clamp here raises the foreign counter price and leaves the home prices
                    ' untouched.
                    If tPrice.CenaPultovaCizi < tPrice.CenaProdejniCizi And tPrice.CenaProdejniCizi > 0 Then
                        tPrice.CenaPultovaCizi = tPrice.CenaProdejniCizi
                        tPrice.RabatZakladni = 0
                    End If
                End If

            End If

            ' Runs after every branch, including standard discounts. A product-marking item
            ' without a regional home price always ends with discount 0.
            If tPrice.TypSkupiny = InterfaceDefinition.Produkty.Enums.TypKarty.OznaceniProduktu AndAlso IsDBNull(drData.Item("CenaReg")) Then
                tPrice.RabatZakladni = 0
            End If

            ' Only items that received a row are marked valid here. Items not returned keep their
            ' previous Valid value.
            tPrice.Valid = True
            ' This clears only the local reference; the updated object stays in ListOfProducts.
            tPrice = Nothing

        Loop

        Finally
            ' Database.Close is called for the reader and command even when handling a row throws.
            Database.Close(drData, cmd)
        End Try
    End Sub


End Class
End Namespace
