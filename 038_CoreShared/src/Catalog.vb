' Searches the product catalog in SQL Server and turns each matching group row into a web catalog
' item with per-warehouse and supplier stock, and can then add details and customer prices to such
' a result. SearchInSystem builds one SELECT over level-1 rows of SKLAD_Produkty. It joins stock
' summed from their level-2 children, supplier stock and the partner's open basket, then reads
' each row into a CatalogItem. Packed supplier stock strings from that query are parsed by
' String2DS and String2DSB, and stock of suppliers mapped to a warehouse is moved into that
' warehouse's total. WebCatalogResultToWebCatalogResultWithDetails must fill details before
' prices, because prices are looked up by product IDs taken from the details. GetSuppliersCount is
' a separate row count by parent ID.
Imports Core.Shared.Database

Public Class Catalog

#Region "Shared"

    ''' <summary>
    ''' Funkce vrací celkový počet produktů v požadované Skupině (za skupinu se považuje celá Úroveň 1)
    ''' </summary>
    ''' <param name="IDSkupina">ID požadované skupiny</param>
    ''' <returns>Celkový počet produktů v požadované SKupině</returns>
    Public Shared Function GetSuppliersCount(ByVal IDSkupina As Integer) As Integer

        Dim cmSeznam As SqlClient.SqlCommand = Nothing
        ' Stays -1 when anything in the Try throws, because the Catch is empty, so a caller can
        ' tell a failed query from a real count of 0.
        Dim Result As Integer = -1

        Try

            ' Counts SKLAD_Produkty rows whose ID_Parent equals the given ID. COUNT always yields
            ' one row, so ExecuteScalar returns a number whenever the query runs.
            cmSeznam = New SqlClient.SqlCommand("SELECT COUNT(ID) FROM SKLAD_Produkty WHERE ID_Parent = " & IDSkupina, Connection)
            Result = cmSeznam.ExecuteScalar

        Catch ex As Exception

        Finally

            ' Runs on success and on failure, so the command's connection is closed and disposed
            ' after every call. The Nothing checks cover a failure before the command was created.
            If cmSeznam IsNot Nothing AndAlso cmSeznam.Connection IsNot Nothing Then
                cmSeznam.Connection.Close()
                cmSeznam.Connection.Dispose()
            End If

        End Try

        Return Result

    End Function

    ''' <summary>
    ''' Returns at most 500 rows in every search location, and fewer once archived groups without
    ''' stock are dropped in the read loop. Kod is matched with SQL LIKE after Rezim adds the
    ''' wildcards. StockSetting decides which stock columns and joins exist, and IDPartner with
    ''' IDProvozovna select the basket rows whose quantities fill BasketMJ.
    ''' </summary>
    Public Shared Function SearchInSystem(ByVal Kod As String, _
                                          ByVal Rezim As InterfaceDefinition.Enums.SearchModeTextPosition, _
                                          ByVal Location As InterfaceDefinition.Enums.CatalogSearchLocation, _
                                          ByVal FilterBrands As Boolean, _
                                          ByVal FilteredBrand As String, _
                                          ByVal StockSetting As InterfaceDefinition.StockViewSetting, _
                                          ByVal IDPartner As Integer, _
                                          ByVal IDProvozovna As Integer) As InterfaceDefinition.RALMETEC.WebCatalogResult

        ' Turns the search text into a LIKE pattern. For example, "ABC" becomes "ABC%" for
        ' StartsWith, "%ABC%" for Contains and "%ABC" for EndsWith. Equals and any other mode
        ' leave Kod unchanged, so LIKE then compares whole values unless Kod itself holds
        ' wildcards.
        Select Case Rezim
            Case InterfaceDefinition.Enums.SearchModeTextPosition.StartsWith
                Kod = Kod & "%"
            Case InterfaceDefinition.Enums.SearchModeTextPosition.Contains
                Kod = "%" & Kod & "%"
            Case InterfaceDefinition.Enums.SearchModeTextPosition.EndsWith
                Kod = "%" & Kod
            Case InterfaceDefinition.Enums.SearchModeTextPosition.Equals
                Kod = Kod
        End Select


        ' SQLText is assembled piece by piece in the chosen branch. KodFindable stays empty except
        ' in the Name branch, yet it is still bound as a parameter below.
        Dim SQLText As String = ""
        Dim KodFindable As String = ""

        Select Case Location

            ' FullText matches only Kod_Zbozi against @Kod, inside a subquery capped at 500
            ' visible level-1 rows (eshop_hide not set).
            Case InterfaceDefinition.Enums.CatalogSearchLocation.FullText

                SQLText &= "SELECT    Skupiny.ID as ID_Skupina, "
                SQLText &= "          Skupiny.Kod_Zbozi  as KodSkupiny, Skupiny.Kod_OE  as Kod_OE, "
                SQLText &= "          Skupiny.TecDoc_BrandName as Znacka , "
                SQLText &= "			isnull(Skupiny.Archivace,0) as Archivace, "
                SQLText &= "          isnull(GLOBAL_DPH_Sazby.Hodnota,0.0) as DPHSazba , "
                SQLText &= "          isnull(GLOBAL_DPH_Sazby.ID,-1) as IDDPH , "
                ' When the main warehouse has eshopfictivestateshow = 1, its fixed
                ' eshopfictivestate is shown instead of real stock. Real stock is the sum over the
                ' group's level-2 products of MJ_FIFO minus MJ_Rezervace in that warehouse. If the
                ' warehouse row is missing, both settings become 0 through the ON 1=1 left join,
                ' so real stock is shown.
                SQLText &= "          case sklad_hlavni.eshopfictivestateshow when 1 then sklad_hlavni.eshopfictivestate else isnull(Sklad_Hlavni.MJ_FIFO,0.0) end as MJ_FIFO_Hlavni, "
                ' Display name of the main warehouse, or an empty string when no warehouse row has
                ' that ID.
                SQLText &= "			isnull((SELECT NameEshop FROM PROVOZOVNY_CIS_Sklady with (nolock) WHERE ID=" & StockSetting.HlavniSkladID & "),'') as NazevSkladu_Hlavni, "

                ' Adds one column MJ_FIFO_<ID> per extra warehouse. It relies on the join loop
                ' below adding a matching Sklad_<ID> alias for the same Items. Each ID becomes an
                ' alias, so IDs in Items must be distinct.
                For Each Itm As InterfaceDefinition.StockItem In StockSetting.Items
                    SQLText &= " isnull(Sklad_" & Itm.ID & ".MJ_FIFO,0.0) as MJ_FIFO_" & Itm.ID & ", "
                Next

                ' The same ViewDistributionStock flag guards this column, its join and the read at
                ' the end of the loop. All three must change together, or the query or the reader
                ' fails.
                If StockSetting.ViewDistributionStock Then
                    SQLText &= "			isnull(SkladDodavatele.MJ_Skladem,0.0) as MJ_Skladem_Dodavatel, "
                End If
                SQLText &= "          isnull(Skupiny.Eshop_Popis,'') as Eshop_Popis, "
                SQLText &= "          isnull(Skupiny.Popis,'') as Popis, "
                SQLText &= "          isnull(Skupiny.Nazev_2,'') as Nazev_2, "
                'text for system parts
                SQLText &= "          isnull(Skupiny.has_replacing,0) as has_replacing, "
                SQLText &= "			isnull(Skupiny.MinOrderMJ, 0) MinOrderMJ, "
                SQLText &= "          isnull(SKLAD_CIS_Nazvy.Nazev,'') as Nazev, "
                ' BasketMJ is the partner's basket quantity for the group. SystemParts counts
                ' cross_rozklady rows where the group is id_celek and both type IDs are 1, and the
                ' read loop only tests it for > 0.
                SQLText &= "          isnull(Basket.MJ,0.0) as BasketMJ, isnull((select count(id) as systemparts from cross_rozklady where id_celek = skupiny.id and id_typ_celek = 1 and id_typ_dil = 1), 0) as SystemParts, "
                ' FOR XML PATH('') joins one "partner;quantity|" piece per supplier into a single
                ' string, for example "12;5|40;3|". String2DS parses it later.
                SQLText &= "			(select cast(id_partner as varchar) + ';' + cast(isnull(sum(mj_skladem),0) as varchar) + '|' from system_kontakty_dodavatele_stavskladu with(nolock) where id_skupina = Skupiny.ID group by id_partner, id_skupina for xml path('')) ds " & vbNewLine
                ' Same as ds but keyed per supplier branch as "partner_branch;quantity|", with a
                ' missing branch written as -1, for example "12_-1;5|". String2DSB parses it.
                SQLText &= "			, (select cast(id_partner as varchar) + '_' + cast(isnull(idpobocka,-1) as varchar) + ';' + cast(isnull(sum(mj_skladem),0) as varchar) + '|' from system_kontakty_dodavatele_stavskladu with(nolock) where id_skupina = Skupiny.ID group by id_partner, idpobocka, id_skupina for xml path('')) dsb " & vbNewLine
                ' The Kod filter is added only when the pattern is not empty. With Equals and an
                ' empty Kod, the first 500 visible groups come back. With StartsWith, an empty Kod
                ' becomes "%", so the filter is kept and still matches every non-null Kod_Zbozi.
                SQLText &= "FROM      (SELECT TOP 500 * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1 and isnull(eshop_hide,0)=0 " _
                                     & IIf(FilterBrands, " AND SKLAD_Produkty.TecDoc_BrandName=@FilteredBrand", "") _
                                     & " " & IIf(Len(Kod) > 0, " AND (Kod_Zbozi Like @Kod)", "") & ") Skupiny              "
                SQLText &= "          LEFT JOIN "
                SQLText &= "          SKLAD_CIS_Nazvy with (nolock) "
                SQLText &= "          ON Skupiny.ID_Nazev=SKLAD_CIS_Nazvy.ID "
                SQLText &= "           LEFT JOIN  "
                SQLText &= "           GLOBAL_DPH_Sazby with (nolock) ON GLOBAL_DPH_Sazby.ID = Skupiny.ID_SazbaDPH "
                ' nazev jen do skupin, data pro webresult
                SQLText &= "          LEFT JOIN (SELECT Sum(SkladKarty.MJ_FIFO) as MJ_FIFO, Produkty.ID_Parent as ID_Skupina, isnull(pcs.eshopfictivestate,0) eshopfictivestate, isnull(pcs.eshopfictivestateshow, 0) eshopfictivestateshow FROM (SELECT ID,ID_Parent FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty LEFT JOIN " _
                                   & "(SELECT isnull(MJ_FIFO,0.0) - isnull(MJ_Rezervace,0.0) as MJ_FIFO, ID_Produkt FROM SKLAD_Karty with (nolock) WHERE ID_Sklad=" & StockSetting.HlavniSkladID & ") SkladKarty " _
                                   & " ON SkladKarty.ID_Produkt=Produkty.ID LEFT JOIN (SELECT EshopFictiveState, EshopFictiveStateShow FROM PROVOZOVNY_CIS_SKLADY WHERE ID=" & StockSetting.HlavniSkladID & ") pcs ON 1=1 GROUP BY Produkty.ID_Parent, pcs.eshopfictivestate, pcs.eshopfictivestateshow) Sklad_Hlavni ON Sklad_Hlavni.ID_Skupina=Skupiny.ID " & vbNewLine
                ' Each extra warehouse gets its own summed-stock subquery aliased Sklad_<ID>.
                ' These are the aliases that the MJ_FIFO_<ID> columns above refer to.
                For Each Itm As InterfaceDefinition.StockItem In StockSetting.Items
                    Dim SItm As InterfaceDefinition.StockItem = Itm
                    SQLText &= "       LEFT JOIN (SELECT Sum(SkladKarty.MJ_FIFO) as MJ_FIFO, Produkty.ID_Parent as ID_Skupina FROM (SELECT ID,ID_Parent FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty LEFT JOIN " _
                                       & "(SELECT isnull(MJ_FIFO,0.0) - isnull(MJ_Rezervace,0.0) as MJ_FIFO, ID_Produkt FROM SKLAD_Karty with (nolock) WHERE ID_Sklad=" & SItm.ID & ") SkladKarty " _
                                       & " ON SkladKarty.ID_Produkt=Produkty.ID  GROUP BY Produkty.ID_Parent) Sklad_" & SItm.ID & " ON Sklad_" & SItm.ID & ".ID_Skupina=Skupiny.ID"
                Next
                If StockSetting.ViewDistributionStock Then
                    SQLText &= "            Left Join (SELECT SUM(MJ_Skladem) as MJ_Skladem ,ID_Skupina FROM SYSTEM_Kontakty_Dodavatele_StavSkladu with (nolock) GROUP BY ID_Skupina) SkladDodavatele ON SkladDodavatele.ID_Skupina=Skupiny.ID "
                End If
                ' Sums MJ_Objednano of SHOP_Basket rows with ID_Objednavka = -1 for this partner
                ' and branch, per group. Groups without such rows get BasketMJ 0 through the
                ' isnull in the select list.
                SQLText &= "      LEFT JOIN " _
                                  & "  (SELECT isnull(Sum(MJ_Objednano),0.0) as MJ , ID_Skupina FROM (SELECT * FROM SHOP_Basket with (nolock) WHERE ID_Objednavka=-1 AND ID_Zakaznik=" & IDPartner & " AND ID_Zakaznik_Provozovna=" & IDProvozovna & ") Basket GROUP BY ID_Skupina)" _
                                  & " Basket "
                SQLText &= "      ON Basket.ID_Skupina=Skupiny.ID "

            ' Name builds the same select list as FullText. Its code filter also tries
            ' TecDoc_Kod_Pair and Kod_OE against @KodFindable.
            Case InterfaceDefinition.Enums.CatalogSearchLocation.Name

                SQLText &= "SELECT    Skupiny.ID as ID_Skupina, "
                SQLText &= "          Skupiny.Kod_Zbozi  as KodSkupiny, Skupiny.Kod_OE  as Kod_OE, "
                SQLText &= "          Skupiny.TecDoc_BrandName as Znacka , "
                SQLText &= "			isnull(Skupiny.Archivace,0) as Archivace, "
                SQLText &= "          isnull(GLOBAL_DPH_Sazby.Hodnota,0.0) as DPHSazba , "
                SQLText &= "          isnull(GLOBAL_DPH_Sazby.ID,-1) as IDDPH , "
                SQLText &= "          case sklad_hlavni.eshopfictivestateshow when 1 then sklad_hlavni.eshopfictivestate else isnull(Sklad_Hlavni.MJ_FIFO,0.0) end as MJ_FIFO_Hlavni, "
                SQLText &= "			isnull((SELECT NameEshop FROM PROVOZOVNY_CIS_Sklady with (nolock) WHERE ID=" & StockSetting.HlavniSkladID & "),'') as NazevSkladu_Hlavni, "
                For Each Itm As InterfaceDefinition.StockItem In StockSetting.Items
                    SQLText &= " isnull(Sklad_" & Itm.ID & ".MJ_FIFO,0.0) as MJ_FIFO_" & Itm.ID & ", "
                Next
                If StockSetting.ViewDistributionStock Then
                    SQLText &= "			isnull(SkladDodavatele.MJ_Skladem,0.0) as MJ_Skladem_Dodavatel, "
                End If
                SQLText &= "          isnull(Skupiny.Eshop_Popis,'') as Eshop_Popis, "
                SQLText &= "          isnull(Skupiny.Popis,'') as Popis, "
                SQLText &= "          isnull(Skupiny.Nazev_2,'') as Nazev_2, "
                'text for system parts
                SQLText &= "          isnull(Skupiny.has_replacing,0) as has_replacing, "
                SQLText &= "			isnull(Skupiny.MinOrderMJ, 0) MinOrderMJ, "
                SQLText &= "          isnull(SKLAD_CIS_Nazvy.Nazev,'') as Nazev, "
                SQLText &= "          isnull(Basket.MJ,0.0) as BasketMJ, isnull((select count(id) as systemparts from cross_rozklady where id_celek = skupiny.id and id_typ_celek = 1 and id_typ_dil = 1), 0) as SystemParts, "
                SQLText &= "			(select cast(id_partner as varchar) + ';' + cast(isnull(sum(mj_skladem),0) as varchar) + '|' from system_kontakty_dodavatele_stavskladu with(nolock) where id_skupina = Skupiny.ID group by id_partner, id_skupina for xml path('')) ds " & vbNewLine
                SQLText &= "			, (select cast(id_partner as varchar) + '_' + cast(isnull(idpobocka,-1) as varchar) + ';' + cast(isnull(sum(mj_skladem),0) as varchar) + '|' from system_kontakty_dodavatele_stavskladu with(nolock) where id_skupina = Skupiny.ID group by id_partner, idpobocka, id_skupina for xml path('')) dsb " & vbNewLine
                ' KodFindable is derived from Kod after the wildcards were added, so the converted
                ' pattern keeps the chosen match mode.
                KodFindable = cConvertFindableString(Kod)
                ' A group matches when Kod_Zbozi fits @Kod, or when either TecDoc_Kod_Pair or
                ' Kod_OE fits @KodFindable. The 500-row cap is applied inside the subquery, as in
                ' FullText.
                SQLText &= "FROM      (SELECT TOP 500 * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1 and isnull(eshop_hide,0)=0 " _
                                     & IIf(FilterBrands, " AND SKLAD_Produkty.TecDoc_BrandName=@FilteredBrand", "") _
                                     & " " & IIf(Len(Kod) > 0, " AND (Kod_Zbozi Like @Kod OR TecDoc_Kod_Pair Like @KodFindable OR Kod_OE Like @KodFindable)", "") & ") Skupiny              "
                SQLText &= "          LEFT JOIN "
                SQLText &= "          SKLAD_CIS_Nazvy with (nolock) "
                SQLText &= "          ON Skupiny.ID_Nazev=SKLAD_CIS_Nazvy.ID "
                SQLText &= "           LEFT JOIN  "
                SQLText &= "           GLOBAL_DPH_Sazby with (nolock) ON GLOBAL_DPH_Sazby.ID = Skupiny.ID_SazbaDPH "
                ' nazev jen do skupin, data pro webresult
                SQLText &= "          LEFT JOIN (SELECT Sum(SkladKarty.MJ_FIFO) as MJ_FIFO, Produkty.ID_Parent as ID_Skupina, isnull(pcs.eshopfictivestate,0) eshopfictivestate, isnull(pcs.eshopfictivestateshow, 0) eshopfictivestateshow FROM (SELECT ID,ID_Parent FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty LEFT JOIN " _
                                   & "(SELECT isnull(MJ_FIFO,0.0) - isnull(MJ_Rezervace,0.0) as MJ_FIFO, ID_Produkt FROM SKLAD_Karty with (nolock) WHERE ID_Sklad=" & StockSetting.HlavniSkladID & ") SkladKarty " _
                                   & " ON SkladKarty.ID_Produkt=Produkty.ID LEFT JOIN (SELECT EshopFictiveState, EshopFictiveStateShow FROM PROVOZOVNY_CIS_SKLADY WHERE ID=" & StockSetting.HlavniSkladID & ") pcs ON 1=1 GROUP BY Produkty.ID_Parent, pcs.eshopfictivestate, pcs.eshopfictivestateshow) Sklad_Hlavni ON Sklad_Hlavni.ID_Skupina=Skupiny.ID " & vbNewLine
                For Each Itm As InterfaceDefinition.StockItem In StockSetting.Items
                    Dim SItm As InterfaceDefinition.StockItem = Itm
                    SQLText &= "       LEFT JOIN (SELECT Sum(SkladKarty.MJ_FIFO) as MJ_FIFO, Produkty.ID_Parent as ID_Skupina FROM (SELECT ID,ID_Parent FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty LEFT JOIN " _
                                       & "(SELECT isnull(MJ_FIFO,0.0) - isnull(MJ_Rezervace,0.0) as MJ_FIFO, ID_Produkt FROM SKLAD_Karty with (nolock) WHERE ID_Sklad=" & SItm.ID & ") SkladKarty " _
                                       & " ON SkladKarty.ID_Produkt=Produkty.ID  GROUP BY Produkty.ID_Parent) Sklad_" & SItm.ID & " ON Sklad_" & SItm.ID & ".ID_Skupina=Skupiny.ID"
                Next

                If StockSetting.ViewDistributionStock Then
                    SQLText &= "            Left Join (SELECT SUM(MJ_Skladem) as MJ_Skladem ,ID_Skupina FROM SYSTEM_Kontakty_Dodavatele_StavSkladu with (nolock) GROUP BY ID_Skupina) SkladDodavatele ON SkladDodavatele.ID_Skupina=Skupiny.ID "
                End If
                SQLText &= "      LEFT JOIN " _
                                  & "  (SELECT isnull(Sum(MJ_Objednano),0.0) as MJ , ID_Skupina FROM (SELECT * FROM SHOP_Basket with (nolock) WHERE ID_Objednavka=-1 AND ID_Zakaznik=" & IDPartner & " AND ID_Zakaznik_Provozovna=" & IDProvozovna & ") Basket GROUP BY ID_Skupina)" _
                                  & " Basket "
                SQLText &= "      ON Basket.ID_Skupina=Skupiny.ID "

            ' CustomProductNumber searches the combined name text rather than codes, and it
            ' returns an empty Kod_OE for every row.
            Case InterfaceDefinition.Enums.CatalogSearchLocation.CustomProductNumber

                ' Here TOP 500 applies to the final joined and filtered result, not to the inner
                ' product subquery.
                SQLText &= "SELECT    TOP 500 "
                SQLText &= "          Skupiny.ID as ID_Skupina, "
                SQLText &= "          isnull(Skupiny.Kod_Zbozi,'')  as KodSkupiny, '' as Kod_OE, "
                SQLText &= "          isnull(Skupiny.TecDoc_BrandName,'') as Znacka , "
                SQLText &= "			isnull(Skupiny.Archivace,0) as Archivace, "
                SQLText &= "          isnull(GLOBAL_DPH_Sazby.ID,-1) as IDDPH , "
                SQLText &= "          isnull(GLOBAL_DPH_Sazby.Hodnota,0.0) as DPHSazba , "
                SQLText &= "          case sklad_hlavni.eshopfictivestateshow when 1 then sklad_hlavni.eshopfictivestate else isnull(Sklad_Hlavni.MJ_FIFO,0.0) end as MJ_FIFO_Hlavni, "
                SQLText &= "			isnull((SELECT NameEshop FROM PROVOZOVNY_CIS_Sklady with (nolock) WHERE ID=" & StockSetting.HlavniSkladID & "),'') as NazevSkladu_Hlavni, "
                For Each Itm As InterfaceDefinition.StockItem In StockSetting.Items
                    SQLText &= " isnull(Sklad_" & Itm.ID & ".MJ_FIFO,0.0) as MJ_FIFO_" & Itm.ID & ", "
                Next
                If StockSetting.ViewDistributionStock Then
                    SQLText &= "			isnull(SkladDodavatele.MJ_Skladem,0.0) as MJ_Skladem_Dodavatel, "
                End If
                SQLText &= "          isnull(Skupiny.Eshop_Popis,'') as Eshop_Popis, "
                SQLText &= "          isnull(Skupiny.Popis,'') as Popis, "
                SQLText &= "          isnull(Skupiny.Nazev_2,'') as Nazev_2, "
                'text for system parts
                SQLText &= "          isnull(Skupiny.has_replacing,0) as has_replacing, "
                SQLText &= "			isnull(Skupiny.MinOrderMJ, 0) MinOrderMJ, "
                SQLText &= "          isnull(SKLAD_CIS_Nazvy.Nazev,'') as Nazev, "
                SQLText &= "          isnull(Basket.MJ,0.0) as BasketMJ, isnull((select count(id) as systemparts from cross_rozklady where id_celek = skupiny.id and id_typ_celek = 1 and id_typ_dil = 1), 0) as SystemParts, "
                SQLText &= "			(select cast(id_partner as varchar) + ';' + cast(isnull(sum(mj_skladem),0) as varchar) + '|' from system_kontakty_dodavatele_stavskladu with(nolock) where id_skupina = Skupiny.ID group by id_partner, id_skupina for xml path('')) ds " & vbNewLine
                SQLText &= "			, (select cast(id_partner as varchar) + '_' + cast(isnull(idpobocka,-1) as varchar) + ';' + cast(isnull(sum(mj_skladem),0) as varchar) + '|' from system_kontakty_dodavatele_stavskladu with(nolock) where id_skupina = Skupiny.ID group by id_partner, idpobocka, id_skupina for xml path('')) dsb " & vbNewLine
                ' The inner subquery applies only the visibility and brand filters. The text
                ' filter is the WHERE clause appended after all joins.
                SQLText &= "FROM      (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1 and isnull(eshop_hide,0)=0 " _
                                     & IIf(FilterBrands, " AND SKLAD_Produkty.TecDoc_BrandName=@FilteredBrand", "") _
                                     & ") Skupiny              "
                SQLText &= "          LEFT JOIN "
                SQLText &= "          SKLAD_CIS_Nazvy with (nolock) "
                SQLText &= "          ON Skupiny.ID_Nazev=SKLAD_CIS_Nazvy.ID "
                SQLText &= "           LEFT JOIN  "
                SQLText &= "           GLOBAL_DPH_Sazby with (nolock) ON GLOBAL_DPH_Sazby.ID = Skupiny.ID_SazbaDPH "
                ' nazev jen do skupin, data pro webresult
                SQLText &= "          LEFT JOIN (SELECT Sum(SkladKarty.MJ_FIFO) as MJ_FIFO, Produkty.ID_Parent as ID_Skupina, isnull(pcs.eshopfictivestate,0) eshopfictivestate, isnull(pcs.eshopfictivestateshow, 0) eshopfictivestateshow FROM (SELECT ID,ID_Parent FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty LEFT JOIN " _
                                   & "(SELECT isnull(MJ_FIFO,0.0) - isnull(MJ_Rezervace,0.0) as MJ_FIFO, ID_Produkt FROM SKLAD_Karty with (nolock) WHERE ID_Sklad=" & StockSetting.HlavniSkladID & ") SkladKarty " _
                                   & " ON SkladKarty.ID_Produkt=Produkty.ID LEFT JOIN (SELECT EshopFictiveState, EshopFictiveStateShow FROM PROVOZOVNY_CIS_SKLADY WHERE ID=" & StockSetting.HlavniSkladID & ") pcs ON 1=1 GROUP BY Produkty.ID_Parent, pcs.eshopfictivestate, pcs.eshopfictivestateshow) Sklad_Hlavni ON Sklad_Hlavni.ID_Skupina=Skupiny.ID " & vbNewLine
                For Each Itm As InterfaceDefinition.StockItem In StockSetting.Items
                    Dim SItm As InterfaceDefinition.StockItem = Itm
                    SQLText &= "       LEFT JOIN (SELECT Sum(SkladKarty.MJ_FIFO) as MJ_FIFO, Produkty.ID_Parent as ID_Skupina FROM (SELECT ID,ID_Parent FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty LEFT JOIN " _
                                       & "(SELECT isnull(MJ_FIFO,0.0) - isnull(MJ_Rezervace,0.0) as MJ_FIFO, ID_Produkt FROM SKLAD_Karty with (nolock) WHERE ID_Sklad=" & SItm.ID & ") SkladKarty " _
                                       & " ON SkladKarty.ID_Produkt=Produkty.ID  GROUP BY Produkty.ID_Parent) Sklad_" & SItm.ID & " ON Sklad_" & SItm.ID & ".ID_Skupina=Skupiny.ID"
                Next
                If StockSetting.ViewDistributionStock Then
                    SQLText &= "            Left Join "
                    SQLText &= "            (SELECT SUM(MJ_Skladem) as MJ_Skladem ,ID_Skupina FROM SYSTEM_Kontakty_Dodavatele_StavSkladu with (nolock) GROUP BY ID_Skupina) SkladDodavatele ON SkladDodavatele.ID_Skupina=Skupiny.ID "
                End If
                SQLText &= "      LEFT JOIN " _
                                  & "  (SELECT isnull(Sum(MJ_Objednano),0.0) as MJ , ID_Skupina FROM (SELECT * FROM SHOP_Basket with (nolock) WHERE ID_Objednavka=-1 AND ID_Zakaznik=" & IDPartner & " AND ID_Zakaznik_Provozovna=" & IDProvozovna & ") Basket GROUP BY ID_Skupina)" _
                                  & " Basket ON Basket.ID_Skupina=Skupiny.ID "

                ' Matches "Nazev Nazev_2" with a space between them. For example, Contains with
                ' "oil" finds "Filter oil" and also "Brake fluid oil-free".
                SQLText &= " WHERE  isnull(SKLAD_CIS_Nazvy.Nazev,'') + ' ' + isnull(Skupiny.Nazev_2,'') Like @Kod"

        End Select

        ' All three parameters are always added, even when the chosen SQL does not reference them.
        ' Nothing is turned into an empty string so every parameter carries a value.
        Dim cmSeznam As New SqlClient.SqlCommand(SQLText, Connection)
        cmSeznam.Parameters.AddWithValue("@Kod", If(Kod, ""))
        cmSeznam.Parameters.AddWithValue("@KodFindable", If(KodFindable, ""))
        cmSeznam.Parameters.AddWithValue("@FilteredBrand", If(FilteredBrand, ""))
        Dim dr As SqlClient.SqlDataReader = Nothing
        Dim vysledek As New InterfaceDefinition.RALMETEC.WebCatalogResult
        Try
        dr = cmSeznam.ExecuteReader
        While dr.Read

            Dim Itm As InterfaceDefinition.RALMETEC.CatalogItem
            ' Appending "" turns DBNull columns into empty strings before they reach the
            ' constructor.
            Itm = New InterfaceDefinition.RALMETEC.CatalogItem(CType(dr("ID_Skupina"), Integer),
                                                          dr("KodSkupiny") & "",
                                                          dr("Nazev") & "",
                                                          dr("Nazev_2") & "",
                                                          dr("Znacka") & "",
                                                          dr("Eshop_Popis") & "",
                                                          "",
                                                          False,
                                                          Val(dr("IDDPH") & ""),
                                                          cSysnum(dr("DPHSazba") & ""),
                                                          cSysnum(dr("BasketMJ") & ""),
                                                          InterfaceDefinition.RALMETEC.CatalogItem.ItemStateInfoOptions._NA,
                                                          InterfaceDefinition.RALMETEC.CatalogItem.ItemReturnInfoOptions._Default,
                                                          1.0)
            ' A MinOrderMJ of 0 (including the isnull default) becomes 1, so 0 maps to 1 and 5
            ' stays 5.
            Itm.MinimumOrderSize = IIf(dr("MinOrderMJ") = New Double(), 1, dr("MinOrderMJ"))
            Itm.HasSystemReplacements = dr("has_replacing") > 0
            Itm.HasSystemParts = dr("SystemParts") > 0
            Itm.KodOE = dr("Kod_OE") & String.Empty

            Dim WebItm As New InterfaceDefinition.RALMETEC.WebCatalogItem(Itm, InterfaceDefinition.RALMETEC.WebCatalogItem.WebCatalogItemSourceType.System)

            ' Fills per-warehouse stock from the row. Sklady is cleared first so it ends up
            ' holding exactly the IDs in StockSetting.Items.
            Itm.StavySkladu.Sklad_Hlavni_Dispozice = cSysnum(dr("MJ_FIFO_Hlavni") & "")
            Itm.StavySkladu.Sklady.Clear()
            For Each Itm2 As InterfaceDefinition.StockItem In StockSetting.Items
                Itm.StavySkladu.Sklady.Add(Itm2.ID, dr("MJ_FIFO_" & Itm2.ID))
            Next

            Itm.StavySkladu.SkladyDS.Clear()
            ' Unparsable or empty ds text yields an empty list, so the merge block below is
            ' skipped.
            Dim ds As String = dr("ds") & String.Empty
            Itm.StavySkladu.SkladyDS = String2DS(ds)

            Dim dsb As String = dr("dsb") & String.Empty
            Itm.StavySkladu.SkladyDSB = String2DSB(dsb)
            ' Read only when the query included MJ_Skladem_Dodavatel, which is under the same flag
            ' as the column.
            If StockSetting.ViewDistributionStock Then
                Itm.StavySkladu.Sklad_Dodavatel_Dispozice = cSysnum(dr("MJ_Skladem_Dodavatel") & "")
            End If

            ' Moves stock of suppliers that Distributor2Stock maps to a warehouse from supplier
            ' stock into that warehouse. Example: SkladyDS {12: 5}, mapping 12 to 3, Sklady(3) = 2
            ' and supplier stock 8 become Sklady(3) = 7, supplier stock 3 and SkladyDS(12) = 0.
            If Itm.StavySkladu.SkladyDS.Count > 0 Then
                ' The keys are copied first because assigning a value in the SortedList while
                ' enumerating its Keys would invalidate the enumerator.
                Dim Ds_ID_def As List(Of Integer) = New List(Of Integer)
                For Each ItmID As Integer In Itm.StavySkladu.SkladyDS.Keys
                    Ds_ID_def.Add(ItmID)
                Next

                For Each ItmID As Integer In Ds_ID_def

                    If StockSetting.Distributor2Stock.ContainsKey(ItmID) Then

                        Dim ID_Sklad As Integer = StockSetting.Distributor2Stock(ItmID)
                        Dim Mn As Decimal = Itm.StavySkladu.SkladyDS(ItmID)

                        ' Sklady holds only IDs added from StockSetting.Items, so the mapped
                        ' warehouse ID needs to be among them.
                        Itm.StavySkladu.Sklady(ID_Sklad) += Mn
                        Itm.StavySkladu.Sklad_Dodavatel_Dispozice -= Mn

                        ' Zeroed rather than removed, so the moved quantity is not counted again
                        ' as supplier stock while the key stays.
                        Itm.StavySkladu.SkladyDS(ItmID) = 0

                    End If

                Next

            End If

            ' Same move per supplier branch, using DistributorBranch2Stock. Its keys must use the
            ' "partner_branch" text form produced by the dsb column, for example "12_-1".
            If Itm.StavySkladu.SkladyDSB.Count > 0 Then
                Dim Ds_ID_def As List(Of String) = New List(Of String)
                For Each ItmID As String In Itm.StavySkladu.SkladyDSB.Keys
                    Ds_ID_def.Add(ItmID)
                Next

                For Each ItmID As String In Ds_ID_def

                    If StockSetting.DistributorBranch2Stock.ContainsKey(ItmID) Then

                        Dim ID_Sklad As Integer = StockSetting.DistributorBranch2Stock(ItmID)
                        Dim Mn As Decimal = Itm.StavySkladu.SkladyDSB(ItmID)

                        Itm.StavySkladu.Sklady(ID_Sklad) += Mn
                        Itm.StavySkladu.Sklad_Dodavatel_Dispozice -= Mn

                        Itm.StavySkladu.SkladyDSB(ItmID) = 0

                    End If

                Next

            End If

            ' An archived group (Archivace > 0) is kept only if StavSkladuMimoDS is above 0, and
            ' that value is computed only for a valid item. A non-archived group is always kept,
            ' while an archived one with 0 stock is dropped.
            Dim SkryvatArchivaci As Boolean = dr("Archivace") > 0
            Dim StavSkladuMimoDS As Double = 0
            If Itm.Valid Then
                StavSkladuMimoDS = Itm.StavySkladu.StavSkladuMimoDS(StockSetting)
            End If

            If Not SkryvatArchivaci Or (SkryvatArchivaci And StavSkladuMimoDS > 0) Then
                vysledek.Add(WebItm)
            End If


        End While
        Finally
            ' Runs even if reading throws. dr is still Nothing if ExecuteReader itself failed.
            Close(dr, cmSeznam)
        End Try

        Return vysledek

    End Function

    ''' <summary>
    ''' Enriches the given result in place and returns it. Details are fetched once for all distinct
    ''' group IDs and prices once for all distinct product IDs, instead of per item. Result is
    ''' indexed from 1 to Count.
    ''' </summary>
    Public Shared Function WebCatalogResultToWebCatalogResultWithDetails(ByVal Result As InterfaceDefinition.RALMETEC.WebCatalogResult, ByVal StockSetting As InterfaceDefinition.StockViewSetting, ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal ProviderIDSklad As Integer, ByVal UseEshopDiscount As Boolean) As InterfaceDefinition.RALMETEC.WebCatalogResult

        ' The elapsed time from here to the end is stored on the result.
        Dim StartTime As Date = Now


        ' The Collection is keyed by the group ID converted to text, which makes Contains a
        ' duplicate check. An ID of -1 is skipped, so it is never sent to the detail lookup.
        Dim colSkupiny As Collection = New Collection
        Dim i As Integer
        For i = 1 To Result.Count
            If Not colSkupiny.Contains(Result.Item(i).CatalogItem.IDSkupina) AndAlso Result.Item(i).CatalogItem.IDSkupina <> -1 Then
                colSkupiny.Add(Result.Item(i).CatalogItem.IDSkupina, Result.Item(i).CatalogItem.IDSkupina)
            End If
        Next

        ' Runs before the price step, which reads IDProdukt from the CatalogItemDetail assigned in
        ' the loop below.
        Dim details As InterfaceDefinition.RALMETEC.CatalogItemDetailResult_Priorized = Core.Shared.NETCore.Produkty.Produkty.GetCatalogItemDetails_Priorized(colSkupiny, StockSetting, IDPartner, IDProvozovna, ProviderIDSklad)
        Dim Det As InterfaceDefinition.RALMETEC.CatalogItemDetail
        For i = 1 To Result.Count
            Det = details.ItemByIDSkupina(Result.Item(i).CatalogItem.IDSkupina)
            Result.Item(i).CatalogItemDetail = Det
        Next

        ' Collects distinct product IDs from the details in the same way, leaving out -1.
        Dim colProdukty As Collection = New Collection
        For i = 1 To Result.Count
            If Not colProdukty.Contains(Result.Item(i).CatalogItemDetail.IDProdukt) AndAlso Result.Item(i).CatalogItemDetail.IDProdukt <> -1 Then
                colProdukty.Add(Result.Item(i).CatalogItemDetail.IDProdukt, Result.Item(i).CatalogItemDetail.IDProdukt)
            End If
        Next

        ' Prices for the collected products for this partner and branch; UseEshopDiscount is
        ' passed through unchanged.
        Dim prices As InterfaceDefinition.RALMETEC.CatalogItemPriceResult = NETCore.Ceny.Prodejni.Zakaznika.Cena(IDPartner, IDProvozovna, colProdukty, UseEshopDiscount)
        Dim Prc As InterfaceDefinition.RALMETEC.CatalogItemPrice
        For i = 1 To Result.Count
            Prc = prices.ItemByIDProdukt(Result.Item(i).CatalogItemDetail.IDProdukt)
            Result.Item(i).CatalogItemDetail.Cena = Prc
        Next
        ' Tick difference in 100-nanosecond units, so 1.5 seconds is stored as 15,000,000.
        Result.ResultTimeSystemAdditional = Now.Ticks - StartTime.Ticks

        Return Result

    End Function

    ''' <summary>
    ''' Parses the ds text into supplier ID and quantity. "12;5|40;3|" gives {12: 5, 40: 3}. Empty
    ''' pieces are skipped, and a piece without exactly two parts is ignored.
    ''' </summary>
    Private Shared Function String2DS(ByVal ds As String) As SortedList(Of Integer, Double)

        Dim vysledek As SortedList(Of Integer, Double) = New SortedList(Of Integer, Double)
        Dim Arr() As String
        Try

            Arr = ds.Split(New String() {"|"}, StringSplitOptions.RemoveEmptyEntries)

            If Arr IsNot Nothing AndAlso Arr.Length > 0 Then
                Dim Arr2() As String
                For Each Itm As String In Arr
                    Arr2 = Itm.Split(New String() {";"}, StringSplitOptions.RemoveEmptyEntries)
                    ' Val reads the leading number, so non-numeric text gives 0.
                    If Arr2 IsNot Nothing AndAlso Arr2.Length = 2 Then
                        Dim ID_Dodavatel As Integer = Val(Arr2(0))
                        Dim Mn As Double = Val(Arr2(1))
                        vysledek.Add(ID_Dodavatel, Mn)
                    End If
                Next
            End If

        Catch ex As Exception
            ' Any exception, such as a duplicate supplier ID making Add throw, discards everything
            ' parsed so far and returns an empty list.
            vysledek = New SortedList(Of Integer, Double)
        End Try

        Return vysledek

    End Function

    ''' <summary>
    ''' Same parsing as String2DS, but the key stays text. "12_-1;5|" gives {"12_-1": 5}, and an
    ''' exception again yields an empty list.
    ''' </summary>
    Private Shared Function String2DSB(ByVal dsb As String) As SortedList(Of String, Double)

        Dim vysledek As SortedList(Of String, Double) = New SortedList(Of String, Double)
        Dim Arr() As String
        Try

            Arr = dsb.Split(New String() {"|"}, StringSplitOptions.RemoveEmptyEntries)

            If Arr IsNot Nothing AndAlso Arr.Length > 0 Then
                Dim Arr2() As String
                For Each Itm As String In Arr
                    Arr2 = Itm.Split(New String() {";"}, StringSplitOptions.RemoveEmptyEntries)
                    If Arr2 IsNot Nothing AndAlso Arr2.Length = 2 Then
                        ' The key is kept verbatim, so it must match the keys of
                        ' StockSetting.DistributorBranch2Stock character for character.
                        Dim ID_Dodavatel As String = Arr2(0)
                        Dim Mn As Double = Val(Arr2(1))
                        vysledek.Add(ID_Dodavatel, Mn)
                    End If
                Next
            End If

        Catch ex As Exception
            vysledek = New SortedList(Of String, Double)
        End Try

        Return vysledek

    End Function

#End Region

End Class
