' Looks up the customer's additional discount and minimum margin for a batch of catalog items and
' writes them back onto those items. The items are first turned into an inline SQL table, one row
' per product, carrying the IDs that decide which discount rules apply. That table is joined to
' SYSTEM_Kontakty_Slevy once for each rule level, and a chain of isnull picks the most specific
' rule that matches. The reader loop then copies the chosen discount and minimum margin onto the
' matching item, so the caller sees the results through the same ListOfProducts object it passed
' in.
Imports InterfaceDefinition.RALMETEC.CatalogItemPrice

Namespace NETCore.Ceny.Prodejni


    Partial Public Class Zakaznika


        ''' <summary>
        ''' Works in place on ListOfProducts and returns nothing; only RabatPodrizeny and
        ''' MarzeMinPodrizeny are written. IDZakaznik and IDHladina narrow every rule subquery to
        ''' one customer and one price level, so rules stored for other customers or levels never
        ''' take part.
        ''' </summary>
        Public Shared Sub GetPriceList_DiscountAdditional2(ByRef ListOfProducts As InterfaceDefinition.RALMETEC.CatalogItemPriceResult, ByVal IDZakaznik As Integer, ByVal IDHladina As Integer)

            Dim sqlCmd As SqlClient.SqlCommand
            Dim i As Integer
            ' Starts as the opening parenthesis of a derived table that the FROM clause uses under
            ' the alias ListOfProducts.
            Dim valWhere As String = "("

            ' The collection is read with indexes 1 through Count, so Item is 1-based here.
            For i = 1 To ListOfProducts.Count Step 1
                ' Each pass adds one single-row SELECT followed by " UNION ". When
                ' StanoveniDodatecneSlevy is SlevaProdavanehoProduktu, the row's IDProduktRidici
                ' and IDDodavatel are the item's own product and supplier; otherwise they are
                ' IDProduktRidici and IDDodavatelRidici, so supplier rules are matched against
                ' that supplier. The four classification IDs always come from the item's own
                ' Zarazeni fields. Because UNION drops identical rows, two items with exactly the
                ' same values produce a single row.
                valWhere = valWhere & "SELECT " & ListOfProducts.Item(i).IDProdukt & " as IDProdukt, " & IIf(ListOfProducts.Item(i).StanoveniDodatecneSlevy = ZpusobyStanoveniDodatecneSlevy.SlevaProdavanehoProduktu, ListOfProducts.Item(i).IDProdukt, ListOfProducts.Item(i).IDProduktRidici) & " as IDProduktRidici, " & IIf(ListOfProducts.Item(i).StanoveniDodatecneSlevy = ZpusobyStanoveniDodatecneSlevy.SlevaProdavanehoProduktu, ListOfProducts.Item(i).IDDodavatel, ListOfProducts.Item(i).IDDodavatelRidici) & " as IDDodavatel,  " & ListOfProducts.Item(i).ZarazeniIDNazev & " as IDNazev,  " & ListOfProducts.Item(i).ZarazeniIDSortiment & " as IDSortiment,  " & ListOfProducts.Item(i).ZarazeniIDPodskupina & " as IDPPodskupina,  " & ListOfProducts.Item(i).ZarazeniIDSkupina & " as IDPSkupina  " & " UNION "
            Next

            ' Cuts off the trailing " UNION " (seven characters, counting both spaces) left by the
            ' last pass, so the text ends on a complete SELECT.
            valWhere = Left(valWhere, valWhere.Length - 7)
            ' The alias given here is the name that the ON clauses and the select list below use
            ' for the product rows.
            valWhere = valWhere & ") ListOfProducts "

            ' Every output column is an isnull chain over the same ten joins, in a fixed order of
            ' precedence: supplier-specific rules for the IDNazev, IDSortiment, IDPPodskupina and
            ' IDPSkupina levels and then the supplier-wide row (ID_Skupina=-1), followed by the
            ' same five levels for rules stored with ID_Dodavatel=-1, which match any supplier.
            ' The first non-null value wins. Rabat_Procenta, Marze_Procenta and Rabat_Eshop fall
            ' back to 0.00, while the two Min columns stay null. Each column walks its own chain,
            ' so a level with a null Rabat_Procenta but a set Marze_Procenta_Min can supply the
            ' margin while a lower level supplies the discount.
            sqlCmd = New SqlClient.SqlCommand("" & _
                                              "SELECT  ListOfProducts.IDProdukt, " & _
                                              "               ListOfProducts.IDProduktRidici, " & _
                                              "               ListOfProducts.IDDodavatel , " & _
                                              "               isnull(Sleva_Nazev_Dodavatel.Rabat_Procenta , " & _
                                              "               isnull(Sleva_Sortiment_Dodavatel.Rabat_Procenta , " & _
                                              "               isnull(Sleva_Podskupina_Dodavatel.Rabat_Procenta , " & _
                                              "               isnull(Sleva_Skupina_Dodavatel.Rabat_Procenta , " & _
                                              "               isnull(Sleva_Top_Dodavatel.Rabat_Procenta , " & _
                                              "               isnull(Sleva_Nazev_UNI.Rabat_Procenta , " & _
                                              "               isnull(Sleva_Sortiment_UNI.Rabat_Procenta , " & _
                                              "               isnull(Sleva_Podskupina_UNI.Rabat_Procenta , " & _
                                              "               isnull(Sleva_Skupina_UNI.Rabat_Procenta , " & _
                                              "               isnull(Sleva_Top_UNI.Rabat_Procenta,0.00)))))))))) as Rabat_Procenta,    " & _
                                              "            isnull(Sleva_Nazev_Dodavatel.Marze_Procenta , " & _
                                              "               isnull(Sleva_Sortiment_Dodavatel.Marze_Procenta , " & _
                                              "               isnull(Sleva_Podskupina_Dodavatel.Marze_Procenta , " & _
                                              "               isnull(Sleva_Skupina_Dodavatel.Marze_Procenta , " & _
                                              "               isnull(Sleva_Top_Dodavatel.Marze_Procenta , " & _
                                              "               isnull(Sleva_Nazev_UNI.Marze_Procenta , " & _
                                              "               isnull(Sleva_Sortiment_UNI.Marze_Procenta , " & _
                                              "               isnull(Sleva_Podskupina_UNI.Marze_Procenta , " & _
                                              "               isnull(Sleva_Skupina_UNI.Marze_Procenta , " & _
                                              "               isnull(Sleva_Top_UNI.Marze_Procenta,0.00)))))))))) as Marze_Procenta,  " & _
                                              "               isnull(Sleva_Nazev_Dodavatel.Marze_Procenta_Min , " & _
                                              "               isnull(Sleva_Sortiment_Dodavatel.Marze_Procenta_Min , " & _
                                              "               isnull(Sleva_Podskupina_Dodavatel.Marze_Procenta_Min , " & _
                                              "               isnull(Sleva_Skupina_Dodavatel.Marze_Procenta_Min , " & _
                                              "               isnull(Sleva_Top_Dodavatel.Marze_Procenta_Min , " & _
                                              "               isnull(Sleva_Nazev_UNI.Marze_Procenta_Min , " & _
                                              "               isnull(Sleva_Sortiment_UNI.Marze_Procenta_Min , " & _
                                              "               isnull(Sleva_Podskupina_UNI.Marze_Procenta_Min , " & _
                                              "               isnull(Sleva_Skupina_UNI.Marze_Procenta_Min , " & _
                                              "               isnull(Sleva_Top_UNI.Marze_Procenta_Min,null)))))))))) as Marze_Procenta_Min, " & _
                                              "               isnull(Sleva_Nazev_Dodavatel.Rabat_Procenta_Min , " & _
                                              "               isnull(Sleva_Sortiment_Dodavatel.Rabat_Procenta_Min , " & _
                                              "               isnull(Sleva_Podskupina_Dodavatel.Rabat_Procenta_Min , " & _
                                              "               isnull(Sleva_Skupina_Dodavatel.Rabat_Procenta_Min , " & _
                                              "               isnull(Sleva_Top_Dodavatel.Rabat_Procenta_Min , " & _
                                              "               isnull(Sleva_Nazev_UNI.Rabat_Procenta_Min , " & _
                                              "               isnull(Sleva_Sortiment_UNI.Rabat_Procenta_Min , " & _
                                              "               isnull(Sleva_Podskupina_UNI.Rabat_Procenta_Min , " & _
                                              "               isnull(Sleva_Skupina_UNI.Rabat_Procenta_Min , " & _
                                              "               isnull(Sleva_Top_UNI.Rabat_Procenta_Min,null)))))))))) as Rabat_Procenta_Min, " & _
                                              "               isnull(Sleva_Nazev_Dodavatel.Rabat_Eshop , " & _
                                              "               isnull(Sleva_Sortiment_Dodavatel.Rabat_Eshop , " & _
                                              "               isnull(Sleva_Podskupina_Dodavatel.Rabat_Eshop , " & _
                                              "               isnull(Sleva_Skupina_Dodavatel.Rabat_Eshop , " & _
                                              "               isnull(Sleva_Top_Dodavatel.Rabat_Eshop , " & _
                                              "               isnull(Sleva_Nazev_UNI.Rabat_Eshop , " & _
                                              "               isnull(Sleva_Sortiment_UNI.Rabat_Eshop , " & _
                                              "               isnull(Sleva_Podskupina_UNI.Rabat_Eshop , " & _
                                              "               isnull(Sleva_Skupina_UNI.Rabat_Eshop , " & _
                                              "               isnull(Sleva_Top_UNI.Rabat_Eshop,0.00)))))))))) as Rabat_Eshop" & _
                                              " FROM           " & _
                                                             valWhere & _
                                              "                LEFT JOIN " & _
                                              "                (SELECT Rabat_Procenta, Marze_Procenta,Marze_Procenta_Min,Rabat_Procenta_Min ,  ID_Dodavatel, Rabat_Eshop, ID_Skupina FROM SYSTEM_Kontakty_Slevy WHERE ID_Skupina_Typ=" & 4 & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND (ValidTo>=GetDate() OR ValidTo IS NULL)) Sleva_Nazev_Dodavatel " & _
                                              "                ON Sleva_Nazev_Dodavatel.ID_Dodavatel=ListOfProducts.IDDodavatel AND Sleva_Nazev_Dodavatel.ID_Skupina=ListOfProducts.IDNazev " & _
                                              "                LEFT JOIN " & _
                                              "                (SELECT Rabat_Procenta, Marze_Procenta, Marze_Procenta_Min, Rabat_Procenta_Min , ID_Dodavatel, Rabat_Eshop, ID_Skupina FROM SYSTEM_Kontakty_Slevy WHERE ID_Skupina_Typ=" & 3 & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND (ValidTo>=GetDate() OR ValidTo IS NULL)) Sleva_Sortiment_Dodavatel " & _
                                              "                ON Sleva_Sortiment_Dodavatel.ID_Dodavatel=ListOfProducts.IDDodavatel AND Sleva_Sortiment_Dodavatel.ID_Skupina=ListOfProducts.IDSortiment " & _
                                              "                LEFT JOIN " & _
                                              "                (SELECT Rabat_Procenta, Marze_Procenta, Marze_Procenta_Min, Rabat_Procenta_Min , ID_Dodavatel, Rabat_Eshop, ID_Skupina FROM SYSTEM_Kontakty_Slevy WHERE ID_Skupina_Typ=" & 2 & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND (ValidTo>=GetDate() OR ValidTo IS NULL)) Sleva_Podskupina_Dodavatel " & _
                                              "                ON Sleva_Podskupina_Dodavatel.ID_Dodavatel=ListOfProducts.IDDodavatel AND Sleva_Podskupina_Dodavatel.ID_Skupina=ListOfProducts.IDPPodskupina " & _
                                              "                LEFT JOIN " & _
                                              "                (SELECT Rabat_Procenta, Marze_Procenta, Marze_Procenta_Min, Rabat_Procenta_Min , ID_Dodavatel, Rabat_Eshop, ID_Skupina FROM SYSTEM_Kontakty_Slevy WHERE ID_Skupina_Typ=" & 1 & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND (ValidTo>=GetDate() OR ValidTo IS NULL)) Sleva_Skupina_Dodavatel " & _
                                              "                ON Sleva_Skupina_Dodavatel.ID_Dodavatel=ListOfProducts.IDDodavatel AND Sleva_Skupina_Dodavatel.ID_Skupina=ListOfProducts.IDPSkupina " & _
                                              "                LEFT JOIN " & _
                                              "                (SELECT Rabat_Procenta,Marze_Procenta, Marze_Procenta_Min,  Rabat_Procenta_Min , ID_Dodavatel, Rabat_Eshop, ID_Skupina FROM SYSTEM_Kontakty_Slevy WHERE ID_Skupina_Typ=" & -1 & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND (ValidTo>=GetDate() OR ValidTo IS NULL)) Sleva_Top_Dodavatel " & _
                                              "                ON Sleva_Top_Dodavatel.ID_Dodavatel=ListOfProducts.IDDodavatel AND Sleva_Top_Dodavatel.ID_Skupina=-1 " & _
                                              "                               LEFT JOIN " & _
                                              "                (SELECT Rabat_Procenta, Marze_Procenta, Marze_Procenta_Min, Rabat_Procenta_Min , ID_Dodavatel, Rabat_Eshop, ID_Skupina FROM SYSTEM_Kontakty_Slevy WHERE ID_Skupina_Typ=" & 4 & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=-1 AND (ValidTo>=GetDate() OR ValidTo IS NULL)) Sleva_Nazev_UNI " & _
                                              "                ON Sleva_Nazev_UNI.ID_Skupina=ListOfProducts.IDNazev " & _
                                              "                LEFT JOIN " & _
                                              "                (SELECT Rabat_Procenta, Marze_Procenta,Marze_Procenta_Min,  Rabat_Procenta_Min , ID_Dodavatel, Rabat_Eshop, ID_Skupina FROM SYSTEM_Kontakty_Slevy WHERE ID_Skupina_Typ=" & 3 & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=-1 AND (ValidTo>=GetDate() OR ValidTo IS NULL)) Sleva_Sortiment_UNI " & _
                                              "                ON Sleva_Sortiment_UNI.ID_Skupina=ListOfProducts.IDSortiment " & _
                                              "                LEFT JOIN " & _
                                              "                (SELECT Rabat_Procenta, Marze_Procenta, Marze_Procenta_Min, Rabat_Procenta_Min , ID_Dodavatel, Rabat_Eshop, ID_Skupina FROM SYSTEM_Kontakty_Slevy WHERE ID_Skupina_Typ=" & 2 & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=-1 AND (ValidTo>=GetDate() OR ValidTo IS NULL)) Sleva_Podskupina_UNI " & _
                                              "                ON Sleva_Podskupina_UNI.ID_Skupina=ListOfProducts.IDPPodskupina " & _
                                              "                LEFT JOIN " & _
                                              "                (SELECT Rabat_Procenta, Marze_Procenta,Marze_Procenta_Min,  Rabat_Procenta_Min , ID_Dodavatel, Rabat_Eshop, ID_Skupina FROM SYSTEM_Kontakty_Slevy WHERE ID_Skupina_Typ=" & 1 & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=-1 AND (ValidTo>=GetDate() OR ValidTo IS NULL)) Sleva_Skupina_UNI " & _
                                              "                ON Sleva_Skupina_UNI.ID_Skupina=ListOfProducts.IDPSkupina " & _
                                              "                LEFT JOIN " & _
                                              "                (SELECT Rabat_Procenta, Marze_Procenta,Marze_Procenta_Min,  Rabat_Procenta_Min , ID_Dodavatel, Rabat_Eshop, ID_Skupina FROM SYSTEM_Kontakty_Slevy WHERE ID_Skupina_Typ=" & -1 & " AND ID_Hladina=" & IDHladina & " AND ID_Zakaznik=" & IDZakaznik & " AND ID_Dodavatel=-1 AND (ValidTo>=GetDate() OR ValidTo IS NULL)) Sleva_Top_UNI " & _
                                              "                ON Sleva_Top_UNI.ID_Skupina=-1 ", Database.Connection)

            ' The query runs on the shared Database.Connection, which must already be usable when
            ' this method is called.
            Dim reader As SqlClient.SqlDataReader = sqlCmd.ExecuteReader

            ' Reads until Read returns False, handling one result row per pass.
            Do Until Not reader.Read

                ' ItemByIDProdukt looks up the item by the IDProdukt column, which is the item's
                ' own product ID, never IDProduktRidici. Appending String.Empty turns a DBNull
                ' into "", and Val("") gives 0. When one product comes back on several rows, the
                ' last row read sets the value.
                ListOfProducts.ItemByIDProdukt(reader.Item("IDProdukt")).RabatPodrizeny = Val(reader.Item("Rabat_Procenta") & String.Empty)
                ' Marze_Procenta_Min has no 0.00 fallback in the query, so when no rule level sets
                ' it, the null becomes "" and then 0 through Val. The selected Marze_Procenta,
                ' Rabat_Procenta_Min and Rabat_Eshop columns are not copied onto the items.
                ListOfProducts.ItemByIDProdukt(reader.Item("IDProdukt")).MarzeMinPodrizeny = Val(reader.Item("Marze_Procenta_Min") & String.Empty)
            Loop

            ' Both the reader and the command are handed to Database.Close only after the loop has
            ' consumed all rows.
            Database.Close(reader, sqlCmd)

        End Sub

    End Class

End Namespace
