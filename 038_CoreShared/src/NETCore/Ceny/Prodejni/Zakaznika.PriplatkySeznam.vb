' Attaches surcharge items and supplier margin limits to the products of a price-list result. Each
' routine builds one SQL text from the product list and reads the result back row by row. The
' surcharge routine gathers each product's own surcharges plus those defined on its group, and
' appends them to the product's PriplatkySeznam. The margin routine picks, per product and
' supplier, the most specific margin row (name, then sortiment, subgroup, group, global), writes
' the limits onto the product and applies any end-price charge once. Both routines find products
' via ItemByIDProdukt, query over Database.Connection and release reader and command through
' Database.Close after reading.
Namespace NETCore.Ceny.Prodejni
    Partial Public Class Zakaznika


#Region " Ceny"
#Region " Ceny - Produkty"


        Public Shared Sub GetPriceList_PriplatkySeznam(ByRef ListOfProducts As InterfaceDefinition.RALMETEC.CatalogItemPriceResult,
                                     ByVal IDHladina As Integer, ByVal IDArea As Integer, ByVal exRate As Double, ByVal IDStat As Integer)
            Try

                Dim Ids As String = ""
                Dim SQL As String
                Dim SQLCmd As SqlClient.SqlCommand
                Dim SQLReader As SqlClient.SqlDataReader = Nothing
                Dim X As Integer

                Dim sb As New Text.StringBuilder
                ' The table variable pairs a lookup key (product or group ID) with the product
                ' that should receive the result. The UNIQUE constraint together with the IF NOT
                ' EXISTS guards lets the same product or group be listed repeatedly without an
                ' insert error.
                sb.AppendLine("DECLARE @ids TABLE (idprodukt int NOT NULL, idproduktpair int NOT NULL, UNIQUE NONCLUSTERED (idprodukt,idproduktpair))")
                For X = 1 To ListOfProducts.Count
                    ' First pair: the product looked up under its own ID. For example, product 15
                    ' gives (15, 15).
                    sb.AppendLine("if not exists (select * from @ids where idprodukt = " & ListOfProducts.Item(X).IDProdukt & " and idproduktpair = " & ListOfProducts.Item(X).IDProdukt & ")")
                    sb.AppendLine("begin")
                    sb.AppendLine("insert into @ids values (" & ListOfProducts.Item(X).IDProdukt & ", " & ListOfProducts.Item(X).IDProdukt & ")")
                    sb.AppendLine("end")

                    ' Second pair: the product's group as lookup key, so surcharges defined for
                    ' the whole group also reach the product. Product 15 in group 3 gives (3, 15).
                    ' A second product 16 in group 3 gives (3, 16), a separate row, so each
                    ' product gets the group surcharge.
                    sb.AppendLine("if not exists (select * from @ids where idprodukt = " & ListOfProducts.Item(X).IDSkupina & " and idproduktpair = " & ListOfProducts.Item(X).IDProdukt & ")")
                    sb.AppendLine("begin")
                    sb.AppendLine("insert into @ids values (" & ListOfProducts.Item(X).IDSkupina & ", " & ListOfProducts.Item(X).IDProdukt & ")")
                    sb.AppendLine("end")
                Next

                'zmena - bez ohledu na nastaveni Enabled (Setting.Solution.EnableZakazniciPriplatky)


                sb.AppendLine("SELECT			* FROM ( ")
                ' Priority 1 marks a product's own row and 0 a row reached through its group. The
                ' outer ORDER BY uses it so own surcharges are read first.
                sb.AppendLine("SELECT			prip.IDProdukt, prip.IDProduktPair, CASE WHEN prip.IDProdukt != prip.IDProduktPair THEN 0 ELSE 1 END as Priority, ")
                sb.AppendLine("				isnull(Priplatky.ID_Produkt_Vazany,-1) as IDProduktVazany, Priplatky.ID,")
                ' When ID_Typ is null or 0, the surcharge amount is the bound product's sale price
                ' at the requested level. Otherwise it is the fixed Cena stored on the surcharge
                ' row. Either value falls back to 0.0 when missing.
                sb.AppendLine("				CASE WHEN isnull(ID_Typ,0) = 0 THEN isnull(CenaSluzba ,0.0) ELSE isnull(Priplatky.Cena ,0.0) END  as Priplatek ,")
                ' Adds VAT to the amount: 100 at a rate of 21 gives 100 * 1.21 = 121. When the
                ' bound product has no VAT rate the product is null, and the outer isnull turns
                ' the whole value into 0.0, not the net amount.
                sb.AppendLine("				isnull((CASE WHEN isnull(ID_Typ,0) = 0 THEN isnull(CenaSluzba,0.0) ELSE isnull(Priplatky.Cena ,0.0) END ) * (1 + (GLOBAL_DPH_Sazby.Hodnota / 100)) ,0.0) as Priplatek_sDPH ,")
                sb.AppendLine("				Karty.Kod_Zbozi as Kod , SKLAD_CIS_Nazvy.Nazev as Nazev,")
                sb.AppendLine("				isnull(GLOBAL_DPH_Sazby.Hodnota, 0.0) as DPHSazba  ")
                sb.AppendLine("FROM")
                sb.AppendLine("		@ids prip")
                sb.AppendLine("		LEFT JOIN                 ")
                sb.AppendLine("				(SELECT			SKLAD_Produkty_VazaneProdukty.ID,  ")
                sb.AppendLine("								SKLAD_Produkty_VazaneProdukty.ID_Typ,  ")
                sb.AppendLine("								SKLAD_Produkty_VazaneProdukty.ID_Produkt,  ")
                sb.AppendLine("								SKLAD_Produkty_VazaneProdukty.ID_Produkt_Vazany  , ")
                sb.AppendLine("								SKLAD_Produkty_Ceny.Cena as CenaSluzba, ")
                sb.AppendLine("								SKLAD_Produkty_VazaneProdukty.Cena  ")
                sb.AppendLine("				FROM			SKLAD_Produkty_VazaneProdukty with (nolock) ")
                ' Only prices of level IDHladina are joined. A null ID_Area is compared as -1, so
                ' an IDArea of -1 matches prices stored without an area.
                sb.AppendLine("								LEFT JOIN (SELECT   Cena_Prodejni as Cena, ID_Produkt FROM   SKLAD_Produkty_Ceny with (nolock)  WHERE   ID_Hladina=" & IDHladina & " AND  isnull(ID_Area,-1)=" & IDArea & " ) SKLAD_Produkty_Ceny  ON SKLAD_Produkty_Ceny.ID_Produkt=SKLAD_Produkty_VazaneProdukty.ID_Produkt_Vazany")
                ' A null ID_StatPrijemce also counts as -1. Surcharge rows with no recipient
                ' country therefore apply together with those set for IDStat.
                sb.AppendLine("				WHERE		isnull(ID_StatPrijemce,-1) in (" & IDStat & ", -1)) Priplatky  ON prip.IDProdukt=Priplatky.ID_Produkt")
                sb.AppendLine("		LEFT JOIN (SELECT ID, Nazev_2, ID_Parent, Kod_Zbozi, ID_SazbaDPH, ID_Sortiment, ID_Nazev FROM SKLAD_Produkty with (nolock)) Karty   ON Karty.ID=Priplatky.ID_Produkt_Vazany")
                sb.AppendLine("		LEFT JOIN GLOBAL_DPH_Sazby with (nolock) ON GLOBAL_DPH_Sazby.ID = Karty.ID_SazbaDPH ")
                sb.AppendLine("		LEFT JOIN SKLAD_CIS_Nazvy ON SKLAD_CIS_Nazvy.id = Karty.ID_Nazev  ")
                ' Drops keys with no matching surcharge row, so products and groups without
                ' surcharges return nothing instead of null-filled rows.
                sb.AppendLine("where Priplatky.ID is not null ")
                sb.AppendLine("				) DTBL Order by Priority Desc ")


                sqlCmd = New SqlClient.SqlCommand(sb.ToString, Database.Connection)
                SQLReader = sqlCmd.ExecuteReader

                Dim jbIDs As New List(Of String)
                Dim Pair As String
                While SQLReader.Read
                    ' Appending "" turns a DBNull into an empty string, which Val reads as 0. Any
                    ' row whose ID is not positive is skipped.
                    If Val(SQLReader("ID") & "") > 0 Then
                        ' The key combines the receiving product with the bound product. A product
                        ' therefore gets at most one surcharge per bound product, whether it came
                        ' from its own row or its group's.
                        Pair = SQLReader("IDProduktPair") & "_" & SQLReader("IDProduktVazany")

                        ' Because rows arrive with Priority descending, the product's own entry
                        ' claims the key first. Example: if product 15 and group 3 both bind
                        ' product 40, the row (15,15) takes "15_40" and the later row (3,15) is
                        ' skipped.
                        If Not jbIDs.Contains(Pair) Then
                            Dim priplatekpolozka As New InterfaceDefinition.RALMETEC.PriplatekPolozka(CInt(SQLReader("ID")), SQLReader("Kod") & "", SQLReader("Nazev") & "", CDbl(SQLReader("Priplatek")), CDbl(SQLReader("Priplatek_sDPH")), CDbl(SQLReader("DPHSazba")), exRate)
                            ' The item's RateDivide is the inverse of the shared currency
                            ' setting's RateDivide flag.
                            priplatekpolozka.RateDivide = Not Core.Shared.Setting.SettingForMenaKurz.RateDivide
                            ' The product is found by IDProduktPair, not by the lookup key, so
                            ' group surcharges land on the product that pulled the group in. The
                            ' CType needs PriplatkySeznam to hold a List(Of PriplatekPolozka) at
                            ' run time; otherwise it raises InvalidCastException.
                            CType(ListOfProducts.ItemByIDProdukt(CInt(SQLReader("IDProduktPair"))).PriplatkySeznam, List(Of InterfaceDefinition.RALMETEC.PriplatekPolozka)).Add(priplatekpolozka)
                            jbIDs.Add(Pair)
                        End If


                    End If
                End While
                jbIDs.Clear()

                Database.Close(SQLReader, sqlCmd)


            Catch ex As Exception
                ' Throw without an argument passes the original exception and stack trace on to
                ' the caller.
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' Fills the margin fields of each product from the supplier's margin settings in area
        ''' IDArea. It also reads the per-level minimums for IDHladina and for the reference level,
        ''' and may raise CenaPultova by an end-price charge. The list must hold at least one
        ''' product: with none, the trim below gets a negative length and Left raises
        ''' ArgumentException.
        ''' </summary>
        Private Shared Sub GetPriceList_MinimalniMarze(ByVal ListOfProducts As InterfaceDefinition.RALMETEC.CatalogItemPriceResult, ByVal IDHladina As Integer, ByVal IDArea As Integer)
            Dim SQL As String
            Dim SQLCMD As SqlClient.SqlCommand
            Dim SQLReader As SqlClient.SqlDataReader
            Dim X As Integer
            Dim Produkt As InterfaceDefinition.RALMETEC.CatalogItemPrice
            ' The reference level's ID is read once and is used only in the RefMarzeMin joins.
            Dim IdReferencniHladiny As Integer = Core.Shared.NETCore.CenoveHladiny.Hladina.IDHladinaReferencni

            Dim ValuesString As String = ""

            ' Builds an inline derived table with one SELECT per product, joined by UNION. UNION
            ' also merges rows of products listed twice with identical values.
            ValuesString = ValuesString & "("
            For X = 1 To ListOfProducts.Count
                Produkt = ListOfProducts.Item(X)
                If Produkt.GlobalniCenovaPolitika = False Then
                    ValuesString = ValuesString & "SELECT " & Produkt.IDProdukt & " as IDProdukt, " & Produkt.IDDodavatel & " as IDDodavatel , " & Produkt.ZarazeniIDNazev & " as IDNazev, " & Produkt.ZarazeniIDSortiment & " as IDSortiment, " & Produkt.ZarazeniIDPodskupina & " as IDPodskupina , " & Produkt.ZarazeniIDSkupina & " as IDSkupina UNION "
                Else
                    ValuesString = ValuesString & "SELECT " & Produkt.IDProdukt & " as IDProdukt, " & Produkt.IDDodavatel & " as IDDodavatel , " & Produkt.ZarazeniIDNazev & " as IDNazev, " & Produkt.ZarazeniIDSortiment & " as IDSortiment, " & Produkt.ZarazeniIDPodskupina & " as IDPodskupina , " & Produkt.ZarazeniIDSkupina & " as IDSkupina UNION "
                End If
                Produkt = Nothing
            Next
            ' Cuts off the trailing " UNION ", which is 7 characters long, left by the last loop
            ' pass.
            ValuesString = (Microsoft.VisualBasic.Left(ValuesString, ValuesString.Length - 7))
            ValuesString = ValuesString & ") ListOfProducts "


            ' Each isnull chain takes the value from the most specific level that has one: name,
            ' then sortiment, subgroup, group, then the supplier's global row. Every level is
            ' matched on the product's supplier (IDDodavatel = ID_Kontakt) and on the area.
            ' TypSlevy ends in 0, so it is never null. The other columns stay null when no level
            ' matches.
            SQL = "SELECT  ListOfProducts.IDProdukt, " & _
                "               ListOfProducts.IDDodavatel , " & _
                "               isnull(Marze_Nazev.Marze_Procenta,isnull(Marze_Sortiment.Marze_Procenta,isnull(Marze_Podskupina.Marze_Procenta,isnull(Marze_Skupina.Marze_Procenta,isnull(Marze_Global.Marze_Procenta,null))))) as Marze_Procenta , " & _
                "               isnull(Marze_Nazev.Marze_Procenta_Min,isnull(Marze_Sortiment.Marze_Procenta_Min,isnull(Marze_Podskupina.Marze_Procenta_Min,isnull(Marze_Skupina.Marze_Procenta_Min,isnull(Marze_Global.Marze_Procenta_Min,null))))) as Marze_Procenta_Min , " & _
                "               isnull(Marze_Nazev.EndPriceCharge,isnull(Marze_Sortiment.EndPriceCharge,isnull(Marze_Podskupina.EndPriceCharge,isnull(Marze_Skupina.EndPriceCharge,isnull(Marze_Global.EndPriceCharge,null))))) as EndPriceCharge , " & _
                "               isnull(Marze_Nazev.Marze_Procenta_Max,isnull(Marze_Sortiment.Marze_Procenta_Max,isnull(Marze_Podskupina.Marze_Procenta_Max,isnull(Marze_Skupina.Marze_Procenta_Max,isnull(Marze_Global.Marze_Procenta_Max,null))))) as Marze_Procenta_Max , " & _
                "                isnull(MarzeMin_Nazev.Marze_Procenta_Min,isnull(MarzeMin_Sortiment.Marze_Procenta_Min,isnull(MarzeMin_Podskupina.Marze_Procenta_Min,isnull(MarzeMin_Skupina.Marze_Procenta_Min,isnull(MarzeMin_Global.Marze_Procenta_Min,null))))) as Marze_Procenta_Min_Hladina, " & _
                "                isnull(RefMarzeMin_Nazev.Marze_Procenta_Min,isnull(RefMarzeMin_Sortiment.Marze_Procenta_Min,isnull(RefMarzeMin_Podskupina.Marze_Procenta_Min,isnull(RefMarzeMin_Skupina.Marze_Procenta_Min,isnull(RefMarzeMin_Global.Marze_Procenta_Min,null))))) as Marze_Procenta_Min_Hladina_Ref, " & _
                "                isnull(Marze_Nazev.TypSlevy,isnull(Marze_Sortiment.TypSlevy,isnull(Marze_Podskupina.TypSlevy,isnull(Marze_Skupina.TypSlevy,isnull(Marze_Global.TypSlevy,0))))) as TypSlevy" & _
                " FROM          " & ValuesString & _
                "               LEFT JOIN                " & _
                "               (SELECT ID, ID_Kontakt, ID_Skupina, Marze_Procenta , Marze_Procenta_Min, Marze_Procenta_Max, TypSlevy, EndPriceCharge FROM SYSTEM_Kontakty_Ceny_Marze with (nolock) WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.Nazev & " AND ID_Area=" & IDArea & ") Marze_Nazev " & _
                "                ON ListOfProducts.IDNazev = Marze_Nazev.ID_Skupina AND ListOfProducts.IDDodavatel = Marze_Nazev.ID_Kontakt " & _
                "               LEFT JOIN                " & _
                "               (SELECT ID, ID_Kontakt, ID_Skupina, Marze_Procenta , Marze_Procenta_Min, Marze_Procenta_Max, TypSlevy, EndPriceCharge FROM SYSTEM_Kontakty_Ceny_Marze with (nolock) WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.Sortiment & " AND ID_Area=" & IDArea & ") Marze_Sortiment " & _
                "                ON ListOfProducts.IDSortiment = Marze_Sortiment.ID_Skupina AND ListOfProducts.IDDodavatel = Marze_Sortiment.ID_Kontakt " & _
                "               LEFT JOIN                " & _
                "               (SELECT ID, ID_Kontakt, ID_Skupina, Marze_Procenta , Marze_Procenta_Min, Marze_Procenta_Max, TypSlevy, EndPriceCharge FROM SYSTEM_Kontakty_Ceny_Marze with (nolock) WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.ProduktovaPodskupina & " AND ID_Area=" & IDArea & ") Marze_Podskupina " & _
                "                ON ListOfProducts.IDPodskupina = Marze_Podskupina.ID_Skupina AND ListOfProducts.IDDodavatel = Marze_Podskupina.ID_Kontakt " & _
                "               LEFT JOIN                " & _
                "               (SELECT ID, ID_Kontakt, ID_Skupina, Marze_Procenta , Marze_Procenta_Min, Marze_Procenta_Max, TypSlevy, EndPriceCharge FROM SYSTEM_Kontakty_Ceny_Marze with (nolock) WHERE ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.ProduktovaSkupina & " AND ID_Area=" & IDArea & ") Marze_Skupina " & _
                "                ON ListOfProducts.IDSkupina = Marze_Skupina.ID_Skupina AND ListOfProducts.IDDodavatel = Marze_Skupina.ID_Kontakt " & _
                "               LEFT JOIN                " & _
                "               (SELECT ID, ID_Kontakt, ID_Skupina, Marze_Procenta , Marze_Procenta_Min, Marze_Procenta_Max, TypSlevy, EndPriceCharge FROM SYSTEM_Kontakty_Ceny_Marze with (nolock) WHERE ID_Skupina_Typ=-1 AND ID_Skupina=-1 AND ID_Area=" & IDArea & ") Marze_Global " & _
                "                ON ListOfProducts.IDDodavatel = Marze_Global.ID_Kontakt " & _
                "                              " & _
                "               LEFT JOIN                " & _
                "               (SELECT ID, ID_Kontakt, ID_Skupina, Marze_Procenta_Min FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDHladina & "  AND ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.Nazev & " AND ID_Area=" & IDArea & ") MarzeMin_Nazev " & _
                "                ON ListOfProducts.IDNazev = MarzeMin_Nazev.ID_Skupina AND ListOfProducts.IDDodavatel = MarzeMin_Nazev.ID_Kontakt " & _
                "               LEFT JOIN                " & _
                "               (SELECT ID, ID_Kontakt, ID_Skupina, Marze_Procenta_Min FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDHladina & "  AND ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.Sortiment & " AND ID_Area=" & IDArea & ") MarzeMin_Sortiment " & _
                "                ON ListOfProducts.IDSortiment = MarzeMin_Sortiment.ID_Skupina AND ListOfProducts.IDDodavatel = MarzeMin_Sortiment.ID_Kontakt " & _
                "               LEFT JOIN                " & _
                "               (SELECT ID, ID_Kontakt, ID_Skupina, Marze_Procenta_Min FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDHladina & "  AND ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.ProduktovaPodskupina & " AND ID_Area=" & IDArea & ") MarzeMin_Podskupina " & _
                "                ON ListOfProducts.IDPodskupina = MarzeMin_Podskupina.ID_Skupina AND ListOfProducts.IDDodavatel = MarzeMin_Podskupina.ID_Kontakt " & _
                "               LEFT JOIN                " & _
                "               (SELECT ID, ID_Kontakt, ID_Skupina, Marze_Procenta_Min  FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDHladina & "  AND ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.ProduktovaSkupina & " AND ID_Area=" & IDArea & ") MarzeMin_Skupina " & _
                "                ON ListOfProducts.IDSkupina = MarzeMin_Skupina.ID_Skupina AND ListOfProducts.IDDodavatel = MarzeMin_Skupina.ID_Kontakt " & _
                "               LEFT JOIN                " & _
                "               (SELECT ID, ID_Kontakt, ID_Skupina, Marze_Procenta_Min FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDHladina & "  AND ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.Global & " AND ID_Skupina=-1 AND ID_Area=" & IDArea & ") MarzeMin_Global " & _
                "                ON ListOfProducts.IDDodavatel = MarzeMin_Global.ID_Kontakt " & _
                "                              " & _
                "               LEFT JOIN                " & _
                "               (SELECT ID, ID_Kontakt, ID_Skupina, Marze_Procenta_Min FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IdReferencniHladiny & "  AND ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.Nazev & " AND ID_Area=" & IDArea & ") RefMarzeMin_Nazev " & _
                "                ON ListOfProducts.IDNazev = RefMarzeMin_Nazev.ID_Skupina AND ListOfProducts.IDDodavatel = RefMarzeMin_Nazev.ID_Kontakt " & _
                "               LEFT JOIN                " & _
                "               (SELECT ID, ID_Kontakt, ID_Skupina, Marze_Procenta_Min FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IdReferencniHladiny & "  AND ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.Sortiment & " AND ID_Area=" & IDArea & ") RefMarzeMin_Sortiment " & _
                "                ON ListOfProducts.IDSortiment = RefMarzeMin_Sortiment.ID_Skupina AND ListOfProducts.IDDodavatel = RefMarzeMin_Sortiment.ID_Kontakt " & _
                "               LEFT JOIN                " & _
                "               (SELECT ID, ID_Kontakt, ID_Skupina, Marze_Procenta_Min FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IdReferencniHladiny & "  AND ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.ProduktovaPodskupina & " AND ID_Area=" & IDArea & ") RefMarzeMin_Podskupina " & _
                "                ON ListOfProducts.IDPodskupina = RefMarzeMin_Podskupina.ID_Skupina AND ListOfProducts.IDDodavatel = RefMarzeMin_Podskupina.ID_Kontakt " & _
                "               LEFT JOIN                " & _
                "               (SELECT ID, ID_Kontakt, ID_Skupina, Marze_Procenta_Min  FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IdReferencniHladiny & "  AND ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.ProduktovaSkupina & " AND ID_Area=" & IDArea & ") RefMarzeMin_Skupina " & _
                "                ON ListOfProducts.IDSkupina = RefMarzeMin_Skupina.ID_Skupina AND ListOfProducts.IDDodavatel = RefMarzeMin_Skupina.ID_Kontakt " & _
                "               LEFT JOIN                " & _
                "               (SELECT ID, ID_Kontakt, ID_Skupina, Marze_Procenta_Min FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IdReferencniHladiny & "  AND ID_Skupina_Typ=" & InterfaceDefinition.Produkty.Enums.UrovenSkladu.Global & " AND ID_Skupina=-1 AND ID_Area=" & IDArea & ") RefMarzeMin_Global " & _
                "                ON ListOfProducts.IDDodavatel = RefMarzeMin_Global.ID_Kontakt " & _
                "                "

            SQLCMD = New SqlClient.SqlCommand(SQL, Database.Connection)
            SQLReader = SQLCMD.ExecuteReader
            ' Remembers products already raised by an end-price charge. A product can come back in
            ' more than one row when a joined table holds several matching rows. Without this
            ' check the charge would compound on each row.
            Dim Nacenene As New List(Of InterfaceDefinition.RALMETEC.CatalogItemPrice)
            While SQLReader.Read
                ' ItemByIDProdukt returns the product object held in the list, so the assignments
                ' below change the caller's items directly.
                Produkt = ListOfProducts.ItemByIDProdukt(SQLReader("IDProdukt"))

                If IsDBNull(SQLReader("EndPriceCharge")) = False Then
                    Produkt.EndPriceCharge = SQLReader("EndPriceCharge")
                    ' The charge applies only to a positive counter price and a non-zero charge,
                    ' and only once per product. Because VB And does not short-circuit, all three
                    ' tests are evaluated every time.
                    If Produkt.CenaPultova > 0 And Produkt.EndPriceCharge <> 0 And Not Nacenene.Contains(Produkt) Then
                        Nacenene.Add(Produkt)
                        Produkt.CenaPultovaBezKorekce = Produkt.CenaPultova
                        ' Raises the price by EndPriceCharge percent. For example, 200 with a
                        ' charge of 5 gives 200 + (200 / 100) * 5 = 210, and a negative charge
                        ' lowers the price. The unraised price stays in CenaPultovaBezKorekce and
                        ' the sale price follows the new value.
                        Produkt.CenaPultova = Produkt.CenaPultova + ((Produkt.CenaPultova / 100) * Produkt.EndPriceCharge)
                        Produkt.CenaProdejni = Produkt.CenaPultova
                    End If
                End If

                ' A missing minimum clears the flag but leaves MinimalniMarze as it was. Readers
                ' should check MinimalniMarzeNastaveno before using the value; the maximum below
                ' follows the same rule.
                If IsDBNull(SQLReader("Marze_Procenta_Min")) = False Then
                    Produkt.MinimalniMarze = SQLReader("Marze_Procenta_Min")
                    Produkt.MinimalniMarzeNastaveno = True
                Else
                    Produkt.MinimalniMarzeNastaveno = False
                End If
                If IsDBNull(SQLReader("Marze_Procenta_Max")) = False Then
                    Produkt.MaximalniMarze = SQLReader("Marze_Procenta_Max")
                    Produkt.MaximalniMarzeNastaveno = True
                Else
                    Produkt.MaximalniMarzeNastaveno = False
                End If
                ' Unlike the two limits above, a missing level minimum leaves both the value and
                ' its flag as they were.
                If IsDBNull(SQLReader("Marze_Procenta_Min_Hladina")) = False Then
                    Produkt.MinimalniMarzeHladina = SQLReader("Marze_Procenta_Min_Hladina")
                    Produkt.MinimalniMarzeHladinaNastaveno = True
                End If


                ' The query turns a missing TypSlevy into 0, so this assignment never receives
                ' DBNull.
                Produkt.TypSlevy = SQLReader("TypSlevy")

                ' The reference minimum starts from the supplier minimum resolved above. When that
                ' is null, the value the product already had remains.
                If IsDBNull(SQLReader("Marze_Procenta_Min")) = False Then
                    Produkt.MinimalniMarzeReferencni = SQLReader("Marze_Procenta_Min")
                End If

                ' The reference level's minimum replaces it only when lower. For example, a
                ' supplier minimum of 12 and a reference-level minimum of 8 leave 8.
                If IsDBNull(SQLReader("Marze_Procenta_Min_Hladina_Ref")) = False Then
                    If SQLReader("Marze_Procenta_Min_Hladina_Ref") < Produkt.MinimalniMarzeReferencni Then
                        Produkt.MinimalniMarzeReferencni = SQLReader("Marze_Procenta_Min_Hladina_Ref")
                    End If
                End If

                Produkt = Nothing

            End While

            ' Reader and command are released together through Database.Close once every row has
            ' been applied.
            Database.Close(SQLReader, SQLCMD)

        End Sub

#End Region
#End Region
    End Class
End Namespace
