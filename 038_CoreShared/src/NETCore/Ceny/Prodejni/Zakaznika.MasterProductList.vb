' Loads pricing metadata for a batch of catalog items in one SQL Server query and writes it into
' the matching CatalogItemPrice objects in place. The product IDs in the list become an OR filter.
' Each product is joined to its supplier, its parent group, a controlling sibling product, the
' fixed exchange rate for the requested currency, and VAT rates. Each returned row is mapped back
' to its item by product ID. The single-product Cena overload wraps one ID in a Collection, calls
' the collection overload and unwraps the first result.
Imports System.Data.SqlClient
Imports Core.Shared.NETCore.Ceny.Prodejni.Zakaznika
Imports InterfaceDefinition
Imports InterfaceDefinition.RALMETEC
Imports InterfaceDefinition.Produkty
Imports InterfaceDefinition.SYSTEM_Kontakty

Namespace NETCore.Ceny.Prodejni
    Partial Public Class Zakaznika

        ''' <summary>
        ''' ListOfProducts must hold at least one item: with zero items the filter stays empty and
        ''' Left is called with length -4, which raises an error. Items are changed in place through
        ''' ItemByIDProdukt. IDMena only selects which fixed exchange rate row is joined.
        ''' </summary>
        Private Shared Sub GetMasterProductList(ByRef ListOfProducts As RALMETEC.CatalogItemPriceResult, ByVal IDMena As Integer)

            Dim cmd As SqlCommand

            Dim iRow As Integer

            Dim filter As String
            Dim sqlText As String
            Dim rs As SqlDataReader
            Dim pom As New System.Text.StringBuilder


            filter = ""
            ' The collection is 1-based. For IDs 5 and 9 the loop builds "ID=5 OR ID=9 OR ", and
            ' the next step cuts this to "ID=5 OR ID=9".
            For iRow = 1 To ListOfProducts.Count
                filter = filter & "ID=" & ListOfProducts.Item(iRow).IDProdukt & " OR "
            Next

            ' Drops the trailing " OR ", which is four characters long.
            filter = Left(filter, filter.Length - 4)
            ' Without supplier global pricing or group global policy, the controlling product
            ' depends on two settings. With ExtraIndivCeny=1 it is the product itself. With
            ' ExtraIndivCeny=0 and the supplier's TvorbaCen_Podle=0, it is the level-2 product
            ' under the same parent from the supplier's controlling supplier. Otherwise it falls
            ' back to the product's own ID. Under global pricing the controlling ID is the parent
            ' group and both supplier IDs are -1. Discount modes are 2 when inherited from a
            ' controlling product or under global pricing, else 1. VAT prefers the group's rate
            ' over the product's, defaulting to 20 and ID -1.
            sqlText = "SELECT " & _
              "            Produkty.ID ," & _
              "            Produkty.ID_Parent as IDSkupina ," & _
              "            CASE WHEN isnull(Dodavatele.Price_GlobalPricing,0) = 0 AND isnull(Skupiny.Price_UseGlobalPolicy,0) = 0 THEN Produkty.ID_Dodavatel ELSE -1 END as IDDodavatel ," & _
              "            isnull(Produkty.Cena_Nakupni,0.0)  as Nakupni_Cena ," & _
              "            isnull(Skupiny.Cena_Nakupni,0.0)  as Nakupni_Cena_Skupina ," & _
              "            isnull(Skupiny.Cena_Nakupni2,0.0)  as Nakupni_Cena_Skupina2 ," & _
              "            isnull(Dodavatele.Price_GlobalPricing,0) as GlobalPricing ," & _
              "            isnull(Skupiny.Price_UseGlobalPolicy,0) as GlobalPricingGroup ," & _
              "            isnull(Produkty.Price_DisableDiscount,0)  as Price_DisableDiscount ," & _
              "            isnull(Skupiny.Price_DisableDiscount,0)  as Price_DisableDiscount_Skupina ," & _
              "            CASE WHEN isnull(Dodavatele.Price_GlobalPricing,0) = 0  AND isnull(Skupiny.Price_UseGlobalPolicy,0) = 0  THEN isnull( " & _
              "           CASE" & _
              "               WHEN isnull(Produkty.ExtraIndivCeny,0)=1 THEN Produkty.ID" & _
              "               WHEN isnull(Produkty.ExtraIndivCeny,0)=0 AND Dodavatele.VlastniNastaveni=0 THEN ProduktyRidici.ID" & _
              "           END , Produkty.ID) ELSE Produkty.ID_Parent END as IDProduktRidici," & _
              "            CASE WHEN isnull(Dodavatele.Price_GlobalPricing,0) = 0 AND isnull(Skupiny.Price_UseGlobalPolicy,0) = 0 THEN " & _
              " isnull( " & _
              "           CASE" & _
              "               WHEN isnull(Produkty.ExtraIndivCeny,0)=1 THEN Produkty.ID_Dodavatel" & _
              "               WHEN isnull(Produkty.ExtraIndivCeny,0)=0 AND Dodavatele.VlastniNastaveni=0 THEN ProduktyRidici.ID_Dodavatel" & _
              "           END , Produkty.ID_Dodavatel) " & _
              " ELSE -1 END as IDDodavatelRidici," & _
              "           CASE WHEN isnull(Dodavatele.Price_GlobalPricing,0) = 0  AND isnull(Skupiny.Price_UseGlobalPolicy,0) = 0 THEN " & _
              " CASE WHEN isnull(Dodavatele.TvorbaCen_DeditSlevy_Zakladni,0)=1 AND isnull(Produkty.ExtraIndivCeny,0)=0 AND isnull(ProduktyRidici.ID,-1) > 0 THEN 2 ELSE 1 END ELSE 2 END as StanoveniZakladniSlevy ," & _
              "          CASE WHEN isnull(Dodavatele.Price_GlobalPricing,0) = 0  AND isnull(Skupiny.Price_UseGlobalPolicy,0) = 0 THEN " & _
              " CASE WHEN isnull(Dodavatele.TvorbaCen_DeditSlevy,0)=1 AND isnull(Produkty.ExtraIndivCeny,0)=0 AND isnull(ProduktyRidici.ID,-1) > 0 THEN 2 ELSE 1 END ELSE 2 END as StanoveniDodatecneSlevy, " & _
         "			SKLAD_Produkty_Pevnekurzy.Kurz, " & _
         "			isnull(DPHSkupina.Hodnota, isnull(DPHProdukt.Hodnota,20)) as DPHSazba, " & _
         "			isnull(Skupiny.ID_SazbaDPH,isnull(Produkty.ID_SazbaDPH,-1)) as DPHSazbaID, " & _
         "			isnull(Skupiny.ID_Typ,isnull(Produkty.ID_Typ,0)) as ID_Typ " & _
              "FROM      " & _
              " (SELECT ID, ID_Parent, ID_Dodavatel, ExtraIndivCeny, Cena_Nakupni, ID_SazbaDPH,Price_DisableDiscount, ID_Typ FROM  SKLAD_Produkty with (nolock) WHERE " & filter & ") Produkty " & _
              "           LEFT JOIN " & _
              " (SELECT ID, isnull(TvorbaCen_Podle,0) as VlastniNastaveni ,ID_RidiciDodavatel, TvorbaCen_DeditSlevy_Zakladni, TvorbaCen_DeditSlevy, Price_GlobalPricing FROM  SYSTEM_Kontakty with (nolock)) Dodavatele " & _
              " ON Produkty.ID_Dodavatel=Dodavatele.ID " & _
              " LEFT JOIN " & _
              " (SELECT ID, ID_Parent, ID_Dodavatel FROM  SKLAD_Produkty with (nolock) WHERE ID_Level=2) ProduktyRidici " & _
              " ON ProduktyRidici.ID_Parent=Produkty.ID_Parent AND Dodavatele.ID_RidiciDodavatel=ProduktyRidici.ID_Dodavatel " & _
              " LEFT JOIN " & _
              " (SELECT ID_Typ, ID, Cena_Nakupni,Cena_Nakupni2, ID_SazbaDPH,Price_UseGlobalPolicy,Price_DisableDiscount FROM  SKLAD_Produkty with (nolock) WHERE ID_Level=1) Skupiny " & _
              " ON Produkty.ID_Parent=Skupiny.ID  " & _
              " LEFT JOIN " & _
              "			SKLAD_Produkty_Pevnekurzy with (nolock) ON SKLAD_Produkty_Pevnekurzy.IDSkupina=Produkty.ID_Parent AND SKLAD_Produkty_Pevnekurzy.IDMena=" & IDMena & _
         "           LEFT JOIN " & _
         "			GLOBAL_DPH_Sazby DPHSkupina with (nolock) ON DPHSkupina.ID = Skupiny.ID_SazbaDPH " & _
         "           LEFT JOIN " & _
         "			GLOBAL_DPH_Sazby DPHProdukt with (nolock) ON DPHProdukt.ID = Produkty.ID_SazbaDPH "


            cmd = New SqlClient.SqlCommand(sqlText, Core.Shared.Database.Connection)

            rs = cmd.ExecuteReader

            Dim Item As InterfaceDefinition.RALMETEC.CatalogItemPrice
            Do While rs.Read
                ' If a product matches several controlling rows, it is returned more than once,
                ' and the last row read overwrites the earlier values.
                Item = ListOfProducts.ItemByIDProdukt(CInt(rs.Item("ID")))

                With Item
                    ' Appending "" turns a DBNull into an empty string, which Val reads as 0. A
                    ' missing flag therefore counts as off.
                    If (Val(rs.Item("GlobalPricing") & "") = 1 Or Val(rs.Item("GlobalPricingGroup") & "") = 1) Then
                        .GlobalniCenovaPolitika = True
                        ' Under global pricing only the group's discount ban is honoured, and the
                        ' product's own flag is ignored. ZakazatSlevy is only ever set to True
                        ' here, never reset.
                        If rs.Item("Price_DisableDiscount_Skupina") = 1 Then
                            .ZakazatSlevy = True
                        End If
                        If Val(rs.Item("GlobalPricingGroup") & "") = 1 Then
                            .GlobalniCenovaPolitikaSkupiny = True
                        End If
                    Else
                        .GlobalniCenovaPolitika = False
                        If rs.Item("Price_DisableDiscount") = 1 Then
                            .ZakazatSlevy = True
                        End If
                    End If
                    If Not Item.GlobalniCenovaPolitika Then
                        .IDProduktRidici = Val(rs.Item("IDProduktRidici") & "")
                        .IDDodavatel = Val(rs.Item("IDDodavatel") & "")
                        .IDDodavatelRidici = Val(rs.Item("IDDodavatelRidici") & "")
                        .IDSkupina = Val(rs.Item("IDSkupina") & "")
                        ' When the controlling product is the product itself, both discount modes
                        ' are forced to SlevaProdavanehoProduktu, whatever the query computed. For
                        ' example, product 7 with IDProduktRidici 7 ignores a query value of 2.
                        .StanoveniZakladniSlevy = IIf(rs.Item("ID") = Val(rs.Item("IDProduktRidici") & ""), StanoveniZakladniSlevy.SlevaProdavanehoProduktu, Val(rs.Item("StanoveniZakladniSlevy") & ""))
                        .StanoveniDodatecneSlevy = IIf(rs.Item("ID") = Val(rs.Item("IDProduktRidici") & ""), StanoveniZakladniSlevy.SlevaProdavanehoProduktu, Val(rs.Item("StanoveniDodatecneSlevy") & ""))
                    Else
                        ' In this branch the query returns IDDodavatel as -1, so both supplier IDs
                        ' end up -1. IDProduktRidici holds the parent group ID here. The fixed
                        ' mode 2 matches what the query returns under global pricing.
                        .IDProduktRidici = Val(rs.Item("IDProduktRidici") & "")
                        .IDDodavatel = Val(rs.Item("IDDodavatel") & "")
                        .IDDodavatelRidici = Val(rs.Item("IDDodavatel") & "")
                        .IDSkupina = Val(rs.Item("IDSkupina") & "")
                        .StanoveniZakladniSlevy = 2
                        .StanoveniDodatecneSlevy = 2
                    End If
                    ' The purchase prices of the product and of its group are never DBNull,
                    ' because the query replaces missing values with 0.0.
                    .CenaNakupni_Produktu = rs.Item("Nakupni_Cena")
                    .RefferencePrice1 = rs.Item("Nakupni_Cena_Skupina")
                    .RefferencePrice2 = rs.Item("Nakupni_Cena_Skupina2")
                    .TypSkupiny = rs.Item("ID_Typ")
                    ' The exchange rate is taken only when a fixed rate exists for IDMena and the
                    ' item's default and payment currencies differ. Otherwise ExRate keeps its
                    ' prior value.
                    If Not IsDBNull(rs.Item("Kurz")) Then
                        If .IDCurrencyDefault <> .IDCurrencyPayment Then
                            .ExRate = rs.Item("Kurz")
                        End If
                    End If
                    ' DPHSazba and DPHSazbaID are copied as a pair, so the rate and its ID always
                    ' come from the same row.
                    If Not IsDBNull(rs.Item("DPHSazbaID")) Then
                        .DPHSazba = rs.Item("DPHSazba")
                        .DPHSazbaID = rs.Item("DPHSazbaID")
                    End If
                End With
            Loop

            ' Closes the reader and the command once all rows are applied.
            Core.Shared.Database.Close(rs, cmd)


        End Sub

        ''' <summary>
        ''' Convenience overload for a single product; it returns only that product's price object.
        ''' </summary>
        Public Shared Function Cena(ByVal IDZakaznik As Integer, ByVal IDPrijemce As Integer, ByVal IDProdukt As Integer, ByVal UseEshopDiscount As Boolean) As InterfaceDefinition.RALMETEC.CatalogItemPrice

            Dim col As New Collection
            col.Add(IDProdukt)
            ' Collection indexes start at 1, so Item(1) is the price for the single requested
            ' product.
            Return Cena(IDZakaznik, IDPrijemce, col, UseEshopDiscount).Item(1)

        End Function



    End Class
End Namespace
