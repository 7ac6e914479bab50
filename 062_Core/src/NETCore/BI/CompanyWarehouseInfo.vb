' Reads warehouse figures directly from the database. WarehouseCurrentState gives, for each
' warehouse, the quantity, value and count of non-empty cards in SKLAD_Karty. TurnoverInfo ranks
' products by sales value on issued documents from chosen warehouses over recent months. Each
' method runs a single query, copies every row into a result object keyed by ID, and calls
' Database.Close in Finally. The two methods share no state and need no call order.
Namespace NETCore.BI
''' <summary>
''' Sklady: stav skladu (hodnota, mnozstvi a pocet karet) a nejprodavanejsi zbozi skladu bez
''' nastaveneho minimalniho stavu.
''' </summary>
Public Class CompanyWarehouseInfo

    ''' <summary>
    ''' IsHead is true for a warehouse whose parent is missing or not positive.
    ''' </summary>
    Public Class WarehouseInfo
        Public Property StockID As Integer
        Public Property StockName As String = ""
        Public Property IsHead As Boolean
        Public Property TotalValue As Double
        Public Property TotalQty As Double
        Public Property TotalQtyUnique As Integer
    End Class

    Public Class ItemTurnoverInfo
        Public Property ID As Integer
        Public Property Code As String = ""
        Public Property Brand As String = ""
        Public Property Name As String = ""
        Public Property TurnoverUnique As Integer
        Public Property TurnoverQty As Double
        Public Property TurnoverValue As Double
        Public Property TurnoverProfit As Double
        Public Property MinimumQty As Double
    End Class

    ''' <summary>Stav skladu po skladech (SKLAD_Karty: mnozstvi MJ_FIFO, hodnota MJ_FIFO * Cena_FIFO).</summary>
    Public Shared Function WarehouseCurrentState() As SortedList(Of Integer, WarehouseInfo)
        Dim l As New SortedList(Of Integer, WarehouseInfo)
        ' The LEFT JOIN keeps warehouses without cards; their sums run over isnull values and come
        ' out as zero, not NULL. Karty counts cards whose MJ_FIFO is nonzero, so a negative stock
        ' counts too. For example, cards of 5 pieces at 10 and 0 pieces give Mnozstvi 5, Hodnota
        ' 50 and Karty 1.
        Dim cm As New SqlCommand("SELECT s.ID, s.Name, isnull(s.ID_Parent, 0) AS ID_Parent, sum(isnull(k.MJ_FIFO, 0)) AS Mnozstvi, " &
                                 "sum(isnull(k.MJ_FIFO, 0) * isnull(k.Cena_FIFO, 0)) AS Hodnota, sum(CASE WHEN isnull(k.MJ_FIFO, 0)<>0 THEN 1 ELSE 0 END) AS Karty " &
                                 "FROM PROVOZOVNY_CIS_Sklady s LEFT JOIN SKLAD_Karty k ON k.ID_Sklad=s.ID GROUP BY s.ID, s.Name, s.ID_Parent", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                ' ID_Parent arrives with NULL already turned into 0, so a warehouse with no parent
                ' is a head warehouse.
                l.Add(CInt(rd("ID")), New WarehouseInfo With {.StockID = CInt(rd("ID")), .StockName = rd("Name") & "", .IsHead = CInt(rd("ID_Parent")) <= 0,
                                                               .TotalQty = CDbl(rd("Mnozstvi")), .TotalValue = CDbl(rd("Hodnota")), .TotalQtyUnique = CInt(rd("Karty"))})
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Return l
    End Function

    ''' <summary>
    ''' Zbozi vydane ze skladu za posledni mesice (MonthsBack), nejvetsi obrat nahore (Top); s
    ''' WithoutMinimum jen karty bez minimalniho stavu.
    ''' </summary>
    Public Shared Function TurnoverInfo(ByVal Session As Object, ByVal Stocks As List(Of Integer), ByVal Top As Integer, ByVal WithoutMinimum As Boolean, ByVal MonthsBack As Integer) As SortedList(Of Integer, ItemTurnoverInfo)
        ' Keyed by product ID, so the returned list is in ID order. The query's DESC ordering only
        ' decides which products fall inside Top.
        Dim l As New SortedList(Of Integer, ItemTurnoverInfo)
        Dim Sklady As String = String.Join(",", Stocks.Select(Function(s) s.ToString))
        ' An empty Stocks list returns before any query is built, because IN () would not parse.
        If Sklady.Length = 0 Then Return l
        ' Top and the warehouse IDs are concatenated into the text; the IDs come from integers.
        ' Pocet counts documents, not lines. Marze is sales value minus quantity issued times the
        ' unit purchase price. The card is joined per line by the document's warehouse, so Minimum
        ' is the largest among the warehouses involved. WithoutMinimum keeps products where that
        ' largest value is 0.
        Dim cm As New SqlCommand("SELECT TOP " & Top & " pr.ID, pr.Kod_Zbozi, pr.TecDoc_BrandName, pr.Nazev_2, count(DISTINCT d.ID) AS Pocet, sum(isnull(p.Mnozstvi_Vydej, 0)) AS Mnozstvi, " &
                                 "sum(isnull(p.Cena_Celkem_PoSleve, 0)) AS Obrat, sum(isnull(p.Cena_Celkem_PoSleve, 0) - isnull(p.Mnozstvi_Vydej, 0) * isnull(p.Cena_Nakup_MJ, 0)) AS Marze, " &
                                 "max(isnull(k.Minimum, 0)) AS Minimum " &
                                 "FROM DOKLADY d JOIN DOKLADY_Polozky p ON p.ID_Doklad=d.ID JOIN SKLAD_Produkty pr ON pr.ID=p.ID_Produkt " &
                                 "LEFT JOIN SKLAD_Karty k ON k.ID_Produkt=pr.ID AND k.ID_Sklad=d.ID_Sklad " &
                                 "WHERE d.ID_TypDokladu=2 AND d.ID_Sklad IN (" & Sklady & ") AND d.Datum>=@Od " &
                                 "GROUP BY pr.ID, pr.Kod_Zbozi, pr.TecDoc_BrandName, pr.Nazev_2 " &
                                 If(WithoutMinimum, "HAVING max(isnull(k.Minimum, 0))=0 ", "") & "ORDER BY sum(isnull(p.Cena_Celkem_PoSleve, 0)) DESC", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            ' MonthsBack below 1 is raised to 1. On the 15th with MonthsBack 3, documents count
            ' from the 15th three months earlier, a window that is not aligned to month starts.
            cm.Parameters.AddWithValue("@Od", Now.Date.AddMonths(-Math.Max(1, MonthsBack)))
            rd = cm.ExecuteReader
            While rd.Read
                ' Every numeric column comes from count or from sums over isnull values, so the
                ' conversions do not meet NULL; & "" turns NULL text into an empty string.
                l.Add(CInt(rd("ID")), New ItemTurnoverInfo With {.ID = CInt(rd("ID")), .Code = rd("Kod_Zbozi") & "", .Brand = rd("TecDoc_BrandName") & "", .Name = rd("Nazev_2") & "",
                      .TurnoverUnique = CInt(rd("Pocet")), .TurnoverQty = CDbl(rd("Mnozstvi")), .TurnoverValue = CDbl(rd("Obrat")), .TurnoverProfit = CDbl(rd("Marze")), .MinimumQty = CDbl(rd("Minimum"))})
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Return l
    End Function
End Class
End Namespace
