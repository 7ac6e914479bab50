' Loads selling prices for a batch of catalog items and writes them onto the items of the
' collection passed in. One SQL batch first fills a table variable with each product and its
' controlling product. It then left-joins level-0 price rows, first for the given area and then
' for the default area, optionally in a foreign currency and an alternative currency. Each
' returned row is matched back to its item by IDProdukt, and the counter and selling prices are
' set by currency precedence. Database.Connection must be usable before the call, and
' Database.Close releases the reader and command at the end.
Imports InterfaceDefinition
Imports Core.[Shared].WorldRegions

Namespace NETCore.Ceny.Prodejni
Partial Public Class Zakaznika

    Public Shared Sub GetPriceList_EndPrice(ByRef ListOfProducts As InterfaceDefinition.RALMETEC.CatalogItemPriceResult, IDArea As Integer, IDMena As Integer, IDMenaAlternativni As Integer, ExRateAlternative As WorldRegions.ExchangeRates.ExchnageRate)

        ' Divide is never reassigned, so Case Divide below means Case True, and with Case False
        ' the Select covers both values of ExRateAlternative.Divide.
        Dim Divide As Boolean = True

        ''IDMena you can find mena for customer/or for deliveryaddress, this is used only when customer is not buying the items with target currencz of his delivery address
        ''we think, that is not a common practice, that customer makes an exotic order

        Dim dbCommand As SqlClient.SqlCommand
        Dim dbReader As SqlClient.SqlDataReader

        Dim sbQuery As New System.Text.StringBuilder()

        ' The primary key on IDProdukt makes the batch fail with a key violation if the same
        ' IDProdukt appears twice. An empty list yields no rows and changes nothing.
        sbQuery.AppendLine("declare @ids table (IDProdukt int NOT NULL PRIMARY KEY, IDProduktRidici int)")
        ' The collection is read from index 1 through Count.
        For a As Integer = 1 To ListOfProducts.Count
            sbQuery.AppendLine("insert into @ids values (" & ListOfProducts.Item(a).IDProdukt & ", " & ListOfProducts.Item(a).IDProduktRidici & ")")
        Next

        sbQuery.AppendLine("SELECT         ListOfProducts.IDProdukt, ")
        sbQuery.AppendLine("               ListOfProducts.IDProduktRidici, ")
        ' The price falls back from the area row to the default-area row and then to 0.0, so 0.0
        ' later means no price was found.
        sbQuery.AppendLine("               isnull(CenyRegion.Cena_Prodejni,isnull(CenyRegionDefault.Cena_Prodejni,0.0)) as Cena_Prodejni ")
        If IDMena <> -1 Then
            sbQuery.AppendLine("               ,isnull(CenyRegionCizi.Cena_Prodejni,isnull(CenyRegionDefaultCizi.Cena_Prodejni,0.0)) as Cena_ProdejniCizi ")
        End If
        If IDMenaAlternativni > 0 Then
            sbQuery.AppendLine("               ,isnull(CenyRegionCiziAlternativa.Cena_Prodejni,isnull(CenyRegionDefaultCiziAlternativa.Cena_Prodejni,0.0)) as Cena_ProdejniCiziAlternativa ")
        End If
        sbQuery.AppendLine("FROM           ")
        sbQuery.AppendLine("				@ids ListOfProducts")
        sbQuery.AppendLine("               LEFT JOIN ")
        ' Because isnull maps a null area to -1, passing IDArea -1 selects the same rows as the
        ' default join.
        sbQuery.AppendLine("               (SELECT Cena_Prodejni, ID_Produkt FROM SKLAD_Produkty_Ceny with (nolock) WHERE ID_Hladina=0 AND isnull(ID_Area,-1)=" & CStr(IDArea) & ") CenyRegion ")
        ' Prices join on IDProduktRidici, so items sharing a controlling product get the same
        ' price.
        sbQuery.AppendLine("               ON CenyRegion.ID_Produkt=ListOfProducts.IDProduktRidici ")
        sbQuery.AppendLine("               LEFT JOIN ")
        sbQuery.AppendLine("               (SELECT Cena_Prodejni, ID_Produkt FROM SKLAD_Produkty_Ceny with (nolock) WHERE ID_Hladina=0 AND isnull(ID_Area,-1)=-1) CenyRegionDefault ")
        sbQuery.AppendLine("               ON CenyRegionDefault.ID_Produkt=ListOfProducts.IDProduktRidici ")

        If IDMena <> -1 Then
            sbQuery.AppendLine("               LEFT JOIN ")
            ' These foreign-currency joins apply the same area-then-default fallback, filtered to
            ' the currency in IDMena.
            sbQuery.AppendLine("               (SELECT Cena_Prodejni, ID_Produkt FROM SKLAD_Produkty_Ceny_Cizi with (nolock) WHERE ID_Hladina=0 AND isnull(ID_Area,-1)=" & CStr(IDArea) & " AND ID_Mena=" & CStr(IDMena) & ") CenyRegionCizi ")
            sbQuery.AppendLine("               ON CenyRegionCizi.ID_Produkt=ListOfProducts.IDProduktRidici ")
            sbQuery.AppendLine("               LEFT JOIN ")
            sbQuery.AppendLine("               (SELECT Cena_Prodejni, ID_Produkt FROM SKLAD_Produkty_Ceny_Cizi with (nolock) WHERE ID_Hladina=0 AND isnull(ID_Area,-1)=-1 AND ID_Mena=" & IDMena & ") CenyRegionDefaultCizi ")
            sbQuery.AppendLine("               ON CenyRegionDefaultCizi.ID_Produkt=ListOfProducts.IDProduktRidici ")
        End If

        If IDMenaAlternativni <> -1 Then
            sbQuery.AppendLine("               LEFT JOIN ")
            sbQuery.AppendLine("               (SELECT Cena_Prodejni, ID_Produkt FROM SKLAD_Produkty_Ceny_Cizi with (nolock) WHERE ID_Hladina=0 AND isnull(ID_Area,-1)=" & CStr(IDArea) & " AND ID_Mena=" & CStr(IDMenaAlternativni) & ") CenyRegionCiziAlternativa ")
            sbQuery.AppendLine("               ON CenyRegionCiziAlternativa.ID_Produkt=ListOfProducts.IDProduktRidici ")
            sbQuery.AppendLine("               LEFT JOIN ")
            sbQuery.AppendLine("               (SELECT Cena_Prodejni, ID_Produkt FROM SKLAD_Produkty_Ceny_Cizi with (nolock) WHERE ID_Hladina=0 AND isnull(ID_Area,-1)=-1 AND ID_Mena=" & IDMenaAlternativni & ") CenyRegionDefaultCiziAlternativa ")
            sbQuery.AppendLine("               ON CenyRegionDefaultCiziAlternativa.ID_Produkt=ListOfProducts.IDProduktRidici ")
        End If

        ' The whole batch runs as one command on the shared connection.
        dbCommand = New SqlClient.SqlCommand(sbQuery.ToString(), Database.Connection)
        dbReader = dbCommand.ExecuteReader()

        With dbReader
            While .Read()



                ' The row is matched back to its item by IDProdukt, not by the controlling
                ' product.
                Dim pol As RALMETEC.CatalogItemPrice = ListOfProducts.ItemByIDProdukt(dbReader("IDProdukt"))

                If IDMena <> -1 Then
                    ' A foreign price of 0.0 falls back to the base price in the base fields.
                    ' Otherwise only the foreign fields are set, and the base fields keep their
                    ' earlier values.
                    If dbReader("Cena_ProdejniCizi") = 0.0 Then
                        pol.CenaPultova = dbReader("Cena_Prodejni")
                        pol.CenaProdejni = dbReader("Cena_Prodejni")
                    Else
                        pol.CenaPultovaCizi = dbReader("Cena_ProdejniCizi")
                        pol.CenaProdejniCizi = dbReader("Cena_ProdejniCizi")
                    End If

                ElseIf IDMenaAlternativni < 1 Then
                    ' With neither a foreign nor an alternative currency, the base price is used
                    ' as is.
                    pol.CenaPultova = dbReader("Cena_Prodejni")
                    pol.CenaProdejni = dbReader("Cena_Prodejni")

                ElseIf dbReader("Cena_Prodejni") = 0.0 And dbReader("Cena_ProdejniCiziAlternativa") > 0.0 Then

                    ' This is reached only when the base price is 0.0 and the alternative price is
                    ' positive. For example, an alternative price of 40 at exRate 25 gives 1000
                    ' when Divide is False and 1.6 when it is True.
                    Select Case ExRateAlternative.Divide

                        Case False
                            pol.CenaPultova = dbReader("Cena_ProdejniCiziAlternativa") * ExRateAlternative.exRate
                            pol.CenaProdejni = dbReader("Cena_ProdejniCiziAlternativa") * ExRateAlternative.exRate

                        Case Divide

                            pol.CenaPultova = dbReader("Cena_ProdejniCiziAlternativa") / ExRateAlternative.exRate
                            pol.CenaProdejni = dbReader("Cena_ProdejniCiziAlternativa") / ExRateAlternative.exRate

                        Case Else

                    End Select

                Else
                    ' This covers a nonzero base price, or a case where both prices are zero.
                    pol.CenaPultova = dbReader("Cena_Prodejni")
                    pol.CenaProdejni = dbReader("Cena_Prodejni")

                End If

                ' @ids is the left side of every join, so each listed product returns a row and is
                ' marked Valid even when its price resolved to 0.0.
                pol.Valid = True

                ' This clears only the local reference; the item stays in ListOfProducts.
                pol = Nothing

            End While
        End With
        ' The reader and command are released only after every row has been consumed.
        Database.Close(dbReader, dbCommand)

    End Sub

End Class
End Namespace
