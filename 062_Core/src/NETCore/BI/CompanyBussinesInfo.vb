' Computes turnover, margin and line counts for one period from DOKLADY joined with
' DOKLADY_Polozky. The constructors turn every period into a range from its first day up to, but
' not including, the day after its last. Every public figure ends in Query, which runs one grouped
' SQL statement. Grouped keys the results by integer, One picks a single key, TopOf ranks, and
' Brands with Passes filter by name. The Type fixed at construction chooses which documents and
' lines count, for every method of the instance.
Namespace NETCore.BI
''' <summary>
''' Obchodni informace spolecnosti za obdobi (rok, mesic, den nebo od-do): obrat a marze z dokladu.
''' </summary>
Public Class CompanyBussinesInfo

    ''' <summary>Druh obratu: zbozi, sluzby nebo nakup; dalsi jmena oznacuji tytez druhy.</summary>
    Public Enum TurnoverTypes
        ''' <summary>
        ''' The many aliases share only three values, 0, 1 and 2. Query handles Purchase and
        ''' Services separately and treats every other value as goods.
        ''' </summary>
        Goods = 0
        Turnover = 0 : TrzbaBezDPH = 0 : TradeGoods = 0 : TotalTurnoverProducts = 0 : Summary = 0
        Selbelix = 0 : Receivables = 0 : RealizaceGoods = 0 : R1_ProdaneZbozi = 0 : Order_And_Invoices = 0
        NetTurnover = 0 : LowestLevel = 0 : InvoicesSold = 0 : GoodsOnly = 0 : Branches = 0
        TurnoverByDocuments = 0 : Quantity = 0 : Mesic = 0 : Fakturace = 0 : Invoiced = 0
        InvoicesVAT_CLA = 0 : Turnover_Flat = 0
        Services = 1
        Servis = 1 : ActivitiesService = 1 : TurnoverServices = 1 : Service = 1 : ServiceTypeProducts = 1
        ServicesOnly = 1 : ServiceTurnover = 1 : RealizaceServices = 1 : ServiceRepairs = 1
        R2_ProdaneSluzby = 1 : SalesInfo_GrossTurnover = 1 : Goods_By_Module_Fin_Sklady = 1
        Purchase = 2
    End Enum

    Public Enum BranchGroupMode
        BranchGroups = 0
        BranchGroupMainLevel = 1
        BusArea = 2
        Oblasti = 2
        Plan = 3
    End Enum

    Public Enum TurnoverSalessmannType
        SalesSalessman = 0
        Partner = 1
        GeneralManager = 2
    End Enum

    ''' <summary>Obrat (soucet radku dokladu po sleve), marze (obrat bez nakupni ceny) a pocet radku.</summary>
    Public Class TurnoverInfo
        Public Property Turnover As Double
        Private _Profit As Double
        ''' <summary>Marze; UseSignificance ji nemeni.</summary>
        Public Property Profit(Optional ByVal UseSignificance As Boolean = False) As Double
            Get
                Return _Profit
            End Get
            Set(ByVal value As Double)
                _Profit = value
            End Set
        End Property
        Public Property ItemsCount As Integer
    End Class

    Public Class SupplierTurnoverInfo
        Inherits TurnoverInfo
        Public Property IDSupplier As Integer
        Public Property SupplierName As String = ""
        Public Property SupplierShortName As String = ""
    End Class

    ''' <summary>Obrat podle znacek (vyrobcu) zbozi.</summary>
    Public Class TurnoverByBrandsInfo
        ''' <summary>
        ''' Keyed by brand name. The totals sum its values, so an empty list gives 0.
        ''' </summary>
        Public ReadOnly Property BrandsTurnover As New SortedList(Of String, TurnoverInfo)
        Public ReadOnly Property TurnoverTotal As Double
            Get
                Return BrandsTurnover.Values.Sum(Function(t) t.Turnover)
            End Get
        End Property
        Public ReadOnly Property ProfitTotal As Double
            Get
                Return BrandsTurnover.Values.Sum(Function(t) t.Profit)
            End Get
        End Property
    End Class
    Public Class SalesmanTurnoverByBrandsInfo
        Inherits TurnoverByBrandsInfo
    End Class
    Public Class EmployeeTurnoverByBrandsInfo
        Inherits TurnoverByBrandsInfo
    End Class

    ''' <summary>
    ''' DateTo holds the day after the period's last day and is used as an exclusive upper bound.
    ''' </summary>
    Private ReadOnly DateFrom, DateTo As Date
    Private ReadOnly Type As TurnoverTypes

    Public Sub New(ByVal DateFrom As Date, ByVal DateTo As Date, ByVal Type As TurnoverTypes)
        ' For the 1st to the 31st of a month, DateTo becomes midnight of the 1st of the next
        ' month. Datum<@Do then takes the whole last day, including times of day.
        Me.DateFrom = DateFrom.Date : Me.DateTo = DateTo.Date.AddDays(1) : Me.Type = Type
    End Sub
    Public Sub New(ByVal Year As Integer, ByVal Type As TurnoverTypes)
        Me.New(New Date(Year, 1, 1), New Date(Year, 12, 31), Type)
    End Sub
    Public Sub New(ByVal Year As Integer, ByVal Month As Integer, ByVal Type As TurnoverTypes)
        ' AddMonths(1).AddDays(-1) gives the month's last day, for example the 29th in a leap
        ' February. The main constructor then moves the bound to the next 1st.
        Me.New(New Date(Year, Month, 1), New Date(Year, Month, 1).AddMonths(1).AddDays(-1), Type)
    End Sub
    Public Sub New(ByVal Year As Integer, ByVal Month As Integer, ByVal Day As Integer, ByVal Type As TurnoverTypes)
        Me.New(New Date(Year, Month, Day), New Date(Year, Month, Day), Type)
    End Sub

#Region "Obrat"
    Public Function TotalTurnover() As TurnoverInfo
        ' The constant key "0" puts all lines in one group under key 0. If nothing matches, One
        ' returns an empty TurnoverInfo with zeros.
        Return One(Grouped("0", "", Nothing), 0)
    End Function

    ''' <summary>Obrat podle stredisek dokladu.</summary>
    Public Function BranchTurnover(Optional ByVal Mode As BranchGroupMode = BranchGroupMode.BranchGroups) As SortedList(Of Integer, TurnoverInfo)
        ' Grouped maps documents with no branch to key 0.
        Return Grouped("d.ID_Stredisko", "", Nothing)
    End Function

    Public Function BranchTurnoverSpecific(ByVal IDStredisko As Integer, Optional ByVal Mode As BranchGroupMode = BranchGroupMode.BranchGroups) As TurnoverInfo
        ' A branch with no turnover gets a zero TurnoverInfo, not Nothing.
        Return One(BranchTurnover(Mode), IDStredisko)
    End Function

    ''' <summary>Obrat podle obchodniku dokladu (ID_Obchodnik).</summary>
    Public Function SalesmanTurnover(Optional ByVal SalesmanType As TurnoverSalessmannType = TurnoverSalessmannType.SalesSalessman) As SortedList(Of Integer, TurnoverInfo)
        Return Grouped("d.ID_Obchodnik", "", Nothing)
    End Function

    Public Function SalesmanTurnoverSpecific(ByVal IDSalesman As Integer, Optional ByVal SalesmanType As TurnoverSalessmannType = TurnoverSalessmannType.SalesSalessman) As TurnoverInfo
        Return One(SalesmanTurnover(SalesmanType), IDSalesman)
    End Function

    Public Function SalesmanTurnoverByBranch(ByVal IDStredisko As Integer, Optional ByVal SalesmanType As TurnoverSalessmannType = TurnoverSalessmannType.SalesSalessman) As SortedList(Of Integer, TurnoverInfo)
        ' The branch filter is added as text and its value passed as @ID.
        Return Grouped("d.ID_Obchodnik", " AND d.ID_Stredisko=@ID", IDStredisko)
    End Function

    ''' <summary>Obrat podle prodejcu, kteri doklad vystavili (ID_Uzivatel); se strediskem jen jeho.</summary>
    Public Function EmployeeTurnover(Optional ByVal IDStredisko As Integer = -1) As SortedList(Of Integer, TurnoverInfo)
        ' An IDStredisko of 0 or less means every branch.
        If IDStredisko > 0 Then Return Grouped("d.ID_Uzivatel", " AND d.ID_Stredisko=@ID", IDStredisko)
        Return Grouped("d.ID_Uzivatel", "", Nothing)
    End Function

    Public Function EmployeeTurnoverSpecific(ByVal IDEmployee As Integer) As TurnoverInfo
        Return One(EmployeeTurnover(), IDEmployee)
    End Function

    ''' <summary>Top zakaznici podle obratu; se strediskem jen jeho doklady.</summary>
    Public Function CustomerTurnover(ByVal Top As Integer, Optional ByVal IDStredisko As Integer = -1) As SortedList(Of Integer, TurnoverInfo)
        ' Ranks by turnover after grouping by contact, so Top applies across the chosen branch or
        ' across all documents.
        If IDStredisko > 0 Then Return TopOf(Grouped("d.ID_Kontakt", " AND d.ID_Stredisko=@ID", IDStredisko), Top)
        Return TopOf(Grouped("d.ID_Kontakt", "", Nothing), Top)
    End Function

    Public Function CustomerTurnoverBySalesman(ByVal Top As Integer, ByVal IDSalesman As Integer, Optional ByVal SalesmanType As TurnoverSalessmannType = TurnoverSalessmannType.SalesSalessman) As SortedList(Of Integer, TurnoverInfo)
        Return TopOf(Grouped("d.ID_Kontakt", " AND d.ID_Obchodnik=@ID", IDSalesman), Top)
    End Function

    ''' <summary>Nakup podle dodavatelu (partner prijateho dokladu); filtry jsou jmena oddelena carkou.</summary>
    Public Function SupplierTurnover(ByVal FilteredIn As String, ByVal FilteredOut As String) As SortedList(Of Integer, SupplierTurnoverInfo)
        ' Suppliers come from the same grouping by contact, so only an instance built with
        ' Purchase counts received documents. Profit is not copied and stays 0.
        Dim l As New SortedList(Of Integer, SupplierTurnoverInfo)
        For Each k In Grouped("d.ID_Kontakt", "", Nothing)
            Dim s As New SupplierTurnoverInfo With {.IDSupplier = k.Key, .Turnover = k.Value.Turnover, .ItemsCount = k.Value.ItemsCount}
            s.SupplierName = Partneri.Partner.Nazev(k.Key)
            s.SupplierShortName = s.SupplierName
            ' The filter is applied to the partner name, in the same way as for brands.
            If Passes(s.SupplierShortName, FilteredIn, FilteredOut) Then l.Add(k.Key, s)
        Next
        Return l
    End Function
#End Region

#Region "Obrat podle znacek"
    Public Function TurnoverByBrands(ByVal FilteredIn As String, ByVal FilteredOut As String) As TurnoverByBrandsInfo
        Dim r As New TurnoverByBrandsInfo
        Brands(r, "", Nothing, FilteredIn, FilteredOut)
        Return r
    End Function

    ''' <summary>Znacky po obchodnicich; IDSalesman -1 = vsichni.</summary>
    Public Function SalesmanTurnoverByBrands(ByVal IDSalesman As Integer, ByVal FilteredIn As String, ByVal FilteredOut As String, Optional ByVal SalesmanType As TurnoverSalessmannType = TurnoverSalessmannType.SalesSalessman) As SortedList(Of Integer, SalesmanTurnoverByBrandsInfo)
        Dim l As New SortedList(Of Integer, SalesmanTurnoverByBrandsInfo)
        ' Only salesmen with turnover in the period are visited, with one extra query each. With
        ' IDSalesman 7, only key 7 is queried, and the result is empty if 7 had no turnover.
        For Each k In SalesmanTurnover(SalesmanType).Keys
            If IDSalesman > 0 AndAlso k <> IDSalesman Then Continue For
            Dim r As New SalesmanTurnoverByBrandsInfo
            Brands(r, " AND d.ID_Obchodnik=@ID", k, FilteredIn, FilteredOut)
            l.Add(k, r)
        Next
        Return l
    End Function

    ''' <summary>Znacky po prodejcich; IDEmployee -1 = vsichni.</summary>
    Public Function EmployeeTurnoverByBrands(ByVal IDEmployee As Integer, ByVal FilteredIn As String, ByVal FilteredOut As String) As SortedList(Of Integer, EmployeeTurnoverByBrandsInfo)
        Dim l As New SortedList(Of Integer, EmployeeTurnoverByBrandsInfo)
        ' Same pattern as for salesmen, keyed by the user who issued the document.
        For Each k In EmployeeTurnover().Keys
            If IDEmployee > 0 AndAlso k <> IDEmployee Then Continue For
            Dim r As New EmployeeTurnoverByBrandsInfo
            Brands(r, " AND d.ID_Uzivatel=@ID", k, FilteredIn, FilteredOut)
            l.Add(k, r)
        Next
        Return l
    End Function

    Private Sub Brands(ByVal r As TurnoverByBrandsInfo, ByVal Where As String, ByVal ID As Object, ByVal FilteredIn As String, ByVal FilteredOut As String)
        ' The LEFT JOIN gives lines without a product the brand ''. GROUP BY makes each brand
        ' appear once, so the assignment never overwrites.
        For Each k In Query("isnull(pr.TecDoc_BrandName, '')", Where, ID)
            Dim Brand As String = k.Key & ""
            If Passes(Brand, FilteredIn, FilteredOut) Then r.BrandsTurnover(Brand) = k.Value
        Next
    End Sub

    ''' <summary>Jmeno projde seznamem povolenych (prazdny = vse) a zakazanych jmen (oddelenych carkou).</summary>
    Private Shared Function Passes(ByVal Name As String, ByVal FilteredIn As String, ByVal FilteredOut As String) As Boolean
        ' Splits on commas, trims, upper-cases and drops empty parts: "abc, ,Def" gives ABC and
        ' DEF.
        Dim Names = Function(t As String) (t & "").Split(","c).Select(Function(x) x.Trim.ToUpper).Where(Function(x) x.Length > 0).ToList
        Dim Ins = Names(FilteredIn), Outs = Names(FilteredOut)
        ' A non-empty allow list must contain the name; the deny list is then checked. Comparison
        ' ignores case and surrounding spaces.
        If Ins.Count > 0 AndAlso Not Ins.Contains(Name.Trim.ToUpper) Then Return False
        Return Not Outs.Contains(Name.Trim.ToUpper)
    End Function
#End Region

#Region "Dotaz"
    Private Shared Function One(ByVal l As SortedList(Of Integer, TurnoverInfo), ByVal Key As Integer) As TurnoverInfo
        If l.ContainsKey(Key) Then Return l(Key)
        Return New TurnoverInfo
    End Function

    Private Shared Function TopOf(ByVal l As SortedList(Of Integer, TurnoverInfo), ByVal Top As Integer) As SortedList(Of Integer, TurnoverInfo)
        Dim r As New SortedList(Of Integer, TurnoverInfo)
        ' A Top of 0 or less gives an empty result. The returned SortedList orders by key again,
        ' so it keeps which entries made the top, not their rank.
        For Each k In l.OrderByDescending(Function(x) x.Value.Turnover).Take(Math.Max(0, Top))
            r.Add(k.Key, k.Value)
        Next
        Return r
    End Function

    Private Function Grouped(ByVal Key As String, ByVal Where As String, ByVal ID As Object) As SortedList(Of Integer, TurnoverInfo)
        Dim l As New SortedList(Of Integer, TurnoverInfo)
        ' isnull maps a NULL key to 0, and CInt needs the key column to be whole numbers. GROUP BY
        ' makes the keys unique.
        For Each k In Query("isnull(" & Key & ", 0)", Where, ID)
            l(CInt(k.Key)) = k.Value
        Next
        Return l
    End Function

    ''' <summary>
    ''' Obrat za obdobi po klici: prodej = vydane doklady (ID_TypDokladu 2), radky zbozi (ID_Typ 1) nebo
    ''' sluzeb (2); nakup = prijate doklady (1), vsechny radky. Marze = obrat bez nakupni ceny radku.
    ''' </summary>
    Private Function Query(ByVal Key As String, ByVal Where As String, ByVal ID As Object) As List(Of KeyValuePair(Of Object, TurnoverInfo))
        Dim l As New List(Of KeyValuePair(Of Object, TurnoverInfo))
        Dim Lines As String
        Select Case Type
            Case TurnoverTypes.Purchase : Lines = "d.ID_TypDokladu=1"
            Case TurnoverTypes.Services : Lines = "d.ID_TypDokladu=2 AND p.ID_Typ=2"
            ' Lines with no type are counted as goods.
            Case Else : Lines = "d.ID_TypDokladu=2 AND isnull(p.ID_Typ, 1)=1"
        End Select
        ' Key and Where are pasted into the SQL as text, while dates and the ID are parameters.
        ' Margin per line is the discounted total minus issued quantity times unit purchase price:
        ' total 1000, quantity 2 and purchase price 300 give 400.
        Dim cm As New SqlCommand("SELECT " & Key & " AS Klic, sum(isnull(p.Cena_Celkem_PoSleve, 0)) AS Obrat, " &
                                 "sum(isnull(p.Cena_Celkem_PoSleve, 0) - isnull(p.Mnozstvi_Vydej, 0) * isnull(p.Cena_Nakup_MJ, 0)) AS Marze, count(*) AS Pocet " &
                                 "FROM DOKLADY d JOIN DOKLADY_Polozky p ON p.ID_Doklad=d.ID LEFT JOIN SKLAD_Produkty pr ON pr.ID=p.ID_Produkt " &
                                 "WHERE " & Lines & " AND d.Datum>=@Od AND d.Datum<@Do" & Where & " GROUP BY " & Key, Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@Od", DateFrom)
            cm.Parameters.AddWithValue("@Do", DateTo)
            ' @ID is added only when an ID is given, so a Where text that uses @ID must come with
            ' an ID.
            If ID IsNot Nothing Then cm.Parameters.AddWithValue("@ID", ID)
            rd = cm.ExecuteReader
            While rd.Read
                Dim t As New TurnoverInfo With {.Turnover = CDbl(rd("Obrat")), .ItemsCount = CInt(rd("Pocet"))}
                ' For Purchase the margin is not stored, so Profit stays 0.
                If Type <> TurnoverTypes.Purchase Then t.Profit = CDbl(rd("Marze"))
                l.Add(New KeyValuePair(Of Object, TurnoverInfo)(rd("Klic"), t))
            End While
        Finally
            ' Reader and command are closed even when the query throws.
            Database.Close(rd, cm)
        End Try
        Return l
    End Function
#End Region
End Class
End Namespace
