' Turns customer-order items that have not been ordered yet into purchase orders at suppliers.
' LoadRequests fills Request.PreparedOrdersToSend with one prepared order per customer order and
' product supplier. CreateOrders must run after it: for each prepared order it creates the
' supplier order with its items and commits it, then, when asked and possible, sends it over EDI
' and saves the response. Events report the start, the progress and result of each order, and the
' end, so a UI can follow. An exception in one order is caught and reported through OrderFinished,
' and the batch moves on to the next order.
Imports InterfaceDefinition.WSExchange.WSExchangeOrders
Namespace NETCore.Objednavky.Automation
''' <summary>
''' Automaticke objednani u dodavatelu (053 frmAutomateOrders): LoadRequests nacte neobjednane polozky
''' objednavek odberatelu (jako pozadavky ctlOrderRequests) a pripravi z nich objednavky, jednu na
''' objednavku odberatele a dodavatele produktu; CreateOrders je zalozi u dodavatelu (polozky provazane
''' s polozkami odberatelu) a s EDISend je odesle pres EDI dodavatele.
''' </summary>
Public Class Supplier

    Public Event OnStart()
    Public Event OnEnd()
    Public Event MainProgressChanged(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
    Public Event OrderStarted(ByVal o As OrderRequestPreparedOrder)
    Public Event OrderFinished(ByVal o As OrderRequestPreparedOrder, ByVal EDIResponse As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse3, ByVal Message As String)

    ''' <summary>Druh objednavky, s nimz se objednavka posila dodavateli pres EDI.</summary>
    Public Property OrderType As InterfaceDefinition.Enums.DruhObjednavky
    ''' <summary>Stredisko, jehoz pozadavky se nacitaji; -1 vsechna.</summary>
    Public ReadOnly Property IDBranch As Integer = -1
    ''' <summary>
    ''' LoadRequests fills this and CreateOrders reads it; the same instance is used for the whole
    ''' lifetime of the object.
    ''' </summary>
    Public ReadOnly Property Request As New OrderRequests

    Public Sub New(ByVal OrderType As InterfaceDefinition.Enums.DruhObjednavky)
        Me.OrderType = OrderType
    End Sub

    ''' <summary>
    ''' The property is ReadOnly, so the backing field is set directly.
    ''' </summary>
    Public Sub New(ByVal IDBranch As Integer, ByVal OrderType As InterfaceDefinition.Enums.DruhObjednavky)
        Me.New(OrderType)
        _IDBranch = IDBranch
    End Sub

    ''' <summary>
    ''' Nacte pozadavky: otevrene polozky objednavek odberatelu (ID_Typ 1) platnych objednavek
    ''' (DobaPlatnostiObjednavky), neobjednane (Objednano 0 nebo 2), ne Neobjednavat, s dodavatelem
    ''' produktu a zbyvajicim mnozstvim (minus uz objednane u dodavatele); pozastavene polozky jen
    ''' kdyz PausedItems neni zapnuto. OnlySuppliersWithEDIAutomation: jen dodavatele s
    ''' automatickym EDI objednavanim.
    ''' </summary>
    Public Sub LoadRequests(ByVal OnlySuppliersWithEDIAutomation As Boolean)
        ' Cleared first, so repeated loads replace the earlier requests instead of adding to them.
        Request.PreparedOrdersToSend.Clear()
        ' Qty is ordered minus delivered, to-dispatch, cancelled and closed quantities, minus what
        ' is already linked to supplier-order items. Example: 10 ordered, 2 delivered and 3 linked
        ' gives 5.
        Dim cm As New SqlCommand("SELECT P.ID, O.ID AS IDOrder, isnull(O.Cislo_Objednavky,'') AS OrderNo, isnull(O.ID_Stredisko,-1) AS IDBranch, isnull(O.ID_Sklad,-1) AS IDWarehouse, " &
                                 "isnull(S.Number,'') AS Branch, isnull(K.Nazev,'') AS CustomerName, Pr.ID_Parent AS IDGroup, Pr.ID_Dodavatel AS IDSupplier, isnull(P.ID_SkladKarta,-1) AS IDCard, " &
                                 "isnull(G.Kod_Zbozi,'') AS GroupCode, isnull(G.TecDoc_BrandName,'') AS GroupBrand, isnull(N.Nazev,'') AS GroupName, " &
                                 "isnull(P.Mnozstvi,0)-isnull(P.Mnozstvi_Dodano,0)-isnull(P.Mnozstvi_Zruseno,0)-isnull(P.Mnozstvi_Expedovat,0)-isnull(P.QTY_Closed,0)" &
                                 "-isnull((SELECT sum(isnull(V.Mnozstvi,0)) FROM OBJEDNAVKY_Polozky_Vazby V WHERE V.ID_PolozkaOdberatele=P.ID),0) AS Qty " &
                                 "FROM OBJEDNAVKY_Polozky P JOIN OBJEDNAVKY O ON O.ID=P.ID_Objednavka JOIN SKLAD_Produkty Pr ON Pr.ID=P.ID_Produkt " &
                                 "LEFT JOIN SKLAD_Produkty G ON G.ID=Pr.ID_Parent LEFT JOIN SKLAD_CIS_Nazvy N ON N.ID=G.ID_Nazev " &
                                 "LEFT JOIN v_KONTAKTY_Nazev K ON K.ID=O.ID_Kontakt LEFT JOIN PROVOZOVNY_CIS_Strediska S ON S.ID=O.ID_Stredisko " &
                                 "LEFT JOIN SYSTEM_Kontakty D ON D.ID=Pr.ID_Dodavatel " &
                                 "WHERE O.ID_Typ=1 AND O.Datum>=@Od AND isnull(P.Uzavreno,0)=0 AND isnull(P.Objednano,0) IN (0,2) AND isnull(P.Neobjednavat,0)=0 " &
                                 "AND isnull(Pr.ID_Dodavatel,0)>0 AND (@Pause=0 OR isnull(P.WorkStateID,0)=0) AND (@B<1 OR O.ID_Stredisko=@B) " &
                                 "AND (@EDI=0 OR isnull(D.EDIAutomatedOrderEnabled,0)=1) ORDER BY O.ID, P.ID", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            ' Cutoff example: validity 30 days on server date 31 March gives 1 March 23:59:59, so
            ' orders dated earlier on 1 March are excluded.
            cm.Parameters.AddWithValue("@Od", Core.DateTime.ServerDateTime.ServerDate.Date.AddDays(-Setting.SettingForObjednavky.DobaPlatnostiObjednavky).AddHours(23).AddMinutes(59).AddSeconds(59))
            ' With PausedItems on, only items with WorkStateID 0 qualify; with it off, the work
            ' state is ignored.
            cm.Parameters.AddWithValue("@Pause", If(Setting.SettingForObjednavky.PausedItems, 1, 0))
            ' Any IDBranch below 1, including the default -1, loads all branches.
            cm.Parameters.AddWithValue("@B", IDBranch)
            cm.Parameters.AddWithValue("@EDI", If(OnlySuppliersWithEDIAutomation, 1, 0))
            rd = cm.ExecuteReader
            While rd.Read
                Dim Qty As Double = CDbl(rd("Qty"))
                ' The query itself has no Qty > 0 filter, so fully covered or over-covered items
                ' are skipped here.
                If Qty <= 0 Then Continue While
                ' IDGroup goes through Val because the product may have no parent group, which
                ' gives 0. The WHERE clause ensures IDSupplier is greater than 0.
                Dim Item As New OrderRequestItem With {.IDOrderItem = CInt(rd("ID")), .IDOrder = CInt(rd("IDOrder")), .IDBranch = CInt(rd("IDBranch")),
                    .IDWarehouse = CInt(rd("IDWarehouse")), .Branch = rd("Branch").ToString, .IDGroup = CInt(Val(rd("IDGroup") & "")),
                    .IDSupplierOrigin = CInt(rd("IDSupplier")), .IDStockCard = CInt(rd("IDCard")), .GroupCode = rd("GroupCode").ToString,
                    .GroupBrand = rd("GroupBrand").ToString, .GroupName = rd("GroupName").ToString, .QTYRequested = CDec(Qty)}
                ' Example key "1234_56": customer order 1234 and supplier 56. Because of ORDER BY
                ' O.ID, P.ID, items are added in item order.
                Dim Key As String = Item.IDOrder & "_" & Item.IDSupplierOrigin
                If Not Request.PreparedOrdersToSend.ContainsKey(Key) Then
                    Request.PreparedOrdersToSend.Add(Key, New OrderRequestPreparedOrder With {.CustomerOrderID = Item.IDOrder, .CustomerOrderNo = rd("OrderNo").ToString,
                        .CustomerName = rd("CustomerName").ToString, .IDSupplier = Item.IDSupplierOrigin, .IDBranch = Item.IDBranch, .IDWarehouse = Item.IDWarehouse})
                End If
                ' Each request starts as a single option: the product's own supplier and the full
                ' remaining quantity.
                Request.PreparedOrdersToSend(Key).Items.Add(New OrderRequestItemOption(Item, Item.IDSupplierOrigin, Qty))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
    End Sub

    ''' <summary>
    ''' Zalozi pripravene objednavky u dodavatelu; s EDISend posle kazdou dodavateli s EDI. Objednavku,
    ''' kterou dodavatel zalozil, zapise jako odeslanou pres EDI (potvrzene polozky zamcene). S
    ''' RemoveIncorrectItems se polozky, ktere dodavatel v odpovedi nepotvrdil, z objednavky
    ''' odstrani (polozka odberatele se tak znovu nabidne k objednani).
    ''' </summary>
    Public Sub CreateOrders(ByVal EDISend As Boolean, ByVal RemoveIncorrectItems As Boolean)
        RaiseEvent OnStart()
        ' A list snapshot gives an index for the progress count.
        Dim Orders As List(Of OrderRequestPreparedOrder) = Request.PreparedOrdersToSend.Values.ToList
        For i As Integer = 0 To Orders.Count - 1
            Dim o As OrderRequestPreparedOrder = Orders(i)
            RaiseEvent MainProgressChanged(Orders.Count, i + 1, o.CustomerOrderNo)
            RaiseEvent OrderStarted(o)
            Dim Response As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse3 = Nothing
            Dim Message As String = ""
            Try
                ' The session uses the customer order's branch and warehouse, and the supplier
                ' order is created under that session.
                Dim Session As New CurrentConnection.CurrentSessionInfo(o.IDBranch, o.IDWarehouse)
                o.IDSupplierOrder = Dodavatele.Objednavka.Create(Session, o.IDSupplier, Partneri.Partner.IDCurrency(o.IDSupplier), 1)
                For Each Opt As OrderRequestItemOption In o.Items
                    ' The customer item ID is passed with each supplier item; the returned ID is
                    ' stored on the option for the EDI request.
                    Opt.IDSupplierOrderItem = Dodavatele.Objednavka.CreateItem(o.IDSupplier, o.IDSupplierOrder, Opt.Parent.IDGroup, Opt.Parent.IDStockCard, Opt.Qty, Opt.Parent.IDOrderItem, True)
                Next
                ' Committed before any EDI attempt, so the order exists even when sending fails or
                ' is skipped.
                Dodavatele.Objednavka.CommitOrderCreated(Session, o.IDSupplierOrder)
                ' EDI is used only when it was requested, the supplier has EDI, and an EDI
                ' interface is available; otherwise the order stays created but is not marked as
                ' sent.
                If EDISend AndAlso Partneri.Dodavatel.Dodavatel.EDIAvailability(o.IDSupplier) AndAlso EDI.EDIOnline.GetInterface IsNot Nothing Then
                    Response = SendEDI(o)
                    ' Only an OK response with a Created supplier status saves the result and
                    ' marks the order as sent; any other response is still reported through
                    ' OrderFinished.
                    If Response IsNot Nothing AndAlso Response.Status.Status = InterfaceDefinition.ClassesWS.wsReponseStatus.OK AndAlso Response.Value IsNot Nothing AndAlso
                       Response.Value.SupplierOrderStatus = OrderRequest.OrderRequestResponse3.OrderRequestResponseStatus._Created Then
                        ' Jako rucni odeslani (023 frmOdeslatObjednavky); EDISaveResult cte jen polozky pozadavku.
                        Dodavatele.Objednavka.EDISaveResult(o.IDSupplierOrder, RemoveIncorrectItems, OrderType <> InterfaceDefinition.Enums.DruhObjednavky.Bezna AndAlso OrderType <> InterfaceDefinition.Enums.DruhObjednavky.Stazena,
                            New OrderRequest.OrderRequestResponse(-1, "", OrderRequest.OrderRequestResponse.OrderRequestResponseStatus._Created, Response.Value.CustomerRequest, ""))
                        Dodavatele.Objednavka.Odeslano(o.IDSupplierOrder) = True
                        ' Runs after the result is saved, and only when RemoveIncorrectItems is
                        ' on.
                        If RemoveIncorrectItems Then RemoveRejected(Response)
                    End If
                End If
            Catch ex As Exception
                ' Whatever was created before the exception stays; only the message is reported.
                Message = ex.Message
            End Try
            RaiseEvent OrderFinished(o, Response, Message)
        Next
        ' The event is raised once per batch when at least one order was attempted, even if every
        ' attempt failed.
        If Orders.Count > 0 Then Events.UI.UIPublic.AddEvent(Events.Enums.Events.NewPurchasingAuto)
        RaiseEvent OnEnd()
    End Sub

    Private Function SendEDI(ByVal o As OrderRequestPreparedOrder) As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse3
        Dim Cislo As String = Dodavatele.Objednavka.Cislo(o.IDSupplierOrder)
        ' The request carries the supplier order number and today's local date as day.month.year.
        Dim Req As New OrderRequest(Cislo, "", Format(Now, "dd.MM.yyyy"))
        ' When EDIDontUseMinicross is set, the group code is sent; otherwise each created item's
        ' Cizi_Kod is read, which is empty when null.
        Dim NasKod As Boolean = Partneri.Dodavatel.Dodavatel.EDIDontUseMinicross(o.IDSupplier)
        For Each Opt As OrderRequestItemOption In o.Items
            Dim Kod As String = If(NasKod, Opt.Parent.GroupCode, Database.Scalar("SELECT isnull(Cizi_Kod,'') FROM OBJEDNAVKY_Polozky WHERE ID=@ID", "@ID", Opt.IDSupplierOrderItem) & "")
            Req.Items.Add(New OrderRequest.OrderRequestItem(Opt.IDSupplierOrderItem, Kod, Opt.Parent.GroupBrand, Opt.Qty,
                                                           o.CustomerOrderNo, Opt.Parent.Branch, o.IDWarehouse.ToString, Opt.Parent.GroupCode, Opt.Parent.GroupBrand))
        Next
        Return EDI.EDIOnline.GetInterface.EDIOrderSendSpecial(Req, o.IDSupplier, o.IDBranch, OrderType, Cislo, False, False, -1)
    End Function

    Private Shared Sub RemoveRejected(ByVal Response As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse3)
        ' Nothing is removed when the response has no customer request.
        If Response.Value Is Nothing OrElse Response.Value.CustomerRequest Is Nothing Then Exit Sub
        For Each Item As OrderRequest.OrderRequestItem In Response.Value.CustomerRequest.Items
            Select Case Item.ItemState
                ' Items in these states are kept; items in any other state are removed.
                Case OrderRequest.OrderRequestItem.ItemStates.OK, OrderRequest.OrderRequestItem.ItemStates.FinalOK, OrderRequest.OrderRequestItem.ItemStates.Predpokladano
                Case Else
                    ' The customer items are collected first; afterwards each one is reset to
                    ' Objednano 0, a value LoadRequests accepts again.
                    Dim Odberatelu As List(Of Integer) = Dodavatele.Polozka.ObjednavkyOdberatelu(Item.CustomerItemID)
                    Dodavatele.Polozka.Delete(Item.CustomerItemID)
                    For Each IDPolozka As Integer In Odberatelu
                        Database.Execute("UPDATE OBJEDNAVKY_Polozky SET Objednano=0 WHERE ID=@ID", "@ID", IDPolozka)
                    Next
            End Select
        Next
    End Sub
End Class

''' <summary>Nactene pozadavky: pripravene objednavky dodavatelum podle objednavky odberatele a dodavatele.</summary>
Public Class OrderRequests
    ''' <summary>
    ''' The key is the customer order ID and supplier ID joined by "_".
    ''' </summary>
    Public ReadOnly Property PreparedOrdersToSend As New Dictionary(Of String, OrderRequestPreparedOrder)
End Class

''' <summary>Objednavka dodavateli pripravena z jedne objednavky odberatele.</summary>
Public Class OrderRequestPreparedOrder
    Public Property CustomerOrderID As Integer
    Public Property CustomerOrderNo As String = ""
    Public Property CustomerName As String = ""
    Public Property IDSupplier As Integer
    Public Property IDBranch As Integer
    Public Property IDWarehouse As Integer
    ''' <summary>Zalozena objednavka dodavateli (po CreateOrders).</summary>
    Public Property IDSupplierOrder As Integer = -1
    ''' <summary>
    ''' LoadRequests fills this in the order of the customer-order items.
    ''' </summary>
    Public ReadOnly Property Items As New List(Of OrderRequestItemOption)
End Class

''' <summary>Pozadavek: polozka objednavky odberatele, kterou je treba objednat.</summary>
Public Class OrderRequestItem
    Public Property IDOrderItem As Integer
    Public Property IDOrder As Integer
    Public Property IDBranch As Integer
    Public Property Branch As String = ""
    Public Property IDWarehouse As Integer
    Public Property IDGroup As Integer
    ''' <summary>
    ''' -1 when the customer item has no stock card.
    ''' </summary>
    Public Property IDStockCard As Integer = -1
    Public Property IDSupplierOrigin As Integer
    Public Property GroupCode As String = ""
    Public Property GroupBrand As String = ""
    Public Property GroupName As String = ""
    ''' <summary>
    ''' Held as Decimal, while the option's Qty, which is used for ordering, is the same amount as
    ''' Double.
    ''' </summary>
    Public Property QTYRequested As Decimal
End Class

''' <summary>Moznost objednani pozadavku Parent: u dodavatele IDSupplier v mnozstvi Qty.</summary>
Public Class OrderRequestItemOption
    Public ReadOnly Property Parent As OrderRequestItem
    Public ReadOnly Property IDSupplier As Integer
    Public ReadOnly Property Qty As Double
    ''' <summary>Polozka zalozene objednavky dodavateli (po CreateOrders).</summary>
    Public Property IDSupplierOrderItem As Integer = -1
    ''' <summary>
    ''' Everything except IDSupplierOrderItem is fixed at construction.
    ''' </summary>
    Public Sub New(ByVal Parent As OrderRequestItem, ByVal IDSupplier As Integer, ByVal Qty As Double)
        _Parent = Parent
        _IDSupplier = IDSupplier
        _Qty = Qty
    End Sub
End Class
End Namespace
