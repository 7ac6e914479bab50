' Records the result of sending an order to the supplier over EDI. The order header is marked
' sent, with the current user and server time, before any item is touched, so a failure there
' leaves every item unchanged. Each response item then updates its own row, matched by
' CustomerItemID and also by this order's ID, so an item ID from another order updates nothing.
Namespace NETCore.Objednavky.Dodavatele
Partial Public Class Objednavka
    ''' <summary>
    ''' Zapise vysledek odeslani objednavky dodavateli pres EDI: objednavka je odeslana (EDISent, kdo
    ''' a kdy); polozky, ktere dodavatel prijal, se zamknou (EDILocked) se stavem Objednano u
    ''' dodavatele (2) a potvrzenym mnozstvim (Objednano); ostatni (odmitnute) dostanou stav Zruseno (5).
    ''' </summary>
    Public Shared Sub EDISaveResult(ByVal ID As Integer, ByVal OdstranitNeodeslane As Boolean, ByVal Specialni As Boolean, ByVal Vysledek As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse)
        Dim cm As New SqlCommand("UPDATE OBJEDNAVKY SET EDISent=1, EDISentDate=getdate(), EDISentUserID=@Uzivatel WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Uzivatel", CurrentConnection.mdCurrent.User.ID)
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
        For Each Polozka In Vysledek.CustomerRequest.Items
            ' Only OK and FinalOK count as accepted; every other item state is handled as a
            ' rejection.
            Dim Prijata As Boolean = Polozka.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.OK OrElse Polozka.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.FinalOK
            cm = New SqlCommand("UPDATE OBJEDNAVKY_Polozky SET EDILocked=@Zamceno, EDISupplierState=@Stav, Objednano=@Objednano WHERE ID=@ID AND ID_Objednavka=@Objednavka", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@Zamceno", If(Prijata, 1, 0))
                cm.Parameters.AddWithValue("@Stav", If(Prijata, 2, 5))
                ' Accepted items take the supplier's committed quantity (10 requested, 8 committed
                ' stores 8); rejected items store 0.
                cm.Parameters.AddWithValue("@Objednano", If(Prijata, Polozka.SupplierCommitedQty, 0))
                cm.Parameters.AddWithValue("@ID", Polozka.CustomerItemID)
                cm.Parameters.AddWithValue("@Objednavka", ID)
                cm.ExecuteNonQuery()
            Finally
                ' Each item gets a new command, which is closed even when its update throws.
                Database.Close(cm)
            End Try
        Next
    End Sub
End Class
End Namespace
