' Fills an existing CatalogItemPriceResult in place with customer pricing data read from the
' database. GetPriceList_Zarazeni loads each listed product's classification IDs, its UseRC flag
' and up to three surcharges with VAT. GetPriceList_DiscountAdditional then uses those
' classification IDs, together with a customer ID and a price level, to pick additional rebate,
' margin, e-shop rebate, minimums and an end-price charge from customer discount records. So
' GetPriceList_Zarazeni has to run first. Each procedure builds one SQL statement from the list,
' runs it on Database.Connection and writes every result row back to the item with the same
' IDProdukt.
Imports System.Web
Imports System.Runtime.CompilerServices
Imports Core.[Shared].Extensions
Imports InterfaceDefinition
Imports Core.[Shared].NETCore.Nastaveni
Imports InterfaceDefinition.RALMETEC
Imports InterfaceDefinition.Produkty


Namespace NETCore.Ceny.Prodejni
    Partial Public Class Zakaznika

        ''' <summary>
        ''' Z nanesenych produktu spocte ceny
        ''' </summary>
        Public Shared Sub GetPriceList_Zarazeni(ByRef ListOfProducts As CatalogItemPriceResult)
            Dim SQLComm As SqlClient.SqlCommand
            Dim SQLRead As SqlClient.SqlDataReader
            ' The whole batch is assembled as text, with every product value written into it as a
            ' literal number, and is then sent as a single command.
            Dim SQLText As New Text.StringBuilder

            ' The table variable holds one row per list item and IDProdukt is its primary key, so
            ' a list that contains the same product twice makes the insert fail and no item is
            ' updated. The list is indexed from 1 to Count.
            SQLText.AppendLine("declare @ids table (IDProdukt int NOT NULL PRIMARY KEY, IDSkupina int)")
            For i = 1 To ListOfProducts.Count
                ' IDSkupina points at the SKLAD_Produkty row (alias Skupiny) from which the
                ' product takes its classification IDs and its VAT rate key.
                SQLText.AppendLine("insert into @ids values (" & ListOfProducts(i).IDProdukt & ", " & ListOfProducts(i).IDSkupina & ")")
            Next
            ' @ids drives the select and all other tables are left joined, so each listed product
            ' returns a row even when its group, surcharge or VAT rows are missing.
            SQLText.AppendLine("SELECT   ListOfProducts.IDProdukt, ")
            SQLText.AppendLine("               ListOfProducts.IDSkupina , ")
            ' When no group row matches, each classification ID falls back to -1, and that value
            ' is what GetPriceList_DiscountAdditional later matches against.
            SQLText.AppendLine("               isnull(Skupiny.ID_Nazev,-1) as IDNazev, ")
            SQLText.AppendLine("               isnull(Skupiny.ID_Sortiment,-1) as IDSortiment , ")
            SQLText.AppendLine("               isnull(Skupiny.ID_Podskupina,-1) as IDProduktovaPodskupina , ")
            SQLText.AppendLine("               isnull(Skupiny.ID_Skupina,-1) as IDProduktovaSkupina, ")
            ' UseRC comes from the most specific level that sets it: assortment, then subgroup,
            ' then group. If none sets it, a literal decided by OchranaMinimalniMarzeSkupiny is
            ' used: 1 when it equals ProtiNCSkupiny, otherwise 0. Because of this final literal
            ' the column is never null.
            SQLText.AppendLine("               isnull(Sortimenty.UseRC,isnull(PPodSkupiny.UseRC,isnull(PSkupiny.UseRC," & IIf(Setting.SettingForSkladProdukty.OchranaMinimalniMarzeSkupiny = Setting.SettingForSkladProdukty.OchranaMinMarzeSkupiny.ProtiNCSkupiny, 1, 0) & ")))  as UseRC, ")

            ' The surcharge columns come from the product's own SKLAD_Produkty row (alias
            ' Priplatky), not from the group row. A flag of 1 enables a surcharge, and missing
            ' values become 0, 0.00 and an empty description.
            SQLText.AppendLine("               isnull(Priplatky.Priplatek1,0) as  Priplatek1, ")
            SQLText.AppendLine("               isnull(Priplatky.Priplatek1Castka,0.00) as Priplatek1Castka , ")
            SQLText.AppendLine("               isnull(Priplatky.Priplatek1Popis,'') as  Priplatek1Popis, ")

            SQLText.AppendLine("               isnull(Priplatky.Priplatek2,0) as  Priplatek2, ")
            SQLText.AppendLine("               isnull(Priplatky.Priplatek2Castka,0.00) as Priplatek2Castka , ")
            SQLText.AppendLine("               isnull(Priplatky.Priplatek2Popis,'') as  Priplatek2Popis, ")

            SQLText.AppendLine("               isnull(Priplatky.Priplatek3,0) as  Priplatek3, ")
            SQLText.AppendLine("               isnull(Priplatky.Priplatek3Castka,0.00) as Priplatek3Castka , ")
            SQLText.AppendLine("               isnull(Priplatky.Priplatek3Popis,'') as  Priplatek3Popis, ")

            ' The VAT rate is found through the group row's ID_SazbaDPH. Without a match it is
            ' 0.0, which makes each surcharge's gross equal to its net.
            SQLText.AppendLine("               isnull(GLOBAL_DPH_Sazby.Hodnota, 0.0) as DPHSazba ")
            SQLText.AppendLine("FROM           @ids ListOfProducts")
            SQLText.AppendLine("               LEFT JOIN (SELECT ID, ID_Nazev, ID_Sortiment, ID_Podskupina, ID_Skupina, ID_SazbaDPH FROM SKLAD_Produkty with (nolock)) Skupiny ON Skupiny.ID=ListOfProducts.IDSkupina ")
            SQLText.AppendLine("               LEFT JOIN SKLAD_Produkty Priplatky with (nolock) ON Priplatky.ID=ListOfProducts.IDProdukt ")
            SQLText.AppendLine("               LEFT JOIN GLOBAL_DPH_Sazby with (nolock) ON Skupiny.ID_SazbaDPH = GLOBAL_DPH_Sazby.ID ")
            ' These classification tables are joined only to read UseRC for the fallback chain
            ' above.
            SQLText.AppendLine("               LEFT JOIN (SELECT ID, UseRC FROM SKLAD_CIS_ProduktoveSkupiny with (nolock)) PSkupiny ON PSkupiny.ID=Skupiny.ID_Skupina ")
            SQLText.AppendLine("               LEFT JOIN (SELECT ID, UseRC FROM SKLAD_CIS_ProduktoveSkupiny with (nolock)) PPodSkupiny ON PPodSkupiny.ID=Skupiny.ID_Podskupina ")
            SQLText.AppendLine("               LEFT JOIN (SELECT ID, UseRC FROM SKLAD_CIS_Sortimenty with (nolock)) Sortimenty ON Sortimenty.ID=Skupiny.ID_Sortiment ")

            SQLComm = New SqlClient.SqlCommand(SQLText.ToString, Database.Connection)
            SQLRead = SQLComm.ExecuteReader
            Dim Item As CatalogItemPrice
            Dim vystup1 As Double, vstupsDPH1 As Double
            Dim Priplatek1 As PriplatekPolozka
            Dim DPHSazba1 As Decimal

            Dim vystup2 As Double, vstupsDPH2 As Double
            Dim Priplatek2 As PriplatekPolozka
            Dim DPHSazba2 As Decimal

            Dim vystup3 As Double, vstupsDPH3 As Double
            Dim Priplatek3 As PriplatekPolozka
            Dim DPHSazba3 As Decimal

            ' Each row stems from one @ids entry, so the lookup by IDProdukt returns an item from
            ' the list. Every row read overwrites the classification fields and appends any
            ' enabled surcharges.
            While SQLRead.Read
                Item = ListOfProducts.ItemByIDProdukt(SQLRead("IDProdukt"))
                ' Concatenating with "" turns the column into text for Val. Given the isnull
                ' defaults, the value is the group's ID or -1.
                Item.ZarazeniIDNazev = Val(SQLRead("IDNazev") & "")
                Item.ZarazeniIDSortiment = Val(SQLRead("IDSortiment") & "")
                Item.ZarazeniIDPodskupina = Val(SQLRead("IDProduktovaPodskupina") & "")
                Item.ZarazeniIDSkupina = Val(SQLRead("IDProduktovaSkupina") & "")
                Item.UseRC = SQLRead("UseRC")
                ' Only the local reference is dropped. The surcharge blocks below look the item up
                ' again by IDProdukt.
                Item = Nothing

                '************Priplatek 1**********
                If SQLRead("Priplatek1") = 1 Then
                    vystup1 = SQLRead("Priplatek1Castka")
                    DPHSazba1 = SQLRead("DPHSazba")
                    ' Gross = net × (1 + rate / 100). For example, net 100 at rate 21 gives 100 ×
                    ' 1.21 = 121. The Decimal rate is converted to Double for the calculation.
                    vstupsDPH1 = vystup1 * (1 + System.Convert.ToDouble(DPHSazba1) / 100)

                    ' The surcharge is built from product ID, an empty second argument,
                    ' description, net, gross and rate, then appended to PriplatkySeznam. Nothing
                    ' here clears that list, so every call adds the enabled surcharges again.
                    Priplatek1 = New PriplatekPolozka(SQLRead("IDProdukt"), "", SQLRead("Priplatek1Popis") & "", vystup1, vstupsDPH1, System.Convert.ToDouble(DPHSazba1))
                    ListOfProducts.ItemByIDProdukt(SQLRead("IDProdukt")).PriplatkySeznam.Add(Priplatek1)
                End If
                '************Priplatek 2**********
                If SQLRead("Priplatek2") = 1 Then
                    ' The steps are the same as for surcharge 1, using the second amount and
                    ' description. All three surcharges of a row share the group's VAT rate.
                    vystup2 = SQLRead("Priplatek2Castka")
                    DPHSazba2 = SQLRead("DPHSazba")
                    vstupsDPH2 = vystup2 * (1 + System.Convert.ToDouble(DPHSazba2) / 100)

                    Priplatek2 = New PriplatekPolozka(SQLRead("IDProdukt"), "", SQLRead("Priplatek2Popis") & "", vystup2, vstupsDPH2, System.Convert.ToDouble(DPHSazba2))
                    ListOfProducts.ItemByIDProdukt(SQLRead("IDProdukt")).PriplatkySeznam.Add(Priplatek2)
                End If
                '************Priplatek 3**********
                If SQLRead("Priplatek3") = 1 Then
                    ' The third surcharge repeats the same net-to-gross step with its own amount
                    ' and description.
                    vystup3 = SQLRead("Priplatek3Castka")
                    DPHSazba3 = SQLRead("DPHSazba")
                    vstupsDPH3 = vystup3 * (1 + System.Convert.ToDouble(DPHSazba3) / 100)

                    Priplatek3 = New PriplatekPolozka(SQLRead("IDProdukt"), "", SQLRead("Priplatek3Popis") & "", vystup3, vstupsDPH3, System.Convert.ToDouble(DPHSazba3))
                    ListOfProducts.ItemByIDProdukt(SQLRead("IDProdukt")).PriplatkySeznam.Add(Priplatek3)
                End If
            End While
            ' Reader and command are closed only after all rows are applied, and the values
            ' already written stay on the items.
            Database.Close(SQLRead, SQLComm)
        End Sub

        ''' <summary>
        ''' vrati dle dodatecnych slev / nastaveni globalnich slev na vybranou platebni hlavicku zakaznika
        ''' pokud neni pro neakivni a produkt skupinu vrati 0.00
        ''' </summary>
        Public Shared Sub GetPriceList_DiscountAdditional(ByRef ListOfProducts As CatalogItemPriceResult,
                                                          ByVal IDZakaznik As Integer, ByVal IDHladina As Integer)
            Dim SQLComm As SqlClient.SqlCommand
            Dim i As Integer
            ' Holds an inline derived table built as one constant SELECT per product joined with
            ' UNION. It is the driving set of the discount query. Because UNION drops identical
            ' rows, two items with equal values produce a single row.
            Dim ListCentralUnique As String

            'Pripravit seznam produktu pro dotazy (sloupec UNI)
            ListCentralUnique = ""
            ListCentralUnique &= "("
            ' With SlevaProdavanehoProduktu the product's own ID and supplier are used. Otherwise
            ' the controlling product's IDProduktRidici and IDDodavatelRidici are used, so
            ' supplier-specific discounts follow the controlling supplier. The classification IDs
            ' are always the Zarazeni values set by GetPriceList_Zarazeni.
            For i = 1 To ListOfProducts.Count
                ListCentralUnique &= "SELECT " & ListOfProducts(i).IDProdukt & " as IDProdukt" & ", " &
                                     IIf(ListOfProducts(i).StanoveniDodatecneSlevy = CatalogItemPrice.ZpusobyStanoveniDodatecneSlevy.SlevaProdavanehoProduktu, ListOfProducts(i).IDProdukt, ListOfProducts(i).IDProduktRidici) & " as IDProduktRidici" & ", " &
                                     IIf(ListOfProducts(i).StanoveniDodatecneSlevy = CatalogItemPrice.ZpusobyStanoveniDodatecneSlevy.SlevaProdavanehoProduktu, ListOfProducts(i).IDDodavatel, ListOfProducts(i).IDDodavatelRidici) & " as IDDodavatel" & ",  " &
                                     ListOfProducts(i).ZarazeniIDNazev & " as IDNazev" & ",  " & ListOfProducts(i).ZarazeniIDSortiment & " as IDSortiment" & ",  " &
                                     ListOfProducts(i).ZarazeniIDPodskupina & " as IDPPodskupina" & ",  " & ListOfProducts(i).ZarazeniIDSkupina & " as IDPSkupina  " &
                                                    " UNION "
            Next
            ' Cuts the trailing " UNION ", which is exactly seven characters. This requires a
            ' non-empty list, because the cut assumes at least one " UNION " was appended.
            ListCentralUnique = Left(ListCentralUnique, ListCentralUnique.Length - 7)
            ListCentralUnique &= ") ListOfProducts "

            ' Each output column takes the first non-null value across ten joins, in this order:
            ' supplier-specific rows at name, assortment, subgroup, group and global level, then
            ' rows with ID_Dodavatel=-1 at the same five levels. Every join is limited to this
            ' customer, the price level IDHladina and rows whose ValidTo is null or not yet
            ' passed. Global-level joins match ID_Skupina=-1 whatever the product's
            ' classification. Rebate, margin, e-shop rebate and charge default to 0.00, while the
            ' minimums stay null. For example, a supplier group rebate of 5 wins over a universal
            ' name rebate of 8.
            SQLComm = New SqlClient.SqlCommand("SELECT  ListOfProducts.IDProdukt, " &
               "               ListOfProducts.IDProduktRidici, " &
               "               ListOfProducts.IDDodavatel , " &
               "               isnull(Sleva_Nazev_Dodavatel.Rabat_Procenta , " &
               "               isnull(Sleva_Sortiment_Dodavatel.Rabat_Procenta , " &
               "               isnull(Sleva_Podskupina_Dodavatel.Rabat_Procenta , " &
               "               isnull(Sleva_Skupina_Dodavatel.Rabat_Procenta , " &
               "               isnull(Sleva_Top_Dodavatel.Rabat_Procenta , " &
               "               isnull(Sleva_Nazev_UNI.Rabat_Procenta , " &
               "               isnull(Sleva_Sortiment_UNI.Rabat_Procenta , " &
               "               isnull(Sleva_Podskupina_UNI.Rabat_Procenta , " &
               "               isnull(Sleva_Skupina_UNI.Rabat_Procenta , " &
               "               isnull(Sleva_Top_UNI.Rabat_Procenta,0.00)))))))))) as Rabat_Procenta, " &
               "               isnull(Sleva_Nazev_Dodavatel.Marze_Procenta , " &
               "               isnull(Sleva_Sortiment_Dodavatel.Marze_Procenta , " &
               "               isnull(Sleva_Podskupina_Dodavatel.Marze_Procenta , " &
               "               isnull(Sleva_Skupina_Dodavatel.Marze_Procenta , " &
               "               isnull(Sleva_Top_Dodavatel.Marze_Procenta , " &
               "               isnull(Sleva_Nazev_UNI.Marze_Procenta , " &
               "               isnull(Sleva_Sortiment_UNI.Marze_Procenta , " &
               "               isnull(Sleva_Podskupina_UNI.Marze_Procenta , " &
               "               isnull(Sleva_Skupina_UNI.Marze_Procenta , " &
               "               isnull(Sleva_Top_UNI.Marze_Procenta,0.00)))))))))) as Marze_Procenta, " &
               "               isnull(Sleva_Nazev_Dodavatel.Marze_Procenta_Min , " &
               "               isnull(Sleva_Sortiment_Dodavatel.Marze_Procenta_Min , " &
               "               isnull(Sleva_Podskupina_Dodavatel.Marze_Procenta_Min , " &
               "               isnull(Sleva_Skupina_Dodavatel.Marze_Procenta_Min , " &
               "               isnull(Sleva_Top_Dodavatel.Marze_Procenta_Min , " &
               "               isnull(Sleva_Nazev_UNI.Marze_Procenta_Min , " &
               "               isnull(Sleva_Sortiment_UNI.Marze_Procenta_Min , " &
               "               isnull(Sleva_Podskupina_UNI.Marze_Procenta_Min , " &
               "               isnull(Sleva_Skupina_UNI.Marze_Procenta_Min , " &
               "               isnull(Sleva_Top_UNI.Marze_Procenta_Min,null)))))))))) as Marze_Procenta_Min, " &
               "               isnull(Sleva_Nazev_Dodavatel.Rabat_Procenta_Min , " &
               "               isnull(Sleva_Sortiment_Dodavatel.Rabat_Procenta_Min , " &
               "               isnull(Sleva_Podskupina_Dodavatel.Rabat_Procenta_Min , " &
               "               isnull(Sleva_Skupina_Dodavatel.Rabat_Procenta_Min , " &
               "               isnull(Sleva_Top_Dodavatel.Rabat_Procenta_Min , " &
               "               isnull(Sleva_Nazev_UNI.Rabat_Procenta_Min , " &
               "               isnull(Sleva_Sortiment_UNI.Rabat_Procenta_Min , " &
               "               isnull(Sleva_Podskupina_UNI.Rabat_Procenta_Min , " &
               "               isnull(Sleva_Skupina_UNI.Rabat_Procenta_Min , " &
               "               isnull(Sleva_Top_UNI.Rabat_Procenta_Min,null)))))))))) as Rabat_Procenta_Min, " &
               "               isnull(Sleva_Nazev_Dodavatel.Rabat_Eshop , " &
               "               isnull(Sleva_Sortiment_Dodavatel.Rabat_Eshop , " &
               "               isnull(Sleva_Podskupina_Dodavatel.Rabat_Eshop , " &
               "               isnull(Sleva_Skupina_Dodavatel.Rabat_Eshop , " &
               "               isnull(Sleva_Top_Dodavatel.Rabat_Eshop , " &
               "               isnull(Sleva_Nazev_UNI.Rabat_Eshop , " &
               "               isnull(Sleva_Sortiment_UNI.Rabat_Eshop , " &
               "               isnull(Sleva_Podskupina_UNI.Rabat_Eshop , " &
               "               isnull(Sleva_Skupina_UNI.Rabat_Eshop , " &
               "               isnull(Sleva_Top_UNI.Rabat_Eshop,0.00)))))))))) as Rabat_Eshop, " &
               "               isnull(Sleva_Nazev_Dodavatel.EndPriceCharge , " &
               "               isnull(Sleva_Sortiment_Dodavatel.EndPriceCharge , " &
               "               isnull(Sleva_Podskupina_Dodavatel.EndPriceCharge , " &
               "               isnull(Sleva_Skupina_Dodavatel.EndPriceCharge , " &
               "               isnull(Sleva_Top_Dodavatel.EndPriceCharge , " &
               "               isnull(Sleva_Nazev_UNI.EndPriceCharge , " &
               "               isnull(Sleva_Sortiment_UNI.EndPriceCharge , " &
               "               isnull(Sleva_Podskupina_UNI.EndPriceCharge , " &
               "               isnull(Sleva_Skupina_UNI.EndPriceCharge , " &
               "               isnull(Sleva_Top_UNI.EndPriceCharge,0.00)))))))))) as EndPriceCharge " &
               "FROM           " & ListCentralUnique &
               "                LEFT JOIN " &
               "               (SELECT Rabat_Procenta, Marze_Procenta,Marze_Procenta_Min,Rabat_Procenta_Min ,  ID_Dodavatel, Rabat_Eshop, ID_Skupina, EndPriceCharge " &
               "FROM SYSTEM_Kontakty_Slevy with (nolock) " &
               "WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.Nazev & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND (ValidTo>=GetDate() OR ValidTo IS NULL)) Sleva_Nazev_Dodavatel " &
               "               ON Sleva_Nazev_Dodavatel.ID_Dodavatel=ListOfProducts.IDDodavatel AND Sleva_Nazev_Dodavatel.ID_Skupina=ListOfProducts.IDNazev " &
               "               LEFT JOIN " &
               "               (SELECT Rabat_Procenta, Marze_Procenta, Marze_Procenta_Min, Rabat_Procenta_Min , ID_Dodavatel, Rabat_Eshop, ID_Skupina, EndPriceCharge " &
               "FROM SYSTEM_Kontakty_Slevy with (nolock) " &
               "WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.Sortiment & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND (ValidTo>=GetDate() OR ValidTo IS NULL)) Sleva_Sortiment_Dodavatel " &
               "               ON Sleva_Sortiment_Dodavatel.ID_Dodavatel=ListOfProducts.IDDodavatel AND Sleva_Sortiment_Dodavatel.ID_Skupina=ListOfProducts.IDSortiment " &
               "               LEFT JOIN " &
               "               (SELECT Rabat_Procenta, Marze_Procenta, Marze_Procenta_Min, Rabat_Procenta_Min , ID_Dodavatel, Rabat_Eshop, ID_Skupina, EndPriceCharge " &
               "FROM SYSTEM_Kontakty_Slevy with (nolock) " &
               "WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.ProduktovaPodskupina & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND (ValidTo>=GetDate() OR ValidTo IS NULL)) Sleva_Podskupina_Dodavatel " &
               "               ON Sleva_Podskupina_Dodavatel.ID_Dodavatel=ListOfProducts.IDDodavatel AND Sleva_Podskupina_Dodavatel.ID_Skupina=ListOfProducts.IDPPodskupina " &
               "               LEFT JOIN " &
               "               (SELECT Rabat_Procenta, Marze_Procenta, Marze_Procenta_Min, Rabat_Procenta_Min , ID_Dodavatel, Rabat_Eshop, ID_Skupina, EndPriceCharge " &
               "FROM SYSTEM_Kontakty_Slevy with (nolock) " &
               "WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.ProduktovaSkupina & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND (ValidTo>=GetDate() OR ValidTo IS NULL)) Sleva_Skupina_Dodavatel " &
               "               ON Sleva_Skupina_Dodavatel.ID_Dodavatel=ListOfProducts.IDDodavatel AND Sleva_Skupina_Dodavatel.ID_Skupina=ListOfProducts.IDPSkupina " &
               "               LEFT JOIN " &
               "               (SELECT Rabat_Procenta,Marze_Procenta, Marze_Procenta_Min,  Rabat_Procenta_Min , ID_Dodavatel, Rabat_Eshop, ID_Skupina, EndPriceCharge " &
               "FROM SYSTEM_Kontakty_Slevy with (nolock) " &
               "WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.Global & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND (ValidTo>=GetDate() OR ValidTo IS NULL)) Sleva_Top_Dodavatel " &
               "               ON Sleva_Top_Dodavatel.ID_Dodavatel=ListOfProducts.IDDodavatel AND Sleva_Top_Dodavatel.ID_Skupina=-1 " &
               "               " &
               "               LEFT JOIN " &
               "               (SELECT Rabat_Procenta, Marze_Procenta, Marze_Procenta_Min, Rabat_Procenta_Min , ID_Dodavatel, Rabat_Eshop, ID_Skupina, EndPriceCharge " &
               "FROM SYSTEM_Kontakty_Slevy with (nolock) " &
               "WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.Nazev & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=-1 AND (ValidTo>=GetDate() OR ValidTo IS NULL)) Sleva_Nazev_UNI " &
               "               ON Sleva_Nazev_UNI.ID_Skupina=ListOfProducts.IDNazev " &
               "               LEFT JOIN " &
               "               (SELECT Rabat_Procenta, Marze_Procenta,Marze_Procenta_Min,  Rabat_Procenta_Min , ID_Dodavatel, Rabat_Eshop, ID_Skupina, EndPriceCharge " &
               "FROM SYSTEM_Kontakty_Slevy with (nolock) " &
               "WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.Sortiment & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=-1 AND (ValidTo>=GetDate() OR ValidTo IS NULL)) Sleva_Sortiment_UNI " &
               "               ON Sleva_Sortiment_UNI.ID_Skupina=ListOfProducts.IDSortiment " &
               "               LEFT JOIN " &
               "               (SELECT Rabat_Procenta, Marze_Procenta, Marze_Procenta_Min, Rabat_Procenta_Min , ID_Dodavatel, Rabat_Eshop, ID_Skupina, EndPriceCharge " &
               "FROM SYSTEM_Kontakty_Slevy with (nolock) " &
               "WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.ProduktovaPodskupina & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=-1 AND (ValidTo>=GetDate() OR ValidTo IS NULL)) Sleva_Podskupina_UNI " &
               "               ON Sleva_Podskupina_UNI.ID_Skupina=ListOfProducts.IDPPodskupina " &
               "               LEFT JOIN " &
               "               (SELECT Rabat_Procenta, Marze_Procenta,Marze_Procenta_Min,  Rabat_Procenta_Min , ID_Dodavatel, Rabat_Eshop, ID_Skupina, EndPriceCharge " &
               "FROM SYSTEM_Kontakty_Slevy with (nolock) " &
               "WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.ProduktovaSkupina & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=-1 AND (ValidTo>=GetDate() OR ValidTo IS NULL)) Sleva_Skupina_UNI " &
               "               ON Sleva_Skupina_UNI.ID_Skupina=ListOfProducts.IDPSkupina " &
               "               LEFT JOIN " &
               "               (SELECT Rabat_Procenta, Marze_Procenta,Marze_Procenta_Min,  Rabat_Procenta_Min , ID_Dodavatel, Rabat_Eshop, ID_Skupina, EndPriceCharge " &
               "FROM SYSTEM_Kontakty_Slevy with (nolock) " &
               "WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.Global & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=-1 AND (ValidTo>=GetDate() OR ValidTo IS NULL)) Sleva_Top_UNI " &
               "               ON Sleva_Top_UNI.ID_Skupina=-1 ", Database.Connection)

            'Spusteni hromadneho dotazu a nasledne naplneni Vysledkoveho listu produktu
            Dim SQLRead As SqlClient.SqlDataReader = SQLComm.ExecuteReader
            ' Each row belongs to one product row of the derived table. If several valid discount
            ' rows match one join, the product comes back several times and the last row read sets
            ' its values.
            Dim LocItem As CatalogItemPrice
            While SQLRead.Read
                LocItem = ListOfProducts.ItemByIDProdukt(SQLRead("IDProdukt"))
                If IsDBNull(SQLRead("EndPriceCharge")) = False Then
                    LocItem.EndPriceChargeCustomer = SQLRead("EndPriceCharge")
                    ' The counter price is recalculated only when it is positive and the customer
                    ' charge is non-zero. Otherwise only EndPriceChargeCustomer is stored.
                    If LocItem.CenaPultova > 0 And LocItem.EndPriceChargeCustomer <> 0 Then
                        ' A non-zero uncorrected price left by an earlier run is restored first,
                        ' so running this again applies the charge to the base rather than
                        ' compounding it.
                        If LocItem.CenaPultovaBezKorekce <> 0 Then LocItem.CenaPultova = LocItem.CenaPultovaBezKorekce
                        LocItem.CenaPultovaBezKorekce = LocItem.CenaPultova
                        ' The charge is a percentage of the base. For example, base 200 with
                        ' charge 5 gives 200 + 200 / 100 × 5 = 210, and that value is also copied
                        ' to CenaProdejni.
                        LocItem.CenaPultova = LocItem.CenaPultova + LocItem.CenaPultova / 100 * LocItem.EndPriceChargeCustomer

                        LocItem.CenaProdejni = LocItem.CenaPultova
                    End If
                End If
                ' Only items whose TypSkupiny is Nazev take the rebate, margin, e-shop rebate and
                ' minimums. Sortiment, ProduktovaSkupina and any other type are left unchanged
                ' here, so for them only the end-price charge above has an effect.
                Select Case LocItem.TypSkupiny
                    Case InterfaceDefinition.Produkty.Enums.UrovenSkladu.Nazev
                        LocItem.RabatDodatecny = SQLRead("Rabat_Procenta")
                        LocItem.MarzeProVypocet_zNC = SQLRead("Marze_Procenta")
                        LocItem.RabatEshop = SQLRead("Rabat_Eshop")
                        ' The minimums are null when no level defines them. In that case the
                        ' Nastaveno flag and the value keep whatever they held before. Otherwise
                        ' the flag marks the customer minimum as present.
                        If IsDBNull(SQLRead("Marze_Procenta_Min")) = False Then
                            'Novinka 27.7.2015 
                            LocItem.MinimalniMarzeZakaznikNastaveno = True
                            LocItem.MinimalniMarzeZakaznik = SQLRead("Marze_Procenta_Min")
                        End If
                        If IsDBNull(SQLRead("Rabat_Procenta_Min")) = False Then
                            'Novinka 27.7.2015 
                            LocItem.MinimalniRabatZakaznikNastaveno = True
                            LocItem.MinimalniRabatZakaznik = SQLRead("Rabat_Procenta_Min")
                        End If
                    Case InterfaceDefinition.Produkty.Enums.UrovenSkladu.Sortiment
                    Case InterfaceDefinition.Produkty.Enums.UrovenSkladu.ProduktovaSkupina
                End Select
                ' Only the local reference is dropped before the next row is matched by its
                ' IDProdukt.
                LocItem = Nothing
            End While
            ' Reader and command are closed after the last row, and every change made to the items
            ' stays in ListOfProducts.
            Database.Close(SQLRead, SQLComm)
        End Sub

    End Class

End Namespace
