' Picks one DeliveryTime from the list for a given IDStredisko, filtering entries either by
' positive stock of items from the entry's IDDodavatel or by supplier keys whose amount is not 0.
' Each picker walks the list in order and keeps the candidate whose first valid slot from
' GetFirstValidStartStop(ted) has the earliest StopTime, so ties keep the earlier entry. The OLD
' variants instead compare shifted times against start times, track a separate minimum of slots
' after ted, and fall back to the first candidate when none is found. Nothing is returned when no
' entry passes the filters.
Namespace RALMETEC
<Serializable()>
Public Class DeliveryTimesList
    Inherits List(Of DeliveryTime)
    ''' <summary>
    ''' res keeps a candidate whose start, shifted by its TimeFromHour and TimeFromMinute, comes
    ''' before the current pick's unshifted start. min keeps the earliest start that lies after ted,
    ''' and res is returned only when no such start exists.
    ''' </summary>
    Public Function DeliveryByBranchOLD(idBranch As Integer, ted As Date, stocks As CatalogItemStockStates, ss As StockViewSetting) As DeliveryTime
        Dim res As DeliveryTime = Nothing
        Dim min As DeliveryTime = Nothing
        For Each s As DeliveryTime In Me
            If s.IDStredisko = idBranch Then
                Dim kupim As Double = 0
                For Each i As StockItem In ss.Items
                    If i.IDBranch = s.IDDodavatel Then
                        Dim StavSkladu As Object = stocks.StavSkladu(i.ID)
                        If StavSkladu > 0 Then kupim += StavSkladu
                    End If
                Next
                If kupim <= 0 Then Continue For
                Dim NextDeliveryTime As Date = s.GetFirstValidStartStop(ted).StartTime
                If res Is Nothing Then
                    res = s 'tahle data jsou k zadani i pokud firmu nenajdu pruniku s dodavateli
                Else
                    If CDate(NextDeliveryTime.AddHours(s.TimeFromHour).AddMinutes(s.TimeFromMinute)) < res.GetFirstValidStartStop(ted).StartTime Then
                        res = s
                    End If
                End If
                If min Is Nothing Then
                    ' The first min must start after ted. Once min is set, later candidates are
                    ' compared only with min's start, without checking ted again.
                    If ted < NextDeliveryTime Then
                        min = s
                    End If
                Else
                    If NextDeliveryTime < min.GetFirstValidStartStop(ted).StartTime Then
                        min = s
                    End If
                End If
            End If
        Next
        If min Is Nothing Then min = res
        Return min
    End Function
    Public Function DeliveryByBranch(idBranch As Integer, ted As Date, stocks As CatalogItemStockStates, ss As StockViewSetting) As DeliveryTime
        Dim res As DeliveryTime = Nothing
        For Each s As DeliveryTime In Me
            If s.IDStredisko = idBranch Then
                Dim kupim As Double = 0
                ' Sums the positive stock values of the view's items whose IDBranch equals this
                ' entry's IDDodavatel, so an entry with no such stock is skipped. Example: values
                ' 3, -2 and 0 give kupim 3.
                For Each i As StockItem In ss.Items
                    If i.IDBranch = s.IDDodavatel Then
                        Dim StavSkladu As Object = stocks.StavSkladu(i.ID)
                        If StavSkladu > 0 Then kupim += StavSkladu
                    End If
                Next
                If kupim <= 0 Then Continue For
                Dim NextDeliveryTime As Date = s.GetFirstValidStartStop(ted).StartTime
                If res Is Nothing Then
                    res = s 'tahle data jsou k zadani i pokud firmu nenajdu pruniku s dodavateli
                Else
                    ' A candidate wins only if its slot ends before the current pick's slot
                    ' ends, and ties keep the earlier entry.
                    If CDate(s.GetFirstValidStartStop(ted).StopTime) < res.GetFirstValidStartStop(ted).StopTime Then
                        res = s
                    End If
                End If
            End If
        Next
        Return res
    End Function


    Public Function DeliveryBySupplierOLD(supls As SortedList(Of Integer, Double), idBranch As Integer, ted As Date) As DeliveryTime
        Dim res As DeliveryTime = Nothing
        Dim min As DeliveryTime = Nothing
        For Each s As DeliveryTime In Me
            For Each d As Integer In supls.Keys
                ' Only the key equal to this entry's IDDodavatel with a non-zero amount passes,
                ' and negative amounts are not filtered out.
                If Not d = s.IDDodavatel Or supls(d) = 0 Then Continue For
                If s.IDStredisko = idBranch Then
                    ' Unlike DeliveryByBranchOLD, here the slot's StopTime is the value that gets
                    ' shifted and compared against start times.
                    Dim NextDeliveryTime As Date = s.GetFirstValidStartStop(ted).StopTime
                    If res Is Nothing Then
                        res = s 'tahle data jsou k zadani i pokud firmu nenajdu pruniku s dodavateli
                    Else
                        If CDate(NextDeliveryTime.AddHours(s.TimeFromHour).AddMinutes(s.TimeFromMinute)) < res.GetFirstValidStartStop(ted).StartTime Then
                            res = s
                        End If
                    End If
                    If min Is Nothing Then
                        If ted < NextDeliveryTime Then
                            min = s
                        End If
                    Else
                        If NextDeliveryTime < min.GetFirstValidStartStop(ted).StartTime Then
                            min = s
                        End If
                    End If
                End If
            Next
        Next
        If min Is Nothing Then min = res
        Return min
    End Function
    Public Function DeliveryBySupplier(supls As SortedList(Of Integer, Double), idBranch As Integer, ted As Date) As DeliveryTime
        Dim res As DeliveryTime = Nothing
        For Each s As DeliveryTime In Me
            ' SortedList keys are unique, so each entry matches at most one key and is compared at
            ' most once.
            For Each d As Integer In supls.Keys
                If Not d = s.IDDodavatel Or supls(d) = 0 Or Not s.IDStredisko = idBranch Then Continue For
                If res Is Nothing Then
                    res = s
                Else
                    If CDate(s.GetFirstValidStartStop(ted).StopTime) < res.GetFirstValidStartStop(ted).StopTime Then
                        res = s
                    End If
                End If
            Next
        Next
        Return res
    End Function
    ''' <summary>
    ''' Keys are read as supplier and supplier-branch numbers joined by an underscore, so "12_3"
    ''' gives supplier 12 and branch 3. Once reached, a key with fewer than two non-empty parts
    ''' makes IDs(1) throw IndexOutOfRangeException.
    ''' </summary>
    Public Function DeliveryBySupplier2(supls As SortedList(Of String, Double), idStredisko As Integer, ted As Date) As DeliveryTime
        Dim res As DeliveryTime = Nothing
        ' The first pass records each non-zero key that some entry of this IDStredisko matches
        ' exactly on both IDDodavatel and a specific IDDodavatelPobocka.
        Dim ignoreIDs As New List(Of String)
        For Each s As DeliveryTime In Me
            For Each d As String In supls.Keys
                If s.IDStredisko = idStredisko Then
                    If supls(d) = 0 Then Continue For
                    Dim IDs As String() = d.Split({"_"}, StringSplitOptions.RemoveEmptyEntries)
                    Dim idSupplier As Integer = Val(IDs(0))
                    Dim idSupplierBranch As Integer = Val(IDs(1))
                    If s.IDDodavatelPobocka = 0 Or s.IDDodavatelPobocka = -1 Then Continue For
                    If Not idSupplier = s.IDDodavatel Or Not idSupplierBranch = s.IDDodavatelPobocka Then Continue For
                    If Not ignoreIDs.Contains(d) Then ignoreIDs.Add(d)
                End If
            Next
        Next
        For Each s As DeliveryTime In Me
            For Each d As String In supls.Keys
                If s.IDStredisko = idStredisko Then
                    If supls(d) = 0 Then Continue For
                    Dim IDs As String() = d.Split({"_"}, StringSplitOptions.RemoveEmptyEntries)
                    Dim idSupplier As Integer = Val(IDs(0))
                    Dim idSupplierBranch As Integer = Val(IDs(1))
                    ' Entries with IDDodavatelPobocka 0 or -1 act as supplier-wide fallbacks and
                    ' are used for a key only when the first pass found no exact branch match. For
                    ' example, with key "12_3", an entry for 12/3 excludes an entry for 12/0.
                    If s.IDDodavatelPobocka = 0 Or s.IDDodavatelPobocka = -1 Then
                        If ignoreIDs.Contains(d) Then Continue For
                        If Not idSupplier = s.IDDodavatel Then Continue For
                    Else
                        If Not idSupplier = s.IDDodavatel Or Not idSupplierBranch = s.IDDodavatelPobocka Then Continue For
                    End If

                    If res Is Nothing Then
                        res = s
                    Else
                        If CDate(s.GetFirstValidStartStop(ted).StopTime) < res.GetFirstValidStartStop(ted).StopTime Then
                            res = s
                        End If
                    End If
                End If
            Next
        Next
        Return res
    End Function
End Class
End Namespace
