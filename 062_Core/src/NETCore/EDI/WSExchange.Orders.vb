' Writes the items of an incoming order request into an existing customer order, and reads a
' customer order back as a summary that can be saved to CSV. InsertItems handles each request item
' in turn: it resolves a product group, picks a product through ProduktSkupiny, finds a price and
' a stock card, creates the order item and marks the request item's state. Before each item it
' raises CreationProgress, so a listener can stop the run. GetOrderInfo reads the order's items
' joined to products into an OrderInfo, which ExportToCSV writes to a file the user picks.
' InsertItems and GetOrderInfo report failures through a status and message in their result rather
' than by throwing.
Imports System.Data.SqlClient
Namespace NETCore.EDI
''' <summary>
''' Import polozek do objednavky odberatele (053 Import_Polozky) a prehled objednavky pro odberatele
''' (053 Objednavka_Odberatel: informace o objednavce do CSV).
''' </summary>
Partial Public Class WSExchange

    ''' <summary>Prubeh zapisu polozek: Max polozek, Val zapsanych; Canceled = True zapis zastavi.</summary>
    Public Event CreationProgress(ByVal Max As Integer, ByVal Val As Integer, ByRef Canceled As Boolean)

    ''' <summary>
    ''' Zapise polozky pozadavku do objednavky odberatele IDObjednavka: skupinu hleda podle kodu a znacky
    ''' (RemoveSpaces: kod bez mezer), produkt skupiny od dodavatele SpecificSupplierID (SpecificSupplier), jinak
    ''' prvni, s ReplaceWhenOnStock prednostne skladem na sklade relace. Cena je cena zakaznika, nebo vlastni cena
    ''' polozky (CustomerOwnPrice). Stav kazde polozky pozadavku se nastavi (OK, NotFound, NotSupplier).
    ''' </summary>
    Public Function InsertItems(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDObjednavka As Integer, ByVal Request As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest, ByVal SearchSimilar As Boolean, ByVal RemoveSpaces As Boolean, ByVal SpecificSupplier As Boolean, ByVal SpecificSupplierID As Integer, ByVal ReplaceWhenOnStock As Boolean) As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse
        ' The overall status stays OK even when single items end as NotFound or NotSupplier, so
        ' callers must inspect each item's ItemState.
        Dim Stavy = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse.OrderRequestResponseStatus.OK
        Try
            ' Contact and recipient are looked up once and reused for every item's customer price.
            Dim IDKontakt As Integer = Objednavky.Odberatele.Objednavka.IDKontakt(IDObjednavka)
            Dim IDPrijemce As Integer = Objednavky.Odberatele.Objednavka.IDPrijemce(IDObjednavka)
            Dim i As Integer = 0
            For Each Item As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem In Request.Items
                Dim Canceled As Boolean = False
                ' Progress is raised before the item is handled, with i counting items already
                ' done, so three items report 0, 1 and 2. Setting Canceled leaves the remaining
                ' items untouched and still returns a normal response.
                RaiseEvent CreationProgress(Request.Items.Count, i, Canceled)
                If Canceled Then Exit For
                i += 1
                ' With RemoveSpaces, "AB 12 3" becomes "AB123", and the stripped code is also what
                ' gets stored on the order item.
                Dim Kod As String = If(RemoveSpaces, Replace(Item.SupplierProductCode, " ", ""), Item.SupplierProductCode)
                ' An empty brand is passed on as "%" rather than as an empty string.
                Dim IDSkupina As Integer = [Shared].NETCore.Produkty.Skupina.GetIDForEDI(Kod, If(Item.SupplierBrandName = "", "%", Item.SupplierBrandName))
                If IDSkupina < 1 Then
                    Item.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.NotFound
                    Continue For
                End If
                ' A supplier filter of -1 means any supplier. The session warehouse drives both
                ' the in-stock preference and the stock card looked up below.
                Dim IDProdukt As Integer = ProduktSkupiny(IDSkupina, If(SpecificSupplier, SpecificSupplierID, -1), ReplaceWhenOnStock, Session.IDSklad)
                If IDProdukt < 1 Then
                    Item.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.NotSupplier
                    Continue For
                End If
                Dim Cena As Double
                If Item.CustomerOwnPrice Then
                    Cena = Item.CustomerOwnUnitPrice
                Else
                    Cena = [Shared].NETCore.Ceny.Prodejni.Zakaznika.Cena(IDKontakt, IDPrijemce, IDProdukt, False).CenaProdejni
                End If
                Dim IDKarta As Integer = [Shared].NETCore.Sklad.SkladoveKarty.Karta.GetID(IDProdukt, Session.IDSklad)
                ' The one price fills all four price arguments and no discount is given. A
                ' non-positive ID means the item was not created, and it is reported as NotFound.
                Dim IDPolozka As Integer = Objednavky.Odberatele.Objednavka.CreateItem_NEW(IDObjednavka, IDProdukt, IDKarta, -1, Kod, Item.Qty, 0, 0, Cena, Cena, Cena, Cena, 0, Item.CustomerProductCode, Item.CustomerProductBrand, Item.CustomerOrderNum, False, New InterfaceDefinition.RALMETEC.SearchHistoryItemDescriptor("", ""), False)
                If IDPolozka > 0 Then
                    Item.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.OK
                    ' On success, the full requested quantity and the price used are echoed back
                    ' as the committed values.
                    Item.SupplierCommitedQty = Item.Qty
                    Item.SupplierCommitedPrice = Cena
                Else
                    Item.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.NotFound
                End If
            Next
            ' The order number is read after all items are written. The same Request object is
            ' returned, with its items updated in place.
            Return New InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse(IDObjednavka, Objednavky.Odberatele.Objednavka.Cislo(IDObjednavka), Stavy, Request, "")
        Catch ex As Exception
            ' An exception partway through the loop still returns a response. Items handled before
            ' it keep their new states, and order items already created remain.
            Return New InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse(IDObjednavka, "", InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse.OrderRequestResponseStatus._Err, Request, ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns one level-2 product under the group, filtered by supplier unless IDDodavatel is -1.
    ''' With SklademNejdrive, products whose card in IDSklad has MJ_FIFO above 0 sort first, and
    ''' ties go to the lower ID. For example, product 10 (no stock) and product 12 (stock 5) give 12
    ''' with the preference and 10 without it. No matching row yields an empty string, which Val
    ''' turns into 0, so callers see a value below 1.
    ''' </summary>
    Private Shared Function ProduktSkupiny(ByVal IDSkupina As Integer, ByVal IDDodavatel As Integer, ByVal SklademNejdrive As Boolean, ByVal IDSklad As Integer) As Integer
        Return CInt(Val(Database.Scalar("SELECT TOP 1 P.ID FROM SKLAD_Produkty P LEFT JOIN SKLAD_Karty K ON K.ID_Produkt=P.ID AND K.ID_Sklad=@S WHERE P.ID_Parent=@G AND P.ID_Level=2 AND (@D=-1 OR P.ID_Dodavatel=@D) ORDER BY " & If(SklademNejdrive, "CASE WHEN isnull(K.MJ_FIFO,0)>0 THEN 0 ELSE 1 END, ", "") & "P.ID", "@G", IDSkupina, "@D", IDDodavatel, "@S", IDSklad) & ""))
    End Function

    ''' <summary>Prehled objednavky odberatele ID s jejimi polozkami (kod, znacka, nazev, mnozstvi objednane, dodane, zrusene, cena).</summary>
    Public Function GetOrderInfo(ByVal ID As Integer) As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderInfo
        Dim Info As New InterfaceDefinition.WSExchange.WSExchangeOrders.OrderInfo(ID, InterfaceDefinition.WSExchange.WSExchangeOrders.OrderInfo.OrderInfoResponseStatus._OK, "")
        ' The name falls back to the item's free text when no product is linked. NULL quantities
        ' and price read as 0, and a missing group reads as -1.
        Dim cm As New SqlCommand("SELECT P.ID, P.ID_Produkt, isnull(P.ID_Skupina,-1) AS ID_Skupina, isnull(Pr.Kod_Zbozi,'') AS Kod, isnull(Pr.Nazev_Polozky,P.Produkt_Text) AS Nazev, isnull(P.Mnozstvi,0) AS M, isnull(P.Mnozstvi_Dodano,0) AS D, isnull(P.Mnozstvi_Zruseno,0) AS Z, isnull(P.Cena_MJ_PoSleve,0) AS C, isnull(P.Cizi_Kod,'') AS CK, isnull(P.Cizi_Nazev,'') AS CN FROM OBJEDNAVKY_Polozky P LEFT JOIN SKLAD_Produkty Pr ON Pr.ID=P.ID_Produkt WHERE P.ID_Objednavka=@ID ORDER BY P.ID", Database.Connection)
        Dim dr As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            dr = cm.ExecuteReader
            While dr.Read
                Dim I As New InterfaceDefinition.WSExchange.WSExchangeOrders.OrderInfo.OrderInfoItem
                I.ItemID = CInt(dr("ID"))
                ' ID_Produkt is not wrapped in isnull, so a NULL value becomes 0 through Val.
                I.InternalProductID = CInt(Val(dr("ID_Produkt") & ""))
                I.InternalGroupID = CInt(dr("ID_Skupina"))
                I.ProductCode = dr("Kod") & ""
                I.ProductName = dr("Nazev") & ""
                I.Qty = CDbl(dr("M"))
                I.Qty_Finished = CDbl(dr("D"))
                I.Qty_Rejected = CDbl(dr("Z"))
                I.UnitPriceCustomer = CDbl(dr("C"))
                I.CustomerCode = dr("CK") & ""
                I.CustomerCodeBrand = dr("CN") & ""
                ' An item is Finished once delivered plus cancelled reaches the ordered quantity,
                ' for example ordered 5, delivered 3 and cancelled 2. An item with an ordered
                ' quantity of 0 always stays Created.
                I.Status = If(I.Qty_Finished + I.Qty_Rejected >= I.Qty AndAlso I.Qty > 0, InterfaceDefinition.WSExchange.WSExchangeOrders.OrderInfo.OrderInfoItem.OrderItemStatus.Finished, InterfaceDefinition.WSExchange.WSExchangeOrders.OrderInfo.OrderInfoItem.OrderItemStatus.Created)
                Info.Items.Add(I)
            End While
        Catch ex As Exception
            ' Items read before the error stay in Info alongside the error status.
            Info.Status = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderInfo.OrderInfoResponseStatus._Err
            Info.ErrDesc = ex.Message
        Finally
            ' Reader and command are closed on both the success and the error path.
            Database.Close(dr, cm)
        End Try
        Return Info
    End Function

    ''' <summary>Ulozi prehled objednavky do souboru CSV (oddelovac strednik), ktery vybere uzivatel.</summary>
    Public Shared Sub ExportToCSV(ByVal Info As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderInfo)
        Using D As New Windows.Forms.SaveFileDialog
            D.Filter = "CSV (*.csv)|*.csv"
            D.FileName = "Objednavka_" & Info.OrderID & ".csv"
            ' Cancelling the dialog writes nothing.
            If D.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
            Dim Radky As New List(Of String) From {"Kod;Nazev;Mnozstvi;Dodano;Zruseno;Cena;Kod zakaznika;Nazev zakaznika"}
            For Each I In Info.Items
                ' Columns follow the header order, and numbers are written with ToString under the
                ' current culture.
                Radky.Add(String.Join(";", {I.ProductCode, I.ProductName, I.Qty.ToString, I.Qty_Finished.ToString, I.Qty_Rejected.ToString, I.UnitPriceCustomer.ToString, I.CustomerCode, I.CustomerCodeBrand}))
            Next
            System.IO.File.WriteAllLines(D.FileName, Radky, Text.Encoding.UTF8)
        End Using
    End Sub
End Class
End Namespace
