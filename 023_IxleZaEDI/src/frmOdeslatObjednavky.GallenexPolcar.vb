' Sends a customer order request to one of two supplier web services, turns the supplier's answer
' into the program's order response, and keeps the form's supplier stock combo box and item check
' columns in step. Both senders copy the request items into the supplier's own item type and make
' one SOAP call. Each then marks every request item as accepted or rejected and puts it in the
' imported or non-imported list. The GALLENEX sender reads the stock chosen in cboSuppStock, which
' ReloadCboStocks fills for online-type suppliers. Changing the centre or the stock clears the
' check columns through CleanCheckStates.
Imports System.Xml.Serialization

Partial Public Class frmOdeslatObjednavky
    Inherits Ixleza.Controls.IForm

#Region "Evidencni oddil"

#End Region

#Region "Private"

    ''' <summary>
    ''' Builds one orderDef2 per request item for the stock picked in cboSuppStock and sends them in
    ''' a single call. The returned wsResponse is always OK, and the supplier's verdict travels only
    ''' in the inner OrderRequestResponse status and the item states.
    ''' </summary>
    Private Function SendOrderToGALLENEX(ByVal orderRequest As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest) As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse
        Dim soapEdiOnline As New Core.wsGallenex2.IxlezaDataEDI
        Dim order As New Core.wsGallenex2.orderDef2
        Dim orders As New List(Of Core.wsGallenex2.orderDef2)
        Dim iPoradi As Integer
        For Each item As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem In orderRequest.Items
            order = New Core.wsGallenex2.orderDef2
            With order
                .order = 0
                ' An empty combo value becomes "" here, and CInt("") throws, so a stock must be
                ' selected before sending.
                .wareId = CInt(cboSuppStock.Value & "")
                .article = item.SupplierProductCode
                .quantity = item.Qty
            End With
            orders.Add(order)
            iPoradi = iPoradi + 1
        Next

        ' The form's Login, Password and the note text go with the items, and the reply comes back
        ' as a plain string that is only searched for markers.
        Dim result As String = soapEdiOnline.SendOrderItemsByStock(Login, Password, txtPoznamka.Text, orders.ToArray)
        Dim STATUS As String = ""

        Dim oReturnResult As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse

        ' Success needs both markers, and String.Contains is case-sensitive, so "STOCK:OK" and
        ' "ORDER:ok" must match exactly as written. For example, "STOCK:OK ORDER:OK" counts as a
        ' rejection.
        If result.Contains("STOCK:OK") And result.Contains("ORDER:ok") Then
            oReturnResult = New InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse(-1, "", InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse.OrderRequestResponseStatus.FinalOK, orderRequest, "")
            ' On success every item is confirmed at its full requested quantity. The reply carries
            ' no per-item quantities to read.
            For iPoradi = 0 To orderRequest.Items.Count - 1
                ' CustomerRequest.Items and orderRequest.Items are read at the same index, so both
                ' lists must hold the items in the same order.
                oReturnResult.CustomerRequest.Items.Item(iPoradi).ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.FinalOK
                oReturnResult.CustomerRequest.Items.Item(iPoradi).SupplierCommitedQty = orderRequest.Items.Item(iPoradi).Qty
                oReturnResult.CustomerRequest.ItemsImported.Add(oReturnResult.CustomerRequest.Items(iPoradi))
            Next
            'OK
        Else
            'CHYBA
            oReturnResult = New InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse(-1, "", InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse.OrderRequestResponseStatus.RejectedBySupplier, orderRequest, "")
            ' On rejection every item is rejected with a committed quantity of zero.
            For iPoradi = 0 To orderRequest.Items.Count - 1
                oReturnResult.CustomerRequest.Items.Item(iPoradi).ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.RejectedBySupplier
                oReturnResult.CustomerRequest.Items.Item(iPoradi).SupplierCommitedQty = 0
                oReturnResult.CustomerRequest.ItemsImported.Add(oReturnResult.CustomerRequest.Items(iPoradi))
            Next
        End If


        Return New InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse(oReturnResult, New InterfaceDefinition.ClassesWS.wsResponse(InterfaceDefinition.ClassesWS.wsReponseStatus.OK, ""))
    End Function

    ''' <summary>
    ''' Odeslani objednavky dodavateli Polcar
    ''' </summary>
    ''' <param name="orderRequest"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SendOrderToPolcar(ByVal orderRequest As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest) As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse
        Dim soapPolcarEcaOrder As New Core.wsPolcarEcarOrderService.SalesOrdersService
        Dim order As New Core.wsPolcarEcarOrderService.SalesOrder
        Dim orderItem As New Core.wsPolcarEcarOrderService.SalesOrderItem
        ' The array's upper bound is Count - 1, so it holds exactly one slot per request item. An
        ' empty request gives an empty array.
        Dim OrderItems(orderRequest.Items.Count - 1) As Core.wsPolcarEcarOrderService.SalesOrderItem
        Dim iPoradi As Integer = 0
        Dim iCommitedQty As Integer
        Dim orderResponse As Core.wsPolcarEcarOrderService.SalesOrderResponse
        Dim oReturnResult As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse

        With order
            .DistributorCode = DistributorCode
            .CustomerNumber = CustomerNumber
            .BranchID = BranchID
            ' Only the text before the first ";" is sent, and a value without ";" is sent whole.
            .ShippingAddressCode = ShippingAddressCode.Split(";")(0)
            ' Count - 1 < 15 means fewer than 16 items. For example, 15 items give 14 < 15, so the
            ' order is realised immediately, while 16 items give 15 < 15 and it is not.
            If orderRequest.Items.Count - 1 < 15 Then
                .ImmediateRealization = True
            Else
                .ImmediateRealization = False
            End If
        End With

        For Each item As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem In orderRequest.Items
            orderItem = New Core.wsPolcarEcarOrderService.SalesOrderItem
            orderItem.PolcarPartNumber = item.SupplierProductCode
            orderItem.QuantityOrdered = item.Qty
            OrderItems(iPoradi) = orderItem
            iPoradi = iPoradi + 1
        Next
        order.OrderedItems = OrderItems

        orderResponse = soapPolcarEcaOrder.PlaceOrder(order, Login, Password, LanguageID)

        ' The whole order counts as accepted only when ErrorInformation is exactly "OK".
        If orderResponse.ErrorInformation = "OK" Then
            oReturnResult = New InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse(-1, "", InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse.OrderRequestResponseStatus.FinalOK, orderRequest, "")
            For iPoradi = 0 To orderRequest.Items.Count - 1
                ' For example, if the reply lists part "A" with 3 pieces, a request item "A" of 5
                ' pieces is confirmed with 3. A request item absent from the reply gets -1.
                iCommitedQty = GetCommitedQty(orderResponse, oReturnResult.CustomerRequest.Items.Item(iPoradi).SupplierProductCode)
                ' Items missing from the reply are rejected, go to ItemsNonImported, and keep
                ' whatever SupplierCommitedQty they already had.
                If iCommitedQty = -1 Then
                    oReturnResult.CustomerRequest.Items.Item(iPoradi).ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.RejectedBySupplier
                    oReturnResult.CustomerRequest.ItemsNonImported.Add(oReturnResult.CustomerRequest.Items(iPoradi))
                Else
                    oReturnResult.CustomerRequest.Items.Item(iPoradi).ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.FinalOK
                    oReturnResult.CustomerRequest.Items.Item(iPoradi).SupplierCommitedQty = iCommitedQty
                    oReturnResult.CustomerRequest.ItemsImported.Add(oReturnResult.CustomerRequest.Items(iPoradi))
                End If
            Next
        Else
            oReturnResult = New InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse(-1, "", InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse.OrderRequestResponseStatus.RejectedBySupplier, orderRequest, "")
            For iPoradi = 0 To orderRequest.Items.Count - 1
                oReturnResult.CustomerRequest.Items.Item(iPoradi).ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.RejectedBySupplier
                oReturnResult.CustomerRequest.Items.Item(iPoradi).SupplierCommitedQty = 0
                oReturnResult.CustomerRequest.ItemsImported.Add(oReturnResult.CustomerRequest.Items(iPoradi))
            Next
        End If

        Return New InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse(oReturnResult, New InterfaceDefinition.ClassesWS.wsResponse(InterfaceDefinition.ClassesWS.wsReponseStatus.OK, ""))
    End Function

    ''' <summary>
    ''' Scans the reply items in order and returns QuantityOrdered of the first one whose part
    ''' number matches exactly. If the part appears twice, the later entry is ignored. Returns -1
    ''' when nothing matches, a value callers treat as rejection.
    ''' </summary>
    Private Function GetCommitedQty(ByVal orderResponse As Core.wsPolcarEcarOrderService.SalesOrderResponse, ByVal PartNumber As String) As Integer
        For Each item As Core.wsPolcarEcarOrderService.SalesOrderItemResponse In orderResponse.OrderedItemsResponse
            If item.PolcarPartNumber = PartNumber Then Return item.QuantityOrdered
        Next

        Return -1
    End Function

#End Region

#Region "Pripojeni k EDI serveru"
    Function AcceptAllCertifications(ByVal sender As Object, ByVal certification As System.Security.Cryptography.X509Certificates.X509Certificate,
  ByVal chain As System.Security.Cryptography.X509Certificates.X509Chain, ByVal sslPolicyErrors As System.Net.Security.SslPolicyErrors) As Boolean
        ' Returns True only when the certificate check reported no policy errors.
        Return sslPolicyErrors = System.Net.Security.SslPolicyErrors.None
    End Function

#End Region

#Region "Private"

    Private Sub btnSupplierConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupplierConfig.Click
        Core.NETCore.Partneri.Partner.GetNew.ShowSetting_EDI(iIDSupplier)
    End Sub

    ''' <summary>
    ''' Rebuilds the supplier stock list for the selected centre, but only when the supplier's EDI
    ''' type is Online.
    ''' </summary>
    Private Sub ReloadCboStocks()
        Try
            Dim iSupplierType As Integer = Core.NETCore.Partneri.Dodavatel.Dodavatel.GetDodavatelEdiType(iIDSupplier)
            Select Case iSupplierType
                Case Core.NETCore.EDI.EDIOnline.EdiWSTypes.Online
                    cboSuppStock.Items.Clear()

                    'Naplneni skladu dodavatele
                    Dim cConfiguration As String
                    ' The configuration depends on both the supplier and the centre, which is why
                    ' a change of centre triggers this reload.
                    cConfiguration = Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWSConfiguration(iIDSupplier, CboStredisko.Value & "")
                    Dim oOnlineWSController As New Core.NETCore.Partneri.Dodavatel.OnLine.OnlineWSController(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.Doplnky, cConfiguration)
                    If Not IsNothing(oOnlineWSController.Configuration.AllowedStocks) Then
                        Dim sTxt As String
                        For Each stocksStruct As Core.NETCore.Partneri.Dodavatel.OnLine.StockStruct In oOnlineWSController.Configuration.AllowedStocks
                            ' Only stocks whose Rozvoz is 2 or 3 are listed.
                            If (stocksStruct.Rozvoz = 2 Or stocksStruct.Rozvoz = 3) Then
                                Dim oCastkaStr() As String
                                sTxt = ""
                                ' Each ";"-separated part of Cas becomes a bracketed suffix. For
                                ' example, "8:00;14:00" gives "[8:00] [14:00]" after trimming,
                                ' appended straight after the stock name.
                                If stocksStruct.Cas.Length > 0 Then
                                    oCastkaStr = stocksStruct.Cas.Split(";")
                                    Dim idx As Integer = 0
                                    For idx = 0 To oCastkaStr.Length - 1
                                        sTxt = sTxt & " [" & oCastkaStr(idx) & "]"
                                    Next
                                End If
                                sTxt = sTxt.Trim
                                ' The display text starts with Poradi padded to five digits, so
                                ' ascending text order follows Poradi. For example, Poradi 7 and
                                ' StockID 12 give "00007(012) ...".
                                cboSuppStock.Items.Add(stocksStruct.StockID, stocksStruct.Poradi.ToString.PadLeft(5, "0") & "(" & stocksStruct.StockID.ToString.PadLeft(3, "0") & ") " & Core.NETCore.Partneri.Dodavatel.StavySkladu.GetGALLENEXStrediskoNazev(stocksStruct.StockID) & IIf(sTxt.Length > 0, sTxt, ""))
                            End If
                        Next stocksStruct
                        ' Sorting is set while the five-digit prefix is still in the text.
                        cboSuppStock.SortStyle = Infragistics.Win.ValueListSortStyle.Ascending

                        'odstraneni poradi z nazvu skladu dodavatele
                        If cboSuppStock.Items.Count > 0 Then
                            Dim idx As Integer
                            Dim sTxt1 As String
                            For idx = 0 To cboSuppStock.Items.Count - 1
                                sTxt1 = cboSuppStock.Items(idx).DisplayText
                                ' Cuts the five-character Poradi prefix, so "00007(012) ..." is
                                ' shown as "(012) ...". PadLeft ensures every text has at least
                                ' five characters.
                                cboSuppStock.Items(idx).DisplayText = sTxt1.Substring(5, sTxt1.Length - 5)
                            Next
                        End If

                    End If

                    If cboSuppStock.Items.Count > 0 Then
                        cboSuppStock.Enabled = True
                        ' Selecting the first stock may raise cboSuppStock_ValueChanged, and the
                        ' check columns are cleared again just below.
                        cboSuppStock.SelectedIndex = 0
                        btnVerifyOnline.Enabled = True
                        btnGetEdiOnline.Enabled = True
                    Else
                        cboSuppStock.Enabled = False
                        btnVerifyOnline.Enabled = False
                        btnGetEdiOnline.Enabled = False
                    End If

                    CleanCheckStates()
                ' For non-online suppliers the list is emptied and disabled, and the verify and
                ' get buttons are left as they were.
                Case Else
                    cboSuppStock.Items.Clear()
                    cboSuppStock.Enabled = False
            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Blanks the "potvrzeno" and "Stav" sub-items of every row and drops the confirmed-state
    ''' appearance, so earlier check results do not carry over to another stock. Errors are only
    ''' shown in a message box.
    ''' </summary>
    Private Sub CleanCheckStates()
        Try
            For Each item As Infragistics.Win.UltraWinListView.UltraListViewItem In Me.lstItems.Items
                item.SubItems.Item("potvrzeno").Value = ""
                item.SubItems.Item("potvrzeno").Appearance = Nothing
                item.SubItems.Item("Stav").Value = ""
            Next
            Me.lstItems.Refresh()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CboStredisko_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboStredisko.ValueChanged
        Try
            ' Nothing happens until bLoaded is True, so value changes made while the form is still
            ' loading do not reload the stocks.
            If bLoaded Then ReloadCboStocks()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears earlier check results when another stock is picked, for online suppliers only and
    ''' only once the form is loaded.
    ''' </summary>
    Private Sub cboSuppStock_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSuppStock.ValueChanged
        Try
            If bLoaded Then
                Dim iSupplierType As Integer = Core.NETCore.Partneri.Dodavatel.Dodavatel.GetDodavatelEdiType(iIDSupplier)
                Select Case iSupplierType
                    Case Core.NETCore.EDI.EDIOnline.EdiWSTypes.Online
                        CleanCheckStates()
                End Select
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region
End Class
