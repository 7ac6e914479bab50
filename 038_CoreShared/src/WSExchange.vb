' Validates and places customer order requests that arrive through a web-service exchange. Each
' requested supplier product code and brand is matched to a product group through GetIDForEDI. The
' three ValidateItems variants change the passed request items in place, setting an OK or NotFound
' state, stock quantities and, in the last variant, the customer's own price. Each variant returns
' the same object, even when an exception interrupts it. InsertOrder creates the main customer
' order and hands it to InsertItems3, which loads the matched items into a fresh basket session,
' reloads them with stock figures and turns each basket row into order items on the main order or
' on extra orders per warehouse. The orders InsertItems3 records in its OrderList of OrderInfo
' entries drive printing and the list returned to InsertOrder, and together with the main order
' they are queued for fast release.
Imports InterfaceDefinition
''' <summary>
''' The class has only shared members and the nested OrderInfo type and keeps no fields, so each
''' call works only from its arguments and from the settings and database it reads.
''' </summary>
Public Class WSExchange

    ''' <summary>
    ''' Matches each item to a group and, on a match, copies the stock figure for the whole group
    ''' into SupplierCommitedQty. An unmatched item gets NotFound and keeps whatever quantity it
    ''' already had. The object passed in is the one returned, so the caller sees the changes
    ''' through either reference.
    ''' </summary>
    Public Shared Function ValidateItems(ByVal ItemsToValidate As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderItemsValidation, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderItemsValidation

        Try
            Dim CntItem As Integer = 0
            Dim IDGroup As Integer = 0
            Dim ItemCode As String

            ' An empty Items collection leaves nothing to change, and the argument comes back as
            ' given.
            For Each item As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem In ItemsToValidate.Items
                CntItem += 1
                ItemCode = item.SupplierProductCode
                ' Removing spaces affects only the code used for the lookup;
                ' item.SupplierProductCode itself is not changed, so "AB 12" is searched as "AB12"
                ' but still reported back as "AB 12".
                If SearchRemoveSpace = True Then
                    ItemCode = Replace(item.SupplierProductCode, " ", "")
                End If
                ' A result above zero counts as a found group; zero or a negative value means
                ' there is no match for this pair of code and brand.
                IDGroup = NETCore.Produkty.Skupina.GetIDForEDI(ItemCode, item.SupplierBrandName)
                If IDGroup > 0 Then
                    item.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.OK
                    ' The figure is taken for the group as a whole, not for one warehouse as in
                    ' ValidateItems2.
                    item.SupplierCommitedQty = NETCore.Produkty.Produkt.GetGroupStockStateByGroup(IDGroup)
                Else
                    item.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.NotFound
                End If

            Next

            Return ItemsToValidate

        Catch ex As Exception
            ' An exception stops the loop part-way. Items already visited keep their new state and
            ' quantity, later items come back untouched, and the caller gets no sign that anything
            ' failed.
            Return ItemsToValidate
        End Try


    End Function

    ''' <summary>
    ''' Uses the same matching as ValidateItems, but it splits stock into two figures for the
    ''' customer's warehouse and requires at least one supplier in the catalog before a group counts
    ''' as found.
    ''' </summary>
    Public Shared Function ValidateItems2(ByVal CustomerID As Integer, ByVal ItemsToValidate As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderItemsValidation2, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderItemsValidation2

        Try
            Dim CntItem As Integer = 0
            Dim IDGroup As Integer = 0
            Dim ItemCode As String
            Dim SupplierID As Integer

            For Each item As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2 In ItemsToValidate.Items
                CntItem += 1
                ItemCode = item.SupplierProductCode
                ' As in ValidateItems, only the lookup code loses its spaces; the reported
                ' SupplierProductCode stays as sent.
                If SearchRemoveSpace = True Then
                    ItemCode = Replace(item.SupplierProductCode, " ", "")
                End If
                IDGroup = NETCore.Produkty.Skupina.GetIDForEDI(ItemCode, item.SupplierBrandName)
                ' The warehouse is taken from CustomerID, not from a branch. It is looked up again
                ' for every item, although it depends only on the customer.
                SupplierID = Partneri.Partner.IDSklad(CustomerID)

                ' The supplier count is checked before IDGroup, so it is queried even for an
                ' unmatched code. A count below 1 or a non-positive IDGroup both end in NotFound;
                ' only a positive group with at least one supplier reaches OK.
                If Catalog.GetSuppliersCount(IDGroup) < 1 Then
                    item.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.NotFound
                ElseIf IDGroup > 0 Then
                    item.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.OK
                    ' The two calls differ only in the last flag: False fills
                    ' SupplierCommitedQtyMain and True fills SupplierCommitedQtyOthers. Unlike the
                    ' priced variant, these values are not clamped, so a negative figure passes
                    ' through as it is.
                    item.SupplierCommitedQtyMain = NETCore.Produkty.Produkt.GetGroupStockStateByGroupAndStock(IDGroup, SupplierID, False)
                    item.SupplierCommitedQtyOthers = NETCore.Produkty.Produkt.GetGroupStockStateByGroupAndStock(IDGroup, SupplierID, True)
                Else
                    item.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.NotFound
                End If
            Next

            Return ItemsToValidate

        Catch ex As Exception
            ' As in ValidateItems, a failure leaves earlier items updated and later ones
            ' untouched, and no error is reported.
            Return ItemsToValidate
        End Try


    End Function

    ''' <summary>
    ''' Extends ValidateItems2 in two ways: negative stock is clamped to 0, and each found group is
    ''' priced. The price comes from the first product of the catalog detail search, at the
    ''' customer's own price and with the customer's payment currency.
    ''' </summary>
    Public Shared Function ValidateItemsWithSuppliersAndPrices(ByVal CustomerID As Integer, ByVal ItemsToValidate As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderItemsValidationWithSuppliersAndPrices, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderItemsValidationWithSuppliersAndPrices

        Try
            Dim CntItem As Integer = 0
            Dim IDGroup As Integer = 0
            Dim ItemCode As String
            Dim SupplierID As Integer
            Dim SSV As InterfaceDefinition.StockViewSetting
            Dim prices As InterfaceDefinition.RALMETEC.CatalogItemDetailResult_Priorized
            Dim cnsp As InterfaceDefinition.RALMETEC.CatalogItemPriceResult
            Dim CustomerCurrency As String = ""
            Dim colprods As Collection
            Dim colgroups As Collection

            ' The stock view setting is read once, before the loop, and the same value is used for
            ' every item's detail search.
            SSV = Setting.SettingForIxlezaWeb.StockViewSetting

            For Each item As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequestItemWithSuppliersAndPrices In ItemsToValidate.Items
                CntItem += 1
                ItemCode = item.SupplierProductCode
                If SearchRemoveSpace = True Then
                    ItemCode = Replace(item.SupplierProductCode, " ", "")
                End If
                ' A code that loses its spaces is still stored unchanged on the item; only the
                ' lookup uses the shortened form.
                IDGroup = NETCore.Produkty.Skupina.GetIDForEDI(ItemCode, item.SupplierBrandName)
                SupplierID = Partneri.Partner.IDSklad(CustomerID)

                ' As in ValidateItems2, the supplier count decides NotFound before IDGroup is
                ' looked at.
                If Catalog.GetSuppliersCount(IDGroup) < 1 Then
                    item.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.NotFound
                ElseIf IDGroup > 0 Then
                    item.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.OK
                    item.SupplierCommitedQtyMain = NETCore.Produkty.Produkt.GetGroupStockStateByGroupAndStock(IDGroup, SupplierID, False)
                    item.SupplierCommitedQtyOthers = NETCore.Produkty.Produkt.GetGroupStockStateByGroupAndStock(IDGroup, SupplierID, True)
                    ' Negative stock is reported as 0. For example, a main figure of -3 becomes 0,
                    ' while an others figure of 5 stays 5; each figure is clamped on its own.
                    If item.SupplierCommitedQtyMain < 0 Then
                        item.SupplierCommitedQtyMain = 0
                    End If

                    If item.SupplierCommitedQtyOthers < 0 Then
                        item.SupplierCommitedQtyOthers = 0
                    End If

                    ' A new collection holding just this group is built for each item, because the
                    ' detail lookup takes a collection of groups.
                    colgroups = New Collection()
                    colgroups.Add(IDGroup)
                    ' The search is for this one group with the customer's warehouse. Only the
                    ' first product of the result is priced; an item with an empty result gets no
                    ' price.
                    prices = NETCore.Produkty.Produkty.GetCatalogItemDetails_Priorized(colgroups, SSV, CustomerID, -1, SupplierID)
                    ' Continue For skips only the pricing. The item keeps its OK state and clamped
                    ' quantities, and CustomerOwnPrice, CustomerOwnUnitPrice and CustomerCurrency
                    ' stay as they were sent.
                    If prices.Count = 0 Then Continue For

                    colprods = New Collection()
                    ' Collection indexes start at 1, so Item(1) is the first product of the
                    ' result. Only that product's ID goes into the price request.
                    colprods.Add((prices.Item(1).IDProdukt))
                    ' CustomerID is passed for both partner arguments, and the price result is
                    ' read again at its first entry only.
                    cnsp = NETCore.Ceny.Prodejni.Zakaznika.Cena(CustomerID, CustomerID, colprods, False)

                    ' The currency abbreviation is resolved from the first priced item only and
                    ' then reused for every later item. All items priced in one call therefore
                    ' carry the same currency code, even if a later price result names a different
                    ' IDCurrencyPayment.
                    If String.IsNullOrEmpty(CustomerCurrency) Then
                        CustomerCurrency = WorldRegions.Currency.Currency(cnsp.Item(1).IDCurrencyPayment).Zkratka
                    End If

                    item.CustomerOwnPrice = True
                    ' CenaProdejniCizi is copied as the unit price, and the currency written next
                    ' to it is the one cached above.
                    item.CustomerOwnUnitPrice = cnsp.Item(1).CenaProdejniCizi
                    item.CustomerCurrency = CustomerCurrency
                Else
                    item.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.NotFound
                End If
            Next

            Return ItemsToValidate

        Catch ex As Exception
            ' Any exception, including one from the detail, price or currency lookups, ends the
            ' loop. The object is returned with the items after the failing one not validated.
            Return ItemsToValidate
        End Try


    End Function

    ''' <summary>
    ''' Holds one customer order that InsertItems3 created or reused. Each entry is kept in
    ''' OrderList under its OrderID, so every order is printed and released at most once and appears
    ''' once in the response.
    ''' </summary>
    Public Class OrderInfo
        ''' <summary>
        ''' -1 marks an unset ID. Every place in InsertItems3 that builds an OrderInfo passes all
        ''' five values through the constructor.
        ''' </summary>
        Public Property OrderID As Integer = -1
        ''' <summary>
        ''' SkladID and StrediskoID are the warehouse and centre the order was created for; printing
        ''' of type 1 passes SkladID, and both printing calls pass StrediskoID.
        ''' </summary>
        Public Property SkladID As Integer = -1
        Public Property StrediskoID As Integer = -1
        ''' <summary>
        ''' Print parameters returned by PrintOrder for the order's StrediskoID. Its iExpedice,
        ''' iExpediceTyp and iPrintOnVirtualServer decide whether the order is printed and how.
        ''' </summary>
        Public Property Ocp As InterfaceDefinition.RALMETEC.OrderCreatingParams = Nothing
        ''' <summary>
        ''' Checked together with Ocp.iExpedice before printing; every entry InsertItems3 adds sets
        ''' it to True.
        ''' </summary>
        Public Property PolozkyKExpedici As Boolean = False

        ''' <summary>
        ''' Each parameter maps to the property of the same name. Me is needed because Visual Basic
        ''' names are case-insensitive, so the parameter orderID hides the property OrderID.
        ''' </summary>
        Public Sub New(ByVal orderID As Integer, ByVal skladID As Integer, ByVal strediskoID As Integer, ByVal ocp As InterfaceDefinition.RALMETEC.OrderCreatingParams, ByVal polozkyKExpedici As Boolean)
            Me.OrderID = orderID
            Me.SkladID = skladID
            Me.StrediskoID = strediskoID
            Me.Ocp = ocp
            Me.PolozkyKExpedici = polozkyKExpedici
        End Sub
    End Class

    ''' <summary>
    ''' Creates the main order for the customer and branch and fills it through InsertItems3 as an
    ''' ordinary Bezna order, with no specific supplier and True for UseAlternativeSupplierOnStock.
    ''' Only the first supplier order of the result is returned, so other orders created along the
    ''' way are not named in the response.
    ''' </summary>
    Public Shared Function InsertOrder(ByVal CustomerID As Integer, ByVal CustomerIDBranch As Integer, ByVal CustomerMessage As String, ByVal ItemsToOrder As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse

        ' Declared outside the Try so the error response can report the order ID when the failure
        ' comes after Create; it stays -1 when Create itself throws.
        Dim IDOrder As Integer = -1
        Dim OrderRequestResponseReturn As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse

        Try

            ' The transport service is resolved for the branch at the current time. Unlike the
            ' Create calls in InsertItems3, no warehouse, centre or order type is passed here.
            IDOrder = Objednavky.Odberatele.Objednavka.Create(CustomerID, CustomerIDBranch, Partneri.Partner.IDDopravniSluzba(CustomerIDBranch, Now()), -1, CustomerMessage, Objednavky.Enums.ExpedicniMoment.Ihned)
            ' DistributedInfo stores the name, group and date joined by "|". For example, order
            ' "W12" in group "G1" with date D gives "W12|G1|D".
            Objednavky.Odberatele.Objednavka.DistributedInfo(IDOrder) = ItemsToOrder.OrderName & "|" & ItemsToOrder.OrderGroup & "|" & ItemsToOrder.OrderDate

            Dim OrderTyp As InterfaceDefinition.Enums.DruhObjednavky = InterfaceDefinition.Enums.DruhObjednavky.Bezna
            ' InsertItems3 catches its own exceptions and reports them through its response, so
            ' this call returns even when placing the items failed.
            Dim OrderRequestResponseSaved As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse3 = InsertItems3(CustomerID, CustomerIDBranch, IDOrder, OrderTyp, ItemsToOrder, SearchSimilar, SearchRemoveSpace, False, -1, True, CustomerMessage)

            Dim IDSupplierOrder As Integer = -1
            Dim SupplierOrderNo As String = String.Empty
            ' The inner Try covers both an error response, whose SupplierOrders is Nothing, and an
            ' empty list. Either way the result keeps -1 and an empty number instead of failing
            ' the whole call.
            Try
                IDSupplierOrder = OrderRequestResponseSaved.SupplierOrders(0).SupplierOrderID
                SupplierOrderNo = OrderRequestResponseSaved.SupplierOrders(0).SupplierOrderNo
            Catch ex1 As Exception
            End Try

            ' The status, the updated request and the error text from InsertItems3 are passed on
            ' unchanged, so the caller sees the state and committed quantity set for each item
            ' there.
            OrderRequestResponseReturn = New InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse(IDSupplierOrder, SupplierOrderNo, OrderRequestResponseSaved.SupplierOrderStatus, OrderRequestResponseSaved.CustomerRequest, OrderRequestResponseSaved.ErrDesc)

            Return OrderRequestResponseReturn

        Catch ex As Exception

            ' Reached only for failures outside InsertItems3, such as in Create or
            ' DistributedInfo. The order number is empty, and ItemsToOrder is returned as far as
            ' it had been changed.
            Return New InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse(IDOrder, "", InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse.OrderRequestResponseStatus._Err, ItemsToOrder, ex.ToString)

        End Try


    End Function

    ''' <summary>
    ''' Places all request items in two stages. First, each matched item goes into a basket under a
    ''' new session ID. Then the basket is reloaded with stock data, and each row is spread across
    ''' the main order IDOrder and, depending on the custom order configuration and the split
    ''' settings, extra orders per warehouse. Afterwards the orders are printed where their
    ''' parameters ask for it, queued for fast release and returned with their numbers.
    ''' </summary>
    Private Shared Function InsertItems3(ByVal CustomerID As Integer, ByVal CustomerIDBranch As Integer, ByVal IDOrder As Integer, ByVal OrderType As InterfaceDefinition.Enums.DruhObjednavky, ByVal o As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean, ByVal SpecificSupplier As Boolean, ByVal SpecificSupplierID As Integer, ByVal UseAlternativeSupplierOnStock As Boolean, ByVal customerMessage As String) As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse3

        Try

            Dim BasketContent As InterfaceDefinition.RALMETECBasket.BasketContent
            Dim BasketContentReload As InterfaceDefinition.RALMETECBasket.BasketContent
            Dim SessionID As String
            Dim Cislo As String
            ' RemainingToBegin and the three ItemQty values are reset for every basket row and
            ' feed the standard item creation after the custom-order block.
            Dim RemainingToBegin As Double = 0
            Dim ItemQtyForReleaseAbs As Double
            Dim ItemQtyForRelease As Double
            Dim ItemQtyForSupplier As Double
            Dim ItemCnt As Integer
            Dim HlavniMena As Integer
            Dim MenaZakaznika As Integer
            Dim KurzMeny As Double
            Dim StrediskoID As Integer
            Dim SkladID As Integer
            Dim OcpZakaznik As InterfaceDefinition.RALMETEC.OrderCreatingParams
            Dim NastaveniPartneraZakaznik As InterfaceDefinition.RALMETECPartners.NastaveniPartnera
            Dim cosObj As Objednavky.CustomOrderConfiguration
            Dim poleObjednavek As List(Of Integer)
            Dim poleUzExpedice As List(Of Integer)
            ' Keyed by order ID, so iteration always runs in ascending ID order, and the
            ' ContainsKey checks keep each order in it only once.
            Dim OrderList As SortedList(Of Integer, OrderInfo)
            Dim SupplierOrders As List(Of InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.SupplierOrder3)
            Dim SplitItems As Boolean
            Dim SplitItemsGcpOnly As Boolean

            ' Give names to False and True for matching iPrintOnVirtualServer in the Select Case
            ' blocks that print orders.
            Const PrintOnServer_NON As Boolean = False
            Dim PrintOnServer_OYN As Boolean = True

            ' Holds the ID returned by the latest CreateItem_NEW for the current basket row. The
            ' label after the custom-order block uses it to decide whether to link the row to
            ' IDOrder.
            Dim orderItemId As Integer

            ' The configuration belongs to the branch, or to the customer when no branch is given
            ' as -1. IIf evaluates both operands, which here are plain integer values.
            cosObj = New Objednavky.CustomOrderConfiguration(IIf(CustomerIDBranch = -1, CustomerID, CustomerIDBranch))

            ' SplitItems chooses between the two standard ways of creating items;
            ' SplitItemsGcpOnly limits the split to entries with GlobalPricing.
            SplitItems = Setting.SettingForIxlezaWeb.SplitOrderItems
            SplitItemsGcpOnly = Setting.SettingForIxlezaWeb.SplitOrderItemsGcpOnly

            OrderList = New SortedList(Of Integer, OrderInfo)

            ' Written here as well, so the main order carries the same name|group|date text as
            ' every extra order created below.
            Objednavky.Odberatele.Objednavka.DistributedInfo(IDOrder) = o.OrderName & "|" & o.OrderGroup & "|" & o.OrderDate
            Cislo = Objednavky.Dodavatele.Objednavka.Cislo(IDOrder)
            ' The warehouse and centre come from CustomerIDBranch. SkladID is also used for the
            ' basket, the stock reload and most stock card lookups below.
            StrediskoID = Partneri.Partner.IDStredisko(CustomerIDBranch)
            SkladID = Partneri.Partner.IDSklad(CustomerIDBranch)
            If Not OrderList.ContainsKey(IDOrder) Then
                ' The main order is recorded first, with its centre's print parameters, so it
                ' takes part in printing, release and the response like every extra order.
                OrderList.Add(IDOrder, New OrderInfo(IDOrder, SkladID, StrediskoID, Objednavky.Odberatele.Objednavka.PrintOrder(StrediskoID), True))
            End If

            HlavniMena = Setting.SettingForMenaKurz.HlavniObchodniMena
            MenaZakaznika = Partneri.Partner.IDCurrency(CustomerID)
            KurzMeny = WorldRegions.ExchangeRates.GetExchnageRate2(WorldRegions.ExchangeRates.UsingTypes.SellInvoice, Partneri.Partner.IDCurrencyPriceList(CustomerID), CustomerID).exRate

            ' Becomes True as soon as any reloaded basket row has stock. It gates only the first
            ' print block for the main order.
            Dim zakHasStock As Boolean = False

            ItemCnt = 0
            BasketContent = New InterfaceDefinition.RALMETECBasket.BasketContent
            ' A fresh GUID keeps this call's basket rows apart from every other session, so the
            ' reload below returns only the items added here.
            SessionID = Guid.NewGuid.ToString

            ' First stage: match every request item and put the found ones in the basket. Nothing
            ' is ordered yet.
            For Each item As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem In o.Items

                Dim groupValue As String = item.SupplierProductCode
                ' The space-free code is used both for the group lookup and for the catalog search
                ' below.
                If SearchRemoveSpace Then
                    groupValue = Replace(item.SupplierProductCode, " ", "")
                End If
                Dim IDGroup As Integer = NETCore.Produkty.Skupina.GetIDForEDI(groupValue, item.SupplierBrandName)

                ' Only a positive group ID goes on to the catalog search; every other item is
                ' marked NotFound at once.
                If IDGroup > 0 Then

                    Dim ID_Mjs As Integer = -1

                    Dim ssv As InterfaceDefinition.StockViewSetting = Setting.SettingForIxlezaWeb.StockViewSetting
                    Dim wcr As InterfaceDefinition.RALMETEC.WebCatalogResult
                    ' A second, text-based catalog search confirms the match and supplies the
                    ' catalog item for the basket, filtered by brand and by the customer and
                    ' branch.
                    wcr = Catalog.SearchInSystem(groupValue, InterfaceDefinition.Enums.SearchModeTextPosition.NA, InterfaceDefinition.Enums.CatalogSearchLocation.NA, True, item.SupplierBrandName, ssv, CustomerID, CustomerIDBranch)

                    If IsNothing(wcr) Then
                        item.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.NotFound
                    Else
                        ' Only an unambiguous result is ordered. Zero hits and two or more hits
                        ' both give NotFound, and such items never reach the basket.
                        If wcr.Count <> 1 Then
                            item.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.NotFound
                        Else

                            ' Adds the details for SkladID, so the basket receives the item with
                            ' this warehouse's data.
                            wcr = Catalog.WebCatalogResultToWebCatalogResultWithDetails(wcr, ssv, CustomerID, CustomerIDBranch, SkladID, True)

                            ' A MinimumOrderSize below 1 is raised to 1, so 0 becomes 1; the
                            ' quantity handed to the basket is still item.Qty as requested.
                            Dim minOrdQty As Decimal = CDec(wcr.Item(1).CatalogItem.MinimumOrderSize)
                            If minOrdQty < 1 Then
                                minOrdQty = 1
                            End If

                            Dim itm As InterfaceDefinition.RALMETEC.WebCatalogItem = wcr.Item(1)

                            ' CustomerItemID is stored with the basket row. The intraday branch
                            ' later uses it to find the matching request item again.
                            Basket.BasketAddItem(SessionID, CustomerID, CustomerIDBranch, itm, item.Qty, "", SkladID, item.CustomerItemID)

                            ItemCnt = ItemCnt + 1
                            item.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.OK
                            ' Reports the requested quantity as committed. Only the intraday
                            ' custom-order branch later replaces it with the quantity actually
                            ' placed.
                            item.SupplierCommitedQty = item.Qty

                        End If
                    End If
                Else
                    item.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.NotFound
                End If
            Next
            ' Reloading by session returns the rows with stock fields such as MnozstviSkladem
            ' filled for SkladID. The second stage needs these fields.
            BasketContentReload = Basket.BasketContentBySession(SessionID, SkladID, True)

            ' veJednomSklade is True and is not changed below, so in both dispatch types
            ' RemainingToBegin stays 0. A shortfall goes to ItemQtyForSupplier under type 1 and is
            ' not split off under type 0.
            Dim veJednomSklade As Boolean = True
            ' Print parameters of the branch's centre. Their iExpediceTyp decides how each row's
            ' quantity is divided and, after the loop, how the main order is printed.
            OcpZakaznik = Objednavky.Odberatele.Objednavka.PrintOrder(StrediskoID)
            ' Second stage: each basket row is turned into order items and then linked to an order
            ' through SHOP_Basket.ID_Objednavka.
            For Each item As InterfaceDefinition.RALMETECBasket.BasketItem In BasketContentReload.Items

                With item

                    ' Checked before the quantities are worked out, so a row with any stock at all
                    ' makes printing of the main order possible.
                    If .MnozstviSkladem > 0 Then zakHasStock = True

                    ItemQtyForReleaseAbs = 0
                    ItemQtyForRelease = 0
                    ItemQtyForSupplier = 0
                    RemainingToBegin = 0
                    ' Dispatch types other than 0 and 1 leave all four quantities at 0.
                    Select Case OcpZakaznik.iExpediceTyp
                        ' Type 0: ItemQtyForReleaseAbs is the part that stock can cover. For
                        ' example, 10 ordered with 4 in stock gives 4, and 10 ordered with 12 in
                        ' stock gives 10.
                        Case 0
                            If .MnozstviSkladem >= .Mnozstvi Then
                                ItemQtyForReleaseAbs = .Mnozstvi
                                RemainingToBegin = 0
                            Else
                                ItemQtyForReleaseAbs = .MnozstviSkladem
                                If veJednomSklade Then
                                    RemainingToBegin = 0
                                Else
                                    RemainingToBegin = .Mnozstvi - .MnozstviSkladem
                                End If
                            End If
                        ' Type 1: the stocked part goes to ItemQtyForRelease and the rest to
                        ' ItemQtyForSupplier. For example, 10 ordered with 4 in stock gives 4 and
                        ' 6; with 12 in stock it gives 10 and 0.
                        Case 1
                            If .MnozstviSkladem >= .Mnozstvi Then
                                ItemQtyForRelease = .Mnozstvi
                                RemainingToBegin = 0
                            Else
                                ItemQtyForRelease = .MnozstviSkladem
                                If veJednomSklade Then
                                    RemainingToBegin = 0
                                    ItemQtyForSupplier = .Mnozstvi - .MnozstviSkladem
                                Else
                                    RemainingToBegin = .Mnozstvi - .MnozstviSkladem
                                End If
                            End If
                    End Select

                    ' With RemainingToBegin at 0, this is true for every row whose quantity is not
                    ' 0. A zero-quantity row is only linked to IDOrder in the Else branch.
                    If RemainingToBegin <> .Mnozstvi Then
                        ' Reset so that an item ID left from the previous row cannot trigger the
                        ' link at the label.
                        orderItemId = -1

                        ' With custom ordering on, each case places the row on its own orders and
                        ' jumps to the label, skipping the standard item creation below.
                        If cosObj.CustomOrder Then
                            Select Case OrderType
                                Case InterfaceDefinition.Enums.DruhObjednavky.Predzasilkova, InterfaceDefinition.Enums.DruhObjednavky.Prislib
                                    ' The whole row quantity goes onto one new order of the given
                                    ' type. That order is in the customer's warehouse (not the
                                    ' branch's) and its centre, while the stock card is still
                                    ' looked up for SkladID.
                                    Dim qt As Double = .Mnozstvi
                                    Dim skladIDZ As Integer = Partneri.Partner.IDSklad(CustomerID)
                                    Dim StrediskoIDZ As Integer = NETCore.Sklad.Sklady.GetIDStrediska(skladIDZ)
                                    Dim zorderid As Integer = Objednavky.Odberatele.Objednavka.Create(CustomerID, CustomerIDBranch, Partneri.Partner.IDDopravniSluzba(CustomerIDBranch, Now()), -1, customerMessage, Objednavky.Enums.ExpedicniMoment.Ihned, skladIDZ, StrediskoIDZ, OrderType)
                                    Objednavky.Odberatele.Objednavka.DistributedInfo(zorderid) = o.OrderName & "|" & o.OrderGroup & "|" & o.OrderDate
                                    ' DistributedInfo is written before the ID is checked. If
                                    ' Create returned 0 or less, no item is made and orderItemId
                                    ' stays -1.
                                    If zorderid > 0 Then
                                        orderItemId = Objednavky.Odberatele.Objednavka.CreateItem_NEW(zorderid, .IDProdukt, NETCore.Sklad.SkladoveKarty.Karta.GetID(.IDProdukt, SkladID), -1, .KodProduktu, qt, 0, 0, .Cena_MJ_Cizi, .Cena_MJ_Cizi2, .Cena_MJ_PoSleve_Cizi, .Cena_MJ_PoSleve_Cizi2, .Sleva_Zaklad + .Sleva_Navic, .KodSkupiny, "", "", False, .HistoryInfo, True, , .AkcniCena, .CustomerBranch)
                                        If (orderItemId > 0) Then
                                            ' Links the basket row to the order that received the
                                            ' item. The command runs on Database.Connection and
                                            ' closes that connection after this single update, as
                                            ' every SHOP_Basket update in this method does.
                                            Dim uoltcv As New System.Data.SqlClient.SqlCommand("UPDATE SHOP_Basket SET ID_Objednavka=@IDObjednavka WHERE ID=@ID", Database.Connection)
                                            uoltcv.Parameters.AddWithValue("@IDObjednavka", zorderid)
                                            uoltcv.Parameters.AddWithValue("@ID", .ID)
                                            uoltcv.ExecuteNonQuery()
                                            uoltcv.Connection.Close()
                                        End If
                                    End If
                                    ' Jumps to the label, where a positive orderItemId makes one
                                    ' more update of the same basket row, this time with IDOrder.
                                    GoTo LabelNeverExecuteExpedicnichPolozek

                                Case InterfaceDefinition.Enums.DruhObjednavky.Intradenni, InterfaceDefinition.Enums.DruhObjednavky.IntradayPodrizena
                                    ' Intraday ordering: qt counts what has been placed and rem
                                    ' what is still missing, starting from the row quantity. ido
                                    ' and sli hold the current order and its warehouse across all
                                    ' three passes.
                                    Dim qt As Double = 0
                                    Dim [rem] As Double = .Mnozstvi, ido As Integer = -1
                                    Dim sli As Integer = -1
                                    Dim segStrediskoID As Integer = -1

                                    ' First pass: each intraday segment's own warehouse option and
                                    ' order time window. The second and third passes repeat the
                                    ' search without the window and then with NoLimitation, and
                                    ' each pass stops as soon as rem reaches 0.
                                    For Each seg As Objednavky.CustomOrderConfigurationItemIntraday In cosObj.CustomOrder_IntradayConfiguration.Values
                                        If [rem] <= 0 Then Exit For

                                        ' The potential items of each segment are taken in the
                                        ' order the list returns them, and each line may come from
                                        ' a warehouse other than the segment's.
                                        Dim poType As List(Of InterfaceDefinition.RALMETEC.PotentialOrderItem) = Objednavky.Dodavatele.Objednavka.GetPotentialOrderItems(.IDProdukt, seg.IDSklad, seg.IDWhsOption, seg.OrderHourFrom, seg.OrderMinuteFrom, seg.OrderHour, seg.OrderMinute)

                                        For Each itm As InterfaceDefinition.RALMETEC.PotentialOrderItem In poType

                                            Dim toOrder As Double = 0

                                            ' toOrder is the smaller of the offered quantity and
                                            ' what remains. For example, offers of 3 and 8 against
                                            ' a need of 10 give 3 and then 7.
                                            If itm.Quantity <= [rem] Then
                                                toOrder = itm.Quantity
                                            Else
                                                toOrder = [rem]
                                            End If

                                            ' A zero or negative toOrder ends this segment's list.
                                            ' This is also how the inner loop stops once rem has
                                            ' reached 0.
                                            If toOrder <= 0 Then
                                                Exit For
                                            End If

                                            ' A new order is created for the first line and
                                            ' whenever the warehouse differs from the previous
                                            ' line's. Consecutive lines from one warehouse share
                                            ' an order, but warehouses W1, W2, W1 in a row give
                                            ' three orders.
                                            If ido = -1 Or sli <> itm.IDSklad Then
                                                sli = itm.IDSklad
                                                segStrediskoID = NETCore.Sklad.Sklady.GetIDStrediska(itm.IDSklad)
                                                ido = Objednavky.Odberatele.Objednavka.Create(CustomerID, CustomerIDBranch, Partneri.Partner.IDDopravniSluzba(CustomerIDBranch, Now()), -1, customerMessage, Objednavky.Enums.ExpedicniMoment.Ihned, sli, segStrediskoID, OrderType)
                                                Objednavky.Odberatele.Objednavka.DistributedInfo(ido) = o.OrderName & "|" & o.OrderGroup & "|" & o.OrderDate
                                            End If

                                            ' If Create failed, the line is skipped and rem is not
                                            ' reduced, so a later offer can still cover that
                                            ' quantity.
                                            If ido > 0 Then
                                                orderItemId = Objednavky.Odberatele.Objednavka.CreateItem_NEW(ido, itm.IDProdukt, NETCore.Sklad.SkladoveKarty.Karta.GetID(itm.IDProdukt, itm.IDSklad), -1, .KodProduktu, toOrder, 0, 0, .Cena_MJ_Cizi, .Cena_MJ_Cizi2, .Cena_MJ_PoSleve_Cizi, .Cena_MJ_PoSleve_Cizi2, .Sleva_Zaklad + .Sleva_Navic, .KodSkupiny, "", "", False, .HistoryInfo, True, , .AkcniCena, .CustomerBranch)
                                                qt += toOrder
                                                [rem] -= toOrder
                                                ' Each new order is recorded once, with the print
                                                ' parameters of its own centre.
                                                If Not OrderList.ContainsKey(ido) Then
                                                    OrderList.Add(ido, New OrderInfo(ido, sli, segStrediskoID, Objednavky.Odberatele.Objednavka.PrintOrder(segStrediskoID), True))
                                                End If
                                                ' The basket row ends up linked to the last intraday
                                                ' order that received an item for it.
                                                If (orderItemId > 0) Then
                                                    Dim uoltcv As New System.Data.SqlClient.SqlCommand("UPDATE SHOP_Basket SET ID_Objednavka=@IDObjednavka WHERE ID=@ID", Database.Connection)
                                                    uoltcv.Parameters.AddWithValue("@IDObjednavka", ido)
                                                    uoltcv.Parameters.AddWithValue("@ID", .ID)
                                                    uoltcv.ExecuteNonQuery()
                                                    uoltcv.Connection.Close()
                                                End If
                                            End If
                                        Next

                                        ' Skips the remaining segments once the row is fully
                                        ' covered.
                                        If [rem] <= 0 Then Exit For
                                    Next

                                    ' Second pass: the same segments and warehouse options,
                                    ' without the time window, so offers outside the configured
                                    ' hours cover only what the first pass left.
                                    For Each seg As Objednavky.CustomOrderConfigurationItemIntraday In cosObj.CustomOrder_IntradayConfiguration.Values
                                        If [rem] <= 0 Then Exit For

                                        ' The four -1 values replace the hour and minute limits of
                                        ' the first pass.
                                        Dim poType As List(Of InterfaceDefinition.RALMETEC.PotentialOrderItem) = Objednavky.Dodavatele.Objednavka.GetPotentialOrderItems(.IDProdukt, seg.IDSklad, seg.IDWhsOption, -1, -1, -1, -1)

                                        For Each itm As InterfaceDefinition.RALMETEC.PotentialOrderItem In poType

                                            Dim toOrder As Double = 0

                                            If itm.Quantity <= [rem] Then
                                                toOrder = itm.Quantity
                                            Else
                                                toOrder = [rem]
                                            End If

                                            If toOrder <= 0 Then
                                                Exit For
                                            End If

                                            ' ido and sli carry over from the first pass, so a
                                            ' line from the same warehouse as the last one placed
                                            ' is added to that existing order.
                                            If ido = -1 Or sli <> itm.IDSklad Then
                                                sli = itm.IDSklad
                                                segStrediskoID = NETCore.Sklad.Sklady.GetIDStrediska(itm.IDSklad)
                                                ido = Objednavky.Odberatele.Objednavka.Create(CustomerID, CustomerIDBranch, Partneri.Partner.IDDopravniSluzba(CustomerIDBranch, Now()), -1, customerMessage, Objednavky.Enums.ExpedicniMoment.Ihned, sli, segStrediskoID, OrderType)
                                                Objednavky.Odberatele.Objednavka.DistributedInfo(ido) = o.OrderName & "|" & o.OrderGroup & "|" & o.OrderDate
                                            End If

                                            If ido > 0 Then
                                                orderItemId = Objednavky.Odberatele.Objednavka.CreateItem_NEW(ido, itm.IDProdukt, NETCore.Sklad.SkladoveKarty.Karta.GetID(itm.IDProdukt, itm.IDSklad), -1, .KodProduktu, toOrder, 0, 0, .Cena_MJ_Cizi, .Cena_MJ_Cizi2, .Cena_MJ_PoSleve_Cizi, .Cena_MJ_PoSleve_Cizi2, .Sleva_Zaklad + .Sleva_Navic, .KodSkupiny, "", "", False, .HistoryInfo, True, , .AkcniCena, .CustomerBranch)
                                                qt += toOrder
                                                [rem] -= toOrder
                                                If Not OrderList.ContainsKey(ido) Then
                                                    OrderList.Add(ido, New OrderInfo(ido, sli, segStrediskoID, Objednavky.Odberatele.Objednavka.PrintOrder(segStrediskoID), True))
                                                End If
                                                If (orderItemId > 0) Then
                                                    Dim uoltcv As New System.Data.SqlClient.SqlCommand("UPDATE SHOP_Basket SET ID_Objednavka=@IDObjednavka WHERE ID=@ID", Database.Connection)
                                                    uoltcv.Parameters.AddWithValue("@IDObjednavka", ido)
                                                    uoltcv.Parameters.AddWithValue("@ID", .ID)
                                                    uoltcv.ExecuteNonQuery()
                                                    uoltcv.Connection.Close()
                                                End If
                                            End If

                                            ' Unlike in the first pass, the inner loop here also
                                            ' stops right after rem reaches 0.
                                            If [rem] <= 0 Then Exit For
                                        Next

                                    Next

                                    ' Third pass: NoLimitation replaces the segment's own option,
                                    ' taking any offer left in the segment warehouses.
                                    For Each seg As Objednavky.CustomOrderConfigurationItemIntraday In cosObj.CustomOrder_IntradayConfiguration.Values
                                        If [rem] <= 0 Then Exit For

                                        Dim poType As List(Of InterfaceDefinition.RALMETEC.PotentialOrderItem) = Objednavky.Dodavatele.Objednavka.GetPotentialOrderItems(.IDProdukt, seg.IDSklad, Objednavky.Enums.CustomOrderLimitationOptions.NoLimitation, -1, -1, -1, -1)

                                        For Each itm As InterfaceDefinition.RALMETEC.PotentialOrderItem In poType

                                            Dim toOrder As Double = 0

                                            If itm.Quantity <= [rem] Then
                                                toOrder = itm.Quantity
                                            Else
                                                toOrder = [rem]
                                            End If

                                            If toOrder <= 0 Then
                                                Exit For
                                            End If

                                            If ido = -1 Or sli <> itm.IDSklad Then
                                                sli = itm.IDSklad
                                                segStrediskoID = NETCore.Sklad.Sklady.GetIDStrediska(itm.IDSklad)
                                                ido = Objednavky.Odberatele.Objednavka.Create(CustomerID, CustomerIDBranch, Partneri.Partner.IDDopravniSluzba(CustomerIDBranch, Now()), -1, customerMessage, Objednavky.Enums.ExpedicniMoment.Ihned, sli, segStrediskoID, OrderType)
                                                Objednavky.Odberatele.Objednavka.DistributedInfo(ido) = o.OrderName & "|" & o.OrderGroup & "|" & o.OrderDate
                                            End If

                                            If ido > 0 Then
                                                orderItemId = Objednavky.Odberatele.Objednavka.CreateItem_NEW(ido, itm.IDProdukt, NETCore.Sklad.SkladoveKarty.Karta.GetID(itm.IDProdukt, itm.IDSklad), -1, .KodProduktu, toOrder, 0, 0, .Cena_MJ_Cizi, .Cena_MJ_Cizi2, .Cena_MJ_PoSleve_Cizi, .Cena_MJ_PoSleve_Cizi2, .Sleva_Zaklad + .Sleva_Navic, .KodSkupiny, "", "", False, .HistoryInfo, True, , .AkcniCena, .CustomerBranch)
                                                qt += toOrder
                                                [rem] -= toOrder
                                                If Not OrderList.ContainsKey(ido) Then
                                                    OrderList.Add(ido, New OrderInfo(ido, sli, segStrediskoID, Objednavky.Odberatele.Objednavka.PrintOrder(segStrediskoID), True))
                                                End If
                                                If (orderItemId > 0) Then
                                                    Dim uoltcv As New System.Data.SqlClient.SqlCommand("UPDATE SHOP_Basket SET ID_Objednavka=@IDObjednavka WHERE ID=@ID", Database.Connection)
                                                    uoltcv.Parameters.AddWithValue("@IDObjednavka", ido)
                                                    uoltcv.Parameters.AddWithValue("@ID", .ID)
                                                    uoltcv.ExecuteNonQuery()
                                                    uoltcv.Connection.Close()
                                                End If
                                            End If

                                            If [rem] <= 0 Then Exit For
                                        Next

                                    Next

                                    ' The request item with the basket row's CustomerItemID gets
                                    ' the total actually placed; for example, 7 when offers
                                    ' covered only 7 of 10. If rem is still above 0, nothing more
                                    ' is ordered for this row.
                                    For Each requestItem As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem In o.Items
                                        If requestItem.CustomerItemID = item.CustomerItemID Then
                                            requestItem.SupplierCommitedQty = qt
                                            Exit For
                                        End If
                                    Next

                                    ' Jumps to the label like the other custom cases.
                                    GoTo LabelNeverExecuteExpedicnichPolozek

                                Case Else
                                    ' Other order types, including the Bezna type used by
                                    ' InsertOrder. Here qt is what still has to be placed,
                                    ' counting down from the row quantity over three passes of the
                                    ' basic configuration that mirror the intraday ones.
                                    Dim qt As Double = .Mnozstvi, ido As Integer = -1
                                    Dim sli As Integer = -1
                                    Dim segStrediskoID As Integer = -1

                                    ' First pass over the basic segments, with each segment's
                                    ' warehouse option and time window.
                                    For Each seg As Objednavky.CustomOrderConfigurationItemBasic In cosObj.CustomOrder_BasicConfiguration.Values
                                        If qt <= 0 Then Exit For

                                        Dim poType As List(Of InterfaceDefinition.RALMETEC.PotentialOrderItem) = Objednavky.Dodavatele.Objednavka.GetPotentialOrderItems(.IDProdukt, seg.IDSklad, seg.IDWhsOption, seg.OrderHourFrom, seg.OrderMinuteFrom, seg.OrderHour, seg.OrderMinute)

                                        For Each itm As InterfaceDefinition.RALMETEC.PotentialOrderItem In poType

                                            Dim toOrder As Double = 0

                                            ' The same minimum rule as in the intraday passes:
                                            ' each offer takes at most what is still needed.
                                            If itm.Quantity <= qt Then
                                                toOrder = itm.Quantity
                                            Else
                                                toOrder = qt
                                            End If

                                            If toOrder <= 0 Then
                                                Exit For
                                            End If

                                            ' Orders are created or reused on each change of
                                            ' warehouse, as in the intraday passes.
                                            If ido = -1 Or sli <> itm.IDSklad Then
                                                sli = itm.IDSklad
                                                segStrediskoID = NETCore.Sklad.Sklady.GetIDStrediska(itm.IDSklad)
                                                ido = Objednavky.Odberatele.Objednavka.Create(CustomerID, CustomerIDBranch, Partneri.Partner.IDDopravniSluzba(CustomerIDBranch, Now()), -1, customerMessage, Objednavky.Enums.ExpedicniMoment.Ihned, sli, segStrediskoID, OrderType)
                                                Objednavky.Odberatele.Objednavka.DistributedInfo(ido) = o.OrderName & "|" & o.OrderGroup & "|" & o.OrderDate
                                            End If

                                            ' A failed Create skips the line and leaves qt
                                            ' unchanged.
                                            If ido > 0 Then
                                                orderItemId = Objednavky.Odberatele.Objednavka.CreateItem_NEW(ido, itm.IDProdukt, NETCore.Sklad.SkladoveKarty.Karta.GetID(itm.IDProdukt, itm.IDSklad), -1, .KodProduktu, toOrder, 0, 0, .Cena_MJ_Cizi, .Cena_MJ_Cizi2, .Cena_MJ_PoSleve_Cizi, .Cena_MJ_PoSleve_Cizi2, .Sleva_Zaklad + .Sleva_Navic, .KodSkupiny, "", "", False, .HistoryInfo, True, , .AkcniCena, .CustomerBranch)
                                                qt -= toOrder
                                                If Not OrderList.ContainsKey(ido) Then
                                                    OrderList.Add(ido, New OrderInfo(ido, sli, segStrediskoID, Objednavky.Odberatele.Objednavka.PrintOrder(segStrediskoID), True))
                                                End If
                                                If (orderItemId > 0) Then
                                                    Dim uoltcv As New System.Data.SqlClient.SqlCommand("UPDATE SHOP_Basket SET ID_Objednavka=@IDObjednavka WHERE ID=@ID", Database.Connection)
                                                    uoltcv.Parameters.AddWithValue("@IDObjednavka", ido)
                                                    uoltcv.Parameters.AddWithValue("@ID", .ID)
                                                    uoltcv.ExecuteNonQuery()
                                                    uoltcv.Connection.Close()
                                                End If
                                            End If
                                        Next

                                        ' Once qt reaches 0, the remaining segments are not
                                        ' searched.
                                        If qt <= 0 Then Exit For
                                    Next

                                    ' Second pass: the segment's warehouse option without the time
                                    ' window.
                                    For Each seg As Objednavky.CustomOrderConfigurationItemBasic In cosObj.CustomOrder_BasicConfiguration.Values
                                        If qt <= 0 Then Exit For

                                        ' The -1 values drop the hour and minute limits for this
                                        ' pass.
                                        Dim poType As List(Of InterfaceDefinition.RALMETEC.PotentialOrderItem) = Objednavky.Dodavatele.Objednavka.GetPotentialOrderItems(.IDProdukt, seg.IDSklad, seg.IDWhsOption, -1, -1, -1, -1)

                                        For Each itm As InterfaceDefinition.RALMETEC.PotentialOrderItem In poType

                                            Dim toOrder As Double = 0

                                            If itm.Quantity <= qt Then
                                                toOrder = itm.Quantity
                                            Else
                                                toOrder = qt
                                            End If

                                            If toOrder <= 0 Then
                                                Exit For
                                            End If

                                            If ido = -1 Or sli <> itm.IDSklad Then
                                                sli = itm.IDSklad
                                                segStrediskoID = NETCore.Sklad.Sklady.GetIDStrediska(itm.IDSklad)
                                                ido = Objednavky.Odberatele.Objednavka.Create(CustomerID, CustomerIDBranch, Partneri.Partner.IDDopravniSluzba(CustomerIDBranch, Now()), -1, customerMessage, Objednavky.Enums.ExpedicniMoment.Ihned, sli, segStrediskoID, OrderType)
                                                Objednavky.Odberatele.Objednavka.DistributedInfo(ido) = o.OrderName & "|" & o.OrderGroup & "|" & o.OrderDate
                                            End If

                                            If ido > 0 Then
                                                orderItemId = Objednavky.Odberatele.Objednavka.CreateItem_NEW(ido, itm.IDProdukt, NETCore.Sklad.SkladoveKarty.Karta.GetID(itm.IDProdukt, itm.IDSklad), -1, .KodProduktu, toOrder, 0, 0, .Cena_MJ_Cizi, .Cena_MJ_Cizi2, .Cena_MJ_PoSleve_Cizi, .Cena_MJ_PoSleve_Cizi2, .Sleva_Zaklad + .Sleva_Navic, .KodSkupiny, "", "", False, .HistoryInfo, True, , .AkcniCena, .CustomerBranch)
                                                qt -= toOrder
                                                If Not OrderList.ContainsKey(ido) Then
                                                    OrderList.Add(ido, New OrderInfo(ido, sli, segStrediskoID, Objednavky.Odberatele.Objednavka.PrintOrder(segStrediskoID), True))
                                                End If
                                                If (orderItemId > 0) Then
                                                    Dim uoltcv As New System.Data.SqlClient.SqlCommand("UPDATE SHOP_Basket SET ID_Objednavka=@IDObjednavka WHERE ID=@ID", Database.Connection)
                                                    uoltcv.Parameters.AddWithValue("@IDObjednavka", ido)
                                                    uoltcv.Parameters.AddWithValue("@ID", .ID)
                                                    uoltcv.ExecuteNonQuery()
                                                    uoltcv.Connection.Close()
                                                End If
                                            End If

                                            If qt <= 0 Then Exit For
                                        Next

                                    Next

                                    ' Third pass: NoLimitation in each segment's warehouse.
                                    For Each seg As Objednavky.CustomOrderConfigurationItemBasic In cosObj.CustomOrder_BasicConfiguration.Values
                                        If qt <= 0 Then Exit For

                                        ' Here NoLimitation takes the place of the segment's own
                                        ' warehouse option.
                                        Dim poType As List(Of InterfaceDefinition.RALMETEC.PotentialOrderItem) = Objednavky.Dodavatele.Objednavka.GetPotentialOrderItems(.IDProdukt, seg.IDSklad, Objednavky.Enums.CustomOrderLimitationOptions.NoLimitation, -1, -1, -1, -1)

                                        For Each itm As InterfaceDefinition.RALMETEC.PotentialOrderItem In poType

                                            Dim toOrder As Double = 0

                                            If itm.Quantity <= qt Then
                                                toOrder = itm.Quantity
                                            Else
                                                toOrder = qt
                                            End If

                                            If toOrder <= 0 Then
                                                Exit For
                                            End If

                                            If ido = -1 Or sli <> itm.IDSklad Then
                                                sli = itm.IDSklad
                                                segStrediskoID = NETCore.Sklad.Sklady.GetIDStrediska(itm.IDSklad)
                                                ido = Objednavky.Odberatele.Objednavka.Create(CustomerID, CustomerIDBranch, Partneri.Partner.IDDopravniSluzba(CustomerIDBranch, Now()), -1, customerMessage, Objednavky.Enums.ExpedicniMoment.Ihned, sli, segStrediskoID, OrderType)
                                                Objednavky.Odberatele.Objednavka.DistributedInfo(ido) = o.OrderName & "|" & o.OrderGroup & "|" & o.OrderDate
                                            End If

                                            If ido > 0 Then
                                                orderItemId = Objednavky.Odberatele.Objednavka.CreateItem_NEW(ido, itm.IDProdukt, NETCore.Sklad.SkladoveKarty.Karta.GetID(itm.IDProdukt, itm.IDSklad), -1, .KodProduktu, toOrder, 0, 0, .Cena_MJ_Cizi, .Cena_MJ_Cizi2, .Cena_MJ_PoSleve_Cizi, .Cena_MJ_PoSleve_Cizi2, .Sleva_Zaklad + .Sleva_Navic, .KodSkupiny, "", "", False, .HistoryInfo, True, , .AkcniCena, .CustomerBranch)
                                                qt -= toOrder
                                                If Not OrderList.ContainsKey(ido) Then
                                                    OrderList.Add(ido, New OrderInfo(ido, sli, segStrediskoID, Objednavky.Odberatele.Objednavka.PrintOrder(segStrediskoID), True))
                                                End If
                                                If (orderItemId > 0) Then
                                                    Dim uoltcv As New System.Data.SqlClient.SqlCommand("UPDATE SHOP_Basket SET ID_Objednavka=@IDObjednavka WHERE ID=@ID", Database.Connection)
                                                    uoltcv.Parameters.AddWithValue("@IDObjednavka", ido)
                                                    uoltcv.Parameters.AddWithValue("@ID", .ID)
                                                    uoltcv.ExecuteNonQuery()
                                                    uoltcv.Connection.Close()
                                                End If
                                            End If

                                            If qt <= 0 Then Exit For
                                        Next

                                    Next

                                    'PREVOD DO ALTERNATIVNIHO SKLADU
                                    If qt > 0 Then

                                        'CREATE ALTERNATIVE SKLAD TAKING PLACE OF BASIC SUPPLIER INSTEAD OF KATALOG SUPPLIER
                                        sli = cosObj.CustomOrder_BasicIDAlternativeStock
                                        ' Whatever the three passes could not cover goes, as one
                                        ' item, onto a new order in
                                        ' CustomOrder_BasicIDAlternativeStock and its centre. This
                                        ' order is not added to OrderList, so this method does not
                                        ' print it, queue it for fast release or return it.
                                        segStrediskoID = NETCore.Sklad.Sklady.GetIDStrediska(cosObj.CustomOrder_BasicIDAlternativeStock)

                                        ido = Objednavky.Odberatele.Objednavka.Create(CustomerID, CustomerIDBranch, Partneri.Partner.IDDopravniSluzba(CustomerIDBranch, Now), -1, customerMessage, Objednavky.Enums.ExpedicniMoment.Ihned, sli, segStrediskoID, OrderType)
                                        Objednavky.Odberatele.Objednavka.DistributedInfo(ido) = o.OrderName & "|" & o.OrderGroup & "|" & o.OrderDate

                                        ' If Create for the alternative stock fails, the rest of
                                        ' the row is not placed anywhere.
                                        If ido > 0 Then

                                            'Create basic item
                                            orderItemId = Objednavky.Odberatele.Objednavka.CreateItem_NEW(ido, .IDProdukt, NETCore.Sklad.SkladoveKarty.Karta.GetID(.IDProdukt, SkladID), -1, .KodProduktu, qt, 0, 0, .Cena_MJ_Cizi, .Cena_MJ_Cizi2, .Cena_MJ_PoSleve_Cizi, .Cena_MJ_PoSleve_Cizi2, .Sleva_Zaklad + .Sleva_Navic, .KodSkupiny, "", "", False, .HistoryInfo, False, , .AkcniCena, .CustomerBranch)

                                            ' This item passes False where the other custom items
                                            ' pass True, and its stock card is looked up for
                                            ' SkladID rather than for the alternative stock.
                                            If (orderItemId > 0) Then
                                                Dim uoltcv As New System.Data.SqlClient.SqlCommand("UPDATE SHOP_Basket SET ID_Objednavka=@IDObjednavka WHERE ID=@ID", Database.Connection)
                                                uoltcv.Parameters.AddWithValue("@IDObjednavka", ido)
                                                uoltcv.Parameters.AddWithValue("@ID", .ID)
                                                uoltcv.ExecuteNonQuery()
                                                uoltcv.Connection.Close()
                                            End If

                                        End If

                                    End If
                                    ' Jumps to the label, skipping the standard item creation.
                                    GoTo LabelNeverExecuteExpedicnichPolozek
                            End Select

                        End If
                        ' Standard path without splitting: at most two items, both on IDOrder.
                        If Not SplitItems Then

                            ' Type 1 orders only the stocked part here; type 0 and any other type
                            ' order the full row quantity, with ItemQtyForReleaseAbs and
                            ' RemainingToBegin passed alongside. The flag is True only for type 1,
                            ' and with type 1 and no stock this item is skipped.
                            If IIf(OcpZakaznik.iExpediceTyp = 1, ItemQtyForRelease, .Mnozstvi) > 0 Then
                                orderItemId = Objednavky.Odberatele.Objednavka.CreateItem_NEW(IDOrder, .IDProdukt, NETCore.Sklad.SkladoveKarty.Karta.GetID(.IDProdukt, SkladID), -1, .KodProduktu, IIf(OcpZakaznik.iExpediceTyp = 1, ItemQtyForRelease, .Mnozstvi), ItemQtyForReleaseAbs, RemainingToBegin, .Cena_MJ_Cizi, .Cena_MJ_Cizi2, .Cena_MJ_PoSleve_Cizi, .Cena_MJ_PoSleve_Cizi2, .Sleva_Zaklad + .Sleva_Navic, .KodSkupiny, "", "", False, .HistoryInfo, IIf(OcpZakaznik.iExpediceTyp = 1, True, False), , .AkcniCena, .CustomerBranch)
                            End If
                            ' The short part from type 1 becomes a second item with flag False.
                            ' orderItemId then holds this item's ID, and that is the ID checked at
                            ' the label.
                            If ItemQtyForSupplier > 0 Then
                                orderItemId = Objednavky.Odberatele.Objednavka.CreateItem_NEW(IDOrder, .IDProdukt, NETCore.Sklad.SkladoveKarty.Karta.GetID(.IDProdukt, SkladID), -1, .KodProduktu, ItemQtyForSupplier, 0, 0, .Cena_MJ_Cizi, .Cena_MJ_Cizi2, .Cena_MJ_PoSleve_Cizi, .Cena_MJ_PoSleve_Cizi2, .Sleva_Zaklad + .Sleva_Navic, .KodSkupiny, "", "", False, .HistoryInfo, False, , .AkcniCena, .CustomerBranch)
                            End If
                        Else
                            ' Split path: remainingQTY counts down from the row quantity as the
                            ' potential items for SkladID are used up.
                            Dim remainingQTY As Double = .Mnozstvi
                            ' With False, the list is for SkladID and holds both Original and
                            ' non-Original entries, which the two loops below take in turn.
                            Dim psi As List(Of InterfaceDefinition.RALMETEC.PotentialOrderItem) = Objednavky.Dodavatele.Objednavka.GetPotentialOrderItems(.IDProdukt, SkladID, False)

                            For Each seg As InterfaceDefinition.RALMETEC.PotentialOrderItem In psi
                                ' Only the first entry marked Original is used, because the loop
                                ' exits after handling it, whatever its quantity.
                                If Not seg.Original Then Continue For
                                Dim toOrder As Double = 0

                                If seg.Quantity <= remainingQTY Then
                                    toOrder = seg.Quantity
                                Else
                                    toOrder = remainingQTY
                                End If

                                ' remainingQTY is reduced before the zero check; this changes
                                ' nothing, because toOrder is 0 exactly when nothing is taken.
                                remainingQTY = remainingQTY - toOrder

                                If toOrder <= 0 Then
                                    Exit For
                                End If

                                ' The item is created for the entry's product, which may differ
                                ' from the basket row's product, but with the row's prices and
                                ' product code.
                                orderItemId = Objednavky.Odberatele.Objednavka.CreateItem_NEW(IDOrder, seg.IDProdukt, NETCore.Sklad.SkladoveKarty.Karta.GetID(seg.IDProdukt, SkladID), -1, .KodProduktu, toOrder, 0, 0, .Cena_MJ_Cizi, .Cena_MJ_Cizi2, .Cena_MJ_PoSleve_Cizi, .Cena_MJ_PoSleve_Cizi2, .Sleva_Zaklad + .Sleva_Navic, .KodSkupiny, "", "", False, .HistoryInfo, True, , .AkcniCena, .CustomerBranch)

                                Exit For
                            Next

                            If remainingQTY > 0 Then

                                ' Next come the non-Original entries, all placed on IDOrder.
                                For Each seg As InterfaceDefinition.RALMETEC.PotentialOrderItem In psi

                                    If seg.Original Then Continue For

                                    ' With SplitItemsGcpOnly on, only entries with GlobalPricing
                                    ' are used. Not binds tighter than And, so the test reads as
                                    ' (Not GlobalPricing) And SplitItemsGcpOnly.
                                    If Not seg.GlobalPricing And SplitItemsGcpOnly Then Continue For

                                    Dim toOrder As Double = 0

                                    If seg.Quantity <= remainingQTY Then
                                        toOrder = seg.Quantity
                                    Else
                                        toOrder = remainingQTY
                                    End If

                                    remainingQTY = remainingQTY - toOrder
                                    ' For example, 10 ordered with an Original offer of 4 and then
                                    ' a global-priced offer of 2 gives items of 4 and 2 on
                                    ' IDOrder, with 4 left.
                                    If toOrder > 0 Then
                                        orderItemId = Objednavky.Odberatele.Objednavka.CreateItem_NEW(IDOrder, seg.IDProdukt, NETCore.Sklad.SkladoveKarty.Karta.GetID(seg.IDProdukt, SkladID), -1, .KodProduktu, toOrder, 0, 0, .Cena_MJ_Cizi, .Cena_MJ_Cizi2, .Cena_MJ_PoSleve_Cizi, .Cena_MJ_PoSleve_Cizi2, .Sleva_Zaklad + .Sleva_Navic, .KodSkupiny, "", "", False, .HistoryInfo, True, , .AkcniCena, .CustomerBranch)
                                    End If

                                    If remainingQTY <= 0 Then
                                        Exit For
                                    End If
                                Next
                            End If
                            If remainingQTY > 0 Then
                                ' If the row is still short, the list is fetched again with True.
                                ' Its lines go onto new orders, one per run of lines from the same
                                ' warehouse, and each new order is recorded in OrderList.
                                psi = Objednavky.Dodavatele.Objednavka.GetPotentialOrderItems(.IDProdukt, SkladID, True)
                                Dim newOrderID As Integer = -1, newSkladID As Integer = -1, newStrediskoID As Integer = -1
                                For Each seg As InterfaceDefinition.RALMETEC.PotentialOrderItem In psi
                                    ' The GlobalPricing filter applies to these entries too.
                                    If Not seg.GlobalPricing And SplitItemsGcpOnly Then Continue For
                                    Dim toOrder As Double = 0
                                    If seg.Quantity <= remainingQTY Then
                                        toOrder = seg.Quantity
                                    Else
                                        toOrder = remainingQTY
                                    End If

                                    If toOrder > 0 Then
                                        'Create remaining order
                                        If newOrderID = -1 Or newSkladID <> seg.IDSklad Then
                                            ' The order's centre is derived from the line's
                                            ' warehouse, not from the branch.
                                            newSkladID = seg.IDSklad
                                            newStrediskoID = NETCore.Sklad.Sklady.GetIDStrediska(seg.IDSklad)
                                            newOrderID = Objednavky.Odberatele.Objednavka.Create(CustomerID, CustomerIDBranch, Partneri.Partner.IDDopravniSluzba(CustomerIDBranch, Now()), -1, customerMessage, Objednavky.Enums.ExpedicniMoment.Ihned, newSkladID, newStrediskoID, OrderType)
                                            Objednavky.Odberatele.Objednavka.DistributedInfo(newOrderID) = o.OrderName & "|" & o.OrderGroup & "|" & o.OrderDate
                                        End If

                                        ' A failed Create leaves remainingQTY unchanged, so the
                                        ' rest can fall through to IDOrder below.
                                        If newOrderID > 0 Then
                                            orderItemId = Objednavky.Odberatele.Objednavka.CreateItem_NEW(newOrderID, seg.IDProdukt, NETCore.Sklad.SkladoveKarty.Karta.GetID(seg.IDProdukt, seg.IDSklad), -1, .KodProduktu, toOrder, 0, 0, .Cena_MJ_Cizi, .Cena_MJ_Cizi2, .Cena_MJ_PoSleve_Cizi, .Cena_MJ_PoSleve_Cizi2, .Sleva_Zaklad + .Sleva_Navic, .KodSkupiny, "", "", False, .HistoryInfo, True, , .AkcniCena, .CustomerBranch)
                                            remainingQTY = remainingQTY - toOrder
                                            If Not OrderList.ContainsKey(newOrderID) Then
                                                OrderList.Add(newOrderID, New OrderInfo(newOrderID, newSkladID, newStrediskoID, Objednavky.Odberatele.Objednavka.PrintOrder(newStrediskoID), True))
                                            End If

                                            ' The basket row is linked to the latest of these
                                            ' extra orders.
                                            If (orderItemId > 0) Then
                                                Dim uoltcv As New System.Data.SqlClient.SqlCommand("UPDATE SHOP_Basket SET ID_Objednavka=@IDObjednavka WHERE ID=@ID", Database.Connection)
                                                uoltcv.Parameters.AddWithValue("@IDObjednavka", newOrderID)
                                                uoltcv.Parameters.AddWithValue("@ID", .ID)
                                                uoltcv.ExecuteNonQuery()
                                                uoltcv.Connection.Close()
                                            End If
                                        End If
                                    End If
                                    If remainingQTY <= 0 Then
                                        Exit For
                                    End If
                                Next
                            End If
                            ' Any rest stays on IDOrder for the row's own product, with flag
                            ' False. For example, with 10 ordered, where 4 and 2 went to IDOrder
                            ' and 3 to a new order, the last 1 lands here.
                            If remainingQTY > 0 Then
                                orderItemId = Objednavky.Odberatele.Objednavka.CreateItem_NEW(IDOrder, .IDProdukt, NETCore.Sklad.SkladoveKarty.Karta.GetID(.IDProdukt, SkladID), -1, .KodProduktu, remainingQTY, 0, 0, .Cena_MJ_Cizi, .Cena_MJ_Cizi2, .Cena_MJ_PoSleve_Cizi, .Cena_MJ_PoSleve_Cizi2, .Sleva_Zaklad + .Sleva_Navic, .KodSkupiny, "", "", False, .HistoryInfo, False, , .AkcniCena, .CustomerBranch)
                            End If
                        End If

' Every custom-order case jumps here, and both standard paths fall through to it. A positive
' orderItemId from the last CreateItem_NEW for this row sets the row's ID_Objednavka to IDOrder.
LabelNeverExecuteExpedicnichPolozek:
                        If (orderItemId > 0) Then
                            Dim uoltcv As New System.Data.SqlClient.SqlCommand("UPDATE SHOP_Basket SET ID_Objednavka=@IDObjednavka WHERE ID=@ID", Database.Connection)
                            uoltcv.Parameters.AddWithValue("@IDObjednavka", IDOrder)
                            uoltcv.Parameters.AddWithValue("@ID", .ID)
                            uoltcv.ExecuteNonQuery()
                            uoltcv.Connection.Close()
                        End If

                    Else
                        ' Rows whose quantity equals RemainingToBegin get no items but are still
                        ' linked to the main order.
                        Dim uoltcv As New System.Data.SqlClient.SqlCommand("UPDATE SHOP_Basket SET ID_Objednavka=@IDObjednavka WHERE ID=@ID", Database.Connection)
                        uoltcv.Parameters.AddWithValue("@IDObjednavka", IDOrder)
                        uoltcv.Parameters.AddWithValue("@ID", .ID)
                        uoltcv.ExecuteNonQuery()
                        uoltcv.Connection.Close()
                    End If
                End With
            Next

            ' Read only for the company name in the print titles.
            NastaveniPartneraZakaznik = Partneri.Partner.PartnerInfo(CustomerID, False)

            poleObjednavek = New List(Of Integer)
            poleUzExpedice = New List(Of Integer)
            ' The main order is always queued for fast release, even when it received no items or
            ' was not printed.
            poleObjednavek.Add(IDOrder)
            ' The main order is printed here only when dispatch is on and at least one basket row
            ' had stock.
            If OcpZakaznik.iExpedice Then ' vyexpedovat
                If zakHasStock Then ' expedice muze nastat
                    Select Case OcpZakaznik.iExpediceTyp
                        Case 0
                            Select Case OcpZakaznik.iPrintOnVirtualServer
                                Case PrintOnServer_NON
                                    ' A successful print marks the order as printed and records
                                    ' it, so the OrderList loop does not print it again. A failed
                                    ' print leaves it for that loop to try.
                                    If Core.[Shared].Print.Print.PrintOnServer(OcpZakaznik.iExpediceIDTiskopis, "Tisk objednávky přes Web2WS, zákazník : " & NastaveniPartneraZakaznik.NazevFirmy, CStr(IDOrder),
                                                                                       "", "", "", "", OcpZakaznik.iExpediceTiskarna, 1, 3, "", StrediskoID, -61) Then
                                        Objednavky.Odberatele.Objednavka.Tisknuto(IDOrder) = True
                                        poleUzExpedice.Add(IDOrder)

                                    End If
                                Case PrintOnServer_OYN
                                    ' Virtual-server printing takes the server name from the print
                                    ' parameters instead of a printer.
                                    If Core.[Shared].Print.Print.PrintOnVirtualServer(OcpZakaznik.iExpediceIDTiskopis, "Tisk objednávky přes Web2WS, zákazník : " & NastaveniPartneraZakaznik.NazevFirmy, CStr(IDOrder),
                                                                                       "", "", "", "", 1, OcpZakaznik.iVirtualServerName) Then
                                        Objednavky.Odberatele.Objednavka.Tisknuto(IDOrder) = True
                                        poleUzExpedice.Add(IDOrder)
                                    End If
                            End Select
                        Case 1 ' Vyexpedovat vse
                            Select Case OcpZakaznik.iPrintOnVirtualServer
                                Case PrintOnServer_NON
                                    ' Type 1 passes SkladID where type 0 passes an empty string;
                                    ' the other arguments are the same.
                                    If Core.[Shared].Print.Print.PrintOnServer(OcpZakaznik.iExpediceIDTiskopis, "Tisk objednávky přes Web2WS, zákazník : " & NastaveniPartneraZakaznik.NazevFirmy, CStr(IDOrder),
                                                                                        SkladID, "", "", "", OcpZakaznik.iExpediceTiskarna, 1, 3, "", StrediskoID, -61) Then
                                        Objednavky.Odberatele.Objednavka.Tisknuto(IDOrder) = True
                                        poleUzExpedice.Add(IDOrder)

                                    End If
                                Case PrintOnServer_OYN
                                    If Core.[Shared].Print.Print.PrintOnVirtualServer(OcpZakaznik.iExpediceIDTiskopis, "Tisk objednávky přes Web2WS, zákazník : " & NastaveniPartneraZakaznik.NazevFirmy, CStr(IDOrder),
                                                                                        SkladID, "", "", "", 1, OcpZakaznik.iVirtualServerName) Then
                                        Objednavky.Odberatele.Objednavka.Tisknuto(IDOrder) = True
                                        poleUzExpedice.Add(IDOrder)

                                    End If
                            End Select
                    End Select


                End If
            End If

            ' Every recorded order joins the release list, and Contains keeps the main order from
            ' being added twice.
            For Each obinf As OrderInfo In OrderList.Values
                If Not poleObjednavek.Contains(obinf.OrderID) Then poleObjednavek.Add(obinf.OrderID)
                ' This loop does not check zakHasStock. The main order, which is also in
                ' OrderList, is therefore printed here if the block above skipped it or its print
                ' returned False.
                If obinf.Ocp.iExpedice AndAlso obinf.PolozkyKExpedici Then ' vyexpedovat
                    ' Orders printed by the block above are skipped, so no order is printed twice
                    ' in one call.
                    If poleUzExpedice.Contains(obinf.OrderID) Then Continue For
                    Select Case obinf.Ocp.iExpediceTyp
                        Case 0
                            Select Case obinf.Ocp.iPrintOnVirtualServer
                                Case PrintOnServer_NON
                                    If Core.[Shared].Print.Print.PrintOnServer(obinf.Ocp.iExpediceIDTiskopis, "Tisk objednávky přes Web2WS, zákazník : " & NastaveniPartneraZakaznik.NazevFirmy, CStr(obinf.OrderID),
                                                                                       "", "", "", "", obinf.Ocp.iExpediceTiskarna, 1, 3, "", obinf.StrediskoID, -55) Then
                                        Objednavky.Odberatele.Objednavka.Tisknuto(obinf.OrderID) = True
                                        poleUzExpedice.Add(obinf.OrderID)
                                    End If
                                Case PrintOnServer_OYN
                                    If Core.[Shared].Print.Print.PrintOnVirtualServer(obinf.Ocp.iExpediceIDTiskopis, "Tisk objednávky přes Web2WS, zákazník : " & NastaveniPartneraZakaznik.NazevFirmy, CStr(obinf.OrderID),
                                                                                       "", "", "", "", 1, obinf.Ocp.iVirtualServerName) Then
                                        Objednavky.Odberatele.Objednavka.Tisknuto(obinf.OrderID) = True
                                        poleUzExpedice.Add(obinf.OrderID)
                                    End If
                            End Select
                        Case 1
                            ' Vyexpedovat vse
                            Select Case obinf.Ocp.iPrintOnVirtualServer
                                Case PrintOnServer_NON
                                    ' For extra orders, the warehouse and centre come from each
                                    ' OrderInfo, not from the branch.
                                    If Core.[Shared].Print.Print.PrintOnServer(obinf.Ocp.iExpediceIDTiskopis, "Tisk objednávky přes Web2WS, zákazník : " & NastaveniPartneraZakaznik.NazevFirmy, CStr(obinf.OrderID),
                                                                                        obinf.SkladID, "", "", "", obinf.Ocp.iExpediceTiskarna, 1, 3, "", obinf.StrediskoID, -55) Then
                                        Objednavky.Odberatele.Objednavka.Tisknuto(obinf.OrderID) = True
                                        poleUzExpedice.Add(obinf.OrderID)

                                    End If
                                Case PrintOnServer_OYN
                                    If Core.[Shared].Print.Print.PrintOnVirtualServer(obinf.Ocp.iExpediceIDTiskopis, "Tisk objednávky přes Web2WS, zákazník : " & NastaveniPartneraZakaznik.NazevFirmy, CStr(obinf.OrderID),
                                                                                        obinf.SkladID, "", "", "", 1, obinf.Ocp.iVirtualServerName) Then
                                        Objednavky.Odberatele.Objednavka.Tisknuto(obinf.OrderID) = True
                                        poleUzExpedice.Add(obinf.OrderID)
                                    End If
                            End Select

                    End Select
                End If
            Next

            ' IDOrder comes first, followed by the other orders in ascending ID, and each is
            ' passed to AddToFastRelease once.
            For Each ken As Integer In poleObjednavek
                Objednavky.Odberatele.Objednavka.AddToFastRelease(ken)
            Next

            ' The two UI events are raised once per call, after all orders exist.
            Events.UI.AddEvent(InterfaceDefinition.Enums.Events.UDRefresh)
            Events.UI.AddEvent(InterfaceDefinition.Enums.Events.Portals2XF1SPageNotifyLicence)

            SupplierOrders = New List(Of InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.SupplierOrder3)

            Dim IDOrderRes As Integer
            Dim CisloRes As String
            ' The response lists every OrderList entry in ascending ID, including IDOrder.
            ' InsertOrder's SupplierOrders(0) is therefore the lowest of these IDs.
            For Each oi As OrderInfo In OrderList.Values
                IDOrderRes = oi.OrderID
                ' Each number is read after all items are in place.
                CisloRes = Objednavky.Dodavatele.Objednavka.Cislo(IDOrderRes)
                SupplierOrders.Add(New InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.SupplierOrder3(IDOrderRes, CisloRes))
            Next

            ' o is returned with the item states and committed quantities set in both stages.
            Return New InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse3(SupplierOrders, InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse3.OrderRequestResponseStatus._Created, o, "")

        Catch ex As Exception

            ' This method does not undo orders and items created before the failure. The caller
            ' gets no supplier orders, the _Err status and the exception text, and InsertOrder
            ' then reports -1 with an empty number.
            Return New InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse3(Nothing, InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse3.OrderRequestResponseStatus._Err, o, ex.ToString)

        End Try


    End Function


End Class
