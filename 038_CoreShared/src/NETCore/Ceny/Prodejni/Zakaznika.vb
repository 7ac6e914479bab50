' Works out the starting sales discount percentage for a product card, seen through one supplier
' contact, price level, price area and currency. It also reports whether that percentage came from
' a product-level price row or from a fallback. The card is first mapped to its group product,
' then one SQL statement is built from these IDs and run on the shared database connection. The
' statement picks the percentage through a nested isnull chain, so the most specific source that
' has a value wins. Only the first result row is read, and failures go to the shared error handler
' instead of being thrown.
Imports Core.[Shared].ErrorHandler
Imports InterfaceDefinition.Produkty.Enums
Imports Core.[Shared].NETCore.Produkty
Imports System.Data.SqlClient
Imports Core.[Shared].NETCore.Ceny


Namespace NETCore.Ceny.Prodejni

    Partial Public Class Zakaznika

#Region "Properties"

        ''' <summary>
        ''' A read-only property with parameters that queries the database on every access; nothing
        ''' is cached. An IDMena of -1 selects the domestic price table, and any other value selects
        ''' the foreign-currency price table for that currency. An IDPriceArea of -1 matches rows
        ''' whose area is null or -1, because every subquery compares isnull(ID_Area,-1) with it.
        ''' </summary>
        Public Shared ReadOnly Property GetBaseDiscount(ByVal IDKarta As Integer, ByVal IDSupplier As Integer, ByVal IDPriceLevel As Integer, ByVal IDPriceArea As Integer, ByVal IDMena As Integer) As BaseDiscountInfo
            Get

                ' Returned unchanged when no row is found or the query fails, so callers then get
                ' the values BaseDiscountInfo is constructed with.
                Dim ret As New BaseDiscountInfo
                Dim oCmd As New SqlClient.SqlCommand
                ' Starts as Nothing so the Finally block can pass it to Database.Close even when
                ' the query never runs.
                Dim orSpoj As SqlClient.SqlDataReader = Nothing

                oCmd.Connection = Database.Connection

                Try
                    Dim IDSkupina As Integer
                    ' The group product is the row the query filters on. Its ID_Nazev,
                    ' ID_Sortiment, ID_Podskupina and ID_Skupina columns drive the contact
                    ' discount joins.
                    IDSkupina = Produkt.IDSkupina(IDKarta)
                    Dim strSQL As String = ""

                    ' Only the SELECT list differs between the branches. It chooses which regional
                    ' price subquery feeds both the first isnull term and the DynamicDiscount
                    ' flag.
                    If IDMena = -1 Then
                        ' Fallback order is the product price row for this level and area, then
                        ' supplier contact discounts by name, assortment, subgroup, group and
                        ' global level, then the price level's own Rabat_Procenta, then 0.0.
                        ' DynamicDiscount is 1 exactly when the product price row is missing, that
                        ' is, whenever the percentage comes from a fallback. For example, with no
                        ' product row and a group-level contact discount of 5, the result is 5
                        ' with DynamicDiscount 1.
                        strSQL = strSQL & "SELECT	" &
                                                "	Skupina.ID, " &
                                                "	CASE WHEN SlevyRegionalni.Rabat_Procenta is null " &
                                                "	THEN" &
                                                "		1" &
                                                "	ELSE" &
                                                "		0" &
                                                "	END as DynamicDiscount, " &
                                                "               isnull(SlevyRegionalni.Rabat_Procenta, " &
                                                "				isnull(Rabat_Nazev.Rabat, " &
                                                "					isnull(Rabat_Sortiment.Rabat, " &
                                                "						isnull(Rabat_Podskupina.Rabat, " &
                                                "							isnull(Rabat_Skupina.Rabat, " &
                                                "								isnull(Rabat_Global.Rabat, " &
                                                "									isnull((SELECT Rabat_Procenta FROM GLOBAL_CenoveHladiny with (nolock) WHERE ID=" & IDPriceLevel & "), " &
                                                "									0.0))))))) as " &
                                                " 			Rabat_Procenta "
                    Else
                        ' Same fallback chain as the domestic branch, but its first term and the
                        ' DynamicDiscount test use the price row stored for currency IDMena.
                        strSQL = strSQL & "SELECT	" &
                                                "	Skupina.ID, " &
                                                "	CASE WHEN SlevyRegionalniCizi.Rabat_Procenta is null " &
                                                "	THEN" &
                                                "		1" &
                                                "	ELSE" &
                                                "		0" &
                                                "	END as DynamicDiscount, " &
                                                "            isnull(SlevyRegionalniCizi.Rabat_Procenta, " &
                                                "				isnull(Rabat_Nazev.Rabat, " &
                                                "					isnull(Rabat_Sortiment.Rabat, " &
                                                "						isnull(Rabat_Podskupina.Rabat, " &
                                                "							isnull(Rabat_Skupina.Rabat, " &
                                                "								isnull(Rabat_Global.Rabat, " &
                                                "									isnull((SELECT Rabat_Procenta FROM GLOBAL_CenoveHladiny with (nolock) WHERE ID=" & IDPriceLevel & "), " &
                                                "									0.0))))))) as " &
                                                " 			Rabat_Procenta "
                    End If
                    ' The product table is aliased Skupina, and the WHERE clause keeps only the
                    ' group product's row. When the card is its own group, the price subqueries
                    ' join on Skupina.ID; otherwise they join on the card ID as a literal. So a
                    ' card 500 in group 120 takes its price row from product 500, while contact
                    ' discounts follow group 120's hierarchy. Contact discount subqueries also
                    ' require ID_Kontakt to equal IDSupplier. The Global level additionally
                    ' requires ID_Skupina=-1 and joins on the contact alone.
                    strSQL = strSQL & "FROM	" &
                                                "	SKLAD_Produkty Skupina with (nolock)" &
                                                "           LEFT JOIN    " &
                                                "           (SELECT Rabat_Procenta, ID_Produkt FROM SKLAD_Produkty_Ceny with (nolock) WHERE ID_Hladina=" & IDPriceLevel & " AND isnull(ID_Area,-1)=" & IDPriceArea & ") SlevyRegionalni " &
                                                "           ON SlevyRegionalni.ID_Produkt=" & IIf(IDSkupina = IDKarta, "Skupina.ID", IDKarta) & " " &
                                                "           LEFT JOIN " &
                                                "           (SELECT Rabat_Procenta, ID_Produkt FROM SKLAD_Produkty_Ceny with (nolock) WHERE ID_Hladina=" & IDPriceLevel & " AND isnull(ID_Area,-1)=-1) SlevyZakladni " &
                                                "           ON SlevyZakladni.ID_Produkt=" & IIf(IDSkupina = IDKarta, "Skupina.ID", IDKarta) & " " &
                                                "		 " &
                                                "           LEFT JOIN " &
                                                "           (SELECT Rabat_Procenta, ID_Produkt FROM SKLAD_Produkty_Ceny_Cizi with (nolock) WHERE ID_Mena=" & IDMena & " AND ID_Hladina=" & IDPriceLevel & " AND isnull(ID_Area,-1)=" & IDPriceArea & ") SlevyRegionalniCizi " &
                                                "           ON SlevyRegionalniCizi.ID_Produkt=" & IIf(IDSkupina = IDKarta, "Skupina.ID", IDKarta) & " " &
                                                "           LEFT JOIN  " &
                                                "           (SELECT Rabat_Procenta, ID_Produkt FROM SKLAD_Produkty_Ceny_Cizi with (nolock) WHERE ID_Mena=" & IDMena & " AND ID_Hladina=" & IDPriceLevel & " AND isnull(ID_Area,-1)=-1) SlevyZakladniCizi " &
                                                "           ON SlevyZakladniCizi.ID_Produkt=" & IIf(IDSkupina = IDKarta, "Skupina.ID", IDKarta) & " " &
                                                "		 " &
                                                "		LEFT JOIN  " &
                                                "		(SELECT ID, ID_Kontakt, ID_Skupina, Rabat_Procenta as Rabat FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDPriceLevel & " " &
                                                " AND ID_Skupina_Typ=" & UrovenSkladu.Nazev & " AND isnull(ID_Area,-1)=" & IDPriceArea & ") Rabat_Nazev " &
                                                "		ON Skupina.ID_Nazev = Rabat_Nazev.ID_Skupina AND " & IDSupplier & " = Rabat_Nazev.ID_Kontakt " &
                                                "		LEFT JOIN  " &
                                                "		(SELECT ID, ID_Kontakt, ID_Skupina, Rabat_Procenta as Rabat FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDPriceLevel & " " &
                                                " AND ID_Skupina_Typ=" & UrovenSkladu.Sortiment & " AND isnull(ID_Area,-1)=" & IDPriceArea & ") Rabat_Sortiment " &
                                                "		ON Skupina.ID_Sortiment = Rabat_Sortiment.ID_Skupina AND " & IDSupplier & " = Rabat_Sortiment.ID_Kontakt " &
                                                "		LEFT JOIN  " &
                                                "		(SELECT ID, ID_Kontakt, ID_Skupina, Rabat_Procenta as Rabat FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDPriceLevel & " " &
                                                " AND ID_Skupina_Typ=" & UrovenSkladu.ProduktovaPodskupina & " AND isnull(ID_Area,-1)=" & IDPriceArea & ") Rabat_Podskupina " &
                                                "		ON Skupina.ID_Podskupina = Rabat_Podskupina.ID_Skupina AND " & IDSupplier & " = Rabat_Podskupina.ID_Kontakt " &
                                                "		LEFT JOIN  " &
                                                "		(SELECT ID, ID_Kontakt, ID_Skupina, Rabat_Procenta  as Rabat FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDPriceLevel & " " &
                                                " AND ID_Skupina_Typ=" & UrovenSkladu.ProduktovaSkupina & " AND isnull(ID_Area,-1)=" & IDPriceArea & ") Rabat_Skupina " &
                                                "		ON Skupina.ID_Skupina = Rabat_Skupina.ID_Skupina AND " & IDSupplier & " = Rabat_Skupina.ID_Kontakt " &
                                                "		LEFT JOIN  " &
                                                "		(SELECT ID, ID_Kontakt, ID_Skupina, Rabat_Procenta as Rabat FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDPriceLevel & " " &
                                                " AND ID_Skupina_Typ=" & UrovenSkladu.Global & " AND ID_Skupina=-1" & " AND isnull(ID_Area,-1)=" & IDPriceArea & ") Rabat_Global " &
                                                "		ON " & IDSupplier & " = Rabat_Global.ID_Kontakt " &
                                                "		" &
                                                " " &
                                                "		LEFT JOIN  " &
                                                "		(SELECT ID, ID_Kontakt, ID_Skupina, Rabat_Procenta as Rabat FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDPriceLevel & " " &
                                                " AND ID_Skupina_Typ=" & UrovenSkladu.Nazev & " AND isnull(ID_Area,-1)=-1) BaseRabat_Nazev " &
                                                "		ON Skupina.ID_Nazev = BaseRabat_Nazev.ID_Skupina AND " & IDSupplier & " = BaseRabat_Nazev.ID_Kontakt " &
                                                "		LEFT JOIN  " &
                                                "		(SELECT ID, ID_Kontakt, ID_Skupina, Rabat_Procenta as Rabat FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDPriceLevel & " " &
                                                " AND ID_Skupina_Typ=" & UrovenSkladu.Sortiment & " AND isnull(ID_Area,-1)=-1) BaseRabat_Sortiment " &
                                                "		ON Skupina.ID_Sortiment = BaseRabat_Sortiment.ID_Skupina AND " & IDSupplier & " = BaseRabat_Sortiment.ID_Kontakt " &
                                                "		LEFT JOIN  " &
                                                "		(SELECT ID, ID_Kontakt, ID_Skupina, Rabat_Procenta as Rabat FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDPriceLevel & " " &
                                                " AND ID_Skupina_Typ=" & UrovenSkladu.ProduktovaPodskupina & " AND isnull(ID_Area,-1)=-1) BaseRabat_Podskupina " &
                                                "		ON Skupina.ID_Podskupina = BaseRabat_Podskupina.ID_Skupina AND " & IDSupplier & " = BaseRabat_Podskupina.ID_Kontakt " &
                                                "		LEFT JOIN  " &
                                                "		(SELECT ID, ID_Kontakt, ID_Skupina, Rabat_Procenta  as Rabat FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDPriceLevel & " " &
                                                " AND ID_Skupina_Typ=" & UrovenSkladu.ProduktovaSkupina & " AND isnull(ID_Area,-1)=-1) BaseRabat_Skupina " &
                                                "		ON Skupina.ID_Skupina = BaseRabat_Skupina.ID_Skupina AND " & IDSupplier & " = BaseRabat_Skupina.ID_Kontakt " &
                                                "		LEFT JOIN  " &
                                                "		(SELECT ID, ID_Kontakt, ID_Skupina, Rabat_Procenta as Rabat FROM SYSTEM_Kontakty_Ceny with (nolock) WHERE ID_Hladina=" & IDPriceLevel & " " &
                                                " AND ID_Skupina_Typ=" & UrovenSkladu.Global & " AND ID_Skupina=-1" & " AND isnull(ID_Area,-1)=-1) BaseRabat_Global " &
                                                "		ON " & IDSupplier & " = BaseRabat_Global.ID_Kontakt " &
                                                "		" &
                                                "WHERE	" &
                                                "	Skupina.ID=" & IDSkupina

                    oCmd.CommandText = strSQL
                    ' Only the first row is used. The WHERE clause fixes Skupina.ID, so any
                    ' further rows could only come from several matching join rows, and those are
                    ' ignored.
                    orSpoj = oCmd.ExecuteReader

                    ' When the group ID has no product row, Read returns False and ret keeps its
                    ' constructed values.
                    If orSpoj.Read Then
                        ' CDbl cannot meet DBNull here because the isnull chain ends at 0.0.
                        ret.DiscountPercent = CDbl(orSpoj("Rabat_Procenta"))
                        ' The flag is computed in SQL as 1 or 0, so any value other than 1 yields
                        ' False.
                        ret.IsDynamic = IIf(orSpoj("DynamicDiscount") = 1, True, False)
                    End If

                    ' The reader is closed here on success; the Finally block still passes the
                    ' same reader to Database.Close.
                    orSpoj.Close()
                    Return ret

                Catch ex As Exception
                    ' Exceptions from the group lookup, the query or the reading are handed to
                    ' HandleErr with the current method for context. Then ret goes back with
                    ' whatever was assigned before the failure.
                    Call HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                    Return ret
                Finally
                    ' Runs on both the normal return and the error path, handing the reader and
                    ' command to Database.Close.
                    Call Database.Close(orSpoj, oCmd)
                End Try
            End Get
        End Property

#End Region


    End Class


End Namespace
