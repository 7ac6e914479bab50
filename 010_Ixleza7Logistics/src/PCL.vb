' Builds a per-route load summary for the warehouse of the current session from two sources:
' normal items of today's issued invoices, read with a SQL query, and the order rows of an
' AutoFinisher instance. RouteInfo runs the load on a BackgroundWorker, reports progress and
' raises a finish or error event. Each source row becomes a RouteLoadItemDetail, and
' RouteLoad.AddItem files it under a RouteLoadItem keyed by route ID and warehouse ID, adding its
' weights, amount and customer to that route's totals. After OnLoadFinish, callers read
' RouteInfo.RouteLoadInfo and turn it into DataTables: one row per route, a weight chart in a
' chosen order, or one row per detail of one route.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Objednavky
Imports Core.NETCore.UI
Imports Core.NETCore.WorldRegions
Imports Core.NETCore.Dopravy
Imports Ixleza.Controls
Imports Core.NETCore.Warehouse

''' <summary>
''' Holds the route-load types as nested classes.
''' </summary>
Public Class PCL
    Implements Core.NETCore.Logistics.ILogistics

    ''' <summary>
    ''' Loads the route summary in the background and reports on it through events. Call Load, wait
    ''' for OnLoadFinish or OnLoadError, then read RouteLoadInfo.
    ''' </summary>
    Public Class RouteInfo
        Event OnLoadStart()
        Event OnBusy()
        ''' <summary>
        ''' Raised with values from 0 to 100; BGLoader_ProgressChanged caps higher values at 100.
        ''' </summary>
        Event ProgressChanged(ByVal Percent As Integer)
        Event OnLoadFinish()
        Event OnLoadError(ByVal Info As String)

        ''' <summary>
        ''' Number of hours subtracted from each document date before it is compared with the
        ''' server's current day. The constructor sets it, replacing the default of 4.
        ''' </summary>
        Public Property TimeOffset() As Integer = 4

        ''' <summary>
        ''' Returns the same RouteLoad object that DoWork clears and refills on the worker thread,
        ''' so its contents are complete only after OnLoadFinish.
        ''' </summary>
        Public ReadOnly Property RouteLoadInfo As RouteLoad
            Get
                Return RTLoadInfo
            End Get
        End Property
        Private RTLoadInfo As New RouteLoad
        ''' <summary>
        ''' WithEvents lets the Handles clauses below receive the worker's DoWork, ProgressChanged
        ''' and RunWorkerCompleted events.
        ''' </summary>
        Private WithEvents BGLoader As New BackgroundWorker
        Public Sub New(ByVal TimeOffset As Integer)
            Me.TimeOffset = TimeOffset
        End Sub
        ''' <summary>
        ''' Starts one background load at a time; a call made while a load is running raises OnBusy
        ''' and does not queue a second run.
        ''' </summary>
        Public Sub Load()
            If Not BGLoader.IsBusy Then
                RaiseEvent OnLoadStart()
                BGLoader.WorkerSupportsCancellation = True
                BGLoader.WorkerReportsProgress = True
                BGLoader.RunWorkerAsync()
            Else
                RaiseEvent OnBusy()
            End If
        End Sub
        ''' <summary>
        ''' Runs on the worker thread. It clears the summary, counts the invoice items and order
        ''' rows to size the progress bar, adds every invoice item and then every order row that has
        ''' an available quantity, and stores the summary in e.Result. Any exception is passed to
        ''' ErrorHandler instead of propagating, which leaves e.Result as Nothing, and the
        ''' completion handler turns that into OnLoadError.
        ''' </summary>
        Private Sub BGLoader_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGLoader.DoWork
            Dim mdMD As New SqlClient.SqlCommand
            Dim DR As SqlClient.SqlDataReader = Nothing
            mdMD.Connection = NETCore.Database.Connection
            Try
                ' The summary object is reused across loads, so totals from a previous load must
                ' be dropped before new rows are added.
                RTLoadInfo.Clear()
                Dim IDStredisko As Integer = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko
                Dim IDSklad As Integer = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad
                Dim WarehouseName As String = Sklady.Name(IDSklad, True)
                ' Supplies the order rows through OrderData; its rows are counted into the
                ' progress total before any of them are processed.
                Dim SQL_Orders As New AutoFinisher(IDStredisko, IDSklad, True)
                Dim LoadStepsTotal As Integer = 0
                Dim LoadStep As Integer = 1

                ' Selects normal items of issued, non-internal documents whose date, shifted back
                ' by TimeOffset hours, falls on the server's current day. For example, with
                ' TimeOffset 4, a document stamped 03:00 shifts to 23:00 of the previous day and
                ' is left out. ISNULL defaults give a missing transport the ID -1 and an empty
                ' name, and the weight comes from the product, or from its parent group when the
                ' product weight is not above zero.
                Dim SQL_DeliveryNoteItems As String = "" &
                    "SELECT" &
                    "		Polozky.ID, " &
                    "			Vydejky.ID as IDVydejka, " &
                    "			Produkty.ID as IDProdukt, " &
                    "			Skupiny.ID as IDSkupina, " &
                    "			Skupiny.Kod_Zbozi as KodSkupiny, " &
                    "			Skupiny.TecDoc_BrandName as Vyrobce, " &
                    "			isnull(Polozky.Cena_MJ_PoSleve,0.00) as CenaMJ , " &
                    "			isnull(Polozky.Mnozstvi_Vydej,0.00) as Mnozstvi_Vydej , " &
                    "			isnull(Dopravy.NazevDopravy,'') as Doprava , " &
                    "			isnull(Dopravy.ID,-1) as ID_Doprava , " &
                    "			isnull(Vydejky.ID_Prijemce,-1) as ID_Prijemce , " &
                    "			CASE WHEN isnull(Produkty.DINFO_Vaha,0.00) > 0.00 THEN isnull(Produkty.DINFO_Vaha,0.00) ELSE isnull(Skupiny.DINFO_Vaha,0.00) END as VahaSkupina, " &
                    "			isnull(Odberatele.Nazev,'') as Odberatel, " &
                    "			isnull(Prijemci.Mesto + ', ' + Prijemci.Ulice,'') as AdresaPrijemce " &
                    "FROM" &
                    "		DOKLADY_Prijemky Vydejky with (nolock) " &
                    "			LEFT JOIN " &
                    "			v_KONTAKTY_Nazev Odberatele with (nolock) ON Odberatele.ID=Vydejky.ID_Dodavatel " &
                    "			LEFT JOIN " &
                    "			SYSTEM_Kontakty Prijemci with (nolock) ON Prijemci.ID=Vydejky.ID_Prijemce " &
                    "			LEFT JOIN " &
                    "			DOKLADY_Polozky Polozky with (nolock) ON Polozky.ID_Prijemka = Vydejky.ID " &
                    "			LEFT JOIN " &
                    "			SKLAD_Produkty Produkty with (nolock) ON Produkty.ID=Polozky.ID_Produkt " &
                    "			LEFT JOIN " &
                    "			SKLAD_Produkty Skupiny with (nolock) ON Produkty.ID_Parent=Skupiny.ID " &
                    "			LEFT JOIN " &
                    "			DOPRAVA_CIS_SkupinyDoprav Dopravy with (nolock) ON DOPRAVY.ID=Vydejky.ID_Doprava " &
                    "WHERE" &
                    "		Polozky.ID_Typ=" & enumDODLAD_POLOZKY_Types.NormalItem & " AND " &
                    "			Year(GetDate()) = Year(DateAdd(Hour," & TimeOffset * -1 & ", Vydejky.Datum)) AND " &
                    "			Month(GetDate()) = Month(DateAdd(Hour," & TimeOffset * -1 & ", Vydejky.Datum)) AND " &
                    "			Day(GetDate()) = Day(DateAdd(Hour," & TimeOffset * -1 & ", Vydejky.Datum)) AND " &
                    "			Vydejky.ID_Typ=" & enumDoklady_Types.IssuedInvoice & " AND " &
                    "			Je_Interni=0 AND " &
                    "			Polozky.ID is not null "

                ' Wraps the item query as a derived table so the count matches exactly the rows
                ' that the reader will return.
                mdMD.CommandText = "SELECT Count(*) FROM (" & SQL_DeliveryNoteItems & ") DTBL "
                ' Val on the value joined with an empty string turns a null count into 0. The
                ' total also includes order rows that will be skipped for a null AvailQty, because
                ' those rows still advance LoadStep.
                LoadStepsTotal = CInt(Val(mdMD.ExecuteScalar & "") + SQL_Orders.OrderData.Rows.Count)

                mdMD.CommandText = SQL_DeliveryNoteItems
                DR = mdMD.ExecuteReader
                Dim RLItemDetail As RouteLoadItemDetail
                While (DR.Read)
                    ' LoadStep starts at 1 and is reported before it is incremented, so the last
                    ' row reports exactly 100. With 8 steps, the first row gives 100 / 8 * 1 =
                    ' 12.5, which CInt rounds to 12 (ties go to the even number). The division
                    ' runs only inside the loops, so a total of zero never reaches it.
                    BGLoader.ReportProgress(CInt(100 / LoadStepsTotal * LoadStep))
                    RLItemDetail = New RouteLoadItemDetail
                    With RLItemDetail
                        .IDDeliveryNote = CInt(Val(DR.Item("IDVydejka") & ""))
                        .IDDeliveryNoteItem = CInt(Val(DR.Item("ID") & ""))
                        ' Invoice items have no order; -1 marks the unused order IDs, which also
                        ' become part of the detail's SortKey.
                        .IDOrder = -1
                        .IDOrderItem = -1
                        .IDGroup = CInt(Val(DR.Item("IDSkupina") & ""))
                        .IDPRoduct = CInt(Val(DR.Item("IDProdukt") & ""))
                        .ItemCode = Trim(DR.Item("KodSkupiny") & "")
                        .ItemBrand = Trim(DR.Item("Vyrobce") & "")
                        .ItemQty = CDbl(DR.Item("Mnozstvi_Vydej"))
                        .ItemUnitPrice = CDbl(DR.Item("CenaMJ"))
                        .ItemUnitWeight = CDbl(DR.Item("VahaSkupina"))
                        .PartnerName = Trim(DR.Item("Odberatel") & "")
                        .PartnerDelivery = Trim(DR.Item("AdresaPrijemce") & "")
                        .Type = RouteLoadItemDetail.ItemTypes.DeliveryNote
                    End With
                    ' For an invoice item, the ready and confirmed quantities are 0 and the issued
                    ' quantity is passed as the delivery quantity. All of its weight therefore
                    ' goes to WeightOnDelivery, and its amount is the issued quantity times the
                    ' unit price.
                    RTLoadInfo.AddItem(RLItemDetail, CInt(Val(DR.Item("ID_Doprava") & "")), Trim(DR.Item("Doprava") & ""), IDSklad, WarehouseName, CInt(DR.Item("ID")), CInt(Val(DR.Item("ID_Prijemce") & "")), 0, 0, CDbl(DR.Item("Mnozstvi_Vydej")), NETCore.Database.cSysnum(DR.Item("VahaSkupina") & ""), NETCore.Database.cSysnum(DR.Item("CenaMJ") & ""), RouteLoad.RouteLoadItemType.OnDeliveryNote)
                    LoadStep += 1
                End While
                ' The reader must be closed before anything else uses the connection; the Finally
                ' block still closes both objects if a later step fails.
                DR.Close()
                For Each rw As DataRow In SQL_Orders.OrderData.Rows
                    BGLoader.ReportProgress(CInt(100 / LoadStepsTotal * LoadStep))
                    ' Order rows without an available quantity add nothing to the summary but
                    ' still count as a progress step.
                    If Not IsDBNull(rw.Item("AvailQty")) Then
                        Dim RLItem As RouteLoadItemDetail
                        RLItem = New RouteLoadItemDetail
                        With RLItem
                            .IDDeliveryNote = -1
                            .IDDeliveryNoteItem = -1
                            .IDOrder = CInt(rw.Item("ID"))
                            .IDOrderItem = CInt(rw.Item("ID_Polozka"))
                            .IDGroup = CInt(Val(rw.Item("ID_Skupina") & ""))
                            .IDPRoduct = CInt(Val(rw.Item("ID_Produkt") & ""))
                            .ItemCode = Trim(rw.Item("Kod_Zbozi") & "")
                            .ItemBrand = Trim(rw.Item("Vyrobce") & "")
                            .ItemQty = CDbl(rw.Item("AvailQty"))
                            .ItemUnitPrice = CDbl(rw.Item("CenaMJ"))
                            .ItemUnitWeight = CDbl(rw.Item("VahaSkupina"))
                            .PartnerName = Trim(rw.Item("Odberatel") & "")
                            .PartnerDelivery = Trim(rw.Item("AdresaPrijemce") & "")
                            ' An order row counts as committed as soon as any quantity has been
                            ' released for it.
                            If NETCore.Database.cSysnum(rw.Item("ReleasedQty") & "") > 0 Then
                                .Type = RouteLoadItemDetail.ItemTypes.OrderCommited
                            Else
                                .Type = RouteLoadItemDetail.ItemTypes.OrderUncommited
                            End If
                        End With
                        ' For an order row, AvailQty is the ready quantity and ReleasedQty the
                        ' confirmed quantity, with no delivery quantity. Ready 10, confirmed 4 and
                        ' unit weight 2.5 add 10 kg confirmed and 15 kg in process, and the amount
                        ' uses the ready quantity.
                        RTLoadInfo.AddItem(RLItem, CInt(rw.Item("ID_Doprava")), Trim(rw.Item("Doprava") & ""), IDSklad, WarehouseName, CInt(rw.Item("ID")), CInt(Val(rw.Item("ID_Prijemce") & "")), CDbl(rw.Item("AvailQty")), NETCore.Database.cSysnum(rw.Item("ReleasedQty") & ""), 0, CDbl(rw.Item("VahaSkupina")), CDbl(rw.Item("CenaMJ")), RouteLoad.RouteLoadItemType.OnOrder)
                    End If
                    LoadStep += 1
                Next
                ' Setting the result only at the end lets the completion handler tell a finished
                ' load from one that was stopped by an exception.
                e.Result = RTLoadInfo
            Catch Ex As Exception
                ErrorHandler.HandleErr(Ex, System.Reflection.MethodBase.GetCurrentMethod())
            Finally
                NETCore.Database.Close(DR, mdMD)
            End Try
        End Sub
        ''' <summary>
        ''' Runs on the thread that called RunWorkerAsync, which is the UI thread when Load is
        ''' called from the UI. Values above 100 are capped before they are passed on.
        ''' </summary>
        Private Sub BGLoader_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BGLoader.ProgressChanged
            If e.ProgressPercentage > 100 Then
                RaiseEvent ProgressChanged(100)
            Else
                RaiseEvent ProgressChanged(e.ProgressPercentage)
            End If
        End Sub
        ''' <summary>
        ''' Decides between success and failure only by whether DoWork set e.Result. Reading
        ''' e.Result rethrows if DoWork ended with an unhandled exception, and the Try sends that to
        ''' ErrorHandler instead.
        ''' </summary>
        Private Sub BGLoader_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGLoader.RunWorkerCompleted
            Try
                If e.Result IsNot Nothing Then
                    RaiseEvent OnLoadFinish()
                Else
                    RaiseEvent OnLoadError(TSaver.TranslateObject("Data se nepodařilo načíst."))
                End If
            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' Holds the loaded routes, keyed by "RouteID_WarehouseID", and turns them into DataTables for
    ''' display.
    ''' </summary>
    Public Class RouteLoad
        Implements IDisposable

        ''' <summary>
        ''' Tells AddItem which quantity sets the amount: the ready quantity for orders, the
        ''' delivery quantity for invoice items.
        ''' </summary>
        Enum RouteLoadItemType
            OnOrder = 1
            OnDeliveryNote = 2
        End Enum

        Public Property Items As New SortedList(Of String, RouteLoadItem)
        ''' <summary>
        ''' Scans the routes in key order and returns the first whose display name matches, or
        ''' Nothing. Routes without a name all share the translated placeholder name, so only the
        ''' first of them can be found this way.
        ''' </summary>
        Default Public ReadOnly Property ItemByRouteName(ByVal Name As String) As RouteLoadItem
            Get
                For Each PRLItem In Items.Values
                    If PRLItem.RouteName = Name Then
                        Return PRLItem
                    End If
                Next
                Return Nothing
            End Get
        End Property

        Public Sub Clear()
            Items.Clear()
        End Sub
        ''' <summary>
        ''' Adds one source row to the route for its route and warehouse, creating that route on
        ''' first use. Weights split into confirmed (unit weight × confirmed), in process (unit
        ''' weight × (ready − confirmed)) and on delivery (unit weight × delivery quantity). A
        ''' customer is counted once per route. A detail whose SortKey is already in the route makes
        ''' SortedList.Add throw.
        ''' </summary>
        Public Sub AddItem(ByVal Detail As RouteLoadItemDetail, _
            ByVal RouteID As Integer, _
            ByVal RouteName As String, _
            ByVal WarehouseID As Integer, _
            ByVal WarehouseName As String, _
            ByVal OrderItemID As Integer, _
            ByVal CustomerID As Integer, _
            ByVal QtyReady As Double, _
            ByVal QtyConfirmed As Double, _
            ByVal QtyDelivery As Double, _
            ByVal UnitWeight As Double, _
            ByVal UnitPrice As Double, _
            ByVal ItemType As RouteLoadItemType)

            Dim RouteLoadItem As RouteLoadItem = Nothing
            ' The shared Key overload builds the same "RouteID_WarehouseID" string as the instance
            ' key, so a route can be looked up before it exists.
            If Items.ContainsKey(RouteLoadItem.Key(RouteID, WarehouseID)) Then
                RouteLoadItem = Items(RouteLoadItem.Key(RouteID, WarehouseID))
                With RouteLoadItem
                    ' Counts every added row, including invoice items, even though the name refers
                    ' to orders.
                    .OrderItems += 1
                    If Not .Customers.Contains(CustomerID) Then .Customers.Add(CustomerID)
                    .WeightConfirmed += UnitWeight * QtyConfirmed
                    .WeightInProcess += UnitWeight * (QtyReady - QtyConfirmed)
                    .WeightOnDelivery += QtyDelivery * UnitWeight
                    Select Case ItemType
                        Case RouteLoadItemType.OnOrder
                            .TotalAmount += QtyReady * UnitPrice
                        Case RouteLoadItemType.OnDeliveryNote
                            .TotalAmount += QtyDelivery * UnitPrice
                    End Select

                End With
                RouteLoadItem.Details.Add(Detail.SortKey, Detail)
            Else
                ' The new route keeps the item type of the first row added to it; later rows do
                ' not change it.
                RouteLoadItem = New RouteLoadItem(RouteID, WarehouseID, ItemType)
                Items.Add(RouteLoadItem.Key, RouteLoadItem)
                With RouteLoadItem
                    ' A blank or whitespace-only transport name, including the empty name that the
                    ' SQL gives to a missing transport, is replaced by a translated placeholder.
                    If Trim(RouteName) = "" Then
                        .RouteName = TSaver.TranslateObject("UNIVERSAL", "EMPTYROUTENAME", "<trasa není nastavena>")
                    Else
                        .RouteName = RouteName
                    End If
                    .WarehouseName = WarehouseName
                    .OrderItems = 1
                    .Customers.Add(CustomerID)
                    .WeightConfirmed = UnitWeight * QtyConfirmed
                    .WeightInProcess = UnitWeight * (QtyReady - QtyConfirmed)
                    .WeightOnDelivery = QtyDelivery * UnitWeight
                    ' The weight limit is fetched only when the route is created, once per route
                    ' and warehouse.
                    .WeightLimit = Doprava.DeliveryWeightLimit(RouteID)
                    Select Case ItemType
                        Case RouteLoadItemType.OnOrder
                            .TotalAmount = QtyReady * UnitPrice
                        Case RouteLoadItemType.OnDeliveryNote
                            .TotalAmount = QtyDelivery * UnitPrice
                    End Select

                    ' The route's currency is the current currency at the time the route is
                    ' created.
                    .Currency = NETCore.WorldRegions.Currency.Currency.Zkratka
                End With
                RouteLoadItem.Details.Add(Detail.SortKey, Detail)

            End If
        End Sub
        ''' <summary>
        ''' Builds a new table on each read, with one row per route in key order. Decimal columns
        ''' receive the Double totals, and the weight unit is always "Kg".
        ''' </summary>
        Public ReadOnly Property Data As DataTable
            Get
                Dim Result As New DataTable

                Result.Columns.Add("Key", GetType(System.String))
                Result.Columns.Add("RouteID", GetType(System.Int32))
                Result.Columns.Add("RouteName", GetType(System.String))
                Result.Columns.Add("WareHouseID", GetType(System.Int32))
                Result.Columns.Add("WarehouseName", GetType(System.String))
                Result.Columns.Add("OrderItems", GetType(System.Int32))
                Result.Columns.Add("CustomerCount", GetType(System.Int32))
                Result.Columns.Add("WeightInProcess", GetType(System.Decimal))
                Result.Columns.Add("WeightConfirmed", GetType(System.Decimal))
                Result.Columns.Add("WeightDelivery", GetType(System.Decimal))
                Result.Columns.Add("WeightTotal", GetType(System.Decimal))
                Result.Columns.Add("WeightLimit", GetType(System.Decimal))
                Result.Columns.Add("WeightUnit", GetType(System.String))
                Result.Columns.Add("TotalAmount", GetType(System.Decimal))
                Result.Columns.Add("Currency", GetType(System.String))
                Dim Row As System.Data.DataRow = Nothing
                For Each item As RouteLoadItem In Items.Values
                    Row = Result.Rows.Add
                    Row("Key") = item.Key
                    Row("RouteID") = item.RouteID
                    Row("RouteName") = item.RouteName
                    Row("WareHouseID") = item.WarehouseID
                    Row("WarehouseName") = item.WarehouseName
                    Row("OrderItems") = item.OrderItems
                    Row("CustomerCount") = item.Customers.Count
                    Row("WeightInProcess") = item.WeightInProcess
                    Row("WeightConfirmed") = item.WeightConfirmed
                    Row("WeightDelivery") = item.WeightOnDelivery
                    Row("WeightTotal") = item.WeightTotal
                    Row("WeightLimit") = item.WeightLimit
                    Row("WeightUnit") = "Kg"
                    Row("TotalAmount") = item.TotalAmount
                    Row("Currency") = item.Currency
                Next
                Return Result
            End Get
        End Property

        ''' <summary>
        ''' The second group of names are aliases with the same values, so either name selects the
        ''' same ordering in DataWeightChart.
        ''' </summary>
        Enum SortByColumn
            Weight = 1
            WeightLimit = 2
            RouteName = 3
            ''' <summary>Jmena z panelu 020 dpRouteInfo (Váha, Limit, Trasa).</summary>
            byWeight = Weight
            byLimit = WeightLimit
            byDate = RouteName
        End Enum

        ''' <summary>
        ''' Lists routes with a total weight above zero, ascending by the chosen column. Numeric
        ''' sorts pad the rounded value to 12 digits, so that text order matches numeric order:
        ''' 950.4 becomes "000000000950" and sorts before "000000001200". The route key appended to
        ''' each sort key keeps routes with equal values apart.
        ''' </summary>
        Public ReadOnly Property DataWeightChart(ByVal Sort As SortByColumn) As DataTable
            Get
                Dim Result As New DataTable
                Result.Columns.Add("RouteName", GetType(System.String))
                Result.Columns.Add("WeightTotal", GetType(System.Decimal))

                Dim ListRoutes As New SortedList(Of String, RouteLoadItem)
                For Each Line As RouteLoadItem In Items.Values
                    If Line.WeightTotal > 0 Then
                        Select Case Sort
                            Case SortByColumn.Weight
                                ListRoutes.Add(Format(Line.WeightTotal, "#000000000000").ToString + "_" + Line.Key, Line)
                            Case SortByColumn.WeightLimit
                                ListRoutes.Add(Format(Line.WeightLimit, "#000000000000").ToString + "_" + Line.Key, Line)
                            Case SortByColumn.RouteName
                                ListRoutes.Add(Line.RouteName + "_" + Line.Key, Line)
                        End Select
                    End If
                Next
                Dim Row As System.Data.DataRow = Nothing
                For Each RLine As RouteLoadItem In ListRoutes.Values
                    Row = Result.Rows.Add
                    Row("RouteName") = RLine.RouteName
                    Row("WeightTotal") = RLine.WeightTotal
                Next

                Return Result
            End Get
        End Property

        ''' <summary>
        ''' Makes a second Dispose call a no-op.
        ''' </summary>
        Private disposedValue As Boolean        ' To detect redundant calls


        ' IDisposable
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Not Me.disposedValue Then
                For Each itm As RouteLoadItem In Items.Values
                    itm.Customers.Clear()
                Next
                Items.Clear()
            End If
            Me.disposedValue = True
        End Sub

#Region " IDisposable Support "
        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region

    End Class
    ''' <summary>
    ''' Totals for one route in one warehouse, plus the rows that produced them in Details, ordered
    ''' by each detail's SortKey.
    ''' </summary>
    Public Class RouteLoadItem
        Property Customers As New List(Of Integer)
        Property Details As New SortedList(Of String, RouteLoadItemDetail)

        Private iItemType As RouteLoad.RouteLoadItemType = RouteLoad.RouteLoadItemType.OnOrder

        Private iRouteID As Integer = -1
        Property RouteName As String = ""
        Private iWarehouseID As Integer = -1
        Property WarehouseName As String = ""

        Property OrderItems As Integer = 0
        Property WeightConfirmed As Double = 0
        Property WeightInProcess As Double = 0
        Property WeightOnDelivery As Double = 0
        Property WeightLimit As Double = 0.0
        Property TotalAmount As Double = 0.0
        Property Currency As String = ""
        ''' <summary>
        ''' Builds one row per detail, with the total amount and weight calculated as quantity ×
        ''' unit value. The currency column uses the current currency when the table is read, not
        ''' the route's stored Currency.
        ''' </summary>
        Public ReadOnly Property Data As DataTable
            Get
                Dim Result As New DataTable

                Result.Columns.Add("Key", GetType(System.String))
                Result.Columns.Add("Type", GetType(System.Int32))
                Result.Columns.Add("IDOrder", GetType(System.Int32))
                Result.Columns.Add("IDOrderItem", GetType(System.Int32))

                Result.Columns.Add("IDDeliveryNote", GetType(System.Int32))
                Result.Columns.Add("IDDeliveryNoteItem", GetType(System.Int32))

                Result.Columns.Add("TypeName", GetType(System.String))

                Result.Columns.Add("PartnerName", GetType(System.String))
                Result.Columns.Add("PartnerDelivery", GetType(System.String))

                Result.Columns.Add("IDGroup", GetType(System.Int32))
                Result.Columns.Add("IDPRoduct", GetType(System.Int32))

                Result.Columns.Add("ItemCode", GetType(System.String))
                Result.Columns.Add("ItemBrand", GetType(System.String))

                Result.Columns.Add("ItemUnitPrice", GetType(System.Decimal))
                Result.Columns.Add("ItemUnitWeight", GetType(System.Decimal))
                Result.Columns.Add("ItemQty", GetType(System.Decimal))
                Result.Columns.Add("TotalAmount", GetType(System.Decimal))
                Result.Columns.Add("TotalWeight", GetType(System.Decimal))
                Result.Columns.Add("Currency", GetType(System.String))

                Dim crr = WorldRegions.Currency.Currency
                Dim CurrencyCode As String = crr.Zkratka
                Dim Row As System.Data.DataRow = Nothing
                For Each Det As RouteLoadItemDetail In Details.Values
                    Row = Result.Rows.Add
                    Row("Key") = Det.GUID
                    Row("Type") = Det.Type

                    Select Case Det.Type
                        Case RouteLoadItemDetail.ItemTypes.DeliveryNote
                            Row("TypeName") = TSaver.TranslateObject("UNIVERSAL", "RouteLoadItemDetail.ItemTypes.DeliveryNote", "Dodací list")
                        Case RouteLoadItemDetail.ItemTypes.OrderCommited
                            Row("TypeName") = TSaver.TranslateObject("UNIVERSAL", "RouteLoadItemDetail.ItemTypes.OrderCommited", "Objednávka (připraveno)")
                        Case RouteLoadItemDetail.ItemTypes.OrderUncommited
                            Row("TypeName") = TSaver.TranslateObject("UNIVERSAL", "RouteLoadItemDetail.ItemTypes.OrderUncommited", "Objednávka (nepřipraveno)")
                        ' Details still carrying the default _NA type are shown as "?".
                        Case Else
                            Row("TypeName") = "?"
                    End Select


                    Row("IDOrder") = Det.IDOrder
                    Row("IDOrderItem") = Det.IDOrderItem
                    Row("IDDeliveryNote") = Det.IDDeliveryNote
                    Row("IDDeliveryNoteItem") = Det.IDDeliveryNoteItem
                    Row("PartnerName") = Det.PartnerName
                    Row("PartnerDelivery") = Det.PartnerDelivery
                    Row("IDGroup") = Det.IDGroup
                    Row("IDPRoduct") = Det.IDPRoduct
                    Row("ItemCode") = Det.ItemCode
                    Row("ItemBrand") = Det.ItemBrand

                    Row("ItemUnitPrice") = Det.ItemUnitPrice
                    Row("ItemUnitWeight") = Det.ItemUnitWeight
                    Row("ItemQty") = Det.ItemQty
                    Row("TotalAmount") = Det.ItemQty * Det.ItemUnitPrice
                    Row("TotalWeight") = Det.ItemQty * Det.ItemUnitWeight
                    Row("Currency") = CurrencyCode
                Next
                Return Result
            End Get
        End Property

        Public ReadOnly Property ItemType As RouteLoad.RouteLoadItemType
            Get
                Return iItemType
            End Get
        End Property
        Public Sub New(ByVal RouteID As Integer, ByVal WarehouseID As Integer, ByVal Type As RouteLoad.RouteLoadItemType)
            iRouteID = RouteID
            iWarehouseID = WarehouseID
            iItemType = Type
        End Sub

        ''' <summary>
        ''' Produces "RouteID_WarehouseID", for example "7_2", or "-1_2" when the row had no
        ''' transport. RouteLoad uses this string as its list key.
        ''' </summary>
        Public ReadOnly Property Key As String
            Get
                Return iRouteID & "_" & iWarehouseID
            End Get
        End Property
        Public Shared ReadOnly Property Key(ByVal RouteID As Integer, ByVal WarehouseID As Integer) As String
            Get
                Return RouteID & "_" & WarehouseID
            End Get
        End Property
        Public ReadOnly Property RouteID As Integer
            Get
                Return iRouteID
            End Get
        End Property
        Public ReadOnly Property WarehouseID As Integer
            Get
                Return iWarehouseID
            End Get
        End Property
        ''' <summary>
        ''' The sum of the three weight groups; DataWeightChart uses it to filter and sort routes.
        ''' </summary>
        Public ReadOnly Property WeightTotal As Double
            Get
                Return WeightConfirmed + WeightInProcess + WeightOnDelivery
            End Get
        End Property
    End Class
    ''' <summary>
    ''' One invoice item or order row as it was loaded. Unused IDs stay at -1.
    ''' </summary>
    Public Class RouteLoadItemDetail
        ''' <summary>
        ''' Values stored in the Type column of RouteLoadItem.Data; AddItem itself never reads them.
        ''' </summary>
        Enum ItemTypes
            _NA = -1
            OrderUncommited = 1
            OrderCommited = 2
            DeliveryNote = 5
        End Enum
        ''' <summary>
        ''' A new GUID is made for each instance, giving every detail row a distinct Key in
        ''' RouteLoadItem.Data.
        ''' </summary>
        Private iGUID As String = System.Guid.NewGuid.ToString
        ''' <summary>
        ''' Orders details by partner name, then delivery address, then the order-item ID and
        ''' invoice-item ID. Two details with the same values collide when they are added to a
        ''' route.
        ''' </summary>
        Public ReadOnly Property SortKey As String
            Get
                Return PartnerName & "_" & PartnerDelivery & "_" & IDOrderItem & "_" & IDDeliveryNoteItem
            End Get
        End Property
        Public ReadOnly Property GUID As String
            Get
                Return iGUID
            End Get
        End Property
        Property Type As ItemTypes = ItemTypes._NA
        Property IDOrder As Integer = -1
        Property IDOrderItem As Integer = -1
        Property IDDeliveryNote As Integer = -1
        Property IDDeliveryNoteItem As Integer = -1
        Property PartnerName As String = ""
        Property PartnerDelivery As String = ""
        Property IDGroup As Integer = -1
        Property IDPRoduct As Integer
        Property ItemCode As String = ""
        Property ItemBrand As String = ""
        Property ItemUnitPrice As Double = 0.00
        Property ItemUnitWeight As Double = 0.00
        Property ItemQty As Double = 0.00
    End Class

End Class
