' Compares each customer's turnover in the current month with the average over the ReferenceMonths
' calendar months just before it. The three public entry points differ only in the extra filter
' they pass to Watch: none, one salesman or one branch. Watch runs one query that sums document
' lines per customer and month offset, and stores them in per-customer dictionaries. It then
' derives averages, current values and direction, drops customers that fail the thresholds, and
' adds the rest to Items and to running totals in Regions keyed by CustomerRegion.
Namespace NETCore.BI
''' <summary>
''' Hlidani obratu zakazniku: obrat zakaznika (vydane doklady) v aktualnim mesici proti prumeru
''' referencnich mesicu pred nim, celkove, za obchodnika a za stredisko, i souhrnne za regiony.
''' </summary>
Public Class TurnoverWatcher

    ''' <summary>Ktere zmeny vybrat: vse, jen narust, jen pokles.</summary>
    Public Enum ProgressType
        ''' <summary>
        ''' All and nonde share value 0, so either one keeps every direction.
        ''' </summary>
        All = 0
        nonde = 0
        ''' <summary>
        ''' Ascending and Descending have the same values as in ProgressChangeType, because Watch
        ''' compares the two enums as integers.
        ''' </summary>
        Ascending = 1
        Descending = 2
    End Enum

    Public Enum ProgressChangeType
        None = 0
        Ascending = 1
        Descending = 2
    End Enum

    ''' <summary>
    ''' Holds one customer's figures. Region totals reuse the same type and leave the IDs and names
    ''' empty.
    ''' </summary>
    Public Class TurnoverWatchInfo
        Public Property IDCustomer As Integer
        Public Property IDBranch As Integer
        Public Property IDSaleRepresentant As Integer
        Public Property CustomerName As String = ""
        Public Property CustomerCity As String = ""
        Public Property CustomerRegion As String = ""
        Public Property SaleRepresentant As String = ""
        Public Property CustomerPaymentDays As Integer
        Public Property TurnoverAvgReference As Double
        Public Property TurnoverCurrent As Double
        Public Property MarginAvgReference As Double
        Public Property MarginCurrent As Double
        Public Property ChangeType As ProgressChangeType
        ''' <summary>Zmena obratu v procentech proti prumeru (bez prumeru 0).</summary>
        Public ReadOnly Property TurnoverPercentChange As Double
            Get
                ' A zero average returns 0 instead of dividing by zero. For a nonzero average, 200
                ' against current 150 gives -25.
                If TurnoverAvgReference = 0 Then Return 0
                Return 100 * (TurnoverCurrent - TurnoverAvgReference) / TurnoverAvgReference
            End Get
        End Property
    End Class

    Public Class TurnoverWatch
        ''' <summary>
        ''' Items is keyed by customer ID; Regions holds the summed totals.
        ''' </summary>
        Public ReadOnly Property Items As New SortedList(Of Integer, TurnoverWatchInfo)
        Public ReadOnly Property Regions As New SortedList(Of String, TurnoverWatchInfo)
    End Class

    Public Shared Function GetCustomerTurnoverProgress(ByVal Filter As ProgressType, ByVal ReferenceMonths As Integer, ByVal MinPercentChange As Integer, ByVal MinReferenceTurnover As Integer, ByVal ExcludeEmptyMonths As Boolean) As TurnoverWatch
        Return Watch(Filter, ReferenceMonths, MinPercentChange, MinReferenceTurnover, ExcludeEmptyMonths, "", -1)
    End Function

    Public Shared Function GetCustomerTurnoverProgressBySalesman(ByVal Filter As ProgressType, ByVal ReferenceMonths As Integer, ByVal MinPercentChange As Integer, ByVal MinReferenceTurnover As Integer, ByVal ExcludeEmptyMonths As Boolean, ByVal IDSalesman As Integer) As TurnoverWatch
        Return Watch(Filter, ReferenceMonths, MinPercentChange, MinReferenceTurnover, ExcludeEmptyMonths, " AND d.ID_Obchodnik=@ID", IDSalesman)
    End Function

    Public Shared Function GetCustomerTurnoverProgressByBranch(ByVal Filter As ProgressType, ByVal ReferenceMonths As Integer, ByVal MinPercentChange As Integer, ByVal MinReferenceTurnover As Integer, ByVal ExcludeEmptyMonths As Boolean, ByVal IDStredisko As Integer) As TurnoverWatch
        Return Watch(Filter, ReferenceMonths, MinPercentChange, MinReferenceTurnover, ExcludeEmptyMonths, " AND d.ID_Stredisko=@ID", IDStredisko)
    End Function

    ''' <summary>
    ''' Mesicni obraty zakazniku za referencni mesice a aktualni mesic; prumer referencnich mesicu
    ''' (s ExcludeEmptyMonths jen tech s obratem). Zakaznik s prumerem pod MinReferenceTurnover nebo
    ''' zmenou pod MinPercentChange procent je vynechan, stejne jako zmena jineho smeru nez Filter.
    ''' </summary>
    Private Shared Function Watch(ByVal Filter As ProgressType, ByVal ReferenceMonths As Integer, ByVal MinPercentChange As Integer, ByVal MinReferenceTurnover As Integer, ByVal ExcludeEmptyMonths As Boolean, ByVal Where As String, ByVal ID As Integer) As TurnoverWatch
        Dim w As New TurnoverWatch
        Dim Current As New Date(Now.Year, Now.Month, 1)
        ' Maps customer ID to month offset (0 is the first reference month, ReferenceMonths is the
        ' current month) and then to {turnover, margin}.
        Dim Months As New Dictionary(Of Integer, Dictionary(Of Integer, Double()))
        Dim Info As New Dictionary(Of Integer, TurnoverWatchInfo)
        ' The inner query takes every line of issued documents that have a customer. It computes
        ' the month offset with datediff from @Od, and margin as line value minus quantity times
        ' unit purchase price. The outer query sums per customer and offset; branch and salesman
        ' take the largest ID in that month, with NULL as 0.
        Dim cm As New SqlCommand("SELECT ID_Kontakt, Mesic, max(ID_Stredisko) AS ID_Stredisko, max(ID_Obchodnik) AS ID_Obchodnik, sum(Obrat) AS Obrat, sum(Marze) AS Marze FROM " &
                                 "(SELECT d.ID_Kontakt, datediff(month, @Od, d.Datum) AS Mesic, isnull(d.ID_Stredisko, 0) AS ID_Stredisko, isnull(d.ID_Obchodnik, 0) AS ID_Obchodnik, " &
                                 "isnull(p.Cena_Celkem_PoSleve, 0) AS Obrat, isnull(p.Cena_Celkem_PoSleve, 0) - isnull(p.Mnozstvi_Vydej, 0) * isnull(p.Cena_Nakup_MJ, 0) AS Marze " &
                                 "FROM DOKLADY d JOIN DOKLADY_Polozky p ON p.ID_Doklad=d.ID WHERE d.ID_TypDokladu=2 AND d.ID_Kontakt IS NOT NULL AND d.Datum>=@Od AND d.Datum<@Do" & Where &
                                 ") x GROUP BY ID_Kontakt, Mesic", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            ' With ReferenceMonths 3 and the current month M, @Od is the 1st of M-3 and @Do the
            ' 1st of M+1. That gives offsets 0 to 2 for the reference months and 3 for the current
            ' one.
            cm.Parameters.AddWithValue("@Od", Current.AddMonths(-ReferenceMonths))
            cm.Parameters.AddWithValue("@Do", Current.AddMonths(1))
            cm.Parameters.AddWithValue("@ID", ID)
            rd = cm.ExecuteReader
            While rd.Read
                Dim k As Integer = CInt(rd("ID_Kontakt"))
                If Not Months.ContainsKey(k) Then
                    Months(k) = New Dictionary(Of Integer, Double())
                    ' Branch and salesman come from the first row read for the customer. The query
                    ' has no ORDER BY, so which month that row belongs to is not fixed.
                    Info(k) = New TurnoverWatchInfo With {.IDCustomer = k, .IDBranch = CInt(rd("ID_Stredisko")), .IDSaleRepresentant = CInt(rd("ID_Obchodnik"))}
                End If
                ' GROUP BY yields each customer and offset pair once, so this never overwrites an
                ' earlier value.
                Months(k)(CInt(rd("Mesic"))) = {CDbl(rd("Obrat")), CDbl(rd("Marze"))}
            End While
        Finally
            Database.Close(rd, cm)
        End Try

        For Each k In Months.Keys
            Dim m = Months(k), i = Info(k)
            ' With ExcludeEmptyMonths, only offsets that have a row enter the average; otherwise
            ' missing months count as 0. If 300 falls only in offset 1 of three months, the
            ' average is 100, or 300 with the exclusion. An empty Ref leaves the averages at 0.
            Dim Ref = Enumerable.Range(0, ReferenceMonths).Where(Function(n) Not ExcludeEmptyMonths OrElse m.ContainsKey(n)).ToList
            If Ref.Count > 0 Then
                i.TurnoverAvgReference = Ref.Sum(Function(n) If(m.ContainsKey(n), m(n)(0), 0)) / Ref.Count
                i.MarginAvgReference = Ref.Sum(Function(n) If(m.ContainsKey(n), m(n)(1), 0)) / Ref.Count
            End If
            ' A customer with no row for the current month keeps current turnover and margin at 0.
            If m.ContainsKey(ReferenceMonths) Then
                i.TurnoverCurrent = m(ReferenceMonths)(0) : i.MarginCurrent = m(ReferenceMonths)(1)
            End If
            ' The threshold tests the average, not the current value.
            If i.TurnoverAvgReference < MinReferenceTurnover Then Continue For
            ' Equal values leave ChangeType at None.
            If i.TurnoverCurrent > i.TurnoverAvgReference Then
                i.ChangeType = ProgressChangeType.Ascending
            ElseIf i.TurnoverCurrent < i.TurnoverAvgReference Then
                i.ChangeType = ProgressChangeType.Descending
            End If
            ' An average of 1000 against 1080 is 8 %, which is dropped when MinPercentChange is
            ' 10. Customers with a zero average skip this test and stay if the filter allows.
            If Math.Abs(i.TurnoverPercentChange) < MinPercentChange AndAlso i.TurnoverAvgReference <> 0 Then Continue For
            ' ChangeType None (0) passes only when Filter is All.
            If Filter <> ProgressType.All AndAlso CInt(Filter) <> CInt(i.ChangeType) Then Continue For
            ' Names are looked up only for customers that passed every test.
            i.CustomerName = Partneri.Partner.Nazev(k)
            If i.IDSaleRepresentant > 0 Then i.SaleRepresentant = Users.User.JmenoUzivatele(i.IDSaleRepresentant, "")
            w.Items.Add(k, i)
            ' Region totals sum the members' averages and current values. Direction is recomputed
            ' from the totals after each addition, so the final value reflects every member.
            If Not w.Regions.ContainsKey(i.CustomerRegion) Then w.Regions.Add(i.CustomerRegion, New TurnoverWatchInfo With {.CustomerRegion = i.CustomerRegion})
            Dim r = w.Regions(i.CustomerRegion)
            r.TurnoverAvgReference += i.TurnoverAvgReference : r.TurnoverCurrent += i.TurnoverCurrent
            r.MarginAvgReference += i.MarginAvgReference : r.MarginCurrent += i.MarginCurrent
            r.ChangeType = If(r.TurnoverCurrent > r.TurnoverAvgReference, ProgressChangeType.Ascending, If(r.TurnoverCurrent < r.TurnoverAvgReference, ProgressChangeType.Descending, ProgressChangeType.None))
        Next
        Return w
    End Function
End Class
End Namespace
